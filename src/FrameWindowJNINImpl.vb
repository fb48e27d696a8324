' Implements FrameWindow's natives: create builds an embedded frame and returns an integer handle,
' which dispose turns back into that frame to release it.
Option Strict On
Option Explicit On 
Imports ObjectOrientedJNI
Public Class FrameWindowJNINImpl
    Inherits VBInJava.ObjectOrientedJNI_VB.FrameWindowJNIProxy
    Public Sub New(ByVal o As JObject)
        MyBase.New(o)
    End Sub
    Public Overrides Function create() As Integer
        Dim w As New MyEmbeddedFrame(Me)
        Dim ref As New GlobalReference(w, True)
        Return ref.Reference.ToInt32
    End Function

    Public Overrides Sub dispose(ByVal peer As Integer _
                                     )
        ' peer must be a value that create returned.
        Dim ref As New GlobalReference(CLng(peer), False)
        Dim w As MyEmbeddedFrame = CType(ref.Object, MyEmbeddedFrame)
        w.Dispose()
    End Sub

End Class
