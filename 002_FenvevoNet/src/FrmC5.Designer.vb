Partial Public Class FrmC5 : Inherits FrmAbstract

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        'FrmC5
        Me.ClientSize = New System.Drawing.Size(702, 450)
        Me.Name = "FrmC5"
        Me.ResumeLayout(False)

    End Sub

End Class
