Partial Public Class FrmC4A : Inherits FrmAbstract

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        'FrmC4A
        Me.ClientSize = New System.Drawing.Size(702, 450)
        Me.Name = "FrmC4A"
        Me.ResumeLayout(False)

    End Sub

End Class
