Partial Public Class FrmC6 : Inherits FrmAbstract

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        'FrmC6
        Me.ClientSize = New System.Drawing.Size(702, 450)
        Me.Name = "FrmC6"
        Me.ResumeLayout(False)

    End Sub

End Class
