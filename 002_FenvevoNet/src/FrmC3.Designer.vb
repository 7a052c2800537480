Partial Class FrmC3
    Inherits FrmAbstract

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'FrmC3
        '
        Me.ClientSize = New System.Drawing.Size(959, 514)
        Me.Name = "FrmC3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
