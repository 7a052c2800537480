Partial Class FrmC3Tmp
    Inherits System.Windows.Forms.Form

    Friend WithEvents TmpLayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents IHeadControl1 As iHeadControl
    Friend WithEvents MainLayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Private Sub InitializeComponent()
        Me.MainLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.TmpLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.IHeadControl1 = New Fenvevo.Net.iHeadControl(Nothing, False)
        Me.MainLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackColor = System.Drawing.Color.White
        Me.MainLayoutPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLayoutPanel.Controls.Add(Me.IHeadControl1)
        Me.MainLayoutPanel.Location = New System.Drawing.Point(3, 2)
        Me.MainLayoutPanel.Margin = New System.Windows.Forms.Padding(1)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.Size = New System.Drawing.Size(903, 455)
        Me.MainLayoutPanel.TabIndex = 0
        '
        'TmpLayoutPanel
        '
        Me.TmpLayoutPanel.Location = New System.Drawing.Point(959, 3)
        Me.TmpLayoutPanel.Name = "TmpLayoutPanel"
        Me.TmpLayoutPanel.Size = New System.Drawing.Size(18, 51)
        Me.TmpLayoutPanel.TabIndex = 0
        Me.TmpLayoutPanel.Visible = False
        '
        'IHeadControl1
        '
        Me.IHeadControl1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.IHeadControl1.HeadText = "รายการเงินได้พึงประเมินมาตรา 40()"
        Me.IHeadControl1.Location = New System.Drawing.Point(3, 3)
        Me.IHeadControl1.Name = "IHeadControl1"
        Me.IHeadControl1.Size = New System.Drawing.Size(895, 41)
        Me.IHeadControl1.TabIndex = 0
        '
        'FrmC3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(959, 514)
        Me.Controls.Add(Me.TmpLayoutPanel)
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.Name = "FrmC3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MainLayoutPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
