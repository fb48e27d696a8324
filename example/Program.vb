' Plays the Java side: what Java's FrameWindow does with its native create() and dispose(int).
Module Program
    ' Made-up JNIEnv and Java object handles, as the Java VM would pass them.
    Private Const Env As Integer = 1, Obj As Integer = 2

    Function Main() As Integer
        Dim peer As Integer = FrameWindowJNINatives.Java_FrameWindow_create(Env, Obj)
        If JavaThrew() Then Return 1
        CType(New GlobalReference(CLng(peer), False).Object, Form).ShowDialog()
        FrameWindowJNINatives.Java_FrameWindow_dispose(Env, Obj, peer)
        If JavaThrew() Then Return 1
        Return 0
    End Function

    ' Java would throw the pending exception once the native call returns.
    Private Function JavaThrew() As Boolean
        If JNIEnvHelper.PendingException Is Nothing Then Return False
        Console.Error.WriteLine(JNIEnvHelper.PendingException)
        Return True
    End Function
End Module
