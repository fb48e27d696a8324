' Each test calls the natives as Java does and then reads the pending Java exception.
Public Class FrameWindowTests
    ''' <summary>
    ''' Handle values passed to the natives in every test, in the place of the JNIEnv and object
    ''' that Java would pass.
    ''' </summary>
    Private Const Env As Integer = 1, Obj As Integer = 2

    Public Sub New()
        ' PendingException is shared static state, and xUnit builds a new instance for each test,
        ' so clearing it here stops one test's exception from failing the next.
        JNIEnvHelper.PendingException = Nothing
    End Sub

    ''' <summary>
    ''' Turns the integer peer back into its form through the GlobalReference table; an unknown peer
    ''' throws KeyNotFoundException.
    ''' </summary>
    Private Shared Function Frame(ByVal peer As Integer) As Form
        Return CType(New GlobalReference(CLng(peer), False).Object, Form)
    End Function

    <Fact>
    Public Sub CreateGivesAFrameWithItsControls()
        Dim f As Form = Frame(FrameWindowJNINatives.Java_FrameWindow_create(Env, Obj))
        Assert.Null(JNIEnvHelper.PendingException)
        Assert.IsType(Of MyEmbeddedFrame)(f)
        Assert.Equal(DockStyle.Fill, CType(f.Controls("RichTextBox1"), RichTextBox).Dock)
        Assert.Equal(".NET &Button", f.Controls("secondButton").Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DisposeDisposesTheFrameOfThePeer()
        Dim peer As Integer = FrameWindowJNINatives.Java_FrameWindow_create(Env, Obj)
        FrameWindowJNINatives.Java_FrameWindow_dispose(Env, Obj, peer)
        Assert.Null(JNIEnvHelper.PendingException)
        Assert.True(Frame(peer).IsDisposed)
    End Sub

    <Fact>
    Public Sub DisposeOfAPeerThatIsNoFrameLeavesAJavaException()
        ' The peer refers to a plain Object, so dispose gets a value that is not a frame and
        ' should leave a Java exception instead of throwing.
        Dim peer As Integer = New GlobalReference(New Object(), True).Reference.ToInt32()
        FrameWindowJNINatives.Java_FrameWindow_dispose(Env, Obj, peer)
        Assert.Equal("Exception in Native Code", JNIEnvHelper.PendingException)
    End Sub

    <Fact>
    Public Sub TheButtonShowsTheMessage()
        Dim f As Form = Frame(FrameWindowJNINatives.Java_FrameWindow_create(Env, Obj))
        f.Show()
        Dim shown As String = Nothing
        ' The message box is modal inside PerformClick, so this timer takes the last open form as
        ' the box, reads its caption and closes it to let PerformClick return.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    Dim box As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                    shown = box.Text
                                    box.Close()
                                End Sub
        closer.Start()
        CType(f.Controls("secondButton"), Button).PerformClick()
        f.Dispose()
        Assert.Equal(".NET Message", shown)
    End Sub
End Class
