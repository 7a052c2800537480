Partial Class FrmC42
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents MainLayoutPanel As FlowLayoutPanel
    Private Sub InitializeComponent()
        Me.MainLayoutPanel = New System.Windows.Forms.FlowLayoutPanel
        Me.SuspendLayout()
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackColor = System.Drawing.Color.White
        Me.MainLayoutPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLayoutPanel.Location = New System.Drawing.Point(32, 2)
        Me.MainLayoutPanel.Margin = New System.Windows.Forms.Padding(1)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.Size = New System.Drawing.Size(903, 1220)
        Me.MainLayoutPanel.TabIndex = 1
        '
        'FrmC42
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(959, 746)
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.Name = "FrmC42"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
