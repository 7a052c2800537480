Partial Public Class FrmC9
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents MainLayoutPanel As System.Windows.Forms.FlowLayoutPanel

    Private Sub InitializeComponent()
        Me.MainLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackColor = System.Drawing.Color.White
        Me.MainLayoutPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLayoutPanel.Location = New System.Drawing.Point(22, 0)
        Me.MainLayoutPanel.Margin = New System.Windows.Forms.Padding(1)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.Size = New System.Drawing.Size(903, 611)
        Me.MainLayoutPanel.TabIndex = 1
        '
        'FrmC9
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1020, 472)
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.Name = "FrmC9"
        Me.ResumeLayout(False)

    End Sub

End Class
