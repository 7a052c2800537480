Partial Class FrmC1x
    Inherits System.Windows.Forms.Form

    'หมายเหตุ: พร็อกซีเดอร์ต่อไปนี้ จำเป็นต่อตัวออกแบบแบบ Windows Form
    'สามารถแก้ไขได้โดยใช้เครื่องมือการออกแบบแบบ Windows Form  
    'อย่าแก้ไขโดยใช้ตัวแก้ไขโค้ด
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btAttach = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSaIncomeSpo = New Material.Design.iTextCurrency()
        Me.txtTotalSpo = New Material.Design.iTextCurrency()
        Me.txtSaWthSpo = New Material.Design.iTextCurrency()
        Me.txtLaborLawSpo = New Material.Design.iTextCurrency()
        Me.txtSaWth65Spo = New Material.Design.iTextCurrency()
        Me.txtTeachSpo = New Material.Design.iTextCurrency()
        Me.txtSaBalanceTaxSpo = New Material.Design.iTextCurrency()
        Me.txtGBKSpo = New Material.Design.iTextCurrency()
        Me.txtPrvdFundSpo = New Material.Design.iTextCurrency()
        Me.txtNID40_1Spo = New Material.Design.iTextNumber()
        Me.txtTotalInc = New Material.Design.iTextCurrency()
        Me.txtLaborLawInc = New Material.Design.iTextCurrency()
        Me.txtTeachInc = New Material.Design.iTextCurrency()
        Me.txtGBKInc = New Material.Design.iTextCurrency()
        Me.txtNID40_1Inc = New Material.Design.iTextNumber()
        Me.txtModuleSpo = New Material.Design.iTextCurrency()
        Me.txtModuleInc = New Material.Design.iTextCurrency()
        Me.txtPrvdFundInc = New Material.Design.iTextCurrency()
        Me.txtSaBalanceTaxInc = New Material.Design.iTextCurrency()
        Me.txtSaWth65Inc = New Material.Design.iTextCurrency()
        Me.txtSaWthInc = New Material.Design.iTextCurrency()
        Me.txtSaIncomeInc = New Material.Design.iTextCurrency()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtEtcIncomeSpo = New Material.Design.iTextCurrency()
        Me.txtEtcBalanceTaxSpo = New Material.Design.iTextCurrency()
        Me.txtNID40_2Spo = New Material.Design.iTextNumber()
        Me.txtEtcWth65Spo = New Material.Design.iTextCurrency()
        Me.txtEtcWthSpo = New Material.Design.iTextCurrency()
        Me.txtEtcBalanceTaxInc = New Material.Design.iTextCurrency()
        Me.txtEtcWth65Inc = New Material.Design.iTextCurrency()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtEtcWthInc = New Material.Design.iTextCurrency()
        Me.txtNID40_2Inc = New Material.Design.iTextNumber()
        Me.txtEtcIncomeInc = New Material.Design.iTextCurrency()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtBalanceSpo = New Material.Design.iTextCurrency()
        Me.txtNetWthSpo = New Material.Design.iTextCurrency()
        Me.txtWthPaySpo = New Material.Design.iTextCurrency()
        Me.txtNetSpo = New Material.Design.iTextCurrency()
        Me.txtNetWthInc = New Material.Design.iTextCurrency()
        Me.txtNetInc = New Material.Design.iTextCurrency()
        Me.txtWthPayInc = New Material.Design.iTextCurrency()
        Me.txtBalanceInc = New Material.Design.iTextCurrency()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(907, 615)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1072, 39)
        Me.Panel1.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label45.Location = New System.Drawing.Point(459, -1)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(50, 16)
        Me.Label45.TabIndex = 37
        Me.Label45.Text = "ผู้มีเงินได้"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.Location = New System.Drawing.Point(741, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(42, 16)
        Me.Label39.TabIndex = 34
        Me.Label39.Text = "คู่สมรส"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.Location = New System.Drawing.Point(789, 15)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(81, 16)
        Me.Label40.TabIndex = 35
        Me.Label40.Tag = ""
        Me.Label40.Text = "ภาษีหัก ณ ที่จ่าย"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label41.Location = New System.Drawing.Point(515, 15)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(81, 16)
        Me.Label41.TabIndex = 36
        Me.Label41.Tag = ""
        Me.Label41.Text = "ภาษีหัก ณ ที่จ่าย"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.Location = New System.Drawing.Point(649, 15)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(86, 16)
        Me.Label42.TabIndex = 31
        Me.Label42.Tag = ""
        Me.Label42.Text = "เงินได้พึงประเมิน"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.Location = New System.Drawing.Point(377, 15)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(86, 16)
        Me.Label43.TabIndex = 32
        Me.Label43.Tag = ""
        Me.Label43.Text = "เงินได้พึงประเมิน"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(-3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(905, 39)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)(2)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.Location = New System.Drawing.Point(575, 2)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(50, 16)
        Me.Label44.TabIndex = 33
        Me.Label44.Text = "ผู้มีเงินได้"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.btAttach)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.txtSaIncomeSpo)
        Me.Panel2.Controls.Add(Me.txtTotalSpo)
        Me.Panel2.Controls.Add(Me.txtSaWthSpo)
        Me.Panel2.Controls.Add(Me.txtLaborLawSpo)
        Me.Panel2.Controls.Add(Me.txtSaWth65Spo)
        Me.Panel2.Controls.Add(Me.txtTeachSpo)
        Me.Panel2.Controls.Add(Me.txtSaBalanceTaxSpo)
        Me.Panel2.Controls.Add(Me.txtGBKSpo)
        Me.Panel2.Controls.Add(Me.txtPrvdFundSpo)
        Me.Panel2.Controls.Add(Me.txtNID40_1Spo)
        Me.Panel2.Controls.Add(Me.txtTotalInc)
        Me.Panel2.Controls.Add(Me.txtLaborLawInc)
        Me.Panel2.Controls.Add(Me.txtTeachInc)
        Me.Panel2.Controls.Add(Me.txtGBKInc)
        Me.Panel2.Controls.Add(Me.txtNID40_1Inc)
        Me.Panel2.Controls.Add(Me.txtModuleSpo)
        Me.Panel2.Controls.Add(Me.txtModuleInc)
        Me.Panel2.Controls.Add(Me.txtPrvdFundInc)
        Me.Panel2.Controls.Add(Me.txtSaBalanceTaxInc)
        Me.Panel2.Controls.Add(Me.txtSaWth65Inc)
        Me.Panel2.Controls.Add(Me.txtSaWthInc)
        Me.Panel2.Controls.Add(Me.txtSaIncomeInc)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel2.Location = New System.Drawing.Point(3, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(898, 317)
        Me.Panel2.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(102, 287)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(235, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "เลขประจำตัวผู้เสียภาษีอากรของ ผู้จ่ายเงินได้40(1)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(313, 151)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(34, 15)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "fld19"
        Me.Label37.Visible = False
        '
        'btAttach
        '
        Me.btAttach.Location = New System.Drawing.Point(855, 34)
        Me.btAttach.Name = "btAttach"
        Me.btAttach.Size = New System.Drawing.Size(44, 23)
        Me.btAttach.TabIndex = 2
        Me.btAttach.Text = "ใบแนบ"
        Me.btAttach.UseVisualStyleBackColor = True
        Me.btAttach.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(320, 285)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 15)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "fld9"
        Me.Label27.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(855, 59)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 23)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(855, 88)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(45, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "ล้างข้อมูล"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(320, 257)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 15)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "fld8"
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(487, 233)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 15)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "fld7"
        Me.Label25.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(320, 205)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(27, 15)
        Me.Label24.TabIndex = 21
        Me.Label24.Text = "fld6"
        Me.Label24.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(320, 174)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(27, 15)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "fld5"
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(319, 123)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 15)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "fld4"
        Me.Label22.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(320, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 15)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "fld3"
        Me.Label21.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(320, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 15)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "fld2"
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(539, 27)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(27, 15)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "fld1"
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(320, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 15)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "fld0"
        Me.Label18.Visible = False
        '
        'txtSaIncomeSpo
        '
        Me.txtSaIncomeSpo.AutoCovtFormat = True
        Me.txtSaIncomeSpo.AutoFocus = False
        Me.txtSaIncomeSpo.BlockChr = "'"
        Me.txtSaIncomeSpo.ClearOnDisable = False
        Me.txtSaIncomeSpo.CustomInputCharSet = Nothing
        Me.txtSaIncomeSpo.DBFieldName = Nothing
        Me.txtSaIncomeSpo.ErrorCode = Nothing
        Me.txtSaIncomeSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaIncomeSpo.InfoText = Nothing
        Me.txtSaIncomeSpo.Limit = False
        Me.txtSaIncomeSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaIncomeSpo.LimitMaxEcode = Nothing
        Me.txtSaIncomeSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaIncomeSpo.LimitMinEcode = Nothing
        Me.txtSaIncomeSpo.Location = New System.Drawing.Point(627, 3)
        Me.txtSaIncomeSpo.MaxLength = 13
        Me.txtSaIncomeSpo.Name = "txtSaIncomeSpo"
        Me.txtSaIncomeSpo.NegativeValueEnable = False
        Me.txtSaIncomeSpo.NotifyCode = Nothing
        Me.txtSaIncomeSpo.RemoveEnter = True
        Me.txtSaIncomeSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSaIncomeSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtSaIncomeSpo.TabIndex = 20
        Me.txtSaIncomeSpo.Tag = "spo"
        Me.txtSaIncomeSpo.TagID = "Income"
        '
        'txtTotalSpo
        '
        Me.txtTotalSpo.AutoCovtFormat = True
        Me.txtTotalSpo.AutoFocus = False
        Me.txtTotalSpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTotalSpo.BlockChr = "'"
        Me.txtTotalSpo.ClearOnDisable = False
        Me.txtTotalSpo.CustomInputCharSet = Nothing
        Me.txtTotalSpo.DBFieldName = Nothing
        Me.txtTotalSpo.ErrorCode = Nothing
        Me.txtTotalSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalSpo.InfoText = Nothing
        Me.txtTotalSpo.Limit = False
        Me.txtTotalSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalSpo.LimitMaxEcode = Nothing
        Me.txtTotalSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalSpo.LimitMinEcode = Nothing
        Me.txtTotalSpo.Location = New System.Drawing.Point(627, 258)
        Me.txtTotalSpo.MaxLength = 13
        Me.txtTotalSpo.Name = "txtTotalSpo"
        Me.txtTotalSpo.NegativeValueEnable = False
        Me.txtTotalSpo.NotifyCode = Nothing
        Me.txtTotalSpo.ReadOnly = True
        Me.txtTotalSpo.RemoveEnter = True
        Me.txtTotalSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTotalSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTotalSpo.TabIndex = 29
        Me.txtTotalSpo.Tag = "spo"
        Me.txtTotalSpo.TagID = Nothing
        '
        'txtSaWthSpo
        '
        Me.txtSaWthSpo.AutoCovtFormat = True
        Me.txtSaWthSpo.AutoFocus = False
        Me.txtSaWthSpo.BlockChr = "'"
        Me.txtSaWthSpo.ClearOnDisable = False
        Me.txtSaWthSpo.CustomInputCharSet = Nothing
        Me.txtSaWthSpo.DBFieldName = Nothing
        Me.txtSaWthSpo.ErrorCode = Nothing
        Me.txtSaWthSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaWthSpo.InfoText = Nothing
        Me.txtSaWthSpo.Limit = False
        Me.txtSaWthSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaWthSpo.LimitMaxEcode = Nothing
        Me.txtSaWthSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaWthSpo.LimitMinEcode = Nothing
        Me.txtSaWthSpo.Location = New System.Drawing.Point(764, 3)
        Me.txtSaWthSpo.MaxLength = 13
        Me.txtSaWthSpo.Name = "txtSaWthSpo"
        Me.txtSaWthSpo.NegativeValueEnable = False
        Me.txtSaWthSpo.NotifyCode = Nothing
        Me.txtSaWthSpo.RemoveEnter = True
        Me.txtSaWthSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSaWthSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtSaWthSpo.TabIndex = 21
        Me.txtSaWthSpo.TagID = Nothing
        '
        'txtLaborLawSpo
        '
        Me.txtLaborLawSpo.AutoCovtFormat = True
        Me.txtLaborLawSpo.AutoFocus = False
        Me.txtLaborLawSpo.BlockChr = "'"
        Me.txtLaborLawSpo.ClearOnDisable = False
        Me.txtLaborLawSpo.CustomInputCharSet = Nothing
        Me.txtLaborLawSpo.DBFieldName = Nothing
        Me.txtLaborLawSpo.ErrorCode = Nothing
        Me.txtLaborLawSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtLaborLawSpo.InfoText = Nothing
        Me.txtLaborLawSpo.Limit = False
        Me.txtLaborLawSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLaborLawSpo.LimitMaxEcode = Nothing
        Me.txtLaborLawSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLaborLawSpo.LimitMinEcode = Nothing
        Me.txtLaborLawSpo.Location = New System.Drawing.Point(627, 230)
        Me.txtLaborLawSpo.MaxLength = 13
        Me.txtLaborLawSpo.Name = "txtLaborLawSpo"
        Me.txtLaborLawSpo.NegativeValueEnable = False
        Me.txtLaborLawSpo.NotifyCode = Nothing
        Me.txtLaborLawSpo.RemoveEnter = True
        Me.txtLaborLawSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtLaborLawSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtLaborLawSpo.TabIndex = 28
        Me.txtLaborLawSpo.Tag = "spo"
        Me.txtLaborLawSpo.TagID = Nothing
        '
        'txtSaWth65Spo
        '
        Me.txtSaWth65Spo.AutoCovtFormat = True
        Me.txtSaWth65Spo.AutoFocus = False
        Me.txtSaWth65Spo.BlockChr = "'"
        Me.txtSaWth65Spo.ClearOnDisable = False
        Me.txtSaWth65Spo.CustomInputCharSet = Nothing
        Me.txtSaWth65Spo.DBFieldName = Nothing
        Me.txtSaWth65Spo.ErrorCode = Nothing
        Me.txtSaWth65Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaWth65Spo.InfoText = Nothing
        Me.txtSaWth65Spo.Limit = False
        Me.txtSaWth65Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaWth65Spo.LimitMaxEcode = Nothing
        Me.txtSaWth65Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaWth65Spo.LimitMinEcode = Nothing
        Me.txtSaWth65Spo.Location = New System.Drawing.Point(627, 31)
        Me.txtSaWth65Spo.MaxLength = 10
        Me.txtSaWth65Spo.Name = "txtSaWth65Spo"
        Me.txtSaWth65Spo.NegativeValueEnable = False
        Me.txtSaWth65Spo.NotifyCode = Nothing
        Me.txtSaWth65Spo.RemoveEnter = True
        Me.txtSaWth65Spo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSaWth65Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtSaWth65Spo.TabIndex = 22
        Me.txtSaWth65Spo.Tag = "spo"
        Me.txtSaWth65Spo.TagID = "wth"
        '
        'txtTeachSpo
        '
        Me.txtTeachSpo.AutoCovtFormat = True
        Me.txtTeachSpo.AutoFocus = False
        Me.txtTeachSpo.BlockChr = "'"
        Me.txtTeachSpo.ClearOnDisable = False
        Me.txtTeachSpo.CustomInputCharSet = Nothing
        Me.txtTeachSpo.DBFieldName = Nothing
        Me.txtTeachSpo.ErrorCode = Nothing
        Me.txtTeachSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTeachSpo.InfoText = Nothing
        Me.txtTeachSpo.Limit = False
        Me.txtTeachSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTeachSpo.LimitMaxEcode = Nothing
        Me.txtTeachSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTeachSpo.LimitMinEcode = Nothing
        Me.txtTeachSpo.Location = New System.Drawing.Point(627, 202)
        Me.txtTeachSpo.MaxLength = 13
        Me.txtTeachSpo.Name = "txtTeachSpo"
        Me.txtTeachSpo.NegativeValueEnable = False
        Me.txtTeachSpo.NotifyCode = Nothing
        Me.txtTeachSpo.RemoveEnter = True
        Me.txtTeachSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTeachSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtTeachSpo.TabIndex = 27
        Me.txtTeachSpo.Tag = "spo"
        Me.txtTeachSpo.TagID = Nothing
        '
        'txtSaBalanceTaxSpo
        '
        Me.txtSaBalanceTaxSpo.AutoCovtFormat = True
        Me.txtSaBalanceTaxSpo.AutoFocus = False
        Me.txtSaBalanceTaxSpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSaBalanceTaxSpo.BlockChr = "'"
        Me.txtSaBalanceTaxSpo.ClearOnDisable = False
        Me.txtSaBalanceTaxSpo.CustomInputCharSet = Nothing
        Me.txtSaBalanceTaxSpo.DBFieldName = Nothing
        Me.txtSaBalanceTaxSpo.ErrorCode = Nothing
        Me.txtSaBalanceTaxSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaBalanceTaxSpo.InfoText = Nothing
        Me.txtSaBalanceTaxSpo.Limit = False
        Me.txtSaBalanceTaxSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaBalanceTaxSpo.LimitMaxEcode = Nothing
        Me.txtSaBalanceTaxSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaBalanceTaxSpo.LimitMinEcode = Nothing
        Me.txtSaBalanceTaxSpo.Location = New System.Drawing.Point(627, 59)
        Me.txtSaBalanceTaxSpo.MaxLength = 13
        Me.txtSaBalanceTaxSpo.Name = "txtSaBalanceTaxSpo"
        Me.txtSaBalanceTaxSpo.NegativeValueEnable = False
        Me.txtSaBalanceTaxSpo.NotifyCode = Nothing
        Me.txtSaBalanceTaxSpo.ReadOnly = True
        Me.txtSaBalanceTaxSpo.RemoveEnter = True
        Me.txtSaBalanceTaxSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSaBalanceTaxSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtSaBalanceTaxSpo.TabIndex = 23
        Me.txtSaBalanceTaxSpo.Tag = "spo"
        Me.txtSaBalanceTaxSpo.TagID = Nothing
        '
        'txtGBKSpo
        '
        Me.txtGBKSpo.AutoCovtFormat = True
        Me.txtGBKSpo.AutoFocus = False
        Me.txtGBKSpo.BlockChr = "'"
        Me.txtGBKSpo.ClearOnDisable = False
        Me.txtGBKSpo.CustomInputCharSet = Nothing
        Me.txtGBKSpo.DBFieldName = Nothing
        Me.txtGBKSpo.ErrorCode = Nothing
        Me.txtGBKSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGBKSpo.InfoText = Nothing
        Me.txtGBKSpo.Limit = False
        Me.txtGBKSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGBKSpo.LimitMaxEcode = Nothing
        Me.txtGBKSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGBKSpo.LimitMinEcode = Nothing
        Me.txtGBKSpo.Location = New System.Drawing.Point(627, 175)
        Me.txtGBKSpo.MaxLength = 13
        Me.txtGBKSpo.Name = "txtGBKSpo"
        Me.txtGBKSpo.NegativeValueEnable = False
        Me.txtGBKSpo.NotifyCode = Nothing
        Me.txtGBKSpo.RemoveEnter = True
        Me.txtGBKSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtGBKSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtGBKSpo.TabIndex = 26
        Me.txtGBKSpo.Tag = "spo"
        Me.txtGBKSpo.TagID = Nothing
        '
        'txtPrvdFundSpo
        '
        Me.txtPrvdFundSpo.AutoCovtFormat = True
        Me.txtPrvdFundSpo.AutoFocus = False
        Me.txtPrvdFundSpo.BlockChr = "'"
        Me.txtPrvdFundSpo.ClearOnDisable = False
        Me.txtPrvdFundSpo.CustomInputCharSet = Nothing
        Me.txtPrvdFundSpo.DBFieldName = Nothing
        Me.txtPrvdFundSpo.ErrorCode = Nothing
        Me.txtPrvdFundSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPrvdFundSpo.InfoText = Nothing
        Me.txtPrvdFundSpo.Limit = False
        Me.txtPrvdFundSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrvdFundSpo.LimitMaxEcode = Nothing
        Me.txtPrvdFundSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrvdFundSpo.LimitMinEcode = Nothing
        Me.txtPrvdFundSpo.Location = New System.Drawing.Point(627, 123)
        Me.txtPrvdFundSpo.MaxLength = 13
        Me.txtPrvdFundSpo.Name = "txtPrvdFundSpo"
        Me.txtPrvdFundSpo.NegativeValueEnable = False
        Me.txtPrvdFundSpo.NotifyCode = Nothing
        Me.txtPrvdFundSpo.RemoveEnter = True
        Me.txtPrvdFundSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPrvdFundSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtPrvdFundSpo.TabIndex = 24
        Me.txtPrvdFundSpo.Tag = "spo"
        Me.txtPrvdFundSpo.TagID = Nothing
        '
        'txtNID40_1Spo
        '
        Me.txtNID40_1Spo.AutoFocus = False
        Me.txtNID40_1Spo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNID40_1Spo.BlockChr = "'"
        Me.txtNID40_1Spo.ClearOnDisable = False
        Me.txtNID40_1Spo.CustomInputCharSet = ""
        Me.txtNID40_1Spo.DBFieldName = Nothing
        Me.txtNID40_1Spo.ErrorCode = Nothing
        Me.txtNID40_1Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNID40_1Spo.InfoText = Nothing
        Me.txtNID40_1Spo.Limit = False
        Me.txtNID40_1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNID40_1Spo.LimitMaxEcode = Nothing
        Me.txtNID40_1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNID40_1Spo.LimitMinEcode = Nothing
        Me.txtNID40_1Spo.Location = New System.Drawing.Point(627, 286)
        Me.txtNID40_1Spo.MaxLength = 13
        Me.txtNID40_1Spo.Name = "txtNID40_1Spo"
        Me.txtNID40_1Spo.NotifyCode = Nothing
        Me.txtNID40_1Spo.RemoveEnter = True
        Me.txtNID40_1Spo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNID40_1Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtNID40_1Spo.TabIndex = 30
        Me.txtNID40_1Spo.TagID = Nothing
        Me.txtNID40_1Spo.ValueNotZero = False
        '
        'txtTotalInc
        '
        Me.txtTotalInc.AutoCovtFormat = True
        Me.txtTotalInc.AutoFocus = False
        Me.txtTotalInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTotalInc.BlockChr = "'"
        Me.txtTotalInc.ClearOnDisable = False
        Me.txtTotalInc.CustomInputCharSet = Nothing
        Me.txtTotalInc.DBFieldName = Nothing
        Me.txtTotalInc.ErrorCode = Nothing
        Me.txtTotalInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTotalInc.InfoText = Nothing
        Me.txtTotalInc.Limit = False
        Me.txtTotalInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalInc.LimitMaxEcode = Nothing
        Me.txtTotalInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalInc.LimitMinEcode = Nothing
        Me.txtTotalInc.Location = New System.Drawing.Point(353, 258)
        Me.txtTotalInc.MaxLength = 13
        Me.txtTotalInc.Name = "txtTotalInc"
        Me.txtTotalInc.NegativeValueEnable = False
        Me.txtTotalInc.NotifyCode = Nothing
        Me.txtTotalInc.ReadOnly = True
        Me.txtTotalInc.RemoveEnter = True
        Me.txtTotalInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTotalInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTotalInc.TabIndex = 9
        Me.txtTotalInc.TagID = Nothing
        Me.txtTotalInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLaborLawInc
        '
        Me.txtLaborLawInc.AutoCovtFormat = True
        Me.txtLaborLawInc.AutoFocus = False
        Me.txtLaborLawInc.BlockChr = "'"
        Me.txtLaborLawInc.ClearOnDisable = False
        Me.txtLaborLawInc.CustomInputCharSet = Nothing
        Me.txtLaborLawInc.DBFieldName = Nothing
        Me.txtLaborLawInc.ErrorCode = Nothing
        Me.txtLaborLawInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtLaborLawInc.InfoText = Nothing
        Me.txtLaborLawInc.Limit = False
        Me.txtLaborLawInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLaborLawInc.LimitMaxEcode = Nothing
        Me.txtLaborLawInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLaborLawInc.LimitMinEcode = Nothing
        Me.txtLaborLawInc.Location = New System.Drawing.Point(353, 230)
        Me.txtLaborLawInc.MaxLength = 13
        Me.txtLaborLawInc.Name = "txtLaborLawInc"
        Me.txtLaborLawInc.NegativeValueEnable = False
        Me.txtLaborLawInc.NotifyCode = Nothing
        Me.txtLaborLawInc.RemoveEnter = True
        Me.txtLaborLawInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLaborLawInc.Size = New System.Drawing.Size(131, 21)
        Me.txtLaborLawInc.TabIndex = 8
        Me.txtLaborLawInc.Tag = "inc"
        Me.txtLaborLawInc.TagID = Nothing
        Me.txtLaborLawInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTeachInc
        '
        Me.txtTeachInc.AutoCovtFormat = True
        Me.txtTeachInc.AutoFocus = False
        Me.txtTeachInc.BlockChr = "'"
        Me.txtTeachInc.ClearOnDisable = False
        Me.txtTeachInc.CustomInputCharSet = Nothing
        Me.txtTeachInc.DBFieldName = Nothing
        Me.txtTeachInc.ErrorCode = Nothing
        Me.txtTeachInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtTeachInc.InfoText = Nothing
        Me.txtTeachInc.Limit = False
        Me.txtTeachInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTeachInc.LimitMaxEcode = Nothing
        Me.txtTeachInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTeachInc.LimitMinEcode = Nothing
        Me.txtTeachInc.Location = New System.Drawing.Point(353, 202)
        Me.txtTeachInc.MaxLength = 13
        Me.txtTeachInc.Name = "txtTeachInc"
        Me.txtTeachInc.NegativeValueEnable = False
        Me.txtTeachInc.NotifyCode = Nothing
        Me.txtTeachInc.RemoveEnter = True
        Me.txtTeachInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTeachInc.Size = New System.Drawing.Size(131, 21)
        Me.txtTeachInc.TabIndex = 7
        Me.txtTeachInc.Tag = "inc"
        Me.txtTeachInc.TagID = Nothing
        Me.txtTeachInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGBKInc
        '
        Me.txtGBKInc.AutoCovtFormat = True
        Me.txtGBKInc.AutoFocus = False
        Me.txtGBKInc.BlockChr = "'"
        Me.txtGBKInc.ClearOnDisable = False
        Me.txtGBKInc.CustomInputCharSet = Nothing
        Me.txtGBKInc.DBFieldName = Nothing
        Me.txtGBKInc.ErrorCode = Nothing
        Me.txtGBKInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtGBKInc.InfoText = Nothing
        Me.txtGBKInc.Limit = False
        Me.txtGBKInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGBKInc.LimitMaxEcode = Nothing
        Me.txtGBKInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGBKInc.LimitMinEcode = Nothing
        Me.txtGBKInc.Location = New System.Drawing.Point(353, 174)
        Me.txtGBKInc.MaxLength = 13
        Me.txtGBKInc.Name = "txtGBKInc"
        Me.txtGBKInc.NegativeValueEnable = False
        Me.txtGBKInc.NotifyCode = Nothing
        Me.txtGBKInc.RemoveEnter = True
        Me.txtGBKInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGBKInc.Size = New System.Drawing.Size(131, 21)
        Me.txtGBKInc.TabIndex = 6
        Me.txtGBKInc.Tag = "inc"
        Me.txtGBKInc.TagID = Nothing
        Me.txtGBKInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNID40_1Inc
        '
        Me.txtNID40_1Inc.AutoFocus = False
        Me.txtNID40_1Inc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNID40_1Inc.BlockChr = "'"
        Me.txtNID40_1Inc.ClearOnDisable = False
        Me.txtNID40_1Inc.CustomInputCharSet = ""
        Me.txtNID40_1Inc.DBFieldName = Nothing
        Me.txtNID40_1Inc.ErrorCode = Nothing
        Me.txtNID40_1Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNID40_1Inc.InfoText = Nothing
        Me.txtNID40_1Inc.Limit = False
        Me.txtNID40_1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNID40_1Inc.LimitMaxEcode = Nothing
        Me.txtNID40_1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNID40_1Inc.LimitMinEcode = Nothing
        Me.txtNID40_1Inc.Location = New System.Drawing.Point(353, 286)
        Me.txtNID40_1Inc.MaxLength = 13
        Me.txtNID40_1Inc.Name = "txtNID40_1Inc"
        Me.txtNID40_1Inc.NotifyCode = Nothing
        Me.txtNID40_1Inc.RemoveEnter = True
        Me.txtNID40_1Inc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNID40_1Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtNID40_1Inc.TabIndex = 10
        Me.txtNID40_1Inc.TagID = Nothing
        Me.txtNID40_1Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNID40_1Inc.ValueNotZero = False
        '
        'txtModuleSpo
        '
        Me.txtModuleSpo.AutoCovtFormat = True
        Me.txtModuleSpo.AutoFocus = False
        Me.txtModuleSpo.BackColor = System.Drawing.SystemColors.Window
        Me.txtModuleSpo.BlockChr = "'"
        Me.txtModuleSpo.ClearOnDisable = False
        Me.txtModuleSpo.CustomInputCharSet = Nothing
        Me.txtModuleSpo.DBFieldName = Nothing
        Me.txtModuleSpo.Enabled = False
        Me.txtModuleSpo.ErrorCode = Nothing
        Me.txtModuleSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtModuleSpo.InfoText = Nothing
        Me.txtModuleSpo.Limit = False
        Me.txtModuleSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtModuleSpo.LimitMaxEcode = Nothing
        Me.txtModuleSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtModuleSpo.LimitMinEcode = Nothing
        Me.txtModuleSpo.Location = New System.Drawing.Point(627, 149)
        Me.txtModuleSpo.MaxLength = 13
        Me.txtModuleSpo.Name = "txtModuleSpo"
        Me.txtModuleSpo.NegativeValueEnable = False
        Me.txtModuleSpo.NotifyCode = Nothing
        Me.txtModuleSpo.ReadOnly = True
        Me.txtModuleSpo.RemoveEnter = True
        Me.txtModuleSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtModuleSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtModuleSpo.TabIndex = 25
        Me.txtModuleSpo.Tag = "spo"
        Me.txtModuleSpo.TagID = Nothing
        Me.txtModuleSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtModuleInc
        '
        Me.txtModuleInc.AutoCovtFormat = True
        Me.txtModuleInc.AutoFocus = False
        Me.txtModuleInc.BackColor = System.Drawing.SystemColors.Window
        Me.txtModuleInc.BlockChr = "'"
        Me.txtModuleInc.ClearOnDisable = False
        Me.txtModuleInc.CustomInputCharSet = Nothing
        Me.txtModuleInc.DBFieldName = Nothing
        Me.txtModuleInc.Enabled = False
        Me.txtModuleInc.ErrorCode = Nothing
        Me.txtModuleInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtModuleInc.InfoText = Nothing
        Me.txtModuleInc.Limit = False
        Me.txtModuleInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtModuleInc.LimitMaxEcode = Nothing
        Me.txtModuleInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtModuleInc.LimitMinEcode = Nothing
        Me.txtModuleInc.Location = New System.Drawing.Point(353, 147)
        Me.txtModuleInc.MaxLength = 13
        Me.txtModuleInc.Name = "txtModuleInc"
        Me.txtModuleInc.NegativeValueEnable = False
        Me.txtModuleInc.NotifyCode = Nothing
        Me.txtModuleInc.ReadOnly = True
        Me.txtModuleInc.RemoveEnter = True
        Me.txtModuleInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtModuleInc.Size = New System.Drawing.Size(131, 21)
        Me.txtModuleInc.TabIndex = 5
        Me.txtModuleInc.Tag = "inc"
        Me.txtModuleInc.TagID = Nothing
        Me.txtModuleInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrvdFundInc
        '
        Me.txtPrvdFundInc.AutoCovtFormat = True
        Me.txtPrvdFundInc.AutoFocus = False
        Me.txtPrvdFundInc.BlockChr = "'"
        Me.txtPrvdFundInc.ClearOnDisable = False
        Me.txtPrvdFundInc.CustomInputCharSet = Nothing
        Me.txtPrvdFundInc.DBFieldName = Nothing
        Me.txtPrvdFundInc.ErrorCode = Nothing
        Me.txtPrvdFundInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPrvdFundInc.InfoText = Nothing
        Me.txtPrvdFundInc.Limit = False
        Me.txtPrvdFundInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrvdFundInc.LimitMaxEcode = Nothing
        Me.txtPrvdFundInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrvdFundInc.LimitMinEcode = Nothing
        Me.txtPrvdFundInc.Location = New System.Drawing.Point(352, 121)
        Me.txtPrvdFundInc.MaxLength = 13
        Me.txtPrvdFundInc.Name = "txtPrvdFundInc"
        Me.txtPrvdFundInc.NegativeValueEnable = False
        Me.txtPrvdFundInc.NotifyCode = Nothing
        Me.txtPrvdFundInc.RemoveEnter = True
        Me.txtPrvdFundInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrvdFundInc.Size = New System.Drawing.Size(131, 21)
        Me.txtPrvdFundInc.TabIndex = 5
        Me.txtPrvdFundInc.Tag = "inc"
        Me.txtPrvdFundInc.TagID = Nothing
        Me.txtPrvdFundInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaBalanceTaxInc
        '
        Me.txtSaBalanceTaxInc.AutoCovtFormat = True
        Me.txtSaBalanceTaxInc.AutoFocus = False
        Me.txtSaBalanceTaxInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSaBalanceTaxInc.BlockChr = "'"
        Me.txtSaBalanceTaxInc.ClearOnDisable = False
        Me.txtSaBalanceTaxInc.CustomInputCharSet = Nothing
        Me.txtSaBalanceTaxInc.DBFieldName = Nothing
        Me.txtSaBalanceTaxInc.ErrorCode = Nothing
        Me.txtSaBalanceTaxInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaBalanceTaxInc.InfoText = Nothing
        Me.txtSaBalanceTaxInc.Limit = False
        Me.txtSaBalanceTaxInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaBalanceTaxInc.LimitMaxEcode = Nothing
        Me.txtSaBalanceTaxInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaBalanceTaxInc.LimitMinEcode = Nothing
        Me.txtSaBalanceTaxInc.Location = New System.Drawing.Point(353, 58)
        Me.txtSaBalanceTaxInc.MaxLength = 13
        Me.txtSaBalanceTaxInc.Name = "txtSaBalanceTaxInc"
        Me.txtSaBalanceTaxInc.NegativeValueEnable = False
        Me.txtSaBalanceTaxInc.NotifyCode = Nothing
        Me.txtSaBalanceTaxInc.ReadOnly = True
        Me.txtSaBalanceTaxInc.RemoveEnter = True
        Me.txtSaBalanceTaxInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaBalanceTaxInc.Size = New System.Drawing.Size(131, 21)
        Me.txtSaBalanceTaxInc.TabIndex = 4
        Me.txtSaBalanceTaxInc.Tag = "inc"
        Me.txtSaBalanceTaxInc.TagID = Nothing
        Me.txtSaBalanceTaxInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaWth65Inc
        '
        Me.txtSaWth65Inc.AutoCovtFormat = True
        Me.txtSaWth65Inc.AutoFocus = False
        Me.txtSaWth65Inc.BlockChr = "'"
        Me.txtSaWth65Inc.ClearOnDisable = False
        Me.txtSaWth65Inc.CustomInputCharSet = Nothing
        Me.txtSaWth65Inc.DBFieldName = Nothing
        Me.txtSaWth65Inc.ErrorCode = Nothing
        Me.txtSaWth65Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaWth65Inc.InfoText = Nothing
        Me.txtSaWth65Inc.Limit = False
        Me.txtSaWth65Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaWth65Inc.LimitMaxEcode = Nothing
        Me.txtSaWth65Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaWth65Inc.LimitMinEcode = Nothing
        Me.txtSaWth65Inc.Location = New System.Drawing.Point(353, 31)
        Me.txtSaWth65Inc.MaxLength = 10
        Me.txtSaWth65Inc.Name = "txtSaWth65Inc"
        Me.txtSaWth65Inc.NegativeValueEnable = False
        Me.txtSaWth65Inc.NotifyCode = Nothing
        Me.txtSaWth65Inc.RemoveEnter = True
        Me.txtSaWth65Inc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaWth65Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtSaWth65Inc.TabIndex = 3
        Me.txtSaWth65Inc.Tag = "inc"
        Me.txtSaWth65Inc.TagID = "wth"
        Me.txtSaWth65Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaWthInc
        '
        Me.txtSaWthInc.AutoCovtFormat = True
        Me.txtSaWthInc.AutoFocus = False
        Me.txtSaWthInc.BlockChr = "'"
        Me.txtSaWthInc.ClearOnDisable = False
        Me.txtSaWthInc.CustomInputCharSet = Nothing
        Me.txtSaWthInc.DBFieldName = Nothing
        Me.txtSaWthInc.ErrorCode = Nothing
        Me.txtSaWthInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaWthInc.InfoText = Nothing
        Me.txtSaWthInc.Limit = False
        Me.txtSaWthInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaWthInc.LimitMaxEcode = Nothing
        Me.txtSaWthInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaWthInc.LimitMinEcode = Nothing
        Me.txtSaWthInc.Location = New System.Drawing.Point(490, 3)
        Me.txtSaWthInc.MaxLength = 13
        Me.txtSaWthInc.Name = "txtSaWthInc"
        Me.txtSaWthInc.NegativeValueEnable = False
        Me.txtSaWthInc.NotifyCode = Nothing
        Me.txtSaWthInc.RemoveEnter = True
        Me.txtSaWthInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaWthInc.Size = New System.Drawing.Size(131, 21)
        Me.txtSaWthInc.TabIndex = 2
        Me.txtSaWthInc.TagID = Nothing
        Me.txtSaWthInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSaIncomeInc
        '
        Me.txtSaIncomeInc.AutoCovtFormat = True
        Me.txtSaIncomeInc.AutoFocus = False
        Me.txtSaIncomeInc.BlockChr = "'"
        Me.txtSaIncomeInc.ClearOnDisable = False
        Me.txtSaIncomeInc.CustomInputCharSet = ""
        Me.txtSaIncomeInc.DBFieldName = Nothing
        Me.txtSaIncomeInc.ErrorCode = Nothing
        Me.txtSaIncomeInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaIncomeInc.InfoText = Nothing
        Me.txtSaIncomeInc.Limit = False
        Me.txtSaIncomeInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaIncomeInc.LimitMaxEcode = Nothing
        Me.txtSaIncomeInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaIncomeInc.LimitMinEcode = Nothing
        Me.txtSaIncomeInc.Location = New System.Drawing.Point(353, 3)
        Me.txtSaIncomeInc.MaxLength = 13
        Me.txtSaIncomeInc.Name = "txtSaIncomeInc"
        Me.txtSaIncomeInc.NegativeValueEnable = False
        Me.txtSaIncomeInc.NotifyCode = Nothing
        Me.txtSaIncomeInc.RemoveEnter = True
        Me.txtSaIncomeInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaIncomeInc.Size = New System.Drawing.Size(131, 21)
        Me.txtSaIncomeInc.TabIndex = 1
        Me.txtSaIncomeInc.Tag = "inc"
        Me.txtSaIncomeInc.TagID = "income"
        Me.txtSaIncomeInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(69, 261)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(132, 16)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "เงินได้ที่ได้รับการยกเว้น"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(44, 261)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "รวม "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(20, 233)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(336, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "(4)เงินค่าชดเชยที่ได้รับตามกฎหมายแรงงาน (กรณีนำมารวมคำนวณภาษี)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(20, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(228, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "(3)เงินสะสมกองทุนสงเคราะห์ครูโรงเรียนเอกชน"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(20, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "(2)เงินสะสม กบข."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(20, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(276, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "(1)เงินสะสมกองทุนสำรองเลี้ยงชีพ (ส่วนเกิน 10,000 บาท)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(3, 91)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(370, 48)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "ระบบจะเปิดให้บันทึกเงินได้ที่ได้รับยกเว้น ตามรายการที่ท่านแจ้งความประสงค์ไว้" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ในหน้าเลื" & _
        "อกเงินได้  /  ค่าลดหย่อน เงินสะสมกองทุนสำรองเลี้ยงชีพ " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ที่มีสิทธิยกเว้นและลดหย่อนได้)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(1, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "คงเหลือ เงินได้ที่นำไปคำนวณภาษี"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(317, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "หัก เงินที่ได้รับการยกเว้นกรณีเป็นผู้สูงอายุตั้งแต่ 65 ปีขึ้นไป"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(1, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "- มาตรา40(1) ได้แก่ เงินเดือน ค่าจ้าง บำนาญ ฯลฯ"
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.txtEtcIncomeSpo)
        Me.Panel3.Controls.Add(Me.txtEtcBalanceTaxSpo)
        Me.Panel3.Controls.Add(Me.txtNID40_2Spo)
        Me.Panel3.Controls.Add(Me.txtEtcWth65Spo)
        Me.Panel3.Controls.Add(Me.txtEtcWthSpo)
        Me.Panel3.Controls.Add(Me.txtEtcBalanceTaxInc)
        Me.Panel3.Controls.Add(Me.txtEtcWth65Inc)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.txtEtcWthInc)
        Me.Panel3.Controls.Add(Me.txtNID40_2Inc)
        Me.Panel3.Controls.Add(Me.txtEtcIncomeInc)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 371)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(898, 122)
        Me.Panel3.TabIndex = 11
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(486, 92)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 15)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "fld14"
        Me.Label32.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(318, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 15)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "fld13"
        Me.Label31.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(318, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 15)
        Me.Label30.TabIndex = 21
        Me.Label30.Text = "fld12"
        Me.Label30.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(533, 29)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 15)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "fld11"
        Me.Label29.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(318, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(34, 15)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "fld10"
        Me.Label28.Visible = False
        '
        'txtEtcIncomeSpo
        '
        Me.txtEtcIncomeSpo.AutoCovtFormat = True
        Me.txtEtcIncomeSpo.AutoFocus = False
        Me.txtEtcIncomeSpo.BlockChr = "'"
        Me.txtEtcIncomeSpo.ClearOnDisable = False
        Me.txtEtcIncomeSpo.CustomInputCharSet = Nothing
        Me.txtEtcIncomeSpo.DBFieldName = Nothing
        Me.txtEtcIncomeSpo.ErrorCode = Nothing
        Me.txtEtcIncomeSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtEtcIncomeSpo.InfoText = Nothing
        Me.txtEtcIncomeSpo.Limit = False
        Me.txtEtcIncomeSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcIncomeSpo.LimitMaxEcode = Nothing
        Me.txtEtcIncomeSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcIncomeSpo.LimitMinEcode = Nothing
        Me.txtEtcIncomeSpo.Location = New System.Drawing.Point(628, 5)
        Me.txtEtcIncomeSpo.MaxLength = 13
        Me.txtEtcIncomeSpo.Name = "txtEtcIncomeSpo"
        Me.txtEtcIncomeSpo.NegativeValueEnable = False
        Me.txtEtcIncomeSpo.NotifyCode = Nothing
        Me.txtEtcIncomeSpo.RemoveEnter = True
        Me.txtEtcIncomeSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEtcIncomeSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtEtcIncomeSpo.TabIndex = 31
        Me.txtEtcIncomeSpo.TagID = Nothing
        '
        'txtEtcBalanceTaxSpo
        '
        Me.txtEtcBalanceTaxSpo.AutoCovtFormat = True
        Me.txtEtcBalanceTaxSpo.AutoFocus = False
        Me.txtEtcBalanceTaxSpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEtcBalanceTaxSpo.BlockChr = "'"
        Me.txtEtcBalanceTaxSpo.ClearOnDisable = False
        Me.txtEtcBalanceTaxSpo.CustomInputCharSet = Nothing
        Me.txtEtcBalanceTaxSpo.DBFieldName = Nothing
        Me.txtEtcBalanceTaxSpo.ErrorCode = Nothing
        Me.txtEtcBalanceTaxSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtEtcBalanceTaxSpo.ForeColor = System.Drawing.Color.Black
        Me.txtEtcBalanceTaxSpo.InfoText = Nothing
        Me.txtEtcBalanceTaxSpo.Limit = False
        Me.txtEtcBalanceTaxSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcBalanceTaxSpo.LimitMaxEcode = Nothing
        Me.txtEtcBalanceTaxSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcBalanceTaxSpo.LimitMinEcode = Nothing
        Me.txtEtcBalanceTaxSpo.Location = New System.Drawing.Point(628, 61)
        Me.txtEtcBalanceTaxSpo.MaxLength = 13
        Me.txtEtcBalanceTaxSpo.Name = "txtEtcBalanceTaxSpo"
        Me.txtEtcBalanceTaxSpo.NegativeValueEnable = False
        Me.txtEtcBalanceTaxSpo.NotifyCode = Nothing
        Me.txtEtcBalanceTaxSpo.ReadOnly = True
        Me.txtEtcBalanceTaxSpo.RemoveEnter = True
        Me.txtEtcBalanceTaxSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEtcBalanceTaxSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtEtcBalanceTaxSpo.TabIndex = 34
        Me.txtEtcBalanceTaxSpo.TagID = Nothing
        '
        'txtNID40_2Spo
        '
        Me.txtNID40_2Spo.AutoFocus = False
        Me.txtNID40_2Spo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNID40_2Spo.BlockChr = "'"
        Me.txtNID40_2Spo.ClearOnDisable = False
        Me.txtNID40_2Spo.CustomInputCharSet = ""
        Me.txtNID40_2Spo.DBFieldName = Nothing
        Me.txtNID40_2Spo.ErrorCode = Nothing
        Me.txtNID40_2Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNID40_2Spo.InfoText = Nothing
        Me.txtNID40_2Spo.Limit = False
        Me.txtNID40_2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNID40_2Spo.LimitMaxEcode = Nothing
        Me.txtNID40_2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNID40_2Spo.LimitMinEcode = Nothing
        Me.txtNID40_2Spo.Location = New System.Drawing.Point(628, 88)
        Me.txtNID40_2Spo.MaxLength = 13
        Me.txtNID40_2Spo.Name = "txtNID40_2Spo"
        Me.txtNID40_2Spo.NotifyCode = Nothing
        Me.txtNID40_2Spo.RemoveEnter = True
        Me.txtNID40_2Spo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNID40_2Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtNID40_2Spo.TabIndex = 35
        Me.txtNID40_2Spo.TagID = Nothing
        Me.txtNID40_2Spo.ValueNotZero = False
        '
        'txtEtcWth65Spo
        '
        Me.txtEtcWth65Spo.AutoCovtFormat = True
        Me.txtEtcWth65Spo.AutoFocus = False
        Me.txtEtcWth65Spo.BlockChr = "'"
        Me.txtEtcWth65Spo.ClearOnDisable = False
        Me.txtEtcWth65Spo.CustomInputCharSet = Nothing
        Me.txtEtcWth65Spo.DBFieldName = Nothing
        Me.txtEtcWth65Spo.ErrorCode = Nothing
        Me.txtEtcWth65Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtEtcWth65Spo.InfoText = Nothing
        Me.txtEtcWth65Spo.Limit = False
        Me.txtEtcWth65Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcWth65Spo.LimitMaxEcode = Nothing
        Me.txtEtcWth65Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcWth65Spo.LimitMinEcode = Nothing
        Me.txtEtcWth65Spo.Location = New System.Drawing.Point(628, 33)
        Me.txtEtcWth65Spo.MaxLength = 13
        Me.txtEtcWth65Spo.Name = "txtEtcWth65Spo"
        Me.txtEtcWth65Spo.NegativeValueEnable = False
        Me.txtEtcWth65Spo.NotifyCode = Nothing
        Me.txtEtcWth65Spo.RemoveEnter = True
        Me.txtEtcWth65Spo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEtcWth65Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtEtcWth65Spo.TabIndex = 33
        Me.txtEtcWth65Spo.TagID = Nothing
        '
        'txtEtcWthSpo
        '
        Me.txtEtcWthSpo.AutoCovtFormat = True
        Me.txtEtcWthSpo.AutoFocus = False
        Me.txtEtcWthSpo.BlockChr = "'"
        Me.txtEtcWthSpo.ClearOnDisable = False
        Me.txtEtcWthSpo.CustomInputCharSet = Nothing
        Me.txtEtcWthSpo.DBFieldName = Nothing
        Me.txtEtcWthSpo.ErrorCode = Nothing
        Me.txtEtcWthSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtEtcWthSpo.InfoText = Nothing
        Me.txtEtcWthSpo.Limit = False
        Me.txtEtcWthSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcWthSpo.LimitMaxEcode = Nothing
        Me.txtEtcWthSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcWthSpo.LimitMinEcode = Nothing
        Me.txtEtcWthSpo.Location = New System.Drawing.Point(765, 5)
        Me.txtEtcWthSpo.MaxLength = 13
        Me.txtEtcWthSpo.Name = "txtEtcWthSpo"
        Me.txtEtcWthSpo.NegativeValueEnable = False
        Me.txtEtcWthSpo.NotifyCode = Nothing
        Me.txtEtcWthSpo.RemoveEnter = True
        Me.txtEtcWthSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEtcWthSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtEtcWthSpo.TabIndex = 32
        Me.txtEtcWthSpo.TagID = Nothing
        '
        'txtEtcBalanceTaxInc
        '
        Me.txtEtcBalanceTaxInc.AutoCovtFormat = True
        Me.txtEtcBalanceTaxInc.AutoFocus = False
        Me.txtEtcBalanceTaxInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtEtcBalanceTaxInc.BlockChr = "'"
        Me.txtEtcBalanceTaxInc.ClearOnDisable = False
        Me.txtEtcBalanceTaxInc.CustomInputCharSet = Nothing
        Me.txtEtcBalanceTaxInc.DBFieldName = Nothing
        Me.txtEtcBalanceTaxInc.ErrorCode = Nothing
        Me.txtEtcBalanceTaxInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtEtcBalanceTaxInc.InfoText = Nothing
        Me.txtEtcBalanceTaxInc.Limit = False
        Me.txtEtcBalanceTaxInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcBalanceTaxInc.LimitMaxEcode = Nothing
        Me.txtEtcBalanceTaxInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcBalanceTaxInc.LimitMinEcode = Nothing
        Me.txtEtcBalanceTaxInc.Location = New System.Drawing.Point(353, 61)
        Me.txtEtcBalanceTaxInc.MaxLength = 13
        Me.txtEtcBalanceTaxInc.Name = "txtEtcBalanceTaxInc"
        Me.txtEtcBalanceTaxInc.NegativeValueEnable = False
        Me.txtEtcBalanceTaxInc.NotifyCode = Nothing
        Me.txtEtcBalanceTaxInc.ReadOnly = True
        Me.txtEtcBalanceTaxInc.RemoveEnter = True
        Me.txtEtcBalanceTaxInc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEtcBalanceTaxInc.Size = New System.Drawing.Size(131, 21)
        Me.txtEtcBalanceTaxInc.TabIndex = 40
        Me.txtEtcBalanceTaxInc.TagID = Nothing
        '
        'txtEtcWth65Inc
        '
        Me.txtEtcWth65Inc.AutoCovtFormat = True
        Me.txtEtcWth65Inc.AutoFocus = False
        Me.txtEtcWth65Inc.BlockChr = "'"
        Me.txtEtcWth65Inc.ClearOnDisable = False
        Me.txtEtcWth65Inc.CustomInputCharSet = Nothing
        Me.txtEtcWth65Inc.DBFieldName = Nothing
        Me.txtEtcWth65Inc.ErrorCode = Nothing
        Me.txtEtcWth65Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtEtcWth65Inc.InfoText = Nothing
        Me.txtEtcWth65Inc.Limit = False
        Me.txtEtcWth65Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcWth65Inc.LimitMaxEcode = Nothing
        Me.txtEtcWth65Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcWth65Inc.LimitMinEcode = Nothing
        Me.txtEtcWth65Inc.Location = New System.Drawing.Point(353, 33)
        Me.txtEtcWth65Inc.MaxLength = 13
        Me.txtEtcWth65Inc.Name = "txtEtcWth65Inc"
        Me.txtEtcWth65Inc.NegativeValueEnable = False
        Me.txtEtcWth65Inc.NotifyCode = Nothing
        Me.txtEtcWth65Inc.RemoveEnter = True
        Me.txtEtcWth65Inc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEtcWth65Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtEtcWth65Inc.TabIndex = 14
        Me.txtEtcWth65Inc.TagID = Nothing
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(41, 63)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(139, 16)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "เงินได้ที่นำไปคำนวณภาษี"
        '
        'txtEtcWthInc
        '
        Me.txtEtcWthInc.AutoCovtFormat = True
        Me.txtEtcWthInc.AutoFocus = False
        Me.txtEtcWthInc.BlockChr = "'"
        Me.txtEtcWthInc.ClearOnDisable = False
        Me.txtEtcWthInc.CustomInputCharSet = Nothing
        Me.txtEtcWthInc.DBFieldName = Nothing
        Me.txtEtcWthInc.ErrorCode = Nothing
        Me.txtEtcWthInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtEtcWthInc.InfoText = Nothing
        Me.txtEtcWthInc.Limit = False
        Me.txtEtcWthInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcWthInc.LimitMaxEcode = Nothing
        Me.txtEtcWthInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcWthInc.LimitMinEcode = Nothing
        Me.txtEtcWthInc.Location = New System.Drawing.Point(490, 5)
        Me.txtEtcWthInc.MaxLength = 13
        Me.txtEtcWthInc.Name = "txtEtcWthInc"
        Me.txtEtcWthInc.NegativeValueEnable = False
        Me.txtEtcWthInc.NotifyCode = Nothing
        Me.txtEtcWthInc.RemoveEnter = True
        Me.txtEtcWthInc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEtcWthInc.Size = New System.Drawing.Size(131, 21)
        Me.txtEtcWthInc.TabIndex = 13
        Me.txtEtcWthInc.TagID = Nothing
        '
        'txtNID40_2Inc
        '
        Me.txtNID40_2Inc.AutoFocus = False
        Me.txtNID40_2Inc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNID40_2Inc.BlockChr = "'"
        Me.txtNID40_2Inc.ClearOnDisable = False
        Me.txtNID40_2Inc.CustomInputCharSet = ""
        Me.txtNID40_2Inc.DBFieldName = Nothing
        Me.txtNID40_2Inc.ErrorCode = Nothing
        Me.txtNID40_2Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNID40_2Inc.InfoText = Nothing
        Me.txtNID40_2Inc.Limit = False
        Me.txtNID40_2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNID40_2Inc.LimitMaxEcode = Nothing
        Me.txtNID40_2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNID40_2Inc.LimitMinEcode = Nothing
        Me.txtNID40_2Inc.Location = New System.Drawing.Point(353, 89)
        Me.txtNID40_2Inc.MaxLength = 13
        Me.txtNID40_2Inc.Name = "txtNID40_2Inc"
        Me.txtNID40_2Inc.NotifyCode = Nothing
        Me.txtNID40_2Inc.RemoveEnter = True
        Me.txtNID40_2Inc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNID40_2Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtNID40_2Inc.TabIndex = 15
        Me.txtNID40_2Inc.TagID = Nothing
        Me.txtNID40_2Inc.ValueNotZero = False
        '
        'txtEtcIncomeInc
        '
        Me.txtEtcIncomeInc.AutoCovtFormat = True
        Me.txtEtcIncomeInc.AutoFocus = False
        Me.txtEtcIncomeInc.BlockChr = "'"
        Me.txtEtcIncomeInc.ClearOnDisable = False
        Me.txtEtcIncomeInc.CustomInputCharSet = Nothing
        Me.txtEtcIncomeInc.DBFieldName = Nothing
        Me.txtEtcIncomeInc.ErrorCode = Nothing
        Me.txtEtcIncomeInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtEtcIncomeInc.InfoText = Nothing
        Me.txtEtcIncomeInc.Limit = False
        Me.txtEtcIncomeInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcIncomeInc.LimitMaxEcode = Nothing
        Me.txtEtcIncomeInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEtcIncomeInc.LimitMinEcode = Nothing
        Me.txtEtcIncomeInc.Location = New System.Drawing.Point(353, 5)
        Me.txtEtcIncomeInc.MaxLength = 13
        Me.txtEtcIncomeInc.Name = "txtEtcIncomeInc"
        Me.txtEtcIncomeInc.NegativeValueEnable = False
        Me.txtEtcIncomeInc.NotifyCode = Nothing
        Me.txtEtcIncomeInc.RemoveEnter = True
        Me.txtEtcIncomeInc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtEtcIncomeInc.Size = New System.Drawing.Size(131, 21)
        Me.txtEtcIncomeInc.TabIndex = 12
        Me.txtEtcIncomeInc.TagID = Nothing
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(102, 91)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(235, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "เลขประจำตัวผู้เสียภาษีอากรของ ผู้จ่ายเงินได้40(2)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(1, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "คงเหลือ "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(7, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(317, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "หัก เงินที่ได้รับการยกเว้นกรณีเป็นผู้สูงอายุตั้งแต่ 65 ปีขึ้นไป"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(1, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(227, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "- มาตรา40(2) ได้แก่ เบี้ยประชุม ค่านายหน้า ฯลฯ"
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.Label35)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.txtBalanceSpo)
        Me.Panel4.Controls.Add(Me.txtNetWthSpo)
        Me.Panel4.Controls.Add(Me.txtWthPaySpo)
        Me.Panel4.Controls.Add(Me.txtNetSpo)
        Me.Panel4.Controls.Add(Me.txtNetWthInc)
        Me.Panel4.Controls.Add(Me.txtNetInc)
        Me.Panel4.Controls.Add(Me.txtWthPayInc)
        Me.Panel4.Controls.Add(Me.txtBalanceInc)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel4.Location = New System.Drawing.Point(3, 499)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel4.Size = New System.Drawing.Size(898, 106)
        Me.Panel4.TabIndex = 11
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(540, 84)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(34, 15)
        Me.Label36.TabIndex = 21
        Me.Label36.Text = "fld18"
        Me.Label36.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(316, 59)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 15)
        Me.Label35.TabIndex = 21
        Me.Label35.Text = "fld17"
        Me.Label35.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(317, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(34, 15)
        Me.Label34.TabIndex = 21
        Me.Label34.Text = "fld16"
        Me.Label34.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(314, 7)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 15)
        Me.Label33.TabIndex = 21
        Me.Label33.Text = "fld15"
        Me.Label33.Visible = False
        '
        'txtBalanceSpo
        '
        Me.txtBalanceSpo.AutoCovtFormat = True
        Me.txtBalanceSpo.AutoFocus = False
        Me.txtBalanceSpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtBalanceSpo.BlockChr = "'"
        Me.txtBalanceSpo.ClearOnDisable = False
        Me.txtBalanceSpo.CustomInputCharSet = Nothing
        Me.txtBalanceSpo.DBFieldName = Nothing
        Me.txtBalanceSpo.ErrorCode = Nothing
        Me.txtBalanceSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBalanceSpo.ForeColor = System.Drawing.Color.Black
        Me.txtBalanceSpo.InfoText = Nothing
        Me.txtBalanceSpo.Limit = False
        Me.txtBalanceSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalanceSpo.LimitMaxEcode = Nothing
        Me.txtBalanceSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalanceSpo.LimitMinEcode = Nothing
        Me.txtBalanceSpo.Location = New System.Drawing.Point(628, 4)
        Me.txtBalanceSpo.MaxLength = 13
        Me.txtBalanceSpo.Name = "txtBalanceSpo"
        Me.txtBalanceSpo.NegativeValueEnable = False
        Me.txtBalanceSpo.NotifyCode = Nothing
        Me.txtBalanceSpo.ReadOnly = True
        Me.txtBalanceSpo.RemoveEnter = True
        Me.txtBalanceSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBalanceSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtBalanceSpo.TabIndex = 36
        Me.txtBalanceSpo.TagID = Nothing
        '
        'txtNetWthSpo
        '
        Me.txtNetWthSpo.AutoCovtFormat = True
        Me.txtNetWthSpo.AutoFocus = False
        Me.txtNetWthSpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtNetWthSpo.BlockChr = "'"
        Me.txtNetWthSpo.ClearOnDisable = False
        Me.txtNetWthSpo.CustomInputCharSet = Nothing
        Me.txtNetWthSpo.DBFieldName = Nothing
        Me.txtNetWthSpo.ErrorCode = Nothing
        Me.txtNetWthSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNetWthSpo.ForeColor = System.Drawing.Color.Black
        Me.txtNetWthSpo.InfoText = Nothing
        Me.txtNetWthSpo.Limit = False
        Me.txtNetWthSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetWthSpo.LimitMaxEcode = Nothing
        Me.txtNetWthSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetWthSpo.LimitMinEcode = Nothing
        Me.txtNetWthSpo.Location = New System.Drawing.Point(765, 60)
        Me.txtNetWthSpo.MaxLength = 13
        Me.txtNetWthSpo.Name = "txtNetWthSpo"
        Me.txtNetWthSpo.NegativeValueEnable = False
        Me.txtNetWthSpo.NotifyCode = Nothing
        Me.txtNetWthSpo.ReadOnly = True
        Me.txtNetWthSpo.RemoveEnter = True
        Me.txtNetWthSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNetWthSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtNetWthSpo.TabIndex = 39
        Me.txtNetWthSpo.TagID = Nothing
        '
        'txtWthPaySpo
        '
        Me.txtWthPaySpo.AutoCovtFormat = True
        Me.txtWthPaySpo.AutoFocus = False
        Me.txtWthPaySpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtWthPaySpo.BlockChr = "'"
        Me.txtWthPaySpo.ClearOnDisable = False
        Me.txtWthPaySpo.CustomInputCharSet = Nothing
        Me.txtWthPaySpo.DBFieldName = Nothing
        Me.txtWthPaySpo.ErrorCode = Nothing
        Me.txtWthPaySpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWthPaySpo.ForeColor = System.Drawing.Color.Black
        Me.txtWthPaySpo.InfoText = Nothing
        Me.txtWthPaySpo.Limit = False
        Me.txtWthPaySpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthPaySpo.LimitMaxEcode = Nothing
        Me.txtWthPaySpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthPaySpo.LimitMinEcode = Nothing
        Me.txtWthPaySpo.Location = New System.Drawing.Point(628, 32)
        Me.txtWthPaySpo.MaxLength = 13
        Me.txtWthPaySpo.Name = "txtWthPaySpo"
        Me.txtWthPaySpo.NegativeValueEnable = False
        Me.txtWthPaySpo.NotifyCode = Nothing
        Me.txtWthPaySpo.ReadOnly = True
        Me.txtWthPaySpo.RemoveEnter = True
        Me.txtWthPaySpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtWthPaySpo.Size = New System.Drawing.Size(131, 21)
        Me.txtWthPaySpo.TabIndex = 37
        Me.txtWthPaySpo.TagID = Nothing
        '
        'txtNetSpo
        '
        Me.txtNetSpo.AutoCovtFormat = True
        Me.txtNetSpo.AutoFocus = False
        Me.txtNetSpo.BackColor = System.Drawing.Color.Gainsboro
        Me.txtNetSpo.BlockChr = "'"
        Me.txtNetSpo.ClearOnDisable = False
        Me.txtNetSpo.CustomInputCharSet = Nothing
        Me.txtNetSpo.DBFieldName = Nothing
        Me.txtNetSpo.ErrorCode = Nothing
        Me.txtNetSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNetSpo.ForeColor = System.Drawing.Color.Black
        Me.txtNetSpo.InfoText = Nothing
        Me.txtNetSpo.Limit = False
        Me.txtNetSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSpo.LimitMaxEcode = Nothing
        Me.txtNetSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSpo.LimitMinEcode = Nothing
        Me.txtNetSpo.Location = New System.Drawing.Point(628, 59)
        Me.txtNetSpo.MaxLength = 13
        Me.txtNetSpo.Name = "txtNetSpo"
        Me.txtNetSpo.NegativeValueEnable = False
        Me.txtNetSpo.NotifyCode = Nothing
        Me.txtNetSpo.ReadOnly = True
        Me.txtNetSpo.RemoveEnter = True
        Me.txtNetSpo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNetSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtNetSpo.TabIndex = 38
        Me.txtNetSpo.TagID = Nothing
        '
        'txtNetWthInc
        '
        Me.txtNetWthInc.AutoCovtFormat = True
        Me.txtNetWthInc.AutoFocus = False
        Me.txtNetWthInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtNetWthInc.BlockChr = "'"
        Me.txtNetWthInc.ClearOnDisable = False
        Me.txtNetWthInc.CustomInputCharSet = Nothing
        Me.txtNetWthInc.DBFieldName = Nothing
        Me.txtNetWthInc.ErrorCode = Nothing
        Me.txtNetWthInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNetWthInc.InfoText = Nothing
        Me.txtNetWthInc.Limit = False
        Me.txtNetWthInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetWthInc.LimitMaxEcode = Nothing
        Me.txtNetWthInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetWthInc.LimitMinEcode = Nothing
        Me.txtNetWthInc.Location = New System.Drawing.Point(490, 60)
        Me.txtNetWthInc.MaxLength = 13
        Me.txtNetWthInc.Name = "txtNetWthInc"
        Me.txtNetWthInc.NegativeValueEnable = False
        Me.txtNetWthInc.NotifyCode = Nothing
        Me.txtNetWthInc.ReadOnly = True
        Me.txtNetWthInc.RemoveEnter = True
        Me.txtNetWthInc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNetWthInc.Size = New System.Drawing.Size(131, 21)
        Me.txtNetWthInc.TabIndex = 19
        Me.txtNetWthInc.TagID = Nothing
        '
        'txtNetInc
        '
        Me.txtNetInc.AutoCovtFormat = True
        Me.txtNetInc.AutoFocus = False
        Me.txtNetInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtNetInc.BlockChr = "'"
        Me.txtNetInc.ClearOnDisable = False
        Me.txtNetInc.CustomInputCharSet = Nothing
        Me.txtNetInc.DBFieldName = Nothing
        Me.txtNetInc.ErrorCode = Nothing
        Me.txtNetInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNetInc.InfoText = Nothing
        Me.txtNetInc.Limit = False
        Me.txtNetInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetInc.LimitMaxEcode = Nothing
        Me.txtNetInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetInc.LimitMinEcode = Nothing
        Me.txtNetInc.Location = New System.Drawing.Point(353, 60)
        Me.txtNetInc.MaxLength = 13
        Me.txtNetInc.Name = "txtNetInc"
        Me.txtNetInc.NegativeValueEnable = False
        Me.txtNetInc.NotifyCode = Nothing
        Me.txtNetInc.ReadOnly = True
        Me.txtNetInc.RemoveEnter = True
        Me.txtNetInc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNetInc.Size = New System.Drawing.Size(131, 21)
        Me.txtNetInc.TabIndex = 18
        Me.txtNetInc.TagID = Nothing
        '
        'txtWthPayInc
        '
        Me.txtWthPayInc.AutoCovtFormat = True
        Me.txtWthPayInc.AutoFocus = False
        Me.txtWthPayInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtWthPayInc.BlockChr = "'"
        Me.txtWthPayInc.ClearOnDisable = False
        Me.txtWthPayInc.CustomInputCharSet = Nothing
        Me.txtWthPayInc.DBFieldName = Nothing
        Me.txtWthPayInc.ErrorCode = Nothing
        Me.txtWthPayInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtWthPayInc.InfoText = Nothing
        Me.txtWthPayInc.Limit = False
        Me.txtWthPayInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthPayInc.LimitMaxEcode = Nothing
        Me.txtWthPayInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthPayInc.LimitMinEcode = Nothing
        Me.txtWthPayInc.Location = New System.Drawing.Point(353, 32)
        Me.txtWthPayInc.MaxLength = 13
        Me.txtWthPayInc.Name = "txtWthPayInc"
        Me.txtWthPayInc.NegativeValueEnable = False
        Me.txtWthPayInc.NotifyCode = Nothing
        Me.txtWthPayInc.ReadOnly = True
        Me.txtWthPayInc.RemoveEnter = True
        Me.txtWthPayInc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtWthPayInc.Size = New System.Drawing.Size(131, 21)
        Me.txtWthPayInc.TabIndex = 17
        Me.txtWthPayInc.TagID = Nothing
        '
        'txtBalanceInc
        '
        Me.txtBalanceInc.AutoCovtFormat = True
        Me.txtBalanceInc.AutoFocus = False
        Me.txtBalanceInc.BackColor = System.Drawing.Color.Gainsboro
        Me.txtBalanceInc.BlockChr = "'"
        Me.txtBalanceInc.ClearOnDisable = False
        Me.txtBalanceInc.CustomInputCharSet = Nothing
        Me.txtBalanceInc.DBFieldName = Nothing
        Me.txtBalanceInc.ErrorCode = Nothing
        Me.txtBalanceInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtBalanceInc.InfoText = Nothing
        Me.txtBalanceInc.Limit = False
        Me.txtBalanceInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalanceInc.LimitMaxEcode = Nothing
        Me.txtBalanceInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBalanceInc.LimitMinEcode = Nothing
        Me.txtBalanceInc.Location = New System.Drawing.Point(353, 4)
        Me.txtBalanceInc.MaxLength = 13
        Me.txtBalanceInc.Name = "txtBalanceInc"
        Me.txtBalanceInc.NegativeValueEnable = False
        Me.txtBalanceInc.NotifyCode = Nothing
        Me.txtBalanceInc.ReadOnly = True
        Me.txtBalanceInc.RemoveEnter = True
        Me.txtBalanceInc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBalanceInc.Size = New System.Drawing.Size(131, 21)
        Me.txtBalanceInc.TabIndex = 16
        Me.txtBalanceInc.TagID = Nothing
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(2, 63)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "คงเหลือ"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(1, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(262, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "หัก ค่าใช้จ่าย ร้อยละ 40 แต่ไม่เกิน 60,000 บาท"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(1, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(225, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "คงเหลือ เงินได้40(1)(2)ก่อนหักค่าใช้จ่าย"
        '
        'FrmC1x
        '
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1015, 523)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "FrmC1x"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
