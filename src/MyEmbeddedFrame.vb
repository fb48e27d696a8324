' Embedded frame that fills itself with InitializeComponent when the base class calls
' addComponents, and shows a message box when secondButton is clicked.
Imports ObjectOrientedJNI
Partial Public Class MyEmbeddedFrame
    Inherits ObjectOrientedJNI.EmbeddedFrame
    Public Sub New(ByVal o As JObject)
        MyBase.New(o)
    End Sub

#Region "Overrides"

    Protected Overrides Sub addComponents()
        InitializeComponent()
    End Sub

#End Region

    Private Sub secondButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles secondButton.Click
        MsgBox("You clicked '.NET Button'", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, ".NET Message")
    End Sub
End Class
