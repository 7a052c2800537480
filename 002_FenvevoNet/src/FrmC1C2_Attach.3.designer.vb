Partial Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.txtSaYearInc = New Material.Design.iTextNumber()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtSaYearSpo = New Material.Design.iTextNumber()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.IButton1 = New Material.Design.iButton()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.txtOther1Spo = New Material.Design.iText()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txtOther2Spo = New Material.Design.iText()
        Me.txtSaInc = New Material.Design.iTextCurrency()
        Me.txtOther2Inc = New Material.Design.iText()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txtOther1Inc = New Material.Design.iText()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtRet2Spo = New Material.Design.iTextCurrency()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtRet2Inc = New Material.Design.iTextCurrency()
        Me.txtSaSpo = New Material.Design.iTextCurrency()
        Me.txtRet1Spo = New Material.Design.iTextCurrency()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtWthSpo = New Material.Design.iTextCurrency()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtWthInc = New Material.Design.iTextCurrency()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtSaYear2Spo = New Material.Design.iTextNumber()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtTaxOvrSpo = New Material.Design.iTextCurrency()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtRet1Inc = New Material.Design.iTextCurrency()
        Me.txtTaxOvrInc = New Material.Design.iTextCurrency()
        Me.txtRetAmtSpo = New Material.Design.iTextCurrency()
        Me.txtSaYear2Inc = New Material.Design.iTextNumber()
        Me.txtRetAmtInc = New Material.Design.iTextCurrency()
        Me.txtTaxFrSpo = New Material.Design.iTextCurrency()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtTaxFrInc = New Material.Design.iTextCurrency()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtIncomeSpo = New Material.Design.iTextCurrency()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtTotRetAmtSpo = New Material.Design.iTextCurrency()
        Me.txtExpAmtSpo = New Material.Design.iTextCurrency()
        Me.txtTotRetAmtInc = New Material.Design.iTextCurrency()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txtIncomeInc = New Material.Design.iTextCurrency()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtTaxAppdSpo = New Material.Design.iTextCurrency()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtExpAmtInc = New Material.Design.iTextCurrency()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtNetSpo = New Material.Design.iTextCurrency()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txtTaxAppdInc = New Material.Design.iTextCurrency()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtNetInc = New Material.Design.iTextCurrency()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtBalanceSpo = New Material.Design.iTextCurrency()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtBalanceInc = New Material.Design.iTextCurrency()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ckbAver2Spo = New Material.Design.iChkBox()
        Me.txtTotalASpo = New Material.Design.iTextCurrency()
        Me.ckbAver2Inc = New Material.Design.iChkBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ckbAverSpo = New Material.Design.iChkBox()
        Me.txtTotalAInc = New Material.Design.iTextCurrency()
        Me.ckbAverInc = New Material.Design.iChkBox()
        Me.txtYEmpyr3Spo = New Material.Design.iTextNumber()
        Me.txtTotalExpSpo = New Material.Design.iTextCurrency()
        Me.txtExpAge65Spo = New Material.Design.iTextCurrency()
        Me.txtTotalExpInc = New Material.Design.iTextCurrency()
        Me.txtYEmpyr3Inc = New Material.Design.iTextNumber()
        Me.txtExp2Spo = New Material.Design.iTextCurrency()
        Me.txtExpAge65Inc = New Material.Design.iTextCurrency()
        Me.txtExp2Inc = New Material.Design.iTextCurrency()
        Me.txtYEmpyr2Spo = New Material.Design.iTextNumber()
        Me.txtBalancExp1Spo = New Material.Design.iTextCurrency()
        Me.txtTotalSpo = New Material.Design.iTextCurrency()
        Me.txtBalancExp1Inc = New Material.Design.iTextCurrency()
        Me.txtYEmpyr2Inc = New Material.Design.iTextNumber()
        Me.txtExp1Spo = New Material.Design.iTextCurrency()
        Me.txtTotalInc = New Material.Design.iTextCurrency()
        Me.txtExp1Inc = New Material.Design.iTextCurrency()
        Me.txtYEmpyr1Spo = New Material.Design.iTextNumber()
        Me.txtSaBaseSpo = New Material.Design.iTextCurrency()
        Me.txtOterSpo = New Material.Design.iTextCurrency()
        Me.txtSaBaseInc = New Material.Design.iTextCurrency()
        Me.txtYEmpyr1Inc = New Material.Design.iTextNumber()
        Me.txtSaTotalSpo = New Material.Design.iTextCurrency()
        Me.txtOterInc = New Material.Design.iTextCurrency()
        Me.txtSaTotalInc = New Material.Design.iTextCurrency()
        Me.txtNameEmpyr3Spo = New Material.Design.iText()
        Me.ckbPayFSpo = New Material.Design.iChkBox()
        Me.txtLawSpo = New Material.Design.iTextCurrency()
        Me.ckbPayFInc = New Material.Design.iChkBox()
        Me.txtNameEmpyr3Inc = New Material.Design.iText()
        Me.ckbSaLastMSpo = New Material.Design.iChkBox()
        Me.txtLawInc = New Material.Design.iTextCurrency()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtNameEmpyr2Spo = New Material.Design.iText()
        Me.ckbSaLastMInc = New Material.Design.iChkBox()
        Me.txtPFSpo = New Material.Design.iTextCurrency()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtNameEmpyr2Inc = New Material.Design.iText()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtPFInc = New Material.Design.iTextCurrency()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtNameEmpyr1Spo = New Material.Design.iText()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtSalarySpo = New Material.Design.iTextCurrency()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtNameEmpyr1Inc = New Material.Design.iText()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.txtSalaryInc = New Material.Design.iTextCurrency()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.IControlNaviUnder1 = New Fenvevo.Net.iControlNaviUnder()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(115, 124)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(860, 1277)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label99)
        Me.Panel1.Controls.Add(Me.Label93)
        Me.Panel1.Controls.Add(Me.Label107)
        Me.Panel1.Controls.Add(Me.Label98)
        Me.Panel1.Controls.Add(Me.txtSaYearInc)
        Me.Panel1.Controls.Add(Me.Label97)
        Me.Panel1.Controls.Add(Me.Label92)
        Me.Panel1.Controls.Add(Me.Label96)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Controls.Add(Me.Label95)
        Me.Panel1.Controls.Add(Me.Label91)
        Me.Panel1.Controls.Add(Me.Label94)
        Me.Panel1.Controls.Add(Me.txtSaYearSpo)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label90)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.IButton1)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.txtOther1Spo)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.txtOther2Spo)
        Me.Panel1.Controls.Add(Me.txtSaInc)
        Me.Panel1.Controls.Add(Me.txtOther2Inc)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.txtOther1Inc)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Me.txtRet2Spo)
        Me.Panel1.Controls.Add(Me.Label87)
        Me.Panel1.Controls.Add(Me.txtRet2Inc)
        Me.Panel1.Controls.Add(Me.txtSaSpo)
        Me.Panel1.Controls.Add(Me.txtRet1Spo)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.txtWthSpo)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.txtWthInc)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.txtSaYear2Spo)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.txtTaxOvrSpo)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.txtRet1Inc)
        Me.Panel1.Controls.Add(Me.txtTaxOvrInc)
        Me.Panel1.Controls.Add(Me.txtRetAmtSpo)
        Me.Panel1.Controls.Add(Me.txtSaYear2Inc)
        Me.Panel1.Controls.Add(Me.txtRetAmtInc)
        Me.Panel1.Controls.Add(Me.txtTaxFrSpo)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.txtTaxFrInc)
        Me.Panel1.Controls.Add(Me.Label100)
        Me.Panel1.Controls.Add(Me.Label104)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.txtIncomeSpo)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.txtTotRetAmtSpo)
        Me.Panel1.Controls.Add(Me.txtExpAmtSpo)
        Me.Panel1.Controls.Add(Me.txtTotRetAmtInc)
        Me.Panel1.Controls.Add(Me.Label102)
        Me.Panel1.Controls.Add(Me.txtIncomeInc)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.txtTaxAppdSpo)
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Panel1.Controls.Add(Me.txtExpAmtInc)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.txtNetSpo)
        Me.Panel1.Controls.Add(Me.Label86)
        Me.Panel1.Controls.Add(Me.txtTaxAppdInc)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.txtNetInc)
        Me.Panel1.Controls.Add(Me.Label85)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.Label84)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.Label83)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label82)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label81)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label80)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label79)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label78)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label77)
        Me.Panel1.Controls.Add(Me.txtBalanceSpo)
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label75)
        Me.Panel1.Controls.Add(Me.txtBalanceInc)
        Me.Panel1.Controls.Add(Me.Label74)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.ckbAver2Spo)
        Me.Panel1.Controls.Add(Me.txtTotalASpo)
        Me.Panel1.Controls.Add(Me.ckbAver2Inc)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.ckbAverSpo)
        Me.Panel1.Controls.Add(Me.txtTotalAInc)
        Me.Panel1.Controls.Add(Me.ckbAverInc)
        Me.Panel1.Controls.Add(Me.txtYEmpyr3Spo)
        Me.Panel1.Controls.Add(Me.txtTotalExpSpo)
        Me.Panel1.Controls.Add(Me.txtExpAge65Spo)
        Me.Panel1.Controls.Add(Me.txtTotalExpInc)
        Me.Panel1.Controls.Add(Me.txtYEmpyr3Inc)
        Me.Panel1.Controls.Add(Me.txtExp2Spo)
        Me.Panel1.Controls.Add(Me.txtExpAge65Inc)
        Me.Panel1.Controls.Add(Me.txtExp2Inc)
        Me.Panel1.Controls.Add(Me.txtYEmpyr2Spo)
        Me.Panel1.Controls.Add(Me.txtBalancExp1Spo)
        Me.Panel1.Controls.Add(Me.txtTotalSpo)
        Me.Panel1.Controls.Add(Me.txtBalancExp1Inc)
        Me.Panel1.Controls.Add(Me.txtYEmpyr2Inc)
        Me.Panel1.Controls.Add(Me.txtExp1Spo)
        Me.Panel1.Controls.Add(Me.txtTotalInc)
        Me.Panel1.Controls.Add(Me.txtExp1Inc)
        Me.Panel1.Controls.Add(Me.txtYEmpyr1Spo)
        Me.Panel1.Controls.Add(Me.txtSaBaseSpo)
        Me.Panel1.Controls.Add(Me.txtOterSpo)
        Me.Panel1.Controls.Add(Me.txtSaBaseInc)
        Me.Panel1.Controls.Add(Me.txtYEmpyr1Inc)
        Me.Panel1.Controls.Add(Me.txtSaTotalSpo)
        Me.Panel1.Controls.Add(Me.txtOterInc)
        Me.Panel1.Controls.Add(Me.txtSaTotalInc)
        Me.Panel1.Controls.Add(Me.txtNameEmpyr3Spo)
        Me.Panel1.Controls.Add(Me.ckbPayFSpo)
        Me.Panel1.Controls.Add(Me.txtLawSpo)
        Me.Panel1.Controls.Add(Me.ckbPayFInc)
        Me.Panel1.Controls.Add(Me.txtNameEmpyr3Inc)
        Me.Panel1.Controls.Add(Me.ckbSaLastMSpo)
        Me.Panel1.Controls.Add(Me.txtLawInc)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.txtNameEmpyr2Spo)
        Me.Panel1.Controls.Add(Me.ckbSaLastMInc)
        Me.Panel1.Controls.Add(Me.txtPFSpo)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.txtNameEmpyr2Inc)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.txtPFInc)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.txtNameEmpyr1Spo)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.txtSalarySpo)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.txtNameEmpyr1Inc)
        Me.Panel1.Controls.Add(Me.Label105)
        Me.Panel1.Controls.Add(Me.txtSalaryInc)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label106)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label103)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label112)
        Me.Panel1.Controls.Add(Me.Label111)
        Me.Panel1.Controls.Add(Me.Label110)
        Me.Panel1.Controls.Add(Me.Label109)
        Me.Panel1.Controls.Add(Me.Label108)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(857, 1198)
        Me.Panel1.TabIndex = 1
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(394, 1166)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(30, 13)
        Me.Label99.TabIndex = 5
        Me.Label99.Text = "fld39"
        Me.Label99.Visible = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(581, 1008)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(30, 13)
        Me.Label93.TabIndex = 5
        Me.Label93.Text = "fld33"
        Me.Label93.Visible = False
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label107.Location = New System.Drawing.Point(-7, 1190)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(895, 1)
        Me.Label107.TabIndex = 13
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(2, 1162)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(30, 13)
        Me.Label98.TabIndex = 5
        Me.Label98.Text = "fld38"
        Me.Label98.Visible = False
        '
        'txtSaYearInc
        '
        Me.txtSaYearInc.AutoFocus = False
        Me.txtSaYearInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtSaYearInc.ClearOnDisable = False
        Me.txtSaYearInc.CustomInputCharSet = ""
        Me.txtSaYearInc.DBFieldName = Nothing
        Me.txtSaYearInc.ErrorCode = Nothing
        Me.txtSaYearInc.InfoText = Nothing
        Me.txtSaYearInc.Limit = False
        Me.txtSaYearInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaYearInc.LimitMaxEcode = Nothing
        Me.txtSaYearInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaYearInc.LimitMinEcode = Nothing
        Me.txtSaYearInc.Location = New System.Drawing.Point(565, 592)
        Me.txtSaYearInc.MaxLength = 2
        Me.txtSaYearInc.Name = "txtSaYearInc"
        Me.txtSaYearInc.NotifyCode = Nothing
        Me.txtSaYearInc.ReadOnly = True
        Me.txtSaYearInc.RemoveEnter = True
        Me.txtSaYearInc.Size = New System.Drawing.Size(31, 20)
        Me.txtSaYearInc.TabIndex = 15
        Me.txtSaYearInc.Tag = "inc"
        Me.txtSaYearInc.TagID = Nothing
        Me.txtSaYearInc.ValueNotZero = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(394, 1142)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(30, 13)
        Me.Label97.TabIndex = 5
        Me.Label97.Text = "fld37"
        Me.Label97.Visible = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(581, 983)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(30, 13)
        Me.Label92.TabIndex = 5
        Me.Label92.Text = "fld32"
        Me.Label92.Visible = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(3, 1135)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(30, 13)
        Me.Label96.TabIndex = 5
        Me.Label96.Text = "fld36"
        Me.Label96.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(586, 497)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(30, 13)
        Me.Label73.TabIndex = 5
        Me.Label73.Text = "fld13"
        Me.Label73.Visible = False
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(394, 1109)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(30, 13)
        Me.Label95.TabIndex = 5
        Me.Label95.Text = "fld35"
        Me.Label95.Visible = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(581, 956)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(30, 13)
        Me.Label91.TabIndex = 5
        Me.Label91.Text = "fld31"
        Me.Label91.Visible = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(394, 1074)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(30, 13)
        Me.Label94.TabIndex = 5
        Me.Label94.Text = "fld34"
        Me.Label94.Visible = False
        '
        'txtSaYearSpo
        '
        Me.txtSaYearSpo.AutoFocus = False
        Me.txtSaYearSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtSaYearSpo.ClearOnDisable = False
        Me.txtSaYearSpo.CustomInputCharSet = ""
        Me.txtSaYearSpo.DBFieldName = Nothing
        Me.txtSaYearSpo.ErrorCode = Nothing
        Me.txtSaYearSpo.InfoText = Nothing
        Me.txtSaYearSpo.Limit = False
        Me.txtSaYearSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaYearSpo.LimitMaxEcode = Nothing
        Me.txtSaYearSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaYearSpo.LimitMinEcode = Nothing
        Me.txtSaYearSpo.Location = New System.Drawing.Point(800, 592)
        Me.txtSaYearSpo.MaxLength = 2
        Me.txtSaYearSpo.Name = "txtSaYearSpo"
        Me.txtSaYearSpo.NotifyCode = Nothing
        Me.txtSaYearSpo.ReadOnly = True
        Me.txtSaYearSpo.RemoveEnter = True
        Me.txtSaYearSpo.Size = New System.Drawing.Size(31, 20)
        Me.txtSaYearSpo.TabIndex = 38
        Me.txtSaYearSpo.Tag = "spox"
        Me.txtSaYearSpo.TagID = Nothing
        Me.txtSaYearSpo.ValueNotZero = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(696, 1033)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 20)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "คู่สมรส"
        Me.Label23.Visible = False
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(581, 929)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(30, 13)
        Me.Label90.TabIndex = 5
        Me.Label90.Text = "fld30"
        Me.Label90.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.Point(288, 1033)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 20)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "ผู้มีเงินได้"
        Me.Label30.Visible = False
        '
        'IButton1
        '
        Me.IButton1.DisableOnClick = False
        Me.IButton1.Location = New System.Drawing.Point(777, 3)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(75, 23)
        Me.IButton1.TabIndex = 48
        Me.IButton1.Text = "บันทึก"
        Me.IButton1.UseVisualStyleBackColor = True
        Me.IButton1.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.frmAttach4
        Me.PictureBox4.Location = New System.Drawing.Point(0, 1025)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(851, 39)
        Me.PictureBox4.TabIndex = 5
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'txtOther1Spo
        '
        Me.txtOther1Spo.AutoFocus = False
        Me.txtOther1Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtOther1Spo.ClearOnDisable = False
        Me.txtOther1Spo.DBFieldName = Nothing
        Me.txtOther1Spo.ErrorCode = Nothing
        Me.txtOther1Spo.InfoText = Nothing
        Me.txtOther1Spo.Limit = False
        Me.txtOther1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOther1Spo.LimitMaxEcode = Nothing
        Me.txtOther1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOther1Spo.LimitMinEcode = Nothing
        Me.txtOther1Spo.Location = New System.Drawing.Point(442, 1131)
        Me.txtOther1Spo.Name = "txtOther1Spo"
        Me.txtOther1Spo.NotifyCode = Nothing
        Me.txtOther1Spo.ReadOnly = True
        Me.txtOther1Spo.RemoveEnter = True
        Me.txtOther1Spo.Size = New System.Drawing.Size(209, 20)
        Me.txtOther1Spo.TabIndex = 43
        Me.txtOther1Spo.Tag = "ExpIncome"
        Me.txtOther1Spo.TagID = Nothing
        Me.txtOther1Spo.Visible = False
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(581, 905)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(30, 13)
        Me.Label89.TabIndex = 5
        Me.Label89.Text = "fld29"
        Me.Label89.Visible = False
        '
        'txtOther2Spo
        '
        Me.txtOther2Spo.AutoFocus = False
        Me.txtOther2Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtOther2Spo.ClearOnDisable = False
        Me.txtOther2Spo.DBFieldName = Nothing
        Me.txtOther2Spo.ErrorCode = Nothing
        Me.txtOther2Spo.InfoText = Nothing
        Me.txtOther2Spo.Limit = False
        Me.txtOther2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOther2Spo.LimitMaxEcode = Nothing
        Me.txtOther2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOther2Spo.LimitMinEcode = Nothing
        Me.txtOther2Spo.Location = New System.Drawing.Point(442, 1159)
        Me.txtOther2Spo.Name = "txtOther2Spo"
        Me.txtOther2Spo.NotifyCode = Nothing
        Me.txtOther2Spo.ReadOnly = True
        Me.txtOther2Spo.RemoveEnter = True
        Me.txtOther2Spo.Size = New System.Drawing.Size(209, 20)
        Me.txtOther2Spo.TabIndex = 45
        Me.txtOther2Spo.Tag = "ExpIncome"
        Me.txtOther2Spo.TagID = Nothing
        Me.txtOther2Spo.Visible = False
        '
        'txtSaInc
        '
        Me.txtSaInc.AutoCovtFormat = True
        Me.txtSaInc.AutoFocus = False
        Me.txtSaInc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtSaInc.ClearOnDisable = False
        Me.txtSaInc.CustomInputCharSet = ""
        Me.txtSaInc.DBFieldName = Nothing
        Me.txtSaInc.ErrorCode = Nothing
        Me.txtSaInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaInc.InfoText = Nothing
        Me.txtSaInc.Limit = False
        Me.txtSaInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaInc.LimitMaxEcode = Nothing
        Me.txtSaInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaInc.LimitMinEcode = Nothing
        Me.txtSaInc.Location = New System.Drawing.Point(417, 591)
        Me.txtSaInc.MaxLength = 13
        Me.txtSaInc.Name = "txtSaInc"
        Me.txtSaInc.NegativeValueEnable = False
        Me.txtSaInc.NotifyCode = Nothing
        Me.txtSaInc.ReadOnly = True
        Me.txtSaInc.RemoveEnter = True
        Me.txtSaInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaInc.Size = New System.Drawing.Size(131, 21)
        Me.txtSaInc.TabIndex = 14
        Me.txtSaInc.Tag = "inc"
        Me.txtSaInc.TagID = Nothing
        Me.txtSaInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOther2Inc
        '
        Me.txtOther2Inc.AutoFocus = False
        Me.txtOther2Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtOther2Inc.ClearOnDisable = False
        Me.txtOther2Inc.DBFieldName = Nothing
        Me.txtOther2Inc.ErrorCode = Nothing
        Me.txtOther2Inc.InfoText = Nothing
        Me.txtOther2Inc.Limit = False
        Me.txtOther2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOther2Inc.LimitMaxEcode = Nothing
        Me.txtOther2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOther2Inc.LimitMinEcode = Nothing
        Me.txtOther2Inc.Location = New System.Drawing.Point(47, 1158)
        Me.txtOther2Inc.Name = "txtOther2Inc"
        Me.txtOther2Inc.NotifyCode = Nothing
        Me.txtOther2Inc.ReadOnly = True
        Me.txtOther2Inc.RemoveEnter = True
        Me.txtOther2Inc.Size = New System.Drawing.Size(209, 20)
        Me.txtOther2Inc.TabIndex = 22
        Me.txtOther2Inc.Tag = "ExpIncome"
        Me.txtOther2Inc.TagID = Nothing
        Me.txtOther2Inc.Visible = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(581, 875)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(30, 13)
        Me.Label88.TabIndex = 5
        Me.Label88.Text = "fld28"
        Me.Label88.Visible = False
        '
        'txtOther1Inc
        '
        Me.txtOther1Inc.AutoFocus = False
        Me.txtOther1Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtOther1Inc.ClearOnDisable = False
        Me.txtOther1Inc.DBFieldName = Nothing
        Me.txtOther1Inc.ErrorCode = Nothing
        Me.txtOther1Inc.InfoText = Nothing
        Me.txtOther1Inc.Limit = False
        Me.txtOther1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOther1Inc.LimitMaxEcode = Nothing
        Me.txtOther1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtOther1Inc.LimitMinEcode = Nothing
        Me.txtOther1Inc.Location = New System.Drawing.Point(47, 1132)
        Me.txtOther1Inc.Name = "txtOther1Inc"
        Me.txtOther1Inc.NotifyCode = Nothing
        Me.txtOther1Inc.ReadOnly = True
        Me.txtOther1Inc.RemoveEnter = True
        Me.txtOther1Inc.Size = New System.Drawing.Size(209, 20)
        Me.txtOther1Inc.TabIndex = 20
        Me.txtOther1Inc.Tag = "ExpIncome"
        Me.txtOther1Inc.TagID = Nothing
        Me.txtOther1Inc.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(586, 475)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(30, 13)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "fld12"
        Me.Label72.Visible = False
        '
        'txtRet2Spo
        '
        Me.txtRet2Spo.AutoCovtFormat = True
        Me.txtRet2Spo.AutoFocus = False
        Me.txtRet2Spo.BackColor = System.Drawing.SystemColors.Control
        Me.txtRet2Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtRet2Spo.ClearOnDisable = False
        Me.txtRet2Spo.CustomInputCharSet = ""
        Me.txtRet2Spo.DBFieldName = Nothing
        Me.txtRet2Spo.ErrorCode = Nothing
        Me.txtRet2Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRet2Spo.InfoText = Nothing
        Me.txtRet2Spo.Limit = False
        Me.txtRet2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRet2Spo.LimitMaxEcode = Nothing
        Me.txtRet2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRet2Spo.LimitMinEcode = Nothing
        Me.txtRet2Spo.Location = New System.Drawing.Point(655, 1158)
        Me.txtRet2Spo.MaxLength = 13
        Me.txtRet2Spo.Name = "txtRet2Spo"
        Me.txtRet2Spo.NegativeValueEnable = False
        Me.txtRet2Spo.NotifyCode = Nothing
        Me.txtRet2Spo.ReadOnly = True
        Me.txtRet2Spo.RemoveEnter = True
        Me.txtRet2Spo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRet2Spo.Size = New System.Drawing.Size(131, 21)
        Me.txtRet2Spo.TabIndex = 46
        Me.txtRet2Spo.Tag = "ExpIncome"
        Me.txtRet2Spo.TagID = Nothing
        Me.txtRet2Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRet2Spo.Visible = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(581, 848)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(30, 13)
        Me.Label87.TabIndex = 5
        Me.Label87.Text = "fld27"
        Me.Label87.Visible = False
        '
        'txtRet2Inc
        '
        Me.txtRet2Inc.AutoCovtFormat = True
        Me.txtRet2Inc.AutoFocus = False
        Me.txtRet2Inc.BackColor = System.Drawing.SystemColors.Control
        Me.txtRet2Inc.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtRet2Inc.ClearOnDisable = False
        Me.txtRet2Inc.CustomInputCharSet = ""
        Me.txtRet2Inc.DBFieldName = Nothing
        Me.txtRet2Inc.ErrorCode = Nothing
        Me.txtRet2Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRet2Inc.InfoText = Nothing
        Me.txtRet2Inc.Limit = False
        Me.txtRet2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRet2Inc.LimitMaxEcode = Nothing
        Me.txtRet2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRet2Inc.LimitMinEcode = Nothing
        Me.txtRet2Inc.Location = New System.Drawing.Point(263, 1158)
        Me.txtRet2Inc.MaxLength = 13
        Me.txtRet2Inc.Name = "txtRet2Inc"
        Me.txtRet2Inc.NegativeValueEnable = False
        Me.txtRet2Inc.NotifyCode = Nothing
        Me.txtRet2Inc.RemoveEnter = True
        Me.txtRet2Inc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRet2Inc.Size = New System.Drawing.Size(131, 21)
        Me.txtRet2Inc.TabIndex = 23
        Me.txtRet2Inc.Tag = "ExpIncome"
        Me.txtRet2Inc.TagID = Nothing
        Me.txtRet2Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRet2Inc.Visible = False
        '
        'txtSaSpo
        '
        Me.txtSaSpo.AutoCovtFormat = True
        Me.txtSaSpo.AutoFocus = False
        Me.txtSaSpo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtSaSpo.ClearOnDisable = False
        Me.txtSaSpo.CustomInputCharSet = ""
        Me.txtSaSpo.DBFieldName = Nothing
        Me.txtSaSpo.ErrorCode = Nothing
        Me.txtSaSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSaSpo.InfoText = Nothing
        Me.txtSaSpo.Limit = False
        Me.txtSaSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaSpo.LimitMaxEcode = Nothing
        Me.txtSaSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSaSpo.LimitMinEcode = Nothing
        Me.txtSaSpo.Location = New System.Drawing.Point(652, 591)
        Me.txtSaSpo.MaxLength = 13
        Me.txtSaSpo.Name = "txtSaSpo"
        Me.txtSaSpo.NegativeValueEnable = False
        Me.txtSaSpo.NotifyCode = Nothing
        Me.txtSaSpo.ReadOnly = True
        Me.txtSaSpo.RemoveEnter = True
        Me.txtSaSpo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaSpo.Size = New System.Drawing.Size(131, 21)
        Me.txtSaSpo.TabIndex = 37
        Me.txtSaSpo.Tag = "spox"
        Me.txtSaSpo.TagID = Nothing
        Me.txtSaSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRet1Spo
        '
        Me.txtRet1Spo.AutoCovtFormat = True
        Me.txtRet1Spo.AutoFocus = False
        Me.txtRet1Spo.BackColor = System.Drawing.SystemColors.Control
        Me.txtRet1Spo.BlockChr = Global.Microsoft.VisualBasic.ChrW(39)
        Me.txtRet1Spo.ClearOnDisable = False
        Me.txtRet1Spo.CustomInputCharSet = ""
        Me.txtRet1Spo.DBFieldName = Nothing
        Me.txtRet1Spo.ErrorCode = Nothing
        Me.txtRet1Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRet1Spo.InfoText = Nothing
        Me.txtRet1Spo.Limit = False
        Me.txtRet1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRet1Spo.LimitMaxEcode = Nothing
        Me.txtRet1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRet1Spo.LimitMinEcode = Nothing
        Me.txtRet1Spo.Location = New System.Drawing.Point(655, 1131)
        Me.txtRet1Spo.MaxLength = 13
        Me.txtRet1Spo.Name = "txtRet1Spo"
        Me.txtRet1Spo.NegativeValueEnable = False
        Me.txtRet1Spo.NotifyCode = Nothing
        Me.txtRet1Spo.ReadOnly = True
        Me.txtRet1Spo.RemoveEnter = True
        Me.txtRet1Spo.RightToLeft = System.Windows.Forms.RightToLeft.No
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
