<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iHeadControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbIncTitle = New System.Windows.Forms.Label()
        Me.lbSpoTitle = New System.Windows.Forms.Label()
        Me.lbInc1 = New System.Windows.Forms.Label()
        Me.lbInc2 = New System.Windows.Forms.Label()
        Me.lbSpo2 = New System.Windows.Forms.Label()
        Me.lbSpo1 = New System.Windows.Forms.Label()
        Me.lblHeadText = New System.Windows.Forms.Label()
        Me.lbR = New System.Windows.Forms.Label()
        Me.lbL = New System.Windows.Forms.Label()
        Me.lbC = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbIncTitle
        '
        Me.lbIncTitle.AutoSize = True
        Me.lbIncTitle.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbIncTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbIncTitle.Location = New System.Drawing.Point(539, 1)
        Me.lbIncTitle.Name = "lbIncTitle"
        Me.lbIncTitle.Size = New System.Drawing.Size(50, 16)
        Me.lbIncTitle.TabIndex = 5
        Me.lbIncTitle.Text = "ผู้มีเงินได้"
        '
        'lbSpoTitle
        '
        Me.lbSpoTitle.AutoSize = True
        Me.lbSpoTitle.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbSpoTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbSpoTitle.Location = New System.Drawing.Point(754, 1)
        Me.lbSpoTitle.Name = "lbSpoTitle"
        Me.lbSpoTitle.Size = New System.Drawing.Size(42, 16)
        Me.lbSpoTitle.TabIndex = 5
        Me.lbSpoTitle.Text = "คู่สมรส"
        '
        'lbInc1
        '
        Me.lbInc1.AutoSize = True
        Me.lbInc1.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbInc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbInc1.Location = New System.Drawing.Point(462, 14)
        Me.lbInc1.Name = "lbInc1"
        Me.lbInc1.Size = New System.Drawing.Size(86, 16)
        Me.lbInc1.TabIndex = 5
        Me.lbInc1.Tag = ""
        Me.lbInc1.Text = "เงินได้พึงประเมิน"
        '
        'lbInc2
        '
        Me.lbInc2.AutoSize = True
        Me.lbInc2.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbInc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbInc2.Location = New System.Drawing.Point(565, 14)
        Me.lbInc2.Name = "lbInc2"
        Me.lbInc2.Size = New System.Drawing.Size(81, 16)
        Me.lbInc2.TabIndex = 5
        Me.lbInc2.Tag = ""
        Me.lbInc2.Text = "ภาษีหัก ณ ที่จ่าย"
        '
        'lbSpo2
        '
        Me.lbSpo2.AutoSize = True
        Me.lbSpo2.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbSpo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbSpo2.Location = New System.Drawing.Point(772, 14)
        Me.lbSpo2.Name = "lbSpo2"
        Me.lbSpo2.Size = New System.Drawing.Size(81, 16)
        Me.lbSpo2.TabIndex = 5
        Me.lbSpo2.Tag = ""
        Me.lbSpo2.Text = "ภาษีหัก ณ ที่จ่าย"
        '
        'lbSpo1
        '
        Me.lbSpo1.AutoSize = True
        Me.lbSpo1.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbSpo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbSpo1.Location = New System.Drawing.Point(670, 14)
        Me.lbSpo1.Name = "lbSpo1"
        Me.lbSpo1.Size = New System.Drawing.Size(86, 16)
        Me.lbSpo1.TabIndex = 5
        Me.lbSpo1.Tag = ""
        Me.lbSpo1.Text = "เงินได้พึงประเมิน"
        '
        'lblHeadText
        '
        Me.lblHeadText.BackColor = System.Drawing.Color.DodgerBlue
        Me.lblHeadText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblHeadText.ForeColor = System.Drawing.Color.White
        Me.lblHeadText.Location = New System.Drawing.Point(5, 6)
        Me.lblHeadText.Name = "lblHeadText"
        Me.lblHeadText.Size = New System.Drawing.Size(871, 17)
        Me.lblHeadText.TabIndex = 5
        Me.lblHeadText.Text = "รายการเงินได้พึงประเมินมาตรา {0}"
        '
        'lbR
        '
        Me.lbR.Image = My.Resources.Resources.ht_r
        Me.lbR.Location = New System.Drawing.Point(882, 1)
        Me.lbR.Name = "lbR"
        Me.lbR.Size = New System.Drawing.Size(14, 29)
        Me.lbR.TabIndex = 6
        '
        'lbL
        '
        Me.lbL.Image = My.Resources.Resources.ht_l
        Me.lbL.Location = New System.Drawing.Point(0, 1)
        Me.lbL.Name = "lbL"
        Me.lbL.Size = New System.Drawing.Size(13, 29)
        Me.lbL.TabIndex = 6
        '
        'lbC
        '
        Me.lbC.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbC.Location = New System.Drawing.Point(8, 1)
        Me.lbC.Name = "lbC"
        Me.lbC.Size = New System.Drawing.Size(879, 28)
        Me.lbC.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Location = New System.Drawing.Point(0, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(896, 11)
        Me.Label6.TabIndex = 6
        '
        'iHeadControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.lbSpoTitle)
        Me.Controls.Add(Me.lbIncTitle)
        Me.Controls.Add(Me.lbSpo2)
        Me.Controls.Add(Me.lbSpo1)
        Me.Controls.Add(Me.lbInc2)
        Me.Controls.Add(Me.lbInc1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblHeadText)
        Me.Controls.Add(Me.lbR)
        Me.Controls.Add(Me.lbL)
        Me.Controls.Add(Me.lbC)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 0)
        Me.Name = "iHeadControl"
        Me.Size = New System.Drawing.Size(895, 29)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbIncTitle As System.Windows.Forms.Label
    Friend WithEvents lbSpoTitle As System.Windows.Forms.Label
    Friend WithEvents lbInc1 As System.Windows.Forms.Label
    Friend WithEvents lbInc2 As System.Windows.Forms.Label
    Friend WithEvents lbSpo2 As System.Windows.Forms.Label
    Friend WithEvents lbSpo1 As System.Windows.Forms.Label
    Friend WithEvents lblHeadText As System.Windows.Forms.Label
    Friend WithEvents lbL As System.Windows.Forms.Label
    Friend WithEvents lbR As System.Windows.Forms.Label
    Friend WithEvents lbC As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
