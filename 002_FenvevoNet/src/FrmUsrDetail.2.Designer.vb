Partial Class FrmUsrDetail
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.IControlNaviUnder1 = New Fenvevo.Net.iControlNaviUnder()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnUnlock = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelInc1 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPinInc = New Material.Design.iTextNumber()
        Me.txtNameInc = New Material.Design.iText()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSNameInc = New Material.Design.iText()
        Me.txtMNameInc = New Material.Design.iText()
        Me.txtDateInc = New Material.Design.iTextDate()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PanelInc3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ChkBoxSend2 = New Material.Design.iChkBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ChkBoxSend1 = New Material.Design.iChkBox()
        Me.PanelSpo1 = New System.Windows.Forms.Panel()
        Me.txtTitleSpo = New Material.Design.iText()
        Me.txtDateSpo = New Material.Design.iTextDate()
        Me.GAlien = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboNation = New Material.Design.iComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtPassPort = New Material.Design.iText()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPinSpo = New Material.Design.iTextNumber()
        Me.txtNameSpo = New Material.Design.iText()
        Me.txtSNameSpo = New Material.Design.iText()
        Me.txtMNameSpo = New Material.Design.iText()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkBoxAlien = New Material.Design.iChkBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelSpo2 = New System.Windows.Forms.Panel()
        Me.ChkBoxInSubSpo4 = New Material.Design.iChkBox()
        Me.ChkBoxInSubSpo3 = New Material.Design.iChkBox()
        Me.ChkBoxInSubSpo5 = New Material.Design.iChkBox()
        Me.ChkBoxInSubSpo2 = New Material.Design.iChkBox()
        Me.ChkBoxIncmSpo1 = New Material.Design.iChkBox()
        Me.ChkBoxInSubSpo1 = New Material.Design.iChkBox()
        Me.ChkBoxIncmSpo2 = New Material.Design.iChkBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ChkBoxIncmSpo4 = New Material.Design.iChkBox()
        Me.ChkBoxIncmSpo3 = New Material.Design.iChkBox()
        Me.PanelSpo3 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ChkBoxStatSpo4 = New Material.Design.iChkBox()
        Me.ChkBoxStatSpo3 = New Material.Design.iChkBox()
        Me.ChkBoxStatSpo2 = New Material.Design.iChkBox()
        Me.ChkBoxStatSpo1 = New Material.Design.iChkBox()
        Me.PanelInc2 = New System.Windows.Forms.Panel()
        Me.PanelStatus1 = New System.Windows.Forms.Panel()
        Me.ChkBoxSubStatInc3 = New Material.Design.iChkBox()
        Me.ChkBoxSubStatInc2 = New Material.Design.iChkBox()
        Me.ChkBoxSubStatInc1 = New Material.Design.iChkBox()
        Me.ChkBoxStatInc1 = New Material.Design.iChkBox()
        Me.ChkBoxStatInc2 = New Material.Design.iChkBox()
        Me.ChkBoxStatInc3 = New Material.Design.iChkBox()
        Me.PanelStatus2 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ChkBoxStatInc4 = New Material.Design.iChkBox()
        Me.ChkBoxStatInc5 = New Material.Design.iChkBox()
        Me.ChkBoxStatInc6 = New Material.Design.iChkBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        Me.PanelInc1.SuspendLayout()
        Me.PanelInc3.SuspendLayout()
        Me.PanelSpo1.SuspendLayout()
        Me.GAlien.SuspendLayout()
        Me.PanelSpo2.SuspendLayout()
        Me.PanelSpo3.SuspendLayout()
        Me.PanelInc2.SuspendLayout()
        Me.PanelStatus1.SuspendLayout()
        Me.PanelStatus2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.IControlNaviUnder1)
        Me.MainPanel.Controls.Add(Me.Button3)
        Me.MainPanel.Controls.Add(Me.btnUnlock)
        Me.MainPanel.Controls.Add(Me.Button2)
        Me.MainPanel.Controls.Add(Me.Button1)
        Me.MainPanel.Controls.Add(Me.Label5)
        Me.MainPanel.Controls.Add(Me.PanelInc1)
        Me.MainPanel.Controls.Add(Me.PanelInc3)
        Me.MainPanel.Controls.Add(Me.PanelSpo1)
        Me.MainPanel.Controls.Add(Me.PanelSpo2)
        Me.MainPanel.Controls.Add(Me.PanelSpo3)
        Me.MainPanel.Controls.Add(Me.PanelInc2)
        Me.MainPanel.Location = New System.Drawing.Point(12, 12)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(745, 609)
        Me.MainPanel.TabIndex = 1
        '
        'IControlNaviUnder1
        '
        Me.IControlNaviUnder1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.IControlNaviUnder1.ButtonReset = True
        Me.IControlNaviUnder1.ClearAlertID = "W0010"
        Me.IControlNaviUnder1.Location = New System.Drawing.Point(-87, 567)
        Me.IControlNaviUnder1.Name = "IControlNaviUnder1"
        Me.IControlNaviUnder1.NextPage = "FrmSelect_Income"
        Me.IControlNaviUnder1.Size = New System.Drawing.Size(898, 36)
        Me.IControlNaviUnder1.TabIndex = 6
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(335, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 21)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "ClearAllObj"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'btnUnlock
        '
        Me.btnUnlock.Location = New System.Drawing.Point(416, 0)
        Me.btnUnlock.Name = "btnUnlock"
        Me.btnUnlock.Size = New System.Drawing.Size(103, 21)
        Me.btnUnlock.TabIndex = 4
        Me.btnUnlock.Text = "Unlock 4SQA"
        Me.btnUnlock.UseVisualStyleBackColor = True
        Me.btnUnlock.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(525, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 21)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Insert"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(606, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 21)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "&View Flag"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(45, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ข้อมูลผู้ยื่นแบบแสดงรายการ"
        '
        'PanelInc1
        '
        Me.PanelInc1.BackColor = System.Drawing.Color.Transparent
        Me.PanelInc1.Controls.Add(Me.Label19)
        Me.PanelInc1.Controls.Add(Me.Label17)
        Me.PanelInc1.Controls.Add(Me.Label16)
        Me.PanelInc1.Controls.Add(Me.txtPinInc)
        Me.PanelInc1.Controls.Add(Me.txtNameInc)
        Me.PanelInc1.Controls.Add(Me.Label34)
        Me.PanelInc1.Controls.Add(Me.Label12)
        Me.PanelInc1.Controls.Add(Me.txtSNameInc)
        Me.PanelInc1.Controls.Add(Me.txtMNameInc)
        Me.PanelInc1.Controls.Add(Me.txtDateInc)
        Me.PanelInc1.Controls.Add(Me.Label20)
        Me.PanelInc1.Controls.Add(Me.Label21)
        Me.PanelInc1.Controls.Add(Me.Label22)
        Me.PanelInc1.Controls.Add(Me.Label39)
        Me.PanelInc1.Controls.Add(Me.Label23)
        Me.PanelInc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelInc1.Location = New System.Drawing.Point(50, 30)
        Me.PanelInc1.Name = "PanelInc1"
        Me.PanelInc1.Size = New System.Drawing.Size(305, 170)
        Me.PanelInc1.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(75, 22)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "ผู้มีเงินได้"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(303, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 176)
        Me.Label17.TabIndex = 0
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(0, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 166)
        Me.Label16.TabIndex = 0
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPinInc
        '
        Me.txtPinInc.AutoFocus = False
        Me.txtPinInc.BlockChr = "'"
        Me.txtPinInc.ClearOnDisable = True
        Me.txtPinInc.CustomInputCharSet = ""
        Me.txtPinInc.DBFieldName = "fp1_Pin"
        Me.txtPinInc.ErrorCode = "E0021"
        Me.txtPinInc.InfoText = """ของผู้มีเงินได้"" "
        Me.txtPinInc.Limit = False
        Me.txtPinInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinInc.LimitMaxEcode = Nothing
        Me.txtPinInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinInc.LimitMinEcode = Nothing
        Me.txtPinInc.Location = New System.Drawing.Point(164, 26)
        Me.txtPinInc.MaxLength = 13
        Me.txtPinInc.Name = "txtPinInc"
        Me.txtPinInc.NotifyCode = Nothing
        Me.txtPinInc.RemoveEnter = True
        Me.txtPinInc.Size = New System.Drawing.Size(111, 22)
        Me.txtPinInc.TabIndex = 1
        Me.txtPinInc.Tag = "Fix"
        Me.txtPinInc.TagID = Nothing
        Me.txtPinInc.ValueNotZero = False
        '
        'txtNameInc
        '
        Me.txtNameInc.AutoFocus = False
        Me.txtNameInc.BlockChr = "'"
        Me.txtNameInc.ClearOnDisable = True
        Me.txtNameInc.DBFieldName = "fp1_Name"
        Me.txtNameInc.ErrorCode = "E0034"
        Me.txtNameInc.InfoText = Nothing
        Me.txtNameInc.Limit = False
        Me.txtNameInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameInc.LimitMaxEcode = Nothing
        Me.txtNameInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameInc.LimitMinEcode = Nothing
        Me.txtNameInc.Location = New System.Drawing.Point(53, 54)
        Me.txtNameInc.MaxLength = 100
        Me.txtNameInc.Name = "txtNameInc"
        Me.txtNameInc.NotifyCode = Nothing
        Me.txtNameInc.RemoveEnter = True
        Me.txtNameInc.Size = New System.Drawing.Size(222, 22)
        Me.txtNameInc.TabIndex = 2
        Me.txtNameInc.Tag = "Fix"
        Me.txtNameInc.TagID = Nothing
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label34.Location = New System.Drawing.Point(2, 168)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(305, 2)
        Me.Label34.TabIndex = 0
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(305, 2)
        Me.Label12.TabIndex = 0
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSNameInc
        '
        Me.txtSNameInc.AutoFocus = False
        Me.txtSNameInc.BlockChr = "'"
        Me.txtSNameInc.ClearOnDisable = True
        Me.txtSNameInc.DBFieldName = "fp1_Sname"
        Me.txtSNameInc.ErrorCode = "E0033"
        Me.txtSNameInc.InfoText = Nothing
        Me.txtSNameInc.Limit = False
        Me.txtSNameInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSNameInc.LimitMaxEcode = Nothing
        Me.txtSNameInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSNameInc.LimitMinEcode = Nothing
        Me.txtSNameInc.Location = New System.Drawing.Point(78, 110)
        Me.txtSNameInc.MaxLength = 80
        Me.txtSNameInc.Name = "txtSNameInc"
        Me.txtSNameInc.NotifyCode = Nothing
        Me.txtSNameInc.RemoveEnter = True
        Me.txtSNameInc.Size = New System.Drawing.Size(197, 22)
        Me.txtSNameInc.TabIndex = 4
        Me.txtSNameInc.Tag = "IncName"
        Me.txtSNameInc.TagID = Nothing
        '
        'txtMNameInc
        '
        Me.txtMNameInc.AutoFocus = False
        Me.txtMNameInc.BlockChr = "'"
        Me.txtMNameInc.ClearOnDisable = True
        Me.txtMNameInc.DBFieldName = "fp1_Mname"
        Me.txtMNameInc.ErrorCode = Nothing
        Me.txtMNameInc.InfoText = Nothing
        Me.txtMNameInc.Limit = False
        Me.txtMNameInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMNameInc.LimitMaxEcode = Nothing
        Me.txtMNameInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMNameInc.LimitMinEcode = Nothing
        Me.txtMNameInc.Location = New System.Drawing.Point(78, 82)
        Me.txtMNameInc.MaxLength = 25
        Me.txtMNameInc.Name = "txtMNameInc"
        Me.txtMNameInc.NotifyCode = Nothing
        Me.txtMNameInc.RemoveEnter = True
        Me.txtMNameInc.Size = New System.Drawing.Size(197, 22)
        Me.txtMNameInc.TabIndex = 3
        Me.txtMNameInc.Tag = "IncName"
        Me.txtMNameInc.TagID = Nothing
        '
        'txtDateInc
        '
        Me.txtDateInc.AutoFocus = False
        Me.txtDateInc.BlockChr = "'"
        Me.txtDateInc.ClearOnDisable = True
        Me.txtDateInc.CustomInputCharSet = ""
        Me.txtDateInc.DBFieldName = "fp1_BirthDate"
        Me.txtDateInc.ErrorCode = "E0023"
        Me.txtDateInc.InfoText = Nothing
        Me.txtDateInc.Limit = False
        Me.txtDateInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDateInc.LimitMaxEcode = Nothing
        Me.txtDateInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDateInc.LimitMinEcode = Nothing
        Me.txtDateInc.Location = New System.Drawing.Point(99, 138)
        Me.txtDateInc.MaxLength = 8
        Me.txtDateInc.Name = "txtDateInc"
        Me.txtDateInc.NotifyCode = Nothing
        Me.txtDateInc.RemoveEnter = True
        Me.txtDateInc.Size = New System.Drawing.Size(74, 22)
        Me.txtDateInc.TabIndex = 5
        Me.txtDateInc.Tag = "Birthday"
        Me.txtDateInc.TagID = Nothing
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(26, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(132, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "เลขประจำตัวผู้เสียภาษีอากร"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(26, 141)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "วันเดือนปีเกิด"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.Location = New System.Drawing.Point(26, 57)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(21, 16)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "ชื่อ"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.Location = New System.Drawing.Point(26, 113)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 16)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "ชื่อสกุล"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.Location = New System.Drawing.Point(26, 85)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "ชื่อกลาง"
        '
        'PanelInc3
        '
        Me.PanelInc3.Controls.Add(Me.Label15)
        Me.PanelInc3.Controls.Add(Me.Label41)
        Me.PanelInc3.Controls.Add(Me.Label31)
        Me.PanelInc3.Controls.Add(Me.ChkBoxSend2)
        Me.PanelInc3.Controls.Add(Me.Label38)
        Me.PanelInc3.Controls.Add(Me.Label35)
        Me.PanelInc3.Controls.Add(Me.ChkBoxSend1)
        Me.PanelInc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelInc3.Location = New System.Drawing.Point(50, 206)
        Me.PanelInc3.Name = "PanelInc3"
        Me.PanelInc3.Size = New System.Drawing.Size(305, 30)
        Me.PanelInc3.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(303, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 75)
        Me.Label15.TabIndex = 0
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label41.Location = New System.Drawing.Point(0, -4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(2, 151)
        Me.Label41.TabIndex = 0
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(0, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(139, 31)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "สถานะการยื่นแบบ"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkBoxSend2
        '
        Me.ChkBoxSend2.AutoSize = True
        Me.ChkBoxSend2.AutoUnCheckOnDis = True
        Me.ChkBoxSend2.CodeID = Nothing
        Me.ChkBoxSend2.DBFieldName = Nothing
        Me.ChkBoxSend2.ECodeMax = Nothing
        Me.ChkBoxSend2.ECodeMin = Nothing
        Me.ChkBoxSend2.LimitMax = 0R
        Me.ChkBoxSend2.LimitMin = 0R
        Me.ChkBoxSend2.Location = New System.Drawing.Point(214, 5)
        Me.ChkBoxSend2.Name = "ChkBoxSend2"
        Me.ChkBoxSend2.Size = New System.Drawing.Size(75, 20)
        Me.ChkBoxSend2.TabIndex = 1
        Me.ChkBoxSend2.TagDbl = 2.0R
        Me.ChkBoxSend2.TagStr = "SendType"
        Me.ChkBoxSend2.TagStrII = Nothing
        Me.ChkBoxSend2.Text = "ยื่นเพิ่มเติม"
        Me.ChkBoxSend2.TipStr = Nothing
        Me.ChkBoxSend2.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.Location = New System.Drawing.Point(0, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(309, 2)
        Me.Label38.TabIndex = 0
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label35.Location = New System.Drawing.Point(130, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(500, 2)
        Me.Label35.TabIndex = 0
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkBoxSend1
        '
        Me.ChkBoxSend1.AutoSize = True
        Me.ChkBoxSend1.AutoUnCheckOnDis = True
        Me.ChkBoxSend1.CodeID = Nothing
        Me.ChkBoxSend1.DBFieldName = Nothing
        Me.ChkBoxSend1.ECodeMax = Nothing
        Me.ChkBoxSend1.ECodeMin = Nothing
        Me.ChkBoxSend1.LimitMax = 0R
        Me.ChkBoxSend1.LimitMin = 0R
        Me.ChkBoxSend1.Location = New System.Drawing.Point(148, 5)
        Me.ChkBoxSend1.Name = "ChkBoxSend1"
        Me.ChkBoxSend1.Size = New System.Drawing.Size(60, 20)
        Me.ChkBoxSend1.TabIndex = 1
        Me.ChkBoxSend1.TagDbl = 1.0R
        Me.ChkBoxSend1.TagStr = "SendType"
        Me.ChkBoxSend1.TagStrII = Nothing
        Me.ChkBoxSend1.Text = "ยื่นปกติ"
        Me.ChkBoxSend1.TipStr = Nothing
        Me.ChkBoxSend1.UseVisualStyleBackColor = True
        '
        'PanelSpo1
        '
        Me.PanelSpo1.BackColor = System.Drawing.Color.Transparent
        Me.PanelSpo1.Controls.Add(Me.txtTitleSpo)
        Me.PanelSpo1.Controls.Add(Me.txtDateSpo)
        Me.PanelSpo1.Controls.Add(Me.GAlien)
        Me.PanelSpo1.Controls.Add(Me.Label14)
        Me.PanelSpo1.Controls.Add(Me.Label4)
        Me.PanelSpo1.Controls.Add(Me.Label8)
        Me.PanelSpo1.Controls.Add(Me.Label33)
        Me.PanelSpo1.Controls.Add(Me.Label7)
        Me.PanelSpo1.Controls.Add(Me.Label6)
        Me.PanelSpo1.Controls.Add(Me.txtPinSpo)
        Me.PanelSpo1.Controls.Add(Me.txtNameSpo)
        Me.PanelSpo1.Controls.Add(Me.txtSNameSpo)
        Me.PanelSpo1.Controls.Add(Me.txtMNameSpo)
        Me.PanelSpo1.Controls.Add(Me.Label1)
        Me.PanelSpo1.Controls.Add(Me.ChkBoxAlien)
        Me.PanelSpo1.Controls.Add(Me.Label45)
        Me.PanelSpo1.Controls.Add(Me.Label2)
        Me.PanelSpo1.Controls.Add(Me.Label40)
        Me.PanelSpo1.Controls.Add(Me.Label3)
        Me.PanelSpo1.Enabled = False
        Me.PanelSpo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelSpo1.Location = New System.Drawing.Point(50, 241)
        Me.PanelSpo1.Name = "PanelSpo1"
        Me.PanelSpo1.Size = New System.Drawing.Size(305, 264)
        Me.PanelSpo1.TabIndex = 1
        '
        'txtTitleSpo
        '
        Me.txtTitleSpo.AutoFocus = False
        Me.txtTitleSpo.BlockChr = "'"
        Me.txtTitleSpo.ClearOnDisable = True
        Me.txtTitleSpo.DBFieldName = "fp1_SpoTitle"
        Me.txtTitleSpo.ErrorCode = "E0016"
        Me.txtTitleSpo.InfoText = Nothing
        Me.txtTitleSpo.Limit = False
        Me.txtTitleSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTitleSpo.LimitMaxEcode = Nothing
        Me.txtTitleSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTitleSpo.LimitMinEcode = Nothing
        Me.txtTitleSpo.Location = New System.Drawing.Point(99, 54)
        Me.txtTitleSpo.MaxLength = 25
        Me.txtTitleSpo.Name = "txtTitleSpo"
        Me.txtTitleSpo.NotifyCode = Nothing
        Me.txtTitleSpo.RemoveEnter = True
        Me.txtTitleSpo.Size = New System.Drawing.Size(176, 22)
        Me.txtTitleSpo.TabIndex = 2
        Me.txtTitleSpo.Tag = "SpoName"
        Me.txtTitleSpo.TagID = Nothing
        '
        'txtDateSpo
        '
        Me.txtDateSpo.AutoFocus = False
        Me.txtDateSpo.BlockChr = "'"
        Me.txtDateSpo.ClearOnDisable = True
        Me.txtDateSpo.CustomInputCharSet = ""
        Me.txtDateSpo.DBFieldName = "fp1_SpoBirthdate"
        Me.txtDateSpo.ErrorCode = "E0015"
        Me.txtDateSpo.InfoText = Nothing
        Me.txtDateSpo.Limit = False
        Me.txtDateSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDateSpo.LimitMaxEcode = Nothing
        Me.txtDateSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDateSpo.LimitMinEcode = Nothing
        Me.txtDateSpo.Location = New System.Drawing.Point(99, 167)
        Me.txtDateSpo.MaxLength = 8
        Me.txtDateSpo.Name = "txtDateSpo"
        Me.txtDateSpo.NotifyCode = Nothing
        Me.txtDateSpo.RemoveEnter = True
        Me.txtDateSpo.Size = New System.Drawing.Size(74, 22)
        Me.txtDateSpo.TabIndex = 6
        Me.txtDateSpo.Tag = "Birthday"
        Me.txtDateSpo.TagID = Nothing
        '
        'GAlien
        '
        Me.GAlien.Controls.Add(Me.Label24)
        Me.GAlien.Controls.Add(Me.ComboNation)
        Me.GAlien.Controls.Add(Me.Label26)
        Me.GAlien.Controls.Add(Me.Label25)
        Me.GAlien.Controls.Add(Me.txtPassPort)
        Me.GAlien.Enabled = False
        Me.GAlien.Location = New System.Drawing.Point(22, 184)
        Me.GAlien.Name = "GAlien"
        Me.GAlien.Size = New System.Drawing.Size(267, 75)
        Me.GAlien.TabIndex = 5
        Me.GAlien.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.Location = New System.Drawing.Point(4, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(43, 16)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "สัญชาติ"
        '
        'ComboNation
        '
        Me.ComboNation.DBFieldName = ""
        Me.ComboNation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboNation.FormattingEnabled = True
        Me.ComboNation.InputChrSet = "0123456789."
        Me.ComboNation.InputNumOnly = False
        Me.ComboNation.LengthSize = 3
        Me.ComboNation.Location = New System.Drawing.Point(55, 14)
        Me.ComboNation.MaxValueFix = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ComboNation.Name = "ComboNation"
        Me.ComboNation.Size = New System.Drawing.Size(198, 24)
        Me.ComboNation.TabIndex = 7
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.Location = New System.Drawing.Point(10, 58)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(103, 15)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "/ ใบสำคัญคนต่างด้าว"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.Location = New System.Drawing.Point(4, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(105, 16)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "เลขที่หนังสือเดินทาง "
        '
        'txtPassPort
        '
        Me.txtPassPort.AutoFocus = False
        Me.txtPassPort.BlockChr = "'"
        Me.txtPassPort.ClearOnDisable = True
        Me.txtPassPort.DBFieldName = "fp1_SpoPassNo"
        Me.txtPassPort.ErrorCode = Nothing
        Me.txtPassPort.InfoText = Nothing
        Me.txtPassPort.Limit = False
        Me.txtPassPort.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPassPort.LimitMaxEcode = Nothing
        Me.txtPassPort.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPassPort.LimitMinEcode = Nothing
        Me.txtPassPort.Location = New System.Drawing.Point(115, 45)
        Me.txtPassPort.MaxLength = 20
        Me.txtPassPort.Name = "txtPassPort"
        Me.txtPassPort.NotifyCode = Nothing
        Me.txtPassPort.RemoveEnter = True
        Me.txtPassPort.Size = New System.Drawing.Size(137, 22)
        Me.txtPassPort.TabIndex = 8
        Me.txtPassPort.TagID = Nothing
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(303, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 350)
        Me.Label14.TabIndex = 0
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 170)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "วันเดือนปีเกิด"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(2, 350)
        Me.Label8.TabIndex = 0
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label33.Location = New System.Drawing.Point(0, 262)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(305, 2)
        Me.Label33.TabIndex = 0
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(305, 2)
        Me.Label7.TabIndex = 0
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 22)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "คู่สมรส"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPinSpo
        '
        Me.txtPinSpo.AutoFocus = False
        Me.txtPinSpo.BlockChr = "'"
        Me.txtPinSpo.ClearOnDisable = True
        Me.txtPinSpo.CustomInputCharSet = ""
        Me.txtPinSpo.DBFieldName = "fp1_SpoPin"
        Me.txtPinSpo.ErrorCode = "E0013"
        Me.txtPinSpo.InfoText = Nothing
        Me.txtPinSpo.Limit = False
        Me.txtPinSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinSpo.LimitMaxEcode = Nothing
        Me.txtPinSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinSpo.LimitMinEcode = Nothing
        Me.txtPinSpo.Location = New System.Drawing.Point(164, 26)
        Me.txtPinSpo.MaxLength = 13
        Me.txtPinSpo.Name = "txtPinSpo"
        Me.txtPinSpo.NotifyCode = Nothing
        Me.txtPinSpo.RemoveEnter = True
        Me.txtPinSpo.Size = New System.Drawing.Size(111, 22)
        Me.txtPinSpo.TabIndex = 1
        Me.txtPinSpo.TagID = Nothing
        Me.txtPinSpo.ValueNotZero = False
        '
        'txtNameSpo
        '
        Me.txtNameSpo.AutoFocus = False
        Me.txtNameSpo.BlockChr = "'"
        Me.txtNameSpo.ClearOnDisable = True
        Me.txtNameSpo.DBFieldName = "fp1_SpoName"
        Me.txtNameSpo.ErrorCode = "E0017"
        Me.txtNameSpo.InfoText = Nothing
        Me.txtNameSpo.Limit = False
        Me.txtNameSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameSpo.LimitMaxEcode = Nothing
        Me.txtNameSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNameSpo.LimitMinEcode = Nothing
        Me.txtNameSpo.Location = New System.Drawing.Point(53, 82)
        Me.txtNameSpo.MaxLength = 25
        Me.txtNameSpo.Name = "txtNameSpo"
        Me.txtNameSpo.NotifyCode = Nothing
        Me.txtNameSpo.RemoveEnter = True
        Me.txtNameSpo.Size = New System.Drawing.Size(222, 22)
        Me.txtNameSpo.TabIndex = 3
        Me.txtNameSpo.Tag = "SpoName"
        Me.txtNameSpo.TagID = Nothing
        '
        'txtSNameSpo
        '
        Me.txtSNameSpo.AutoFocus = False
        Me.txtSNameSpo.BlockChr = "'"
        Me.txtSNameSpo.ClearOnDisable = True
        Me.txtSNameSpo.DBFieldName = "fp1_SpoSname"
        Me.txtSNameSpo.ErrorCode = "E0018"
        Me.txtSNameSpo.InfoText = Nothing
        Me.txtSNameSpo.Limit = False
        Me.txtSNameSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSNameSpo.LimitMaxEcode = Nothing
        Me.txtSNameSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSNameSpo.LimitMinEcode = Nothing
        Me.txtSNameSpo.Location = New System.Drawing.Point(78, 138)
        Me.txtSNameSpo.MaxLength = 25
        Me.txtSNameSpo.Name = "txtSNameSpo"
        Me.txtSNameSpo.NotifyCode = Nothing
        Me.txtSNameSpo.RemoveEnter = True
        Me.txtSNameSpo.Size = New System.Drawing.Size(197, 22)
        Me.txtSNameSpo.TabIndex = 5
        Me.txtSNameSpo.Tag = "SpoName"
        Me.txtSNameSpo.TagID = Nothing
        '
        'txtMNameSpo
        '
        Me.txtMNameSpo.AutoFocus = False
        Me.txtMNameSpo.BlockChr = "'"
        Me.txtMNameSpo.ClearOnDisable = True
        Me.txtMNameSpo.DBFieldName = "fp1_SpoMname"
        Me.txtMNameSpo.ErrorCode = Nothing
        Me.txtMNameSpo.InfoText = Nothing
        Me.txtMNameSpo.Limit = False
        Me.txtMNameSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMNameSpo.LimitMaxEcode = Nothing
        Me.txtMNameSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMNameSpo.LimitMinEcode = Nothing
        Me.txtMNameSpo.Location = New System.Drawing.Point(78, 110)
        Me.txtMNameSpo.MaxLength = 25
        Me.txtMNameSpo.Name = "txtMNameSpo"
        Me.txtMNameSpo.NotifyCode = Nothing
        Me.txtMNameSpo.RemoveEnter = True
        Me.txtMNameSpo.Size = New System.Drawing.Size(197, 22)
        Me.txtMNameSpo.TabIndex = 4
        Me.txtMNameSpo.Tag = "SpoName"
        Me.txtMNameSpo.TagID = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "เลขประจำตัวผู้เสียภาษีอากร"
        '
        'ChkBoxAlien
        '
        Me.ChkBoxAlien.AutoSize = True
        Me.ChkBoxAlien.AutoUnCheckOnDis = True
        Me.ChkBoxAlien.CodeID = Nothing
        Me.ChkBoxAlien.DBFieldName = Nothing
        Me.ChkBoxAlien.ECodeMax = Nothing
        Me.ChkBoxAlien.ECodeMin = Nothing
        Me.ChkBoxAlien.Enabled = False
        Me.ChkBoxAlien.LimitMax = 0R
        Me.ChkBoxAlien.LimitMin = 0R
        Me.ChkBoxAlien.Location = New System.Drawing.Point(203, 167)
        Me.ChkBoxAlien.Name = "ChkBoxAlien"
        Me.ChkBoxAlien.Size = New System.Drawing.Size(63, 20)
        Me.ChkBoxAlien.TabIndex = 6
        Me.ChkBoxAlien.TagDbl = 1.0R
        Me.ChkBoxAlien.TagStr = "SpoAlien"
        Me.ChkBoxAlien.TagStrII = Nothing
        Me.ChkBoxAlien.Text = "ต่างด้าว"
        Me.ChkBoxAlien.TipStr = Nothing
        Me.ChkBoxAlien.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label45.Location = New System.Drawing.Point(26, 57)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 16)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "คำนำหน้าชื่อ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ชื่อ"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.Location = New System.Drawing.Point(26, 140)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 16)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "ชื่อสกุล"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ชื่อกลาง"
        '
        'PanelSpo2
        '
        Me.PanelSpo2.Controls.Add(Me.ChkBoxInSubSpo4)
        Me.PanelSpo2.Controls.Add(Me.ChkBoxInSubSpo3)
        Me.PanelSpo2.Controls.Add(Me.ChkBoxInSubSpo5)
        Me.PanelSpo2.Controls.Add(Me.ChkBoxInSubSpo2)
        Me.PanelSpo2.Controls.Add(Me.ChkBoxIncmSpo1)
        Me.PanelSpo2.Controls.Add(Me.ChkBoxInSubSpo1)
        Me.PanelSpo2.Controls.Add(Me.ChkBoxIncmSpo2)
        Me.PanelSpo2.Controls.Add(Me.Label42)
        Me.PanelSpo2.Controls.Add(Me.Label43)
        Me.PanelSpo2.Controls.Add(Me.Label44)
        Me.PanelSpo2.Controls.Add(Me.Label46)
        Me.PanelSpo2.Controls.Add(Me.Label47)
        Me.PanelSpo2.Controls.Add(Me.ChkBoxIncmSpo4)
        Me.PanelSpo2.Controls.Add(Me.ChkBoxIncmSpo3)
        Me.PanelSpo2.Enabled = False
        Me.PanelSpo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelSpo2.Location = New System.Drawing.Point(361, 241)
        Me.PanelSpo2.Name = "PanelSpo2"
        Me.PanelSpo2.Size = New System.Drawing.Size(328, 264)
        Me.PanelSpo2.TabIndex = 1
        '
        'ChkBoxInSubSpo4
        '
        Me.ChkBoxInSubSpo4.AutoSize = True
        Me.ChkBoxInSubSpo4.AutoUnCheckOnDis = True
        Me.ChkBoxInSubSpo4.CodeID = Nothing
        Me.ChkBoxInSubSpo4.DBFieldName = Nothing
        Me.ChkBoxInSubSpo4.ECodeMax = Nothing
        Me.ChkBoxInSubSpo4.ECodeMin = Nothing
        Me.ChkBoxInSubSpo4.LimitMax = 0R
        Me.ChkBoxInSubSpo4.LimitMin = 0R
        Me.ChkBoxInSubSpo4.Location = New System.Drawing.Point(54, 160)
        Me.ChkBoxInSubSpo4.Name = "ChkBoxInSubSpo4"
        Me.ChkBoxInSubSpo4.Size = New System.Drawing.Size(84, 20)
        Me.ChkBoxInSubSpo4.TabIndex = 1
        Me.ChkBoxInSubSpo4.TagDbl = 4.0R
        Me.ChkBoxInSubSpo4.TagStr = "SpoIncomeSub"
        Me.ChkBoxInSubSpo4.TagStrII = Nothing
        Me.ChkBoxInSubSpo4.Text = "แยกยื่นแบบฯ"
        Me.ChkBoxInSubSpo4.TipStr = Nothing
        Me.ChkBoxInSubSpo4.UseVisualStyleBackColor = True
        '
        'ChkBoxInSubSpo3
        '
        Me.ChkBoxInSubSpo3.AutoSize = True
        Me.ChkBoxInSubSpo3.AutoUnCheckOnDis = True
        Me.ChkBoxInSubSpo3.CodeID = Nothing
        Me.ChkBoxInSubSpo3.DBFieldName = Nothing
        Me.ChkBoxInSubSpo3.ECodeMax = Nothing
        Me.ChkBoxInSubSpo3.ECodeMin = Nothing
        Me.ChkBoxInSubSpo3.LimitMax = 0R
        Me.ChkBoxInSubSpo3.LimitMin = 0R
        Me.ChkBoxInSubSpo3.Location = New System.Drawing.Point(55, 137)
        Me.ChkBoxInSubSpo3.Name = "ChkBoxInSubSpo3"
        Me.ChkBoxInSubSpo3.Size = New System.Drawing.Size(99, 20)
        Me.ChkBoxInSubSpo3.TabIndex = 1
        Me.ChkBoxInSubSpo3.TagDbl = 3.0R
        Me.ChkBoxInSubSpo3.TagStr = "SpoIncomeSub"
        Me.ChkBoxInSubSpo3.TagStrII = Nothing
        Me.ChkBoxInSubSpo3.Text = "รวมคำนวณภาษี"
        Me.ChkBoxInSubSpo3.TipStr = Nothing
        Me.ChkBoxInSubSpo3.UseVisualStyleBackColor = True
        '
        'ChkBoxInSubSpo5
        '
        Me.ChkBoxInSubSpo5.AutoSize = True
        Me.ChkBoxInSubSpo5.AutoUnCheckOnDis = True
        Me.ChkBoxInSubSpo5.CodeID = Nothing
        Me.ChkBoxInSubSpo5.DBFieldName = Nothing
        Me.ChkBoxInSubSpo5.ECodeMax = Nothing
        Me.ChkBoxInSubSpo5.ECodeMin = Nothing
        Me.ChkBoxInSubSpo5.LimitMax = 0R
        Me.ChkBoxInSubSpo5.LimitMin = 0R
        Me.ChkBoxInSubSpo5.Location = New System.Drawing.Point(54, 92)
        Me.ChkBoxInSubSpo5.Name = "ChkBoxInSubSpo5"
        Me.ChkBoxInSubSpo5.Size = New System.Drawing.Size(170, 20)
        Me.ChkBoxInSubSpo5.TabIndex = 1
        Me.ChkBoxInSubSpo5.TagDbl = 7.0R
        Me.ChkBoxInSubSpo5.TagStr = "SpoIncomeSub"
        Me.ChkBoxInSubSpo5.TagStrII = Nothing
        Me.ChkBoxInSubSpo5.Text = "แยกยื่นแบบเฉพาะมาตรา 40(1)"
        Me.ChkBoxInSubSpo5.TipStr = Nothing
        Me.ChkBoxInSubSpo5.UseVisualStyleBackColor = True
        '
        'ChkBoxInSubSpo2
        '
        Me.ChkBoxInSubSpo2.AutoSize = True
        Me.ChkBoxInSubSpo2.AutoUnCheckOnDis = True
        Me.ChkBoxInSubSpo2.CodeID = Nothing
        Me.ChkBoxInSubSpo2.DBFieldName = Nothing
        Me.ChkBoxInSubSpo2.ECodeMax = Nothing
        Me.ChkBoxInSubSpo2.ECodeMin = Nothing
        Me.ChkBoxInSubSpo2.LimitMax = 0R
        Me.ChkBoxInSubSpo2.LimitMin = 0R
        Me.ChkBoxInSubSpo2.Location = New System.Drawing.Point(54, 70)
        Me.ChkBoxInSubSpo2.Name = "ChkBoxInSubSpo2"
        Me.ChkBoxInSubSpo2.Size = New System.Drawing.Size(84, 20)
        Me.ChkBoxInSubSpo2.TabIndex = 1
        Me.ChkBoxInSubSpo2.TagDbl = 2.0R
        Me.ChkBoxInSubSpo2.TagStr = "SpoIncomeSub"
        Me.ChkBoxInSubSpo2.TagStrII = Nothing
        Me.ChkBoxInSubSpo2.Text = "แยกยื่นแบบฯ"
        Me.ChkBoxInSubSpo2.TipStr = Nothing
        Me.ChkBoxInSubSpo2.UseVisualStyleBackColor = True
        '
        'ChkBoxIncmSpo1
        '
        Me.ChkBoxIncmSpo1.AutoSize = True
        Me.ChkBoxIncmSpo1.AutoUnCheckOnDis = True
        Me.ChkBoxIncmSpo1.CodeID = Nothing
        Me.ChkBoxIncmSpo1.DBFieldName = Nothing
        Me.ChkBoxIncmSpo1.ECodeMax = Nothing
        Me.ChkBoxIncmSpo1.ECodeMin = Nothing
        Me.ChkBoxIncmSpo1.LimitMax = 0R
        Me.ChkBoxIncmSpo1.LimitMin = 0R
        Me.ChkBoxIncmSpo1.Location = New System.Drawing.Point(28, 29)
        Me.ChkBoxIncmSpo1.Name = "ChkBoxIncmSpo1"
        Me.ChkBoxIncmSpo1.Size = New System.Drawing.Size(167, 20)
        Me.ChkBoxIncmSpo1.TabIndex = 1
        Me.ChkBoxIncmSpo1.TagDbl = 0.1R
        Me.ChkBoxIncmSpo1.TagStr = "SpoIncome"
        Me.ChkBoxIncmSpo1.TagStrII = Nothing
        Me.ChkBoxIncmSpo1.Text = "(1) มีเงินได้มาตรา 40(1) - (8)"
        Me.ChkBoxIncmSpo1.TipStr = Nothing
        Me.ChkBoxIncmSpo1.UseVisualStyleBackColor = True
        '
        'ChkBoxInSubSpo1
        '
        Me.ChkBoxInSubSpo1.AutoSize = True
        Me.ChkBoxInSubSpo1.AutoUnCheckOnDis = True
        Me.ChkBoxInSubSpo1.CodeID = Nothing
        Me.ChkBoxInSubSpo1.DBFieldName = Nothing
        Me.ChkBoxInSubSpo1.ECodeMax = Nothing
        Me.ChkBoxInSubSpo1.ECodeMin = Nothing
        Me.ChkBoxInSubSpo1.LimitMax = 0R
        Me.ChkBoxInSubSpo1.LimitMin = 0R
        Me.ChkBoxInSubSpo1.Location = New System.Drawing.Point(54, 49)
        Me.ChkBoxInSubSpo1.Name = "ChkBoxInSubSpo1"
        Me.ChkBoxInSubSpo1.Size = New System.Drawing.Size(99, 20)
        Me.ChkBoxInSubSpo1.TabIndex = 1
        Me.ChkBoxInSubSpo1.TagDbl = 1.0R
        Me.ChkBoxInSubSpo1.TagStr = "SpoIncomeSub"
        Me.ChkBoxInSubSpo1.TagStrII = Nothing
        Me.ChkBoxInSubSpo1.Text = "รวมคำนวณภาษี"
        Me.ChkBoxInSubSpo1.TipStr = Nothing
        Me.ChkBoxInSubSpo1.UseVisualStyleBackColor = True
        '
        'ChkBoxIncmSpo2
        '
        Me.ChkBoxIncmSpo2.AutoSize = True
        Me.ChkBoxIncmSpo2.AutoUnCheckOnDis = True
        Me.ChkBoxIncmSpo2.CodeID = Nothing
        Me.ChkBoxIncmSpo2.DBFieldName = Nothing
        Me.ChkBoxIncmSpo2.ECodeMax = Nothing
        Me.ChkBoxIncmSpo2.ECodeMin = Nothing
        Me.ChkBoxIncmSpo2.LimitMax = 0R
        Me.ChkBoxIncmSpo2.LimitMin = 0R
        Me.ChkBoxIncmSpo2.Location = New System.Drawing.Point(28, 114)
        Me.ChkBoxIncmSpo2.Name = "ChkBoxIncmSpo2"
        Me.ChkBoxIncmSpo2.Size = New System.Drawing.Size(167, 20)
        Me.ChkBoxIncmSpo2.TabIndex = 1
        Me.ChkBoxIncmSpo2.TagDbl = 0.2R
        Me.ChkBoxIncmSpo2.TagStr = "SpoIncome"
        Me.ChkBoxIncmSpo2.TagStrII = Nothing
        Me.ChkBoxIncmSpo2.Text = "(2) มีเงินได้มาตรา 40(2) - (8)"
        Me.ChkBoxIncmSpo2.TipStr = Nothing
        Me.ChkBoxIncmSpo2.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.Location = New System.Drawing.Point(326, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(2, 264)
        Me.Label42.TabIndex = 0
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.Location = New System.Drawing.Point(0, 20)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(2, 244)
        Me.Label43.TabIndex = 0
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.Location = New System.Drawing.Point(0, 262)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(329, 2)
        Me.Label44.TabIndex = 0
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label46.Location = New System.Drawing.Point(75, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(254, 2)
        Me.Label46.TabIndex = 0
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(214, 22)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "สถานะการยื่นแบบฯ ของคู่สมรส"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkBoxIncmSpo4
        '
        Me.ChkBoxIncmSpo4.AutoSize = True
        Me.ChkBoxIncmSpo4.AutoUnCheckOnDis = True
        Me.ChkBoxIncmSpo4.CodeID = Nothing
        Me.ChkBoxIncmSpo4.DBFieldName = Nothing
        Me.ChkBoxIncmSpo4.ECodeMax = Nothing
        Me.ChkBoxIncmSpo4.ECodeMin = Nothing
        Me.ChkBoxIncmSpo4.LimitMax = 0R
        Me.ChkBoxIncmSpo4.LimitMin = 0R
        Me.ChkBoxIncmSpo4.Location = New System.Drawing.Point(28, 213)
        Me.ChkBoxIncmSpo4.Name = "ChkBoxIncmSpo4"
        Me.ChkBoxIncmSpo4.Size = New System.Drawing.Size(92, 20)
        Me.ChkBoxIncmSpo4.TabIndex = 1
        Me.ChkBoxIncmSpo4.TagDbl = 6.0R
        Me.ChkBoxIncmSpo4.TagStr = "SpoIncome"
        Me.ChkBoxIncmSpo4.TagStrII = Nothing
        Me.ChkBoxIncmSpo4.Text = "(4) ไม่มีเงินได้"
        Me.ChkBoxIncmSpo4.TipStr = Nothing
        Me.ChkBoxIncmSpo4.UseVisualStyleBackColor = True
        '
        'ChkBoxIncmSpo3
        '
        Me.ChkBoxIncmSpo3.AutoSize = True
        Me.ChkBoxIncmSpo3.AutoUnCheckOnDis = True
        Me.ChkBoxIncmSpo3.CodeID = Nothing
        Me.ChkBoxIncmSpo3.DBFieldName = Nothing
        Me.ChkBoxIncmSpo3.ECodeMax = Nothing
        Me.ChkBoxIncmSpo3.ECodeMin = Nothing
        Me.ChkBoxIncmSpo3.LimitMax = 0R
        Me.ChkBoxIncmSpo3.LimitMin = 0R
        Me.ChkBoxIncmSpo3.Location = New System.Drawing.Point(28, 188)
        Me.ChkBoxIncmSpo3.Name = "ChkBoxIncmSpo3"
        Me.ChkBoxIncmSpo3.Size = New System.Drawing.Size(282, 20)
        Me.ChkBoxIncmSpo3.TabIndex = 1
        Me.ChkBoxIncmSpo3.TagDbl = 5.0R
        Me.ChkBoxIncmSpo3.TagStr = "SpoIncome"
        Me.ChkBoxIncmSpo3.TagStrII = Nothing
        Me.ChkBoxIncmSpo3.Text = "(3) มีเงินได้มาตรา 40(1) ประเภทเดียว และแยกยื่นแบบฯ"
        Me.ChkBoxIncmSpo3.TipStr = Nothing
        Me.ChkBoxIncmSpo3.UseVisualStyleBackColor = True
        '
        'PanelSpo3
        '
        Me.PanelSpo3.Controls.Add(Me.Label37)
        Me.PanelSpo3.Controls.Add(Me.Label27)
        Me.PanelSpo3.Controls.Add(Me.Label18)
        Me.PanelSpo3.Controls.Add(Me.Label28)
        Me.PanelSpo3.Controls.Add(Me.Label29)
        Me.PanelSpo3.Controls.Add(Me.Label30)
        Me.PanelSpo3.Controls.Add(Me.ChkBoxStatSpo4)
        Me.PanelSpo3.Controls.Add(Me.ChkBoxStatSpo3)
        Me.PanelSpo3.Controls.Add(Me.ChkBoxStatSpo2)
        Me.PanelSpo3.Controls.Add(Me.ChkBoxStatSpo1)
        Me.PanelSpo3.Enabled = False
        Me.PanelSpo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelSpo3.Location = New System.Drawing.Point(50, 510)
        Me.PanelSpo3.Name = "PanelSpo3"
        Me.PanelSpo3.Size = New System.Drawing.Size(640, 54)
        Me.PanelSpo3.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label37.Location = New System.Drawing.Point(638, -3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(2, 67)
        Me.Label37.TabIndex = 0
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(0, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(2, 151)
        Me.Label27.TabIndex = 0
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(2, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(639, 2)
        Me.Label18.TabIndex = 0
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.Location = New System.Drawing.Point(0, 198)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(307, 2)
        Me.Label28.TabIndex = 0
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.Location = New System.Drawing.Point(75, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(565, 2)
        Me.Label29.TabIndex = 0
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.Location = New System.Drawing.Point(0, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(122, 52)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "สถานภาพคู่สมรส"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkBoxStatSpo4
        '
        Me.ChkBoxStatSpo4.AutoSize = True
        Me.ChkBoxStatSpo4.AutoUnCheckOnDis = True
        Me.ChkBoxStatSpo4.CodeID = Nothing
        Me.ChkBoxStatSpo4.DBFieldName = Nothing
        Me.ChkBoxStatSpo4.ECodeMax = Nothing
        Me.ChkBoxStatSpo4.ECodeMin = Nothing
        Me.ChkBoxStatSpo4.LimitMax = 0R
        Me.ChkBoxStatSpo4.LimitMin = 0R
        Me.ChkBoxStatSpo4.Location = New System.Drawing.Point(377, 26)
        Me.ChkBoxStatSpo4.Name = "ChkBoxStatSpo4"
        Me.ChkBoxStatSpo4.Size = New System.Drawing.Size(126, 20)
        Me.ChkBoxStatSpo4.TabIndex = 1
        Me.ChkBoxStatSpo4.TagDbl = 7.0R
        Me.ChkBoxStatSpo4.TagStr = "SpoStatus"
        Me.ChkBoxStatSpo4.TagStrII = Nothing
        Me.ChkBoxStatSpo4.Text = "(4) ตายระหว่างปีภาษี"
        Me.ChkBoxStatSpo4.TipStr = Nothing
        Me.ChkBoxStatSpo4.UseVisualStyleBackColor = True
        '
        'ChkBoxStatSpo3
        '
        Me.ChkBoxStatSpo3.AutoSize = True
        Me.ChkBoxStatSpo3.AutoUnCheckOnDis = True
        Me.ChkBoxStatSpo3.CodeID = Nothing
        Me.ChkBoxStatSpo3.DBFieldName = Nothing
        Me.ChkBoxStatSpo3.ECodeMax = Nothing
        Me.ChkBoxStatSpo3.ECodeMin = Nothing
        Me.ChkBoxStatSpo3.LimitMax = 0R
        Me.ChkBoxStatSpo3.LimitMin = 0R
        Me.ChkBoxStatSpo3.Location = New System.Drawing.Point(377, 5)
        Me.ChkBoxStatSpo3.Name = "ChkBoxStatSpo3"
        Me.ChkBoxStatSpo3.Size = New System.Drawing.Size(127, 20)
        Me.ChkBoxStatSpo3.TabIndex = 1
        Me.ChkBoxStatSpo3.TagDbl = 6.0R
        Me.ChkBoxStatSpo3.TagStr = "SpoStatus"
        Me.ChkBoxStatSpo3.TagStrII = Nothing
        Me.ChkBoxStatSpo3.Text = "(3) หย่าระหว่างปีภาษี"
        Me.ChkBoxStatSpo3.TipStr = Nothing
        Me.ChkBoxStatSpo3.UseVisualStyleBackColor = True
        '
        'ChkBoxStatSpo2
        '
        Me.ChkBoxStatSpo2.AutoSize = True
        Me.ChkBoxStatSpo2.AutoUnCheckOnDis = True
        Me.ChkBoxStatSpo2.CodeID = Nothing
        Me.ChkBoxStatSpo2.DBFieldName = Nothing
        Me.ChkBoxStatSpo2.ECodeMax = Nothing
        Me.ChkBoxStatSpo2.ECodeMin = Nothing
        Me.ChkBoxStatSpo2.LimitMax = 0R
        Me.ChkBoxStatSpo2.LimitMin = 0R
        Me.ChkBoxStatSpo2.Location = New System.Drawing.Point(148, 26)
        Me.ChkBoxStatSpo2.Name = "ChkBoxStatSpo2"
        Me.ChkBoxStatSpo2.Size = New System.Drawing.Size(135, 20)
        Me.ChkBoxStatSpo2.TabIndex = 1
        Me.ChkBoxStatSpo2.TagDbl = 5.0R
        Me.ChkBoxStatSpo2.TagStr = "SpoStatus"
        Me.ChkBoxStatSpo2.TagStrII = Nothing
        Me.ChkBoxStatSpo2.Text = "(2) สมรสระหว่างปีภาษี"
        Me.ChkBoxStatSpo2.TipStr = Nothing
        Me.ChkBoxStatSpo2.UseVisualStyleBackColor = True
        '
        'ChkBoxStatSpo1
        '
        Me.ChkBoxStatSpo1.AutoSize = True
        Me.ChkBoxStatSpo1.AutoUnCheckOnDis = True
        Me.ChkBoxStatSpo1.CodeID = Nothing
        Me.ChkBoxStatSpo1.DBFieldName = Nothing
        Me.ChkBoxStatSpo1.ECodeMax = Nothing
        Me.ChkBoxStatSpo1.ECodeMin = Nothing
        Me.ChkBoxStatSpo1.LimitMax = 0R
        Me.ChkBoxStatSpo1.LimitMin = 0R
        Me.ChkBoxStatSpo1.Location = New System.Drawing.Point(148, 5)
        Me.ChkBoxStatSpo1.Name = "ChkBoxStatSpo1"
        Me.ChkBoxStatSpo1.Size = New System.Drawing.Size(186, 20)
        Me.ChkBoxStatSpo1.TabIndex = 1
        Me.ChkBoxStatSpo1.TagDbl = 9.0R
        Me.ChkBoxStatSpo1.TagStr = "SpoStatus"
        Me.ChkBoxStatSpo1.TagStrII = Nothing
        Me.ChkBoxStatSpo1.Text = "(1) สมรสและอยู่ร่วมกันตลอดปีภาษี"
        Me.ChkBoxStatSpo1.TipStr = Nothing
        Me.ChkBoxStatSpo1.UseVisualStyleBackColor = True
        '
        'PanelInc2
        '
        Me.PanelInc2.Controls.Add(Me.PanelStatus1)
        Me.PanelInc2.Controls.Add(Me.PanelStatus2)
        Me.PanelInc2.Controls.Add(Me.Label13)
        Me.PanelInc2.Controls.Add(Me.Label36)
        Me.PanelInc2.Controls.Add(Me.Label11)
        Me.PanelInc2.Controls.Add(Me.Label10)
        Me.PanelInc2.Controls.Add(Me.Label9)
        Me.PanelInc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelInc2.Location = New System.Drawing.Point(361, 30)
        Me.PanelInc2.Name = "PanelInc2"
        Me.PanelInc2.Size = New System.Drawing.Size(328, 206)
        Me.PanelInc2.TabIndex = 1
        '
        'PanelStatus1
        '
        Me.PanelStatus1.Controls.Add(Me.ChkBoxSubStatInc3)
        Me.PanelStatus1.Controls.Add(Me.ChkBoxSubStatInc2)
        Me.PanelStatus1.Controls.Add(Me.ChkBoxSubStatInc1)
        Me.PanelStatus1.Controls.Add(Me.ChkBoxStatInc1)
        Me.PanelStatus1.Controls.Add(Me.ChkBoxStatInc2)
        Me.PanelStatus1.Controls.Add(Me.ChkBoxStatInc3)
        Me.PanelStatus1.Location = New System.Drawing.Point(8, 27)
        Me.PanelStatus1.Name = "PanelStatus1"
        Me.PanelStatus1.Size = New System.Drawing.Size(206, 99)
        Me.PanelStatus1.TabIndex = 4
        '
        'ChkBoxSubStatInc3
        '
        Me.ChkBoxSubStatInc3.AutoSize = True
        Me.ChkBoxSubStatInc3.AutoUnCheckOnDis = True
        Me.ChkBoxSubStatInc3.CodeID = Nothing
        Me.ChkBoxSubStatInc3.DBFieldName = "fp1_TxpStatus"
        Me.ChkBoxSubStatInc3.ECodeMax = Nothing
        Me.ChkBoxSubStatInc3.ECodeMin = Nothing
        Me.ChkBoxSubStatInc3.LimitMax = 0R
        Me.ChkBoxSubStatInc3.LimitMin = 0R
        Me.ChkBoxSubStatInc3.Location = New System.Drawing.Point(142, 27)
        Me.ChkBoxSubStatInc3.Name = "ChkBoxSubStatInc3"
        Me.ChkBoxSubStatInc3.Size = New System.Drawing.Size(53, 20)
        Me.ChkBoxSubStatInc3.TabIndex = 1
        Me.ChkBoxSubStatInc3.TagDbl = 1.3R
        Me.ChkBoxSubStatInc3.TagStr = "IncSubStatus"
        Me.ChkBoxSubStatInc3.TagStrII = Nothing
        Me.ChkBoxSubStatInc3.Text = "หม้าย"
        Me.ChkBoxSubStatInc3.TipStr = Nothing
        Me.ChkBoxSubStatInc3.UseVisualStyleBackColor = True
        '
        'ChkBoxSubStatInc2
        '
        Me.ChkBoxSubStatInc2.AutoSize = True
        Me.ChkBoxSubStatInc2.AutoUnCheckOnDis = True
        Me.ChkBoxSubStatInc2.CodeID = Nothing
        Me.ChkBoxSubStatInc2.DBFieldName = "fp1_TxpStatus"
        Me.ChkBoxSubStatInc2.ECodeMax = Nothing
        Me.ChkBoxSubStatInc2.ECodeMin = Nothing
        Me.ChkBoxSubStatInc2.LimitMax = 0R
        Me.ChkBoxSubStatInc2.LimitMin = 0R
        Me.ChkBoxSubStatInc2.Location = New System.Drawing.Point(82, 27)
        Me.ChkBoxSubStatInc2.Name = "ChkBoxSubStatInc2"
        Me.ChkBoxSubStatInc2.Size = New System.Drawing.Size(54, 20)
        Me.ChkBoxSubStatInc2.TabIndex = 1
        Me.ChkBoxSubStatInc2.TagDbl = 1.2R
        Me.ChkBoxSubStatInc2.TagStr = "IncSubStatus"
        Me.ChkBoxSubStatInc2.TagStrII = Nothing
        Me.ChkBoxSubStatInc2.Text = "สมรส"
        Me.ChkBoxSubStatInc2.TipStr = Nothing
        Me.ChkBoxSubStatInc2.UseVisualStyleBackColor = True
        '
        'ChkBoxSubStatInc1
        '
        Me.ChkBoxSubStatInc1.AutoSize = True
        Me.ChkBoxSubStatInc1.AutoUnCheckOnDis = True
        Me.ChkBoxSubStatInc1.CodeID = Nothing
        Me.ChkBoxSubStatInc1.DBFieldName = "fp1_TxpStatus"
        Me.ChkBoxSubStatInc1.ECodeMax = Nothing
        Me.ChkBoxSubStatInc1.ECodeMin = Nothing
        Me.ChkBoxSubStatInc1.LimitMax = 0R
        Me.ChkBoxSubStatInc1.LimitMin = 0R
        Me.ChkBoxSubStatInc1.Location = New System.Drawing.Point(30, 27)
        Me.ChkBoxSubStatInc1.Name = "ChkBoxSubStatInc1"
        Me.ChkBoxSubStatInc1.Size = New System.Drawing.Size(46, 20)
        Me.ChkBoxSubStatInc1.TabIndex = 1
        Me.ChkBoxSubStatInc1.TagDbl = 1.1R
        Me.ChkBoxSubStatInc1.TagStr = "IncSubStatus"
        Me.ChkBoxSubStatInc1.TagStrII = Nothing
        Me.ChkBoxSubStatInc1.Text = "โสด"
        Me.ChkBoxSubStatInc1.TipStr = Nothing
        Me.ChkBoxSubStatInc1.UseVisualStyleBackColor = True
        '
        'ChkBoxStatInc1
        '
        Me.ChkBoxStatInc1.AutoSize = True
        Me.ChkBoxStatInc1.AutoUnCheckOnDis = True
        Me.ChkBoxStatInc1.CodeID = Nothing
        Me.ChkBoxStatInc1.DBFieldName = "fp1_StatusCode"
        Me.ChkBoxStatInc1.ECodeMax = Nothing
        Me.ChkBoxStatInc1.ECodeMin = Nothing
        Me.ChkBoxStatInc1.LimitMax = 0R
        Me.ChkBoxStatInc1.LimitMin = 0R
        Me.ChkBoxStatInc1.Location = New System.Drawing.Point(3, 3)
        Me.ChkBoxStatInc1.Name = "ChkBoxStatInc1"
        Me.ChkBoxStatInc1.Size = New System.Drawing.Size(109, 20)
        Me.ChkBoxStatInc1.TabIndex = 1
        Me.ChkBoxStatInc1.TagDbl = 1.0R
        Me.ChkBoxStatInc1.TagStr = "IncStatus"
        Me.ChkBoxStatInc1.TagStrII = Nothing
        Me.ChkBoxStatInc1.Text = "(1) บุคคลธรรมดา"
        Me.ChkBoxStatInc1.TipStr = Nothing
        Me.ChkBoxStatInc1.UseVisualStyleBackColor = True
        '
        'ChkBoxStatInc2
        '
        Me.ChkBoxStatInc2.AutoSize = True
        Me.ChkBoxStatInc2.AutoUnCheckOnDis = True
        Me.ChkBoxStatInc2.CodeID = Nothing
        Me.ChkBoxStatInc2.DBFieldName = "fp1_StatusCode"
        Me.ChkBoxStatInc2.ECodeMax = Nothing
        Me.ChkBoxStatInc2.ECodeMin = Nothing
        Me.ChkBoxStatInc2.LimitMax = 0R
        Me.ChkBoxStatInc2.LimitMin = 0R
        Me.ChkBoxStatInc2.Location = New System.Drawing.Point(3, 55)
        Me.ChkBoxStatInc2.Name = "ChkBoxStatInc2"
        Me.ChkBoxStatInc2.Size = New System.Drawing.Size(163, 20)
        Me.ChkBoxStatInc2.TabIndex = 1
        Me.ChkBoxStatInc2.TagDbl = 2.0R
        Me.ChkBoxStatInc2.TagStr = "IncStatus"
        Me.ChkBoxStatInc2.TagStrII = Nothing
        Me.ChkBoxStatInc2.Text = "(2) ผู้ถึงแก่ความตายระหว่างปี"
        Me.ChkBoxStatInc2.TipStr = Nothing
        Me.ChkBoxStatInc2.UseVisualStyleBackColor = True
        '
        'ChkBoxStatInc3
        '
        Me.ChkBoxStatInc3.AutoSize = True
        Me.ChkBoxStatInc3.AutoUnCheckOnDis = True
        Me.ChkBoxStatInc3.CodeID = Nothing
        Me.ChkBoxStatInc3.DBFieldName = "fp1_StatusCode"
        Me.ChkBoxStatInc3.ECodeMax = Nothing
        Me.ChkBoxStatInc3.ECodeMin = Nothing
        Me.ChkBoxStatInc3.LimitMax = 0R
        Me.ChkBoxStatInc3.LimitMin = 0R
        Me.ChkBoxStatInc3.Location = New System.Drawing.Point(3, 80)
        Me.ChkBoxStatInc3.Name = "ChkBoxStatInc3"
        Me.ChkBoxStatInc3.Size = New System.Drawing.Size(147, 20)
        Me.ChkBoxStatInc3.TabIndex = 1
        Me.ChkBoxStatInc3.TagDbl = 3.0R
        Me.ChkBoxStatInc3.TagStr = "IncStatus"
        Me.ChkBoxStatInc3.TagStrII = Nothing
        Me.ChkBoxStatInc3.Text = "(3) กองมรดกที่ยังมิได้แบ่ง"
        Me.ChkBoxStatInc3.TipStr = Nothing
        Me.ChkBoxStatInc3.UseVisualStyleBackColor = True
        '
        'PanelStatus2
        '
        Me.PanelStatus2.Controls.Add(Me.Label32)
        Me.PanelStatus2.Controls.Add(Me.ChkBoxStatInc4)
        Me.PanelStatus2.Controls.Add(Me.ChkBoxStatInc5)
        Me.PanelStatus2.Controls.Add(Me.ChkBoxStatInc6)
        Me.PanelStatus2.Enabled = False
        Me.PanelStatus2.Location = New System.Drawing.Point(8, 129)
        Me.PanelStatus2.Name = "PanelStatus2"
        Me.PanelStatus2.Size = New System.Drawing.Size(318, 74)
        Me.PanelStatus2.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.Location = New System.Drawing.Point(124, 54)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(190, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "พ.ร.บ. ส่งเสริมวิสาหกิจชุมชน พ.ศ.2548"
        '
        'ChkBoxStatInc4
        '
        Me.ChkBoxStatInc4.AutoSize = True
        Me.ChkBoxStatInc4.AutoUnCheckOnDis = True
        Me.ChkBoxStatInc4.CodeID = Nothing
        Me.ChkBoxStatInc4.DBFieldName = "fp1_StatusCode"
        Me.ChkBoxStatInc4.ECodeMax = Nothing
        Me.ChkBoxStatInc4.ECodeMin = Nothing
        Me.ChkBoxStatInc4.LimitMax = 0R
        Me.ChkBoxStatInc4.LimitMin = 0R
        Me.ChkBoxStatInc4.Location = New System.Drawing.Point(3, 3)
        Me.ChkBoxStatInc4.Name = "ChkBoxStatInc4"
        Me.ChkBoxStatInc4.Size = New System.Drawing.Size(127, 20)
        Me.ChkBoxStatInc4.TabIndex = 1
        Me.ChkBoxStatInc4.TagDbl = 4.0R
        Me.ChkBoxStatInc4.TagStr = "IncStatus"
        Me.ChkBoxStatInc4.TagStrII = Nothing
        Me.ChkBoxStatInc4.Text = "(4) ห้างหุ้นส่วนสามัญ"
        Me.ChkBoxStatInc4.TipStr = Nothing
        Me.ChkBoxStatInc4.UseVisualStyleBackColor = True
        '
        'ChkBoxStatInc5
        '
        Me.ChkBoxStatInc5.AutoSize = True
        Me.ChkBoxStatInc5.AutoUnCheckOnDis = True
        Me.ChkBoxStatInc5.CodeID = Nothing
        Me.ChkBoxStatInc5.DBFieldName = "fp1_StatusCode"
        Me.ChkBoxStatInc5.ECodeMax = Nothing
        Me.ChkBoxStatInc5.ECodeMin = Nothing
        Me.ChkBoxStatInc5.LimitMax = 0R
        Me.ChkBoxStatInc5.LimitMin = 0R
        Me.ChkBoxStatInc5.Location = New System.Drawing.Point(3, 26)
        Me.ChkBoxStatInc5.Name = "ChkBoxStatInc5"
        Me.ChkBoxStatInc5.Size = New System.Drawing.Size(162, 20)
        Me.ChkBoxStatInc5.TabIndex = 1
        Me.ChkBoxStatInc5.TagDbl = 5.0R
        Me.ChkBoxStatInc5.TagStr = "IncStatus"
        Me.ChkBoxStatInc5.TagStrII = Nothing
        Me.ChkBoxStatInc5.Text = "(5) คณะบุคคลที่มิใช่นิติบุคคล"
        Me.ChkBoxStatInc5.TipStr = Nothing
        Me.ChkBoxStatInc5.UseVisualStyleBackColor = True
        '
        'ChkBoxStatInc6
        '
        Me.ChkBoxStatInc6.AutoSize = True
        Me.ChkBoxStatInc6.AutoUnCheckOnDis = True
        Me.ChkBoxStatInc6.CodeID = Nothing
        Me.ChkBoxStatInc6.DBFieldName = "fp1_StatusCode"
        Me.ChkBoxStatInc6.ECodeMax = Nothing
        Me.ChkBoxStatInc6.ECodeMin = Nothing
        Me.ChkBoxStatInc6.LimitMax = 0R
        Me.ChkBoxStatInc6.LimitMin = 0R
        Me.ChkBoxStatInc6.Location = New System.Drawing.Point(3, 51)
        Me.ChkBoxStatInc6.Name = "ChkBoxStatInc6"
        Me.ChkBoxStatInc6.Size = New System.Drawing.Size(133, 20)
        Me.ChkBoxStatInc6.TabIndex = 1
        Me.ChkBoxStatInc6.TagDbl = 6.0R
        Me.ChkBoxStatInc6.TagStr = "IncStatus"
        Me.ChkBoxStatInc6.TagStrII = Nothing
        Me.ChkBoxStatInc6.Text = "(6) วิสาหกิจชุมชนตาม "
        Me.ChkBoxStatInc6.TipStr = Nothing
        Me.ChkBoxStatInc6.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 204)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(329, 2)
        Me.Label13.TabIndex = 0
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label36.Location = New System.Drawing.Point(326, 1)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(2, 230)
        Me.Label36.TabIndex = 0
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(2, 210)
        Me.Label11.TabIndex = 0
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(323, 2)
        Me.Label10.TabIndex = 0
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 22)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "สถานภาพผู้มีเงินได้"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmUsrDetail
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(793, 699)
        Me.Controls.Add(Me.MainPanel)
        Me.Name = "FrmUsrDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.PanelInc1.ResumeLayout(False)
        Me.PanelInc1.PerformLayout()
        Me.PanelInc3.ResumeLayout(False)
        Me.PanelInc3.PerformLayout()
        Me.PanelSpo1.ResumeLayout(False)
        Me.PanelSpo1.PerformLayout()
        Me.GAlien.ResumeLayout(False)
        Me.GAlien.PerformLayout()
        Me.PanelSpo2.ResumeLayout(False)
        Me.PanelSpo2.PerformLayout()
        Me.PanelSpo3.ResumeLayout(False)
        Me.PanelSpo3.PerformLayout()
        Me.PanelInc2.ResumeLayout(False)
        Me.PanelStatus1.ResumeLayout(False)
        Me.PanelStatus1.PerformLayout()
        Me.PanelStatus2.ResumeLayout(False)
        Me.PanelStatus2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
