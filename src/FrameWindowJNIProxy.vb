' Abstract base declaring FrameWindow's two native operations, so an implementation supplies
' create and dispose over the wrapped Java object.
Option Strict On
Option Explicit On 
Imports ObjectOrientedJNI
Public MustInherit Class FrameWindowJNIProxy
    Inherits VBInJava.ObjectOrientedJNI_VB.FrameWindow
    Public MustOverride Function create() As Integer
    Public MustOverride Sub dispose(ByVal peer As Integer _
                                )
    Public Sub New(ByVal o As JObject)
        MyBase.New(o)
    End Sub
End Class
