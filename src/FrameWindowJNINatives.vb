' Entry points named by Java's native-method convention: each wraps the calling Java object,
' forwards to the implementation, and turns any .NET exception into a Java exception.
Option Strict On
Option Explicit On 
Imports ObjectOrientedJNI
Public Class FrameWindowJNINatives
    Public Shared Function Java_FrameWindow_create(ByVal env As Integer, ByVal obj As Integer _
                                     ) As Integer
        Try

            Dim inst As New FrameWindowJNINImpl(New JObject(obj))
            Return inst.create
        Catch e As Exception
            JNIEnvHelper.ThrowNew("Exception in Native Code")
            ' Zero is returned as the peer when creation fails.
            Return 0
        End Try
    End Function
    Public Shared Sub Java_FrameWindow_dispose(ByVal env As Integer, ByVal obj As Integer, ByVal peer As Integer _
                                     )
        Try

            Dim inst As New FrameWindowJNINImpl(New JObject(obj))
            ' peer is passed through from Java unchanged.
            inst.dispose(peer)
        Catch e As Exception
            JNIEnvHelper.ThrowNew("Exception in Native Code")
        End Try
    End Sub
End Class
