Partial Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart2()
        Me.txtRet1Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtRet1Spo.TabIndex = 44
        Me.txtRet1Spo.Tag = "ExpIncome"
        Me.txtRet1Spo.TagID = Nothing
        Me.txtRet1Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRet1Spo.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.Fenvevo.Net.My.Resources.Resources.frmAttach3
        Me.PictureBox3.Location = New System.Drawing.Point(3, 811)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(390, 39)
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(422, 1078)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(215, 16)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "(เพื่อเป็นฐานในการคำนวณการซื้อหน่วยลงทุน)"
        Me.Label54.Visible = False
        '
        'txtWthSpo
        '
        Me.txtWthSpo.AutoCovtFormat = True
        Me.txtWthSpo.AutoFocus = False
        Me.txtWthSpo.BackColor = System.Drawing.SystemColors.Window
        Me.txtWthSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtWthSpo.ClearOnDisable = False
        Me.txtWthSpo.CustomInputCharSet = ""
        Me.txtWthSpo.DBFieldName = Nothing
        Me.txtWthSpo.ErrorCode = Nothing
        Me.txtWthSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWthSpo.InfoText = Nothing
        Me.txtWthSpo.Limit = False
        Me.txtWthSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthSpo.LimitMaxEcode = Nothing
        Me.txtWthSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthSpo.LimitMinEcode = Nothing
        Me.txtWthSpo.Location = New System.Drawing.Point(650, 951)
        Me.txtWthSpo.MaxLength = 13
        Me.txtWthSpo.Name = "txtWthSpo"
        Me.txtWthSpo.NegativeValueEnable = False
        Me.txtWthSpo.NotifyCode = Nothing
        Me.txtWthSpo.ReadOnly = True
        Me.txtWthSpo.RemoveEnter = True
        Me.txtWthSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWthSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtWthSpo.TabIndex = 41
        Me.txtWthSpo.Tag = "spox"
        Me.txtWthSpo.TagID = Nothing
        Me.txtWthSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(425, 1099)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(154, 32)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "1.เงินได้ฯ ที่ข้าราชการได้รับตาม" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    โครงการ" & _
    "เกษียณก่อนกำหนด"
        Me.Label56.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(410, 136)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(24, 13)
        Me.Label65.TabIndex = 5
        Me.Label65.Text = "fld5"
        Me.Label65.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(31, 1099)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(154, 32)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "1.เงินได้ฯ ที่ข้าราชการได้รับตาม" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    โครงการ" & _
    "เกษียณก่อนกำหนด"
        Me.Label55.Visible = False
        '
        'txtWthInc
        '
        Me.txtWthInc.AutoCovtFormat = True
        Me.txtWthInc.AutoFocus = False
        Me.txtWthInc.BackColor = System.Drawing.SystemColors.Window
        Me.txtWthInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtWthInc.ClearOnDisable = False
        Me.txtWthInc.CustomInputCharSet = ""
        Me.txtWthInc.DBFieldName = Nothing
        Me.txtWthInc.ErrorCode = Nothing
        Me.txtWthInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWthInc.InfoText = Nothing
        Me.txtWthInc.Limit = False
        Me.txtWthInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthInc.LimitMaxEcode = Nothing
        Me.txtWthInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthInc.LimitMinEcode = Nothing
        Me.txtWthInc.Location = New System.Drawing.Point(415, 951)
        Me.txtWthInc.MaxLength = 13
        Me.txtWthInc.Name = "txtWthInc"
        Me.txtWthInc.NegativeValueEnable = False
        Me.txtWthInc.NotifyCode = Nothing
        Me.txtWthInc.ReadOnly = True
        Me.txtWthInc.RemoveEnter = True
        Me.txtWthInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWthInc.Size = New System.Drawing.Size(131, 21)
        Me.txtWthInc.TabIndex = 18
        Me.txtWthInc.Tag = "inc"
        Me.txtWthInc.TagID = Nothing
        Me.txtWthInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(44, 1078)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(215, 16)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "(เพื่อเป็นฐานในการคำนวณการซื้อหน่วยลงทุน)"
        Me.Label53.Visible = False
        '
        'txtSaYear2Spo
        '
        Me.txtSaYear2Spo.AutoFocus = False
        Me.txtSaYear2Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtSaYear2Spo.ClearOnDisable = False
        Me.txtSaYear2Spo.CustomInputCharSet = ""
        Me.txtSaYear2Spo.DBFieldName = Nothing
        Me.txtSaYear2Spo.ErrorCode = Nothing
        Me.txtSaYear2Spo.InfoText = Nothing
        Me.txtSaYear2Spo.Limit = False
        Me.txtSaYear2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaYear2Spo.LimitMaxEcode = Nothing
        Me.txtSaYear2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaYear2Spo.LimitMinEcode = Nothing
        Me.txtSaYear2Spo.Location = New System.Drawing.Point(752, 681)
        Me.txtSaYear2Spo.Name = "txtSaYear2Spo"
        Me.txtSaYear2Spo.NotifyCode = Nothing
        Me.txtSaYear2Spo.ReadOnly = True
        Me.txtSaYear2Spo.RemoveEnter = True
        Me.txtSaYear2Spo.Size = New System.Drawing.Size(31, 20)
        Me.txtSaYear2Spo.TabIndex = 69
        Me.txtSaYear2Spo.Tag = "spox"
        Me.txtSaYear2Spo.TagID = Nothing
        Me.txtSaYear2Spo.ValueNotZero = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(455, 1063)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(146, 16)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "ให้ระบุเงินได้ที่ได้รับการยกเว้น"
        Me.Label52.Visible = False
        '
        'txtTaxOvrSpo
        '
        Me.txtTaxOvrSpo.AutoCovtFormat = True
        Me.txtTaxOvrSpo.AutoFocus = False
        Me.txtTaxOvrSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxOvrSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtTaxOvrSpo.ClearOnDisable = False
        Me.txtTaxOvrSpo.CustomInputCharSet = ""
        Me.txtTaxOvrSpo.DBFieldName = Nothing
        Me.txtTaxOvrSpo.ErrorCode = Nothing
        Me.txtTaxOvrSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxOvrSpo.InfoText = Nothing
        Me.txtTaxOvrSpo.Limit = False
        Me.txtTaxOvrSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxOvrSpo.LimitMaxEcode = Nothing
        Me.txtTaxOvrSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxOvrSpo.LimitMinEcode = Nothing
        Me.txtTaxOvrSpo.Location = New System.Drawing.Point(650, 1003)
        Me.txtTaxOvrSpo.MaxLength = 13
        Me.txtTaxOvrSpo.Name = "txtTaxOvrSpo"
        Me.txtTaxOvrSpo.NegativeValueEnable = False
        Me.txtTaxOvrSpo.NotifyCode = Nothing
        Me.txtTaxOvrSpo.ReadOnly = True
        Me.txtTaxOvrSpo.RemoveEnter = True
        Me.txtTaxOvrSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxOvrSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTaxOvrSpo.TabIndex = 79
        Me.txtTaxOvrSpo.Tag = "spox"
        Me.txtTaxOvrSpo.TagID = Nothing
        Me.txtTaxOvrSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(74, 1062)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(146, 16)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "ให้ระบุเงินได้ที่ได้รับการยกเว้น"
        Me.Label51.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(586, 442)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(30, 13)
        Me.Label71.TabIndex = 5
        Me.Label71.Text = "fld11"
        Me.Label71.Visible = False
        '
        'txtRet1Inc
        '
        Me.txtRet1Inc.AutoCovtFormat = True
        Me.txtRet1Inc.AutoFocus = False
        Me.txtRet1Inc.BackColor = System.Drawing.SystemColors.Control
        Me.txtRet1Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtRet1Inc.ClearOnDisable = False
        Me.txtRet1Inc.CustomInputCharSet = ""
        Me.txtRet1Inc.DBFieldName = Nothing
        Me.txtRet1Inc.ErrorCode = Nothing
        Me.txtRet1Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRet1Inc.InfoText = Nothing
        Me.txtRet1Inc.Limit = False
        Me.txtRet1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRet1Inc.LimitMaxEcode = Nothing
        Me.txtRet1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRet1Inc.LimitMinEcode = Nothing
        Me.txtRet1Inc.Location = New System.Drawing.Point(263, 1131)
        Me.txtRet1Inc.MaxLength = 13
        Me.txtRet1Inc.Name = "txtRet1Inc"
        Me.txtRet1Inc.NegativeValueEnable = False
        Me.txtRet1Inc.NotifyCode = Nothing
        Me.txtRet1Inc.ReadOnly = True
        Me.txtRet1Inc.RemoveEnter = True
        Me.txtRet1Inc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRet1Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtRet1Inc.TabIndex = 21
        Me.txtRet1Inc.Tag = "ExpIncome"
        Me.txtRet1Inc.TagID = Nothing
        Me.txtRet1Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRet1Inc.Visible = False
        '
        'txtTaxOvrInc
        '
        Me.txtTaxOvrInc.AutoCovtFormat = True
        Me.txtTaxOvrInc.AutoFocus = False
        Me.txtTaxOvrInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxOvrInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtTaxOvrInc.ClearOnDisable = False
        Me.txtTaxOvrInc.CustomInputCharSet = ""
        Me.txtTaxOvrInc.DBFieldName = Nothing
        Me.txtTaxOvrInc.ErrorCode = Nothing
        Me.txtTaxOvrInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxOvrInc.InfoText = Nothing
        Me.txtTaxOvrInc.Limit = False
        Me.txtTaxOvrInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxOvrInc.LimitMaxEcode = Nothing
        Me.txtTaxOvrInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxOvrInc.LimitMinEcode = Nothing
        Me.txtTaxOvrInc.Location = New System.Drawing.Point(415, 1003)
        Me.txtTaxOvrInc.MaxLength = 13
        Me.txtTaxOvrInc.Name = "txtTaxOvrInc"
        Me.txtTaxOvrInc.NegativeValueEnable = False
        Me.txtTaxOvrInc.NotifyCode = Nothing
        Me.txtTaxOvrInc.ReadOnly = True
        Me.txtTaxOvrInc.RemoveEnter = True
        Me.txtTaxOvrInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxOvrInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTaxOvrInc.TabIndex = 62
        Me.txtTaxOvrInc.Tag = "inc"
        Me.txtTaxOvrInc.TagID = Nothing
        Me.txtTaxOvrInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRetAmtSpo
        '
        Me.txtRetAmtSpo.AutoCovtFormat = True
        Me.txtRetAmtSpo.AutoFocus = False
        Me.txtRetAmtSpo.BackColor = System.Drawing.SystemColors.Window
        Me.txtRetAmtSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtRetAmtSpo.ClearOnDisable = False
        Me.txtRetAmtSpo.CustomInputCharSet = ""
        Me.txtRetAmtSpo.DBFieldName = Nothing
        Me.txtRetAmtSpo.ErrorCode = Nothing
        Me.txtRetAmtSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRetAmtSpo.InfoText = Nothing
        Me.txtRetAmtSpo.Limit = False
        Me.txtRetAmtSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRetAmtSpo.LimitMaxEcode = Nothing
        Me.txtRetAmtSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRetAmtSpo.LimitMinEcode = Nothing
        Me.txtRetAmtSpo.Location = New System.Drawing.Point(655, 1104)
        Me.txtRetAmtSpo.MaxLength = 13
        Me.txtRetAmtSpo.Name = "txtRetAmtSpo"
        Me.txtRetAmtSpo.NegativeValueEnable = False
        Me.txtRetAmtSpo.NotifyCode = Nothing
        Me.txtRetAmtSpo.ReadOnly = True
        Me.txtRetAmtSpo.RemoveEnter = True
        Me.txtRetAmtSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRetAmtSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtRetAmtSpo.TabIndex = 42
        Me.txtRetAmtSpo.Tag = "ExpIncome"
        Me.txtRetAmtSpo.TagID = Nothing
        Me.txtRetAmtSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRetAmtSpo.Visible = False
        '
        'txtSaYear2Inc
        '
        Me.txtSaYear2Inc.AutoFocus = False
        Me.txtSaYear2Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtSaYear2Inc.ClearOnDisable = False
        Me.txtSaYear2Inc.CustomInputCharSet = ""
        Me.txtSaYear2Inc.DBFieldName = Nothing
        Me.txtSaYear2Inc.ErrorCode = Nothing
        Me.txtSaYear2Inc.InfoText = Nothing
        Me.txtSaYear2Inc.Limit = False
        Me.txtSaYear2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaYear2Inc.LimitMaxEcode = Nothing
        Me.txtSaYear2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaYear2Inc.LimitMinEcode = Nothing
        Me.txtSaYear2Inc.Location = New System.Drawing.Point(515, 680)
        Me.txtSaYear2Inc.Name = "txtSaYear2Inc"
        Me.txtSaYear2Inc.NotifyCode = Nothing
        Me.txtSaYear2Inc.ReadOnly = True
        Me.txtSaYear2Inc.RemoveEnter = True
        Me.txtSaYear2Inc.Size = New System.Drawing.Size(31, 20)
        Me.txtSaYear2Inc.TabIndex = 52
        Me.txtSaYear2Inc.Tag = "inc"
        Me.txtSaYear2Inc.TagID = Nothing
        Me.txtSaYear2Inc.ValueNotZero = False
        '
        'txtRetAmtInc
        '
        Me.txtRetAmtInc.AutoCovtFormat = True
        Me.txtRetAmtInc.AutoFocus = False
        Me.txtRetAmtInc.BackColor = System.Drawing.SystemColors.Window
        Me.txtRetAmtInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtRetAmtInc.ClearOnDisable = False
        Me.txtRetAmtInc.CustomInputCharSet = ""
        Me.txtRetAmtInc.DBFieldName = Nothing
        Me.txtRetAmtInc.ErrorCode = Nothing
        Me.txtRetAmtInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRetAmtInc.InfoText = Nothing
        Me.txtRetAmtInc.Limit = False
        Me.txtRetAmtInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRetAmtInc.LimitMaxEcode = Nothing
        Me.txtRetAmtInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRetAmtInc.LimitMinEcode = Nothing
        Me.txtRetAmtInc.Location = New System.Drawing.Point(263, 1104)
        Me.txtRetAmtInc.MaxLength = 13
        Me.txtRetAmtInc.Name = "txtRetAmtInc"
        Me.txtRetAmtInc.NegativeValueEnable = False
        Me.txtRetAmtInc.NotifyCode = Nothing
        Me.txtRetAmtInc.ReadOnly = True
        Me.txtRetAmtInc.RemoveEnter = True
        Me.txtRetAmtInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRetAmtInc.Size = New System.Drawing.Size(131, 21)
        Me.txtRetAmtInc.TabIndex = 19
        Me.txtRetAmtInc.Tag = "ExpIncome"
        Me.txtRetAmtInc.TagID = Nothing
        Me.txtRetAmtInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRetAmtInc.Visible = False
        '
        'txtTaxFrSpo
        '
        Me.txtTaxFrSpo.AutoCovtFormat = True
        Me.txtTaxFrSpo.AutoFocus = False
        Me.txtTaxFrSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxFrSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtTaxFrSpo.ClearOnDisable = False
        Me.txtTaxFrSpo.CustomInputCharSet = ""
        Me.txtTaxFrSpo.DBFieldName = Nothing
        Me.txtTaxFrSpo.ErrorCode = Nothing
        Me.txtTaxFrSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxFrSpo.InfoText = Nothing
        Me.txtTaxFrSpo.Limit = False
        Me.txtTaxFrSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxFrSpo.LimitMaxEcode = Nothing
        Me.txtTaxFrSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxFrSpo.LimitMinEcode = Nothing
        Me.txtTaxFrSpo.Location = New System.Drawing.Point(650, 924)
        Me.txtTaxFrSpo.MaxLength = 13
        Me.txtTaxFrSpo.Name = "txtTaxFrSpo"
        Me.txtTaxFrSpo.NegativeValueEnable = False
        Me.txtTaxFrSpo.NotifyCode = Nothing
        Me.txtTaxFrSpo.ReadOnly = True
        Me.txtTaxFrSpo.RemoveEnter = True
        Me.txtTaxFrSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxFrSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTaxFrSpo.TabIndex = 77
        Me.txtTaxFrSpo.Tag = "spox"
        Me.txtTaxFrSpo.TagID = Nothing
        Me.txtTaxFrSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(425, 1161)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(18, 16)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "3."
        Me.Label60.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(365, 136)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(24, 13)
        Me.Label64.TabIndex = 5
        Me.Label64.Text = "fld4"
        Me.Label64.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(30, 1160)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(18, 16)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "3."
        Me.Label58.Visible = False
        '
        'txtTaxFrInc
        '
        Me.txtTaxFrInc.AutoCovtFormat = True
        Me.txtTaxFrInc.AutoFocus = False
        Me.txtTaxFrInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxFrInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtTaxFrInc.ClearOnDisable = False
        Me.txtTaxFrInc.CustomInputCharSet = ""
        Me.txtTaxFrInc.DBFieldName = Nothing
        Me.txtTaxFrInc.ErrorCode = Nothing
        Me.txtTaxFrInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxFrInc.InfoText = Nothing
        Me.txtTaxFrInc.Limit = False
        Me.txtTaxFrInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxFrInc.LimitMaxEcode = Nothing
        Me.txtTaxFrInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxFrInc.LimitMinEcode = Nothing
        Me.txtTaxFrInc.Location = New System.Drawing.Point(415, 924)
        Me.txtTaxFrInc.MaxLength = 13
        Me.txtTaxFrInc.Name = "txtTaxFrInc"
        Me.txtTaxFrInc.NegativeValueEnable = False
        Me.txtTaxFrInc.NotifyCode = Nothing
        Me.txtTaxFrInc.ReadOnly = True
        Me.txtTaxFrInc.RemoveEnter = True
        Me.txtTaxFrInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxFrInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTaxFrInc.TabIndex = 60
        Me.txtTaxFrInc.Tag = "inc"
        Me.txtTaxFrInc.TagID = Nothing
        Me.txtTaxFrInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(30, 1132)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(18, 16)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "2."
        Me.Label100.Visible = False
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label104.Location = New System.Drawing.Point(221, 788)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(121, 17)
        Me.Label104.TabIndex = 43
        Me.Label104.Text = "(ยกไปกรอกใน ค 2.)"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(425, 1134)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(18, 16)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "2."
        Me.Label59.Visible = False
        '
        'txtIncomeSpo
        '
        Me.txtIncomeSpo.AutoCovtFormat = True
        Me.txtIncomeSpo.AutoFocus = False
        Me.txtIncomeSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtIncomeSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtIncomeSpo.ClearOnDisable = False
        Me.txtIncomeSpo.CustomInputCharSet = ""
        Me.txtIncomeSpo.DBFieldName = Nothing
        Me.txtIncomeSpo.ErrorCode = Nothing
        Me.txtIncomeSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtIncomeSpo.InfoText = Nothing
        Me.txtIncomeSpo.Limit = False
        Me.txtIncomeSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeSpo.LimitMaxEcode = Nothing
        Me.txtIncomeSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeSpo.LimitMinEcode = Nothing
        Me.txtIncomeSpo.Location = New System.Drawing.Point(650, 843)
        Me.txtIncomeSpo.MaxLength = 13
        Me.txtIncomeSpo.Name = "txtIncomeSpo"
        Me.txtIncomeSpo.NegativeValueEnable = False
        Me.txtIncomeSpo.NotifyCode = Nothing
        Me.txtIncomeSpo.ReadOnly = True
        Me.txtIncomeSpo.RemoveEnter = True
        Me.txtIncomeSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIncomeSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtIncomeSpo.TabIndex = 74
        Me.txtIncomeSpo.Tag = "spox"
        Me.txtIncomeSpo.TagID = Nothing
        Me.txtIncomeSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(31, 1117)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(18, 16)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "2."
        Me.Label57.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(586, 415)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(30, 13)
        Me.Label70.TabIndex = 5
        Me.Label70.Text = "fld10"
        Me.Label70.Visible = False
        '
        'txtTotRetAmtSpo
        '
        Me.txtTotRetAmtSpo.AutoCovtFormat = True
        Me.txtTotRetAmtSpo.AutoFocus = False
        Me.txtTotRetAmtSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotRetAmtSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtTotRetAmtSpo.ClearOnDisable = False
        Me.txtTotRetAmtSpo.CustomInputCharSet = ""
        Me.txtTotRetAmtSpo.DBFieldName = Nothing
        Me.txtTotRetAmtSpo.ErrorCode = Nothing
        Me.txtTotRetAmtSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotRetAmtSpo.InfoText = Nothing
        Me.txtTotRetAmtSpo.Limit = False
        Me.txtTotRetAmtSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotRetAmtSpo.LimitMaxEcode = Nothing
        Me.txtTotRetAmtSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotRetAmtSpo.LimitMinEcode = Nothing
        Me.txtTotRetAmtSpo.Location = New System.Drawing.Point(655, 1069)
        Me.txtTotRetAmtSpo.MaxLength = 13
        Me.txtTotRetAmtSpo.Name = "txtTotRetAmtSpo"
        Me.txtTotRetAmtSpo.NegativeValueEnable = False
        Me.txtTotRetAmtSpo.NotifyCode = Nothing
        Me.txtTotRetAmtSpo.ReadOnly = True
        Me.txtTotRetAmtSpo.RemoveEnter = True
        Me.txtTotRetAmtSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotRetAmtSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTotRetAmtSpo.TabIndex = 80
        Me.txtTotRetAmtSpo.Tag = "ExpIncome"
        Me.txtTotRetAmtSpo.TagID = Nothing
        Me.txtTotRetAmtSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotRetAmtSpo.Visible = False
        '
        'txtExpAmtSpo
        '
        Me.txtExpAmtSpo.AutoCovtFormat = True
        Me.txtExpAmtSpo.AutoFocus = False
        Me.txtExpAmtSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtExpAmtSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtExpAmtSpo.ClearOnDisable = False
        Me.txtExpAmtSpo.CustomInputCharSet = ""
        Me.txtExpAmtSpo.DBFieldName = Nothing
        Me.txtExpAmtSpo.ErrorCode = Nothing
        Me.txtExpAmtSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExpAmtSpo.InfoText = Nothing
        Me.txtExpAmtSpo.Limit = False
        Me.txtExpAmtSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpAmtSpo.LimitMaxEcode = Nothing
        Me.txtExpAmtSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpAmtSpo.LimitMinEcode = Nothing
        Me.txtExpAmtSpo.Location = New System.Drawing.Point(650, 870)
        Me.txtExpAmtSpo.MaxLength = 13
        Me.txtExpAmtSpo.Name = "txtExpAmtSpo"
        Me.txtExpAmtSpo.NegativeValueEnable = False
        Me.txtExpAmtSpo.NotifyCode = Nothing
        Me.txtExpAmtSpo.ReadOnly = True
        Me.txtExpAmtSpo.RemoveEnter = True
        Me.txtExpAmtSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExpAmtSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtExpAmtSpo.TabIndex = 75
        Me.txtExpAmtSpo.Tag = "spox"
        Me.txtExpAmtSpo.TagID = Nothing
        Me.txtExpAmtSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotRetAmtInc
        '
        Me.txtTotRetAmtInc.AutoCovtFormat = True
        Me.txtTotRetAmtInc.AutoFocus = False
        Me.txtTotRetAmtInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotRetAmtInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtTotRetAmtInc.ClearOnDisable = False
        Me.txtTotRetAmtInc.CustomInputCharSet = ""
        Me.txtTotRetAmtInc.DBFieldName = Nothing
        Me.txtTotRetAmtInc.ErrorCode = Nothing
        Me.txtTotRetAmtInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotRetAmtInc.InfoText = Nothing
        Me.txtTotRetAmtInc.Limit = False
        Me.txtTotRetAmtInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotRetAmtInc.LimitMaxEcode = Nothing
        Me.txtTotRetAmtInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotRetAmtInc.LimitMinEcode = Nothing
        Me.txtTotRetAmtInc.Location = New System.Drawing.Point(263, 1069)
        Me.txtTotRetAmtInc.MaxLength = 13
        Me.txtTotRetAmtInc.Name = "txtTotRetAmtInc"
        Me.txtTotRetAmtInc.NegativeValueEnable = False
        Me.txtTotRetAmtInc.NotifyCode = Nothing
        Me.txtTotRetAmtInc.ReadOnly = True
        Me.txtTotRetAmtInc.RemoveEnter = True
        Me.txtTotRetAmtInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotRetAmtInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTotRetAmtInc.TabIndex = 63
        Me.txtTotRetAmtInc.Tag = "ExpIncome"
        Me.txtTotRetAmtInc.TagID = Nothing
        Me.txtTotRetAmtInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotRetAmtInc.Visible = False
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(738, 683)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(61, 13)
        Me.Label102.TabIndex = 43
        Me.Label102.Text = " x             ปี"
        '
        'txtIncomeInc
        '
        Me.txtIncomeInc.AutoCovtFormat = True
        Me.txtIncomeInc.AutoFocus = False
        Me.txtIncomeInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtIncomeInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtIncomeInc.ClearOnDisable = False
        Me.txtIncomeInc.CustomInputCharSet = ""
        Me.txtIncomeInc.DBFieldName = Nothing
        Me.txtIncomeInc.ErrorCode = Nothing
        Me.txtIncomeInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtIncomeInc.InfoText = Nothing
        Me.txtIncomeInc.Limit = False
        Me.txtIncomeInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeInc.LimitMaxEcode = Nothing
        Me.txtIncomeInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeInc.LimitMinEcode = Nothing
        Me.txtIncomeInc.Location = New System.Drawing.Point(415, 843)
        Me.txtIncomeInc.MaxLength = 13
        Me.txtIncomeInc.Name = "txtIncomeInc"
        Me.txtIncomeInc.NegativeValueEnable = False
        Me.txtIncomeInc.NotifyCode = Nothing
        Me.txtIncomeInc.ReadOnly = True
        Me.txtIncomeInc.RemoveEnter = True
        Me.txtIncomeInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIncomeInc.Size = New System.Drawing.Size(131, 21)
        Me.txtIncomeInc.TabIndex = 57
        Me.txtIncomeInc.Tag = "inc"
        Me.txtIncomeInc.TagID = Nothing
        Me.txtIncomeInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(410, 115)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(24, 13)
        Me.Label63.TabIndex = 5
        Me.Label63.Text = "fld3"
        Me.Label63.Visible = False
        '
        'txtTaxAppdSpo
        '
        Me.txtTaxAppdSpo.AutoCovtFormat = True
        Me.txtTaxAppdSpo.AutoFocus = False
        Me.txtTaxAppdSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxAppdSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtTaxAppdSpo.ClearOnDisable = False
        Me.txtTaxAppdSpo.CustomInputCharSet = ""
        Me.txtTaxAppdSpo.DBFieldName = Nothing
        Me.txtTaxAppdSpo.ErrorCode = Nothing
        Me.txtTaxAppdSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxAppdSpo.InfoText = Nothing
        Me.txtTaxAppdSpo.Limit = False
        Me.txtTaxAppdSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxAppdSpo.LimitMaxEcode = Nothing
        Me.txtTaxAppdSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxAppdSpo.LimitMinEcode = Nothing
        Me.txtTaxAppdSpo.Location = New System.Drawing.Point(650, 978)
        Me.txtTaxAppdSpo.MaxLength = 13
        Me.txtTaxAppdSpo.Name = "txtTaxAppdSpo"
        Me.txtTaxAppdSpo.NegativeValueEnable = False
        Me.txtTaxAppdSpo.NotifyCode = Nothing
        Me.txtTaxAppdSpo.ReadOnly = True
        Me.txtTaxAppdSpo.RemoveEnter = True
        Me.txtTaxAppdSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxAppdSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTaxAppdSpo.TabIndex = 78
        Me.txtTaxAppdSpo.Tag = "spox"
        Me.txtTaxAppdSpo.TagID = Nothing
        Me.txtTaxAppdSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(501, 682)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(61, 13)
        Me.Label101.TabIndex = 43
        Me.Label101.Text = " x             ปี"
        '
        'txtExpAmtInc
        '
        Me.txtExpAmtInc.AutoCovtFormat = True
        Me.txtExpAmtInc.AutoFocus = False
        Me.txtExpAmtInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtExpAmtInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtExpAmtInc.ClearOnDisable = False
        Me.txtExpAmtInc.CustomInputCharSet = ""
        Me.txtExpAmtInc.DBFieldName = Nothing
        Me.txtExpAmtInc.ErrorCode = Nothing
        Me.txtExpAmtInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExpAmtInc.InfoText = Nothing
        Me.txtExpAmtInc.Limit = False
        Me.txtExpAmtInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpAmtInc.LimitMaxEcode = Nothing
        Me.txtExpAmtInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpAmtInc.LimitMinEcode = Nothing
        Me.txtExpAmtInc.Location = New System.Drawing.Point(415, 870)
        Me.txtExpAmtInc.MaxLength = 13
        Me.txtExpAmtInc.Name = "txtExpAmtInc"
        Me.txtExpAmtInc.NegativeValueEnable = False
        Me.txtExpAmtInc.NotifyCode = Nothing
        Me.txtExpAmtInc.ReadOnly = True
        Me.txtExpAmtInc.RemoveEnter = True
        Me.txtExpAmtInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExpAmtInc.Size = New System.Drawing.Size(131, 21)
        Me.txtExpAmtInc.TabIndex = 58
        Me.txtExpAmtInc.Tag = "inc"
        Me.txtExpAmtInc.TagID = Nothing
        Me.txtExpAmtInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(586, 389)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(24, 13)
        Me.Label69.TabIndex = 5
        Me.Label69.Text = "fld9"
        Me.Label69.Visible = False
        '
        'txtNetSpo
        '
        Me.txtNetSpo.AutoCovtFormat = True
        Me.txtNetSpo.AutoFocus = False
        Me.txtNetSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtNetSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
    End Sub

End Class
