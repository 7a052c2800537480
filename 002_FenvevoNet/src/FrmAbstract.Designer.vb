Partial Class FrmAbstract
    Friend WithEvents TimerSum As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TimerTick As System.Windows.Forms.Timer
    Protected Friend WithEvents MainLayoutPanel As System.Windows.Forms.FlowLayoutPanel

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.TimerSum = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTick = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackColor = System.Drawing.Color.White
        Me.MainLayoutPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLayoutPanel.Location = New System.Drawing.Point(33, 2)
        Me.MainLayoutPanel.Margin = New System.Windows.Forms.Padding(1)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.Size = New System.Drawing.Size(903, 455)
        Me.MainLayoutPanel.TabIndex = 0
        '
        'TimerSum
        '
        Me.TimerSum.Interval = 800
        '
        'TimerTick
        '
        Me.TimerTick.Interval = 1200
        '
        'FrmAbstract
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(959, 514)
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.Name = "FrmAbstract"
        Me.ResumeLayout(False)

    End Sub
End Class
