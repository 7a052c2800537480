Partial Class FrmCalTax90
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtAfetFloodDonate = New Material.Design.iTextCurrency()
        Me.txtThinkFloodDonate = New Material.Design.iTextCurrency()
        Me.txtInputFloodDonate = New Material.Design.iTextCurrency()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.ITextTotalPay = New Material.Design.iTextCurrency()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ITextPay11 = New Material.Design.iTextCurrency()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ITextPay10 = New Material.Design.iTextCurrency()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ITextCalNet = New Material.Design.iTextCurrency()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ITextNet = New Material.Design.iTextCurrency()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ITextBuildAmt = New Material.Design.iTextCurrency()
        Me.ITextEdu = New Material.Design.iTextCurrency()
        Me.ITextCalBld = New Material.Design.iTextCurrency()
        Me.ITextTotalNo8 = New Material.Design.iTextCurrency()
        Me.ITextTotalNo7 = New Material.Design.iTextCurrency()
        Me.ITextDonate = New Material.Design.iTextCurrency()
        Me.ITextTotalNo5 = New Material.Design.iTextCurrency()
        Me.ITextCurrency8 = New Material.Design.iTextCurrency()
        Me.ITextTotal1 = New Material.Design.iTextCurrency()
        Me.ITextExcept = New Material.Design.iTextCurrency()
        Me.ITextSalary = New Material.Design.iTextCurrency()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MainLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelWife = New System.Windows.Forms.Panel()
        Me.ITextBuildAmtSpo = New Material.Design.iTextCurrency()
        Me.ITextCalBldSpo = New Material.Design.iTextCurrency()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtSumOtherIncome = New Material.Design.iTextCurrency()
        Me.ITextTaxNo18 = New Material.Design.iTextCurrency()
        Me.IChkBox91 = New Material.Design.iChkBox()
        Me.IChkBox90 = New Material.Design.iChkBox()
        Me.IChkBoxOver18 = New Material.Design.iChkBox()
        Me.IChkBoxPay18 = New Material.Design.iChkBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.IChkBoxOver16 = New Material.Design.iChkBox()
        Me.IChkBoxPay16 = New Material.Design.iChkBox()
        Me.ITextTaxNo16 = New Material.Design.iTextCurrency()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.IText9394 = New Material.Design.iTextCurrency()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.IChkBoxOver24 = New Material.Design.iChkBox()
        Me.IChkBoxPay24 = New Material.Design.iChkBox()
        Me.IChkBoxOver17 = New Material.Design.iChkBox()
        Me.IChkBoxPay17 = New Material.Design.iChkBox()
        Me.IChkBoxOver22 = New Material.Design.iChkBox()
        Me.IChkBoxPay22 = New Material.Design.iChkBox()
        Me.ITextTax22 = New Material.Design.iTextCurrency()
        Me.ITextMoneyAdd = New Material.Design.iTextCurrency()
        Me.ITextTax20 = New Material.Design.iTextCurrency()
        Me.ITextAdd = New Material.Design.iTextCurrency()
        Me.ITextKo7 = New Material.Design.iTextCurrency()
        Me.ITextKo6 = New Material.Design.iTextCurrency()
        Me.ITextTaxNo17 = New Material.Design.iTextCurrency()
        Me.ITextWth = New Material.Design.iTextCurrency()
        Me.ITextDiffBld = New Material.Design.iTextCurrency()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.MainLayoutPanel.SuspendLayout()
        Me.PanelWife.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.txtAfetFloodDonate)
        Me.Panel1.Controls.Add(Me.txtThinkFloodDonate)
        Me.Panel1.Controls.Add(Me.txtInputFloodDonate)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.Label78)
        Me.Panel1.Controls.Add(Me.Label74)
        Me.Panel1.Controls.Add(Me.ITextTotalPay)
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label63)
        Me.Panel1.Controls.Add(Me.ITextPay11)
        Me.Panel1.Controls.Add(Me.Label61)
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.ITextPay10)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.ITextCalNet)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.ITextNet)
        Me.Panel1.Controls.Add(Me.Label77)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.ITextBuildAmt)
        Me.Panel1.Controls.Add(Me.ITextEdu)
        Me.Panel1.Controls.Add(Me.ITextCalBld)
        Me.Panel1.Controls.Add(Me.ITextTotalNo8)
        Me.Panel1.Controls.Add(Me.ITextTotalNo7)
        Me.Panel1.Controls.Add(Me.ITextDonate)
        Me.Panel1.Controls.Add(Me.ITextTotalNo5)
        Me.Panel1.Controls.Add(Me.ITextCurrency8)
        Me.Panel1.Controls.Add(Me.ITextTotal1)
        Me.Panel1.Controls.Add(Me.ITextExcept)
        Me.Panel1.Controls.Add(Me.ITextSalary)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(896, 521)
        Me.Panel1.TabIndex = 0
        '
        'txtAfetFloodDonate
        '
        Me.txtAfetFloodDonate.AutoCovtFormat = True
        Me.txtAfetFloodDonate.AutoFocus = False
        Me.txtAfetFloodDonate.BlockChr = "'"
        Me.txtAfetFloodDonate.ClearOnDisable = False
        Me.txtAfetFloodDonate.CustomInputCharSet = ""
        Me.txtAfetFloodDonate.DBFieldName = "TaxC_AfetFloodDonate"
        Me.txtAfetFloodDonate.ErrorCode = Nothing
        Me.txtAfetFloodDonate.InfoText = Nothing
        Me.txtAfetFloodDonate.Limit = False
        Me.txtAfetFloodDonate.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAfetFloodDonate.LimitMaxEcode = Nothing
        Me.txtAfetFloodDonate.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAfetFloodDonate.LimitMinEcode = Nothing
        Me.txtAfetFloodDonate.Location = New System.Drawing.Point(674, 270)
        Me.txtAfetFloodDonate.MaxLength = 13
        Me.txtAfetFloodDonate.Name = "txtAfetFloodDonate"
        Me.txtAfetFloodDonate.NegativeValueEnable = False
        Me.txtAfetFloodDonate.NotifyCode = Nothing
        Me.txtAfetFloodDonate.ReadOnly = True
        Me.txtAfetFloodDonate.RemoveEnter = True
        Me.txtAfetFloodDonate.Size = New System.Drawing.Size(123, 20)
        Me.txtAfetFloodDonate.TabIndex = 85
        Me.txtAfetFloodDonate.TagID = Nothing
        Me.txtAfetFloodDonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtThinkFloodDonate
        '
        Me.txtThinkFloodDonate.AutoCovtFormat = True
        Me.txtThinkFloodDonate.AutoFocus = False
        Me.txtThinkFloodDonate.BlockChr = "'"
        Me.txtThinkFloodDonate.ClearOnDisable = False
        Me.txtThinkFloodDonate.CustomInputCharSet = ""
        Me.txtThinkFloodDonate.DBFieldName = "TaxC_ThinkFloodDonate"
        Me.txtThinkFloodDonate.ErrorCode = Nothing
        Me.txtThinkFloodDonate.InfoText = Nothing
        Me.txtThinkFloodDonate.Limit = False
        Me.txtThinkFloodDonate.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtThinkFloodDonate.LimitMaxEcode = Nothing
        Me.txtThinkFloodDonate.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtThinkFloodDonate.LimitMinEcode = Nothing
        Me.txtThinkFloodDonate.Location = New System.Drawing.Point(674, 244)
        Me.txtThinkFloodDonate.MaxLength = 13
        Me.txtThinkFloodDonate.Name = "txtThinkFloodDonate"
        Me.txtThinkFloodDonate.NegativeValueEnable = False
        Me.txtThinkFloodDonate.NotifyCode = Nothing
        Me.txtThinkFloodDonate.ReadOnly = True
        Me.txtThinkFloodDonate.RemoveEnter = True
        Me.txtThinkFloodDonate.Size = New System.Drawing.Size(123, 20)
        Me.txtThinkFloodDonate.TabIndex = 86
        Me.txtThinkFloodDonate.TagID = Nothing
        Me.txtThinkFloodDonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInputFloodDonate
        '
        Me.txtInputFloodDonate.AutoCovtFormat = True
        Me.txtInputFloodDonate.AutoFocus = False
        Me.txtInputFloodDonate.BlockChr = "'"
        Me.txtInputFloodDonate.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtInputFloodDonate.ClearOnDisable = False
        Me.txtInputFloodDonate.CustomInputCharSet = ""
        Me.txtInputFloodDonate.DBFieldName = "TaxC_InputFloodDonate"
        Me.txtInputFloodDonate.ErrorCode = Nothing
        Me.txtInputFloodDonate.InfoText = Nothing
        Me.txtInputFloodDonate.Limit = False
        Me.txtInputFloodDonate.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtInputFloodDonate.LimitMaxEcode = Nothing
        Me.txtInputFloodDonate.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtInputFloodDonate.LimitMinEcode = Nothing
        Me.txtInputFloodDonate.Location = New System.Drawing.Point(674, 217)
        Me.txtInputFloodDonate.MaxLength = 13
        Me.txtInputFloodDonate.Name = "txtInputFloodDonate"
        Me.txtInputFloodDonate.NegativeValueEnable = False
        Me.txtInputFloodDonate.NotifyCode = Nothing
        Me.txtInputFloodDonate.ReadOnly = True
        Me.txtInputFloodDonate.RemoveEnter = True
        Me.txtInputFloodDonate.Size = New System.Drawing.Size(123, 20)
        Me.txtInputFloodDonate.TabIndex = 87
        Me.txtInputFloodDonate.TagID = Nothing
        Me.txtInputFloodDonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DarkRed
        Me.Label51.Location = New System.Drawing.Point(130, 270)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(46, 16)
        Me.Label51.TabIndex = 84
        Me.Label51.Text = "(5. - 6.)"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.DarkRed
        Me.Label54.Location = New System.Drawing.Point(97, 244)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(275, 16)
        Me.Label54.TabIndex = 82
        Me.Label54.Text = "(1.5 เท่า ของจำนวนเงินบริจาค แต่ไม่เกินร้อยละ10 ของ 5.)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.DarkRed
        Me.Label53.Location = New System.Drawing.Point(97, 218)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(453, 16)
        Me.Label53.TabIndex = 83
        Me.Label53.Text = "เงินบริจาคเพื่อช่วยเหลือผู้ประสบอุทกภัยตั้งแต่วันที่ 1 ม.ค. 2560 - 31 มี.ค. 2560 " & _
    "ตามที่จ่ายไปจริง"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.DarkRed
        Me.Label52.Location = New System.Drawing.Point(55, 270)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(66, 16)
        Me.Label52.TabIndex = 81
        Me.Label52.Text = "7. คงเหลือ"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.DarkRed
        Me.Label78.Location = New System.Drawing.Point(55, 218)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(40, 16)
        Me.Label78.TabIndex = 80
        Me.Label78.Text = "6. หัก"
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label74.Location = New System.Drawing.Point(60, 16)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(770, 27)
        Me.Label74.TabIndex = 79
        Me.Label74.Text = "การคำนวณภาษี ภ.ง.ด.90"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ITextTotalPay
        '
        Me.ITextTotalPay.AutoCovtFormat = True
        Me.ITextTotalPay.AutoFocus = False
        Me.ITextTotalPay.BlockChr = "'"
        Me.ITextTotalPay.ClearOnDisable = False
        Me.ITextTotalPay.CustomInputCharSet = ""
        Me.ITextTotalPay.DBFieldName = Nothing
        Me.ITextTotalPay.ErrorCode = Nothing
        Me.ITextTotalPay.InfoText = Nothing
        Me.ITextTotalPay.Limit = False
        Me.ITextTotalPay.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalPay.LimitMaxEcode = Nothing
        Me.ITextTotalPay.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalPay.LimitMinEcode = Nothing
        Me.ITextTotalPay.Location = New System.Drawing.Point(674, 460)
        Me.ITextTotalPay.MaxLength = 13
        Me.ITextTotalPay.Name = "ITextTotalPay"
        Me.ITextTotalPay.NegativeValueEnable = False
        Me.ITextTotalPay.NotifyCode = Nothing
        Me.ITextTotalPay.ReadOnly = True
        Me.ITextTotalPay.RemoveEnter = True
        Me.ITextTotalPay.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotalPay.TabIndex = 78
        Me.ITextTotalPay.TagID = Nothing
        Me.ITextTotalPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(72, 462)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(97, 16)
        Me.Label65.TabIndex = 77
        Me.Label65.Text = "รวมภาษีที่ต้องชำระ"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(52, 463)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(32, 16)
        Me.Label64.TabIndex = 76
        Me.Label64.Text = "14. "
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(373, 406)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(12, 16)
        Me.Label63.TabIndex = 75
        Me.Label63.Text = ")"
        '
        'ITextPay11
        '
        Me.ITextPay11.AutoCovtFormat = True
        Me.ITextPay11.AutoFocus = False
        Me.ITextPay11.BlockChr = "'"
        Me.ITextPay11.ClearOnDisable = False
        Me.ITextPay11.CustomInputCharSet = ""
        Me.ITextPay11.DBFieldName = Nothing
        Me.ITextPay11.ErrorCode = Nothing
        Me.ITextPay11.InfoText = Nothing
        Me.ITextPay11.Limit = False
        Me.ITextPay11.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextPay11.LimitMaxEcode = Nothing
        Me.ITextPay11.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextPay11.LimitMinEcode = Nothing
        Me.ITextPay11.Location = New System.Drawing.Point(674, 433)
        Me.ITextPay11.MaxLength = 13
        Me.ITextPay11.Name = "ITextPay11"
        Me.ITextPay11.NegativeValueEnable = False
        Me.ITextPay11.NotifyCode = Nothing
        Me.ITextPay11.ReadOnly = True
        Me.ITextPay11.RemoveEnter = True
        Me.ITextPay11.Size = New System.Drawing.Size(123, 20)
        Me.ITextPay11.TabIndex = 74
        Me.ITextPay11.TagID = Nothing
        Me.ITextPay11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(72, 435)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(293, 16)
        Me.Label61.TabIndex = 73
        Me.Label61.Text = "ภาษีที่ต้องชำระจากใบแสดงเงินได้ฯในเขตพัฒนาพิเศษเฉพาะกิจ"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(52, 437)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(32, 16)
        Me.Label62.TabIndex = 72
        Me.Label62.Text = "13. "
        '
        'ITextPay10
        '
        Me.ITextPay10.AutoCovtFormat = True
        Me.ITextPay10.AutoFocus = False
        Me.ITextPay10.BlockChr = "'"
        Me.ITextPay10.ClearOnDisable = False
        Me.ITextPay10.CustomInputCharSet = ""
        Me.ITextPay10.DBFieldName = Nothing
        Me.ITextPay10.ErrorCode = Nothing
        Me.ITextPay10.InfoText = Nothing
        Me.ITextPay10.Limit = False
        Me.ITextPay10.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextPay10.LimitMaxEcode = Nothing
        Me.ITextPay10.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextPay10.LimitMinEcode = Nothing
        Me.ITextPay10.Location = New System.Drawing.Point(674, 405)
        Me.ITextPay10.MaxLength = 13
        Me.ITextPay10.Name = "ITextPay10"
        Me.ITextPay10.NegativeValueEnable = False
        Me.ITextPay10.NotifyCode = Nothing
        Me.ITextPay10.ReadOnly = True
        Me.ITextPay10.RemoveEnter = True
        Me.ITextPay10.Size = New System.Drawing.Size(123, 20)
        Me.ITextPay10.TabIndex = 71
        Me.ITextPay10.TagID = Nothing
        Me.ITextPay10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(348, 407)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(28, 16)
        Me.Label60.TabIndex = 70
        Me.Label60.Text = "11."
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(332, 407)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(21, 16)
        Me.Label59.TabIndex = 69
        Me.Label59.Text = "กับ"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(308, 407)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(28, 16)
        Me.Label58.TabIndex = 68
        Me.Label58.Text = "10."
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(72, 407)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(240, 16)
        Me.Label57.TabIndex = 67
        Me.Label57.Text = "ภาษีเงินได้ที่ต้องชำระ (จำนวนเงินที่มากกว่าระหว่าง"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(52, 407)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 16)
        Me.Label56.TabIndex = 66
        Me.Label56.Text = "12. "
        '
        'ITextCalNet
        '
        Me.ITextCalNet.AutoCovtFormat = True
        Me.ITextCalNet.AutoFocus = False
        Me.ITextCalNet.BlockChr = "'"
        Me.ITextCalNet.ClearOnDisable = False
        Me.ITextCalNet.CustomInputCharSet = ""
        Me.ITextCalNet.DBFieldName = Nothing
        Me.ITextCalNet.ErrorCode = Nothing
        Me.ITextCalNet.InfoText = Nothing
        Me.ITextCalNet.Limit = False
        Me.ITextCalNet.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCalNet.LimitMaxEcode = Nothing
        Me.ITextCalNet.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCalNet.LimitMinEcode = Nothing
        Me.ITextCalNet.Location = New System.Drawing.Point(674, 380)
        Me.ITextCalNet.MaxLength = 13
        Me.ITextCalNet.Name = "ITextCalNet"
        Me.ITextCalNet.NegativeValueEnable = False
        Me.ITextCalNet.NotifyCode = Nothing
        Me.ITextCalNet.ReadOnly = True
        Me.ITextCalNet.RemoveEnter = True
        Me.ITextCalNet.Size = New System.Drawing.Size(123, 20)
        Me.ITextCalNet.TabIndex = 65
        Me.ITextCalNet.TagID = Nothing
        Me.ITextCalNet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(582, 381)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(73, 16)
        Me.Label55.TabIndex = 64
        Me.Label55.Text = "X 0.005 = "
        '
        'ITextNet
        '
        Me.ITextNet.AutoCovtFormat = True
        Me.ITextNet.AutoFocus = False
        Me.ITextNet.BlockChr = "'"
        Me.ITextNet.ClearOnDisable = False
        Me.ITextNet.CustomInputCharSet = ""
        Me.ITextNet.DBFieldName = Nothing
        Me.ITextNet.ErrorCode = Nothing
        Me.ITextNet.InfoText = Nothing
        Me.ITextNet.Limit = False
        Me.ITextNet.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextNet.LimitMaxEcode = Nothing
        Me.ITextNet.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextNet.LimitMinEcode = Nothing
        Me.ITextNet.Location = New System.Drawing.Point(453, 380)
        Me.ITextNet.MaxLength = 13
        Me.ITextNet.Name = "ITextNet"
        Me.ITextNet.NegativeValueEnable = False
        Me.ITextNet.NotifyCode = Nothing
        Me.ITextNet.ReadOnly = True
        Me.ITextNet.RemoveEnter = True
        Me.ITextNet.Size = New System.Drawing.Size(124, 20)
        Me.ITextNet.TabIndex = 63
        Me.ITextNet.TagID = Nothing
        Me.ITextNet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(426, 380)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(18, 16)
        Me.Label77.TabIndex = 62
        Me.Label77.Text = "= "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(396, 380)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 16)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "ขึ้นไป"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(313, 380)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 16)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "120,000 บาท"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(281, 380)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 16)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "ตั้งแต่"
        '
        'ITextBuildAmt
        '
        Me.ITextBuildAmt.AutoCovtFormat = True
        Me.ITextBuildAmt.AutoFocus = False
        Me.ITextBuildAmt.BlockChr = "'"
        Me.ITextBuildAmt.ClearOnDisable = False
        Me.ITextBuildAmt.CustomInputCharSet = ""
        Me.ITextBuildAmt.DBFieldName = Nothing
        Me.ITextBuildAmt.ErrorCode = Nothing
        Me.ITextBuildAmt.InfoText = Nothing
        Me.ITextBuildAmt.Limit = False
        Me.ITextBuildAmt.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextBuildAmt.LimitMaxEcode = Nothing
        Me.ITextBuildAmt.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextBuildAmt.LimitMinEcode = Nothing
        Me.ITextBuildAmt.Location = New System.Drawing.Point(545, 487)
        Me.ITextBuildAmt.MaxLength = 13
        Me.ITextBuildAmt.Name = "ITextBuildAmt"
        Me.ITextBuildAmt.NegativeValueEnable = False
        Me.ITextBuildAmt.NotifyCode = Nothing
        Me.ITextBuildAmt.RemoveEnter = True
        Me.ITextBuildAmt.Size = New System.Drawing.Size(123, 20)
        Me.ITextBuildAmt.TabIndex = 49
        Me.ITextBuildAmt.TagID = Nothing
        Me.ITextBuildAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextEdu
        '
        Me.ITextEdu.AutoCovtFormat = True
        Me.ITextEdu.AutoFocus = False
        Me.ITextEdu.BlockChr = "'"
        Me.ITextEdu.ClearOnDisable = False
        Me.ITextEdu.CustomInputCharSet = ""
        Me.ITextEdu.DBFieldName = Nothing
        Me.ITextEdu.ErrorCode = Nothing
        Me.ITextEdu.InfoText = Nothing
        Me.ITextEdu.Limit = False
        Me.ITextEdu.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextEdu.LimitMaxEcode = Nothing
        Me.ITextEdu.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextEdu.LimitMinEcode = Nothing
        Me.ITextEdu.Location = New System.Drawing.Point(674, 163)
        Me.ITextEdu.MaxLength = 13
        Me.ITextEdu.Name = "ITextEdu"
        Me.ITextEdu.NegativeValueEnable = False
        Me.ITextEdu.NotifyCode = Nothing
        Me.ITextEdu.ReadOnly = True
        Me.ITextEdu.RemoveEnter = True
        Me.ITextEdu.Size = New System.Drawing.Size(123, 20)
        Me.ITextEdu.TabIndex = 44
        Me.ITextEdu.TagID = Nothing
        Me.ITextEdu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCalBld
        '
        Me.ITextCalBld.AutoCovtFormat = True
        Me.ITextCalBld.AutoFocus = False
        Me.ITextCalBld.BlockChr = "'"
        Me.ITextCalBld.ClearOnDisable = False
        Me.ITextCalBld.CustomInputCharSet = ""
        Me.ITextCalBld.DBFieldName = Nothing
        Me.ITextCalBld.ErrorCode = Nothing
        Me.ITextCalBld.InfoText = Nothing
        Me.ITextCalBld.Limit = False
        Me.ITextCalBld.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCalBld.LimitMaxEcode = Nothing
        Me.ITextCalBld.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCalBld.LimitMinEcode = Nothing
        Me.ITextCalBld.Location = New System.Drawing.Point(674, 487)
        Me.ITextCalBld.MaxLength = 13
        Me.ITextCalBld.Name = "ITextCalBld"
        Me.ITextCalBld.NegativeValueEnable = False
        Me.ITextCalBld.NotifyCode = Nothing
        Me.ITextCalBld.ReadOnly = True
        Me.ITextCalBld.RemoveEnter = True
        Me.ITextCalBld.Size = New System.Drawing.Size(123, 20)
        Me.ITextCalBld.TabIndex = 50
        Me.ITextCalBld.TagID = Nothing
        Me.ITextCalBld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTotalNo8
        '
        Me.ITextTotalNo8.AutoCovtFormat = True
        Me.ITextTotalNo8.AutoFocus = False
        Me.ITextTotalNo8.BlockChr = "'"
        Me.ITextTotalNo8.ClearOnDisable = False
        Me.ITextTotalNo8.CustomInputCharSet = ""
        Me.ITextTotalNo8.DBFieldName = Nothing
        Me.ITextTotalNo8.ErrorCode = Nothing
        Me.ITextTotalNo8.InfoText = Nothing
        Me.ITextTotalNo8.Limit = False
        Me.ITextTotalNo8.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo8.LimitMaxEcode = Nothing
        Me.ITextTotalNo8.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo8.LimitMinEcode = Nothing
        Me.ITextTotalNo8.Location = New System.Drawing.Point(674, 354)
        Me.ITextTotalNo8.MaxLength = 13
        Me.ITextTotalNo8.Name = "ITextTotalNo8"
        Me.ITextTotalNo8.NegativeValueEnable = False
        Me.ITextTotalNo8.NotifyCode = Nothing
        Me.ITextTotalNo8.ReadOnly = True
        Me.ITextTotalNo8.RemoveEnter = True
        Me.ITextTotalNo8.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotalNo8.TabIndex = 48
        Me.ITextTotalNo8.TagID = Nothing
        Me.ITextTotalNo8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTotalNo7
        '
        Me.ITextTotalNo7.AutoCovtFormat = True
        Me.ITextTotalNo7.AutoFocus = False
        Me.ITextTotalNo7.BlockChr = "'"
        Me.ITextTotalNo7.ClearOnDisable = False
        Me.ITextTotalNo7.CustomInputCharSet = ""
        Me.ITextTotalNo7.DBFieldName = Nothing
        Me.ITextTotalNo7.ErrorCode = Nothing
        Me.ITextTotalNo7.InfoText = Nothing
        Me.ITextTotalNo7.Limit = False
        Me.ITextTotalNo7.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo7.LimitMaxEcode = Nothing
        Me.ITextTotalNo7.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo7.LimitMinEcode = Nothing
        Me.ITextTotalNo7.Location = New System.Drawing.Point(674, 325)
        Me.ITextTotalNo7.MaxLength = 13
        Me.ITextTotalNo7.Name = "ITextTotalNo7"
        Me.ITextTotalNo7.NegativeValueEnable = False
        Me.ITextTotalNo7.NotifyCode = Nothing
        Me.ITextTotalNo7.ReadOnly = True
        Me.ITextTotalNo7.RemoveEnter = True
        Me.ITextTotalNo7.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotalNo7.TabIndex = 47
        Me.ITextTotalNo7.TagID = Nothing
        Me.ITextTotalNo7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextDonate
        '
        Me.ITextDonate.AutoCovtFormat = True
        Me.ITextDonate.AutoFocus = False
        Me.ITextDonate.BlockChr = "'"
        Me.ITextDonate.ClearOnDisable = False
        Me.ITextDonate.CustomInputCharSet = ""
        Me.ITextDonate.DBFieldName = Nothing
        Me.ITextDonate.ErrorCode = Nothing
        Me.ITextDonate.InfoText = Nothing
        Me.ITextDonate.Limit = False
        Me.ITextDonate.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextDonate.LimitMaxEcode = Nothing
        Me.ITextDonate.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextDonate.LimitMinEcode = Nothing
        Me.ITextDonate.Location = New System.Drawing.Point(674, 296)
        Me.ITextDonate.MaxLength = 13
        Me.ITextDonate.Name = "ITextDonate"
        Me.ITextDonate.NegativeValueEnable = False
        Me.ITextDonate.NotifyCode = Nothing
        Me.ITextDonate.RemoveEnter = True
        Me.ITextDonate.Size = New System.Drawing.Size(123, 20)
        Me.ITextDonate.TabIndex = 46
        Me.ITextDonate.TagID = Nothing
        Me.ITextDonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTotalNo5
        '
        Me.ITextTotalNo5.AutoCovtFormat = True
        Me.ITextTotalNo5.AutoFocus = False
        Me.ITextTotalNo5.BlockChr = "'"
        Me.ITextTotalNo5.ClearOnDisable = False
        Me.ITextTotalNo5.CustomInputCharSet = ""
        Me.ITextTotalNo5.DBFieldName = Nothing
        Me.ITextTotalNo5.ErrorCode = Nothing
        Me.ITextTotalNo5.InfoText = Nothing
        Me.ITextTotalNo5.Limit = False
        Me.ITextTotalNo5.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo5.LimitMaxEcode = Nothing
        Me.ITextTotalNo5.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo5.LimitMinEcode = Nothing
        Me.ITextTotalNo5.Location = New System.Drawing.Point(674, 191)
        Me.ITextTotalNo5.MaxLength = 13
        Me.ITextTotalNo5.Name = "ITextTotalNo5"
        Me.ITextTotalNo5.NegativeValueEnable = False
        Me.ITextTotalNo5.NotifyCode = Nothing
        Me.ITextTotalNo5.ReadOnly = True
        Me.ITextTotalNo5.RemoveEnter = True
        Me.ITextTotalNo5.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotalNo5.TabIndex = 45
        Me.ITextTotalNo5.TagID = Nothing
        Me.ITextTotalNo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency8
        '
        Me.ITextCurrency8.AutoCovtFormat = True
        Me.ITextCurrency8.AutoFocus = False
        Me.ITextCurrency8.BlockChr = "'"
        Me.ITextCurrency8.ClearOnDisable = False
        Me.ITextCurrency8.CustomInputCharSet = ""
        Me.ITextCurrency8.DBFieldName = Nothing
        Me.ITextCurrency8.ErrorCode = Nothing
        Me.ITextCurrency8.InfoText = Nothing
        Me.ITextCurrency8.Limit = False
        Me.ITextCurrency8.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCurrency8.LimitMaxEcode = Nothing
        Me.ITextCurrency8.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCurrency8.LimitMinEcode = Nothing
        Me.ITextCurrency8.Location = New System.Drawing.Point(674, 137)
        Me.ITextCurrency8.MaxLength = 13
        Me.ITextCurrency8.Name = "ITextCurrency8"
        Me.ITextCurrency8.NegativeValueEnable = False
        Me.ITextCurrency8.NotifyCode = Nothing
        Me.ITextCurrency8.RemoveEnter = True
        Me.ITextCurrency8.Size = New System.Drawing.Size(123, 20)
        Me.ITextCurrency8.TabIndex = 43
        Me.ITextCurrency8.TagID = Nothing
        Me.ITextCurrency8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTotal1
        '
        Me.ITextTotal1.AutoCovtFormat = True
        Me.ITextTotal1.AutoFocus = False
        Me.ITextTotal1.BlockChr = "'"
        Me.ITextTotal1.ClearOnDisable = False
        Me.ITextTotal1.CustomInputCharSet = ""
        Me.ITextTotal1.DBFieldName = Nothing
        Me.ITextTotal1.ErrorCode = Nothing
        Me.ITextTotal1.InfoText = Nothing
        Me.ITextTotal1.Limit = False
        Me.ITextTotal1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotal1.LimitMaxEcode = Nothing
        Me.ITextTotal1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotal1.LimitMinEcode = Nothing
        Me.ITextTotal1.Location = New System.Drawing.Point(674, 109)
        Me.ITextTotal1.MaxLength = 13
        Me.ITextTotal1.Name = "ITextTotal1"
        Me.ITextTotal1.NegativeValueEnable = False
        Me.ITextTotal1.NotifyCode = Nothing
        Me.ITextTotal1.ReadOnly = True
        Me.ITextTotal1.RemoveEnter = True
        Me.ITextTotal1.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotal1.TabIndex = 38
        Me.ITextTotal1.TagID = Nothing
        Me.ITextTotal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextExcept
        '
        Me.ITextExcept.AutoCovtFormat = True
        Me.ITextExcept.AutoFocus = False
        Me.ITextExcept.BlockChr = "'"
        Me.ITextExcept.ClearOnDisable = False
        Me.ITextExcept.CustomInputCharSet = ""
        Me.ITextExcept.DBFieldName = Nothing
        Me.ITextExcept.ErrorCode = Nothing
        Me.ITextExcept.InfoText = Nothing
        Me.ITextExcept.Limit = False
        Me.ITextExcept.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextExcept.LimitMaxEcode = Nothing
        Me.ITextExcept.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextExcept.LimitMinEcode = Nothing
        Me.ITextExcept.Location = New System.Drawing.Point(674, 81)
        Me.ITextExcept.MaxLength = 13
        Me.ITextExcept.Name = "ITextExcept"
        Me.ITextExcept.NegativeValueEnable = False
        Me.ITextExcept.NotifyCode = Nothing
        Me.ITextExcept.ReadOnly = True
        Me.ITextExcept.RemoveEnter = True
        Me.ITextExcept.Size = New System.Drawing.Size(123, 20)
        Me.ITextExcept.TabIndex = 37
        Me.ITextExcept.TagID = Nothing
        Me.ITextExcept.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextSalary
        '
        Me.ITextSalary.AutoCovtFormat = True
        Me.ITextSalary.AutoFocus = False
        Me.ITextSalary.BlockChr = "'"
        Me.ITextSalary.ClearOnDisable = False
        Me.ITextSalary.CustomInputCharSet = ""
        Me.ITextSalary.DBFieldName = Nothing
        Me.ITextSalary.ErrorCode = Nothing
        Me.ITextSalary.InfoText = Nothing
        Me.ITextSalary.Limit = False
        Me.ITextSalary.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextSalary.LimitMaxEcode = Nothing
        Me.ITextSalary.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextSalary.LimitMinEcode = Nothing
        Me.ITextSalary.Location = New System.Drawing.Point(674, 56)
        Me.ITextSalary.MaxLength = 13
        Me.ITextSalary.Name = "ITextSalary"
        Me.ITextSalary.NegativeValueEnable = False
        Me.ITextSalary.NotifyCode = Nothing
        Me.ITextSalary.ReadOnly = True
        Me.ITextSalary.RemoveEnter = True
        Me.ITextSalary.Size = New System.Drawing.Size(123, 20)
        Me.ITextSalary.TabIndex = 36
        Me.ITextSalary.TagID = Nothing
        Me.ITextSalary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(486, 488)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 16)
        Me.Label36.TabIndex = 35
        Me.Label36.Text = "ผู้มีเงินได้"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(100, 488)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(380, 16)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้อขายอสังหาริมทรัพย์ฯ มูลค่าอสังหาริมทรัพย์ขอ" & _
    "ง"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(142, 298)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(148, 16)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "(ไม่เกินร้อยละ 10 ของ 7.)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(91, 298)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 16)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "เงินบริจาค"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(72, 163)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(301, 16)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "(2 เท่าของจำนวนเงินที่ได้จ่ายไปจริง แต่ไม่เกินร้อยละ 10 ของ 3.)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(97, 139)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(268, 16)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "เงินบริจาคสนับสนุนการศึกษา/การกีฬา ตามที่ได้จ่ายไปจริง"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(137, 327)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 16)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "(7. - 8.)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(123, 193)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 16)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "(3. - 4.)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(123, 111)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(46, 16)
        Me.Label25.TabIndex = 24
        Me.Label25.Text = "(1. - 2.)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(96, 83)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 16)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "ค่าลดหย่อน"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(52, 488)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 16)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "15. หัก"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(52, 355)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(217, 16)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "10. ภาษีที่คำนวณจากเงินได้สุทธิตาม 9."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(55, 327)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 16)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "9. เงินได้สุทธิ "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(56, 298)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "8. หัก"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(52, 380)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(227, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "11. ภาษีที่คำนวณได้จากเงินได้พึงประเมิน"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(57, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "4. หัก"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(56, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "5. คงเหลือ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(56, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "3. คงเหลือ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(56, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "2. หัก"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(56, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1. เงินได้หลังหักค่าใช้จ่าย"
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MainLayoutPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLayoutPanel.Controls.Add(Me.Panel1)
        Me.MainLayoutPanel.Controls.Add(Me.PanelWife)
        Me.MainLayoutPanel.Controls.Add(Me.Panel3)
        Me.MainLayoutPanel.Location = New System.Drawing.Point(12, 0)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.Size = New System.Drawing.Size(903, 1017)
        Me.MainLayoutPanel.TabIndex = 3
        '
        'PanelWife
        '
        Me.PanelWife.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelWife.Controls.Add(Me.ITextBuildAmtSpo)
        Me.PanelWife.Controls.Add(Me.ITextCalBldSpo)
        Me.PanelWife.Controls.Add(Me.Label37)
        Me.PanelWife.Controls.Add(Me.Label38)
        Me.PanelWife.Location = New System.Drawing.Point(3, 530)
        Me.PanelWife.Name = "PanelWife"
        Me.PanelWife.Size = New System.Drawing.Size(896, 29)
        Me.PanelWife.TabIndex = 1
        '
        'ITextBuildAmtSpo
        '
        Me.ITextBuildAmtSpo.AutoCovtFormat = True
        Me.ITextBuildAmtSpo.AutoFocus = False
        Me.ITextBuildAmtSpo.BlockChr = "'"
        Me.ITextBuildAmtSpo.ClearOnDisable = False
        Me.ITextBuildAmtSpo.CustomInputCharSet = ""
        Me.ITextBuildAmtSpo.DBFieldName = Nothing
        Me.ITextBuildAmtSpo.ErrorCode = Nothing
        Me.ITextBuildAmtSpo.InfoText = Nothing
        Me.ITextBuildAmtSpo.Limit = False
        Me.ITextBuildAmtSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextBuildAmtSpo.LimitMaxEcode = Nothing
        Me.ITextBuildAmtSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextBuildAmtSpo.LimitMinEcode = Nothing
        Me.ITextBuildAmtSpo.Location = New System.Drawing.Point(545, 3)
        Me.ITextBuildAmtSpo.MaxLength = 13
        Me.ITextBuildAmtSpo.Name = "ITextBuildAmtSpo"
        Me.ITextBuildAmtSpo.NegativeValueEnable = False
        Me.ITextBuildAmtSpo.NotifyCode = Nothing
        Me.ITextBuildAmtSpo.RemoveEnter = True
        Me.ITextBuildAmtSpo.Size = New System.Drawing.Size(123, 20)
        Me.ITextBuildAmtSpo.TabIndex = 51
        Me.ITextBuildAmtSpo.TagID = Nothing
        Me.ITextBuildAmtSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCalBldSpo
        '
        Me.ITextCalBldSpo.AutoCovtFormat = True
        Me.ITextCalBldSpo.AutoFocus = False
        Me.ITextCalBldSpo.BlockChr = "'"
        Me.ITextCalBldSpo.ClearOnDisable = False
        Me.ITextCalBldSpo.CustomInputCharSet = ""
        Me.ITextCalBldSpo.DBFieldName = Nothing
        Me.ITextCalBldSpo.ErrorCode = Nothing
        Me.ITextCalBldSpo.InfoText = Nothing
        Me.ITextCalBldSpo.Limit = False
        Me.ITextCalBldSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCalBldSpo.LimitMaxEcode = Nothing
        Me.ITextCalBldSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCalBldSpo.LimitMinEcode = Nothing
        Me.ITextCalBldSpo.Location = New System.Drawing.Point(674, 3)
        Me.ITextCalBldSpo.MaxLength = 13
        Me.ITextCalBldSpo.Name = "ITextCalBldSpo"
        Me.ITextCalBldSpo.NegativeValueEnable = False
        Me.ITextCalBldSpo.NotifyCode = Nothing
        Me.ITextCalBldSpo.ReadOnly = True
        Me.ITextCalBldSpo.RemoveEnter = True
        Me.ITextCalBldSpo.Size = New System.Drawing.Size(123, 20)
        Me.ITextCalBldSpo.TabIndex = 52
        Me.ITextCalBldSpo.TagID = Nothing
        Me.ITextCalBldSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(492, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(47, 16)
        Me.Label37.TabIndex = 37
        Me.Label37.Text = "คู่สมรส"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(100, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(380, 16)
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้อขายอสังหาริมทรัพย์ฯ มูลค่าอสังหาริมทรัพย์ขอ" & _
    "ง"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Label76)
        Me.Panel3.Controls.Add(Me.txtSumOtherIncome)
        Me.Panel3.Controls.Add(Me.ITextTaxNo18)
        Me.Panel3.Controls.Add(Me.IChkBox91)
        Me.Panel3.Controls.Add(Me.IChkBox90)
        Me.Panel3.Controls.Add(Me.IChkBoxOver18)
        Me.Panel3.Controls.Add(Me.IChkBoxPay18)
        Me.Panel3.Controls.Add(Me.Label72)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.IChkBoxOver16)
        Me.Panel3.Controls.Add(Me.IChkBoxPay16)
        Me.Panel3.Controls.Add(Me.ITextTaxNo16)
        Me.Panel3.Controls.Add(Me.Label73)
        Me.Panel3.Controls.Add(Me.IText9394)
        Me.Panel3.Controls.Add(Me.Label71)
        Me.Panel3.Controls.Add(Me.Label70)
        Me.Panel3.Controls.Add(Me.Label69)
        Me.Panel3.Controls.Add(Me.Label68)
        Me.Panel3.Controls.Add(Me.Label67)
        Me.Panel3.Controls.Add(Me.Label66)
        Me.Panel3.Controls.Add(Me.IChkBoxOver24)
        Me.Panel3.Controls.Add(Me.IChkBoxPay24)
        Me.Panel3.Controls.Add(Me.IChkBoxOver17)
        Me.Panel3.Controls.Add(Me.IChkBoxPay17)
        Me.Panel3.Controls.Add(Me.IChkBoxOver22)
        Me.Panel3.Controls.Add(Me.IChkBoxPay22)
        Me.Panel3.Controls.Add(Me.ITextTax22)
        Me.Panel3.Controls.Add(Me.ITextMoneyAdd)
        Me.Panel3.Controls.Add(Me.ITextTax20)
        Me.Panel3.Controls.Add(Me.ITextAdd)
        Me.Panel3.Controls.Add(Me.ITextKo7)
        Me.Panel3.Controls.Add(Me.ITextKo6)
        Me.Panel3.Controls.Add(Me.ITextTaxNo17)
        Me.Panel3.Controls.Add(Me.ITextWth)
        Me.Panel3.Controls.Add(Me.ITextDiffBld)
        Me.Panel3.Controls.Add(Me.Label49)
        Me.Panel3.Controls.Add(Me.Label75)
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.Label44)
        Me.Panel3.Controls.Add(Me.Label45)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Location = New System.Drawing.Point(3, 565)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(896, 363)
        Me.Panel3.TabIndex = 2
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label76.Location = New System.Drawing.Point(2, 360)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(895, 1)
        Me.Label76.TabIndex = 83
        '
        'txtSumOtherIncome
        '
        Me.txtSumOtherIncome.AutoCovtFormat = True
        Me.txtSumOtherIncome.AutoFocus = False
        Me.txtSumOtherIncome.BlockChr = "'"
        Me.txtSumOtherIncome.ClearOnDisable = False
        Me.txtSumOtherIncome.CustomInputCharSet = ""
        Me.txtSumOtherIncome.DBFieldName = Nothing
        Me.txtSumOtherIncome.ErrorCode = Nothing
        Me.txtSumOtherIncome.InfoText = Nothing
        Me.txtSumOtherIncome.Limit = False
        Me.txtSumOtherIncome.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSumOtherIncome.LimitMaxEcode = Nothing
        Me.txtSumOtherIncome.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSumOtherIncome.LimitMinEcode = Nothing
        Me.txtSumOtherIncome.Location = New System.Drawing.Point(674, 163)
        Me.txtSumOtherIncome.MaxLength = 13
        Me.txtSumOtherIncome.Name = "txtSumOtherIncome"
        Me.txtSumOtherIncome.NegativeValueEnable = False
        Me.txtSumOtherIncome.NotifyCode = Nothing
        Me.txtSumOtherIncome.ReadOnly = True
        Me.txtSumOtherIncome.RemoveEnter = True
        Me.txtSumOtherIncome.Size = New System.Drawing.Size(123, 20)
        Me.txtSumOtherIncome.TabIndex = 82
        Me.txtSumOtherIncome.TagID = Nothing
        Me.txtSumOtherIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTaxNo18
        '
        Me.ITextTaxNo18.AutoCovtFormat = True
        Me.ITextTaxNo18.AutoFocus = False
        Me.ITextTaxNo18.BlockChr = "'"
        Me.ITextTaxNo18.ClearOnDisable = False
        Me.ITextTaxNo18.CustomInputCharSet = ""
        Me.ITextTaxNo18.DBFieldName = Nothing
        Me.ITextTaxNo18.ErrorCode = Nothing
        Me.ITextTaxNo18.InfoText = Nothing
        Me.ITextTaxNo18.Limit = False
        Me.ITextTaxNo18.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTaxNo18.LimitMaxEcode = Nothing
        Me.ITextTaxNo18.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTaxNo18.LimitMinEcode = Nothing
        Me.ITextTaxNo18.Location = New System.Drawing.Point(674, 138)
        Me.ITextTaxNo18.MaxLength = 13
        Me.ITextTaxNo18.Name = "ITextTaxNo18"
        Me.ITextTaxNo18.NegativeValueEnable = False
        Me.ITextTaxNo18.NotifyCode = Nothing
        Me.ITextTaxNo18.ReadOnly = True
        Me.ITextTaxNo18.RemoveEnter = True
        Me.ITextTaxNo18.Size = New System.Drawing.Size(123, 20)
        Me.ITextTaxNo18.TabIndex = 82
        Me.ITextTaxNo18.TagID = Nothing
        Me.ITextTaxNo18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IChkBox91
        '
        Me.IChkBox91.AutoSize = True
        Me.IChkBox91.AutoUnCheckOnDis = False
        Me.IChkBox91.CodeID = Nothing
        Me.IChkBox91.DBFieldName = Nothing
        Me.IChkBox91.ECodeMax = Nothing
        Me.IChkBox91.ECodeMin = Nothing
        Me.IChkBox91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBox91.LimitMax = 0R
        Me.IChkBox91.LimitMin = 0R
        Me.IChkBox91.Location = New System.Drawing.Point(297, 245)
        Me.IChkBox91.Name = "IChkBox91"
        Me.IChkBox91.Size = New System.Drawing.Size(82, 20)
        Me.IChkBox91.TabIndex = 81
        Me.IChkBox91.TagDbl = 0R
        Me.IChkBox91.TagStr = Nothing
        Me.IChkBox91.TagStrII = Nothing
        Me.IChkBox91.Text = "ภ.ง.ด. 91"
        Me.IChkBox91.TipStr = Nothing
        Me.IChkBox91.UseVisualStyleBackColor = True
        '
        'IChkBox90
        '
        Me.IChkBox90.AutoSize = True
        Me.IChkBox90.AutoUnCheckOnDis = False
        Me.IChkBox90.CodeID = Nothing
        Me.IChkBox90.DBFieldName = Nothing
        Me.IChkBox90.ECodeMax = Nothing
        Me.IChkBox90.ECodeMin = Nothing
        Me.IChkBox90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBox90.LimitMax = 0R
        Me.IChkBox90.LimitMin = 0R
        Me.IChkBox90.Location = New System.Drawing.Point(203, 245)
        Me.IChkBox90.Name = "IChkBox90"
        Me.IChkBox90.Size = New System.Drawing.Size(82, 20)
        Me.IChkBox90.TabIndex = 80
        Me.IChkBox90.TagDbl = 0R
        Me.IChkBox90.TagStr = Nothing
        Me.IChkBox90.TagStrII = Nothing
        Me.IChkBox90.Text = "ภ.ง.ด. 90"
        Me.IChkBox90.TipStr = Nothing
        Me.IChkBox90.UseVisualStyleBackColor = True
        '
        'IChkBoxOver18
        '
        Me.IChkBoxOver18.AutoCheck = False
        Me.IChkBoxOver18.AutoSize = True
        Me.IChkBoxOver18.AutoUnCheckOnDis = False
        Me.IChkBoxOver18.CodeID = Nothing
        Me.IChkBoxOver18.DBFieldName = Nothing
        Me.IChkBoxOver18.ECodeMax = Nothing
        Me.IChkBoxOver18.ECodeMin = Nothing
        Me.IChkBoxOver18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxOver18.LimitMax = 0R
        Me.IChkBoxOver18.LimitMin = 0R
        Me.IChkBoxOver18.Location = New System.Drawing.Point(246, 138)
        Me.IChkBoxOver18.Name = "IChkBoxOver18"
        Me.IChkBoxOver18.Size = New System.Drawing.Size(78, 20)
        Me.IChkBoxOver18.TabIndex = 79
        Me.IChkBoxOver18.TagDbl = 0R
        Me.IChkBoxOver18.TagStr = Nothing
        Me.IChkBoxOver18.TagStrII = Nothing
        Me.IChkBoxOver18.Text = "ชำระไว้เกิน"
        Me.IChkBoxOver18.TipStr = Nothing
        Me.IChkBoxOver18.UseVisualStyleBackColor = True
        '
        'IChkBoxPay18
        '
        Me.IChkBoxPay18.AutoCheck = False
        Me.IChkBoxPay18.AutoSize = True
        Me.IChkBoxPay18.AutoUnCheckOnDis = False
        Me.IChkBoxPay18.CodeID = Nothing
        Me.IChkBoxPay18.DBFieldName = Nothing
        Me.IChkBoxPay18.ECodeMax = Nothing
        Me.IChkBoxPay18.ECodeMin = Nothing
        Me.IChkBoxPay18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxPay18.LimitMax = 0R
        Me.IChkBoxPay18.LimitMin = 0R
        Me.IChkBoxPay18.Location = New System.Drawing.Point(152, 138)
        Me.IChkBoxPay18.Name = "IChkBoxPay18"
        Me.IChkBoxPay18.Size = New System.Drawing.Size(86, 20)
        Me.IChkBoxPay18.TabIndex = 78
        Me.IChkBoxPay18.TagDbl = 0R
        Me.IChkBoxPay18.TagStr = Nothing
        Me.IChkBoxPay18.TagStrII = Nothing
        Me.IChkBoxPay18.Text = "ชำระเพิ่มเติม"
        Me.IChkBoxPay18.TipStr = Nothing
        Me.IChkBoxPay18.UseVisualStyleBackColor = True
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(52, 140)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(85, 16)
        Me.Label72.TabIndex = 77
        Me.Label72.Text = "20. รวมภาษีที่"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(295, 111)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(112, 16)
        Me.Label40.TabIndex = 76
        Me.Label40.Text = "(ยกมาจาก ข้อ 8 (ถ้ามี))"
        '
        'IChkBoxOver16
        '
        Me.IChkBoxOver16.AutoCheck = False
        Me.IChkBoxOver16.AutoSize = True
        Me.IChkBoxOver16.AutoUnCheckOnDis = False
        Me.IChkBoxOver16.CodeID = Nothing
        Me.IChkBoxOver16.DBFieldName = Nothing
        Me.IChkBoxOver16.ECodeMax = Nothing
        Me.IChkBoxOver16.ECodeMin = Nothing
        Me.IChkBoxOver16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxOver16.LimitMax = 0R
        Me.IChkBoxOver16.LimitMin = 0R
        Me.IChkBoxOver16.Location = New System.Drawing.Point(219, 83)
        Me.IChkBoxOver16.Name = "IChkBoxOver16"
        Me.IChkBoxOver16.Size = New System.Drawing.Size(78, 20)
        Me.IChkBoxOver16.TabIndex = 75
        Me.IChkBoxOver16.TagDbl = 0R
        Me.IChkBoxOver16.TagStr = Nothing
        Me.IChkBoxOver16.TagStrII = Nothing
        Me.IChkBoxOver16.Text = "ชำระไว้เกิน"
        Me.IChkBoxOver16.TipStr = Nothing
        Me.IChkBoxOver16.UseVisualStyleBackColor = True
        '
        'IChkBoxPay16
        '
        Me.IChkBoxPay16.AutoCheck = False
        Me.IChkBoxPay16.AutoSize = True
        Me.IChkBoxPay16.AutoUnCheckOnDis = False
        Me.IChkBoxPay16.CodeID = Nothing
        Me.IChkBoxPay16.DBFieldName = Nothing
        Me.IChkBoxPay16.ECodeMax = Nothing
        Me.IChkBoxPay16.ECodeMin = Nothing
        Me.IChkBoxPay16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxPay16.LimitMax = 0R
        Me.IChkBoxPay16.LimitMin = 0R
        Me.IChkBoxPay16.Location = New System.Drawing.Point(125, 83)
        Me.IChkBoxPay16.Name = "IChkBoxPay16"
        Me.IChkBoxPay16.Size = New System.Drawing.Size(86, 20)
        Me.IChkBoxPay16.TabIndex = 74
        Me.IChkBoxPay16.TagDbl = 0R
        Me.IChkBoxPay16.TagStr = Nothing
        Me.IChkBoxPay16.TagStrII = Nothing
        Me.IChkBoxPay16.Text = "ชำระเพิ่มเติม"
        Me.IChkBoxPay16.TipStr = Nothing
        Me.IChkBoxPay16.UseVisualStyleBackColor = True
        '
        'ITextTaxNo16
        '
        Me.ITextTaxNo16.AutoCovtFormat = True
        Me.ITextTaxNo16.AutoFocus = False
        Me.ITextTaxNo16.BlockChr = "'"
        Me.ITextTaxNo16.ClearOnDisable = False
        Me.ITextTaxNo16.CustomInputCharSet = ""
        Me.ITextTaxNo16.DBFieldName = Nothing
        Me.ITextTaxNo16.ErrorCode = Nothing
        Me.ITextTaxNo16.InfoText = Nothing
        Me.ITextTaxNo16.Limit = False
        Me.ITextTaxNo16.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTaxNo16.LimitMaxEcode = Nothing
        Me.ITextTaxNo16.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTaxNo16.LimitMinEcode = Nothing
        Me.ITextTaxNo16.Location = New System.Drawing.Point(674, 83)
        Me.ITextTaxNo16.MaxLength = 13
        Me.ITextTaxNo16.Name = "ITextTaxNo16"
        Me.ITextTaxNo16.NegativeValueEnable = False
        Me.ITextTaxNo16.NotifyCode = Nothing
        Me.ITextTaxNo16.ReadOnly = True
        Me.ITextTaxNo16.RemoveEnter = True
        Me.ITextTaxNo16.Size = New System.Drawing.Size(123, 20)
        Me.ITextTaxNo16.TabIndex = 73
        Me.ITextTaxNo16.TagID = Nothing
        Me.ITextTaxNo16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(52, 85)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(63, 16)
        Me.Label73.TabIndex = 71
        Me.Label73.Text = "18. ภาษีที่"
        '
        'IText9394
        '
        Me.IText9394.AutoCovtFormat = True
        Me.IText9394.AutoFocus = False
        Me.IText9394.BlockChr = "'"
        Me.IText9394.ClearOnDisable = False
        Me.IText9394.CustomInputCharSet = ""
        Me.IText9394.DBFieldName = Nothing
        Me.IText9394.ErrorCode = Nothing
        Me.IText9394.InfoText = Nothing
        Me.IText9394.Limit = False
        Me.IText9394.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText9394.LimitMaxEcode = Nothing
        Me.IText9394.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText9394.LimitMinEcode = Nothing
        Me.IText9394.Location = New System.Drawing.Point(674, 56)
        Me.IText9394.MaxLength = 13
        Me.IText9394.Name = "IText9394"
        Me.IText9394.NegativeValueEnable = False
        Me.IText9394.NotifyCode = Nothing
        Me.IText9394.RemoveEnter = True
        Me.IText9394.Size = New System.Drawing.Size(123, 20)
        Me.IText9394.TabIndex = 70
        Me.IText9394.TagID = Nothing
        Me.IText9394.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(317, 56)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(59, 16)
        Me.Label71.TabIndex = 69
        Me.Label71.Text = "ภ.ง.ด.94"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(290, 56)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(26, 16)
        Me.Label70.TabIndex = 68
        Me.Label70.Text = "และ"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(230, 56)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(59, 16)
        Me.Label69.TabIndex = 67
        Me.Label69.Text = "ภ.ง.ด.93"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(184, 56)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(47, 16)
        Me.Label68.TabIndex = 66
        Me.Label68.Text = "ตามแบบ"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(139, 56)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(49, 16)
        Me.Label67.TabIndex = 65
        Me.Label67.Text = "ชำระไว้"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(81, 56)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(63, 16)
        Me.Label66.TabIndex = 64
        Me.Label66.Text = "ภาษีเงินได้ที่"
        '
        'IChkBoxOver24
        '
        Me.IChkBoxOver24.AutoCheck = False
        Me.IChkBoxOver24.AutoSize = True
        Me.IChkBoxOver24.AutoUnCheckOnDis = False
        Me.IChkBoxOver24.CodeID = Nothing
        Me.IChkBoxOver24.DBFieldName = Nothing
        Me.IChkBoxOver24.ECodeMax = Nothing
        Me.IChkBoxOver24.ECodeMin = Nothing
        Me.IChkBoxOver24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxOver24.LimitMax = 0R
        Me.IChkBoxOver24.LimitMin = 0R
        Me.IChkBoxOver24.Location = New System.Drawing.Point(246, 329)
        Me.IChkBoxOver24.Name = "IChkBoxOver24"
        Me.IChkBoxOver24.Size = New System.Drawing.Size(78, 20)
        Me.IChkBoxOver24.TabIndex = 63
        Me.IChkBoxOver24.TagDbl = 0R
        Me.IChkBoxOver24.TagStr = Nothing
        Me.IChkBoxOver24.TagStrII = Nothing
        Me.IChkBoxOver24.Text = "ชำระไว้เกิน"
        Me.IChkBoxOver24.TipStr = Nothing
        Me.IChkBoxOver24.UseVisualStyleBackColor = True
        '
        'IChkBoxPay24
        '
        Me.IChkBoxPay24.AutoCheck = False
        Me.IChkBoxPay24.AutoSize = True
        Me.IChkBoxPay24.AutoUnCheckOnDis = False
        Me.IChkBoxPay24.CodeID = Nothing
        Me.IChkBoxPay24.DBFieldName = Nothing
        Me.IChkBoxPay24.ECodeMax = Nothing
        Me.IChkBoxPay24.ECodeMin = Nothing
        Me.IChkBoxPay24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxPay24.LimitMax = 0R
        Me.IChkBoxPay24.LimitMin = 0R
        Me.IChkBoxPay24.Location = New System.Drawing.Point(152, 329)
        Me.IChkBoxPay24.Name = "IChkBoxPay24"
        Me.IChkBoxPay24.Size = New System.Drawing.Size(86, 20)
        Me.IChkBoxPay24.TabIndex = 62
        Me.IChkBoxPay24.TagDbl = 0R
        Me.IChkBoxPay24.TagStr = Nothing
        Me.IChkBoxPay24.TagStrII = Nothing
        Me.IChkBoxPay24.Text = "ชำระเพิ่มเติม"
        Me.IChkBoxPay24.TipStr = Nothing
        Me.IChkBoxPay24.UseVisualStyleBackColor = True
        '
        'IChkBoxOver17
        '
        Me.IChkBoxOver17.AutoCheck = False
        Me.IChkBoxOver17.AutoSize = True
        Me.IChkBoxOver17.AutoUnCheckOnDis = False
        Me.IChkBoxOver17.CodeID = Nothing
        Me.IChkBoxOver17.DBFieldName = Nothing
        Me.IChkBoxOver17.ECodeMax = Nothing
        Me.IChkBoxOver17.ECodeMin = Nothing
        Me.IChkBoxOver17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxOver17.LimitMax = 0R
        Me.IChkBoxOver17.LimitMin = 0R
        Me.IChkBoxOver17.Location = New System.Drawing.Point(220, 111)
        Me.IChkBoxOver17.Name = "IChkBoxOver17"
        Me.IChkBoxOver17.Size = New System.Drawing.Size(78, 20)
        Me.IChkBoxOver17.TabIndex = 61
        Me.IChkBoxOver17.TagDbl = 0R
        Me.IChkBoxOver17.TagStr = Nothing
        Me.IChkBoxOver17.TagStrII = Nothing
        Me.IChkBoxOver17.Text = "ชำระไว้เกิน"
        Me.IChkBoxOver17.TipStr = Nothing
        Me.IChkBoxOver17.UseVisualStyleBackColor = True
        '
        'IChkBoxPay17
        '
        Me.IChkBoxPay17.AutoCheck = False
        Me.IChkBoxPay17.AutoSize = True
        Me.IChkBoxPay17.AutoUnCheckOnDis = False
        Me.IChkBoxPay17.CodeID = Nothing
        Me.IChkBoxPay17.DBFieldName = Nothing
        Me.IChkBoxPay17.ECodeMax = Nothing
        Me.IChkBoxPay17.ECodeMin = Nothing
        Me.IChkBoxPay17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxPay17.LimitMax = 0R
        Me.IChkBoxPay17.LimitMin = 0R
        Me.IChkBoxPay17.Location = New System.Drawing.Point(126, 111)
        Me.IChkBoxPay17.Name = "IChkBoxPay17"
        Me.IChkBoxPay17.Size = New System.Drawing.Size(86, 20)
        Me.IChkBoxPay17.TabIndex = 60
        Me.IChkBoxPay17.TagDbl = 0R
        Me.IChkBoxPay17.TagStr = Nothing
        Me.IChkBoxPay17.TagStrII = Nothing
        Me.IChkBoxPay17.Text = "ชำระเพิ่มเติม"
        Me.IChkBoxPay17.TipStr = Nothing
        Me.IChkBoxPay17.UseVisualStyleBackColor = True
        '
        'IChkBoxOver22
        '
        Me.IChkBoxOver22.AutoCheck = False
        Me.IChkBoxOver22.AutoSize = True
        Me.IChkBoxOver22.AutoUnCheckOnDis = False
        Me.IChkBoxOver22.CodeID = Nothing
        Me.IChkBoxOver22.DBFieldName = Nothing
        Me.IChkBoxOver22.ECodeMax = Nothing
        Me.IChkBoxOver22.ECodeMin = Nothing
        Me.IChkBoxOver22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxOver22.LimitMax = 0R
        Me.IChkBoxOver22.LimitMin = 0R
        Me.IChkBoxOver22.Location = New System.Drawing.Point(225, 277)
        Me.IChkBoxOver22.Name = "IChkBoxOver22"
        Me.IChkBoxOver22.Size = New System.Drawing.Size(78, 20)
        Me.IChkBoxOver22.TabIndex = 59
        Me.IChkBoxOver22.TagDbl = 0R
        Me.IChkBoxOver22.TagStr = Nothing
        Me.IChkBoxOver22.TagStrII = Nothing
        Me.IChkBoxOver22.Text = "ชำระไว้เกิน"
        Me.IChkBoxOver22.TipStr = Nothing
        Me.IChkBoxOver22.UseVisualStyleBackColor = True
        '
        'IChkBoxPay22
        '
        Me.IChkBoxPay22.AutoCheck = False
        Me.IChkBoxPay22.AutoSize = True
        Me.IChkBoxPay22.AutoUnCheckOnDis = False
        Me.IChkBoxPay22.CodeID = Nothing
        Me.IChkBoxPay22.DBFieldName = Nothing
        Me.IChkBoxPay22.ECodeMax = Nothing
        Me.IChkBoxPay22.ECodeMin = Nothing
        Me.IChkBoxPay22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxPay22.LimitMax = 0R
        Me.IChkBoxPay22.LimitMin = 0R
        Me.IChkBoxPay22.Location = New System.Drawing.Point(131, 277)
        Me.IChkBoxPay22.Name = "IChkBoxPay22"
        Me.IChkBoxPay22.Size = New System.Drawing.Size(86, 20)
        Me.IChkBoxPay22.TabIndex = 58
        Me.IChkBoxPay22.TagDbl = 0R
        Me.IChkBoxPay22.TagStr = Nothing
        Me.IChkBoxPay22.TagStrII = Nothing
        Me.IChkBoxPay22.Text = "ชำระเพิ่มเติม"
        Me.IChkBoxPay22.TipStr = Nothing
        Me.IChkBoxPay22.UseVisualStyleBackColor = True
        '
        'ITextTax22
        '
        Me.ITextTax22.AutoCovtFormat = True
        Me.ITextTax22.AutoFocus = False
        Me.ITextTax22.BlockChr = "'"
        Me.ITextTax22.ClearOnDisable = False
        Me.ITextTax22.CustomInputCharSet = ""
        Me.ITextTax22.DBFieldName = Nothing
        Me.ITextTax22.ErrorCode = Nothing
        Me.ITextTax22.InfoText = Nothing
        Me.ITextTax22.Limit = False
        Me.ITextTax22.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTax22.LimitMaxEcode = Nothing
        Me.ITextTax22.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTax22.LimitMinEcode = Nothing
        Me.ITextTax22.Location = New System.Drawing.Point(674, 329)
        Me.ITextTax22.MaxLength = 13
        Me.ITextTax22.Name = "ITextTax22"
        Me.ITextTax22.NegativeValueEnable = False
        Me.ITextTax22.NotifyCode = Nothing
        Me.ITextTax22.ReadOnly = True
        Me.ITextTax22.RemoveEnter = True
        Me.ITextTax22.Size = New System.Drawing.Size(123, 20)
        Me.ITextTax22.TabIndex = 61
        Me.ITextTax22.TagID = Nothing
        Me.ITextTax22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextMoneyAdd
        '
        Me.ITextMoneyAdd.AutoCovtFormat = True
        Me.ITextMoneyAdd.AutoFocus = False
        Me.ITextMoneyAdd.BlockChr = "'"
        Me.ITextMoneyAdd.ClearOnDisable = False
        Me.ITextMoneyAdd.CustomInputCharSet = ""
        Me.ITextMoneyAdd.DBFieldName = Nothing
        Me.ITextMoneyAdd.ErrorCode = Nothing
        Me.ITextMoneyAdd.InfoText = Nothing
        Me.ITextMoneyAdd.Limit = False
        Me.ITextMoneyAdd.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextMoneyAdd.LimitMaxEcode = Nothing
        Me.ITextMoneyAdd.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextMoneyAdd.LimitMinEcode = Nothing
        Me.ITextMoneyAdd.Location = New System.Drawing.Point(674, 300)
        Me.ITextMoneyAdd.MaxLength = 13
        Me.ITextMoneyAdd.Name = "ITextMoneyAdd"
        Me.ITextMoneyAdd.NegativeValueEnable = False
        Me.ITextMoneyAdd.NotifyCode = Nothing
        Me.ITextMoneyAdd.ReadOnly = True
        Me.ITextMoneyAdd.RemoveEnter = True
        Me.ITextMoneyAdd.Size = New System.Drawing.Size(123, 20)
        Me.ITextMoneyAdd.TabIndex = 60
        Me.ITextMoneyAdd.TagID = Nothing
        Me.ITextMoneyAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTax20
        '
        Me.ITextTax20.AutoCovtFormat = True
        Me.ITextTax20.AutoFocus = False
        Me.ITextTax20.BlockChr = "'"
        Me.ITextTax20.ClearOnDisable = False
        Me.ITextTax20.CustomInputCharSet = ""
        Me.ITextTax20.DBFieldName = Nothing
        Me.ITextTax20.ErrorCode = Nothing
        Me.ITextTax20.InfoText = Nothing
        Me.ITextTax20.Limit = False
        Me.ITextTax20.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTax20.LimitMaxEcode = Nothing
        Me.ITextTax20.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTax20.LimitMinEcode = Nothing
        Me.ITextTax20.Location = New System.Drawing.Point(674, 274)
        Me.ITextTax20.MaxLength = 13
        Me.ITextTax20.Name = "ITextTax20"
        Me.ITextTax20.NegativeValueEnable = False
        Me.ITextTax20.NotifyCode = Nothing
        Me.ITextTax20.ReadOnly = True
        Me.ITextTax20.RemoveEnter = True
        Me.ITextTax20.Size = New System.Drawing.Size(123, 20)
        Me.ITextTax20.TabIndex = 59
        Me.ITextTax20.TagID = Nothing
        Me.ITextTax20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextAdd
        '
        Me.ITextAdd.AutoCovtFormat = True
        Me.ITextAdd.AutoFocus = False
        Me.ITextAdd.BlockChr = "'"
        Me.ITextAdd.ClearOnDisable = False
        Me.ITextAdd.CustomInputCharSet = ""
        Me.ITextAdd.DBFieldName = Nothing
        Me.ITextAdd.Enabled = False
        Me.ITextAdd.ErrorCode = Nothing
        Me.ITextAdd.InfoText = Nothing
        Me.ITextAdd.Limit = False
        Me.ITextAdd.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextAdd.LimitMaxEcode = Nothing
        Me.ITextAdd.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextAdd.LimitMinEcode = Nothing
        Me.ITextAdd.Location = New System.Drawing.Point(674, 245)
        Me.ITextAdd.MaxLength = 13
        Me.ITextAdd.Name = "ITextAdd"
        Me.ITextAdd.NegativeValueEnable = False
        Me.ITextAdd.NotifyCode = Nothing
        Me.ITextAdd.RemoveEnter = True
        Me.ITextAdd.Size = New System.Drawing.Size(123, 20)
        Me.ITextAdd.TabIndex = 58
        Me.ITextAdd.TagID = Nothing
        Me.ITextAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextKo7
        '
        Me.ITextKo7.AutoCovtFormat = True
        Me.ITextKo7.AutoFocus = False
        Me.ITextKo7.BlockChr = "'"
        Me.ITextKo7.ClearOnDisable = False
        Me.ITextKo7.CustomInputCharSet = ""
        Me.ITextKo7.DBFieldName = Nothing
        Me.ITextKo7.ErrorCode = Nothing
        Me.ITextKo7.InfoText = Nothing
        Me.ITextKo7.Limit = False
        Me.ITextKo7.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextKo7.LimitMaxEcode = Nothing
        Me.ITextKo7.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextKo7.LimitMinEcode = Nothing
        Me.ITextKo7.Location = New System.Drawing.Point(674, 217)
        Me.ITextKo7.MaxLength = 13
        Me.ITextKo7.Name = "ITextKo7"
        Me.ITextKo7.NegativeValueEnable = False
        Me.ITextKo7.NotifyCode = Nothing
        Me.ITextKo7.ReadOnly = True
        Me.ITextKo7.RemoveEnter = True
        Me.ITextKo7.Size = New System.Drawing.Size(123, 20)
        Me.ITextKo7.TabIndex = 57
        Me.ITextKo7.TagID = Nothing
        Me.ITextKo7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextKo6
        '
        Me.ITextKo6.AutoCovtFormat = True
        Me.ITextKo6.AutoFocus = False
        Me.ITextKo6.BlockChr = "'"
        Me.ITextKo6.ClearOnDisable = False
        Me.ITextKo6.CustomInputCharSet = ""
        Me.ITextKo6.DBFieldName = Nothing
        Me.ITextKo6.ErrorCode = Nothing
        Me.ITextKo6.InfoText = Nothing
        Me.ITextKo6.Limit = False
        Me.ITextKo6.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextKo6.LimitMaxEcode = Nothing
        Me.ITextKo6.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextKo6.LimitMinEcode = Nothing
        Me.ITextKo6.Location = New System.Drawing.Point(674, 188)
        Me.ITextKo6.MaxLength = 13
        Me.ITextKo6.Name = "ITextKo6"
        Me.ITextKo6.NegativeValueEnable = False
        Me.ITextKo6.NotifyCode = Nothing
        Me.ITextKo6.ReadOnly = True
        Me.ITextKo6.RemoveEnter = True
        Me.ITextKo6.Size = New System.Drawing.Size(123, 20)
        Me.ITextKo6.TabIndex = 56
        Me.ITextKo6.TagID = Nothing
        Me.ITextKo6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTaxNo17
        '
        Me.ITextTaxNo17.AutoCovtFormat = True
        Me.ITextTaxNo17.AutoFocus = False
        Me.ITextTaxNo17.BlockChr = "'"
        Me.ITextTaxNo17.ClearOnDisable = False
        Me.ITextTaxNo17.CustomInputCharSet = ""
        Me.ITextTaxNo17.DBFieldName = Nothing
        Me.ITextTaxNo17.ErrorCode = Nothing
        Me.ITextTaxNo17.InfoText = Nothing
        Me.ITextTaxNo17.Limit = False
        Me.ITextTaxNo17.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTaxNo17.LimitMaxEcode = Nothing
        Me.ITextTaxNo17.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTaxNo17.LimitMinEcode = Nothing
        Me.ITextTaxNo17.Location = New System.Drawing.Point(674, 111)
        Me.ITextTaxNo17.MaxLength = 13
        Me.ITextTaxNo17.Name = "ITextTaxNo17"
        Me.ITextTaxNo17.NegativeValueEnable = False
        Me.ITextTaxNo17.NotifyCode = Nothing
        Me.ITextTaxNo17.ReadOnly = True
        Me.ITextTaxNo17.RemoveEnter = True
        Me.ITextTaxNo17.Size = New System.Drawing.Size(123, 20)
        Me.ITextTaxNo17.TabIndex = 55
        Me.ITextTaxNo17.TagID = Nothing
        Me.ITextTaxNo17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextWth
        '
        Me.ITextWth.AutoCovtFormat = True
        Me.ITextWth.AutoFocus = False
        Me.ITextWth.BlockChr = "'"
        Me.ITextWth.ClearOnDisable = False
        Me.ITextWth.CustomInputCharSet = ""
        Me.ITextWth.DBFieldName = Nothing
        Me.ITextWth.ErrorCode = Nothing
        Me.ITextWth.InfoText = Nothing
        Me.ITextWth.Limit = False
        Me.ITextWth.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextWth.LimitMaxEcode = Nothing
        Me.ITextWth.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextWth.LimitMinEcode = Nothing
        Me.ITextWth.Location = New System.Drawing.Point(674, 29)
        Me.ITextWth.MaxLength = 13
        Me.ITextWth.Name = "ITextWth"
        Me.ITextWth.NegativeValueEnable = False
        Me.ITextWth.NotifyCode = Nothing
        Me.ITextWth.ReadOnly = True
        Me.ITextWth.RemoveEnter = True
        Me.ITextWth.Size = New System.Drawing.Size(123, 20)
        Me.ITextWth.TabIndex = 54
        Me.ITextWth.TagID = Nothing
        Me.ITextWth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextDiffBld
        '
        Me.ITextDiffBld.AutoCovtFormat = True
        Me.ITextDiffBld.AutoFocus = False
        Me.ITextDiffBld.BlockChr = "'"
        Me.ITextDiffBld.ClearOnDisable = False
        Me.ITextDiffBld.CustomInputCharSet = ""
        Me.ITextDiffBld.DBFieldName = Nothing
        Me.ITextDiffBld.ErrorCode = Nothing
        Me.ITextDiffBld.InfoText = Nothing
        Me.ITextDiffBld.Limit = False
        Me.ITextDiffBld.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextDiffBld.LimitMaxEcode = Nothing
        Me.ITextDiffBld.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextDiffBld.LimitMinEcode = Nothing
        Me.ITextDiffBld.Location = New System.Drawing.Point(674, 2)
        Me.ITextDiffBld.MaxLength = 13
        Me.ITextDiffBld.Name = "ITextDiffBld"
        Me.ITextDiffBld.NegativeValueEnable = False
        Me.ITextDiffBld.NotifyCode = Nothing
        Me.ITextDiffBld.ReadOnly = True
        Me.ITextDiffBld.RemoveEnter = True
        Me.ITextDiffBld.Size = New System.Drawing.Size(123, 20)
        Me.ITextDiffBld.TabIndex = 53
        Me.ITextDiffBld.TagID = Nothing
        Me.ITextDiffBld.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(111, 329)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(35, 16)
        Me.Label49.TabIndex = 43
        Me.Label49.Text = "ภาษีที่"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(375, 246)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(85, 16)
        Me.Label75.TabIndex = 42
        Me.Label75.Text = "(กรณียื่นเพิ่มเติม)"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(105, 301)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(71, 16)
        Me.Label48.TabIndex = 42
        Me.Label48.Text = "เงินเพิ่ม (ถ้ามี)"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(101, 247)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(101, 16)
        Me.Label47.TabIndex = 41
        Me.Label47.Text = "ภาษีชำระไว้ตามแบบ"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(327, 219)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(38, 16)
        Me.Label44.TabIndex = 40
        Me.Label44.Text = "(ถ้ามี))"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(283, 219)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(45, 16)
        Me.Label45.TabIndex = 39
        Me.Label45.Text = "ใบแนบ"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(100, 219)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(182, 16)
        Me.Label46.TabIndex = 38
        Me.Label46.Text = "ภาษีที่ชำระไว้เกิน (ยกมาจาก ค 7. ของ "
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(334, 167)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 16)
        Me.Label32.TabIndex = 37
        Me.Label32.Text = "(ถ้ามี))"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(290, 167)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 16)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "ใบแนบ"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(334, 190)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(38, 16)
        Me.Label43.TabIndex = 37
        Me.Label43.Text = "(ถ้ามี))"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(107, 167)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(190, 16)
        Me.Label26.TabIndex = 35
        Me.Label26.Text = "ภาษีที่ชำระเพิ่มเติม (ยกมาจาก ค 9. ของ "
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(290, 190)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(45, 16)
        Me.Label42.TabIndex = 36
        Me.Label42.Text = "ใบแนบ"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(107, 190)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(190, 16)
        Me.Label41.TabIndex = 35
        Me.Label41.Text = "ภาษีที่ชำระเพิ่มเติม (ยกมาจาก ค 6. ของ "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(99, 31)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(176, 16)
        Me.Label39.TabIndex = 33
        Me.Label39.Text = "ภาษีเงินได้หัก ณ ที่จ่ายและเครดิตภาษี"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(52, 329)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 16)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "27. รวม"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(50, 301)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 16)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "26. บวก"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(52, 276)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 16)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "25. ภาษีที่"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(52, 247)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "24. หัก"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(52, 167)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "21. บวก"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(52, 219)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "23. หัก"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(52, 190)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 16)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "22. บวก"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(52, 113)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 16)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "19. ภาษีที่"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(52, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "17. หัก"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(52, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(298, 16)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "16. ภาษีที่ชำระเพิ่มเติม (เฉพาะกรณี 14. มากกว่า 15.)"
        '
        'FrmCalTax90
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1138, 746)
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.Name = "FrmCalTax90"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MainLayoutPanel.ResumeLayout(False)
        Me.PanelWife.ResumeLayout(False)
        Me.PanelWife.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
