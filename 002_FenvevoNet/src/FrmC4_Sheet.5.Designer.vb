Partial Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbDivStock = New Material.Design.iComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.LbStockNID = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btSave = New Material.Design.iButton()
        Me.btCancle = New Material.Design.iButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt1_5 = New Material.Design.iTextCurrency()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt3 = New Material.Design.iTextCurrency()
        Me.txt10 = New Material.Design.iTextCurrency()
        Me.txt15 = New Material.Design.iTextCurrency()
        Me.txt25 = New Material.Design.iTextCurrency()
        Me.txt115 = New Material.Design.iTextCurrency()
        Me.txt20 = New Material.Design.iTextCurrency()
        Me.txt30 = New Material.Design.iTextCurrency()
        Me.txt125 = New Material.Design.iTextCurrency()
        Me.txt23 = New Material.Design.iTextCurrency()
        Me.txt50 = New Material.Design.iTextCurrency()
        Me.txtPin = New Material.Design.iTextPin()
        Me.txtRemark = New Material.Design.iText()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtNoCredit = New Material.Design.iTextCurrency()
        Me.txtExc = New Material.Design.iTextCurrency()
        Me.dGv1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtNet = New Material.Design.iTextCurrency()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtSumTaxCrd = New Material.Design.iTextCurrency()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTaxPay = New Material.Design.iTextCurrency()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSumDivd = New Material.Design.iTextCurrency()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btDelete = New Material.Design.iButton()
        Me.btEdit = New Material.Design.iButton()
        Me.btAdd = New Material.Design.iButton()
        Me.btExit = New Material.Design.iButton()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LbInc = New System.Windows.Forms.Label()
        Me.LbSpo = New System.Windows.Forms.Label()
        Me.LbTaxSpo = New System.Windows.Forms.Label()
        Me.LbTaxInc = New System.Windows.Forms.Label()
        Me.LbIncome = New System.Windows.Forms.Label()
        Me.LbIncomeSpo = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btAddEditInc = New Material.Design.iButton()
        Me.btClear = New System.Windows.Forms.Button()
        Me.btAddEditSpo = New Material.Design.iButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtDvd50Inc = New Material.Design.iTextCurrency()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtTaxDvd50Inc = New Material.Design.iTextCurrency()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtDvd50Spo = New Material.Design.iTextCurrency()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtTaxDvd50Spo = New Material.Design.iTextCurrency()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtDvd23Inc = New Material.Design.iTextCurrency()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtDvd23Spo = New Material.Design.iTextCurrency()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtTaxDvd23Inc = New Material.Design.iTextCurrency()
        Me.txtTaxDvd23Spo = New Material.Design.iTextCurrency()
        Me.txtDvdNoCrdInc = New Material.Design.iTextCurrency()
        Me.txtDvdNoCrdSpo = New Material.Design.iTextCurrency()
        Me.txtTaxDvdNoCrdInc = New Material.Design.iTextCurrency()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtTaxDvdNoCrdSpo = New Material.Design.iTextCurrency()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txtDvd125Inc = New Material.Design.iTextCurrency()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtDvd125Spo = New Material.Design.iTextCurrency()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtTaxDvd125Inc = New Material.Design.iTextCurrency()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtTaxDvd125Spo = New Material.Design.iTextCurrency()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtDvd30Inc = New Material.Design.iTextCurrency()
        Me.txtDvd30Spo = New Material.Design.iTextCurrency()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtTaxDvd30Inc = New Material.Design.iTextCurrency()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtTaxDvd30Spo = New Material.Design.iTextCurrency()
        Me.txtDvd20Inc = New Material.Design.iTextCurrency()
        Me.txtDvd20Spo = New Material.Design.iTextCurrency()
        Me.txtTaxDvd20Inc = New Material.Design.iTextCurrency()
        Me.txtTaxDvd20Spo = New Material.Design.iTextCurrency()
        Me.txtDvd115Inc = New Material.Design.iTextCurrency()
        Me.txtDvd115Spo = New Material.Design.iTextCurrency()
        Me.txtTaxDvd115Inc = New Material.Design.iTextCurrency()
        Me.txtTaxDvd115Spo = New Material.Design.iTextCurrency()
        Me.txtTaxDvd1_5Spo = New Material.Design.iTextCurrency()
        Me.txtDvd25Inc = New Material.Design.iTextCurrency()
        Me.txtTaxDvd3Spo = New Material.Design.iTextCurrency()
        Me.txtDvd25Spo = New Material.Design.iTextCurrency()
        Me.txtTaxDvd1_5Inc = New Material.Design.iTextCurrency()
        Me.txtTaxDvd10Spo = New Material.Design.iTextCurrency()
        Me.txtTaxDvd3Inc = New Material.Design.iTextCurrency()
        Me.txtTaxDvd25Inc = New Material.Design.iTextCurrency()
        Me.txtDvd1_5Spo = New Material.Design.iTextCurrency()
        Me.txtTaxDvd10Inc = New Material.Design.iTextCurrency()
        Me.txtDvd3Spo = New Material.Design.iTextCurrency()
        Me.txtTaxDvd25Spo = New Material.Design.iTextCurrency()
        Me.txtDvd1_5Inc = New Material.Design.iTextCurrency()
        Me.txtDvd10Spo = New Material.Design.iTextCurrency()
        Me.txtDvd3Inc = New Material.Design.iTextCurrency()
        Me.txtDvd15Inc = New Material.Design.iTextCurrency()
        Me.txtDvd10Inc = New Material.Design.iTextCurrency()
        Me.txtDvd15Spo = New Material.Design.iTextCurrency()
        Me.txtTaxDvd15Inc = New Material.Design.iTextCurrency()
        Me.txtTaxDvd15Spo = New Material.Design.iTextCurrency()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtSecPinInc = New System.Windows.Forms.TextBox()
        Me.txtSecPinSpo = New System.Windows.Forms.TextBox()
        Me.txtFirstPinSpo = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtFirstPinInc = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtBLCrdInc = New Material.Design.iTextCurrency()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtBLDvdInc = New Material.Design.iTextCurrency()
        Me.txtBLCrdSpo = New Material.Design.iTextCurrency()
        Me.txtBLDvdSpo = New Material.Design.iTextCurrency()
        Me.txtWthExc65Spo = New Material.Design.iTextCurrency()
        Me.txtDvdTotalInc = New Material.Design.iTextCurrency()
        Me.txtWthExc65Inc = New Material.Design.iTextCurrency()
        Me.txtDvdTotalSpo = New Material.Design.iTextCurrency()
        Me.txtNetSpo = New Material.Design.iTextCurrency()
        Me.txtTaxTotalDvdInc = New Material.Design.iTextCurrency()
        Me.txtNetInc = New Material.Design.iTextCurrency()
        Me.txtTaxTotalDvdSpo = New Material.Design.iTextCurrency()
        Me.txtCrdDvdSpo = New Material.Design.iTextCurrency()
        Me.txtTaxCrdDvdInc = New Material.Design.iTextCurrency()
        Me.txtCrdDvdInc = New Material.Design.iTextCurrency()
        Me.txtTaxCrdDvdSpo = New Material.Design.iTextCurrency()
        Me.txtSub65Spo = New Material.Design.iTextCurrency()
        Me.txtNetTaxInc = New Material.Design.iTextCurrency()
        Me.txtSub65Inc = New Material.Design.iTextCurrency()
        Me.txtNetTaxSpo = New Material.Design.iTextCurrency()
        Me.IControlNaviUnder1 = New Fenvevo.Net.iControlNaviUnder()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dGv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 718)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(886, 572)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(3, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 434)
        Me.Panel1.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.HeadTitle
        Me.PictureBox1.Location = New System.Drawing.Point(0, -4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(870, 38)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel2.Controls.Add(Me.dGv1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Panel2.Location = New System.Drawing.Point(4, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(869, 407)
        Me.Panel2.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbDivStock)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Controls.Add(Me.LbStockNID)
        Me.GroupBox4.Location = New System.Drawing.Point(5, -5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(862, 51)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        '
        'cbDivStock
        '
        Me.cbDivStock.DBFieldName = ""
        Me.cbDivStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDivStock.DropDownWidth = 350
        Me.cbDivStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.cbDivStock.FormattingEnabled = True
        Me.cbDivStock.InputChrSet = "0123456789."
        Me.cbDivStock.InputNumOnly = False
        Me.cbDivStock.LengthSize = 3
        Me.cbDivStock.Location = New System.Drawing.Point(538, 13)
        Me.cbDivStock.MaxDropDownItems = 20
        Me.cbDivStock.MaxValueFix = New Decimal(New Integer() {0, 0, 0, 0})
        Me.cbDivStock.Name = "cbDivStock"
        Me.cbDivStock.Size = New System.Drawing.Size(161, 24)
        Me.cbDivStock.TabIndex = 9
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(458, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 16)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "เงินปันผลฯจาก"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(259, 29)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(191, 20)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "ไม่ได้จดทะเบียนในตลาดหลักทรัพย์ฯ"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(661, 33)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(221, 16)
        Me.Label55.TabIndex = 7
        Me.Label55.Text = "เลขประจำตัวผู้เสียภาษีอากรของ ผู้จ่ายเงินปันผล"
        Me.Label55.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(147, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 16)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "ประเภทของบริษัท"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(259, 9)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(167, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "จดทะเบียนในตลาดหลักทรัพย์ฯ"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'LbStockNID
        '
        Me.LbStockNID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbStockNID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LbStockNID.Location = New System.Drawing.Point(687, 9)
        Me.LbStockNID.Name = "LbStockNID"
        Me.LbStockNID.Size = New System.Drawing.Size(166, 24)
        Me.LbStockNID.TabIndex = 10
        Me.LbStockNID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbStockNID.Visible = False
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(105, 93)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(660, 226)
        Me.FlowLayoutPanel2.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btSave)
        Me.Panel4.Controls.Add(Me.btCancle)
        Me.Panel4.Controls.Add(Me.GroupBox3)
        Me.Panel4.Controls.Add(Me.txtRemark)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.txtNoCredit)
        Me.Panel4.Controls.Add(Me.txtExc)
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(650, 218)
        Me.Panel4.TabIndex = 3
        '
        'btSave
        '
        Me.btSave.DisableOnClick = False
        Me.btSave.Enabled = False
        Me.btSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btSave.Image = My.Resources.Resources.plus_16
        Me.btSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btSave.Location = New System.Drawing.Point(485, 173)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(75, 37)
        Me.btSave.TabIndex = 17
        Me.btSave.Text = "   บันทึก"
        Me.btSave.UseVisualStyleBackColor = True
        '
        'btCancle
        '
        Me.btCancle.DisableOnClick = False
        Me.btCancle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btCancle.Image = My.Resources.Resources.cross_16
        Me.btCancle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btCancle.Location = New System.Drawing.Point(566, 173)
        Me.btCancle.Name = "btCancle"
        Me.btCancle.Size = New System.Drawing.Size(75, 37)
        Me.btCancle.TabIndex = 18
        Me.btCancle.Text = "   ยกเลิก"
        Me.btCancle.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label71)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txt1_5)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txt3)
        Me.GroupBox3.Controls.Add(Me.txt10)
        Me.GroupBox3.Controls.Add(Me.txt15)
        Me.GroupBox3.Controls.Add(Me.txt25)
        Me.GroupBox3.Controls.Add(Me.txt115)
        Me.GroupBox3.Controls.Add(Me.txt20)
        Me.GroupBox3.Controls.Add(Me.txt30)
        Me.GroupBox3.Controls.Add(Me.txt125)
        Me.GroupBox3.Controls.Add(Me.txt23)
        Me.GroupBox3.Controls.Add(Me.txt50)
        Me.GroupBox3.Controls.Add(Me.txtPin)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(633, 160)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(221, 127)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(58, 16)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "ร้อยละ 1.5"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(441, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "ร้อยละ 10"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(22, 126)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(48, 16)
        Me.Label71.TabIndex = 7
        Me.Label71.Text = "ร้อยละ 3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(440, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "ร้อยละ 15"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(440, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "ร้อยละ 25"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(213, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "ร้อยละ 11.5"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(224, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 16)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "ร้อยละ 20"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(224, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 16)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "ร้อยละ 30"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(7, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 16)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "ร้อยละ 12.5"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(17, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 16)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "ร้อยละ 23"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(33, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(218, 16)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "เลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินปันผล"
        '
        'txt1_5
        '
        Me.txt1_5.AutoCovtFormat = True
        Me.txt1_5.AutoFocus = False
        Me.txt1_5.BlockChr = "'"
        Me.txt1_5.ClearOnDisable = False
        Me.txt1_5.CustomInputCharSet = ""
        Me.txt1_5.DBFieldName = Nothing
        Me.txt1_5.ErrorCode = Nothing
        Me.txt1_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt1_5.InfoText = Nothing
        Me.txt1_5.Limit = False
        Me.txt1_5.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt1_5.LimitMaxEcode = Nothing
        Me.txt1_5.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt1_5.LimitMinEcode = Nothing
        Me.txt1_5.Location = New System.Drawing.Point(282, 123)
        Me.txt1_5.MaxLength = 13
        Me.txt1_5.Name = "txt1_5"
        Me.txt1_5.NegativeValueEnable = False
        Me.txt1_5.NotifyCode = Nothing
        Me.txt1_5.RemoveEnter = True
        Me.txt1_5.Size = New System.Drawing.Size(121, 22)
        Me.txt1_5.TabIndex = 13
        Me.txt1_5.TagID = Nothing
        Me.txt1_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(17, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 16)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "ร้อยละ 50 "
        '
        'txt3
        '
        Me.txt3.AutoCovtFormat = True
        Me.txt3.AutoFocus = False
        Me.txt3.BlockChr = "'"
        Me.txt3.ClearOnDisable = False
        Me.txt3.CustomInputCharSet = ""
        Me.txt3.DBFieldName = Nothing
        Me.txt3.ErrorCode = Nothing
        Me.txt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt3.InfoText = Nothing
        Me.txt3.Limit = False
        Me.txt3.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt3.LimitMaxEcode = Nothing
        Me.txt3.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt3.LimitMinEcode = Nothing
        Me.txt3.Location = New System.Drawing.Point(75, 124)
        Me.txt3.MaxLength = 13
        Me.txt3.Name = "txt3"
        Me.txt3.NegativeValueEnable = False
        Me.txt3.NotifyCode = Nothing
        Me.txt3.RemoveEnter = True
        Me.txt3.Size = New System.Drawing.Size(121, 22)
        Me.txt3.TabIndex = 12
        Me.txt3.TagID = Nothing
        Me.txt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt10
        '
        Me.txt10.AutoCovtFormat = True
        Me.txt10.AutoFocus = False
        Me.txt10.BlockChr = "'"
        Me.txt10.ClearOnDisable = False
        Me.txt10.CustomInputCharSet = ""
        Me.txt10.DBFieldName = Nothing
        Me.txt10.ErrorCode = Nothing
        Me.txt10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt10.InfoText = Nothing
        Me.txt10.Limit = False
        Me.txt10.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt10.LimitMaxEcode = Nothing
        Me.txt10.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt10.LimitMinEcode = Nothing
        Me.txt10.Location = New System.Drawing.Point(498, 98)
        Me.txt10.MaxLength = 13
        Me.txt10.Name = "txt10"
        Me.txt10.NegativeValueEnable = False
        Me.txt10.NotifyCode = Nothing
        Me.txt10.RemoveEnter = True
        Me.txt10.Size = New System.Drawing.Size(121, 22)
        Me.txt10.TabIndex = 11
        Me.txt10.TagID = Nothing
        Me.txt10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt15
        '
        Me.txt15.AutoCovtFormat = True
        Me.txt15.AutoFocus = False
        Me.txt15.BlockChr = "'"
        Me.txt15.ClearOnDisable = False
        Me.txt15.CustomInputCharSet = ""
        Me.txt15.DBFieldName = Nothing
        Me.txt15.ErrorCode = Nothing
        Me.txt15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt15.InfoText = Nothing
        Me.txt15.Limit = False
        Me.txt15.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt15.LimitMaxEcode = Nothing
        Me.txt15.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt15.LimitMinEcode = Nothing
        Me.txt15.Location = New System.Drawing.Point(498, 72)
        Me.txt15.MaxLength = 13
        Me.txt15.Name = "txt15"
        Me.txt15.NegativeValueEnable = False
        Me.txt15.NotifyCode = Nothing
        Me.txt15.RemoveEnter = True
        Me.txt15.Size = New System.Drawing.Size(121, 22)
        Me.txt15.TabIndex = 8
        Me.txt15.TagID = Nothing
        Me.txt15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt25
        '
        Me.txt25.AutoCovtFormat = True
        Me.txt25.AutoFocus = False
        Me.txt25.BlockChr = "'"
        Me.txt25.ClearOnDisable = False
        Me.txt25.CustomInputCharSet = ""
        Me.txt25.DBFieldName = Nothing
        Me.txt25.ErrorCode = Nothing
        Me.txt25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt25.InfoText = Nothing
        Me.txt25.Limit = False
        Me.txt25.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt25.LimitMaxEcode = Nothing
        Me.txt25.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt25.LimitMinEcode = Nothing
        Me.txt25.Location = New System.Drawing.Point(498, 46)
        Me.txt25.MaxLength = 13
        Me.txt25.Name = "txt25"
        Me.txt25.NegativeValueEnable = False
        Me.txt25.NotifyCode = Nothing
        Me.txt25.RemoveEnter = True
        Me.txt25.Size = New System.Drawing.Size(121, 22)
        Me.txt25.TabIndex = 5
        Me.txt25.TagID = Nothing
        Me.txt25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt115
        '
        Me.txt115.AutoCovtFormat = True
        Me.txt115.AutoFocus = False
        Me.txt115.BlockChr = "'"
        Me.txt115.ClearOnDisable = False
        Me.txt115.CustomInputCharSet = ""
        Me.txt115.DBFieldName = Nothing
        Me.txt115.ErrorCode = Nothing
        Me.txt115.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt115.InfoText = Nothing
        Me.txt115.Limit = False
        Me.txt115.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt115.LimitMaxEcode = Nothing
        Me.txt115.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt115.LimitMinEcode = Nothing
        Me.txt115.Location = New System.Drawing.Point(282, 98)
        Me.txt115.MaxLength = 13
        Me.txt115.Name = "txt115"
        Me.txt115.NegativeValueEnable = False
        Me.txt115.NotifyCode = Nothing
        Me.txt115.RemoveEnter = True
        Me.txt115.Size = New System.Drawing.Size(121, 22)
        Me.txt115.TabIndex = 10
        Me.txt115.TagID = Nothing
        Me.txt115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt20
        '
        Me.txt20.AutoCovtFormat = True
        Me.txt20.AutoFocus = False
        Me.txt20.BlockChr = "'"
        Me.txt20.ClearOnDisable = False
        Me.txt20.CustomInputCharSet = ""
        Me.txt20.DBFieldName = Nothing
        Me.txt20.ErrorCode = Nothing
        Me.txt20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt20.InfoText = Nothing
        Me.txt20.Limit = False
        Me.txt20.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt20.LimitMaxEcode = Nothing
        Me.txt20.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt20.LimitMinEcode = Nothing
        Me.txt20.Location = New System.Drawing.Point(282, 72)
        Me.txt20.MaxLength = 13
        Me.txt20.Name = "txt20"
        Me.txt20.NegativeValueEnable = False
        Me.txt20.NotifyCode = Nothing
        Me.txt20.RemoveEnter = True
        Me.txt20.Size = New System.Drawing.Size(121, 22)
        Me.txt20.TabIndex = 7
        Me.txt20.TagID = Nothing
        Me.txt20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt30
        '
        Me.txt30.AutoCovtFormat = True
        Me.txt30.AutoFocus = False
        Me.txt30.BlockChr = "'"
        Me.txt30.ClearOnDisable = False
        Me.txt30.CustomInputCharSet = ""
        Me.txt30.DBFieldName = Nothing
        Me.txt30.ErrorCode = Nothing
        Me.txt30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt30.InfoText = Nothing
        Me.txt30.Limit = False
        Me.txt30.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt30.LimitMaxEcode = Nothing
        Me.txt30.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt30.LimitMinEcode = Nothing
        Me.txt30.Location = New System.Drawing.Point(282, 47)
        Me.txt30.MaxLength = 13
        Me.txt30.Name = "txt30"
        Me.txt30.NegativeValueEnable = False
        Me.txt30.NotifyCode = Nothing
        Me.txt30.RemoveEnter = True
        Me.txt30.Size = New System.Drawing.Size(121, 22)
        Me.txt30.TabIndex = 4
        Me.txt30.TagID = Nothing
        Me.txt30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt125
        '
        Me.txt125.AutoCovtFormat = True
        Me.txt125.AutoFocus = False
        Me.txt125.BlockChr = "'"
        Me.txt125.ClearOnDisable = False
        Me.txt125.CustomInputCharSet = ""
        Me.txt125.DBFieldName = Nothing
        Me.txt125.ErrorCode = Nothing
        Me.txt125.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt125.InfoText = Nothing
        Me.txt125.Limit = False
        Me.txt125.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt125.LimitMaxEcode = Nothing
        Me.txt125.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt125.LimitMinEcode = Nothing
        Me.txt125.Location = New System.Drawing.Point(75, 99)
        Me.txt125.MaxLength = 13
        Me.txt125.Name = "txt125"
        Me.txt125.NegativeValueEnable = False
        Me.txt125.NotifyCode = Nothing
        Me.txt125.RemoveEnter = True
        Me.txt125.Size = New System.Drawing.Size(121, 22)
        Me.txt125.TabIndex = 9
        Me.txt125.TagID = Nothing
        Me.txt125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt23
        '
        Me.txt23.AutoCovtFormat = True
        Me.txt23.AutoFocus = False
        Me.txt23.BlockChr = "'"
        Me.txt23.ClearOnDisable = False
        Me.txt23.CustomInputCharSet = ""
        Me.txt23.DBFieldName = Nothing
        Me.txt23.ErrorCode = Nothing
        Me.txt23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt23.InfoText = Nothing
        Me.txt23.Limit = False
        Me.txt23.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt23.LimitMaxEcode = Nothing
        Me.txt23.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt23.LimitMinEcode = Nothing
        Me.txt23.Location = New System.Drawing.Point(75, 74)
        Me.txt23.MaxLength = 13
        Me.txt23.Name = "txt23"
        Me.txt23.NegativeValueEnable = False
        Me.txt23.NotifyCode = Nothing
        Me.txt23.RemoveEnter = True
        Me.txt23.Size = New System.Drawing.Size(121, 22)
        Me.txt23.TabIndex = 6
        Me.txt23.TagID = Nothing
        Me.txt23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt50
        '
        Me.txt50.AutoCovtFormat = True
        Me.txt50.AutoFocus = False
        Me.txt50.BlockChr = "'"
        Me.txt50.ClearOnDisable = False
        Me.txt50.CustomInputCharSet = ""
        Me.txt50.DBFieldName = Nothing
        Me.txt50.ErrorCode = Nothing
        Me.txt50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txt50.InfoText = Nothing
        Me.txt50.Limit = False
        Me.txt50.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt50.LimitMaxEcode = Nothing
        Me.txt50.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt50.LimitMinEcode = Nothing
        Me.txt50.Location = New System.Drawing.Point(75, 49)
        Me.txt50.MaxLength = 13
        Me.txt50.Name = "txt50"
        Me.txt50.NegativeValueEnable = False
        Me.txt50.NotifyCode = Nothing
        Me.txt50.RemoveEnter = True
        Me.txt50.Size = New System.Drawing.Size(121, 22)
        Me.txt50.TabIndex = 3
        Me.txt50.TagID = Nothing
        Me.txt50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPin
        '
        Me.txtPin.AutoFocus = False
        Me.txtPin.BackColor = System.Drawing.SystemColors.Window
        Me.txtPin.BlockChr = "'"
        Me.txtPin.ClearOnDisable = False
        Me.txtPin.CustomInputCharSet = ""
        Me.txtPin.DBFieldName = Nothing
        Me.txtPin.ErrorCode = Nothing
        Me.txtPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPin.InfoText = Nothing
        Me.txtPin.Limit = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
