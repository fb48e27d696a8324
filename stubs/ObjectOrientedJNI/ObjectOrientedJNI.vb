' Stand-in for the runtime that joins a Java VM to .NET: no registry serves it and no Java VM can
' load Mono here. It holds only what the library calls, with no VM behind it.
''' <summary>A Java object, known by its JNI handle.</summary>
Public Class JObject
    Private ReadOnly handle As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal handle As Integer)
        Me.handle = handle
    End Sub

    Public Sub New(ByVal o As JObject)
        handle = o.handle
    End Sub
End Class

Public Class JClass
    Inherits JObject
End Class

Public Class JNIEnvHelper
    ''' <summary>The message of the Java exception left pending, as JNI keeps it until Java reads and clears it.</summary>
    Public Shared PendingException As String

    Public Shared Function FindClass(ByVal name As String) As JClass
        Return New JClass()
    End Function

    Public Shared Sub ThrowNew(ByVal message As String)
        PendingException = message
    End Sub
End Class

''' <summary>Keeps a .NET object alive under an integer that Java can hold.</summary>
Public Class GlobalReference
    Private Shared ReadOnly kept As New Dictionary(Of Integer, Object)
    Public ReadOnly Reference As IntPtr
    Public ReadOnly [Object] As Object

    Public Sub New(ByVal o As Object, ByVal isNew As Boolean)
        SyncLock kept
            Reference = New IntPtr(kept.Count + 1)
            kept.Add(Reference.ToInt32(), o)
        End SyncLock
        [Object] = o
    End Sub

    ''' <summary>Throws KeyNotFoundException where the value refers to nothing.</summary>
    Public Sub New(ByVal reference As Long, ByVal isNew As Boolean)
        Me.Reference = New IntPtr(reference)
        SyncLock kept
            [Object] = kept(CInt(reference))
        End SyncLock
    End Sub
End Class

''' <summary>A form for Java's window; here a window of its own.</summary>
Public MustInherit Class EmbeddedFrame
    Inherits System.Windows.Forms.Form
    Private ReadOnly javaObject As JObject

    Public Sub New(ByVal o As JObject)
        javaObject = o
        addComponents()
    End Sub

    Protected MustOverride Sub addComponents()
End Class
