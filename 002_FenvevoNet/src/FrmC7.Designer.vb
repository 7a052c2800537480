Partial Public Class FrmC7
    Inherits FrmAbstract
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        'FrmC7
        Me.ClientSize = New System.Drawing.Size(702, 450)
        Me.Name = "FrmC7"
        Me.ResumeLayout(False)

    End Sub

End Class
