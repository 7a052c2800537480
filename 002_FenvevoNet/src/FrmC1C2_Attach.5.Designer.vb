Partial Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart3()
        Me.txtNetSpo.ClearOnDisable = False
        Me.txtNetSpo.CustomInputCharSet = ""
        Me.txtNetSpo.DBFieldName = Nothing
        Me.txtNetSpo.ErrorCode = Nothing
        Me.txtNetSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNetSpo.InfoText = Nothing
        Me.txtNetSpo.Limit = False
        Me.txtNetSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSpo.LimitMaxEcode = Nothing
        Me.txtNetSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSpo.LimitMinEcode = Nothing
        Me.txtNetSpo.Location = New System.Drawing.Point(650, 897)
        Me.txtNetSpo.MaxLength = 13
        Me.txtNetSpo.Name = "txtNetSpo"
        Me.txtNetSpo.NegativeValueEnable = False
        Me.txtNetSpo.NotifyCode = Nothing
        Me.txtNetSpo.ReadOnly = True
        Me.txtNetSpo.RemoveEnter = True
        Me.txtNetSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNetSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtNetSpo.TabIndex = 76
        Me.txtNetSpo.Tag = "spox"
        Me.txtNetSpo.TagID = Nothing
        Me.txtNetSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(583, 790)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(30, 13)
        Me.Label86.TabIndex = 5
        Me.Label86.Text = "fld26"
        Me.Label86.Visible = False
        '
        'txtTaxAppdInc
        '
        Me.txtTaxAppdInc.AutoCovtFormat = True
        Me.txtTaxAppdInc.AutoFocus = False
        Me.txtTaxAppdInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxAppdInc.BlockChr = "'"
        Me.txtTaxAppdInc.ClearOnDisable = False
        Me.txtTaxAppdInc.CustomInputCharSet = ""
        Me.txtTaxAppdInc.DBFieldName = Nothing
        Me.txtTaxAppdInc.ErrorCode = Nothing
        Me.txtTaxAppdInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTaxAppdInc.InfoText = Nothing
        Me.txtTaxAppdInc.Limit = False
        Me.txtTaxAppdInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxAppdInc.LimitMaxEcode = Nothing
        Me.txtTaxAppdInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxAppdInc.LimitMinEcode = Nothing
        Me.txtTaxAppdInc.Location = New System.Drawing.Point(415, 978)
        Me.txtTaxAppdInc.MaxLength = 13
        Me.txtTaxAppdInc.Name = "txtTaxAppdInc"
        Me.txtTaxAppdInc.NegativeValueEnable = False
        Me.txtTaxAppdInc.NotifyCode = Nothing
        Me.txtTaxAppdInc.ReadOnly = True
        Me.txtTaxAppdInc.RemoveEnter = True
        Me.txtTaxAppdInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxAppdInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTaxAppdInc.TabIndex = 61
        Me.txtTaxAppdInc.Tag = "inc"
        Me.txtTaxAppdInc.TagID = Nothing
        Me.txtTaxAppdInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(365, 115)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 13)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "fld2"
        Me.Label26.Visible = False
        '
        'txtNetInc
        '
        Me.txtNetInc.AutoCovtFormat = True
        Me.txtNetInc.AutoFocus = False
        Me.txtNetInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtNetInc.BlockChr = "'"
        Me.txtNetInc.ClearOnDisable = False
        Me.txtNetInc.CustomInputCharSet = ""
        Me.txtNetInc.DBFieldName = Nothing
        Me.txtNetInc.ErrorCode = Nothing
        Me.txtNetInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNetInc.InfoText = Nothing
        Me.txtNetInc.Limit = False
        Me.txtNetInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetInc.LimitMaxEcode = Nothing
        Me.txtNetInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetInc.LimitMinEcode = Nothing
        Me.txtNetInc.Location = New System.Drawing.Point(415, 897)
        Me.txtNetInc.MaxLength = 13
        Me.txtNetInc.Name = "txtNetInc"
        Me.txtNetInc.NegativeValueEnable = False
        Me.txtNetInc.NotifyCode = Nothing
        Me.txtNetInc.ReadOnly = True
        Me.txtNetInc.RemoveEnter = True
        Me.txtNetInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNetInc.Size = New System.Drawing.Size(131, 21)
        Me.txtNetInc.TabIndex = 59
        Me.txtNetInc.Tag = "inc"
        Me.txtNetInc.TagID = Nothing
        Me.txtNetInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(583, 766)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(30, 13)
        Me.Label85.TabIndex = 5
        Me.Label85.Text = "fld25"
        Me.Label85.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(31, 1006)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(188, 16)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "7. ภาษีที่ชำระไว้เกิน (ถ้า 5. มากกว่า  4.)"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(586, 361)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(24, 13)
        Me.Label68.TabIndex = 5
        Me.Label68.Text = "fld8"
        Me.Label68.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(31, 981)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(209, 16)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "6. ภาษีที่ต้องชำระเพิ่มเติม (ถ้า 4.มากกว่า 5.)"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(583, 742)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(30, 13)
        Me.Label84.TabIndex = 5
        Me.Label84.Text = "fld24"
        Me.Label84.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(31, 952)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(122, 16)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "5. ภาษีเงินได้หัก ณ ที่จ่าย"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(410, 91)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 13)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "fld1"
        Me.Label25.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(31, 925)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(172, 16)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "4. ภาษีคำนวณจากเงินได้สุทธิตาม 3."
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(583, 717)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(30, 13)
        Me.Label83.TabIndex = 5
        Me.Label83.Text = "fld23"
        Me.Label83.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(32, 900)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(126, 16)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "3. เงินได้สุทธิ (1. - 2.)***"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(586, 254)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(24, 13)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "fld7"
        Me.Label67.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(31, 873)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(157, 16)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "2. หัก ค่าใช้จ่าย (ยกมาจาก ข. 6.)"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(381, 695)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(30, 13)
        Me.Label82.TabIndex = 5
        Me.Label82.Text = "fld22"
        Me.Label82.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(32, 849)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(173, 16)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "1. เงินได้พึงประเมิน(ยกมาจาก ก. 8.)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(365, 91)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 13)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "fld0"
        Me.Label24.Visible = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(564, 684)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(30, 13)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "fld21"
        Me.Label81.Visible = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(586, 227)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(24, 13)
        Me.Label66.TabIndex = 5
        Me.Label66.Text = "fld6"
        Me.Label66.Visible = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(381, 667)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(30, 13)
        Me.Label80.TabIndex = 5
        Me.Label80.Text = "fld20"
        Me.Label80.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(481, 159)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(328, 2)
        Me.Label19.TabIndex = 4
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(583, 646)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(30, 13)
        Me.Label79.TabIndex = 5
        Me.Label79.Text = "fld19"
        Me.Label79.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(215, 470)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 13)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = ">65 ปี"
        Me.Label21.Visible = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(583, 622)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(30, 13)
        Me.Label78.TabIndex = 5
        Me.Label78.Text = "fld18"
        Me.Label78.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 159)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(328, 2)
        Me.Label11.TabIndex = 4
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(566, 610)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(30, 13)
        Me.Label77.TabIndex = 5
        Me.Label77.Text = "fld17"
        Me.Label77.Visible = False
        '
        'txtBalanceSpo
        '
        Me.txtBalanceSpo.AutoCovtFormat = True
        Me.txtBalanceSpo.AutoFocus = False
        Me.txtBalanceSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtBalanceSpo.BlockChr = "'"
        Me.txtBalanceSpo.ClearOnDisable = False
        Me.txtBalanceSpo.CustomInputCharSet = ""
        Me.txtBalanceSpo.DBFieldName = Nothing
        Me.txtBalanceSpo.ErrorCode = Nothing
        Me.txtBalanceSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBalanceSpo.InfoText = Nothing
        Me.txtBalanceSpo.Limit = False
        Me.txtBalanceSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalanceSpo.LimitMaxEcode = Nothing
        Me.txtBalanceSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalanceSpo.LimitMinEcode = Nothing
        Me.txtBalanceSpo.Location = New System.Drawing.Point(653, 492)
        Me.txtBalanceSpo.MaxLength = 13
        Me.txtBalanceSpo.Name = "txtBalanceSpo"
        Me.txtBalanceSpo.NegativeValueEnable = False
        Me.txtBalanceSpo.NotifyCode = Nothing
        Me.txtBalanceSpo.ReadOnly = True
        Me.txtBalanceSpo.RemoveEnter = True
        Me.txtBalanceSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBalanceSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtBalanceSpo.TabIndex = 66
        Me.txtBalanceSpo.Tag = "spox"
        Me.txtBalanceSpo.TagID = Nothing
        Me.txtBalanceSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(381, 595)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(30, 13)
        Me.Label76.TabIndex = 5
        Me.Label76.Text = "fld16"
        Me.Label76.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.frmAttach1
        Me.PictureBox1.Location = New System.Drawing.Point(3, 173)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(390, 44)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(602, 568)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(30, 13)
        Me.Label75.TabIndex = 5
        Me.Label75.Text = "fld15"
        Me.Label75.Visible = False
        '
        'txtBalanceInc
        '
        Me.txtBalanceInc.AutoCovtFormat = True
        Me.txtBalanceInc.AutoFocus = False
        Me.txtBalanceInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtBalanceInc.BlockChr = "'"
        Me.txtBalanceInc.ClearOnDisable = False
        Me.txtBalanceInc.CustomInputCharSet = ""
        Me.txtBalanceInc.DBFieldName = Nothing
        Me.txtBalanceInc.ErrorCode = Nothing
        Me.txtBalanceInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBalanceInc.InfoText = Nothing
        Me.txtBalanceInc.Limit = False
        Me.txtBalanceInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalanceInc.LimitMaxEcode = Nothing
        Me.txtBalanceInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalanceInc.LimitMinEcode = Nothing
        Me.txtBalanceInc.Location = New System.Drawing.Point(418, 492)
        Me.txtBalanceInc.MaxLength = 13
        Me.txtBalanceInc.Name = "txtBalanceInc"
        Me.txtBalanceInc.NegativeValueEnable = False
        Me.txtBalanceInc.NotifyCode = Nothing
        Me.txtBalanceInc.ReadOnly = True
        Me.txtBalanceInc.RemoveEnter = True
        Me.txtBalanceInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBalanceInc.Size = New System.Drawing.Size(131, 21)
        Me.txtBalanceInc.TabIndex = 49
        Me.txtBalanceInc.Tag = "inc"
        Me.txtBalanceInc.TagID = Nothing
        Me.txtBalanceInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(583, 542)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(30, 13)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "fld14"
        Me.Label74.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(481, 81)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(328, 2)
        Me.Label18.TabIndex = 4
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.frmAttach2
        Me.PictureBox2.Location = New System.Drawing.Point(5, 520)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(390, 39)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'ckbAver2Spo
        '
        Me.ckbAver2Spo.AutoSize = True
        Me.ckbAver2Spo.AutoUnCheckOnDis = False
        Me.ckbAver2Spo.CodeID = Nothing
        Me.ckbAver2Spo.DBFieldName = Nothing
        Me.ckbAver2Spo.ECodeMax = Nothing
        Me.ckbAver2Spo.ECodeMin = Nothing
        Me.ckbAver2Spo.LimitMax = 0R
        Me.ckbAver2Spo.LimitMin = 0R
        Me.ckbAver2Spo.Location = New System.Drawing.Point(652, 694)
        Me.ckbAver2Spo.Name = "ckbAver2Spo"
        Me.ckbAver2Spo.Size = New System.Drawing.Size(53, 17)
        Me.ckbAver2Spo.TabIndex = 40
        Me.ckbAver2Spo.TagDbl = 0R
        Me.ckbAver2Spo.TagStr = Nothing
        Me.ckbAver2Spo.TagStrII = Nothing
        Me.ckbAver2Spo.Text = "3,500"
        Me.ckbAver2Spo.TipStr = Nothing
        Me.ckbAver2Spo.UseVisualStyleBackColor = True
        '
        'txtTotalASpo
        '
        Me.txtTotalASpo.AutoCovtFormat = True
        Me.txtTotalASpo.AutoFocus = False
        Me.txtTotalASpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalASpo.BlockChr = "'"
        Me.txtTotalASpo.ClearOnDisable = False
        Me.txtTotalASpo.CustomInputCharSet = ""
        Me.txtTotalASpo.DBFieldName = Nothing
        Me.txtTotalASpo.ErrorCode = Nothing
        Me.txtTotalASpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalASpo.InfoText = Nothing
        Me.txtTotalASpo.Limit = False
        Me.txtTotalASpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalASpo.LimitMaxEcode = Nothing
        Me.txtTotalASpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalASpo.LimitMinEcode = Nothing
        Me.txtTotalASpo.Location = New System.Drawing.Point(653, 437)
        Me.txtTotalASpo.MaxLength = 13
        Me.txtTotalASpo.Name = "txtTotalASpo"
        Me.txtTotalASpo.NegativeValueEnable = False
        Me.txtTotalASpo.NotifyCode = Nothing
        Me.txtTotalASpo.ReadOnly = True
        Me.txtTotalASpo.RemoveEnter = True
        Me.txtTotalASpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalASpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTotalASpo.TabIndex = 65
        Me.txtTotalASpo.Tag = "spox"
        Me.txtTotalASpo.TagID = Nothing
        Me.txtTotalASpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ckbAver2Inc
        '
        Me.ckbAver2Inc.AutoSize = True
        Me.ckbAver2Inc.AutoUnCheckOnDis = False
        Me.ckbAver2Inc.CodeID = Nothing
        Me.ckbAver2Inc.DBFieldName = Nothing
        Me.ckbAver2Inc.ECodeMax = Nothing
        Me.ckbAver2Inc.ECodeMin = Nothing
        Me.ckbAver2Inc.LimitMax = 0R
        Me.ckbAver2Inc.LimitMin = 0R
        Me.ckbAver2Inc.Location = New System.Drawing.Point(417, 694)
        Me.ckbAver2Inc.Name = "ckbAver2Inc"
        Me.ckbAver2Inc.Size = New System.Drawing.Size(53, 17)
        Me.ckbAver2Inc.TabIndex = 17
        Me.ckbAver2Inc.TagDbl = 0R
        Me.ckbAver2Inc.TagStr = Nothing
        Me.ckbAver2Inc.TagStrII = Nothing
        Me.ckbAver2Inc.Text = "3,500"
        Me.ckbAver2Inc.TipStr = Nothing
        Me.ckbAver2Inc.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(31, 81)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(328, 2)
        Me.Label9.TabIndex = 4
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckbAverSpo
        '
        Me.ckbAverSpo.AutoSize = True
        Me.ckbAverSpo.AutoUnCheckOnDis = False
        Me.ckbAverSpo.CodeID = Nothing
        Me.ckbAverSpo.DBFieldName = Nothing
        Me.ckbAverSpo.ECodeMax = Nothing
        Me.ckbAverSpo.ECodeMin = Nothing
        Me.ckbAverSpo.Enabled = False
        Me.ckbAverSpo.LimitMax = 0R
        Me.ckbAverSpo.LimitMin = 0R
        Me.ckbAverSpo.Location = New System.Drawing.Point(652, 560)
        Me.ckbAverSpo.Name = "ckbAverSpo"
        Me.ckbAverSpo.Size = New System.Drawing.Size(177, 30)
        Me.ckbAverSpo.TabIndex = 36
        Me.ckbAverSpo.TagDbl = 0R
        Me.ckbAverSpo.TagStr = Nothing
        Me.ckbAverSpo.TagStrII = Nothing
        Me.ckbAverSpo.Text = "เฉลี่ย 12 เดือนสุดท้าย +" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ร้อยละ 10 ของ เงินเดือนถัวเฉลี่ย"
        Me.ckbAverSpo.TipStr = Nothing
        Me.ckbAverSpo.UseVisualStyleBackColor = True
        '
        'txtTotalAInc
        '
        Me.txtTotalAInc.AutoCovtFormat = True
        Me.txtTotalAInc.AutoFocus = False
        Me.txtTotalAInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalAInc.BlockChr = "'"
        Me.txtTotalAInc.ClearOnDisable = False
        Me.txtTotalAInc.CustomInputCharSet = ""
        Me.txtTotalAInc.DBFieldName = Nothing
        Me.txtTotalAInc.ErrorCode = Nothing
        Me.txtTotalAInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalAInc.InfoText = Nothing
        Me.txtTotalAInc.Limit = False
        Me.txtTotalAInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalAInc.LimitMaxEcode = Nothing
        Me.txtTotalAInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalAInc.LimitMinEcode = Nothing
        Me.txtTotalAInc.Location = New System.Drawing.Point(418, 437)
        Me.txtTotalAInc.MaxLength = 13
        Me.txtTotalAInc.Name = "txtTotalAInc"
        Me.txtTotalAInc.NegativeValueEnable = False
        Me.txtTotalAInc.NotifyCode = Nothing
        Me.txtTotalAInc.ReadOnly = True
        Me.txtTotalAInc.RemoveEnter = True
        Me.txtTotalAInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalAInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTotalAInc.TabIndex = 48
        Me.txtTotalAInc.Tag = "inc"
        Me.txtTotalAInc.TagID = Nothing
        Me.txtTotalAInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ckbAverInc
        '
        Me.ckbAverInc.AutoSize = True
        Me.ckbAverInc.AutoUnCheckOnDis = False
        Me.ckbAverInc.CodeID = Nothing
        Me.ckbAverInc.DBFieldName = Nothing
        Me.ckbAverInc.ECodeMax = Nothing
        Me.ckbAverInc.ECodeMin = Nothing
        Me.ckbAverInc.Enabled = False
        Me.ckbAverInc.LimitMax = 0R
        Me.ckbAverInc.LimitMin = 0R
        Me.ckbAverInc.Location = New System.Drawing.Point(417, 560)
        Me.ckbAverInc.Name = "ckbAverInc"
        Me.ckbAverInc.Size = New System.Drawing.Size(177, 30)
        Me.ckbAverInc.TabIndex = 13
        Me.ckbAverInc.TagDbl = 0R
        Me.ckbAverInc.TagStr = Nothing
        Me.ckbAverInc.TagStrII = Nothing
        Me.ckbAverInc.Text = "เฉลี่ย 12 เดือนสุดท้าย +" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ร้อยละ 10 ของ เงินเดือนถัวเฉลี่ย"
        Me.ckbAverInc.TipStr = Nothing
        Me.ckbAverInc.UseVisualStyleBackColor = True
        '
        'txtYEmpyr3Spo
        '
        Me.txtYEmpyr3Spo.AutoFocus = False
        Me.txtYEmpyr3Spo.BlockChr = "'"
        Me.txtYEmpyr3Spo.ClearOnDisable = False
        Me.txtYEmpyr3Spo.CustomInputCharSet = ""
        Me.txtYEmpyr3Spo.DBFieldName = Nothing
        Me.txtYEmpyr3Spo.ErrorCode = Nothing
        Me.txtYEmpyr3Spo.InfoText = Nothing
        Me.txtYEmpyr3Spo.Limit = False
        Me.txtYEmpyr3Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr3Spo.LimitMaxEcode = Nothing
        Me.txtYEmpyr3Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr3Spo.LimitMinEcode = Nothing
        Me.txtYEmpyr3Spo.Location = New System.Drawing.Point(763, 136)
        Me.txtYEmpyr3Spo.MaxLength = 2
        Me.txtYEmpyr3Spo.Name = "txtYEmpyr3Spo"
        Me.txtYEmpyr3Spo.NotifyCode = Nothing
        Me.txtYEmpyr3Spo.RemoveEnter = True
        Me.txtYEmpyr3Spo.Size = New System.Drawing.Size(31, 20)
        Me.txtYEmpyr3Spo.TabIndex = 29
        Me.txtYEmpyr3Spo.Tag = "spo"
        Me.txtYEmpyr3Spo.TagID = Nothing
        Me.txtYEmpyr3Spo.ValueNotZero = False
        '
        'txtTotalExpSpo
        '
        Me.txtTotalExpSpo.AutoCovtFormat = True
        Me.txtTotalExpSpo.AutoFocus = False
        Me.txtTotalExpSpo.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalExpSpo.BlockChr = "'"
        Me.txtTotalExpSpo.ClearOnDisable = False
        Me.txtTotalExpSpo.CustomInputCharSet = ""
        Me.txtTotalExpSpo.DBFieldName = Nothing
        Me.txtTotalExpSpo.ErrorCode = Nothing
        Me.txtTotalExpSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalExpSpo.InfoText = Nothing
        Me.txtTotalExpSpo.Limit = False
        Me.txtTotalExpSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalExpSpo.LimitMaxEcode = Nothing
        Me.txtTotalExpSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalExpSpo.LimitMinEcode = Nothing
        Me.txtTotalExpSpo.Location = New System.Drawing.Point(652, 786)
        Me.txtTotalExpSpo.MaxLength = 13
        Me.txtTotalExpSpo.Name = "txtTotalExpSpo"
        Me.txtTotalExpSpo.NegativeValueEnable = False
        Me.txtTotalExpSpo.NotifyCode = Nothing
        Me.txtTotalExpSpo.ReadOnly = True
        Me.txtTotalExpSpo.RemoveEnter = True
        Me.txtTotalExpSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalExpSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTotalExpSpo.TabIndex = 73
        Me.txtTotalExpSpo.Tag = "spox"
        Me.txtTotalExpSpo.TagID = Nothing
        Me.txtTotalExpSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpAge65Spo
        '
        Me.txtExpAge65Spo.AutoCovtFormat = True
        Me.txtExpAge65Spo.AutoFocus = False
        Me.txtExpAge65Spo.BlockChr = "'"
        Me.txtExpAge65Spo.ClearOnDisable = False
        Me.txtExpAge65Spo.CustomInputCharSet = ""
        Me.txtExpAge65Spo.DBFieldName = Nothing
        Me.txtExpAge65Spo.ErrorCode = Nothing
        Me.txtExpAge65Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExpAge65Spo.InfoText = Nothing
        Me.txtExpAge65Spo.Limit = False
        Me.txtExpAge65Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpAge65Spo.LimitMaxEcode = Nothing
        Me.txtExpAge65Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpAge65Spo.LimitMinEcode = Nothing
        Me.txtExpAge65Spo.Location = New System.Drawing.Point(653, 464)
        Me.txtExpAge65Spo.MaxLength = 13
        Me.txtExpAge65Spo.Name = "txtExpAge65Spo"
        Me.txtExpAge65Spo.NegativeValueEnable = False
        Me.txtExpAge65Spo.NotifyCode = Nothing
        Me.txtExpAge65Spo.ReadOnly = True
        Me.txtExpAge65Spo.RemoveEnter = True
        Me.txtExpAge65Spo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExpAge65Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtExpAge65Spo.TabIndex = 34
        Me.txtExpAge65Spo.Tag = "spox"
        Me.txtExpAge65Spo.TagID = Nothing
        Me.txtExpAge65Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalExpInc
        '
        Me.txtTotalExpInc.AutoCovtFormat = True
        Me.txtTotalExpInc.AutoFocus = False
        Me.txtTotalExpInc.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalExpInc.BlockChr = "'"
        Me.txtTotalExpInc.ClearOnDisable = False
        Me.txtTotalExpInc.CustomInputCharSet = ""
        Me.txtTotalExpInc.DBFieldName = Nothing
        Me.txtTotalExpInc.ErrorCode = Nothing
        Me.txtTotalExpInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalExpInc.InfoText = Nothing
        Me.txtTotalExpInc.Limit = False
        Me.txtTotalExpInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalExpInc.LimitMaxEcode = Nothing
        Me.txtTotalExpInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalExpInc.LimitMinEcode = Nothing
        Me.txtTotalExpInc.Location = New System.Drawing.Point(417, 786)
        Me.txtTotalExpInc.MaxLength = 13
        Me.txtTotalExpInc.Name = "txtTotalExpInc"
        Me.txtTotalExpInc.NegativeValueEnable = False
        Me.txtTotalExpInc.NotifyCode = Nothing
        Me.txtTotalExpInc.ReadOnly = True
        Me.txtTotalExpInc.RemoveEnter = True
        Me.txtTotalExpInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalExpInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTotalExpInc.TabIndex = 56
        Me.txtTotalExpInc.Tag = "inc"
        Me.txtTotalExpInc.TagID = Nothing
        Me.txtTotalExpInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYEmpyr3Inc
        '
        Me.txtYEmpyr3Inc.AutoFocus = False
        Me.txtYEmpyr3Inc.BlockChr = "'"
        Me.txtYEmpyr3Inc.ClearOnDisable = False
        Me.txtYEmpyr3Inc.CustomInputCharSet = ""
        Me.txtYEmpyr3Inc.DBFieldName = Nothing
        Me.txtYEmpyr3Inc.ErrorCode = Nothing
        Me.txtYEmpyr3Inc.InfoText = Nothing
        Me.txtYEmpyr3Inc.Limit = False
        Me.txtYEmpyr3Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr3Inc.LimitMaxEcode = Nothing
        Me.txtYEmpyr3Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYEmpyr3Inc.LimitMinEcode = Nothing
        Me.txtYEmpyr3Inc.Location = New System.Drawing.Point(313, 136)
        Me.txtYEmpyr3Inc.MaxLength = 2
        Me.txtYEmpyr3Inc.Name = "txtYEmpyr3Inc"
        Me.txtYEmpyr3Inc.NotifyCode = Nothing
        Me.txtYEmpyr3Inc.RemoveEnter = True
        Me.txtYEmpyr3Inc.Size = New System.Drawing.Size(31, 20)
        Me.txtYEmpyr3Inc.TabIndex = 6
        Me.txtYEmpyr3Inc.Tag = "inc"
        Me.txtYEmpyr3Inc.TagID = Nothing
        Me.txtYEmpyr3Inc.ValueNotZero = False
        '
        'txtExp2Spo
        '
        Me.txtExp2Spo.AutoCovtFormat = True
        Me.txtExp2Spo.AutoFocus = False
        Me.txtExp2Spo.BackColor = System.Drawing.SystemColors.Control
        Me.txtExp2Spo.BlockChr = "'"
        Me.txtExp2Spo.ClearOnDisable = False
        Me.txtExp2Spo.CustomInputCharSet = ""
        Me.txtExp2Spo.DBFieldName = Nothing
        Me.txtExp2Spo.ErrorCode = Nothing
        Me.txtExp2Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExp2Spo.InfoText = Nothing
        Me.txtExp2Spo.Limit = False
        Me.txtExp2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp2Spo.LimitMaxEcode = Nothing
        Me.txtExp2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp2Spo.LimitMinEcode = Nothing
        Me.txtExp2Spo.Location = New System.Drawing.Point(652, 761)
        Me.txtExp2Spo.MaxLength = 13
        Me.txtExp2Spo.Name = "txtExp2Spo"
        Me.txtExp2Spo.NegativeValueEnable = False
        Me.txtExp2Spo.NotifyCode = Nothing
        Me.txtExp2Spo.ReadOnly = True
        Me.txtExp2Spo.RemoveEnter = True
        Me.txtExp2Spo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp2Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtExp2Spo.TabIndex = 72
        Me.txtExp2Spo.Tag = "spox"
        Me.txtExp2Spo.TagID = Nothing
        Me.txtExp2Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpAge65Inc
        '
        Me.txtExpAge65Inc.AutoCovtFormat = True
        Me.txtExpAge65Inc.AutoFocus = False
        Me.txtExpAge65Inc.BlockChr = "'"
        Me.txtExpAge65Inc.ClearOnDisable = False
        Me.txtExpAge65Inc.CustomInputCharSet = ""
        Me.txtExpAge65Inc.DBFieldName = Nothing
        Me.txtExpAge65Inc.ErrorCode = Nothing
        Me.txtExpAge65Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExpAge65Inc.InfoText = Nothing
        Me.txtExpAge65Inc.Limit = False
        Me.txtExpAge65Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpAge65Inc.LimitMaxEcode = Nothing
        Me.txtExpAge65Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpAge65Inc.LimitMinEcode = Nothing
        Me.txtExpAge65Inc.Location = New System.Drawing.Point(418, 464)
        Me.txtExpAge65Inc.MaxLength = 13
        Me.txtExpAge65Inc.Name = "txtExpAge65Inc"
        Me.txtExpAge65Inc.NegativeValueEnable = False
        Me.txtExpAge65Inc.NotifyCode = Nothing
        Me.txtExpAge65Inc.ReadOnly = True
        Me.txtExpAge65Inc.RemoveEnter = True
        Me.txtExpAge65Inc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExpAge65Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtExpAge65Inc.TabIndex = 11
        Me.txtExpAge65Inc.Tag = "inc"
        Me.txtExpAge65Inc.TagID = Nothing
        Me.txtExpAge65Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp2Inc
        '
        Me.txtExp2Inc.AutoCovtFormat = True
        Me.txtExp2Inc.AutoFocus = False
        Me.txtExp2Inc.BackColor = System.Drawing.SystemColors.Control
        Me.txtExp2Inc.BlockChr = "'"
        Me.txtExp2Inc.ClearOnDisable = False
        Me.txtExp2Inc.CustomInputCharSet = ""
        Me.txtExp2Inc.DBFieldName = Nothing
        Me.txtExp2Inc.ErrorCode = Nothing
        Me.txtExp2Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExp2Inc.InfoText = Nothing
        Me.txtExp2Inc.Limit = False
        Me.txtExp2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp2Inc.LimitMaxEcode = Nothing
        Me.txtExp2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp2Inc.LimitMinEcode = Nothing
        Me.txtExp2Inc.Location = New System.Drawing.Point(417, 761)
        Me.txtExp2Inc.MaxLength = 13
        Me.txtExp2Inc.Name = "txtExp2Inc"
        Me.txtExp2Inc.NegativeValueEnable = False
        Me.txtExp2Inc.NotifyCode = Nothing
        Me.txtExp2Inc.ReadOnly = True
        Me.txtExp2Inc.RemoveEnter = True
        Me.txtExp2Inc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExp2Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtExp2Inc.TabIndex = 55
    End Sub
End Class
