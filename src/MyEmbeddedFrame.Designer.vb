Imports ObjectOrientedJNI
Partial Class MyEmbeddedFrame
    Inherits ObjectOrientedJNI.EmbeddedFrame

    'Component overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents secondButton As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.secondButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(150, 150)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'secondButton
        '
        Me.secondButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.secondButton.Location = New System.Drawing.Point(0, 118)
        Me.secondButton.Name = "secondButton"
        Me.secondButton.Size = New System.Drawing.Size(150, 32)
        Me.secondButton.TabIndex = 1
        Me.secondButton.Text = ".NET &Button"
        '
        'MyEmbeddedFrame
        '
        Me.Controls.Add(Me.secondButton)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Name = "MyEmbeddedFrame"
        Me.ResumeLayout(False)

    End Sub

End Class
