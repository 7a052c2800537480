Partial Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponentPart5()
        txtDvd10Spo.RemoveEnter = True
        txtDvd10Spo.Size = New System.Drawing.Size(121, 22)
        txtDvd10Spo.TabIndex = 19
        txtDvd10Spo.TagID = Nothing
        txtDvd10Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd3Inc
        '
        txtDvd3Inc.AutoCovtFormat = True
        txtDvd3Inc.AutoFocus = False
        txtDvd3Inc.BackColor = System.Drawing.Color.Gainsboro
        txtDvd3Inc.BlockChr = "'"
        txtDvd3Inc.ClearOnDisable = False
        txtDvd3Inc.CustomInputCharSet = ""
        txtDvd3Inc.DBFieldName = Nothing
        txtDvd3Inc.ErrorCode = Nothing
        txtDvd3Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtDvd3Inc.InfoText = Nothing
        txtDvd3Inc.Limit = False
        txtDvd3Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvd3Inc.LimitMaxEcode = Nothing
        txtDvd3Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvd3Inc.LimitMinEcode = Nothing
        txtDvd3Inc.Location = New System.Drawing.Point(334, 246)
        txtDvd3Inc.MaxLength = 13
        txtDvd3Inc.Name = "txtDvd3Inc"
        txtDvd3Inc.NegativeValueEnable = False
        txtDvd3Inc.NotifyCode = Nothing
        txtDvd3Inc.ReadOnly = True
        txtDvd3Inc.RemoveEnter = True
        txtDvd3Inc.Size = New System.Drawing.Size(121, 22)
        txtDvd3Inc.TabIndex = 19
        txtDvd3Inc.TagID = Nothing
        txtDvd3Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd15Inc
        '
        txtDvd15Inc.AutoCovtFormat = True
        txtDvd15Inc.AutoFocus = False
        txtDvd15Inc.BackColor = System.Drawing.Color.Gainsboro
        txtDvd15Inc.BlockChr = "'"
        txtDvd15Inc.ClearOnDisable = False
        txtDvd15Inc.CustomInputCharSet = ""
        txtDvd15Inc.DBFieldName = Nothing
        txtDvd15Inc.ErrorCode = Nothing
        txtDvd15Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtDvd15Inc.InfoText = Nothing
        txtDvd15Inc.Limit = False
        txtDvd15Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvd15Inc.LimitMaxEcode = Nothing
        txtDvd15Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvd15Inc.LimitMinEcode = Nothing
        txtDvd15Inc.Location = New System.Drawing.Point(334, 138)
        txtDvd15Inc.MaxLength = 13
        txtDvd15Inc.Name = "txtDvd15Inc"
        txtDvd15Inc.NegativeValueEnable = False
        txtDvd15Inc.NotifyCode = Nothing
        txtDvd15Inc.ReadOnly = True
        txtDvd15Inc.RemoveEnter = True
        txtDvd15Inc.Size = New System.Drawing.Size(121, 22)
        txtDvd15Inc.TabIndex = 19
        txtDvd15Inc.TagID = Nothing
        txtDvd15Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd10Inc
        '
        txtDvd10Inc.AutoCovtFormat = True
        txtDvd10Inc.AutoFocus = False
        txtDvd10Inc.BackColor = System.Drawing.Color.Gainsboro
        txtDvd10Inc.BlockChr = "'"
        txtDvd10Inc.ClearOnDisable = False
        txtDvd10Inc.CustomInputCharSet = ""
        txtDvd10Inc.DBFieldName = Nothing
        txtDvd10Inc.ErrorCode = Nothing
        txtDvd10Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtDvd10Inc.InfoText = Nothing
        txtDvd10Inc.Limit = False
        txtDvd10Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvd10Inc.LimitMaxEcode = Nothing
        txtDvd10Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvd10Inc.LimitMinEcode = Nothing
        txtDvd10Inc.Location = New System.Drawing.Point(334, 218)
        txtDvd10Inc.MaxLength = 13
        txtDvd10Inc.Name = "txtDvd10Inc"
        txtDvd10Inc.NegativeValueEnable = False
        txtDvd10Inc.NotifyCode = Nothing
        txtDvd10Inc.ReadOnly = True
        txtDvd10Inc.RemoveEnter = True
        txtDvd10Inc.Size = New System.Drawing.Size(121, 22)
        txtDvd10Inc.TabIndex = 19
        txtDvd10Inc.TagID = Nothing
        txtDvd10Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd15Spo
        '
        txtDvd15Spo.AutoCovtFormat = True
        txtDvd15Spo.AutoFocus = False
        txtDvd15Spo.BackColor = System.Drawing.Color.Gainsboro
        txtDvd15Spo.BlockChr = "'"
        txtDvd15Spo.ClearOnDisable = False
        txtDvd15Spo.CustomInputCharSet = ""
        txtDvd15Spo.DBFieldName = Nothing
        txtDvd15Spo.ErrorCode = Nothing
        txtDvd15Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtDvd15Spo.InfoText = Nothing
        txtDvd15Spo.Limit = False
        txtDvd15Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvd15Spo.LimitMaxEcode = Nothing
        txtDvd15Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvd15Spo.LimitMinEcode = Nothing
        txtDvd15Spo.Location = New System.Drawing.Point(592, 138)
        txtDvd15Spo.MaxLength = 13
        txtDvd15Spo.Name = "txtDvd15Spo"
        txtDvd15Spo.NegativeValueEnable = False
        txtDvd15Spo.NotifyCode = Nothing
        txtDvd15Spo.ReadOnly = True
        txtDvd15Spo.RemoveEnter = True
        txtDvd15Spo.Size = New System.Drawing.Size(121, 22)
        txtDvd15Spo.TabIndex = 19
        txtDvd15Spo.TagID = Nothing
        txtDvd15Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd15Inc
        '
        txtTaxDvd15Inc.AutoCovtFormat = True
        txtTaxDvd15Inc.AutoFocus = False
        txtTaxDvd15Inc.BackColor = System.Drawing.Color.Gainsboro
        txtTaxDvd15Inc.BlockChr = "'"
        txtTaxDvd15Inc.ClearOnDisable = False
        txtTaxDvd15Inc.CustomInputCharSet = ""
        txtTaxDvd15Inc.DBFieldName = Nothing
        txtTaxDvd15Inc.ErrorCode = Nothing
        txtTaxDvd15Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtTaxDvd15Inc.InfoText = Nothing
        txtTaxDvd15Inc.Limit = False
        txtTaxDvd15Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtTaxDvd15Inc.LimitMaxEcode = Nothing
        txtTaxDvd15Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtTaxDvd15Inc.LimitMinEcode = Nothing
        txtTaxDvd15Inc.Location = New System.Drawing.Point(461, 138)
        txtTaxDvd15Inc.MaxLength = 13
        txtTaxDvd15Inc.Name = "txtTaxDvd15Inc"
        txtTaxDvd15Inc.NegativeValueEnable = False
        txtTaxDvd15Inc.NotifyCode = Nothing
        txtTaxDvd15Inc.ReadOnly = True
        txtTaxDvd15Inc.RemoveEnter = True
        txtTaxDvd15Inc.Size = New System.Drawing.Size(121, 22)
        txtTaxDvd15Inc.TabIndex = 19
        txtTaxDvd15Inc.TagID = Nothing
        txtTaxDvd15Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd15Spo
        '
        txtTaxDvd15Spo.AutoCovtFormat = True
        txtTaxDvd15Spo.AutoFocus = False
        txtTaxDvd15Spo.BackColor = System.Drawing.Color.Gainsboro
        txtTaxDvd15Spo.BlockChr = "'"
        txtTaxDvd15Spo.ClearOnDisable = False
        txtTaxDvd15Spo.CustomInputCharSet = ""
        txtTaxDvd15Spo.DBFieldName = Nothing
        txtTaxDvd15Spo.ErrorCode = Nothing
        txtTaxDvd15Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtTaxDvd15Spo.InfoText = Nothing
        txtTaxDvd15Spo.Limit = False
        txtTaxDvd15Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtTaxDvd15Spo.LimitMaxEcode = Nothing
        txtTaxDvd15Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtTaxDvd15Spo.LimitMinEcode = Nothing
        txtTaxDvd15Spo.Location = New System.Drawing.Point(719, 138)
        txtTaxDvd15Spo.MaxLength = 13
        txtTaxDvd15Spo.Name = "txtTaxDvd15Spo"
        txtTaxDvd15Spo.NegativeValueEnable = False
        txtTaxDvd15Spo.NotifyCode = Nothing
        txtTaxDvd15Spo.ReadOnly = True
        txtTaxDvd15Spo.RemoveEnter = True
        txtTaxDvd15Spo.Size = New System.Drawing.Size(121, 22)
        txtTaxDvd15Spo.TabIndex = 19
        txtTaxDvd15Spo.TagID = Nothing
        txtTaxDvd15Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel7
        '
        Panel7.Controls.Add(Label85)
        Panel7.Controls.Add(Label84)
        Panel7.Controls.Add(txtSecPinInc)
        Panel7.Controls.Add(txtSecPinSpo)
        Panel7.Controls.Add(txtFirstPinSpo)
        Panel7.Controls.Add(Label83)
        Panel7.Controls.Add(Label82)
        Panel7.Controls.Add(txtFirstPinInc)
        Panel7.Controls.Add(Label81)
        Panel7.Controls.Add(Label33)
        Panel7.Controls.Add(Label53)
        Panel7.Controls.Add(Label59)
        Panel7.Controls.Add(Label34)
        Panel7.Controls.Add(Label58)
        Panel7.Controls.Add(Label36)
        Panel7.Controls.Add(Label57)
        Panel7.Controls.Add(Label56)
        Panel7.Controls.Add(Label38)
        Panel7.Controls.Add(Label39)
        Panel7.Controls.Add(Label54)
        Panel7.Controls.Add(Label40)
        Panel7.Controls.Add(Label52)
        Panel7.Controls.Add(Label41)
        Panel7.Controls.Add(Label76)
        Panel7.Controls.Add(Label73)
        Panel7.Controls.Add(txtBLCrdInc)
        Panel7.Controls.Add(Label70)
        Panel7.Controls.Add(txtBLDvdInc)
        Panel7.Controls.Add(txtBLCrdSpo)
        Panel7.Controls.Add(txtBLDvdSpo)
        Panel7.Controls.Add(txtWthExc65Spo)
        Panel7.Controls.Add(txtDvdTotalInc)
        Panel7.Controls.Add(txtWthExc65Inc)
        Panel7.Controls.Add(txtDvdTotalSpo)
        Panel7.Controls.Add(txtNetSpo)
        Panel7.Controls.Add(txtTaxTotalDvdInc)
        Panel7.Controls.Add(txtNetInc)
        Panel7.Controls.Add(txtTaxTotalDvdSpo)
        Panel7.Controls.Add(txtCrdDvdSpo)
        Panel7.Controls.Add(txtTaxCrdDvdInc)
        Panel7.Controls.Add(txtCrdDvdInc)
        Panel7.Controls.Add(txtTaxCrdDvdSpo)
        Panel7.Controls.Add(txtSub65Spo)
        Panel7.Controls.Add(txtNetTaxInc)
        Panel7.Controls.Add(txtSub65Inc)
        Panel7.Controls.Add(txtNetTaxSpo)
        Panel7.Location = New System.Drawing.Point(3, 429)
        Panel7.Name = "Panel7"
        Panel7.Size = New System.Drawing.Size(863, 247)
        Panel7.TabIndex = 25
        '
        'Label85
        '
        Label85.AutoSize = True
        Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label85.Location = New System.Drawing.Point(179, 193)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(69, 16)
        Label85.TabIndex = 29
        Label85.Text = "ผู้จ่ายเงินได้"
        '
        'Label84
        '
        Label84.AutoSize = True
        Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.Location = New System.Drawing.Point(25, 193)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(151, 16)
        Label84.TabIndex = 28
        Label84.Text = "เลขประจำตัวผู้เสียภาษีอากรของ"
        '
        'txtSecPinInc
        '
        txtSecPinInc.BackColor = System.Drawing.Color.Gainsboro
        txtSecPinInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtSecPinInc.Location = New System.Drawing.Point(335, 189)
        txtSecPinInc.MaxLength = 13
        txtSecPinInc.Name = "txtSecPinInc"
        txtSecPinInc.ReadOnly = True
        txtSecPinInc.Size = New System.Drawing.Size(121, 22)
        txtSecPinInc.TabIndex = 27
        '
        'txtSecPinSpo
        '
        txtSecPinSpo.BackColor = System.Drawing.Color.Gainsboro
        txtSecPinSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtSecPinSpo.Location = New System.Drawing.Point(593, 189)
        txtSecPinSpo.MaxLength = 13
        txtSecPinSpo.Name = "txtSecPinSpo"
        txtSecPinSpo.ReadOnly = True
        txtSecPinSpo.Size = New System.Drawing.Size(121, 22)
        txtSecPinSpo.TabIndex = 26
        '
        'txtFirstPinSpo
        '
        txtFirstPinSpo.BackColor = System.Drawing.Color.Gainsboro
        txtFirstPinSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtFirstPinSpo.Location = New System.Drawing.Point(593, 84)
        txtFirstPinSpo.MaxLength = 13
        txtFirstPinSpo.Name = "txtFirstPinSpo"
        txtFirstPinSpo.ReadOnly = True
        txtFirstPinSpo.Size = New System.Drawing.Size(121, 22)
        txtFirstPinSpo.TabIndex = 25
        '
        'Label83
        '
        Label83.AutoSize = True
        Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.Location = New System.Drawing.Point(179, 86)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(69, 16)
        Label83.TabIndex = 24
        Label83.Text = "ผู้จ่ายเงินได้"
        '
        'Label82
        '
        Label82.AutoSize = True
        Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.Location = New System.Drawing.Point(27, 86)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(151, 16)
        Label82.TabIndex = 23
        Label82.Text = "เลขประจำตัวผู้เสียภาษีอากรของ"
        '
        'txtFirstPinInc
        '
        txtFirstPinInc.BackColor = System.Drawing.Color.Gainsboro
        txtFirstPinInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtFirstPinInc.Location = New System.Drawing.Point(335, 83)
        txtFirstPinInc.MaxLength = 13
        txtFirstPinInc.Name = "txtFirstPinInc"
        txtFirstPinInc.ReadOnly = True
        txtFirstPinInc.Size = New System.Drawing.Size(121, 22)
        txtFirstPinInc.TabIndex = 22
        '
        'Label81
        '
        Label81.BackColor = System.Drawing.Color.DeepSkyBlue
        Label81.Location = New System.Drawing.Point(24, 240)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(834, 1)
        Label81.TabIndex = 13
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.Location = New System.Drawing.Point(25, 7)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(76, 16)
        Label33.TabIndex = 7
        Label33.Text = "รวมเงินปันผลฯ"
        '
        'Label53
        '
        Label53.AutoSize = True
        Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.Location = New System.Drawing.Point(458, 32)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(36, 16)
        Label53.TabIndex = 7
        Label53.Text = "fld13"
        Label53.Visible = False
        '
        'Label59
        '
        Label59.AutoSize = True
        Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.Location = New System.Drawing.Point(419, 217)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(36, 16)
        Label59.TabIndex = 7
        Label59.Text = "fld18"
        Label59.Visible = False
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.Location = New System.Drawing.Point(41, 33)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(273, 16)
        Label34.TabIndex = 7
        Label34.Text = "หัก เงินที่ได้รับการยกเว้นกรณีเป็นผู้สูงอายุตั้งแต่ 65 ปีขึ้นไป"
        '
        'Label58
        '
        Label58.AutoSize = True
        Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label58.Location = New System.Drawing.Point(419, 165)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(36, 16)
        Label58.TabIndex = 7
        Label58.Text = "fld17"
        Label58.Visible = False
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.Location = New System.Drawing.Point(27, 60)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(160, 16)
        Label36.TabIndex = 7
        Label36.Text = "คงเหลือ เงินได้ที่นำไปคำนวณภาษี"
        '
        'Label57
        '
        Label57.AutoSize = True
        Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label57.Location = New System.Drawing.Point(419, 139)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(36, 16)
        Label57.TabIndex = 7
        Label57.Text = "fld16"
        Label57.Visible = False
        '
        'Label56
        '
        Label56.AutoSize = True
        Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label56.Location = New System.Drawing.Point(420, 113)
        Label56.Name = "Label56"
        Label56.Size = New System.Drawing.Size(36, 16)
        Label56.TabIndex = 7
        Label56.Text = "fld15"
        Label56.Visible = False
        '
        'Label38
        '
        Label38.AutoSize = True
        Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.Location = New System.Drawing.Point(25, 114)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(100, 16)
        Label38.TabIndex = 7
        Label38.Text = "เครดิตภาษีเงินปันผล"
        '
        'Label39
        '
        Label39.AutoSize = True
        Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.Location = New System.Drawing.Point(23, 140)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(273, 16)
        Label39.TabIndex = 7
        Label39.Text = "หัก เงินที่ได้รับการยกเว้นกรณีเป็นผู้สูงอายุตั้งแต่ 65 ปีขึ้นไป"
        '
        'Label54
        '
        Label54.AutoSize = True
        Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label54.Location = New System.Drawing.Point(420, 62)
        Label54.Name = "Label54"
        Label54.Size = New System.Drawing.Size(36, 16)
        Label54.TabIndex = 7
        Label54.Text = "fld14"
        Label54.Visible = False
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label40.Location = New System.Drawing.Point(25, 166)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(143, 16)
        Label40.TabIndex = 7
        Label40.Text = "คงเหลือ เงินได้หลังหักยกเว้นฯ"
        '
        'Label52
        '
        Label52.AutoSize = True
        Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label52.Location = New System.Drawing.Point(426, 9)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(36, 16)
        Label52.TabIndex = 7
        Label52.Text = "fld12"
        Label52.Visible = False
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label41.Location = New System.Drawing.Point(27, 218)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(27, 16)
        Label41.TabIndex = 7
        Label41.Text = "รวม"
        '
        'Label76
        '
        Label76.AutoSize = True
        Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label76.Location = New System.Drawing.Point(810, 216)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(36, 16)
        Label76.TabIndex = 7
        Label76.Text = "fld33"
        Label76.Visible = False
        '
        'Label73
        '
        Label73.AutoSize = True
        Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label73.Location = New System.Drawing.Point(811, 112)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(36, 16)
        Label73.TabIndex = 7
        Label73.Text = "fld32"
        Label73.Visible = False
        '
        'txtBLCrdInc
        '
        txtBLCrdInc.AutoCovtFormat = True
        txtBLCrdInc.AutoFocus = False
        txtBLCrdInc.BackColor = System.Drawing.Color.WhiteSmoke
        txtBLCrdInc.BlockChr = "'"
        txtBLCrdInc.ClearOnDisable = False
        txtBLCrdInc.CustomInputCharSet = ""
        txtBLCrdInc.DBFieldName = Nothing
        txtBLCrdInc.ErrorCode = Nothing
        txtBLCrdInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtBLCrdInc.InfoText = Nothing
        txtBLCrdInc.Limit = False
        txtBLCrdInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtBLCrdInc.LimitMaxEcode = Nothing
        txtBLCrdInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtBLCrdInc.LimitMinEcode = Nothing
        txtBLCrdInc.Location = New System.Drawing.Point(335, 163)
        txtBLCrdInc.MaxLength = 13
        txtBLCrdInc.Name = "txtBLCrdInc"
        txtBLCrdInc.NegativeValueEnable = False
        txtBLCrdInc.NotifyCode = Nothing
        txtBLCrdInc.ReadOnly = True
        txtBLCrdInc.RemoveEnter = True
        txtBLCrdInc.Size = New System.Drawing.Size(121, 22)
        txtBLCrdInc.TabIndex = 21
        txtBLCrdInc.TagID = Nothing
        txtBLCrdInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Label70.AutoSize = True
        Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label70.Location = New System.Drawing.Point(811, 8)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(36, 16)
        Label70.TabIndex = 7
        Label70.Text = "fld31"
        Label70.Visible = False
        '
        'txtBLDvdInc
        '
        txtBLDvdInc.AutoCovtFormat = True
        txtBLDvdInc.AutoFocus = False
        txtBLDvdInc.BackColor = System.Drawing.Color.WhiteSmoke
        txtBLDvdInc.BlockChr = "'"
        txtBLDvdInc.ClearOnDisable = False
        txtBLDvdInc.CustomInputCharSet = ""
        txtBLDvdInc.DBFieldName = Nothing
        txtBLDvdInc.ErrorCode = Nothing
        txtBLDvdInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtBLDvdInc.InfoText = Nothing
        txtBLDvdInc.Limit = False
        txtBLDvdInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtBLDvdInc.LimitMaxEcode = Nothing
        txtBLDvdInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtBLDvdInc.LimitMinEcode = Nothing
        txtBLDvdInc.Location = New System.Drawing.Point(335, 57)
        txtBLDvdInc.MaxLength = 13
        txtBLDvdInc.Name = "txtBLDvdInc"
        txtBLDvdInc.NegativeValueEnable = False
        txtBLDvdInc.NotifyCode = Nothing
        txtBLDvdInc.ReadOnly = True
        txtBLDvdInc.RemoveEnter = True
        txtBLDvdInc.Size = New System.Drawing.Size(121, 22)
        txtBLDvdInc.TabIndex = 21
        txtBLDvdInc.TagID = Nothing
        txtBLDvdInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBLCrdSpo
        '
        txtBLCrdSpo.AutoCovtFormat = True
        txtBLCrdSpo.AutoFocus = False
        txtBLCrdSpo.BackColor = System.Drawing.Color.WhiteSmoke
        txtBLCrdSpo.BlockChr = "'"
        txtBLCrdSpo.ClearOnDisable = False
        txtBLCrdSpo.CustomInputCharSet = ""
        txtBLCrdSpo.DBFieldName = Nothing
        txtBLCrdSpo.ErrorCode = Nothing
        txtBLCrdSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtBLCrdSpo.InfoText = Nothing
        txtBLCrdSpo.Limit = False
        txtBLCrdSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtBLCrdSpo.LimitMaxEcode = Nothing
        txtBLCrdSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtBLCrdSpo.LimitMinEcode = Nothing
        txtBLCrdSpo.Location = New System.Drawing.Point(593, 163)
        txtBLCrdSpo.MaxLength = 13
        txtBLCrdSpo.Name = "txtBLCrdSpo"
        txtBLCrdSpo.NegativeValueEnable = False
        txtBLCrdSpo.NotifyCode = Nothing
        txtBLCrdSpo.ReadOnly = True
        txtBLCrdSpo.RemoveEnter = True
        txtBLCrdSpo.Size = New System.Drawing.Size(121, 22)
        txtBLCrdSpo.TabIndex = 21
        txtBLCrdSpo.TagID = Nothing
        txtBLCrdSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBLDvdSpo
        '
        txtBLDvdSpo.AutoCovtFormat = True
        txtBLDvdSpo.AutoFocus = False
        txtBLDvdSpo.BackColor = System.Drawing.Color.WhiteSmoke
        txtBLDvdSpo.BlockChr = "'"
        txtBLDvdSpo.ClearOnDisable = False
        txtBLDvdSpo.CustomInputCharSet = ""
        txtBLDvdSpo.DBFieldName = Nothing
        txtBLDvdSpo.ErrorCode = Nothing
        txtBLDvdSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtBLDvdSpo.InfoText = Nothing
        txtBLDvdSpo.Limit = False
        txtBLDvdSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtBLDvdSpo.LimitMaxEcode = Nothing
        txtBLDvdSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtBLDvdSpo.LimitMinEcode = Nothing
        txtBLDvdSpo.Location = New System.Drawing.Point(593, 57)
        txtBLDvdSpo.MaxLength = 13
        txtBLDvdSpo.Name = "txtBLDvdSpo"
        txtBLDvdSpo.NegativeValueEnable = False
        txtBLDvdSpo.NotifyCode = Nothing
        txtBLDvdSpo.ReadOnly = True
        txtBLDvdSpo.RemoveEnter = True
        txtBLDvdSpo.Size = New System.Drawing.Size(121, 22)
        txtBLDvdSpo.TabIndex = 21
        txtBLDvdSpo.TagID = Nothing
        txtBLDvdSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWthExc65Spo
        '
        txtWthExc65Spo.AutoCovtFormat = True
        txtWthExc65Spo.AutoFocus = False
        txtWthExc65Spo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        txtWthExc65Spo.BlockChr = "'"
        txtWthExc65Spo.ClearOnDisable = False
        txtWthExc65Spo.CustomInputCharSet = ""
        txtWthExc65Spo.DBFieldName = Nothing
        txtWthExc65Spo.Enabled = False
        txtWthExc65Spo.ErrorCode = Nothing
        txtWthExc65Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtWthExc65Spo.InfoText = Nothing
        txtWthExc65Spo.Limit = False
        txtWthExc65Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtWthExc65Spo.LimitMaxEcode = Nothing
        txtWthExc65Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtWthExc65Spo.LimitMinEcode = Nothing
        txtWthExc65Spo.Location = New System.Drawing.Point(592, 137)
        txtWthExc65Spo.MaxLength = 13
        txtWthExc65Spo.Name = "txtWthExc65Spo"
        txtWthExc65Spo.NegativeValueEnable = False
        txtWthExc65Spo.NotifyCode = Nothing
        txtWthExc65Spo.RemoveEnter = True
        txtWthExc65Spo.Size = New System.Drawing.Size(121, 22)
        txtWthExc65Spo.TabIndex = 20
        txtWthExc65Spo.TagID = Nothing
        txtWthExc65Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvdTotalInc
        '
        txtDvdTotalInc.AutoCovtFormat = True
        txtDvdTotalInc.AutoFocus = False
        txtDvdTotalInc.BackColor = System.Drawing.Color.Gainsboro
        txtDvdTotalInc.BlockChr = "'"
        txtDvdTotalInc.ClearOnDisable = False
        txtDvdTotalInc.CustomInputCharSet = ""
        txtDvdTotalInc.DBFieldName = Nothing
        txtDvdTotalInc.ErrorCode = Nothing
        txtDvdTotalInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtDvdTotalInc.InfoText = Nothing
        txtDvdTotalInc.Limit = False
        txtDvdTotalInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvdTotalInc.LimitMaxEcode = Nothing
        txtDvdTotalInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvdTotalInc.LimitMinEcode = Nothing
        txtDvdTotalInc.Location = New System.Drawing.Point(335, 4)
        txtDvdTotalInc.MaxLength = 13
        txtDvdTotalInc.Name = "txtDvdTotalInc"
        txtDvdTotalInc.NegativeValueEnable = False
        txtDvdTotalInc.NotifyCode = Nothing
        txtDvdTotalInc.ReadOnly = True
        txtDvdTotalInc.RemoveEnter = True
        txtDvdTotalInc.Size = New System.Drawing.Size(121, 22)
        txtDvdTotalInc.TabIndex = 19
        txtDvdTotalInc.TagID = Nothing
        txtDvdTotalInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWthExc65Inc
        '
        txtWthExc65Inc.AutoCovtFormat = True
        txtWthExc65Inc.AutoFocus = False
        txtWthExc65Inc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        txtWthExc65Inc.BlockChr = "'"
        txtWthExc65Inc.ClearOnDisable = False
        txtWthExc65Inc.CustomInputCharSet = ""
        txtWthExc65Inc.DBFieldName = Nothing
        txtWthExc65Inc.Enabled = False
        txtWthExc65Inc.ErrorCode = Nothing
        txtWthExc65Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtWthExc65Inc.InfoText = Nothing
        txtWthExc65Inc.Limit = False
        txtWthExc65Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtWthExc65Inc.LimitMaxEcode = Nothing
        txtWthExc65Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtWthExc65Inc.LimitMinEcode = Nothing
        txtWthExc65Inc.Location = New System.Drawing.Point(334, 137)
        txtWthExc65Inc.MaxLength = 13
        txtWthExc65Inc.Name = "txtWthExc65Inc"
        txtWthExc65Inc.NegativeValueEnable = False
        txtWthExc65Inc.NotifyCode = Nothing
        txtWthExc65Inc.RemoveEnter = True
        txtWthExc65Inc.Size = New System.Drawing.Size(121, 22)
        txtWthExc65Inc.TabIndex = 20
        txtWthExc65Inc.TagID = Nothing
        txtWthExc65Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvdTotalSpo
        '
        txtDvdTotalSpo.AutoCovtFormat = True
        txtDvdTotalSpo.AutoFocus = False
        txtDvdTotalSpo.BackColor = System.Drawing.Color.Gainsboro
        txtDvdTotalSpo.BlockChr = "'"
        txtDvdTotalSpo.ClearOnDisable = False
        txtDvdTotalSpo.CustomInputCharSet = ""
        txtDvdTotalSpo.DBFieldName = Nothing
        txtDvdTotalSpo.ErrorCode = Nothing
        txtDvdTotalSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtDvdTotalSpo.InfoText = Nothing
        txtDvdTotalSpo.Limit = False
        txtDvdTotalSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvdTotalSpo.LimitMaxEcode = Nothing
        txtDvdTotalSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtDvdTotalSpo.LimitMinEcode = Nothing
        txtDvdTotalSpo.Location = New System.Drawing.Point(593, 4)
        txtDvdTotalSpo.MaxLength = 13
        txtDvdTotalSpo.Name = "txtDvdTotalSpo"
        txtDvdTotalSpo.NegativeValueEnable = False
        txtDvdTotalSpo.NotifyCode = Nothing
        txtDvdTotalSpo.ReadOnly = True
        txtDvdTotalSpo.RemoveEnter = True
        txtDvdTotalSpo.Size = New System.Drawing.Size(121, 22)
        txtDvdTotalSpo.TabIndex = 19
        txtDvdTotalSpo.TagID = Nothing
        txtDvdTotalSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetSpo
        '
        txtNetSpo.AutoCovtFormat = True
        txtNetSpo.AutoFocus = False
        txtNetSpo.BackColor = System.Drawing.Color.Gainsboro
        txtNetSpo.BlockChr = "'"
        txtNetSpo.ClearOnDisable = False
        txtNetSpo.CustomInputCharSet = ""
        txtNetSpo.DBFieldName = Nothing
        txtNetSpo.ErrorCode = Nothing
        txtNetSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtNetSpo.InfoText = Nothing
        txtNetSpo.Limit = False
        txtNetSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtNetSpo.LimitMaxEcode = Nothing
        txtNetSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        txtNetSpo.LimitMinEcode = Nothing
        txtNetSpo.Location = New System.Drawing.Point(592, 215)
        txtNetSpo.MaxLength = 13
        txtNetSpo.Name = "txtNetSpo"
        txtNetSpo.NegativeValueEnable = False
        txtNetSpo.NotifyCode = Nothing
        txtNetSpo.ReadOnly = True
        txtNetSpo.RemoveEnter = True
        txtNetSpo.Size = New System.Drawing.Size(121, 22)
        txtNetSpo.TabIndex = 19
        txtNetSpo.TagID = Nothing
        txtNetSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxTotalDvdInc
        '
        txtTaxTotalDvdInc.AutoCovtFormat = True
        txtTaxTotalDvdInc.AutoFocus = False
        txtTaxTotalDvdInc.BackColor = System.Drawing.Color.Gainsboro
        txtTaxTotalDvdInc.BlockChr = "'"
        txtTaxTotalDvdInc.ClearOnDisable = False
        txtTaxTotalDvdInc.CustomInputCharSet = ""
        txtTaxTotalDvdInc.DBFieldName = Nothing
        txtTaxTotalDvdInc.ErrorCode = Nothing
        txtTaxTotalDvdInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        txtTaxTotalDvdInc.InfoText = Nothing
        txtTaxTotalDvdInc.Limit = False
        txtTaxTotalDvdInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        txtTaxTotalDvdInc.LimitMaxEcode = Nothing
    End Sub


End Class
