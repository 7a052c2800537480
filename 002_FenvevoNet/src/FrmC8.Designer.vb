Partial Public Class FrmC8 : Inherits FrmAbstract
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        'FrmC8
        Me.ClientSize = New System.Drawing.Size(702, 450)
        Me.Name = "FrmC8"
        Me.ResumeLayout(False)

    End Sub

End Class
