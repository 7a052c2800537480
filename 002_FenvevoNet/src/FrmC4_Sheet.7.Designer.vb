Partial Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart3()
        '
        'Label32
        '
        Label32.TabIndex = 7
        Label32.Text = "12. เงินปันผลฯ ไม่ได้รับเครดิตภาษี"
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label49.Location = New System.Drawing.Point(426, 198)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(29, 16)
        Label49.TabIndex = 7
        Label49.Text = "fld7"
        Label49.Visible = False
        '
        'txtDvd50Inc
        '
        txtDvd50Inc.AutoCovtFormat = True
        Me.txtDvd50Inc.AutoFocus = False
        txtDvd50Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd50Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvd50Inc.ClearOnDisable = False
        txtDvd50Inc.CustomInputCharSet = ""
        Me.txtDvd50Inc.DBFieldName = Nothing
        Me.txtDvd50Inc.ErrorCode = Nothing
        Me.txtDvd50Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd50Inc.InfoText = Nothing
        Me.txtDvd50Inc.Limit = False
        txtDvd50Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd50Inc.LimitMaxEcode = Nothing
        txtDvd50Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd50Inc.LimitMinEcode = Nothing
        Me.txtDvd50Inc.Location = New System.Drawing.Point(334, 5)
        Me.txtDvd50Inc.MaxLength = 13
        Me.txtDvd50Inc.Name = "txtDvd50Inc"
        txtDvd50Inc.NegativeValueEnable = False
        Me.txtDvd50Inc.NotifyCode = Nothing
        Me.txtDvd50Inc.ReadOnly = True
        Me.txtDvd50Inc.RemoveEnter = True
        Me.txtDvd50Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd50Inc.TabIndex = 19
        Me.txtDvd50Inc.TagID = Nothing
        Me.txtDvd50Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New System.Drawing.Point(426, 167)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(29, 16)
        Label48.TabIndex = 7
        Label48.Text = "fld6"
        Label48.Visible = False
        '
        'txtTaxDvd50Inc
        '
        txtTaxDvd50Inc.AutoCovtFormat = True
        Me.txtTaxDvd50Inc.AutoFocus = False
        txtTaxDvd50Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd50Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvd50Inc.ClearOnDisable = False
        txtTaxDvd50Inc.CustomInputCharSet = ""
        Me.txtTaxDvd50Inc.DBFieldName = Nothing
        Me.txtTaxDvd50Inc.ErrorCode = Nothing
        Me.txtTaxDvd50Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd50Inc.InfoText = Nothing
        Me.txtTaxDvd50Inc.Limit = False
        txtTaxDvd50Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd50Inc.LimitMaxEcode = Nothing
        txtTaxDvd50Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd50Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd50Inc.Location = New System.Drawing.Point(461, 5)
        Me.txtTaxDvd50Inc.MaxLength = 13
        Me.txtTaxDvd50Inc.Name = "txtTaxDvd50Inc"
        txtTaxDvd50Inc.NegativeValueEnable = False
        Me.txtTaxDvd50Inc.NotifyCode = Nothing
        Me.txtTaxDvd50Inc.ReadOnly = True
        Me.txtTaxDvd50Inc.RemoveEnter = True
        Me.txtTaxDvd50Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd50Inc.TabIndex = 19
        Me.txtTaxDvd50Inc.TagID = Nothing
        Me.txtTaxDvd50Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Label47.AutoSize = True
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.Location = New System.Drawing.Point(426, 140)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(29, 16)
        Label47.TabIndex = 7
        Label47.Text = "fld5"
        Label47.Visible = False
        '
        'txtDvd50Spo
        '
        txtDvd50Spo.AutoCovtFormat = True
        Me.txtDvd50Spo.AutoFocus = False
        txtDvd50Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd50Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvd50Spo.ClearOnDisable = False
        txtDvd50Spo.CustomInputCharSet = ""
        Me.txtDvd50Spo.DBFieldName = Nothing
        Me.txtDvd50Spo.ErrorCode = Nothing
        Me.txtDvd50Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd50Spo.InfoText = Nothing
        Me.txtDvd50Spo.Limit = False
        txtDvd50Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd50Spo.LimitMaxEcode = Nothing
        txtDvd50Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd50Spo.LimitMinEcode = Nothing
        Me.txtDvd50Spo.Location = New System.Drawing.Point(592, 5)
        Me.txtDvd50Spo.MaxLength = 13
        Me.txtDvd50Spo.Name = "txtDvd50Spo"
        txtDvd50Spo.NegativeValueEnable = False
        Me.txtDvd50Spo.NotifyCode = Nothing
        Me.txtDvd50Spo.ReadOnly = True
        Me.txtDvd50Spo.RemoveEnter = True
        Me.txtDvd50Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd50Spo.TabIndex = 19
        Me.txtDvd50Spo.TagID = Nothing
        Me.txtDvd50Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Label46.AutoSize = True
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.Location = New System.Drawing.Point(426, 114)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(29, 16)
        Label46.TabIndex = 7
        Label46.Text = "fld4"
        Label46.Visible = False
        '
        'txtTaxDvd50Spo
        '
        txtTaxDvd50Spo.AutoCovtFormat = True
        Me.txtTaxDvd50Spo.AutoFocus = False
        txtTaxDvd50Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd50Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvd50Spo.ClearOnDisable = False
        txtTaxDvd50Spo.CustomInputCharSet = ""
        Me.txtTaxDvd50Spo.DBFieldName = Nothing
        Me.txtTaxDvd50Spo.ErrorCode = Nothing
        Me.txtTaxDvd50Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd50Spo.InfoText = Nothing
        Me.txtTaxDvd50Spo.Limit = False
        txtTaxDvd50Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd50Spo.LimitMaxEcode = Nothing
        txtTaxDvd50Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd50Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd50Spo.Location = New System.Drawing.Point(719, 5)
        Me.txtTaxDvd50Spo.MaxLength = 13
        Me.txtTaxDvd50Spo.Name = "txtTaxDvd50Spo"
        txtTaxDvd50Spo.NegativeValueEnable = False
        Me.txtTaxDvd50Spo.NotifyCode = Nothing
        Me.txtTaxDvd50Spo.ReadOnly = True
        Me.txtTaxDvd50Spo.RemoveEnter = True
        Me.txtTaxDvd50Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd50Spo.TabIndex = 19
        Me.txtTaxDvd50Spo.TagID = Nothing
        Me.txtTaxDvd50Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label45.Location = New System.Drawing.Point(426, 87)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(29, 16)
        Label45.TabIndex = 7
        Label45.Text = "fld3"
        Label45.Visible = False
        '
        'txtDvd23Inc
        '
        txtDvd23Inc.AutoCovtFormat = True
        Me.txtDvd23Inc.AutoFocus = False
        txtDvd23Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd23Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvd23Inc.ClearOnDisable = False
        txtDvd23Inc.CustomInputCharSet = ""
        Me.txtDvd23Inc.DBFieldName = Nothing
        Me.txtDvd23Inc.ErrorCode = Nothing
        Me.txtDvd23Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd23Inc.InfoText = Nothing
        Me.txtDvd23Inc.Limit = False
        txtDvd23Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd23Inc.LimitMaxEcode = Nothing
        txtDvd23Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd23Inc.LimitMinEcode = Nothing
        Me.txtDvd23Inc.Location = New System.Drawing.Point(334, 85)
        Me.txtDvd23Inc.MaxLength = 13
        Me.txtDvd23Inc.Name = "txtDvd23Inc"
        txtDvd23Inc.NegativeValueEnable = False
        Me.txtDvd23Inc.NotifyCode = Nothing
        Me.txtDvd23Inc.ReadOnly = True
        Me.txtDvd23Inc.RemoveEnter = True
        Me.txtDvd23Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd23Inc.TabIndex = 19
        Me.txtDvd23Inc.TagID = Nothing
        Me.txtDvd23Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Label44.AutoSize = True
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.Location = New System.Drawing.Point(426, 60)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(29, 16)
        Label44.TabIndex = 7
        Label44.Text = "fld2"
        Label44.Visible = False
        '
        'txtDvd23Spo
        '
        txtDvd23Spo.AutoCovtFormat = True
        Me.txtDvd23Spo.AutoFocus = False
        txtDvd23Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd23Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvd23Spo.ClearOnDisable = False
        txtDvd23Spo.CustomInputCharSet = ""
        Me.txtDvd23Spo.DBFieldName = Nothing
        Me.txtDvd23Spo.ErrorCode = Nothing
        Me.txtDvd23Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd23Spo.InfoText = Nothing
        Me.txtDvd23Spo.Limit = False
        txtDvd23Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd23Spo.LimitMaxEcode = Nothing
        txtDvd23Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd23Spo.LimitMinEcode = Nothing
        Me.txtDvd23Spo.Location = New System.Drawing.Point(592, 85)
        Me.txtDvd23Spo.MaxLength = 13
        Me.txtDvd23Spo.Name = "txtDvd23Spo"
        txtDvd23Spo.NegativeValueEnable = False
        Me.txtDvd23Spo.NotifyCode = Nothing
        Me.txtDvd23Spo.ReadOnly = True
        Me.txtDvd23Spo.RemoveEnter = True
        Me.txtDvd23Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd23Spo.TabIndex = 19
        Me.txtDvd23Spo.TagID = Nothing
        Me.txtDvd23Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.Location = New System.Drawing.Point(426, 34)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(29, 16)
        Label43.TabIndex = 7
        Label43.Text = "fld1"
        Label43.Visible = False
        '
        'txtTaxDvd23Inc
        '
        txtTaxDvd23Inc.AutoCovtFormat = True
        Me.txtTaxDvd23Inc.AutoFocus = False
        txtTaxDvd23Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd23Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvd23Inc.ClearOnDisable = False
        txtTaxDvd23Inc.CustomInputCharSet = ""
        Me.txtTaxDvd23Inc.DBFieldName = Nothing
        Me.txtTaxDvd23Inc.ErrorCode = Nothing
        Me.txtTaxDvd23Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd23Inc.InfoText = Nothing
        Me.txtTaxDvd23Inc.Limit = False
        txtTaxDvd23Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd23Inc.LimitMaxEcode = Nothing
        txtTaxDvd23Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd23Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd23Inc.Location = New System.Drawing.Point(461, 85)
        Me.txtTaxDvd23Inc.MaxLength = 13
        Me.txtTaxDvd23Inc.Name = "txtTaxDvd23Inc"
        txtTaxDvd23Inc.NegativeValueEnable = False
        Me.txtTaxDvd23Inc.NotifyCode = Nothing
        Me.txtTaxDvd23Inc.ReadOnly = True
        Me.txtTaxDvd23Inc.RemoveEnter = True
        Me.txtTaxDvd23Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd23Inc.TabIndex = 19
        Me.txtTaxDvd23Inc.TagID = Nothing
        Me.txtTaxDvd23Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd23Spo
        '
        txtTaxDvd23Spo.AutoCovtFormat = True
        Me.txtTaxDvd23Spo.AutoFocus = False
        txtTaxDvd23Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd23Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvd23Spo.ClearOnDisable = False
        txtTaxDvd23Spo.CustomInputCharSet = ""
        Me.txtTaxDvd23Spo.DBFieldName = Nothing
        Me.txtTaxDvd23Spo.ErrorCode = Nothing
        Me.txtTaxDvd23Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd23Spo.InfoText = Nothing
        Me.txtTaxDvd23Spo.Limit = False
        txtTaxDvd23Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd23Spo.LimitMaxEcode = Nothing
        txtTaxDvd23Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd23Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd23Spo.Location = New System.Drawing.Point(719, 85)
        Me.txtTaxDvd23Spo.MaxLength = 13
        Me.txtTaxDvd23Spo.Name = "txtTaxDvd23Spo"
        txtTaxDvd23Spo.NegativeValueEnable = False
        Me.txtTaxDvd23Spo.NotifyCode = Nothing
        Me.txtTaxDvd23Spo.ReadOnly = True
        Me.txtTaxDvd23Spo.RemoveEnter = True
        Me.txtTaxDvd23Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd23Spo.TabIndex = 19
        Me.txtTaxDvd23Spo.TagID = Nothing
        Me.txtTaxDvd23Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvdNoCrdInc
        '
        txtDvdNoCrdInc.AutoCovtFormat = True
        Me.txtDvdNoCrdInc.AutoFocus = False
        txtDvdNoCrdInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvdNoCrdInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvdNoCrdInc.ClearOnDisable = False
        txtDvdNoCrdInc.CustomInputCharSet = ""
        Me.txtDvdNoCrdInc.DBFieldName = Nothing
        Me.txtDvdNoCrdInc.ErrorCode = Nothing
        Me.txtDvdNoCrdInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvdNoCrdInc.InfoText = Nothing
        Me.txtDvdNoCrdInc.Limit = False
        txtDvdNoCrdInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvdNoCrdInc.LimitMaxEcode = Nothing
        txtDvdNoCrdInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvdNoCrdInc.LimitMinEcode = Nothing
        Me.txtDvdNoCrdInc.Location = New System.Drawing.Point(334, 299)
        Me.txtDvdNoCrdInc.MaxLength = 13
        Me.txtDvdNoCrdInc.Name = "txtDvdNoCrdInc"
        txtDvdNoCrdInc.NegativeValueEnable = False
        Me.txtDvdNoCrdInc.NotifyCode = Nothing
        Me.txtDvdNoCrdInc.ReadOnly = True
        Me.txtDvdNoCrdInc.RemoveEnter = True
        Me.txtDvdNoCrdInc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvdNoCrdInc.TabIndex = 19
        Me.txtDvdNoCrdInc.TagID = Nothing
        Me.txtDvdNoCrdInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvdNoCrdSpo
        '
        txtDvdNoCrdSpo.AutoCovtFormat = True
        Me.txtDvdNoCrdSpo.AutoFocus = False
        txtDvdNoCrdSpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvdNoCrdSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvdNoCrdSpo.ClearOnDisable = False
        txtDvdNoCrdSpo.CustomInputCharSet = ""
        Me.txtDvdNoCrdSpo.DBFieldName = Nothing
        Me.txtDvdNoCrdSpo.ErrorCode = Nothing
        Me.txtDvdNoCrdSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvdNoCrdSpo.InfoText = Nothing
        Me.txtDvdNoCrdSpo.Limit = False
        txtDvdNoCrdSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvdNoCrdSpo.LimitMaxEcode = Nothing
        txtDvdNoCrdSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvdNoCrdSpo.LimitMinEcode = Nothing
        Me.txtDvdNoCrdSpo.Location = New System.Drawing.Point(592, 299)
        Me.txtDvdNoCrdSpo.MaxLength = 13
        Me.txtDvdNoCrdSpo.Name = "txtDvdNoCrdSpo"
        txtDvdNoCrdSpo.NegativeValueEnable = False
        Me.txtDvdNoCrdSpo.NotifyCode = Nothing
        Me.txtDvdNoCrdSpo.ReadOnly = True
        Me.txtDvdNoCrdSpo.RemoveEnter = True
        Me.txtDvdNoCrdSpo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvdNoCrdSpo.TabIndex = 19
        Me.txtDvdNoCrdSpo.TagID = Nothing
        Me.txtDvdNoCrdSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvdNoCrdInc
        '
        txtTaxDvdNoCrdInc.AutoCovtFormat = True
        Me.txtTaxDvdNoCrdInc.AutoFocus = False
        txtTaxDvdNoCrdInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvdNoCrdInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvdNoCrdInc.ClearOnDisable = False
        txtTaxDvdNoCrdInc.CustomInputCharSet = ""
        Me.txtTaxDvdNoCrdInc.DBFieldName = Nothing
        Me.txtTaxDvdNoCrdInc.ErrorCode = Nothing
        Me.txtTaxDvdNoCrdInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvdNoCrdInc.InfoText = Nothing
        Me.txtTaxDvdNoCrdInc.Limit = False
        txtTaxDvdNoCrdInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvdNoCrdInc.LimitMaxEcode = Nothing
        txtTaxDvdNoCrdInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvdNoCrdInc.LimitMinEcode = Nothing
        Me.txtTaxDvdNoCrdInc.Location = New System.Drawing.Point(461, 299)
        Me.txtTaxDvdNoCrdInc.MaxLength = 13
        Me.txtTaxDvdNoCrdInc.Name = "txtTaxDvdNoCrdInc"
        txtTaxDvdNoCrdInc.NegativeValueEnable = False
        Me.txtTaxDvdNoCrdInc.NotifyCode = Nothing
        Me.txtTaxDvdNoCrdInc.ReadOnly = True
        Me.txtTaxDvdNoCrdInc.RemoveEnter = True
        Me.txtTaxDvdNoCrdInc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvdNoCrdInc.TabIndex = 19
        Me.txtTaxDvdNoCrdInc.TagID = Nothing
        Me.txtTaxDvdNoCrdInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label78
        '
        Label78.AutoSize = True
        Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label78.Location = New System.Drawing.Point(810, 273)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(36, 16)
        Label78.TabIndex = 7
        Label78.Text = "fld29"
        Label78.Visible = False
        '
        'Label69
        '
        Label69.AutoSize = True
        Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.Location = New System.Drawing.Point(811, 300)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(36, 16)
        Label69.TabIndex = 7
        Label69.Text = "fld30"
        Label69.Visible = False
        '
        'Label74
        '
        Label74.AutoSize = True
        Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label74.Location = New System.Drawing.Point(811, 247)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(36, 16)
        Label74.TabIndex = 7
        Label74.Text = "fld28"
        Label74.Visible = False
        '
        'txtTaxDvdNoCrdSpo
        '
        txtTaxDvdNoCrdSpo.AutoCovtFormat = True
        Me.txtTaxDvdNoCrdSpo.AutoFocus = False
        txtTaxDvdNoCrdSpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvdNoCrdSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvdNoCrdSpo.ClearOnDisable = False
        txtTaxDvdNoCrdSpo.CustomInputCharSet = ""
        Me.txtTaxDvdNoCrdSpo.DBFieldName = Nothing
        Me.txtTaxDvdNoCrdSpo.ErrorCode = Nothing
        Me.txtTaxDvdNoCrdSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvdNoCrdSpo.InfoText = Nothing
        Me.txtTaxDvdNoCrdSpo.Limit = False
        txtTaxDvdNoCrdSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvdNoCrdSpo.LimitMaxEcode = Nothing
        txtTaxDvdNoCrdSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvdNoCrdSpo.LimitMinEcode = Nothing
        Me.txtTaxDvdNoCrdSpo.Location = New System.Drawing.Point(719, 299)
        Me.txtTaxDvdNoCrdSpo.MaxLength = 13
        Me.txtTaxDvdNoCrdSpo.Name = "txtTaxDvdNoCrdSpo"
        txtTaxDvdNoCrdSpo.NegativeValueEnable = False
        Me.txtTaxDvdNoCrdSpo.NotifyCode = Nothing
        Me.txtTaxDvdNoCrdSpo.ReadOnly = True
        Me.txtTaxDvdNoCrdSpo.RemoveEnter = True
        Me.txtTaxDvdNoCrdSpo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvdNoCrdSpo.TabIndex = 19
        Me.txtTaxDvdNoCrdSpo.TagID = Nothing
        Me.txtTaxDvdNoCrdSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label68
        '
        Label68.AutoSize = True
        Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label68.Location = New System.Drawing.Point(811, 219)
        Label68.Name = "Label68"
        Label68.Size = New System.Drawing.Size(36, 16)
        Label68.TabIndex = 7
        Label68.Text = "fld27"
        Label68.Visible = False
        '
        'txtDvd125Inc
        '
        txtDvd125Inc.AutoCovtFormat = True
        Me.txtDvd125Inc.AutoFocus = False
        txtDvd125Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd125Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvd125Inc.ClearOnDisable = False
        txtDvd125Inc.CustomInputCharSet = ""
        Me.txtDvd125Inc.DBFieldName = Nothing
        Me.txtDvd125Inc.ErrorCode = Nothing
        Me.txtDvd125Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd125Inc.InfoText = Nothing
        Me.txtDvd125Inc.Limit = False
        txtDvd125Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd125Inc.LimitMaxEcode = Nothing
        txtDvd125Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd125Inc.LimitMinEcode = Nothing
        Me.txtDvd125Inc.Location = New System.Drawing.Point(334, 165)
        Me.txtDvd125Inc.MaxLength = 13
        Me.txtDvd125Inc.Name = "txtDvd125Inc"
        txtDvd125Inc.NegativeValueEnable = False
        Me.txtDvd125Inc.NotifyCode = Nothing
        Me.txtDvd125Inc.ReadOnly = True
        Me.txtDvd125Inc.RemoveEnter = True
        Me.txtDvd125Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd125Inc.TabIndex = 19
        Me.txtDvd125Inc.TagID = Nothing
        Me.txtDvd125Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label67
        '
        Label67.AutoSize = True
        Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.Location = New System.Drawing.Point(811, 197)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(36, 16)
        Label67.TabIndex = 7
        Label67.Text = "fld26"
        Label67.Visible = False
        '
        'txtDvd125Spo
        '
        txtDvd125Spo.AutoCovtFormat = True
        Me.txtDvd125Spo.AutoFocus = False
        txtDvd125Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd125Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvd125Spo.ClearOnDisable = False
        txtDvd125Spo.CustomInputCharSet = ""
        Me.txtDvd125Spo.DBFieldName = Nothing
        Me.txtDvd125Spo.ErrorCode = Nothing
        Me.txtDvd125Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd125Spo.InfoText = Nothing
        Me.txtDvd125Spo.Limit = False
        txtDvd125Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd125Spo.LimitMaxEcode = Nothing
        txtDvd125Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd125Spo.LimitMinEcode = Nothing
        Me.txtDvd125Spo.Location = New System.Drawing.Point(592, 165)
        Me.txtDvd125Spo.MaxLength = 13
        Me.txtDvd125Spo.Name = "txtDvd125Spo"
        txtDvd125Spo.NegativeValueEnable = False
        Me.txtDvd125Spo.NotifyCode = Nothing
        Me.txtDvd125Spo.ReadOnly = True
        Me.txtDvd125Spo.RemoveEnter = True
        Me.txtDvd125Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd125Spo.TabIndex = 19
        Me.txtDvd125Spo.TagID = Nothing
        Me.txtDvd125Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label66.Location = New System.Drawing.Point(811, 166)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(36, 16)
        Label66.TabIndex = 7
        Label66.Text = "fld25"
        Label66.Visible = False
        '
        'txtTaxDvd125Inc
        '
        txtTaxDvd125Inc.AutoCovtFormat = True
        Me.txtTaxDvd125Inc.AutoFocus = False
        txtTaxDvd125Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd125Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvd125Inc.ClearOnDisable = False
        txtTaxDvd125Inc.CustomInputCharSet = ""
        Me.txtTaxDvd125Inc.DBFieldName = Nothing
        Me.txtTaxDvd125Inc.ErrorCode = Nothing
        Me.txtTaxDvd125Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd125Inc.InfoText = Nothing
        Me.txtTaxDvd125Inc.Limit = False
        txtTaxDvd125Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd125Inc.LimitMaxEcode = Nothing
        txtTaxDvd125Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd125Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd125Inc.Location = New System.Drawing.Point(461, 165)
        Me.txtTaxDvd125Inc.MaxLength = 13
        Me.txtTaxDvd125Inc.Name = "txtTaxDvd125Inc"
        txtTaxDvd125Inc.NegativeValueEnable = False
        Me.txtTaxDvd125Inc.NotifyCode = Nothing
        Me.txtTaxDvd125Inc.ReadOnly = True
        Me.txtTaxDvd125Inc.RemoveEnter = True
        Me.txtTaxDvd125Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd125Inc.TabIndex = 19
        Me.txtTaxDvd125Inc.TagID = Nothing
        Me.txtTaxDvd125Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label65
        '
        Label65.AutoSize = True
        Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.Location = New System.Drawing.Point(811, 139)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(36, 16)
        Label65.TabIndex = 7
        Label65.Text = "fld24"
        Label65.Visible = False
        '
        'txtTaxDvd125Spo
        '
        txtTaxDvd125Spo.AutoCovtFormat = True
        Me.txtTaxDvd125Spo.AutoFocus = False
        txtTaxDvd125Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd125Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvd125Spo.ClearOnDisable = False
        txtTaxDvd125Spo.CustomInputCharSet = ""
        Me.txtTaxDvd125Spo.DBFieldName = Nothing
        Me.txtTaxDvd125Spo.ErrorCode = Nothing
        Me.txtTaxDvd125Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd125Spo.InfoText = Nothing
        Me.txtTaxDvd125Spo.Limit = False
        txtTaxDvd125Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd125Spo.LimitMaxEcode = Nothing
        txtTaxDvd125Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd125Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd125Spo.Location = New System.Drawing.Point(719, 165)
        Me.txtTaxDvd125Spo.MaxLength = 13
        Me.txtTaxDvd125Spo.Name = "txtTaxDvd125Spo"
        txtTaxDvd125Spo.NegativeValueEnable = False
        Me.txtTaxDvd125Spo.NotifyCode = Nothing
        Me.txtTaxDvd125Spo.ReadOnly = True
        Me.txtTaxDvd125Spo.RemoveEnter = True
        Me.txtTaxDvd125Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd125Spo.TabIndex = 19
        Me.txtTaxDvd125Spo.TagID = Nothing
        Me.txtTaxDvd125Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label64
        '
        Label64.AutoSize = True
        Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label64.Location = New System.Drawing.Point(811, 113)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(36, 16)
        Label64.TabIndex = 7
        Label64.Text = "fld23"
        Label64.Visible = False
        '
        'txtDvd30Inc
        '
        txtDvd30Inc.AutoCovtFormat = True
        Me.txtDvd30Inc.AutoFocus = False
        txtDvd30Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd30Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvd30Inc.ClearOnDisable = False
        txtDvd30Inc.CustomInputCharSet = ""
        Me.txtDvd30Inc.DBFieldName = Nothing
        Me.txtDvd30Inc.ErrorCode = Nothing
        Me.txtDvd30Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd30Inc.InfoText = Nothing
        Me.txtDvd30Inc.Limit = False
        txtDvd30Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd30Inc.LimitMaxEcode = Nothing
        txtDvd30Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd30Inc.LimitMinEcode = Nothing
        Me.txtDvd30Inc.Location = New System.Drawing.Point(335, 32)
        Me.txtDvd30Inc.MaxLength = 13
        Me.txtDvd30Inc.Name = "txtDvd30Inc"
        txtDvd30Inc.NegativeValueEnable = False
        Me.txtDvd30Inc.NotifyCode = Nothing
        Me.txtDvd30Inc.ReadOnly = True
        Me.txtDvd30Inc.RemoveEnter = True
        Me.txtDvd30Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd30Inc.TabIndex = 19
        Me.txtDvd30Inc.TagID = Nothing
        Me.txtDvd30Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd30Spo
        '
        txtDvd30Spo.AutoCovtFormat = True
        Me.txtDvd30Spo.AutoFocus = False
        txtDvd30Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd30Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtDvd30Spo.ClearOnDisable = False
        txtDvd30Spo.CustomInputCharSet = ""
        Me.txtDvd30Spo.DBFieldName = Nothing
        Me.txtDvd30Spo.ErrorCode = Nothing
        Me.txtDvd30Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd30Spo.InfoText = Nothing
        Me.txtDvd30Spo.Limit = False
        txtDvd30Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd30Spo.LimitMaxEcode = Nothing
        txtDvd30Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd30Spo.LimitMinEcode = Nothing
        Me.txtDvd30Spo.Location = New System.Drawing.Point(593, 32)
        Me.txtDvd30Spo.MaxLength = 13
        Me.txtDvd30Spo.Name = "txtDvd30Spo"
        txtDvd30Spo.NegativeValueEnable = False
        Me.txtDvd30Spo.NotifyCode = Nothing
        Me.txtDvd30Spo.ReadOnly = True
        Me.txtDvd30Spo.RemoveEnter = True
        Me.txtDvd30Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd30Spo.TabIndex = 19
        Me.txtDvd30Spo.TagID = Nothing
        Me.txtDvd30Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Label62.AutoSize = True
        Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.Location = New System.Drawing.Point(811, 59)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(36, 16)
        Label62.TabIndex = 7
        Label62.Text = "fld21"
        Label62.Visible = False
        '
        'txtTaxDvd30Inc
        '
        txtTaxDvd30Inc.AutoCovtFormat = True
        Me.txtTaxDvd30Inc.AutoFocus = False
        txtTaxDvd30Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd30Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        txtTaxDvd30Inc.ClearOnDisable = False
        txtTaxDvd30Inc.CustomInputCharSet = ""
        Me.txtTaxDvd30Inc.DBFieldName = Nothing
        Me.txtTaxDvd30Inc.ErrorCode = Nothing
        Me.txtTaxDvd30Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd30Inc.InfoText = Nothing
        Me.txtTaxDvd30Inc.Limit = False
        txtTaxDvd30Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd30Inc.LimitMaxEcode = Nothing
        txtTaxDvd30Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd30Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd30Inc.Location = New System.Drawing.Point(462, 32)
        Me.txtTaxDvd30Inc.MaxLength = 13
        Me.txtTaxDvd30Inc.Name = "txtTaxDvd30Inc"
        txtTaxDvd30Inc.NegativeValueEnable = False
        Me.txtTaxDvd30Inc.NotifyCode = Nothing
        Me.txtTaxDvd30Inc.ReadOnly = True
        Me.txtTaxDvd30Inc.RemoveEnter = True
        Me.txtTaxDvd30Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd30Inc.TabIndex = 19
        Me.txtTaxDvd30Inc.TagID = Nothing
        Me.txtTaxDvd30Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Label61.AutoSize = True
        Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.Location = New System.Drawing.Point(811, 33)
        Label61.Name = "Label61"
    End Sub

End Class
