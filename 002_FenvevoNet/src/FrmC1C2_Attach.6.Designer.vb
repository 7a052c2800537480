Partial Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart4()
        Me.txtExp2Inc.Tag = "inc"
        Me.txtExp2Inc.TagID = Nothing
        Me.txtExp2Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYEmpyr2Spo
        '
        Me.txtYEmpyr2Spo.AutoFocus = False
        Me.txtYEmpyr2Spo.BlockChr = "'"
        Me.txtYEmpyr2Spo.ClearOnDisable = False
        Me.txtYEmpyr2Spo.CustomInputCharSet = ""
        Me.txtYEmpyr2Spo.DBFieldName = Nothing
        Me.txtYEmpyr2Spo.ErrorCode = Nothing
        Me.txtYEmpyr2Spo.InfoText = Nothing
        Me.txtYEmpyr2Spo.Limit = False
        Me.txtYEmpyr2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr2Spo.LimitMaxEcode = Nothing
        Me.txtYEmpyr2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr2Spo.LimitMinEcode = Nothing
        Me.txtYEmpyr2Spo.Location = New System.Drawing.Point(763, 112)
        Me.txtYEmpyr2Spo.MaxLength = 2
        Me.txtYEmpyr2Spo.Name = "txtYEmpyr2Spo"
        Me.txtYEmpyr2Spo.NotifyCode = Nothing
        Me.txtYEmpyr2Spo.RemoveEnter = True
        Me.txtYEmpyr2Spo.Size = New System.Drawing.Size(31, 20)
        Me.txtYEmpyr2Spo.TabIndex = 27
        Me.txtYEmpyr2Spo.Tag = "spo"
        Me.txtYEmpyr2Spo.TagID = Nothing
        Me.txtYEmpyr2Spo.ValueNotZero = False
        '
        'txtBalancExp1Spo
        '
        Me.txtBalancExp1Spo.AutoCovtFormat = True
        Me.txtBalancExp1Spo.AutoFocus = False
        Me.txtBalancExp1Spo.BackColor = System.Drawing.SystemColors.Control
        Me.txtBalancExp1Spo.BlockChr = "'"
        Me.txtBalancExp1Spo.ClearOnDisable = False
        Me.txtBalancExp1Spo.CustomInputCharSet = ""
        Me.txtBalancExp1Spo.DBFieldName = Nothing
        Me.txtBalancExp1Spo.ErrorCode = Nothing
        Me.txtBalancExp1Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBalancExp1Spo.InfoText = Nothing
        Me.txtBalancExp1Spo.Limit = False
        Me.txtBalancExp1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalancExp1Spo.LimitMaxEcode = Nothing
        Me.txtBalancExp1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalancExp1Spo.LimitMinEcode = Nothing
        Me.txtBalancExp1Spo.Location = New System.Drawing.Point(652, 736)
        Me.txtBalancExp1Spo.MaxLength = 13
        Me.txtBalancExp1Spo.Name = "txtBalancExp1Spo"
        Me.txtBalancExp1Spo.NegativeValueEnable = False
        Me.txtBalancExp1Spo.NotifyCode = Nothing
        Me.txtBalancExp1Spo.ReadOnly = True
        Me.txtBalancExp1Spo.RemoveEnter = True
        Me.txtBalancExp1Spo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBalancExp1Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtBalancExp1Spo.TabIndex = 71
        Me.txtBalancExp1Spo.Tag = "spox"
        Me.txtBalancExp1Spo.TagID = Nothing
        Me.txtBalancExp1Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSpo
        '
        Me.txtTotalSpo.AutoCovtFormat = True
        Me.txtTotalSpo.AutoFocus = False
        Me.txtTotalSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalSpo.BlockChr = "'"
        Me.txtTotalSpo.ClearOnDisable = False
        Me.txtTotalSpo.CustomInputCharSet = ""
        Me.txtTotalSpo.DBFieldName = Nothing
        Me.txtTotalSpo.ErrorCode = Nothing
        Me.txtTotalSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalSpo.InfoText = Nothing
        Me.txtTotalSpo.Limit = False
        Me.txtTotalSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalSpo.LimitMaxEcode = Nothing
        Me.txtTotalSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalSpo.LimitMinEcode = Nothing
        Me.txtTotalSpo.Location = New System.Drawing.Point(653, 383)
        Me.txtTotalSpo.MaxLength = 13
        Me.txtTotalSpo.Name = "txtTotalSpo"
        Me.txtTotalSpo.NegativeValueEnable = False
        Me.txtTotalSpo.NotifyCode = Nothing
        Me.txtTotalSpo.ReadOnly = True
        Me.txtTotalSpo.RemoveEnter = True
        Me.txtTotalSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTotalSpo.TabIndex = 64
        Me.txtTotalSpo.Tag = "spox"
        Me.txtTotalSpo.TagID = Nothing
        Me.txtTotalSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBalancExp1Inc
        '
        Me.txtBalancExp1Inc.AutoCovtFormat = True
        Me.txtBalancExp1Inc.AutoFocus = False
        Me.txtBalancExp1Inc.BackColor = System.Drawing.SystemColors.Control
        Me.txtBalancExp1Inc.BlockChr = "'"
        Me.txtBalancExp1Inc.ClearOnDisable = False
        Me.txtBalancExp1Inc.CustomInputCharSet = ""
        Me.txtBalancExp1Inc.DBFieldName = Nothing
        Me.txtBalancExp1Inc.ErrorCode = Nothing
        Me.txtBalancExp1Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBalancExp1Inc.InfoText = Nothing
        Me.txtBalancExp1Inc.Limit = False
        Me.txtBalancExp1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalancExp1Inc.LimitMaxEcode = Nothing
        Me.txtBalancExp1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalancExp1Inc.LimitMinEcode = Nothing
        Me.txtBalancExp1Inc.Location = New System.Drawing.Point(417, 736)
        Me.txtBalancExp1Inc.MaxLength = 13
        Me.txtBalancExp1Inc.Name = "txtBalancExp1Inc"
        Me.txtBalancExp1Inc.NegativeValueEnable = False
        Me.txtBalancExp1Inc.NotifyCode = Nothing
        Me.txtBalancExp1Inc.ReadOnly = True
        Me.txtBalancExp1Inc.RemoveEnter = True
        Me.txtBalancExp1Inc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBalancExp1Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtBalancExp1Inc.TabIndex = 54
        Me.txtBalancExp1Inc.Tag = "inc"
        Me.txtBalancExp1Inc.TagID = Nothing
        Me.txtBalancExp1Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYEmpyr2Inc
        '
        Me.txtYEmpyr2Inc.AutoFocus = False
        Me.txtYEmpyr2Inc.BlockChr = "'"
        Me.txtYEmpyr2Inc.ClearOnDisable = False
        Me.txtYEmpyr2Inc.CustomInputCharSet = ""
        Me.txtYEmpyr2Inc.DBFieldName = Nothing
        Me.txtYEmpyr2Inc.ErrorCode = Nothing
        Me.txtYEmpyr2Inc.InfoText = Nothing
        Me.txtYEmpyr2Inc.Limit = False
        Me.txtYEmpyr2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr2Inc.LimitMaxEcode = Nothing
        Me.txtYEmpyr2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr2Inc.LimitMinEcode = Nothing
        Me.txtYEmpyr2Inc.Location = New System.Drawing.Point(313, 112)
        Me.txtYEmpyr2Inc.MaxLength = 2
        Me.txtYEmpyr2Inc.Name = "txtYEmpyr2Inc"
        Me.txtYEmpyr2Inc.NotifyCode = Nothing
        Me.txtYEmpyr2Inc.RemoveEnter = True
        Me.txtYEmpyr2Inc.Size = New System.Drawing.Size(31, 20)
        Me.txtYEmpyr2Inc.TabIndex = 4
        Me.txtYEmpyr2Inc.Tag = "inc"
        Me.txtYEmpyr2Inc.TagID = Nothing
        Me.txtYEmpyr2Inc.ValueNotZero = False
        '
        'txtExp1Spo
        '
        Me.txtExp1Spo.AutoCovtFormat = True
        Me.txtExp1Spo.AutoFocus = False
        Me.txtExp1Spo.BackColor = System.Drawing.SystemColors.Control
        Me.txtExp1Spo.BlockChr = "'"
        Me.txtExp1Spo.ClearOnDisable = False
        Me.txtExp1Spo.CustomInputCharSet = ""
        Me.txtExp1Spo.DBFieldName = Nothing
        Me.txtExp1Spo.ErrorCode = Nothing
        Me.txtExp1Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExp1Spo.InfoText = Nothing
        Me.txtExp1Spo.Limit = False
        Me.txtExp1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp1Spo.LimitMaxEcode = Nothing
        Me.txtExp1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp1Spo.LimitMinEcode = Nothing
        Me.txtExp1Spo.Location = New System.Drawing.Point(652, 712)
        Me.txtExp1Spo.MaxLength = 13
        Me.txtExp1Spo.Name = "txtExp1Spo"
        Me.txtExp1Spo.NegativeValueEnable = False
        Me.txtExp1Spo.NotifyCode = Nothing
        Me.txtExp1Spo.ReadOnly = True
        Me.txtExp1Spo.RemoveEnter = True
        Me.txtExp1Spo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp1Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtExp1Spo.TabIndex = 70
        Me.txtExp1Spo.Tag = "spox"
        Me.txtExp1Spo.TagID = Nothing
        Me.txtExp1Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalInc
        '
        Me.txtTotalInc.AutoCovtFormat = True
        Me.txtTotalInc.AutoFocus = True
        Me.txtTotalInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalInc.BlockChr = "'"
        Me.txtTotalInc.ClearOnDisable = False
        Me.txtTotalInc.CustomInputCharSet = ""
        Me.txtTotalInc.DBFieldName = Nothing
        Me.txtTotalInc.ErrorCode = Nothing
        Me.txtTotalInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalInc.InfoText = Nothing
        Me.txtTotalInc.Limit = False
        Me.txtTotalInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalInc.LimitMaxEcode = Nothing
        Me.txtTotalInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalInc.LimitMinEcode = Nothing
        Me.txtTotalInc.Location = New System.Drawing.Point(418, 383)
        Me.txtTotalInc.MaxLength = 13
        Me.txtTotalInc.Name = "txtTotalInc"
        Me.txtTotalInc.NegativeValueEnable = False
        Me.txtTotalInc.NotifyCode = Nothing
        Me.txtTotalInc.ReadOnly = True
        Me.txtTotalInc.RemoveEnter = True
        Me.txtTotalInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTotalInc.TabIndex = 47
        Me.txtTotalInc.Tag = "inc"
        Me.txtTotalInc.TagID = Nothing
        Me.txtTotalInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp1Inc
        '
        Me.txtExp1Inc.AutoCovtFormat = True
        Me.txtExp1Inc.AutoFocus = False
        Me.txtExp1Inc.BackColor = System.Drawing.SystemColors.Control
        Me.txtExp1Inc.BlockChr = "'"
        Me.txtExp1Inc.ClearOnDisable = False
        Me.txtExp1Inc.CustomInputCharSet = ""
        Me.txtExp1Inc.DBFieldName = Nothing
        Me.txtExp1Inc.ErrorCode = Nothing
        Me.txtExp1Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExp1Inc.InfoText = Nothing
        Me.txtExp1Inc.Limit = False
        Me.txtExp1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp1Inc.LimitMaxEcode = Nothing
        Me.txtExp1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp1Inc.LimitMinEcode = Nothing
        Me.txtExp1Inc.Location = New System.Drawing.Point(417, 712)
        Me.txtExp1Inc.MaxLength = 13
        Me.txtExp1Inc.Name = "txtExp1Inc"
        Me.txtExp1Inc.NegativeValueEnable = False
        Me.txtExp1Inc.NotifyCode = Nothing
        Me.txtExp1Inc.ReadOnly = True
        Me.txtExp1Inc.RemoveEnter = True
        Me.txtExp1Inc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp1Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtExp1Inc.TabIndex = 53
        Me.txtExp1Inc.Tag = "inc"
        Me.txtExp1Inc.TagID = Nothing
        Me.txtExp1Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYEmpyr1Spo
        '
        Me.txtYEmpyr1Spo.AutoFocus = False
        Me.txtYEmpyr1Spo.BlockChr = "'"
        Me.txtYEmpyr1Spo.ClearOnDisable = False
        Me.txtYEmpyr1Spo.CustomInputCharSet = ""
        Me.txtYEmpyr1Spo.DBFieldName = Nothing
        Me.txtYEmpyr1Spo.ErrorCode = Nothing
        Me.txtYEmpyr1Spo.InfoText = Nothing
        Me.txtYEmpyr1Spo.Limit = False
        Me.txtYEmpyr1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr1Spo.LimitMaxEcode = Nothing
        Me.txtYEmpyr1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr1Spo.LimitMinEcode = Nothing
        Me.txtYEmpyr1Spo.Location = New System.Drawing.Point(763, 88)
        Me.txtYEmpyr1Spo.MaxLength = 2
        Me.txtYEmpyr1Spo.Name = "txtYEmpyr1Spo"
        Me.txtYEmpyr1Spo.NotifyCode = Nothing
        Me.txtYEmpyr1Spo.RemoveEnter = True
        Me.txtYEmpyr1Spo.Size = New System.Drawing.Size(31, 20)
        Me.txtYEmpyr1Spo.TabIndex = 25
        Me.txtYEmpyr1Spo.Tag = "spo"
        Me.txtYEmpyr1Spo.TagID = Nothing
        Me.txtYEmpyr1Spo.ValueNotZero = False
        '
        'txtSaBaseSpo
        '
        Me.txtSaBaseSpo.AutoCovtFormat = True
        Me.txtSaBaseSpo.AutoFocus = False
        Me.txtSaBaseSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtSaBaseSpo.BlockChr = "'"
        Me.txtSaBaseSpo.ClearOnDisable = False
        Me.txtSaBaseSpo.CustomInputCharSet = ""
        Me.txtSaBaseSpo.DBFieldName = Nothing
        Me.txtSaBaseSpo.ErrorCode = Nothing
        Me.txtSaBaseSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaBaseSpo.InfoText = Nothing
        Me.txtSaBaseSpo.Limit = False
        Me.txtSaBaseSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaBaseSpo.LimitMaxEcode = Nothing
        Me.txtSaBaseSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaBaseSpo.LimitMinEcode = Nothing
        Me.txtSaBaseSpo.Location = New System.Drawing.Point(652, 641)
        Me.txtSaBaseSpo.MaxLength = 13
        Me.txtSaBaseSpo.Name = "txtSaBaseSpo"
        Me.txtSaBaseSpo.NegativeValueEnable = False
        Me.txtSaBaseSpo.NotifyCode = Nothing
        Me.txtSaBaseSpo.ReadOnly = True
        Me.txtSaBaseSpo.RemoveEnter = True
        Me.txtSaBaseSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaBaseSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtSaBaseSpo.TabIndex = 68
        Me.txtSaBaseSpo.Tag = "spox"
        Me.txtSaBaseSpo.TagID = Nothing
        Me.txtSaBaseSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOterSpo
        '
        Me.txtOterSpo.AutoCovtFormat = True
        Me.txtOterSpo.AutoFocus = False
        Me.txtOterSpo.BlockChr = "'"
        Me.txtOterSpo.ClearOnDisable = False
        Me.txtOterSpo.CustomInputCharSet = ""
        Me.txtOterSpo.DBFieldName = Nothing
        Me.txtOterSpo.ErrorCode = Nothing
        Me.txtOterSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOterSpo.InfoText = Nothing
        Me.txtOterSpo.Limit = False
        Me.txtOterSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOterSpo.LimitMaxEcode = Nothing
        Me.txtOterSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOterSpo.LimitMinEcode = Nothing
        Me.txtOterSpo.Location = New System.Drawing.Point(653, 410)
        Me.txtOterSpo.MaxLength = 13
        Me.txtOterSpo.Name = "txtOterSpo"
        Me.txtOterSpo.NegativeValueEnable = False
        Me.txtOterSpo.NotifyCode = Nothing
        Me.txtOterSpo.ReadOnly = True
        Me.txtOterSpo.RemoveEnter = True
        Me.txtOterSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOterSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtOterSpo.TabIndex = 33
        Me.txtOterSpo.Tag = "spox"
        Me.txtOterSpo.TagID = Nothing
        Me.txtOterSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaBaseInc
        '
        Me.txtSaBaseInc.AutoCovtFormat = True
        Me.txtSaBaseInc.AutoFocus = False
        Me.txtSaBaseInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtSaBaseInc.BlockChr = "'"
        Me.txtSaBaseInc.ClearOnDisable = False
        Me.txtSaBaseInc.CustomInputCharSet = ""
        Me.txtSaBaseInc.DBFieldName = Nothing
        Me.txtSaBaseInc.ErrorCode = Nothing
        Me.txtSaBaseInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaBaseInc.InfoText = Nothing
        Me.txtSaBaseInc.Limit = False
        Me.txtSaBaseInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaBaseInc.LimitMaxEcode = Nothing
        Me.txtSaBaseInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaBaseInc.LimitMinEcode = Nothing
        Me.txtSaBaseInc.Location = New System.Drawing.Point(417, 641)
        Me.txtSaBaseInc.MaxLength = 13
        Me.txtSaBaseInc.Name = "txtSaBaseInc"
        Me.txtSaBaseInc.NegativeValueEnable = False
        Me.txtSaBaseInc.NotifyCode = Nothing
        Me.txtSaBaseInc.ReadOnly = True
        Me.txtSaBaseInc.RemoveEnter = True
        Me.txtSaBaseInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaBaseInc.Size = New System.Drawing.Size(131, 21)
        Me.txtSaBaseInc.TabIndex = 51
        Me.txtSaBaseInc.Tag = "inc"
        Me.txtSaBaseInc.TagID = Nothing
        Me.txtSaBaseInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYEmpyr1Inc
        '
        Me.txtYEmpyr1Inc.AutoFocus = False
        Me.txtYEmpyr1Inc.BlockChr = "'"
        Me.txtYEmpyr1Inc.ClearOnDisable = False
        Me.txtYEmpyr1Inc.CustomInputCharSet = ""
        Me.txtYEmpyr1Inc.DBFieldName = Nothing
        Me.txtYEmpyr1Inc.ErrorCode = Nothing
        Me.txtYEmpyr1Inc.InfoText = Nothing
        Me.txtYEmpyr1Inc.Limit = False
        Me.txtYEmpyr1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr1Inc.LimitMaxEcode = Nothing
        Me.txtYEmpyr1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr1Inc.LimitMinEcode = Nothing
        Me.txtYEmpyr1Inc.Location = New System.Drawing.Point(313, 88)
        Me.txtYEmpyr1Inc.MaxLength = 2
        Me.txtYEmpyr1Inc.Name = "txtYEmpyr1Inc"
        Me.txtYEmpyr1Inc.NotifyCode = Nothing
        Me.txtYEmpyr1Inc.RemoveEnter = True
        Me.txtYEmpyr1Inc.Size = New System.Drawing.Size(31, 20)
        Me.txtYEmpyr1Inc.TabIndex = 2
        Me.txtYEmpyr1Inc.Tag = "inc"
        Me.txtYEmpyr1Inc.TagID = Nothing
        Me.txtYEmpyr1Inc.ValueNotZero = False
        '
        'txtSaTotalSpo
        '
        Me.txtSaTotalSpo.AutoCovtFormat = True
        Me.txtSaTotalSpo.AutoFocus = False
        Me.txtSaTotalSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtSaTotalSpo.BlockChr = "'"
        Me.txtSaTotalSpo.ClearOnDisable = False
        Me.txtSaTotalSpo.CustomInputCharSet = ""
        Me.txtSaTotalSpo.DBFieldName = Nothing
        Me.txtSaTotalSpo.ErrorCode = Nothing
        Me.txtSaTotalSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaTotalSpo.InfoText = Nothing
        Me.txtSaTotalSpo.Limit = False
        Me.txtSaTotalSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaTotalSpo.LimitMaxEcode = Nothing
        Me.txtSaTotalSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaTotalSpo.LimitMinEcode = Nothing
        Me.txtSaTotalSpo.Location = New System.Drawing.Point(666, 617)
        Me.txtSaTotalSpo.MaxLength = 13
        Me.txtSaTotalSpo.Name = "txtSaTotalSpo"
        Me.txtSaTotalSpo.NegativeValueEnable = False
        Me.txtSaTotalSpo.NotifyCode = Nothing
        Me.txtSaTotalSpo.ReadOnly = True
        Me.txtSaTotalSpo.RemoveEnter = True
        Me.txtSaTotalSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaTotalSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtSaTotalSpo.TabIndex = 67
        Me.txtSaTotalSpo.Tag = "spox"
        Me.txtSaTotalSpo.TagID = Nothing
        Me.txtSaTotalSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOterInc
        '
        Me.txtOterInc.AutoCovtFormat = True
        Me.txtOterInc.AutoFocus = False
        Me.txtOterInc.BlockChr = "'"
        Me.txtOterInc.ClearOnDisable = False
        Me.txtOterInc.CustomInputCharSet = ""
        Me.txtOterInc.DBFieldName = Nothing
        Me.txtOterInc.ErrorCode = Nothing
        Me.txtOterInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOterInc.InfoText = Nothing
        Me.txtOterInc.Limit = False
        Me.txtOterInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOterInc.LimitMaxEcode = Nothing
        Me.txtOterInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOterInc.LimitMinEcode = Nothing
        Me.txtOterInc.Location = New System.Drawing.Point(418, 410)
        Me.txtOterInc.MaxLength = 13
        Me.txtOterInc.Name = "txtOterInc"
        Me.txtOterInc.NegativeValueEnable = False
        Me.txtOterInc.NotifyCode = Nothing
        Me.txtOterInc.ReadOnly = True
        Me.txtOterInc.RemoveEnter = True
        Me.txtOterInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOterInc.Size = New System.Drawing.Size(131, 21)
        Me.txtOterInc.TabIndex = 10
        Me.txtOterInc.Tag = "inc"
        Me.txtOterInc.TagID = Nothing
        Me.txtOterInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaTotalInc
        '
        Me.txtSaTotalInc.AutoCovtFormat = True
        Me.txtSaTotalInc.AutoFocus = False
        Me.txtSaTotalInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtSaTotalInc.BlockChr = "'"
        Me.txtSaTotalInc.ClearOnDisable = False
        Me.txtSaTotalInc.CustomInputCharSet = ""
        Me.txtSaTotalInc.DBFieldName = Nothing
        Me.txtSaTotalInc.ErrorCode = Nothing
        Me.txtSaTotalInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaTotalInc.InfoText = Nothing
        Me.txtSaTotalInc.Limit = False
        Me.txtSaTotalInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaTotalInc.LimitMaxEcode = Nothing
        Me.txtSaTotalInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaTotalInc.LimitMinEcode = Nothing
        Me.txtSaTotalInc.Location = New System.Drawing.Point(431, 617)
        Me.txtSaTotalInc.MaxLength = 13
        Me.txtSaTotalInc.Name = "txtSaTotalInc"
        Me.txtSaTotalInc.NegativeValueEnable = False
        Me.txtSaTotalInc.NotifyCode = Nothing
        Me.txtSaTotalInc.ReadOnly = True
        Me.txtSaTotalInc.RemoveEnter = True
        Me.txtSaTotalInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaTotalInc.Size = New System.Drawing.Size(131, 21)
        Me.txtSaTotalInc.TabIndex = 50
        Me.txtSaTotalInc.Tag = "inc"
        Me.txtSaTotalInc.TagID = Nothing
        Me.txtSaTotalInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNameEmpyr3Spo
        '
        Me.txtNameEmpyr3Spo.AutoFocus = False
        Me.txtNameEmpyr3Spo.BlockChr = "'"
        Me.txtNameEmpyr3Spo.ClearOnDisable = False
        Me.txtNameEmpyr3Spo.DBFieldName = Nothing
        Me.txtNameEmpyr3Spo.ErrorCode = Nothing
        Me.txtNameEmpyr3Spo.InfoText = Nothing
        Me.txtNameEmpyr3Spo.Limit = False
        Me.txtNameEmpyr3Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameEmpyr3Spo.LimitMaxEcode = Nothing
        Me.txtNameEmpyr3Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameEmpyr3Spo.LimitMinEcode = Nothing
        Me.txtNameEmpyr3Spo.Location = New System.Drawing.Point(500, 136)
        Me.txtNameEmpyr3Spo.Name = "txtNameEmpyr3Spo"
        Me.txtNameEmpyr3Spo.NotifyCode = Nothing
        Me.txtNameEmpyr3Spo.RemoveEnter = True
        Me.txtNameEmpyr3Spo.Size = New System.Drawing.Size(257, 20)
        Me.txtNameEmpyr3Spo.TabIndex = 28
        Me.txtNameEmpyr3Spo.Tag = "spo"
        Me.txtNameEmpyr3Spo.TagID = Nothing
        '
        'ckbPayFSpo
        '
        Me.ckbPayFSpo.AutoSize = True
        Me.ckbPayFSpo.AutoUnCheckOnDis = False
        Me.ckbPayFSpo.Checked = True
        Me.ckbPayFSpo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbPayFSpo.CodeID = Nothing
        Me.ckbPayFSpo.DBFieldName = Nothing
        Me.ckbPayFSpo.ECodeMax = Nothing
        Me.ckbPayFSpo.ECodeMin = Nothing
        Me.ckbPayFSpo.LimitMax = 0.0R
        Me.ckbPayFSpo.LimitMin = 0.0R
        Me.ckbPayFSpo.Location = New System.Drawing.Point(652, 667)
        Me.ckbPayFSpo.Name = "ckbPayFSpo"
        Me.ckbPayFSpo.Size = New System.Drawing.Size(75, 17)
        Me.ckbPayFSpo.TabIndex = 39
        Me.ckbPayFSpo.TagDbl = 0.0R
        Me.ckbPayFSpo.TagStr = Nothing
        Me.ckbPayFSpo.TagStrII = Nothing
        Me.ckbPayFSpo.Text = "7,000 หรือ"
        Me.ckbPayFSpo.TipStr = Nothing
        Me.ckbPayFSpo.UseVisualStyleBackColor = True
        '
        'txtLawSpo
        '
        Me.txtLawSpo.AutoCovtFormat = True
        Me.txtLawSpo.AutoFocus = False
        Me.txtLawSpo.BlockChr = "'"
        Me.txtLawSpo.ClearOnDisable = False
        Me.txtLawSpo.CustomInputCharSet = ""
        Me.txtLawSpo.DBFieldName = Nothing
        Me.txtLawSpo.ErrorCode = Nothing
        Me.txtLawSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtLawSpo.InfoText = Nothing
        Me.txtLawSpo.Limit = False
        Me.txtLawSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLawSpo.LimitMaxEcode = Nothing
        Me.txtLawSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLawSpo.LimitMinEcode = Nothing
        Me.txtLawSpo.Location = New System.Drawing.Point(653, 356)
        Me.txtLawSpo.MaxLength = 13
        Me.txtLawSpo.Name = "txtLawSpo"
        Me.txtLawSpo.NegativeValueEnable = False
        Me.txtLawSpo.NotifyCode = Nothing
        Me.txtLawSpo.ReadOnly = True
        Me.txtLawSpo.RemoveEnter = True
        Me.txtLawSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLawSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtLawSpo.TabIndex = 32
        Me.txtLawSpo.Tag = "spox"
        Me.txtLawSpo.TagID = Nothing
        Me.txtLawSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ckbPayFInc
        '
        Me.ckbPayFInc.AutoSize = True
        Me.ckbPayFInc.AutoUnCheckOnDis = False
        Me.ckbPayFInc.Checked = True
        Me.ckbPayFInc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbPayFInc.CodeID = Nothing
        Me.ckbPayFInc.DBFieldName = Nothing
        Me.ckbPayFInc.ECodeMax = Nothing
        Me.ckbPayFInc.ECodeMin = Nothing
        Me.ckbPayFInc.LimitMax = 0.0R
        Me.ckbPayFInc.LimitMin = 0.0R
        Me.ckbPayFInc.Location = New System.Drawing.Point(417, 667)
        Me.ckbPayFInc.Name = "ckbPayFInc"
        Me.ckbPayFInc.Size = New System.Drawing.Size(75, 17)
        Me.ckbPayFInc.TabIndex = 16
        Me.ckbPayFInc.TagDbl = 0.0R
        Me.ckbPayFInc.TagStr = Nothing
        Me.ckbPayFInc.TagStrII = Nothing
        Me.ckbPayFInc.Text = "7,000 หรือ"
        Me.ckbPayFInc.TipStr = Nothing
        Me.ckbPayFInc.UseVisualStyleBackColor = True
        '
        'txtNameEmpyr3Inc
        '
        Me.txtNameEmpyr3Inc.AutoFocus = False
        Me.txtNameEmpyr3Inc.BlockChr = "'"
        Me.txtNameEmpyr3Inc.ClearOnDisable = False
        Me.txtNameEmpyr3Inc.DBFieldName = Nothing
        Me.txtNameEmpyr3Inc.ErrorCode = Nothing
        Me.txtNameEmpyr3Inc.InfoText = Nothing
        Me.txtNameEmpyr3Inc.Limit = False
        Me.txtNameEmpyr3Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameEmpyr3Inc.LimitMaxEcode = Nothing
        Me.txtNameEmpyr3Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameEmpyr3Inc.LimitMinEcode = Nothing
        Me.txtNameEmpyr3Inc.Location = New System.Drawing.Point(50, 136)
        Me.txtNameEmpyr3Inc.Name = "txtNameEmpyr3Inc"
        Me.txtNameEmpyr3Inc.NotifyCode = Nothing
        Me.txtNameEmpyr3Inc.RemoveEnter = True
        Me.txtNameEmpyr3Inc.Size = New System.Drawing.Size(257, 20)
        Me.txtNameEmpyr3Inc.TabIndex = 5
        Me.txtNameEmpyr3Inc.Tag = "inc"
        Me.txtNameEmpyr3Inc.TagID = Nothing
        '
        'ckbSaLastMSpo
        '
        Me.ckbSaLastMSpo.AutoSize = True
        Me.ckbSaLastMSpo.AutoUnCheckOnDis = False
        Me.ckbSaLastMSpo.Checked = True
        Me.ckbSaLastMSpo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbSaLastMSpo.CodeID = Nothing
        Me.ckbSaLastMSpo.DBFieldName = Nothing
        Me.ckbSaLastMSpo.ECodeMax = Nothing
        Me.ckbSaLastMSpo.ECodeMin = Nothing
        Me.ckbSaLastMSpo.Enabled = False
        Me.ckbSaLastMSpo.LimitMax = 0.0R
        Me.ckbSaLastMSpo.LimitMin = 0.0R
        Me.ckbSaLastMSpo.Location = New System.Drawing.Point(652, 542)
        Me.ckbSaLastMSpo.Name = "ckbSaLastMSpo"
        Me.ckbSaLastMSpo.Size = New System.Drawing.Size(106, 17)
        Me.ckbSaLastMSpo.TabIndex = 35
        Me.ckbSaLastMSpo.TagDbl = 0.0R
        Me.ckbSaLastMSpo.TagStr = Nothing
        Me.ckbSaLastMSpo.TagStrII = Nothing
        Me.ckbSaLastMSpo.Text = "เดือนสุดท้าย หรือ"
        Me.ckbSaLastMSpo.TipStr = Nothing
        Me.ckbSaLastMSpo.UseVisualStyleBackColor = True
        '
        'txtLawInc
        '
        Me.txtLawInc.AutoCovtFormat = True
        Me.txtLawInc.AutoFocus = False
        Me.txtLawInc.BlockChr = "'"
        Me.txtLawInc.ClearOnDisable = False
        Me.txtLawInc.CustomInputCharSet = ""
        Me.txtLawInc.DBFieldName = Nothing
        Me.txtLawInc.ErrorCode = Nothing
        Me.txtLawInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtLawInc.InfoText = Nothing
        Me.txtLawInc.Limit = False
        Me.txtLawInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLawInc.LimitMaxEcode = Nothing
        Me.txtLawInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLawInc.LimitMinEcode = Nothing
        Me.txtLawInc.Location = New System.Drawing.Point(418, 356)
        Me.txtLawInc.MaxLength = 13
        Me.txtLawInc.Name = "txtLawInc"
        Me.txtLawInc.NegativeValueEnable = False
        Me.txtLawInc.NotifyCode = Nothing
        Me.txtLawInc.ReadOnly = True
        Me.txtLawInc.RemoveEnter = True
        Me.txtLawInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLawInc.Size = New System.Drawing.Size(131, 21)
        Me.txtLawInc.TabIndex = 9
        Me.txtLawInc.Tag = "inc"
        Me.txtLawInc.TagID = Nothing
        Me.txtLawInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(649, 622)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(13, 13)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "="
        '
        'txtNameEmpyr2Spo
        '
        Me.txtNameEmpyr2Spo.AutoFocus = False
        Me.txtNameEmpyr2Spo.BlockChr = "'"
        Me.txtNameEmpyr2Spo.ClearOnDisable = False
        Me.txtNameEmpyr2Spo.DBFieldName = Nothing
        Me.txtNameEmpyr2Spo.ErrorCode = Nothing
        Me.txtNameEmpyr2Spo.InfoText = Nothing
        Me.txtNameEmpyr2Spo.Limit = False
        Me.txtNameEmpyr2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameEmpyr2Spo.LimitMaxEcode = Nothing
        Me.txtNameEmpyr2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameEmpyr2Spo.LimitMinEcode = Nothing
        Me.txtNameEmpyr2Spo.Location = New System.Drawing.Point(500, 112)
        Me.txtNameEmpyr2Spo.Name = "txtNameEmpyr2Spo"
        Me.txtNameEmpyr2Spo.NotifyCode = Nothing
        Me.txtNameEmpyr2Spo.RemoveEnter = True
        Me.txtNameEmpyr2Spo.Size = New System.Drawing.Size(257, 20)
        Me.txtNameEmpyr2Spo.TabIndex = 26
        Me.txtNameEmpyr2Spo.Tag = "spo"
        Me.txtNameEmpyr2Spo.TagID = Nothing
        '
        'ckbSaLastMInc
        '
        Me.ckbSaLastMInc.AutoSize = True
        Me.ckbSaLastMInc.AutoUnCheckOnDis = False
        Me.ckbSaLastMInc.Checked = True
        Me.ckbSaLastMInc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbSaLastMInc.CodeID = Nothing
        Me.ckbSaLastMInc.DBFieldName = Nothing
        Me.ckbSaLastMInc.ECodeMax = Nothing
        Me.ckbSaLastMInc.ECodeMin = Nothing
        Me.ckbSaLastMInc.Enabled = False
        Me.ckbSaLastMInc.LimitMax = 0.0R
        Me.ckbSaLastMInc.LimitMin = 0.0R
        Me.ckbSaLastMInc.Location = New System.Drawing.Point(417, 542)
        Me.ckbSaLastMInc.Name = "ckbSaLastMInc"
        Me.ckbSaLastMInc.Size = New System.Drawing.Size(106, 17)
        Me.ckbSaLastMInc.TabIndex = 12
        Me.ckbSaLastMInc.TagDbl = 0.0R
        Me.ckbSaLastMInc.TagStr = Nothing
        Me.ckbSaLastMInc.TagStrII = Nothing
        Me.ckbSaLastMInc.Text = "เดือนสุดท้าย หรือ"
        Me.ckbSaLastMInc.TipStr = Nothing
        Me.ckbSaLastMInc.UseVisualStyleBackColor = True
        '
        'txtPFSpo
        '
        Me.txtPFSpo.AutoCovtFormat = True
        Me.txtPFSpo.AutoFocus = False
        Me.txtPFSpo.BlockChr = "'"
        Me.txtPFSpo.ClearOnDisable = False
        Me.txtPFSpo.CustomInputCharSet = ""
        Me.txtPFSpo.DBFieldName = Nothing
        Me.txtPFSpo.ErrorCode = Nothing
        Me.txtPFSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPFSpo.InfoText = Nothing
        Me.txtPFSpo.Limit = False
        Me.txtPFSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPFSpo.LimitMaxEcode = Nothing
        Me.txtPFSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPFSpo.LimitMinEcode = Nothing
        Me.txtPFSpo.Location = New System.Drawing.Point(653, 249)
        Me.txtPFSpo.MaxLength = 13
        Me.txtPFSpo.Name = "txtPFSpo"
        Me.txtPFSpo.NegativeValueEnable = False
        Me.txtPFSpo.NotifyCode = Nothing
        Me.txtPFSpo.ReadOnly = True
        Me.txtPFSpo.RemoveEnter = True
        Me.txtPFSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPFSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtPFSpo.TabIndex = 31
        Me.txtPFSpo.Tag = "spox"
        Me.txtPFSpo.TagID = Nothing
        Me.txtPFSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
    End Sub

    Private Sub InitializeComponentPart5()
        Me.Label29.Location = New System.Drawing.Point(401, 622)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "="
        'txtNameEmpyr1Inc
        Me.txtNameEmpyr1Inc.Location = New System.Drawing.Point(50, 88)
        Me.txtNameEmpyr1Inc.Name = "txtNameEmpyr1Inc"
        Me.txtNameEmpyr1Inc.Size = New System.Drawing.Size(257, 20)
        Me.txtNameEmpyr1Inc.TabIndex = 1
        Me.txtNameEmpyr1Inc.Tag = "inc"
        'txtNameEmpyr2Inc
        Me.txtNameEmpyr2Inc.Location = New System.Drawing.Point(50, 112)
        Me.txtNameEmpyr2Inc.Name = "txtNameEmpyr2Inc"
        Me.txtNameEmpyr2Inc.Size = New System.Drawing.Size(257, 20)
        Me.txtNameEmpyr2Inc.TabIndex = 3
        Me.txtNameEmpyr2Inc.Tag = "inc"
        'txtNameEmpyr1Spo
        Me.txtNameEmpyr1Spo.Location = New System.Drawing.Point(500, 88)
        Me.txtNameEmpyr1Spo.Name = "txtNameEmpyr1Spo"
        Me.txtNameEmpyr1Spo.Size = New System.Drawing.Size(257, 20)
        Me.txtNameEmpyr1Spo.TabIndex = 24
        Me.txtNameEmpyr1Spo.Tag = "spo"
        'txtSalaryInc
        Me.txtSalaryInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSalaryInc.Location = New System.Drawing.Point(418, 222)
        Me.txtSalaryInc.MaxLength = 13
        Me.txtSalaryInc.Name = "txtSalaryInc"
        Me.txtSalaryInc.ReadOnly = True
        Me.txtSalaryInc.Size = New System.Drawing.Size(131, 21)
        Me.txtSalaryInc.TabIndex = 7
        Me.txtSalaryInc.Tag = "inc"
        Me.txtSalaryInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtPFInc
        Me.txtPFInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPFInc.Location = New System.Drawing.Point(418, 249)
        Me.txtPFInc.MaxLength = 13
        Me.txtPFInc.Name = "txtPFInc"
        Me.txtPFInc.ReadOnly = True
        Me.txtPFInc.Size = New System.Drawing.Size(131, 21)
        Me.txtPFInc.TabIndex = 8
        Me.txtPFInc.Tag = "inc"
        Me.txtPFInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtSalarySpo
        Me.txtSalarySpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSalarySpo.Location = New System.Drawing.Point(653, 222)
        Me.txtSalarySpo.MaxLength = 13
        Me.txtSalarySpo.Name = "txtSalarySpo"
        Me.txtSalarySpo.ReadOnly = True
        Me.txtSalarySpo.Size = New System.Drawing.Size(131, 21)
        Me.txtSalarySpo.TabIndex = 30
        Me.txtSalarySpo.Tag = "spox"
        Me.txtSalarySpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "ใบแนบ เงินได้ที่นายจ้างจ่ายให้ครั้งเดียวเพราะเหตุออกจากงาน"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(150, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "ผู้มีเงินได้"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(600, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "คู่สมรส"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(50, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "ชื่อนายจ้าง"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(296, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "จำนวนปี"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(500, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "ชื่อนายจ้าง"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(746, 64)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "จำนวนปี"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(31, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "1."
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(31, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "2."
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(31, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "3."
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(481, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "1."
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(481, 115)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "2."
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(481, 139)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "3."
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(440, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "ผู้มีเงินได้"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(680, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "คู่สมรส"
        'Label111
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label111.Location = New System.Drawing.Point(440, 522)
        Me.Label111.Name = "Label111"
        Me.Label111.Text = "ผู้มีเงินได้"
        'Label112
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label112.Location = New System.Drawing.Point(680, 522)
        Me.Label112.Name = "Label112"
        Me.Label112.Text = "คู่สมรส"
        'Label105
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label105.Location = New System.Drawing.Point(440, 822)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "ผู้มีเงินได้"
        'Label106
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label106.Location = New System.Drawing.Point(680, 822)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "คู่สมรส"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(31, 225)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "1. เงินที่นายจ้างจ่ายให้ครั้งเดียว"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.Location = New System.Drawing.Point(31, 252)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "2. เงินสะสมกองทุนสำรองเลี้ยงชีพ"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label33.Location = New System.Drawing.Point(31, 359)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "3. เฉพาะส่วนที่เกินสิทธิตามกฎหมาย"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label34.Location = New System.Drawing.Point(31, 386)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "4. รวม (1. + 2. + 3.)"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label35.Location = New System.Drawing.Point(31, 413)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "5. อื่น ๆ"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label36.Location = New System.Drawing.Point(31, 440)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "6. รวม (4. + 5.)"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label37.Location = New System.Drawing.Point(31, 467)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "7. หัก เงินได้ที่ได้รับยกเว้น"
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.Location = New System.Drawing.Point(31, 495)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "8. คงเหลือ (6. - 7.)"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.Location = New System.Drawing.Point(31, 545)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "1. เงินเดือนค่าจ้าง"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.Location = New System.Drawing.Point(31, 594)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "    จำนวนเงิน x จำนวนปีที่ทำงาน"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label41.Location = New System.Drawing.Point(31, 620)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "2. รวมเงินเดือน ฯลฯ"
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.Location = New System.Drawing.Point(31, 644)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "3. เงินได้ตาม ก. 8. หรือ ข. 2. ที่ต่ำกว่า"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.Location = New System.Drawing.Point(31, 670)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "4. หัก ค่าใช้จ่าย x จำนวนปีที่ทำงาน"
        'Label108
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label108.Location = New System.Drawing.Point(31, 715)
        Me.Label108.Name = "Label108"
        Me.Label108.Text = "    ค่าใช้จ่าย (ก)"
        'Label109
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label109.Location = New System.Drawing.Point(31, 739)
        Me.Label109.Name = "Label109"
        Me.Label109.Text = "5. คงเหลือ (3. - 4.)"
        'Label110
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label110.Location = New System.Drawing.Point(31, 764)
        Me.Label110.Name = "Label110"
        Me.Label110.Text = "6. หัก ค่าใช้จ่ายร้อยละ 50 ของ 5. (ข)"
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(31, 789)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "7. รวมค่าใช้จ่าย"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(551, 595)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "x"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(598, 595)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "ปี"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(786, 595)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "x"
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(833, 595)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "ปี"
        'Label103
        Me.Label103.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label103.Location = New System.Drawing.Point(-7, 1021)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(895, 1)
        Me.Label103.TabIndex = 13
        'Panel2
        Me.Panel2.Controls.Add(Me.IControlNaviUnder1)
        Me.Panel2.Location = New System.Drawing.Point(3, 1207)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(857, 64)
        Me.Panel2.TabIndex = 2
        'IControlNaviUnder1
        Me.IControlNaviUnder1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.IControlNaviUnder1.ButtonReset = False
        Me.IControlNaviUnder1.ClearAlertID = Nothing
        Me.IControlNaviUnder1.Location = New System.Drawing.Point(-41, 14)
        Me.IControlNaviUnder1.Name = "IControlNaviUnder1"
        Me.IControlNaviUnder1.NextPage = Nothing
        Me.IControlNaviUnder1.Size = New System.Drawing.Size(898, 36)
        Me.IControlNaviUnder1.TabIndex = 90
        'Timer1
        Me.Timer1.Interval = 500
        'FrmC1C2_Attach
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1362, 652)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "FrmC1C2_Attach"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
