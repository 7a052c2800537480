Partial Class FrmSelect_Income
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.IControlNaviUnder1 = New Fenvevo.Net.iControlNaviUnder()
        Me.PanelExp = New System.Windows.Forms.Panel()
        Me.ChkE19 = New Material.Design.iChkBox()
        Me.ChkE16 = New Material.Design.iChkBox()
        Me.ChkE20 = New Material.Design.iChkBox()
        Me.ChkE18 = New Material.Design.iChkBox()
        Me.ChkC5 = New Material.Design.iChkBox()
        Me.ChkE17 = New Material.Design.iChkBox()
        Me.ChkE27 = New Material.Design.iChkBox()
        Me.ChkE26 = New Material.Design.iChkBox()
        Me.ChkE25 = New Material.Design.iChkBox()
        Me.ChkE24 = New Material.Design.iChkBox()
        Me.ChkE23 = New Material.Design.iChkBox()
        Me.ChkE22 = New Material.Design.iChkBox()
        Me.ChkE21 = New Material.Design.iChkBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ChkC0 = New Material.Design.iChkBox()
        Me.ChkE12 = New Material.Design.iChkBox()
        Me.ChkE11 = New Material.Design.iChkBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ChkC3 = New Material.Design.iChkBox()
        Me.ChkC2 = New Material.Design.iChkBox()
        Me.ChkC1 = New Material.Design.iChkBox()
        Me.ChkE10 = New Material.Design.iChkBox()
        Me.ChkE9 = New Material.Design.iChkBox()
        Me.ChkE8 = New Material.Design.iChkBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ChkE7 = New Material.Design.iChkBox()
        Me.ChkE6s = New Material.Design.iChkBox()
        Me.ChkE6 = New Material.Design.iChkBox()
        Me.ChkE15 = New Material.Design.iChkBox()
        Me.ChkE14 = New Material.Design.iChkBox()
        Me.ChkE13 = New Material.Design.iChkBox()
        Me.ChkE5 = New Material.Design.iChkBox()
        Me.ChkE4 = New Material.Design.iChkBox()
        Me.ChkE2 = New Material.Design.iChkBox()
        Me.ChkE1 = New Material.Design.iChkBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkC4 = New Material.Design.iChkBox()
        Me.PanelIncome = New System.Windows.Forms.Panel()
        Me.ChkFOtherWithoutTax = New Material.Design.iChkBox()
        Me.ChkFOther2 = New Material.Design.iChkBox()
        Me.ChkFOther1 = New Material.Design.iChkBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ChkF4B = New Material.Design.iChkBox()
        Me.ChkF8B = New Material.Design.iChkBox()
        Me.ChkFL = New Material.Design.iChkBox()
        Me.ChkFA = New Material.Design.iChkBox()
        Me.ChkFR = New Material.Design.iChkBox()
        Me.ChkF8A = New Material.Design.iChkBox()
        Me.ChkF7 = New Material.Design.iChkBox()
        Me.ChkF6 = New Material.Design.iChkBox()
        Me.ChkF5 = New Material.Design.iChkBox()
        Me.ChkF4A = New Material.Design.iChkBox()
        Me.ChkF3 = New Material.Design.iChkBox()
        Me.ChkF2 = New Material.Design.iChkBox()
        Me.ChkF1 = New Material.Design.iChkBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MainPanel.SuspendLayout()
        Me.PanelExp.SuspendLayout()
        Me.PanelIncome.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.IControlNaviUnder1)
        Me.MainPanel.Controls.Add(Me.PanelExp)
        Me.MainPanel.Controls.Add(Me.PanelIncome)
        Me.MainPanel.Location = New System.Drawing.Point(3, 2)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(903, 652)
        Me.MainPanel.TabIndex = 2
        '
        'IControlNaviUnder1
        '
        Me.IControlNaviUnder1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.IControlNaviUnder1.ButtonReset = False
        Me.IControlNaviUnder1.ClearAlertID = "W0010"
        Me.IControlNaviUnder1.Location = New System.Drawing.Point(-39, 597)
        Me.IControlNaviUnder1.Name = "IControlNaviUnder1"
        Me.IControlNaviUnder1.NextPage = "IncomeBegin"
        Me.IControlNaviUnder1.Size = New System.Drawing.Size(898, 36)
        Me.IControlNaviUnder1.TabIndex = 2
        '
        'PanelExp
        '
        Me.PanelExp.Controls.Add(Me.ChkE19)
        Me.PanelExp.Controls.Add(Me.ChkE16)
        Me.PanelExp.Controls.Add(Me.ChkE20)
        Me.PanelExp.Controls.Add(Me.ChkE18)
        Me.PanelExp.Controls.Add(Me.ChkC5)
        Me.PanelExp.Controls.Add(Me.ChkE17)
        Me.PanelExp.Controls.Add(Me.ChkE27)
        Me.PanelExp.Controls.Add(Me.ChkE26)
        Me.PanelExp.Controls.Add(Me.ChkE25)
        Me.PanelExp.Controls.Add(Me.ChkE24)
        Me.PanelExp.Controls.Add(Me.ChkE23)
        Me.PanelExp.Controls.Add(Me.ChkE22)
        Me.PanelExp.Controls.Add(Me.ChkE21)
        Me.PanelExp.Controls.Add(Me.Label37)
        Me.PanelExp.Controls.Add(Me.ChkC0)
        Me.PanelExp.Controls.Add(Me.ChkE12)
        Me.PanelExp.Controls.Add(Me.ChkE11)
        Me.PanelExp.Controls.Add(Me.Label27)
        Me.PanelExp.Controls.Add(Me.Label18)
        Me.PanelExp.Controls.Add(Me.Label30)
        Me.PanelExp.Controls.Add(Me.ChkC3)
        Me.PanelExp.Controls.Add(Me.ChkC2)
        Me.PanelExp.Controls.Add(Me.ChkC1)
        Me.PanelExp.Controls.Add(Me.ChkE10)
        Me.PanelExp.Controls.Add(Me.ChkE9)
        Me.PanelExp.Controls.Add(Me.ChkE8)
        Me.PanelExp.Controls.Add(Me.Label29)
        Me.PanelExp.Controls.Add(Me.ChkE7)
        Me.PanelExp.Controls.Add(Me.ChkE6s)
        Me.PanelExp.Controls.Add(Me.ChkE6)
        Me.PanelExp.Controls.Add(Me.ChkE15)
        Me.PanelExp.Controls.Add(Me.ChkE14)
        Me.PanelExp.Controls.Add(Me.ChkE13)
        Me.PanelExp.Controls.Add(Me.ChkE5)
        Me.PanelExp.Controls.Add(Me.ChkE4)
        Me.PanelExp.Controls.Add(Me.ChkE2)
        Me.PanelExp.Controls.Add(Me.ChkE1)
        Me.PanelExp.Controls.Add(Me.Label1)
        Me.PanelExp.Controls.Add(Me.ChkC4)
        Me.PanelExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelExp.Location = New System.Drawing.Point(516, 8)
        Me.PanelExp.Name = "PanelExp"
        Me.PanelExp.Size = New System.Drawing.Size(373, 584)
        Me.PanelExp.TabIndex = 1
        '
        'ChkE19
        '
        Me.ChkE19.AutoSize = True
        Me.ChkE19.AutoUnCheckOnDis = True
        Me.ChkE19.CodeID = "Songkran"
        Me.ChkE19.DBFieldName = "fp2_Mod21"
        Me.ChkE19.ECodeMax = "E1091"
        Me.ChkE19.ECodeMin = Nothing
        Me.ChkE19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ChkE19.ForeColor = System.Drawing.Color.Red
        Me.ChkE19.LimitMax = 15000.0R
        Me.ChkE19.LimitMin = 0R
        Me.ChkE19.Location = New System.Drawing.Point(321, 558)
        Me.ChkE19.Name = "ChkE19"
        Me.ChkE19.Size = New System.Drawing.Size(167, 20)
        Me.ChkE19.TabIndex = 17
        Me.ChkE19.Tag = "T3"
        Me.ChkE19.TagDbl = -1R
        Me.ChkE19.TagStr = "ค่าใช้จ่ายกินเที่ยวช่วงสงกรานต์"
        Me.ChkE19.TagStrII = Nothing
        Me.ChkE19.Text = "ค่าใช้จ่ายกินเที่ยวช่วงสงกรานต์"
        Me.ChkE19.TipStr = Nothing
        Me.ChkE19.UseVisualStyleBackColor = True
        Me.ChkE19.Visible = False
        '
        'ChkE16
        '
        Me.ChkE16.AutoSize = True
        Me.ChkE16.AutoUnCheckOnDis = True
        Me.ChkE16.CodeID = "travel"
        Me.ChkE16.DBFieldName = "fp2_Mod17"
        Me.ChkE16.ECodeMax = "E0342"
        Me.ChkE16.ECodeMin = Nothing
        Me.ChkE16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ChkE16.ForeColor = System.Drawing.Color.Red
        Me.ChkE16.LimitMax = 15000.0R
        Me.ChkE16.LimitMin = 0R
        Me.ChkE16.Location = New System.Drawing.Point(321, 542)
        Me.ChkE16.Name = "ChkE16"
        Me.ChkE16.Size = New System.Drawing.Size(202, 20)
        Me.ChkE16.TabIndex = 15
        Me.ChkE16.Tag = "T3"
        Me.ChkE16.TagDbl = -1R
        Me.ChkE16.TagStr = "ค่าการเดินทางท่องเที่ยวภายในประเทศ"
        Me.ChkE16.TagStrII = Nothing
        Me.ChkE16.Text = "ค่าการเดินทางท่องเที่ยวภายในประเทศ"
        Me.ChkE16.TipStr = Nothing
        Me.ChkE16.UseVisualStyleBackColor = True
        Me.ChkE16.Visible = False
        '
        'ChkE20
        '
        Me.ChkE20.AutoSize = True
        Me.ChkE20.AutoUnCheckOnDis = True
        Me.ChkE20.CodeID = "OTop"
        Me.ChkE20.DBFieldName = "fp2_Mod22"
        Me.ChkE20.ECodeMax = "E1096"
        Me.ChkE20.ECodeMin = Nothing
        Me.ChkE20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ChkE20.ForeColor = System.Drawing.Color.Red
        Me.ChkE20.LimitMax = 15000.0R
        Me.ChkE20.LimitMin = 0R
        Me.ChkE20.Location = New System.Drawing.Point(321, 591)
        Me.ChkE20.Name = "ChkE20"
        Me.ChkE20.Size = New System.Drawing.Size(294, 20)
        Me.ChkE20.TabIndex = 18
        Me.ChkE20.Tag = "T3"
        Me.ChkE20.TagDbl = -1R
        Me.ChkE20.TagStr = "ค่าซื้อสินค้า OTOP ในระหว่างวันที่ 1-31 สิงหาคม 2559"
        Me.ChkE20.TagStrII = Nothing
        Me.ChkE20.Text = "ค่าซื้อสินค้า OTOP ในระหว่างวันที่ 1-31 สิงหาคม 2559"
        Me.ChkE20.TipStr = Nothing
        Me.ChkE20.UseVisualStyleBackColor = True
        Me.ChkE20.Visible = False
        '
        'ChkE18
        '
        Me.ChkE18.AutoSize = True
        Me.ChkE18.AutoUnCheckOnDis = True
        Me.ChkE18.CodeID = "BuyGift"
        Me.ChkE18.DBFieldName = "fp2_Mod20"
        Me.ChkE18.ECodeMax = "E1100"
        Me.ChkE18.ECodeMin = Nothing
        Me.ChkE18.LimitMax = 15000.0R
        Me.ChkE18.LimitMin = 0R
        Me.ChkE18.Location = New System.Drawing.Point(31, 556)
        Me.ChkE18.Name = "ChkE18"
        Me.ChkE18.Size = New System.Drawing.Size(177, 20)
        Me.ChkE18.TabIndex = 26
        Me.ChkE18.Tag = "T3"
        Me.ChkE18.TagDbl = -1R
        Me.ChkE18.TagStr = "ค่าซื้อสินค้าหรือบริการในประเทศ"
        Me.ChkE18.TagStrII = Nothing
        Me.ChkE18.Text = "ค่าซื้อสินค้าหรือบริการในประเทศ"
        Me.ChkE18.TipStr = Nothing
        Me.ChkE18.UseVisualStyleBackColor = True
        '
        'ChkC5
        '
        Me.ChkC5.AutoSize = True
        Me.ChkC5.AutoUnCheckOnDis = True
        Me.ChkC5.CodeID = "saving"
        Me.ChkC5.DBFieldName = "fp2_Mod19"
        Me.ChkC5.ECodeMax = "E1093"
        Me.ChkC5.ECodeMin = Nothing
        Me.ChkC5.LimitMax = 13200.0R
        Me.ChkC5.LimitMin = 0R
        Me.ChkC5.Location = New System.Drawing.Point(31, 268)
        Me.ChkC5.Name = "ChkC5"
        Me.ChkC5.Size = New System.Drawing.Size(178, 20)
        Me.ChkC5.TabIndex = 21
        Me.ChkC5.Tag = "T3"
        Me.ChkC5.TagDbl = -1R
        Me.ChkC5.TagStr = "เงินสะสมกองทุนการออมแห่งชาติ"
        Me.ChkC5.TagStrII = Nothing
        Me.ChkC5.Text = "เงินสะสมกองทุนการออมแห่งชาติ"
        Me.ChkC5.TipStr = Nothing
        Me.ChkC5.UseVisualStyleBackColor = True
        '
        'ChkE17
        '
        Me.ChkE17.AutoSize = True
        Me.ChkE17.AutoUnCheckOnDis = True
        Me.ChkE17.CodeID = "RealEstate"
        Me.ChkE17.DBFieldName = "fp2_Mod18"
        Me.ChkE17.ECodeMax = "E1076"
        Me.ChkE17.ECodeMin = Nothing
        Me.ChkE17.LimitMax = 3000000.0R
        Me.ChkE17.LimitMin = 0R
        Me.ChkE17.Location = New System.Drawing.Point(31, 400)
        Me.ChkE17.Name = "ChkE17"
        Me.ChkE17.Size = New System.Drawing.Size(183, 20)
        Me.ChkE17.TabIndex = 16
        Me.ChkE17.Tag = "T5"
        Me.ChkE17.TagDbl = -1R
        Me.ChkE17.TagStr = "เงินได้ที่จ่ายเพื่อซื้ออสังหาริมทรัพย์"
        Me.ChkE17.TagStrII = Nothing
        Me.ChkE17.Text = "เงินได้ที่จ่ายเพื่อซื้ออสังหาริมทรัพย์"
        Me.ChkE17.TipStr = Nothing
        Me.ChkE17.UseVisualStyleBackColor = True
        '
        'ChkE27
        '
        Me.ChkE27.AutoSize = True
        Me.ChkE27.AutoUnCheckOnDis = True
        Me.ChkE27.CodeID = "DebitCard"
        Me.ChkE27.DBFieldName = "fp2_Mod30"
        Me.ChkE27.ECodeMax = "E1125"
        Me.ChkE27.ECodeMin = Nothing
        Me.ChkE27.Enabled = False
        Me.ChkE27.LimitMax = 0R
        Me.ChkE27.LimitMin = 0R
        Me.ChkE27.Location = New System.Drawing.Point(31, 444)
        Me.ChkE27.Name = "ChkE27"
        Me.ChkE27.Size = New System.Drawing.Size(237, 20)
        Me.ChkE27.TabIndex = 23
        Me.ChkE27.Tag = "T3"
        Me.ChkE27.TagDbl = -1R
        Me.ChkE27.TagStr = "ค่าธรรมเนียมจากการรับชำระเงินด้วยบัตรเดบิต"
        Me.ChkE27.TagStrII = Nothing
        Me.ChkE27.Text = "ค่าธรรมเนียมจากการรับชำระเงินด้วยบัตรเดบิต"
        Me.ChkE27.TipStr = Nothing
        Me.ChkE27.UseVisualStyleBackColor = True
        '
        'ChkE26
        '
        Me.ChkE26.AutoSize = True
        Me.ChkE26.AutoUnCheckOnDis = True
        Me.ChkE26.CodeID = "BuyCCTV"
        Me.ChkE26.DBFieldName = "fp2_Mod29"
        Me.ChkE26.ECodeMax = "E1117"
        Me.ChkE26.ECodeMin = Nothing
        Me.ChkE26.Enabled = False
        Me.ChkE26.LimitMax = 0R
        Me.ChkE26.LimitMin = 0R
        Me.ChkE26.Location = New System.Drawing.Point(31, 422)
        Me.ChkE26.Name = "ChkE26"
        Me.ChkE26.Size = New System.Drawing.Size(229, 20)
        Me.ChkE26.TabIndex = 22
        Me.ChkE26.Tag = "T3"
        Me.ChkE26.TagDbl = -1R
        Me.ChkE26.TagStr = "ค่าซื้อและติดตั้งระบบกล้องวงจรปิด(CCTV)"
        Me.ChkE26.TagStrII = Nothing
        Me.ChkE26.Text = "ค่าซื้อและติดตั้งระบบกล้องวงจรปิด(CCTV)"
        Me.ChkE26.TipStr = Nothing
        Me.ChkE26.UseVisualStyleBackColor = True
        '
        'ChkE25
        '
        Me.ChkE25.AutoSize = True
        Me.ChkE25.AutoUnCheckOnDis = True
        Me.ChkE25.CodeID = "BuyHealthInsurance"
        Me.ChkE25.DBFieldName = "fp2_Mod28"
        Me.ChkE25.ECodeMax = "E1114"
        Me.ChkE25.ECodeMin = Nothing
        Me.ChkE25.LimitMax = 15000.0R
        Me.ChkE25.LimitMin = 0R
        Me.ChkE25.Location = New System.Drawing.Point(31, 180)
        Me.ChkE25.Name = "ChkE25"
        Me.ChkE25.Size = New System.Drawing.Size(109, 20)
        Me.ChkE25.TabIndex = 4
        Me.ChkE25.Tag = "T3"
        Me.ChkE25.TagDbl = -1R
        Me.ChkE25.TagStr = "เบี้ยประกันสุขภาพ"
        Me.ChkE25.TagStrII = "Order1"
        Me.ChkE25.Text = "เบี้ยประกันสุขภาพ"
        Me.ChkE25.TipStr = Nothing
        Me.ChkE25.UseVisualStyleBackColor = True
        '
        'ChkE24
        '
        Me.ChkE24.AutoSize = True
        Me.ChkE24.AutoUnCheckOnDis = True
        Me.ChkE24.CodeID = "FloodDonation"
        Me.ChkE24.DBFieldName = "fp2_Mod27"
        Me.ChkE24.ECodeMax = "E1098"
        Me.ChkE24.ECodeMin = Nothing
        Me.ChkE24.LimitMax = 0R
        Me.ChkE24.LimitMin = 0R
        Me.ChkE24.Location = New System.Drawing.Point(31, 535)
        Me.ChkE24.Name = "ChkE24"
        Me.ChkE24.Size = New System.Drawing.Size(206, 20)
        Me.ChkE24.TabIndex = 24
        Me.ChkE24.Tag = "T4"
        Me.ChkE24.TagDbl = -1R
        Me.ChkE24.TagStr = "เงินบริจาคเพื่อช่วยเหลือผู้ประสบอุทกภัย"
        Me.ChkE24.TagStrII = Nothing
        Me.ChkE24.Text = "เงินบริจาคเพื่อช่วยเหลือผู้ประสบอุทกภัย"
        Me.ChkE24.TipStr = Nothing
        Me.ChkE24.UseVisualStyleBackColor = True
        '
        'ChkE23
        '
        Me.ChkE23.AutoUnCheckOnDis = True
        Me.ChkE23.CodeID = "CarRepairFlood"
        Me.ChkE23.DBFieldName = "fp2_Mod26"
        Me.ChkE23.ECodeMax = "E1106"
        Me.ChkE23.ECodeMin = Nothing
        Me.ChkE23.LimitMax = 60000.0R
        Me.ChkE23.LimitMin = 0R
        Me.ChkE23.Location = New System.Drawing.Point(31, 496)
        Me.ChkE23.Name = "ChkE23"
        Me.ChkE23.Size = New System.Drawing.Size(340, 40)
        Me.ChkE23.TabIndex = 25
        Me.ChkE23.Tag = "T3"
        Me.ChkE23.TagDbl = -1R
        Me.ChkE23.TagStr = "ค่าซ่อมรถ (จากอุทกภัย)"
        Me.ChkE23.TagStrII = Nothing
        Me.ChkE23.Text = "ค่าซ่อมรถ (จากอุทกภัยระหว่างวันที่ 1 ม.ค.2560 ถึงวันที่ 31 พ.ค. 2560 และวันที่ 5" & _
    " ก.ค.2560 ถึงวันที่ 31 ธ.ค.2560)"
        Me.ChkE23.TipStr = Nothing
        Me.ChkE23.UseVisualStyleBackColor = True
        '
        'ChkE22
        '
        Me.ChkE22.AutoUnCheckOnDis = True
        Me.ChkE22.CodeID = "HomeRepairFlood"
        Me.ChkE22.DBFieldName = "fp2_Mod25"
        Me.ChkE22.ECodeMax = "E1105"
        Me.ChkE22.ECodeMin = Nothing
        Me.ChkE22.LimitMax = 200000.0R
        Me.ChkE22.LimitMin = 0R
        Me.ChkE22.Location = New System.Drawing.Point(31, 463)
        Me.ChkE22.Name = "ChkE22"
        Me.ChkE22.Size = New System.Drawing.Size(339, 37)
        Me.ChkE22.TabIndex = 24
        Me.ChkE22.Tag = "T3"
        Me.ChkE22.TagDbl = -1R
        Me.ChkE22.TagStr = "ค่าซ่อมบ้าน (จากอุทกภัย)"
        Me.ChkE22.TagStrII = Nothing
        Me.ChkE22.Text = "ค่าซ่อมบ้าน (จากอุทกภัยระหว่างวันที่ 1 ม.ค. 2560 ถึงวันที่ 31 พ.ค. 2560 และวั" & _
    "นที่ 5 ก.ค.2560 ถึงวันที่ 31 ธ.ค.2560)"
        Me.ChkE22.TipStr = Nothing
        Me.ChkE22.UseVisualStyleBackColor = True
        '
        'ChkE21
        '
        Me.ChkE21.AutoSize = True
        Me.ChkE21.AutoUnCheckOnDis = True
        Me.ChkE21.CodeID = "DECTravel"
        Me.ChkE21.DBFieldName = "fp2_Mod23"
        Me.ChkE21.ECodeMax = "E1098"
        Me.ChkE21.ECodeMin = Nothing
        Me.ChkE21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ChkE21.ForeColor = System.Drawing.Color.Red
        Me.ChkE21.LimitMax = 15000.0R
        Me.ChkE21.LimitMin = 0R
        Me.ChkE21.Location = New System.Drawing.Point(321, 575)
        Me.ChkE21.Name = "ChkE21"
        Me.ChkE21.Size = New System.Drawing.Size(174, 20)
        Me.ChkE21.TabIndex = 19
        Me.ChkE21.Tag = "T3"
        Me.ChkE21.TagDbl = -1R
        Me.ChkE21.TagStr = "ค่าท่องเที่ยวเดือนธันวาคม 2559"
        Me.ChkE21.TagStrII = Nothing
        Me.ChkE21.Text = "ค่าท่องเที่ยวเดือนธันวาคม 2559"
        Me.ChkE21.TipStr = Nothing
        Me.ChkE21.UseVisualStyleBackColor = True
        Me.ChkE21.Visible = False
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label37.Location = New System.Drawing.Point(371, 1)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(2, 611)
        Me.Label37.TabIndex = 0
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkC0
        '
        Me.ChkC0.AutoSize = True
        Me.ChkC0.AutoUnCheckOnDis = False
        Me.ChkC0.Checked = True
        Me.ChkC0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkC0.CodeID = "PriVate"
        Me.ChkC0.DBFieldName = Nothing
        Me.ChkC0.ECodeMax = "E0325"
        Me.ChkC0.ECodeMin = "E0325"
        Me.ChkC0.LimitMax = 120000.0R
        Me.ChkC0.LimitMin = 0R
        Me.ChkC0.Location = New System.Drawing.Point(266, 5)
        Me.ChkC0.Name = "ChkC0"
        Me.ChkC0.Size = New System.Drawing.Size(100, 20)
        Me.ChkC0.TabIndex = 20
        Me.ChkC0.Tag = "T0"
        Me.ChkC0.TagDbl = -1R
        Me.ChkC0.TagStr = "ผู้มีเงินได้ [60,000 บาท หรือ 120,000 บาท แล้วแต่กรณี]"
        Me.ChkC0.TagStrII = Nothing
        Me.ChkC0.Text = "ลดหย่อนส่วนตัว"
        Me.ChkC0.TipStr = Nothing
        Me.ChkC0.UseVisualStyleBackColor = True
        Me.ChkC0.Visible = False
        '
        'ChkE12
        '
        Me.ChkE12.AutoSize = True
        Me.ChkE12.AutoUnCheckOnDis = True
        Me.ChkE12.CodeID = "home"
        Me.ChkE12.DBFieldName = "fp2_Mod16"
        Me.ChkE12.ECodeMax = Nothing
        Me.ChkE12.ECodeMin = Nothing
        Me.ChkE12.LimitMax = 0R
        Me.ChkE12.LimitMin = 0R
        Me.ChkE12.Location = New System.Drawing.Point(31, 378)
        Me.ChkE12.Name = "ChkE12"
        Me.ChkE12.Size = New System.Drawing.Size(255, 20)
        Me.ChkE12.TabIndex = 14
        Me.ChkE12.Tag = "T4"
        Me.ChkE12.TagDbl = -1R
        Me.ChkE12.TagStr = "ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้ออสังหาริมทรัพย์"
        Me.ChkE12.TagStrII = Nothing
        Me.ChkE12.Text = "ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้ออสังหาริมทรัพย์"
        Me.ChkE12.TipStr = Nothing
        Me.ChkE12.UseVisualStyleBackColor = True
        '
        'ChkE11
        '
        Me.ChkE11.AutoSize = True
        Me.ChkE11.AutoUnCheckOnDis = True
        Me.ChkE11.CodeID = "donate"
        Me.ChkE11.DBFieldName = "fp2_Mod15"
        Me.ChkE11.ECodeMax = Nothing
        Me.ChkE11.ECodeMin = Nothing
        Me.ChkE11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ChkE11.LimitMax = 0R
        Me.ChkE11.LimitMin = 0R
        Me.ChkE11.Location = New System.Drawing.Point(31, 356)
        Me.ChkE11.Name = "ChkE11"
        Me.ChkE11.Size = New System.Drawing.Size(74, 20)
        Me.ChkE11.TabIndex = 13
        Me.ChkE11.Tag = "T4"
        Me.ChkE11.TagDbl = -1R
        Me.ChkE11.TagStr = "เงินบริจาค"
        Me.ChkE11.TagStrII = Nothing
        Me.ChkE11.Text = "เงินบริจาค"
        Me.ChkE11.TipStr = Nothing
        Me.ChkE11.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(0, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(2, 595)
        Me.Label27.TabIndex = 0
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(2, 582)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(376, 2)
        Me.Label18.TabIndex = 0
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.Location = New System.Drawing.Point(-3, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(264, 22)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "เลือกเงินได้ที่ได้รับการยกเว้น / ค่าลดหย่อน"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkC3
        '
        Me.ChkC3.AutoSize = True
        Me.ChkC3.AutoUnCheckOnDis = True
        Me.ChkC3.CodeID = Nothing
        Me.ChkC3.DBFieldName = "fp2_Mod3"
        Me.ChkC3.ECodeMax = Nothing
        Me.ChkC3.ECodeMin = Nothing
        Me.ChkC3.Enabled = False
        Me.ChkC3.LimitMax = 0R
        Me.ChkC3.LimitMin = 0R
        Me.ChkC3.Location = New System.Drawing.Point(31, 70)
        Me.ChkC3.Name = "ChkC3"
        Me.ChkC3.Size = New System.Drawing.Size(232, 20)
        Me.ChkC3.TabIndex = 11
        Me.ChkC3.Tag = ""
        Me.ChkC3.TagDbl = -1R
        Me.ChkC3.TagStr = ""
        Me.ChkC3.TagStrII = Nothing
        Me.ChkC3.Text = "เงินสะสมกองทุนสงเคราะห์ครูโรงเรียนเอกชน"
        Me.ChkC3.TipStr = Nothing
        Me.ChkC3.UseVisualStyleBackColor = True
        '
        'ChkC2
        '
        Me.ChkC2.AutoSize = True
        Me.ChkC2.AutoUnCheckOnDis = True
        Me.ChkC2.CodeID = Nothing
        Me.ChkC2.DBFieldName = "fp2_Mod2"
        Me.ChkC2.ECodeMax = Nothing
        Me.ChkC2.ECodeMin = Nothing
        Me.ChkC2.Enabled = False
        Me.ChkC2.LimitMax = 0R
        Me.ChkC2.LimitMin = 0R
        Me.ChkC2.Location = New System.Drawing.Point(31, 48)
        Me.ChkC2.Name = "ChkC2"
        Me.ChkC2.Size = New System.Drawing.Size(96, 20)
        Me.ChkC2.TabIndex = 11
        Me.ChkC2.Tag = ""
        Me.ChkC2.TagDbl = -1R
        Me.ChkC2.TagStr = ""
        Me.ChkC2.TagStrII = Nothing
        Me.ChkC2.Text = "เงินสะสม กบข."
        Me.ChkC2.TipStr = Nothing
        Me.ChkC2.UseVisualStyleBackColor = True
        '
        'ChkC1
        '
        Me.ChkC1.AutoSize = True
        Me.ChkC1.AutoUnCheckOnDis = True
        Me.ChkC1.CodeID = Nothing
        Me.ChkC1.DBFieldName = "fp2_Mod1"
        Me.ChkC1.ECodeMax = Nothing
        Me.ChkC1.ECodeMin = Nothing
        Me.ChkC1.Enabled = False
        Me.ChkC1.LimitMax = 0R
        Me.ChkC1.LimitMin = 0R
        Me.ChkC1.Location = New System.Drawing.Point(31, 26)
        Me.ChkC1.Name = "ChkC1"
        Me.ChkC1.Size = New System.Drawing.Size(169, 20)
        Me.ChkC1.TabIndex = 11
        Me.ChkC1.Tag = "TA"
        Me.ChkC1.TagDbl = -1R
        Me.ChkC1.TagStr = "เงินสะสมกองทุนสำรองเลี้ยงชีพ (ส่วนที่ไม่เกิน 10,000 บาท)"
        Me.ChkC1.TagStrII = Nothing
        Me.ChkC1.Text = "เงินสะสมกองทุนสำรองเลี้ยงชีพ"
        Me.ChkC1.TipStr = Nothing
        Me.ChkC1.UseVisualStyleBackColor = True
        '
        'ChkE10
        '
        Me.ChkE10.AutoSize = True
        Me.ChkE10.AutoUnCheckOnDis = True
        Me.ChkE10.CodeID = "sport"
        Me.ChkE10.DBFieldName = "fp2_Mod14"
        Me.ChkE10.ECodeMax = Nothing
        Me.ChkE10.ECodeMin = Nothing
        Me.ChkE10.LimitMax = 0R
        Me.ChkE10.LimitMin = 0R
        Me.ChkE10.Location = New System.Drawing.Point(31, 334)
        Me.ChkE10.Name = "ChkE10"
        Me.ChkE10.Size = New System.Drawing.Size(204, 20)
        Me.ChkE10.TabIndex = 13
        Me.ChkE10.Tag = "T4"
        Me.ChkE10.TagDbl = -1R
        Me.ChkE10.TagStr = "เงินบริจาคสนับสนุนการศึกษา / การกีฬา"
        Me.ChkE10.TagStrII = Nothing
        Me.ChkE10.Text = "เงินบริจาคสนับสนุนการศึกษา / การกีฬา"
        Me.ChkE10.TipStr = Nothing
        Me.ChkE10.UseVisualStyleBackColor = True
        '
        'ChkE9
        '
        Me.ChkE9.AutoSize = True
        Me.ChkE9.AutoUnCheckOnDis = True
        Me.ChkE9.CodeID = "HomeLoan"
        Me.ChkE9.DBFieldName = "fp2_Mod13"
        Me.ChkE9.ECodeMax = Nothing
        Me.ChkE9.ECodeMin = Nothing
        Me.ChkE9.LimitMax = 0R
        Me.ChkE9.LimitMin = 0R
        Me.ChkE9.Location = New System.Drawing.Point(31, 312)
        Me.ChkE9.Name = "ChkE9"
        Me.ChkE9.Size = New System.Drawing.Size(278, 20)
        Me.ChkE9.TabIndex = 10
        Me.ChkE9.Tag = "T3"
        Me.ChkE9.TagDbl = -1R
        Me.ChkE9.TagStr = "ดอกเบี้ยเงินกู้ยืมเพื่อซื้อ เช่าชื้อ หรือสร้างอาคารที่อยู่อาศัย"
        Me.ChkE9.TagStrII = "Order2"
        Me.ChkE9.Text = "ดอกเบี้ยเงินกู้ยืมเพื่อซื้อ เช่าชื้อ หรือสร้างอาคารที่อยู่อาศัย"
        Me.ChkE9.TipStr = Nothing
        Me.ChkE9.UseVisualStyleBackColor = True
        '
        'ChkE8
        '
        Me.ChkE8.AutoSize = True
        Me.ChkE8.AutoUnCheckOnDis = True
        Me.ChkE8.CodeID = "LTF"
        Me.ChkE8.DBFieldName = "fp2_Mod12"
        Me.ChkE8.ECodeMax = Nothing
        Me.ChkE8.ECodeMin = Nothing
        Me.ChkE8.LimitMax = 0R
        Me.ChkE8.LimitMin = 0R
        Me.ChkE8.Location = New System.Drawing.Point(31, 290)
        Me.ChkE8.Name = "ChkE8"
        Me.ChkE8.Size = New System.Drawing.Size(261, 20)
        Me.ChkE8.TabIndex = 9
        Me.ChkE8.Tag = "T3"
        Me.ChkE8.TagDbl = -1R
        Me.ChkE8.TagStr = "ค่าซื้อหน่วยลงทุนในกองทุนรวมหุ้นระยะยาว (LTF)"
        Me.ChkE8.TagStrII = "Order2"
        Me.ChkE8.Text = "ค่าซื้อหน่วยลงทุนในกองทุนรวมหุ้นระยะยาว (LTF)"
        Me.ChkE8.TipStr = Nothing
        Me.ChkE8.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.Location = New System.Drawing.Point(75, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(325, 2)
        Me.Label29.TabIndex = 0
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ChkE7
        '
        Me.ChkE7.AutoSize = True
        Me.ChkE7.AutoUnCheckOnDis = True
        Me.ChkE7.CodeID = "RMF"
        Me.ChkE7.DBFieldName = "fp2_Mod11"
        Me.ChkE7.ECodeMax = Nothing
        Me.ChkE7.ECodeMin = Nothing
        Me.ChkE7.LimitMax = 0R
        Me.ChkE7.LimitMin = 0R
        Me.ChkE7.Location = New System.Drawing.Point(31, 246)
        Me.ChkE7.Name = "ChkE7"
        Me.ChkE7.Size = New System.Drawing.Size(280, 20)
        Me.ChkE7.TabIndex = 8
        Me.ChkE7.Tag = "T3"
        Me.ChkE7.TagDbl = -1R
        Me.ChkE7.TagStr = "ค่าซื้อหน่วยลงทุนในกองทุนรวมเพื่อการเลี้ยงชีพ (RMF)"
        Me.ChkE7.TagStrII = "Order2"
        Me.ChkE7.Text = "ค่าซื้อหน่วยลงทุนในกองทุนรวมเพื่อการเลี้ยงชีพ (RMF)"
        Me.ChkE7.TipStr = Nothing
        Me.ChkE7.UseVisualStyleBackColor = True
        '
        'ChkE6s
        '
        Me.ChkE6s.AutoSize = True
        Me.ChkE6s.AutoUnCheckOnDis = True
        Me.ChkE6s.CodeID = "SelfSpoSocialInsurance"
        Me.ChkE6s.DBFieldName = "fp2_Mod10s"
        Me.ChkE6s.ECodeMax = ""
        Me.ChkE6s.ECodeMin = ""
        Me.ChkE6s.LimitMax = 0R
        Me.ChkE6s.LimitMin = 0R
        Me.ChkE6s.Location = New System.Drawing.Point(145, 180)
        Me.ChkE6s.Name = "ChkE6s"
        Me.ChkE6s.Size = New System.Drawing.Size(245, 20)
        Me.ChkE6s.TabIndex = 12
        Me.ChkE6s.Tag = "T3"
        Me.ChkE6s.TagDbl = -1R
        Me.ChkE6s.TagStr = "เงินสมทบกองทุนประกันสังคมคู่สมรสไม่มีเงินได้"
        Me.ChkE6s.TagStrII = ""
        Me.ChkE6s.Text = "เงินสมทบกองทุนประกันสังคมคู่สมรสไม่มีเงินได้"
        Me.ChkE6s.TipStr = Nothing
        Me.ChkE6s.UseVisualStyleBackColor = True
        Me.ChkE6s.Visible = False
        '
        'ChkE6
        '
        Me.ChkE6.AutoSize = True
        Me.ChkE6.AutoUnCheckOnDis = True
        Me.ChkE6.CodeID = "SocialInsurance"
        Me.ChkE6.DBFieldName = "fp2_Mod10"
        Me.ChkE6.ECodeMax = Nothing
        Me.ChkE6.ECodeMin = Nothing
        Me.ChkE6.LimitMax = 0R
        Me.ChkE6.LimitMin = 0R
        Me.ChkE6.Location = New System.Drawing.Point(31, 224)
        Me.ChkE6.Name = "ChkE6"
        Me.ChkE6.Size = New System.Drawing.Size(164, 20)
        Me.ChkE6.TabIndex = 11
        Me.ChkE6.Tag = "T3"
        Me.ChkE6.TagDbl = -1R
        Me.ChkE6.TagStr = "เงินสมทบกองทุนประกันสังคม"
        Me.ChkE6.TagStrII = ""
        Me.ChkE6.Text = "เงินสมทบกองทุนประกันสังคม"
        Me.ChkE6.TipStr = Nothing
        Me.ChkE6.UseVisualStyleBackColor = True
        '
        'ChkE15
        '
        Me.ChkE15.AutoSize = True
        Me.ChkE15.AutoUnCheckOnDis = False
        Me.ChkE15.CodeID = "EmtSpo"
        Me.ChkE15.DBFieldName = Nothing
        Me.ChkE15.ECodeMax = Nothing
        Me.ChkE15.ECodeMin = Nothing
        Me.ChkE15.LimitMax = 60000.0R
        Me.ChkE15.LimitMin = 0R
        Me.ChkE15.Location = New System.Drawing.Point(213, 29)
        Me.ChkE15.Name = "ChkE15"
        Me.ChkE15.Size = New System.Drawing.Size(148, 20)
        Me.ChkE15.TabIndex = 0
        Me.ChkE15.Tag = "T0"
        Me.ChkE15.TagDbl = -1R
        Me.ChkE15.TagStr = "คู่สมรส [30,000 บาท กรณีมีเงินได้/ไม่มีเงินได้]"
        Me.ChkE15.TagStrII = Nothing
        Me.ChkE15.Text = "ลดหย่อนคู่สมรสไม่มีเงินได้"
        Me.ChkE15.TipStr = Nothing
        Me.ChkE15.UseVisualStyleBackColor = True
        Me.ChkE15.Visible = False
        '
        'ChkE14
        '
        Me.ChkE14.AutoSize = True
        Me.ChkE14.AutoUnCheckOnDis = False
        Me.ChkE14.CodeID = "InsSpo"
        Me.ChkE14.DBFieldName = Nothing
        Me.ChkE14.ECodeMax = Nothing
        Me.ChkE14.ECodeMin = Nothing
        Me.ChkE14.LimitMax = 0R
        Me.ChkE14.LimitMin = 0R
        Me.ChkE14.Location = New System.Drawing.Point(201, 218)
        Me.ChkE14.Name = "ChkE14"
        Me.ChkE14.Size = New System.Drawing.Size(176, 20)
        Me.ChkE14.TabIndex = 7
        Me.ChkE14.Tag = "T3"
        Me.ChkE14.TagDbl = -1R
        Me.ChkE14.TagStr = "เบี้ยประกันชีวิตคู่สมรสไม่มีเงินได้"
        Me.ChkE14.TagStrII = "Order2"
        Me.ChkE14.Text = "เบี้ยประกันชีวิตคู่สมรสไม่มีเงินได้"
        Me.ChkE14.TipStr = Nothing
        Me.ChkE14.UseVisualStyleBackColor = True
        Me.ChkE14.Visible = False
        '
        'ChkE13
        '
        Me.ChkE13.AutoSize = True
        Me.ChkE13.AutoUnCheckOnDis = False
        Me.ChkE13.CodeID = "Bamnan"
        Me.ChkE13.DBFieldName = Nothing
        Me.ChkE13.ECodeMax = Nothing
        Me.ChkE13.ECodeMin = Nothing
        Me.ChkE13.LimitMax = 0R
        Me.ChkE13.LimitMin = 0R
        Me.ChkE13.Location = New System.Drawing.Point(201, 199)
        Me.ChkE13.Name = "ChkE13"
        Me.ChkE13.Size = New System.Drawing.Size(219, 20)
        Me.ChkE13.TabIndex = 6
        Me.ChkE13.Tag = "T3"
        Me.ChkE13.TagDbl = -1R
        Me.ChkE13.TagStr = "เบี้ยประกันชีวิตแบบบำนาญ"
        Me.ChkE13.TagStrII = "Order1"
        Me.ChkE13.Text = "เบี้ยประกันชีวิต เบี้ยประกันชีวิตแบบบำนาญ"
        Me.ChkE13.TipStr = Nothing
        Me.ChkE13.UseVisualStyleBackColor = True
        Me.ChkE13.Visible = False
        '
        'ChkE5
        '
        Me.ChkE5.AutoSize = True
        Me.ChkE5.AutoUnCheckOnDis = True
        Me.ChkE5.CodeID = "Insurance"
        Me.ChkE5.DBFieldName = "fp2_Mod9"
        Me.ChkE5.ECodeMax = Nothing
        Me.ChkE5.ECodeMin = Nothing
        Me.ChkE5.LimitMax = 0R
        Me.ChkE5.LimitMin = 0R
        Me.ChkE5.Location = New System.Drawing.Point(31, 202)
        Me.ChkE5.Name = "ChkE5"
        Me.ChkE5.Size = New System.Drawing.Size(219, 20)
        Me.ChkE5.TabIndex = 5
        Me.ChkE5.Tag = "T3"
        Me.ChkE5.TagDbl = -1R
        Me.ChkE5.TagStr = "เบี้ยประกันชีวิต"
        Me.ChkE5.TagStrII = "Order1"
        Me.ChkE5.Text = "เบี้ยประกันชีวิต เบี้ยประกันชีวิตแบบบำนาญ"
        Me.ChkE5.TipStr = Nothing
        Me.ChkE5.UseVisualStyleBackColor = True
        '
        'ChkE4
        '
        Me.ChkE4.AutoSize = True
        Me.ChkE4.AutoUnCheckOnDis = True
        Me.ChkE4.CodeID = "ParentIns"
        Me.ChkE4.DBFieldName = "fp2_Mod8"
        Me.ChkE4.ECodeMax = Nothing
        Me.ChkE4.ECodeMin = Nothing
        Me.ChkE4.LimitMax = 0R
        Me.ChkE4.LimitMin = 0R
        Me.ChkE4.Location = New System.Drawing.Point(31, 158)
        Me.ChkE4.Name = "ChkE4"
        Me.ChkE4.Size = New System.Drawing.Size(158, 20)
        Me.ChkE4.TabIndex = 3
        Me.ChkE4.Tag = "T2.2"
        Me.ChkE4.TagDbl = -1R
        Me.ChkE4.TagStr = "เบี้ยประกันสุขภาพบิดามารดาของผู้มีเงินได้และคู่สมรส"
        Me.ChkE4.TagStrII = Nothing
        Me.ChkE4.Text = "เบี้ยประกันสุขภาพบิดามารดา"
        Me.ChkE4.TipStr = Nothing
        Me.ChkE4.UseVisualStyleBackColor = True
        '
        'ChkE2
        '
        Me.ChkE2.AutoSize = True
        Me.ChkE2.AutoUnCheckOnDis = True
        Me.ChkE2.CodeID = "65y"
        Me.ChkE2.DBFieldName = "fp2_Mod6"
        Me.ChkE2.ECodeMax = Nothing
        Me.ChkE2.ECodeMin = Nothing
        Me.ChkE2.LimitMax = 0R
        Me.ChkE2.LimitMin = 0R
        Me.ChkE2.Location = New System.Drawing.Point(31, 136)
        Me.ChkE2.Name = "ChkE2"
        Me.ChkE2.Size = New System.Drawing.Size(251, 20)
        Me.ChkE2.TabIndex = 2
        Me.ChkE2.Tag = "T2.1"
        Me.ChkE2.TagDbl = -1R
        Me.ChkE2.TagStr = "อุปการะเลี้ยงดูบิดามารดาที่มีอายุตั้งแต่ 60 ปีขึ้นไป"
        Me.ChkE2.TagStrII = Nothing
        Me.ChkE2.Text = "อุปการะเลี้ยงดูบิดามารดาที่มีอายุตั้งแต่ 60 ปีขึ้นไป"
        Me.ChkE2.TipStr = Nothing
        Me.ChkE2.UseVisualStyleBackColor = True
        '
        'ChkE1
        '
        Me.ChkE1.AutoSize = True
        Me.ChkE1.AutoUnCheckOnDis = True
        Me.ChkE1.CodeID = "son"
        Me.ChkE1.DBFieldName = "fp2_Mod5"
        Me.ChkE1.ECodeMax = Nothing
        Me.ChkE1.ECodeMin = Nothing
        Me.ChkE1.LimitMax = 0R
        Me.ChkE1.LimitMin = 0R
        Me.ChkE1.Location = New System.Drawing.Point(31, 114)
        Me.ChkE1.Name = "ChkE1"
        Me.ChkE1.Size = New System.Drawing.Size(47, 20)
        Me.ChkE1.TabIndex = 1
        Me.ChkE1.Tag = "T1"
        Me.ChkE1.TagDbl = -1R
        Me.ChkE1.TagStr = "บุตร"
        Me.ChkE1.TagStrII = Nothing
        Me.ChkE1.Text = "บุตร"
        Me.ChkE1.TipStr = Nothing
        Me.ChkE1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(238, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "(กรณีนำมารวมคำนวณภาษี)"
        '
        'ChkC4
        '
        Me.ChkC4.AutoSize = True
        Me.ChkC4.AutoUnCheckOnDis = True
        Me.ChkC4.CodeID = Nothing
        Me.ChkC4.DBFieldName = "fp2_Mod4"
        Me.ChkC4.ECodeMax = Nothing
        Me.ChkC4.ECodeMin = Nothing
        Me.ChkC4.Enabled = False
        Me.ChkC4.LimitMax = 0R
        Me.ChkC4.LimitMin = 0R
        Me.ChkC4.Location = New System.Drawing.Point(31, 92)
        Me.ChkC4.Name = "ChkC4"
        Me.ChkC4.Size = New System.Drawing.Size(212, 20)
        Me.ChkC4.TabIndex = 11
        Me.ChkC4.Tag = ""
        Me.ChkC4.TagDbl = -1R
        Me.ChkC4.TagStr = ""
        Me.ChkC4.TagStrII = Nothing
        Me.ChkC4.Text = "เงินค่าชดเชยที่ได้รับตามกฏหมายแรงงาน"
        Me.ChkC4.TipStr = Nothing
        Me.ChkC4.UseVisualStyleBackColor = True
        '
        'PanelIncome
        '
        Me.PanelIncome.Controls.Add(Me.ChkFOtherWithoutTax)
        Me.PanelIncome.Controls.Add(Me.ChkFOther2)
        Me.PanelIncome.Controls.Add(Me.ChkFOther1)
        Me.PanelIncome.Controls.Add(Me.Label36)
        Me.PanelIncome.Controls.Add(Me.Label12)
        Me.PanelIncome.Controls.Add(Me.Label2)
        Me.PanelIncome.Controls.Add(Me.Label8)
        Me.PanelIncome.Controls.Add(Me.Label6)
        Me.PanelIncome.Controls.Add(Me.Label7)
        Me.PanelIncome.Controls.Add(Me.Label5)
        Me.PanelIncome.Controls.Add(Me.Label4)
        Me.PanelIncome.Controls.Add(Me.Label3)
        Me.PanelIncome.Controls.Add(Me.ChkF4B)
        Me.PanelIncome.Controls.Add(Me.ChkF8B)
        Me.PanelIncome.Controls.Add(Me.ChkFL)
        Me.PanelIncome.Controls.Add(Me.ChkFA)
        Me.PanelIncome.Controls.Add(Me.ChkFR)
        Me.PanelIncome.Controls.Add(Me.ChkF8A)
        Me.PanelIncome.Controls.Add(Me.ChkF7)
        Me.PanelIncome.Controls.Add(Me.ChkF6)
        Me.PanelIncome.Controls.Add(Me.ChkF5)
        Me.PanelIncome.Controls.Add(Me.ChkF4A)
        Me.PanelIncome.Controls.Add(Me.ChkF3)
        Me.PanelIncome.Controls.Add(Me.ChkF2)
        Me.PanelIncome.Controls.Add(Me.ChkF1)
        Me.PanelIncome.Controls.Add(Me.Label13)
        Me.PanelIncome.Controls.Add(Me.Label11)
        Me.PanelIncome.Controls.Add(Me.Label10)
        Me.PanelIncome.Controls.Add(Me.Label9)
        Me.PanelIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelIncome.Location = New System.Drawing.Point(12, 8)
        Me.PanelIncome.Name = "PanelIncome"
        Me.PanelIncome.Size = New System.Drawing.Size(498, 584)
        Me.PanelIncome.TabIndex = 1
        '
        'ChkFOtherWithoutTax
        '
        Me.ChkFOtherWithoutTax.AutoSize = True
        Me.ChkFOtherWithoutTax.AutoUnCheckOnDis = True
        Me.ChkFOtherWithoutTax.CodeID = "E0603"
        Me.ChkFOtherWithoutTax.DBFieldName = "fp2_Inc16"
        Me.ChkFOtherWithoutTax.ECodeMax = Nothing
        Me.ChkFOtherWithoutTax.ECodeMin = Nothing
        Me.ChkFOtherWithoutTax.Enabled = False
        Me.ChkFOtherWithoutTax.LimitMax = 0R
        Me.ChkFOtherWithoutTax.LimitMin = 0R
        Me.ChkFOtherWithoutTax.Location = New System.Drawing.Point(26, 441)
        Me.ChkFOtherWithoutTax.Name = "ChkFOtherWithoutTax"
        Me.ChkFOtherWithoutTax.Size = New System.Drawing.Size(392, 20)
        Me.ChkFOtherWithoutTax.TabIndex = 16
        Me.ChkFOtherWithoutTax.Tag = "FrmCOtherIncWithOutTax"
        Me.ChkFOtherWithoutTax.TagDbl = 0R
        Me.ChkFOtherWithoutTax.TagStr = "เงินได้ที่นำมาเป็นฐานคำนวณซื้อหน่วยลงทุน"
        Me.ChkFOtherWithoutTax.TagStrII = "n2559"
        Me.ChkFOtherWithoutTax.Text = "เงินพึงประเมินที่ได้สิทธิเลือกเสียภาษีโดยไม่ต้องนำมารวมคำนวณภาษีกับเงินได้อื่น "
        Me.ChkFOtherWithoutTax.TipStr = "เงินได้ที่นำมาเป็นฐานคำนวณซื้อหน่วยลงทุน"
        Me.ChkFOtherWithoutTax.UseVisualStyleBackColor = True
        '
        'ChkFOther2
        '
        Me.ChkFOther2.AutoSize = True
        Me.ChkFOther2.AutoUnCheckOnDis = True
        Me.ChkFOther2.CodeID = "E0602"
        Me.ChkFOther2.DBFieldName = "fp2_Inc15"
        Me.ChkFOther2.ECodeMax = Nothing
        Me.ChkFOther2.ECodeMin = Nothing
        Me.ChkFOther2.LimitMax = 0R
        Me.ChkFOther2.LimitMin = 0R
        Me.ChkFOther2.Location = New System.Drawing.Point(26, 415)
        Me.ChkFOther2.Name = "ChkFOther2"
        Me.ChkFOther2.Size = New System.Drawing.Size(301, 20)
        Me.ChkFOther2.TabIndex = 15
        Me.ChkFOther2.Tag = "FrmC42"
        Me.ChkFOther2.TagDbl = 0R
        Me.ChkFOther2.TagStr = "เงินได้จาการให้หรือการรับ"
        Me.ChkFOther2.TagStrII = "n2559"
        Me.ChkFOther2.Text = "เงินได้จาการให้หรือการรับ(โดยเลือกเสียภาษีในอัตราร้อยละ5)"
        Me.ChkFOther2.TipStr = "เงินได้ที่นายจ้างจ่ายให้ครั้งเดียวเพราะเหตุออกจากงาน"
        Me.ChkFOther2.UseVisualStyleBackColor = True
        '
        'ChkFOther1
        '
        Me.ChkFOther1.AutoSize = True
        Me.ChkFOther1.AutoUnCheckOnDis = True
        Me.ChkFOther1.CodeID = "E0602"
        Me.ChkFOther1.DBFieldName = "fp2_Inc14"
        Me.ChkFOther1.ECodeMax = Nothing
        Me.ChkFOther1.ECodeMin = Nothing
        Me.ChkFOther1.LimitMax = 0R
        Me.ChkFOther1.LimitMin = 0R
        Me.ChkFOther1.Location = New System.Drawing.Point(26, 389)
        Me.ChkFOther1.Name = "ChkFOther1"
        Me.ChkFOther1.Size = New System.Drawing.Size(353, 20)
        Me.ChkFOther1.TabIndex = 14
        Me.ChkFOther1.Tag = "FrmC42"
        Me.ChkFOther1.TagDbl = 0R
        Me.ChkFOther1.TagStr = "เงินได้จาการให้หรือการรับ"
        Me.ChkFOther1.TagStrII = "n2559"
        Me.ChkFOther1.Text = "เงินได้จาการให้หรือการรับ(โดยเลือกนำมารวมคำนวณภาษีกับเงินได้อื่น ๆ)"
        Me.ChkFOther1.TipStr = "เงินได้จาการให้หรือการรับ"
        Me.ChkFOther1.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label36.Location = New System.Drawing.Point(496, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(2, 583)
        Me.Label36.TabIndex = 0
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(41, 464)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(205, 16)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "ที่นำมาเป็นฐานในการคำนวณซื้อหน่วยลงทุน"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(287, 364)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "(กรณีไม่นำไปรวมคำนวณภาษี)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(216, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "จากบริษัทฯ ที่ตั้งขึ้นตามกฏหมายไทย"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(236, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "จากบริษัทต่างประเทศ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(357, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "เงินลดทุน เงินเพิ่มทุนฯ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(41, 266)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(258, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "เงินได้อื่นๆ นอกจากเงินได้ตามมาตรา 40(1)-(7) ข้างต้น"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(41, 219)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "ในส่วนสำคัญ นอกจากเครื่องมือ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(204, 291)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(206, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "(เลือกไม่นำไปรวมคำนวณภาษีกับเงินได้อื่นๆ)"
        '
        'ChkF4B
        '
        Me.ChkF4B.AutoSize = True
        Me.ChkF4B.AutoUnCheckOnDis = True
        Me.ChkF4B.CodeID = "E0532"
        Me.ChkF4B.DBFieldName = "fp2_Inc12"
        Me.ChkF4B.ECodeMax = Nothing
        Me.ChkF4B.ECodeMin = Nothing
        Me.ChkF4B.LimitMax = 0R
        Me.ChkF4B.LimitMin = 0R
        Me.ChkF4B.Location = New System.Drawing.Point(26, 124)
        Me.ChkF4B.Name = "ChkF4B"
        Me.ChkF4B.Size = New System.Drawing.Size(195, 20)
        Me.ChkF4B.TabIndex = 5
        Me.ChkF4B.Tag = "FrmC4_Sheet"
        Me.ChkF4B.TagDbl = 0R
        Me.ChkF4B.TagStr = "มาตรา 40(4)(ข) เงินปันผลฯ จากหุ้น"
        Me.ChkF4B.TagStrII = Nothing
        Me.ChkF4B.Text = "มาตรา 40(4)(ข) เงินได้จากเงินปันผล"
        Me.ChkF4B.TipStr = "มาตรา 40(4) เงินได้จากเงินปันผลจากบริษัทฯ ที่ตั้งขึ้นตามกฏหมายไทย"
        Me.ChkF4B.UseVisualStyleBackColor = True
        '
        'ChkF8B
        '
        Me.ChkF8B.AutoSize = True
        Me.ChkF8B.AutoUnCheckOnDis = True
        Me.ChkF8B.CodeID = "E0078"
        Me.ChkF8B.DBFieldName = "fp2_Inc9"
        Me.ChkF8B.ECodeMax = Nothing
        Me.ChkF8B.ECodeMin = Nothing
        Me.ChkF8B.LimitMax = 0R
        Me.ChkF8B.LimitMin = 0R
        Me.ChkF8B.Location = New System.Drawing.Point(26, 290)
        Me.ChkF8B.Name = "ChkF8B"
        Me.ChkF8B.Size = New System.Drawing.Size(186, 20)
        Me.ChkF8B.TabIndex = 10
        Me.ChkF8B.Tag = "FrmC9"
        Me.ChkF8B.TagDbl = 9.0R
        Me.ChkF8B.TagStr = "มาตรา 40(8) ขายอสังหาฯ"
        Me.ChkF8B.TagStrII = Nothing
        Me.ChkF8B.Text = "เงินได้จากการขายอสังหาริมทรัพย์ฯ"
        Me.ChkF8B.TipStr = "เงินได้จากการขายอสังหาริมทรัพย์ฯ"
        Me.ChkF8B.UseVisualStyleBackColor = True
        '
        'ChkFL
        '
        Me.ChkFL.AutoSize = True
        Me.ChkFL.AutoUnCheckOnDis = True
        Me.ChkFL.CodeID = "E03340"
        Me.ChkFL.DBFieldName = "fp2_Inc11"
        Me.ChkFL.ECodeMax = Nothing
        Me.ChkFL.ECodeMin = Nothing
        Me.ChkFL.LimitMax = 0R
        Me.ChkFL.LimitMin = 0R
        Me.ChkFL.Location = New System.Drawing.Point(26, 338)
        Me.ChkFL.Name = "ChkFL"
        Me.ChkFL.Size = New System.Drawing.Size(216, 20)
        Me.ChkFL.TabIndex = 12
        Me.ChkFL.Tag = "FrmC8LTFRMF"
        Me.ChkFL.TagDbl = 0R
        Me.ChkFL.TagStr = "มาตรา 40(8) ค่าขาย LTF"
        Me.ChkFL.TagStrII = Nothing
        Me.ChkFL.Text = "เงินค่าขายกองทุนรวมหุ้นระยะยาว (LTF)"
        Me.ChkFL.TipStr = "เงินค่าขายกองทุนรวมหุ้นระยะยาว (LTF)"
        Me.ChkFL.UseVisualStyleBackColor = True
        '
        'ChkFA
        '
        Me.ChkFA.AutoSize = True
        Me.ChkFA.AutoUnCheckOnDis = True
        Me.ChkFA.CodeID = "E0133"
        Me.ChkFA.DBFieldName = "fp2_Inc13"
        Me.ChkFA.ECodeMax = Nothing
        Me.ChkFA.ECodeMin = Nothing
        Me.ChkFA.LimitMax = 0R
        Me.ChkFA.LimitMin = 0R
        Me.ChkFA.Location = New System.Drawing.Point(26, 363)
        Me.ChkFA.Name = "ChkFA"
        Me.ChkFA.Size = New System.Drawing.Size(268, 20)
        Me.ChkFA.TabIndex = 13
        Me.ChkFA.Tag = "FrmC1C2_Attach"
        Me.ChkFA.TagDbl = 0R
        Me.ChkFA.TagStr = "ใบแนบ"
        Me.ChkFA.TagStrII = Nothing
        Me.ChkFA.Text = "เงินได้ที่นายจ้างจ่ายให้ครั้งเดียวเพราะเหตุออกจากงาน"
        Me.ChkFA.TipStr = "เงินได้ที่นายจ้างจ่ายให้ครั้งเดียวเพราะเหตุออกจากงาน"
        Me.ChkFA.UseVisualStyleBackColor = True
        '
        'ChkFR
        '
        Me.ChkFR.AutoSize = True
        Me.ChkFR.AutoUnCheckOnDis = True
        Me.ChkFR.CodeID = "E03339"
        Me.ChkFR.DBFieldName = "fp2_Inc10"
        Me.ChkFR.ECodeMax = Nothing
        Me.ChkFR.ECodeMin = Nothing
        Me.ChkFR.LimitMax = 0R
        Me.ChkFR.LimitMin = 0R
        Me.ChkFR.Location = New System.Drawing.Point(26, 314)
        Me.ChkFR.Name = "ChkFR"
        Me.ChkFR.Size = New System.Drawing.Size(235, 20)
        Me.ChkFR.TabIndex = 11
        Me.ChkFR.Tag = "FrmC8LTFRMF"
        Me.ChkFR.TagDbl = 0R
        Me.ChkFR.TagStr = "มาตรา 40(8) ค่าขาย RMF"
        Me.ChkFR.TagStrII = Nothing
        Me.ChkFR.Text = "เงินค่าขายกองทุนรวมเพื่อการเลี้ยงชีพ (RMF)"
        Me.ChkFR.TipStr = "เงินค่าขายกองทุนรวมเพื่อการเลี้ยงชีพ (RMF)"
        Me.ChkFR.UseVisualStyleBackColor = True
        '
        'ChkF8A
        '
        Me.ChkF8A.AutoSize = True
        Me.ChkF8A.AutoUnCheckOnDis = True
        Me.ChkF8A.CodeID = "E03338"
        Me.ChkF8A.DBFieldName = "fp2_Inc8"
        Me.ChkF8A.ECodeMax = Nothing
        Me.ChkF8A.ECodeMin = Nothing
        Me.ChkF8A.LimitMax = 0R
        Me.ChkF8A.LimitMin = 0R
        Me.ChkF8A.Location = New System.Drawing.Point(26, 241)
        Me.ChkF8A.Name = "ChkF8A"
        Me.ChkF8A.Size = New System.Drawing.Size(390, 20)
        Me.ChkF8A.TabIndex = 9
        Me.ChkF8A.Tag = "FrmC8"
        Me.ChkF8A.TagDbl = 8.0R
        Me.ChkF8A.TagStr = "มาตรา 40(8)"
        Me.ChkF8A.TagStrII = Nothing
        Me.ChkF8A.Text = "มาตรา 40(8) เงินได้จากธุรกิจ การพาณิชย์ การเกษตร การอุตสาหกรรม การขนส่ง"
        Me.ChkF8A.TipStr = "มาตรา 40(8) เงินได้จากธุรกิจ การพาณิชย์ การเกษตร การอุตสาหกรรม การขนส่ง เงินไ" & _
    "ด้อื่นๆ นอกจากเงินได้ตามมาตรา 40(1)-(7) ข้างต้น"
        Me.ChkF8A.UseVisualStyleBackColor = True
        '
        'ChkF7
        '
        Me.ChkF7.AutoSize = True
        Me.ChkF7.AutoUnCheckOnDis = True
        Me.ChkF7.CodeID = "E03337"
        Me.ChkF7.DBFieldName = "fp2_Inc7"
        Me.ChkF7.ECodeMax = Nothing
        Me.ChkF7.ECodeMin = Nothing
        Me.ChkF7.LimitMax = 0R
        Me.ChkF7.LimitMin = 0R
        Me.ChkF7.Location = New System.Drawing.Point(26, 196)
        Me.ChkF7.Name = "ChkF7"
        Me.ChkF7.Size = New System.Drawing.Size(387, 20)
        Me.ChkF7.TabIndex = 8
        Me.ChkF7.Tag = "FrmC7"
        Me.ChkF7.TagDbl = 7.0R
        Me.ChkF7.TagStr = "มาตรา 40(7)"
        Me.ChkF7.TagStrII = Nothing
        Me.ChkF7.Text = "มาตรา 40(7) เงินได้จากการรับเหมาที่ผู้รับเหมาต้องลงทุนด้วยการจัดหาสัมภาระ"
        Me.ChkF7.TipStr = "มาตรา 40(7) เงินได้จากการรับเหมาที่ผู้รับเหมาต้องลงทุนด้วยการจัดหาสัมภาระ"
        Me.ChkF7.UseVisualStyleBackColor = True
        '
        'ChkF6
        '
        Me.ChkF6.AutoSize = True
        Me.ChkF6.AutoUnCheckOnDis = True
        Me.ChkF6.CodeID = "E03336"
        Me.ChkF6.DBFieldName = "fp2_Inc6"
        Me.ChkF6.ECodeMax = Nothing
        Me.ChkF6.ECodeMin = Nothing
        Me.ChkF6.LimitMax = 0R
        Me.ChkF6.LimitMin = 0R
        Me.ChkF6.Location = New System.Drawing.Point(26, 172)
        Me.ChkF6.Name = "ChkF6"
        Me.ChkF6.Size = New System.Drawing.Size(429, 20)
        Me.ChkF6.TabIndex = 7
        Me.ChkF6.Tag = "FrmC6"
        Me.ChkF6.TagDbl = 6.0R
        Me.ChkF6.TagStr = "มาตรา 40(6)"
        Me.ChkF6.TagStrII = Nothing
        Me.ChkF6.Text = "มาตรา 40(6) เงินได้จากวิชาชีพอิสระ เช่น การประกอบโรคศิลปะ วิชากฏหมาย การบัญชี ฯ"
        Me.ChkF6.TipStr = "มาตรา 40(6) เงินได้จากวิชาชีพอิสระ เช่น การประกอบโรคศิลปะ วิชากฏหมาย การบัญชี " & _
    "ฯ"
        Me.ChkF6.UseVisualStyleBackColor = True
        '
        'ChkF5
        '
        Me.ChkF5.AutoSize = True
        Me.ChkF5.AutoUnCheckOnDis = True
        Me.ChkF5.CodeID = "E03335"
        Me.ChkF5.DBFieldName = "fp2_Inc5"
        Me.ChkF5.ECodeMax = Nothing
        Me.ChkF5.ECodeMin = Nothing
        Me.ChkF5.LimitMax = 0R
        Me.ChkF5.LimitMin = 0R
        Me.ChkF5.Location = New System.Drawing.Point(26, 148)
        Me.ChkF5.Name = "ChkF5"
        Me.ChkF5.Size = New System.Drawing.Size(433, 20)
        Me.ChkF5.TabIndex = 6
        Me.ChkF5.Tag = "FrmC5"
        Me.ChkF5.TagDbl = 5.0R
        Me.ChkF5.TagStr = "มาตรา 40(5)"
        Me.ChkF5.TagStrII = Nothing
        Me.ChkF5.Text = "มาตรา 40(5) เงินได้จากการให้เช่าทรัพย์สิน เช่น ค่าเช่าบ้าน ค่าเช่ายานพาหนะ ค่าเช่าที่ดิ" & _
    "นฯ"
        Me.ChkF5.TipStr = "มาตรา 40(5) เงินได้จากการให้เช่าทรัพย์สิน เช่น ค่าเช่าบ้าน ค่าเช่ายานพาหนะ ฯ"
        Me.ChkF5.UseVisualStyleBackColor = True
        '
        'ChkF4A
        '
        Me.ChkF4A.AutoSize = True
        Me.ChkF4A.AutoUnCheckOnDis = True
        Me.ChkF4A.CodeID = "E03334"
        Me.ChkF4A.DBFieldName = "fp2_Inc4"
        Me.ChkF4A.ECodeMax = Nothing
        Me.ChkF4A.ECodeMin = Nothing
        Me.ChkF4A.LimitMax = 0R
        Me.ChkF4A.LimitMin = 0R
        Me.ChkF4A.Location = New System.Drawing.Point(26, 100)
        Me.ChkF4A.Name = "ChkF4A"
        Me.ChkF4A.Size = New System.Drawing.Size(218, 20)
        Me.ChkF4A.TabIndex = 4
        Me.ChkF4A.Tag = "FrmC4A"
        Me.ChkF4A.TagDbl = 4.0R
        Me.ChkF4A.TagStr = "มาตรา 40(4)"
        Me.ChkF4A.TagStrII = Nothing
        Me.ChkF4A.Text = "มาตรา 40(4) เงินได้จากดอกเบี้ย เงินปันผล"
        Me.ChkF4A.TipStr = "มาตรา 40(4) เงินได้จากดอกเบี้ย เงินปันผลจากบริษัทต่างประเทศ"
        Me.ChkF4A.UseVisualStyleBackColor = True
        '
        'ChkF3
        '
        Me.ChkF3.AutoSize = True
        Me.ChkF3.AutoUnCheckOnDis = True
        Me.ChkF3.CodeID = "E03333"
        Me.ChkF3.DBFieldName = "fp2_Inc3"
        Me.ChkF3.ECodeMax = Nothing
        Me.ChkF3.ECodeMin = Nothing
        Me.ChkF3.LimitMax = 0R
        Me.ChkF3.LimitMin = 0R
        Me.ChkF3.Location = New System.Drawing.Point(26, 76)
        Me.ChkF3.Name = "ChkF3"
        Me.ChkF3.Size = New System.Drawing.Size(334, 20)
        Me.ChkF3.TabIndex = 3
        Me.ChkF3.Tag = "FrmC3"
        Me.ChkF3.TagDbl = 3.0R
        Me.ChkF3.TagStr = "มาตรา 40(3)"
        Me.ChkF3.TagStrII = Nothing
        Me.ChkF3.Text = "มาตรา 40(3) เงินได้จากค่าสิทธิ เช่น คำแห่งกู๊ดวิลล์ ค่าแห่งลิขสิทธิ์ ฯ"
        Me.ChkF3.TipStr = "มาตรา 40(3) เงินได้จากค่าสิทธิ เช่น คำแห่งกู๊ดวิลล์ ค่าแห่งลิขสิทธิ์ ฯ"
        Me.ChkF3.UseVisualStyleBackColor = True
        '
        'ChkF2
        '
        Me.ChkF2.AutoSize = True
        Me.ChkF2.AutoUnCheckOnDis = True
        Me.ChkF2.CodeID = "E03332"
        Me.ChkF2.DBFieldName = "fp2_Inc2"
        Me.ChkF2.ECodeMax = Nothing
        Me.ChkF2.ECodeMin = Nothing
        Me.ChkF2.LimitMax = 0R
        Me.ChkF2.LimitMin = 0R
        Me.ChkF2.Location = New System.Drawing.Point(26, 52)
        Me.ChkF2.Name = "ChkF2"
        Me.ChkF2.Size = New System.Drawing.Size(473, 20)
        Me.ChkF2.TabIndex = 2
        Me.ChkF2.Tag = "FrmC1C2"
        Me.ChkF2.TagDbl = 0R
        Me.ChkF2.TagStr = "มาตรา 40(2)"
        Me.ChkF2.TagStrII = Nothing
        Me.ChkF2.Text = "มาตรา 40(2) เงินได้จากตำแหน่งงานที่ทำหรือรับงานให้ เช่น เบี้ยประชุม ค่านายหน้า ค่าธ" & _
    "รรมเนียมฯ"
        Me.ChkF2.TipStr = "มาตรา 40(2) เงินได้จากตำแหน่งงานที่ทำหรือรับงานให้ เช่น เบี้ยประชุม ค่านายหน้าฯ"
        Me.ChkF2.UseVisualStyleBackColor = True
        '
        'ChkF1
        '
        Me.ChkF1.AutoSize = True
        Me.ChkF1.AutoUnCheckOnDis = True
        Me.ChkF1.CodeID = "E03331"
        Me.ChkF1.DBFieldName = "fp2_Inc1"
        Me.ChkF1.ECodeMax = Nothing
        Me.ChkF1.ECodeMin = Nothing
        Me.ChkF1.LimitMax = 0R
        Me.ChkF1.LimitMin = 0R
        Me.ChkF1.Location = New System.Drawing.Point(26, 29)
        Me.ChkF1.Name = "ChkF1"
        Me.ChkF1.Size = New System.Drawing.Size(412, 20)
        Me.ChkF1.TabIndex = 1
        Me.ChkF1.Tag = "FrmC1C2"
        Me.ChkF1.TagDbl = 0R
        Me.ChkF1.TagStr = "มาตรา 40(1)"
        Me.ChkF1.TagStrII = Nothing
        Me.ChkF1.Text = "มาตรา 40(1) เงินได้จากการจ้างแรงงาน เช่น เงินเดือน ค่าจ้าง เบี้ยเลี้ยง บำนาญ โบนัสฯ"
        Me.ChkF1.TipStr = "มาตรา 40(1) เงินได้จากการจ้างแรงงาน เช่น เงินเดือน ค่าจ้าง บำนาญ โบนัสฯ"
        Me.ChkF1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 582)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(499, 2)
        Me.Label13.TabIndex = 0
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(0, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(2, 583)
        Me.Label11.TabIndex = 0
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(500, 2)
        Me.Label10.TabIndex = 0
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(180, 22)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "เลือกรายการเงินได้พึงประเมิน"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmSelect_Income
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(978, 678)
        Me.Controls.Add(Me.MainPanel)
        Me.Name = "FrmSelect_Income"
        Me.Tag = "2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainPanel.ResumeLayout(False)
        Me.PanelExp.ResumeLayout(False)
        Me.PanelExp.PerformLayout()
        Me.PanelIncome.ResumeLayout(False)
        Me.PanelIncome.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
