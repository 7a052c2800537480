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

End Class
