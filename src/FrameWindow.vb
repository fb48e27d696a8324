' Wraps the Java class FrameWindow, looking its class up once for all instances and wrapping
' existing Java objects.
Option Strict On
Option Explicit On 
Imports ObjectOrientedJNI
Public Class FrameWindow
    Inherits JObject
    Public Shared clazz As JClass = Nothing
    Shared Sub New()
        clazz = JNIEnvHelper.FindClass("FrameWindow")
    End Sub
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal o As JObject)
        MyBase.New(o)
    End Sub

End Class
