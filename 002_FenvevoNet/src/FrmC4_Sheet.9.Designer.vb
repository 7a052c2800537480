Partial Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart6()
    Me.txtTaxTotalDvdInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTaxTotalDvdInc.LimitMinEcode = Nothing
    Me.txtTaxTotalDvdInc.Location = New System.Drawing.Point(462, 4)
    Me.txtTaxTotalDvdInc.MaxLength = 13
    Me.txtTaxTotalDvdInc.Name = "txtTaxTotalDvdInc"
    Me.txtTaxTotalDvdInc.NegativeValueEnable = False
    Me.txtTaxTotalDvdInc.NotifyCode = Nothing
    Me.txtTaxTotalDvdInc.ReadOnly = True
    Me.txtTaxTotalDvdInc.RemoveEnter = True
    Me.txtTaxTotalDvdInc.Size = New System.Drawing.Size(121, 22)
    Me.txtTaxTotalDvdInc.TabIndex = 19
    Me.txtTaxTotalDvdInc.TagID = Nothing
    Me.txtTaxTotalDvdInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtNetInc
    '
    Me.txtNetInc.AutoCovtFormat = True
    Me.txtNetInc.AutoFocus = False
    Me.txtNetInc.BackColor = System.Drawing.Color.Gainsboro
    Me.txtNetInc.BlockChr = "'"
    Me.txtNetInc.ClearOnDisable = False
    Me.txtNetInc.CustomInputCharSet = ""
    Me.txtNetInc.DBFieldName = Nothing
    Me.txtNetInc.ErrorCode = Nothing
    Me.txtNetInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtNetInc.InfoText = Nothing
    Me.txtNetInc.Limit = False
    Me.txtNetInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtNetInc.LimitMaxEcode = Nothing
    Me.txtNetInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtNetInc.LimitMinEcode = Nothing
    Me.txtNetInc.Location = New System.Drawing.Point(334, 215)
    Me.txtNetInc.MaxLength = 13
    Me.txtNetInc.Name = "txtNetInc"
    Me.txtNetInc.NegativeValueEnable = False
    Me.txtNetInc.NotifyCode = Nothing
    Me.txtNetInc.ReadOnly = True
    Me.txtNetInc.RemoveEnter = True
    Me.txtNetInc.Size = New System.Drawing.Size(121, 22)
    Me.txtNetInc.TabIndex = 19
    Me.txtNetInc.TagID = Nothing
    Me.txtNetInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtTaxTotalDvdSpo
    '
    Me.txtTaxTotalDvdSpo.AutoCovtFormat = True
    Me.txtTaxTotalDvdSpo.AutoFocus = False
    Me.txtTaxTotalDvdSpo.BackColor = System.Drawing.Color.Gainsboro
    Me.txtTaxTotalDvdSpo.BlockChr = "'"
    Me.txtTaxTotalDvdSpo.ClearOnDisable = False
    Me.txtTaxTotalDvdSpo.CustomInputCharSet = ""
    Me.txtTaxTotalDvdSpo.DBFieldName = Nothing
    Me.txtTaxTotalDvdSpo.ErrorCode = Nothing
    Me.txtTaxTotalDvdSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtTaxTotalDvdSpo.InfoText = Nothing
    Me.txtTaxTotalDvdSpo.Limit = False
    Me.txtTaxTotalDvdSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTaxTotalDvdSpo.LimitMaxEcode = Nothing
    Me.txtTaxTotalDvdSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTaxTotalDvdSpo.LimitMinEcode = Nothing
    Me.txtTaxTotalDvdSpo.Location = New System.Drawing.Point(720, 4)
    Me.txtTaxTotalDvdSpo.MaxLength = 13
    Me.txtTaxTotalDvdSpo.Name = "txtTaxTotalDvdSpo"
    Me.txtTaxTotalDvdSpo.NegativeValueEnable = False
    Me.txtTaxTotalDvdSpo.NotifyCode = Nothing
    Me.txtTaxTotalDvdSpo.ReadOnly = True
    Me.txtTaxTotalDvdSpo.RemoveEnter = True
    Me.txtTaxTotalDvdSpo.Size = New System.Drawing.Size(121, 22)
    Me.txtTaxTotalDvdSpo.TabIndex = 19
    Me.txtTaxTotalDvdSpo.TagID = Nothing
    Me.txtTaxTotalDvdSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtCrdDvdSpo
    '
    Me.txtCrdDvdSpo.AutoCovtFormat = True
    Me.txtCrdDvdSpo.AutoFocus = False
    Me.txtCrdDvdSpo.BackColor = System.Drawing.Color.Gainsboro
    Me.txtCrdDvdSpo.BlockChr = "'"
    Me.txtCrdDvdSpo.ClearOnDisable = False
    Me.txtCrdDvdSpo.CustomInputCharSet = ""
    Me.txtCrdDvdSpo.DBFieldName = Nothing
    Me.txtCrdDvdSpo.ErrorCode = Nothing
    Me.txtCrdDvdSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtCrdDvdSpo.InfoText = Nothing
    Me.txtCrdDvdSpo.Limit = False
    Me.txtCrdDvdSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtCrdDvdSpo.LimitMaxEcode = Nothing
    Me.txtCrdDvdSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtCrdDvdSpo.LimitMinEcode = Nothing
    Me.txtCrdDvdSpo.Location = New System.Drawing.Point(592, 111)
    Me.txtCrdDvdSpo.MaxLength = 13
    Me.txtCrdDvdSpo.Name = "txtCrdDvdSpo"
    Me.txtCrdDvdSpo.NegativeValueEnable = False
    Me.txtCrdDvdSpo.NotifyCode = Nothing
    Me.txtCrdDvdSpo.ReadOnly = True
    Me.txtCrdDvdSpo.RemoveEnter = True
    Me.txtCrdDvdSpo.Size = New System.Drawing.Size(121, 22)
    Me.txtCrdDvdSpo.TabIndex = 19
    Me.txtCrdDvdSpo.TagID = Nothing
    Me.txtCrdDvdSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtTaxCrdDvdInc
    '
    Me.txtTaxCrdDvdInc.AutoCovtFormat = True
    Me.txtTaxCrdDvdInc.AutoFocus = False
    Me.txtTaxCrdDvdInc.BackColor = System.Drawing.Color.Gainsboro
    Me.txtTaxCrdDvdInc.BlockChr = "'"
    Me.txtTaxCrdDvdInc.ClearOnDisable = False
    Me.txtTaxCrdDvdInc.CustomInputCharSet = ""
    Me.txtTaxCrdDvdInc.DBFieldName = Nothing
    Me.txtTaxCrdDvdInc.ErrorCode = Nothing
    Me.txtTaxCrdDvdInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtTaxCrdDvdInc.InfoText = Nothing
    Me.txtTaxCrdDvdInc.Limit = False
    Me.txtTaxCrdDvdInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTaxCrdDvdInc.LimitMaxEcode = Nothing
    Me.txtTaxCrdDvdInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTaxCrdDvdInc.LimitMinEcode = Nothing
    Me.txtTaxCrdDvdInc.Location = New System.Drawing.Point(461, 111)
    Me.txtTaxCrdDvdInc.MaxLength = 13
    Me.txtTaxCrdDvdInc.Name = "txtTaxCrdDvdInc"
    Me.txtTaxCrdDvdInc.NegativeValueEnable = False
    Me.txtTaxCrdDvdInc.NotifyCode = Nothing
    Me.txtTaxCrdDvdInc.ReadOnly = True
    Me.txtTaxCrdDvdInc.RemoveEnter = True
    Me.txtTaxCrdDvdInc.Size = New System.Drawing.Size(121, 22)
    Me.txtTaxCrdDvdInc.TabIndex = 19
    Me.txtTaxCrdDvdInc.TagID = Nothing
    Me.txtTaxCrdDvdInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtCrdDvdInc
    '
    Me.txtCrdDvdInc.AutoCovtFormat = True
    Me.txtCrdDvdInc.AutoFocus = False
    Me.txtCrdDvdInc.BackColor = System.Drawing.Color.Gainsboro
    Me.txtCrdDvdInc.BlockChr = "'"
    Me.txtCrdDvdInc.ClearOnDisable = False
    Me.txtCrdDvdInc.CustomInputCharSet = ""
    Me.txtCrdDvdInc.DBFieldName = Nothing
    Me.txtCrdDvdInc.ErrorCode = Nothing
    Me.txtCrdDvdInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtCrdDvdInc.InfoText = Nothing
    Me.txtCrdDvdInc.Limit = False
    Me.txtCrdDvdInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtCrdDvdInc.LimitMaxEcode = Nothing
    Me.txtCrdDvdInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtCrdDvdInc.LimitMinEcode = Nothing
    Me.txtCrdDvdInc.Location = New System.Drawing.Point(334, 111)
    Me.txtCrdDvdInc.MaxLength = 13
    Me.txtCrdDvdInc.Name = "txtCrdDvdInc"
    Me.txtCrdDvdInc.NegativeValueEnable = False
    Me.txtCrdDvdInc.NotifyCode = Nothing
    Me.txtCrdDvdInc.ReadOnly = True
    Me.txtCrdDvdInc.RemoveEnter = True
    Me.txtCrdDvdInc.Size = New System.Drawing.Size(121, 22)
    Me.txtCrdDvdInc.TabIndex = 19
    Me.txtCrdDvdInc.TagID = Nothing
    Me.txtCrdDvdInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtTaxCrdDvdSpo
    '
    Me.txtTaxCrdDvdSpo.AutoCovtFormat = True
    Me.txtTaxCrdDvdSpo.AutoFocus = False
    Me.txtTaxCrdDvdSpo.BackColor = System.Drawing.Color.Gainsboro
    Me.txtTaxCrdDvdSpo.BlockChr = "'"
    Me.txtTaxCrdDvdSpo.ClearOnDisable = False
    Me.txtTaxCrdDvdSpo.CustomInputCharSet = ""
    Me.txtTaxCrdDvdSpo.DBFieldName = Nothing
    Me.txtTaxCrdDvdSpo.ErrorCode = Nothing
    Me.txtTaxCrdDvdSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtTaxCrdDvdSpo.InfoText = Nothing
    Me.txtTaxCrdDvdSpo.Limit = False
    Me.txtTaxCrdDvdSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTaxCrdDvdSpo.LimitMaxEcode = Nothing
    Me.txtTaxCrdDvdSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTaxCrdDvdSpo.LimitMinEcode = Nothing
    Me.txtTaxCrdDvdSpo.Location = New System.Drawing.Point(719, 111)
    Me.txtTaxCrdDvdSpo.MaxLength = 13
    Me.txtTaxCrdDvdSpo.Name = "txtTaxCrdDvdSpo"
    Me.txtTaxCrdDvdSpo.NegativeValueEnable = False
    Me.txtTaxCrdDvdSpo.NotifyCode = Nothing
    Me.txtTaxCrdDvdSpo.ReadOnly = True
    Me.txtTaxCrdDvdSpo.RemoveEnter = True
    Me.txtTaxCrdDvdSpo.Size = New System.Drawing.Size(121, 22)
    Me.txtTaxCrdDvdSpo.TabIndex = 19
    Me.txtTaxCrdDvdSpo.TagID = Nothing
    Me.txtTaxCrdDvdSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSub65Spo
    '
    Me.txtSub65Spo.AutoCovtFormat = True
    Me.txtSub65Spo.AutoFocus = False
    Me.txtSub65Spo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
    Me.txtSub65Spo.BlockChr = "'"
    Me.txtSub65Spo.ClearOnDisable = False
    Me.txtSub65Spo.CustomInputCharSet = ""
    Me.txtSub65Spo.DBFieldName = Nothing
    Me.txtSub65Spo.Enabled = False
    Me.txtSub65Spo.ErrorCode = Nothing
    Me.txtSub65Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtSub65Spo.InfoText = Nothing
    Me.txtSub65Spo.Limit = False
    Me.txtSub65Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtSub65Spo.LimitMaxEcode = Nothing
    Me.txtSub65Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtSub65Spo.LimitMinEcode = Nothing
    Me.txtSub65Spo.Location = New System.Drawing.Point(592, 30)
    Me.txtSub65Spo.MaxLength = 13
    Me.txtSub65Spo.Name = "txtSub65Spo"
    Me.txtSub65Spo.NegativeValueEnable = False
    Me.txtSub65Spo.NotifyCode = Nothing
    Me.txtSub65Spo.RemoveEnter = True
    Me.txtSub65Spo.Size = New System.Drawing.Size(121, 22)
    Me.txtSub65Spo.TabIndex = 19
    Me.txtSub65Spo.TagID = Nothing
    Me.txtSub65Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtNetTaxInc
    '
    Me.txtNetTaxInc.AutoCovtFormat = True
    Me.txtNetTaxInc.AutoFocus = False
    Me.txtNetTaxInc.BackColor = System.Drawing.Color.Gainsboro
    Me.txtNetTaxInc.BlockChr = "'"
    Me.txtNetTaxInc.ClearOnDisable = False
    Me.txtNetTaxInc.CustomInputCharSet = ""
    Me.txtNetTaxInc.DBFieldName = Nothing
    Me.txtNetTaxInc.ErrorCode = Nothing
    Me.txtNetTaxInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtNetTaxInc.InfoText = Nothing
    Me.txtNetTaxInc.Limit = False
    Me.txtNetTaxInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtNetTaxInc.LimitMaxEcode = Nothing
    Me.txtNetTaxInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtNetTaxInc.LimitMinEcode = Nothing
    Me.txtNetTaxInc.Location = New System.Drawing.Point(461, 215)
    Me.txtNetTaxInc.MaxLength = 13
    Me.txtNetTaxInc.Name = "txtNetTaxInc"
    Me.txtNetTaxInc.NegativeValueEnable = False
    Me.txtNetTaxInc.NotifyCode = Nothing
    Me.txtNetTaxInc.ReadOnly = True
    Me.txtNetTaxInc.RemoveEnter = True
    Me.txtNetTaxInc.Size = New System.Drawing.Size(121, 22)
    Me.txtNetTaxInc.TabIndex = 19
    Me.txtNetTaxInc.TagID = Nothing
    Me.txtNetTaxInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtSub65Inc
    '
    Me.txtSub65Inc.AutoCovtFormat = True
    Me.txtSub65Inc.AutoFocus = False
    Me.txtSub65Inc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
    Me.txtSub65Inc.BlockChr = "'"
    Me.txtSub65Inc.ClearOnDisable = False
    Me.txtSub65Inc.CustomInputCharSet = ""
    Me.txtSub65Inc.DBFieldName = Nothing
    Me.txtSub65Inc.Enabled = False
    Me.txtSub65Inc.ErrorCode = Nothing
    Me.txtSub65Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtSub65Inc.InfoText = Nothing
    Me.txtSub65Inc.Limit = False
    Me.txtSub65Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtSub65Inc.LimitMaxEcode = Nothing
    Me.txtSub65Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtSub65Inc.LimitMinEcode = Nothing
    Me.txtSub65Inc.Location = New System.Drawing.Point(334, 30)
    Me.txtSub65Inc.MaxLength = 13
    Me.txtSub65Inc.Name = "txtSub65Inc"
    Me.txtSub65Inc.NegativeValueEnable = False
    Me.txtSub65Inc.NotifyCode = Nothing
    Me.txtSub65Inc.RemoveEnter = True
    Me.txtSub65Inc.Size = New System.Drawing.Size(121, 22)
    Me.txtSub65Inc.TabIndex = 19
    Me.txtSub65Inc.TagID = Nothing
    Me.txtSub65Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtNetTaxSpo
    '
    Me.txtNetTaxSpo.AutoCovtFormat = True
    Me.txtNetTaxSpo.AutoFocus = False
    Me.txtNetTaxSpo.BackColor = System.Drawing.Color.Gainsboro
    Me.txtNetTaxSpo.BlockChr = "'"
    Me.txtNetTaxSpo.ClearOnDisable = False
    Me.txtNetTaxSpo.CustomInputCharSet = ""
    Me.txtNetTaxSpo.DBFieldName = Nothing
    Me.txtNetTaxSpo.ErrorCode = Nothing
    Me.txtNetTaxSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.txtNetTaxSpo.InfoText = Nothing
    Me.txtNetTaxSpo.Limit = False
    Me.txtNetTaxSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtNetTaxSpo.LimitMaxEcode = Nothing
    Me.txtNetTaxSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtNetTaxSpo.LimitMinEcode = Nothing
    Me.txtNetTaxSpo.Location = New System.Drawing.Point(719, 215)
    Me.txtNetTaxSpo.MaxLength = 13
    Me.txtNetTaxSpo.Name = "txtNetTaxSpo"
    Me.txtNetTaxSpo.NegativeValueEnable = False
    Me.txtNetTaxSpo.NotifyCode = Nothing
    Me.txtNetTaxSpo.ReadOnly = True
    Me.txtNetTaxSpo.RemoveEnter = True
    Me.txtNetTaxSpo.Size = New System.Drawing.Size(121, 22)
    Me.txtNetTaxSpo.TabIndex = 19
    Me.txtNetTaxSpo.TagID = Nothing
    Me.txtNetTaxSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'IControlNaviUnder1
    '
    Me.IControlNaviUnder1.BackColor = System.Drawing.Color.WhiteSmoke
    Me.IControlNaviUnder1.ButtonReset = False
    Me.IControlNaviUnder1.ClearAlertID = Nothing
    Me.IControlNaviUnder1.Location = New System.Drawing.Point(3, 679)
    Me.IControlNaviUnder1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
    Me.IControlNaviUnder1.Name = "IControlNaviUnder1"
    Me.IControlNaviUnder1.NextPage = Nothing
    Me.IControlNaviUnder1.Size = New System.Drawing.Size(864, 33)
    Me.IControlNaviUnder1.TabIndex = 44
    '
    'FrmC4_Sheet
    '
    Me.AutoScroll = True
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(1048, 634)
    Me.Controls.Add(Me.FlowLayoutPanel3)
    Me.Name = "FrmC4_Sheet"
    Me.FlowLayoutPanel1.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    Me.FlowLayoutPanel2.ResumeLayout(False)
    Me.Panel4.ResumeLayout(False)
    Me.Panel4.PerformLayout()
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    CType(Me.dGv1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel3.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.FlowLayoutPanel3.ResumeLayout(False)
    Me.Panel5.ResumeLayout(False)
    Me.Panel5.PerformLayout()
    Me.Panel8.ResumeLayout(False)
    Me.Panel8.PerformLayout()
    Me.Panel6.ResumeLayout(False)
    Me.Panel6.PerformLayout()
    Me.Panel7.ResumeLayout(False)
    Me.Panel7.PerformLayout()
    Me.ResumeLayout(False)

  End Sub

End Class
