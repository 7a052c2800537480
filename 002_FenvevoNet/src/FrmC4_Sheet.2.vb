Partial Public Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart4()
        '
        'Label61
        '
        Me.Label61.Size = New System.Drawing.Size(36, 16)
        Me.Label61.TabIndex = 7
        Me.Label61.Text = "fld20"
        Me.Label61.Visible = False
        '
        'txtTaxDvd30Spo
        '
        Me.txtTaxDvd30Spo.AutoCovtFormat = True
        Me.txtTaxDvd30Spo.AutoFocus = False
        Me.txtTaxDvd30Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd30Spo.BlockChr = "'"
        Me.txtTaxDvd30Spo.ClearOnDisable = False
        Me.txtTaxDvd30Spo.CustomInputCharSet = ""
        Me.txtTaxDvd30Spo.DBFieldName = Nothing
        Me.txtTaxDvd30Spo.ErrorCode = Nothing
        Me.txtTaxDvd30Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd30Spo.InfoText = Nothing
        Me.txtTaxDvd30Spo.Limit = False
        Me.txtTaxDvd30Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd30Spo.LimitMaxEcode = Nothing
        Me.txtTaxDvd30Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd30Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd30Spo.Location = New System.Drawing.Point(720, 32)
        Me.txtTaxDvd30Spo.MaxLength = 13
        Me.txtTaxDvd30Spo.Name = "txtTaxDvd30Spo"
        Me.txtTaxDvd30Spo.NegativeValueEnable = False
        Me.txtTaxDvd30Spo.NotifyCode = Nothing
        Me.txtTaxDvd30Spo.ReadOnly = True
        Me.txtTaxDvd30Spo.RemoveEnter = True
        Me.txtTaxDvd30Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd30Spo.TabIndex = 19
        Me.txtTaxDvd30Spo.TagID = Nothing
        Me.txtTaxDvd30Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd20Inc
        '
        Me.txtDvd20Inc.AutoCovtFormat = True
        Me.txtDvd20Inc.AutoFocus = False
        Me.txtDvd20Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd20Inc.BlockChr = "'"
        Me.txtDvd20Inc.ClearOnDisable = False
        Me.txtDvd20Inc.CustomInputCharSet = ""
        Me.txtDvd20Inc.DBFieldName = Nothing
        Me.txtDvd20Inc.ErrorCode = Nothing
        Me.txtDvd20Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd20Inc.InfoText = Nothing
        Me.txtDvd20Inc.Limit = False
        Me.txtDvd20Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd20Inc.LimitMaxEcode = Nothing
        Me.txtDvd20Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd20Inc.LimitMinEcode = Nothing
        Me.txtDvd20Inc.Location = New System.Drawing.Point(335, 112)
        Me.txtDvd20Inc.MaxLength = 13
        Me.txtDvd20Inc.Name = "txtDvd20Inc"
        Me.txtDvd20Inc.NegativeValueEnable = False
        Me.txtDvd20Inc.NotifyCode = Nothing
        Me.txtDvd20Inc.ReadOnly = True
        Me.txtDvd20Inc.RemoveEnter = True
        Me.txtDvd20Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd20Inc.TabIndex = 19
        Me.txtDvd20Inc.TagID = Nothing
        Me.txtDvd20Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd20Spo
        '
        Me.txtDvd20Spo.AutoCovtFormat = True
        Me.txtDvd20Spo.AutoFocus = False
        Me.txtDvd20Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd20Spo.BlockChr = "'"
        Me.txtDvd20Spo.ClearOnDisable = False
        Me.txtDvd20Spo.CustomInputCharSet = ""
        Me.txtDvd20Spo.DBFieldName = Nothing
        Me.txtDvd20Spo.ErrorCode = Nothing
        Me.txtDvd20Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd20Spo.InfoText = Nothing
        Me.txtDvd20Spo.Limit = False
        Me.txtDvd20Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd20Spo.LimitMaxEcode = Nothing
        Me.txtDvd20Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd20Spo.LimitMinEcode = Nothing
        Me.txtDvd20Spo.Location = New System.Drawing.Point(593, 112)
        Me.txtDvd20Spo.MaxLength = 13
        Me.txtDvd20Spo.Name = "txtDvd20Spo"
        Me.txtDvd20Spo.NegativeValueEnable = False
        Me.txtDvd20Spo.NotifyCode = Nothing
        Me.txtDvd20Spo.ReadOnly = True
        Me.txtDvd20Spo.RemoveEnter = True
        Me.txtDvd20Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd20Spo.TabIndex = 19
        Me.txtDvd20Spo.TagID = Nothing
        Me.txtDvd20Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd20Inc
        '
        Me.txtTaxDvd20Inc.AutoCovtFormat = True
        Me.txtTaxDvd20Inc.AutoFocus = False
        Me.txtTaxDvd20Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd20Inc.BlockChr = "'"
        Me.txtTaxDvd20Inc.ClearOnDisable = False
        Me.txtTaxDvd20Inc.CustomInputCharSet = ""
        Me.txtTaxDvd20Inc.DBFieldName = Nothing
        Me.txtTaxDvd20Inc.ErrorCode = Nothing
        Me.txtTaxDvd20Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd20Inc.InfoText = Nothing
        Me.txtTaxDvd20Inc.Limit = False
        Me.txtTaxDvd20Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd20Inc.LimitMaxEcode = Nothing
        Me.txtTaxDvd20Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd20Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd20Inc.Location = New System.Drawing.Point(462, 112)
        Me.txtTaxDvd20Inc.MaxLength = 13
        Me.txtTaxDvd20Inc.Name = "txtTaxDvd20Inc"
        Me.txtTaxDvd20Inc.NegativeValueEnable = False
        Me.txtTaxDvd20Inc.NotifyCode = Nothing
        Me.txtTaxDvd20Inc.ReadOnly = True
        Me.txtTaxDvd20Inc.RemoveEnter = True
        Me.txtTaxDvd20Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd20Inc.TabIndex = 19
        Me.txtTaxDvd20Inc.TagID = Nothing
        Me.txtTaxDvd20Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd20Spo
        '
        Me.txtTaxDvd20Spo.AutoCovtFormat = True
        Me.txtTaxDvd20Spo.AutoFocus = False
        Me.txtTaxDvd20Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd20Spo.BlockChr = "'"
        Me.txtTaxDvd20Spo.ClearOnDisable = False
        Me.txtTaxDvd20Spo.CustomInputCharSet = ""
        Me.txtTaxDvd20Spo.DBFieldName = Nothing
        Me.txtTaxDvd20Spo.ErrorCode = Nothing
        Me.txtTaxDvd20Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd20Spo.InfoText = Nothing
        Me.txtTaxDvd20Spo.Limit = False
        Me.txtTaxDvd20Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd20Spo.LimitMaxEcode = Nothing
        Me.txtTaxDvd20Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd20Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd20Spo.Location = New System.Drawing.Point(720, 112)
        Me.txtTaxDvd20Spo.MaxLength = 13
        Me.txtTaxDvd20Spo.Name = "txtTaxDvd20Spo"
        Me.txtTaxDvd20Spo.NegativeValueEnable = False
        Me.txtTaxDvd20Spo.NotifyCode = Nothing
        Me.txtTaxDvd20Spo.ReadOnly = True
        Me.txtTaxDvd20Spo.RemoveEnter = True
        Me.txtTaxDvd20Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd20Spo.TabIndex = 19
        Me.txtTaxDvd20Spo.TagID = Nothing
        Me.txtTaxDvd20Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd115Inc
        '
        Me.txtDvd115Inc.AutoCovtFormat = True
        Me.txtDvd115Inc.AutoFocus = False
        Me.txtDvd115Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd115Inc.BlockChr = "'"
        Me.txtDvd115Inc.ClearOnDisable = False
        Me.txtDvd115Inc.CustomInputCharSet = ""
        Me.txtDvd115Inc.DBFieldName = Nothing
        Me.txtDvd115Inc.ErrorCode = Nothing
        Me.txtDvd115Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd115Inc.InfoText = Nothing
        Me.txtDvd115Inc.Limit = False
        Me.txtDvd115Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd115Inc.LimitMaxEcode = Nothing
        Me.txtDvd115Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd115Inc.LimitMinEcode = Nothing
        Me.txtDvd115Inc.Location = New System.Drawing.Point(335, 192)
        Me.txtDvd115Inc.MaxLength = 13
        Me.txtDvd115Inc.Name = "txtDvd115Inc"
        Me.txtDvd115Inc.NegativeValueEnable = False
        Me.txtDvd115Inc.NotifyCode = Nothing
        Me.txtDvd115Inc.ReadOnly = True
        Me.txtDvd115Inc.RemoveEnter = True
        Me.txtDvd115Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd115Inc.TabIndex = 19
        Me.txtDvd115Inc.TagID = Nothing
        Me.txtDvd115Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd115Spo
        '
        Me.txtDvd115Spo.AutoCovtFormat = True
        Me.txtDvd115Spo.AutoFocus = False
        Me.txtDvd115Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd115Spo.BlockChr = "'"
        Me.txtDvd115Spo.ClearOnDisable = False
        Me.txtDvd115Spo.CustomInputCharSet = ""
        Me.txtDvd115Spo.DBFieldName = Nothing
        Me.txtDvd115Spo.ErrorCode = Nothing
        Me.txtDvd115Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd115Spo.InfoText = Nothing
        Me.txtDvd115Spo.Limit = False
        Me.txtDvd115Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd115Spo.LimitMaxEcode = Nothing
        Me.txtDvd115Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd115Spo.LimitMinEcode = Nothing
        Me.txtDvd115Spo.Location = New System.Drawing.Point(593, 192)
        Me.txtDvd115Spo.MaxLength = 13
        Me.txtDvd115Spo.Name = "txtDvd115Spo"
        Me.txtDvd115Spo.NegativeValueEnable = False
        Me.txtDvd115Spo.NotifyCode = Nothing
        Me.txtDvd115Spo.ReadOnly = True
        Me.txtDvd115Spo.RemoveEnter = True
        Me.txtDvd115Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd115Spo.TabIndex = 19
        Me.txtDvd115Spo.TagID = Nothing
        Me.txtDvd115Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd115Inc
        '
        Me.txtTaxDvd115Inc.AutoCovtFormat = True
        Me.txtTaxDvd115Inc.AutoFocus = False
        Me.txtTaxDvd115Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd115Inc.BlockChr = "'"
        Me.txtTaxDvd115Inc.ClearOnDisable = False
        Me.txtTaxDvd115Inc.CustomInputCharSet = ""
        Me.txtTaxDvd115Inc.DBFieldName = Nothing
        Me.txtTaxDvd115Inc.ErrorCode = Nothing
        Me.txtTaxDvd115Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd115Inc.InfoText = Nothing
        Me.txtTaxDvd115Inc.Limit = False
        Me.txtTaxDvd115Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd115Inc.LimitMaxEcode = Nothing
        Me.txtTaxDvd115Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd115Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd115Inc.Location = New System.Drawing.Point(462, 192)
        Me.txtTaxDvd115Inc.MaxLength = 13
        Me.txtTaxDvd115Inc.Name = "txtTaxDvd115Inc"
        Me.txtTaxDvd115Inc.NegativeValueEnable = False
        Me.txtTaxDvd115Inc.NotifyCode = Nothing
        Me.txtTaxDvd115Inc.ReadOnly = True
        Me.txtTaxDvd115Inc.RemoveEnter = True
        Me.txtTaxDvd115Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd115Inc.TabIndex = 19
        Me.txtTaxDvd115Inc.TagID = Nothing
        Me.txtTaxDvd115Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd115Spo
        '
        Me.txtTaxDvd115Spo.AutoCovtFormat = True
        Me.txtTaxDvd115Spo.AutoFocus = False
        Me.txtTaxDvd115Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd115Spo.BlockChr = "'"
        Me.txtTaxDvd115Spo.ClearOnDisable = False
        Me.txtTaxDvd115Spo.CustomInputCharSet = ""
        Me.txtTaxDvd115Spo.DBFieldName = Nothing
        Me.txtTaxDvd115Spo.ErrorCode = Nothing
        Me.txtTaxDvd115Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd115Spo.InfoText = Nothing
        Me.txtTaxDvd115Spo.Limit = False
        Me.txtTaxDvd115Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd115Spo.LimitMaxEcode = Nothing
        Me.txtTaxDvd115Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd115Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd115Spo.Location = New System.Drawing.Point(720, 192)
        Me.txtTaxDvd115Spo.MaxLength = 13
        Me.txtTaxDvd115Spo.Name = "txtTaxDvd115Spo"
        Me.txtTaxDvd115Spo.NegativeValueEnable = False
        Me.txtTaxDvd115Spo.NotifyCode = Nothing
        Me.txtTaxDvd115Spo.ReadOnly = True
        Me.txtTaxDvd115Spo.RemoveEnter = True
        Me.txtTaxDvd115Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd115Spo.TabIndex = 19
        Me.txtTaxDvd115Spo.TagID = Nothing
        Me.txtTaxDvd115Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd1_5Spo
        '
        Me.txtTaxDvd1_5Spo.AutoCovtFormat = True
        Me.txtTaxDvd1_5Spo.AutoFocus = False
        Me.txtTaxDvd1_5Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd1_5Spo.BlockChr = "'"
        Me.txtTaxDvd1_5Spo.ClearOnDisable = False
        Me.txtTaxDvd1_5Spo.CustomInputCharSet = ""
        Me.txtTaxDvd1_5Spo.DBFieldName = Nothing
        Me.txtTaxDvd1_5Spo.ErrorCode = Nothing
        Me.txtTaxDvd1_5Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd1_5Spo.InfoText = Nothing
        Me.txtTaxDvd1_5Spo.Limit = False
        Me.txtTaxDvd1_5Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd1_5Spo.LimitMaxEcode = Nothing
        Me.txtTaxDvd1_5Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd1_5Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd1_5Spo.Location = New System.Drawing.Point(718, 272)
        Me.txtTaxDvd1_5Spo.MaxLength = 13
        Me.txtTaxDvd1_5Spo.Name = "txtTaxDvd1_5Spo"
        Me.txtTaxDvd1_5Spo.NegativeValueEnable = False
        Me.txtTaxDvd1_5Spo.NotifyCode = Nothing
        Me.txtTaxDvd1_5Spo.ReadOnly = True
        Me.txtTaxDvd1_5Spo.RemoveEnter = True
        Me.txtTaxDvd1_5Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd1_5Spo.TabIndex = 19
        Me.txtTaxDvd1_5Spo.TagID = Nothing
        Me.txtTaxDvd1_5Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd25Inc
        '
        Me.txtDvd25Inc.AutoCovtFormat = True
        Me.txtDvd25Inc.AutoFocus = False
        Me.txtDvd25Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd25Inc.BlockChr = "'"
        Me.txtDvd25Inc.ClearOnDisable = False
        Me.txtDvd25Inc.CustomInputCharSet = ""
        Me.txtDvd25Inc.DBFieldName = Nothing
        Me.txtDvd25Inc.ErrorCode = Nothing
        Me.txtDvd25Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd25Inc.InfoText = Nothing
        Me.txtDvd25Inc.Limit = False
        Me.txtDvd25Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd25Inc.LimitMaxEcode = Nothing
        Me.txtDvd25Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd25Inc.LimitMinEcode = Nothing
        Me.txtDvd25Inc.Location = New System.Drawing.Point(334, 58)
        Me.txtDvd25Inc.MaxLength = 13
        Me.txtDvd25Inc.Name = "txtDvd25Inc"
        Me.txtDvd25Inc.NegativeValueEnable = False
        Me.txtDvd25Inc.NotifyCode = Nothing
        Me.txtDvd25Inc.ReadOnly = True
        Me.txtDvd25Inc.RemoveEnter = True
        Me.txtDvd25Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd25Inc.TabIndex = 19
        Me.txtDvd25Inc.TagID = Nothing
        Me.txtDvd25Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd3Spo
        '
        Me.txtTaxDvd3Spo.AutoCovtFormat = True
        Me.txtTaxDvd3Spo.AutoFocus = False
        Me.txtTaxDvd3Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd3Spo.BlockChr = "'"
        Me.txtTaxDvd3Spo.ClearOnDisable = False
        Me.txtTaxDvd3Spo.CustomInputCharSet = ""
        Me.txtTaxDvd3Spo.DBFieldName = Nothing
        Me.txtTaxDvd3Spo.ErrorCode = Nothing
        Me.txtTaxDvd3Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd3Spo.InfoText = Nothing
        Me.txtTaxDvd3Spo.Limit = False
        Me.txtTaxDvd3Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd3Spo.LimitMaxEcode = Nothing
        Me.txtTaxDvd3Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd3Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd3Spo.Location = New System.Drawing.Point(719, 246)
        Me.txtTaxDvd3Spo.MaxLength = 13
        Me.txtTaxDvd3Spo.Name = "txtTaxDvd3Spo"
        Me.txtTaxDvd3Spo.NegativeValueEnable = False
        Me.txtTaxDvd3Spo.NotifyCode = Nothing
        Me.txtTaxDvd3Spo.ReadOnly = True
        Me.txtTaxDvd3Spo.RemoveEnter = True
        Me.txtTaxDvd3Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd3Spo.TabIndex = 19
        Me.txtTaxDvd3Spo.TagID = Nothing
        Me.txtTaxDvd3Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd25Spo
        '
        Me.txtDvd25Spo.AutoCovtFormat = True
        Me.txtDvd25Spo.AutoFocus = False
        Me.txtDvd25Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd25Spo.BlockChr = "'"
        Me.txtDvd25Spo.ClearOnDisable = False
        Me.txtDvd25Spo.CustomInputCharSet = ""
        Me.txtDvd25Spo.DBFieldName = Nothing
        Me.txtDvd25Spo.ErrorCode = Nothing
        Me.txtDvd25Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd25Spo.InfoText = Nothing
        Me.txtDvd25Spo.Limit = False
        Me.txtDvd25Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd25Spo.LimitMaxEcode = Nothing
        Me.txtDvd25Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd25Spo.LimitMinEcode = Nothing
        Me.txtDvd25Spo.Location = New System.Drawing.Point(592, 58)
        Me.txtDvd25Spo.MaxLength = 13
        Me.txtDvd25Spo.Name = "txtDvd25Spo"
        Me.txtDvd25Spo.NegativeValueEnable = False
        Me.txtDvd25Spo.NotifyCode = Nothing
        Me.txtDvd25Spo.ReadOnly = True
        Me.txtDvd25Spo.RemoveEnter = True
        Me.txtDvd25Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd25Spo.TabIndex = 19
        Me.txtDvd25Spo.TagID = Nothing
        Me.txtDvd25Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd1_5Inc
        '
        Me.txtTaxDvd1_5Inc.AutoCovtFormat = True
        Me.txtTaxDvd1_5Inc.AutoFocus = False
        Me.txtTaxDvd1_5Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd1_5Inc.BlockChr = "'"
        Me.txtTaxDvd1_5Inc.ClearOnDisable = False
        Me.txtTaxDvd1_5Inc.CustomInputCharSet = ""
        Me.txtTaxDvd1_5Inc.DBFieldName = Nothing
        Me.txtTaxDvd1_5Inc.ErrorCode = Nothing
        Me.txtTaxDvd1_5Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd1_5Inc.InfoText = Nothing
        Me.txtTaxDvd1_5Inc.Limit = False
        Me.txtTaxDvd1_5Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd1_5Inc.LimitMaxEcode = Nothing
        Me.txtTaxDvd1_5Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd1_5Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd1_5Inc.Location = New System.Drawing.Point(460, 272)
        Me.txtTaxDvd1_5Inc.MaxLength = 13
        Me.txtTaxDvd1_5Inc.Name = "txtTaxDvd1_5Inc"
        Me.txtTaxDvd1_5Inc.NegativeValueEnable = False
        Me.txtTaxDvd1_5Inc.NotifyCode = Nothing
        Me.txtTaxDvd1_5Inc.ReadOnly = True
        Me.txtTaxDvd1_5Inc.RemoveEnter = True
        Me.txtTaxDvd1_5Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd1_5Inc.TabIndex = 19
        Me.txtTaxDvd1_5Inc.TagID = Nothing
        Me.txtTaxDvd1_5Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd10Spo
        '
        Me.txtTaxDvd10Spo.AutoCovtFormat = True
        Me.txtTaxDvd10Spo.AutoFocus = False
        Me.txtTaxDvd10Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd10Spo.BlockChr = "'"
        Me.txtTaxDvd10Spo.ClearOnDisable = False
        Me.txtTaxDvd10Spo.CustomInputCharSet = ""
        Me.txtTaxDvd10Spo.DBFieldName = Nothing
        Me.txtTaxDvd10Spo.ErrorCode = Nothing
        Me.txtTaxDvd10Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd10Spo.InfoText = Nothing
        Me.txtTaxDvd10Spo.Limit = False
        Me.txtTaxDvd10Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd10Spo.LimitMaxEcode = Nothing
        Me.txtTaxDvd10Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd10Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd10Spo.Location = New System.Drawing.Point(719, 218)
        Me.txtTaxDvd10Spo.MaxLength = 13
        Me.txtTaxDvd10Spo.Name = "txtTaxDvd10Spo"
        Me.txtTaxDvd10Spo.NegativeValueEnable = False
        Me.txtTaxDvd10Spo.NotifyCode = Nothing
        Me.txtTaxDvd10Spo.ReadOnly = True
        Me.txtTaxDvd10Spo.RemoveEnter = True
        Me.txtTaxDvd10Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd10Spo.TabIndex = 19
        Me.txtTaxDvd10Spo.TagID = Nothing
        Me.txtTaxDvd10Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd3Inc
        '
        Me.txtTaxDvd3Inc.AutoCovtFormat = True
        Me.txtTaxDvd3Inc.AutoFocus = False
        Me.txtTaxDvd3Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd3Inc.BlockChr = "'"
        Me.txtTaxDvd3Inc.ClearOnDisable = False
        Me.txtTaxDvd3Inc.CustomInputCharSet = ""
        Me.txtTaxDvd3Inc.DBFieldName = Nothing
        Me.txtTaxDvd3Inc.ErrorCode = Nothing
        Me.txtTaxDvd3Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd3Inc.InfoText = Nothing
        Me.txtTaxDvd3Inc.Limit = False
        Me.txtTaxDvd3Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd3Inc.LimitMaxEcode = Nothing
        Me.txtTaxDvd3Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd3Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd3Inc.Location = New System.Drawing.Point(461, 246)
        Me.txtTaxDvd3Inc.MaxLength = 13
        Me.txtTaxDvd3Inc.Name = "txtTaxDvd3Inc"
        Me.txtTaxDvd3Inc.NegativeValueEnable = False
        Me.txtTaxDvd3Inc.NotifyCode = Nothing
        Me.txtTaxDvd3Inc.ReadOnly = True
        Me.txtTaxDvd3Inc.RemoveEnter = True
        Me.txtTaxDvd3Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd3Inc.TabIndex = 19
        Me.txtTaxDvd3Inc.TagID = Nothing
        Me.txtTaxDvd3Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd25Inc
        '
        Me.txtTaxDvd25Inc.AutoCovtFormat = True
        Me.txtTaxDvd25Inc.AutoFocus = False
        Me.txtTaxDvd25Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd25Inc.BlockChr = "'"
        Me.txtTaxDvd25Inc.ClearOnDisable = False
        Me.txtTaxDvd25Inc.CustomInputCharSet = ""
        Me.txtTaxDvd25Inc.DBFieldName = Nothing
        Me.txtTaxDvd25Inc.ErrorCode = Nothing
        Me.txtTaxDvd25Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd25Inc.InfoText = Nothing
        Me.txtTaxDvd25Inc.Limit = False
        Me.txtTaxDvd25Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd25Inc.LimitMaxEcode = Nothing
        Me.txtTaxDvd25Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd25Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd25Inc.Location = New System.Drawing.Point(461, 58)
        Me.txtTaxDvd25Inc.MaxLength = 13
        Me.txtTaxDvd25Inc.Name = "txtTaxDvd25Inc"
        Me.txtTaxDvd25Inc.NegativeValueEnable = False
        Me.txtTaxDvd25Inc.NotifyCode = Nothing
        Me.txtTaxDvd25Inc.ReadOnly = True
        Me.txtTaxDvd25Inc.RemoveEnter = True
        Me.txtTaxDvd25Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd25Inc.TabIndex = 19
        Me.txtTaxDvd25Inc.TagID = Nothing
        Me.txtTaxDvd25Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd1_5Spo
        '
        Me.txtDvd1_5Spo.AutoCovtFormat = True
        Me.txtDvd1_5Spo.AutoFocus = False
        Me.txtDvd1_5Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd1_5Spo.BlockChr = "'"
        Me.txtDvd1_5Spo.ClearOnDisable = False
        Me.txtDvd1_5Spo.CustomInputCharSet = ""
        Me.txtDvd1_5Spo.DBFieldName = Nothing
        Me.txtDvd1_5Spo.ErrorCode = Nothing
        Me.txtDvd1_5Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd1_5Spo.InfoText = Nothing
        Me.txtDvd1_5Spo.Limit = False
        Me.txtDvd1_5Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd1_5Spo.LimitMaxEcode = Nothing
        Me.txtDvd1_5Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd1_5Spo.LimitMinEcode = Nothing
        Me.txtDvd1_5Spo.Location = New System.Drawing.Point(591, 272)
        Me.txtDvd1_5Spo.MaxLength = 13
        Me.txtDvd1_5Spo.Name = "txtDvd1_5Spo"
        Me.txtDvd1_5Spo.NegativeValueEnable = False
        Me.txtDvd1_5Spo.NotifyCode = Nothing
        Me.txtDvd1_5Spo.ReadOnly = True
        Me.txtDvd1_5Spo.RemoveEnter = True
        Me.txtDvd1_5Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd1_5Spo.TabIndex = 19
        Me.txtDvd1_5Spo.TagID = Nothing
        Me.txtDvd1_5Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd10Inc
        '
        Me.txtTaxDvd10Inc.AutoCovtFormat = True
        Me.txtTaxDvd10Inc.AutoFocus = False
        Me.txtTaxDvd10Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd10Inc.BlockChr = "'"
        Me.txtTaxDvd10Inc.ClearOnDisable = False
        Me.txtTaxDvd10Inc.CustomInputCharSet = ""
        Me.txtTaxDvd10Inc.DBFieldName = Nothing
        Me.txtTaxDvd10Inc.ErrorCode = Nothing
        Me.txtTaxDvd10Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd10Inc.InfoText = Nothing
        Me.txtTaxDvd10Inc.Limit = False
        Me.txtTaxDvd10Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd10Inc.LimitMaxEcode = Nothing
        Me.txtTaxDvd10Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd10Inc.LimitMinEcode = Nothing
        Me.txtTaxDvd10Inc.Location = New System.Drawing.Point(461, 218)
        Me.txtTaxDvd10Inc.MaxLength = 13
        Me.txtTaxDvd10Inc.Name = "txtTaxDvd10Inc"
        Me.txtTaxDvd10Inc.NegativeValueEnable = False
        Me.txtTaxDvd10Inc.NotifyCode = Nothing
        Me.txtTaxDvd10Inc.ReadOnly = True
        Me.txtTaxDvd10Inc.RemoveEnter = True
        Me.txtTaxDvd10Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd10Inc.TabIndex = 19
        Me.txtTaxDvd10Inc.TagID = Nothing
        Me.txtTaxDvd10Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd3Spo
        '
        Me.txtDvd3Spo.AutoCovtFormat = True
        Me.txtDvd3Spo.AutoFocus = False
        Me.txtDvd3Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd3Spo.BlockChr = "'"
        Me.txtDvd3Spo.ClearOnDisable = False
        Me.txtDvd3Spo.CustomInputCharSet = ""
        Me.txtDvd3Spo.DBFieldName = Nothing
        Me.txtDvd3Spo.ErrorCode = Nothing
        Me.txtDvd3Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd3Spo.InfoText = Nothing
        Me.txtDvd3Spo.Limit = False
        Me.txtDvd3Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd3Spo.LimitMaxEcode = Nothing
        Me.txtDvd3Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd3Spo.LimitMinEcode = Nothing
        Me.txtDvd3Spo.Location = New System.Drawing.Point(592, 246)
        Me.txtDvd3Spo.MaxLength = 13
        Me.txtDvd3Spo.Name = "txtDvd3Spo"
        Me.txtDvd3Spo.NegativeValueEnable = False
        Me.txtDvd3Spo.NotifyCode = Nothing
        Me.txtDvd3Spo.ReadOnly = True
        Me.txtDvd3Spo.RemoveEnter = True
        Me.txtDvd3Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd3Spo.TabIndex = 19
        Me.txtDvd3Spo.TagID = Nothing
        Me.txtDvd3Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxDvd25Spo
        '
        Me.txtTaxDvd25Spo.AutoCovtFormat = True
        Me.txtTaxDvd25Spo.AutoFocus = False
        Me.txtTaxDvd25Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTaxDvd25Spo.BlockChr = "'"
        Me.txtTaxDvd25Spo.ClearOnDisable = False
        Me.txtTaxDvd25Spo.CustomInputCharSet = ""
        Me.txtTaxDvd25Spo.DBFieldName = Nothing
        Me.txtTaxDvd25Spo.ErrorCode = Nothing
        Me.txtTaxDvd25Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxDvd25Spo.InfoText = Nothing
        Me.txtTaxDvd25Spo.Limit = False
        Me.txtTaxDvd25Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd25Spo.LimitMaxEcode = Nothing
        Me.txtTaxDvd25Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxDvd25Spo.LimitMinEcode = Nothing
        Me.txtTaxDvd25Spo.Location = New System.Drawing.Point(719, 58)
        Me.txtTaxDvd25Spo.MaxLength = 13
        Me.txtTaxDvd25Spo.Name = "txtTaxDvd25Spo"
        Me.txtTaxDvd25Spo.NegativeValueEnable = False
        Me.txtTaxDvd25Spo.NotifyCode = Nothing
        Me.txtTaxDvd25Spo.ReadOnly = True
        Me.txtTaxDvd25Spo.RemoveEnter = True
        Me.txtTaxDvd25Spo.Size = New System.Drawing.Size(121, 22)
        Me.txtTaxDvd25Spo.TabIndex = 19
        Me.txtTaxDvd25Spo.TagID = Nothing
        Me.txtTaxDvd25Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd1_5Inc
        '
        Me.txtDvd1_5Inc.AutoCovtFormat = True
        Me.txtDvd1_5Inc.AutoFocus = False
        Me.txtDvd1_5Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd1_5Inc.BlockChr = "'"
        Me.txtDvd1_5Inc.ClearOnDisable = False
        Me.txtDvd1_5Inc.CustomInputCharSet = ""
        Me.txtDvd1_5Inc.DBFieldName = Nothing
        Me.txtDvd1_5Inc.ErrorCode = Nothing
        Me.txtDvd1_5Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd1_5Inc.InfoText = Nothing
        Me.txtDvd1_5Inc.Limit = False
        Me.txtDvd1_5Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd1_5Inc.LimitMaxEcode = Nothing
        Me.txtDvd1_5Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd1_5Inc.LimitMinEcode = Nothing
        Me.txtDvd1_5Inc.Location = New System.Drawing.Point(333, 272)
        Me.txtDvd1_5Inc.MaxLength = 13
        Me.txtDvd1_5Inc.Name = "txtDvd1_5Inc"
        Me.txtDvd1_5Inc.NegativeValueEnable = False
        Me.txtDvd1_5Inc.NotifyCode = Nothing
        Me.txtDvd1_5Inc.ReadOnly = True
        Me.txtDvd1_5Inc.RemoveEnter = True
        Me.txtDvd1_5Inc.Size = New System.Drawing.Size(121, 22)
        Me.txtDvd1_5Inc.TabIndex = 19
        Me.txtDvd1_5Inc.TagID = Nothing
        Me.txtDvd1_5Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDvd10Spo
        '
        Me.txtDvd10Spo.AutoCovtFormat = True
        Me.txtDvd10Spo.AutoFocus = False
        Me.txtDvd10Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDvd10Spo.BlockChr = "'"
        Me.txtDvd10Spo.ClearOnDisable = False
        Me.txtDvd10Spo.CustomInputCharSet = ""
        Me.txtDvd10Spo.DBFieldName = Nothing
        Me.txtDvd10Spo.ErrorCode = Nothing
        Me.txtDvd10Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDvd10Spo.InfoText = Nothing
        Me.txtDvd10Spo.Limit = False
        Me.txtDvd10Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd10Spo.LimitMaxEcode = Nothing
        Me.txtDvd10Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDvd10Spo.LimitMinEcode = Nothing
        Me.txtDvd10Spo.Location = New System.Drawing.Point(592, 218)
        Me.txtDvd10Spo.MaxLength = 13
        Me.txtDvd10Spo.Name = "txtDvd10Spo"
        Me.txtDvd10Spo.NegativeValueEnable = False
        Me.txtDvd10Spo.NotifyCode = Nothing
        Me.txtDvd10Spo.ReadOnly = True
    End Sub
End Class
