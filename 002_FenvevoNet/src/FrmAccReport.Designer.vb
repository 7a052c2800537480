Partial Class FrmAccReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAccReport))
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PanelSub3 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCash = New Material.Design.iTextCurrency()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSignature = New Material.Design.iText()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnAccepted = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PanelSub2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtAccNo = New Material.Design.iTextNumber()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtBankOffice = New Material.Design.iText()
        Me.txtBankName = New Material.Design.iText()
        Me.txtAccName = New Material.Design.iText()
        Me.PanelSub1 = New System.Windows.Forms.Panel()
        Me.lbSum = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtIncome = New Material.Design.iTextCurrency()
        Me.txtComment5 = New Material.Design.iText()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIncomePayAll = New Material.Design.iTextCurrency()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtComment4 = New Material.Design.iText()
        Me.txtPayExp = New Material.Design.iTextCurrency()
        Me.txtComment3 = New Material.Design.iText()
        Me.txtProfit = New Material.Design.iTextCurrency()
        Me.txtComment2 = New Material.Design.iText()
        Me.txtSum = New Material.Design.iTextCurrency()
        Me.txtComment1 = New Material.Design.iText()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPin = New Material.Design.iText()
        Me.txtName = New Material.Design.iText()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.PanelSub3.SuspendLayout()
        Me.PanelSub2.SuspendLayout()
        Me.PanelSub1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.Location = New System.Drawing.Point(33, 59)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(162, 16)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "ชื่อห้างหุ้นส่วนสามัญ / คณะบุคคล"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(231, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(430, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "รายงานบัญชีรับ-จ่ายของห้างหุ้นส่วนสามัญและคณะบุคคลที่มิใช่นิติบุคคล"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.PanelSub3)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnAccepted)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.PanelSub2)
        Me.Panel1.Controls.Add(Me.PanelSub1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txtPin)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(12, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(901, 527)
        Me.Panel1.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(33, 298)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(202, 16)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "รายการยอดเงินได้คงเหลือยกไป ปรากฏตาม"
        '
        'PanelSub3
        '
        Me.PanelSub3.Controls.Add(Me.Label17)
        Me.PanelSub3.Controls.Add(Me.txtCash)
        Me.PanelSub3.Controls.Add(Me.Label16)
        Me.PanelSub3.Controls.Add(Me.Label20)
        Me.PanelSub3.Controls.Add(Me.Label26)
        Me.PanelSub3.Controls.Add(Me.txtSignature)
        Me.PanelSub3.Location = New System.Drawing.Point(35, 381)
        Me.PanelSub3.Name = "PanelSub3"
        Me.PanelSub3.Size = New System.Drawing.Size(827, 68)
        Me.PanelSub3.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(277, 7)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 16)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "บาท"
        '
        'txtCash
        '
        Me.txtCash.AutoCovtFormat = True
        Me.txtCash.AutoFocus = False
        Me.txtCash.BlockChr = "'"
        Me.txtCash.ClearOnDisable = False
        Me.txtCash.CustomInputCharSet = ""
        Me.txtCash.DBFieldName = "Cash_Amt"
        Me.txtCash.ErrorCode = Nothing
        Me.txtCash.InfoText = Nothing
        Me.txtCash.Limit = False
        Me.txtCash.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCash.LimitMaxEcode = Nothing
        Me.txtCash.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtCash.LimitMinEcode = Nothing
        Me.txtCash.Location = New System.Drawing.Point(63, 5)
        Me.txtCash.MaxLength = 13
        Me.txtCash.Name = "txtCash"
        Me.txtCash.NegativeValueEnable = False
        Me.txtCash.NotifyCode = Nothing
        Me.txtCash.RemoveEnter = True
        Me.txtCash.Size = New System.Drawing.Size(208, 20)
        Me.txtCash.TabIndex = 7
        Me.txtCash.Tag = "dex"
        Me.txtCash.TagID = Nothing
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 16)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "2. เงินสด"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(132, 16)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "ชื่อผู้อำนวยการหรือผู้จัดการ"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.Location = New System.Drawing.Point(647, 50)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(125, 16)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "( ผู้อำนวยการรือผู้จัดการ )"
        '
        'txtSignature
        '
        Me.txtSignature.AutoFocus = False
        Me.txtSignature.BlockChr = "'"
        Me.txtSignature.ClearOnDisable = False
        Me.txtSignature.DBFieldName = "Manager_Name"
        Me.txtSignature.ErrorCode = "E1065"
        Me.txtSignature.InfoText = Nothing
        Me.txtSignature.Limit = False
        Me.txtSignature.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSignature.LimitMaxEcode = Nothing
        Me.txtSignature.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSignature.LimitMinEcode = Nothing
        Me.txtSignature.Location = New System.Drawing.Point(146, 32)
        Me.txtSignature.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSignature.MaxLength = 50
        Me.txtSignature.Name = "txtSignature"
        Me.txtSignature.NotifyCode = Nothing
        Me.txtSignature.RemoveEnter = True
        Me.txtSignature.Size = New System.Drawing.Size(206, 20)
        Me.txtSignature.TabIndex = 8
        Me.txtSignature.TagID = "D2"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(747, 480)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(115, 30)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAccepted
        '
        Me.btnAccepted.Location = New System.Drawing.Point(610, 480)
        Me.btnAccepted.Name = "btnAccepted"
        Me.btnAccepted.Size = New System.Drawing.Size(131, 30)
        Me.btnAccepted.TabIndex = 13
        Me.btnAccepted.Text = "บันทึก / ยืนยัน"
        Me.btnAccepted.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(743, 56)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(117, 23)
        Me.Button3.TabIndex = 12
        Me.Button3.Text = "load data"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(743, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 23)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "insert test"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(743, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "ValidateValue"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'PanelSub2
        '
        Me.PanelSub2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelSub2.Controls.Add(Me.Label14)
        Me.PanelSub2.Controls.Add(Me.Label19)
        Me.PanelSub2.Controls.Add(Me.Label15)
        Me.PanelSub2.Controls.Add(Me.txtAccNo)
        Me.PanelSub2.Controls.Add(Me.Label18)
        Me.PanelSub2.Controls.Add(Me.txtBankOffice)
        Me.PanelSub2.Controls.Add(Me.txtBankName)
        Me.PanelSub2.Controls.Add(Me.txtAccName)
        Me.PanelSub2.Location = New System.Drawing.Point(35, 316)
        Me.PanelSub2.Name = "PanelSub2"
        Me.PanelSub2.Size = New System.Drawing.Size(827, 59)
        Me.PanelSub2.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "1. บัญชีธนาคาร"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.Location = New System.Drawing.Point(352, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 16)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "สาขา"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(41, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 16)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "ชื่อบัญชี"
        '
        'txtAccNo
        '
        Me.txtAccNo.AutoFocus = False
        Me.txtAccNo.BlockChr = "'"
        Me.txtAccNo.ClearOnDisable = False
        Me.txtAccNo.CustomInputCharSet = ""
        Me.txtAccNo.DBFieldName = "Acc_No"
        Me.txtAccNo.ErrorCode = "E1063"
        Me.txtAccNo.InfoText = Nothing
        Me.txtAccNo.Limit = False
        Me.txtAccNo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAccNo.LimitMaxEcode = Nothing
        Me.txtAccNo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAccNo.LimitMinEcode = Nothing
        Me.txtAccNo.Location = New System.Drawing.Point(411, 32)
        Me.txtAccNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAccNo.MaxLength = 15
        Me.txtAccNo.Name = "txtAccNo"
        Me.txtAccNo.NotifyCode = Nothing
        Me.txtAccNo.RemoveEnter = True
        Me.txtAccNo.Size = New System.Drawing.Size(253, 20)
        Me.txtAccNo.TabIndex = 6
        Me.txtAccNo.TagID = "D2"
        Me.txtAccNo.ValueNotZero = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.Location = New System.Drawing.Point(350, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "เลขที่บัญชี"
        '
        'txtBankOffice
        '
        Me.txtBankOffice.AutoFocus = False
        Me.txtBankOffice.BlockChr = "'"
        Me.txtBankOffice.ClearOnDisable = False
        Me.txtBankOffice.DBFieldName = "Bank_Brance"
        Me.txtBankOffice.ErrorCode = "E1061"
        Me.txtBankOffice.InfoText = Nothing
        Me.txtBankOffice.Limit = False
        Me.txtBankOffice.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBankOffice.LimitMaxEcode = Nothing
        Me.txtBankOffice.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBankOffice.LimitMinEcode = Nothing
        Me.txtBankOffice.Location = New System.Drawing.Point(385, 5)
        Me.txtBankOffice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBankOffice.MaxLength = 30
        Me.txtBankOffice.Name = "txtBankOffice"
        Me.txtBankOffice.NotifyCode = Nothing
        Me.txtBankOffice.RemoveEnter = True
        Me.txtBankOffice.Size = New System.Drawing.Size(279, 20)
        Me.txtBankOffice.TabIndex = 4
        Me.txtBankOffice.TagID = "D2"
        '
        'txtBankName
        '
        Me.txtBankName.AutoFocus = False
        Me.txtBankName.BlockChr = "'"
        Me.txtBankName.ClearOnDisable = False
        Me.txtBankName.DBFieldName = "Bank_Name"
        Me.txtBankName.ErrorCode = "E1060"
        Me.txtBankName.InfoText = Nothing
        Me.txtBankName.Limit = False
        Me.txtBankName.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBankName.LimitMaxEcode = Nothing
        Me.txtBankName.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtBankName.LimitMinEcode = Nothing
        Me.txtBankName.Location = New System.Drawing.Point(88, 5)
        Me.txtBankName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBankName.MaxLength = 30
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.NotifyCode = Nothing
        Me.txtBankName.RemoveEnter = True
        Me.txtBankName.Size = New System.Drawing.Size(255, 20)
        Me.txtBankName.TabIndex = 3
        Me.txtBankName.TagID = "D2"
        '
        'txtAccName
        '
        Me.txtAccName.AutoFocus = False
        Me.txtAccName.BlockChr = "'"
        Me.txtAccName.ClearOnDisable = False
        Me.txtAccName.DBFieldName = "Acc_Name"
        Me.txtAccName.ErrorCode = "E1062"
        Me.txtAccName.InfoText = Nothing
        Me.txtAccName.Limit = False
        Me.txtAccName.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAccName.LimitMaxEcode = Nothing
        Me.txtAccName.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAccName.LimitMinEcode = Nothing
        Me.txtAccName.Location = New System.Drawing.Point(88, 32)
        Me.txtAccName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAccName.MaxLength = 30
        Me.txtAccName.Name = "txtAccName"
        Me.txtAccName.NotifyCode = Nothing
        Me.txtAccName.RemoveEnter = True
        Me.txtAccName.Size = New System.Drawing.Size(255, 20)
        Me.txtAccName.TabIndex = 5
        Me.txtAccName.TagID = "D2"
        '
        'PanelSub1
        '
        Me.PanelSub1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSub1.Controls.Add(Me.lbSum)
        Me.PanelSub1.Controls.Add(Me.Label25)
        Me.PanelSub1.Controls.Add(Me.Label24)
        Me.PanelSub1.Controls.Add(Me.Label23)
        Me.PanelSub1.Controls.Add(Me.txtIncome)
        Me.PanelSub1.Controls.Add(Me.txtComment5)
        Me.PanelSub1.Controls.Add(Me.Label6)
        Me.PanelSub1.Controls.Add(Me.txtIncomePayAll)
        Me.PanelSub1.Controls.Add(Me.Label4)
        Me.PanelSub1.Controls.Add(Me.txtComment4)
        Me.PanelSub1.Controls.Add(Me.txtPayExp)
        Me.PanelSub1.Controls.Add(Me.txtComment3)
        Me.PanelSub1.Controls.Add(Me.txtProfit)
        Me.PanelSub1.Controls.Add(Me.txtComment2)
        Me.PanelSub1.Controls.Add(Me.txtSum)
        Me.PanelSub1.Controls.Add(Me.txtComment1)
        Me.PanelSub1.Controls.Add(Me.Label3)
        Me.PanelSub1.Controls.Add(Me.Label7)
        Me.PanelSub1.Controls.Add(Me.Label12)
        Me.PanelSub1.Controls.Add(Me.Label8)
        Me.PanelSub1.Controls.Add(Me.Label11)
        Me.PanelSub1.Controls.Add(Me.Label9)
        Me.PanelSub1.Controls.Add(Me.Label10)
        Me.PanelSub1.Location = New System.Drawing.Point(35, 109)
        Me.PanelSub1.Name = "PanelSub1"
        Me.PanelSub1.Size = New System.Drawing.Size(827, 184)
        Me.PanelSub1.TabIndex = 2
        '
        'lbSum
        '
        Me.lbSum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbSum.Location = New System.Drawing.Point(247, 151)
        Me.lbSum.Name = "lbSum"
        Me.lbSum.Size = New System.Drawing.Size(148, 20)
        Me.lbSum.TabIndex = 16
        Me.lbSum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.DarkGray
        Me.Label25.Location = New System.Drawing.Point(401, 1)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(1, 193)
        Me.Label25.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.DarkGray
        Me.Label24.Location = New System.Drawing.Point(240, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(1, 193)
        Me.Label24.TabIndex = 15
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.DarkGray
        Me.Label23.Location = New System.Drawing.Point(2, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(822, 1)
        Me.Label23.TabIndex = 15
        '
        'txtIncome
        '
        Me.txtIncome.AutoCovtFormat = True
        Me.txtIncome.AutoFocus = False
        Me.txtIncome.BlockChr = "'"
        Me.txtIncome.ClearOnDisable = False
        Me.txtIncome.CustomInputCharSet = "----------"
        Me.txtIncome.DBFieldName = "Balance_Bf_Amt"
        Me.txtIncome.ErrorCode = "E1056"
        Me.txtIncome.InfoText = Nothing
        Me.txtIncome.Limit = False
        Me.txtIncome.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncome.LimitMaxEcode = Nothing
        Me.txtIncome.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncome.LimitMinEcode = Nothing
        Me.txtIncome.Location = New System.Drawing.Point(247, 37)
        Me.txtIncome.MaxLength = 13
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.NegativeValueEnable = True
        Me.txtIncome.NotifyCode = Nothing
        Me.txtIncome.RemoveEnter = True
        Me.txtIncome.Size = New System.Drawing.Size(148, 20)
        Me.txtIncome.TabIndex = 3
        Me.txtIncome.Tag = "dex"
        Me.txtIncome.TagID = "input"
        Me.txtIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtComment5
        '
        Me.txtComment5.AutoFocus = False
        Me.txtComment5.BlockChr = "'"
        Me.txtComment5.ClearOnDisable = False
        Me.txtComment5.DBFieldName = "Balance_Af_Amt_Rem"
        Me.txtComment5.ErrorCode = Nothing
        Me.txtComment5.InfoText = Nothing
        Me.txtComment5.Limit = False
        Me.txtComment5.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment5.LimitMaxEcode = Nothing
        Me.txtComment5.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment5.LimitMinEcode = Nothing
        Me.txtComment5.Location = New System.Drawing.Point(408, 151)
        Me.txtComment5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtComment5.MaxLength = 50
        Me.txtComment5.Name = "txtComment5"
        Me.txtComment5.NotifyCode = Nothing
        Me.txtComment5.RemoveEnter = True
        Me.txtComment5.Size = New System.Drawing.Size(390, 20)
        Me.txtComment5.TabIndex = 12
        Me.txtComment5.TagID = "D2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(571, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "หมายเหตุ"
        '
        'txtIncomePayAll
        '
        Me.txtIncomePayAll.AutoCovtFormat = True
        Me.txtIncomePayAll.AutoFocus = False
        Me.txtIncomePayAll.BlockChr = "'"
        Me.txtIncomePayAll.ClearOnDisable = False
        Me.txtIncomePayAll.CustomInputCharSet = ""
        Me.txtIncomePayAll.DBFieldName = "Tot_Inc_Amt"
        Me.txtIncomePayAll.ErrorCode = "E1057"
        Me.txtIncomePayAll.InfoText = Nothing
        Me.txtIncomePayAll.Limit = False
        Me.txtIncomePayAll.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomePayAll.LimitMaxEcode = Nothing
        Me.txtIncomePayAll.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomePayAll.LimitMinEcode = Nothing
        Me.txtIncomePayAll.Location = New System.Drawing.Point(247, 63)
        Me.txtIncomePayAll.MaxLength = 13
        Me.txtIncomePayAll.Name = "txtIncomePayAll"
        Me.txtIncomePayAll.NegativeValueEnable = False
        Me.txtIncomePayAll.NotifyCode = Nothing
        Me.txtIncomePayAll.ReadOnly = True
        Me.txtIncomePayAll.RemoveEnter = True
        Me.txtIncomePayAll.Size = New System.Drawing.Size(148, 20)
        Me.txtIncomePayAll.TabIndex = 5
        Me.txtIncomePayAll.Tag = "dex"
        Me.txtIncomePayAll.TagID = "input"
        Me.txtIncomePayAll.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(304, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "รายรับ"
        '
        'txtComment4
        '
        Me.txtComment4.AutoFocus = False
        Me.txtComment4.BlockChr = "'"
        Me.txtComment4.ClearOnDisable = False
        Me.txtComment4.DBFieldName = "Share_Amt_Rem"
        Me.txtComment4.ErrorCode = Nothing
        Me.txtComment4.InfoText = Nothing
        Me.txtComment4.Limit = False
        Me.txtComment4.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment4.LimitMaxEcode = Nothing
        Me.txtComment4.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment4.LimitMinEcode = Nothing
        Me.txtComment4.Location = New System.Drawing.Point(408, 115)
        Me.txtComment4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtComment4.MaxLength = 50
        Me.txtComment4.Name = "txtComment4"
        Me.txtComment4.NotifyCode = Nothing
        Me.txtComment4.RemoveEnter = True
        Me.txtComment4.Size = New System.Drawing.Size(390, 20)
        Me.txtComment4.TabIndex = 10
        Me.txtComment4.TagID = "D2"
        '
        'txtPayExp
        '
        Me.txtPayExp.AutoCovtFormat = True
        Me.txtPayExp.AutoFocus = False
        Me.txtPayExp.BlockChr = "'"
        Me.txtPayExp.ClearOnDisable = False
        Me.txtPayExp.CustomInputCharSet = ""
        Me.txtPayExp.DBFieldName = "Tot_Exp_Amt"
        Me.txtPayExp.ErrorCode = "E1059"
        Me.txtPayExp.InfoText = Nothing
        Me.txtPayExp.Limit = False
        Me.txtPayExp.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPayExp.LimitMaxEcode = Nothing
        Me.txtPayExp.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPayExp.LimitMinEcode = Nothing
        Me.txtPayExp.Location = New System.Drawing.Point(247, 89)
        Me.txtPayExp.MaxLength = 13
        Me.txtPayExp.Name = "txtPayExp"
        Me.txtPayExp.NegativeValueEnable = False
        Me.txtPayExp.NotifyCode = Nothing
        Me.txtPayExp.RemoveEnter = True
        Me.txtPayExp.Size = New System.Drawing.Size(148, 20)
        Me.txtPayExp.TabIndex = 7
        Me.txtPayExp.Tag = "dex"
        Me.txtPayExp.TagID = "input"
        Me.txtPayExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtComment3
        '
        Me.txtComment3.AutoFocus = False
        Me.txtComment3.BlockChr = "'"
        Me.txtComment3.ClearOnDisable = False
        Me.txtComment3.DBFieldName = "Tot_Exp_Amt_Rem"
        Me.txtComment3.ErrorCode = Nothing
        Me.txtComment3.InfoText = Nothing
        Me.txtComment3.Limit = False
        Me.txtComment3.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment3.LimitMaxEcode = Nothing
        Me.txtComment3.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment3.LimitMinEcode = Nothing
        Me.txtComment3.Location = New System.Drawing.Point(408, 89)
        Me.txtComment3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtComment3.MaxLength = 50
        Me.txtComment3.Name = "txtComment3"
        Me.txtComment3.NotifyCode = Nothing
        Me.txtComment3.RemoveEnter = True
        Me.txtComment3.Size = New System.Drawing.Size(390, 20)
        Me.txtComment3.TabIndex = 8
        Me.txtComment3.TagID = "D2"
        '
        'txtProfit
        '
        Me.txtProfit.AutoCovtFormat = True
        Me.txtProfit.AutoFocus = False
        Me.txtProfit.BlockChr = "'"
        Me.txtProfit.ClearOnDisable = False
        Me.txtProfit.CustomInputCharSet = ""
        Me.txtProfit.DBFieldName = "Share_Amt"
        Me.txtProfit.ErrorCode = "E1058"
        Me.txtProfit.InfoText = Nothing
        Me.txtProfit.Limit = False
        Me.txtProfit.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtProfit.LimitMaxEcode = Nothing
        Me.txtProfit.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtProfit.LimitMinEcode = Nothing
        Me.txtProfit.Location = New System.Drawing.Point(247, 115)
        Me.txtProfit.MaxLength = 13
        Me.txtProfit.Name = "txtProfit"
        Me.txtProfit.NegativeValueEnable = False
        Me.txtProfit.NotifyCode = Nothing
        Me.txtProfit.RemoveEnter = True
        Me.txtProfit.Size = New System.Drawing.Size(148, 20)
        Me.txtProfit.TabIndex = 9
        Me.txtProfit.Tag = "dex"
        Me.txtProfit.TagID = "input"
        Me.txtProfit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtComment2
        '
        Me.txtComment2.AutoFocus = False
        Me.txtComment2.BlockChr = "'"
        Me.txtComment2.ClearOnDisable = False
        Me.txtComment2.DBFieldName = "Tot_Inc_Amt_Rem"
        Me.txtComment2.ErrorCode = Nothing
        Me.txtComment2.InfoText = Nothing
        Me.txtComment2.Limit = False
        Me.txtComment2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment2.LimitMaxEcode = Nothing
        Me.txtComment2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment2.LimitMinEcode = Nothing
        Me.txtComment2.Location = New System.Drawing.Point(408, 61)
        Me.txtComment2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtComment2.MaxLength = 50
        Me.txtComment2.Name = "txtComment2"
        Me.txtComment2.NotifyCode = Nothing
        Me.txtComment2.RemoveEnter = True
        Me.txtComment2.Size = New System.Drawing.Size(390, 20)
        Me.txtComment2.TabIndex = 6
        Me.txtComment2.TagID = "D2"
        '
        'txtSum
        '
        Me.txtSum.AutoCovtFormat = True
        Me.txtSum.AutoFocus = False
        Me.txtSum.BlockChr = "'"
        Me.txtSum.ClearOnDisable = False
        Me.txtSum.CustomInputCharSet = ""
        Me.txtSum.DBFieldName = "Balance_Af_Amt"
        Me.txtSum.ErrorCode = Nothing
        Me.txtSum.InfoText = Nothing
        Me.txtSum.Limit = False
        Me.txtSum.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSum.LimitMaxEcode = Nothing
        Me.txtSum.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSum.LimitMinEcode = Nothing
        Me.txtSum.Location = New System.Drawing.Point(199, 152)
        Me.txtSum.MaxLength = 13
        Me.txtSum.Name = "txtSum"
        Me.txtSum.NegativeValueEnable = False
        Me.txtSum.NotifyCode = Nothing
        Me.txtSum.ReadOnly = True
        Me.txtSum.RemoveEnter = True
        Me.txtSum.Size = New System.Drawing.Size(35, 20)
        Me.txtSum.TabIndex = 11
        Me.txtSum.Tag = "dex"
        Me.txtSum.TagID = Nothing
        Me.txtSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSum.Visible = False
        '
        'txtComment1
        '
        Me.txtComment1.AutoFocus = False
        Me.txtComment1.BlockChr = "'"
        Me.txtComment1.ClearOnDisable = False
        Me.txtComment1.DBFieldName = "Balance_Bf_Amt_Rem"
        Me.txtComment1.ErrorCode = Nothing
        Me.txtComment1.InfoText = Nothing
        Me.txtComment1.Limit = False
        Me.txtComment1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment1.LimitMaxEcode = Nothing
        Me.txtComment1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtComment1.LimitMinEcode = Nothing
        Me.txtComment1.Location = New System.Drawing.Point(408, 37)
        Me.txtComment1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtComment1.MaxLength = 50
        Me.txtComment1.Name = "txtComment1"
        Me.txtComment1.NotifyCode = Nothing
        Me.txtComment1.RemoveEnter = True
        Me.txtComment1.Size = New System.Drawing.Size(390, 20)
        Me.txtComment1.TabIndex = 4
        Me.txtComment1.TagID = "D2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(97, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "รายการ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "1.ยอดเงินคงเหลือยกมาจากปีภาษีก่อน"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 16)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "5. ยอดเงินคงเหลือยกไปปีภาษีถัดไป"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 16)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "2. ยอดรวมรายรับระหว่างปีภาษี"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 16)
        Me.Label11.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "3. ยอดรวมรายจ่ายระหว่างปีภาษี"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 115)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(195, 16)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "4. ส่วนแบ่งเงินกำไรหรือส่วนแบ่งรายได้ ฯ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(386, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "ประจำปีภาษี 2559"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Maroon
        Me.Label22.Location = New System.Drawing.Point(32, 455)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(569, 55)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = resources.GetString("Label22.Text")
        '
        'txtPin
        '
        Me.txtPin.AutoFocus = False
        Me.txtPin.BlockChr = "'"
        Me.txtPin.ClearOnDisable = False
        Me.txtPin.DBFieldName = "info2"
        Me.txtPin.ErrorCode = Nothing
        Me.txtPin.InfoText = Nothing
        Me.txtPin.Limit = False
        Me.txtPin.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin.LimitMaxEcode = Nothing
        Me.txtPin.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin.LimitMinEcode = Nothing
        Me.txtPin.Location = New System.Drawing.Point(201, 82)
        Me.txtPin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPin.MaxLength = 50
        Me.txtPin.Name = "txtPin"
        Me.txtPin.NotifyCode = Nothing
        Me.txtPin.ReadOnly = True
        Me.txtPin.RemoveEnter = True
        Me.txtPin.Size = New System.Drawing.Size(159, 20)
        Me.txtPin.TabIndex = 1
        Me.txtPin.TagID = "D2"
        '
        'txtName
        '
        Me.txtName.AutoFocus = False
        Me.txtName.BlockChr = "'"
        Me.txtName.ClearOnDisable = False
        Me.txtName.DBFieldName = "info2"
        Me.txtName.ErrorCode = Nothing
        Me.txtName.InfoText = Nothing
        Me.txtName.Limit = False
        Me.txtName.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtName.LimitMaxEcode = Nothing
        Me.txtName.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtName.LimitMinEcode = Nothing
        Me.txtName.Location = New System.Drawing.Point(201, 58)
        Me.txtName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.NotifyCode = Nothing
        Me.txtName.ReadOnly = True
        Me.txtName.RemoveEnter = True
        Me.txtName.Size = New System.Drawing.Size(458, 20)
        Me.txtName.TabIndex = 0
        Me.txtName.TagID = "D2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(33, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "เลขประจำตัวผู้เสียภาษีอากร"
        '
        'FrmAccReport
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(925, 550)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAccReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelSub3.ResumeLayout(False)
        Me.PanelSub3.PerformLayout()
        Me.PanelSub2.ResumeLayout(False)
        Me.PanelSub2.PerformLayout()
        Me.PanelSub1.ResumeLayout(False)
        Me.PanelSub1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend txtIncomePayAll As Material.Design.iTextCurrency
    Friend txtIncome As Material.Design.iTextCurrency
    Friend txtSum As Material.Design.iTextCurrency
    Friend txtProfit As Material.Design.iTextCurrency
    Friend txtPayExp As Material.Design.iTextCurrency
    Friend txtComment1 As Material.Design.iText
    Friend WithEvents PanelSub1 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend txtComment5 As Material.Design.iText
    Friend txtComment4 As Material.Design.iText
    Friend txtComment3 As Material.Design.iText
    Friend txtComment2 As Material.Design.iText
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend txtSignature As Material.Design.iText
    Friend WithEvents txtCash As Material.Design.iTextCurrency
    Friend txtBankOffice As Material.Design.iText
    Friend txtAccName As Material.Design.iText
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend txtPin As Material.Design.iText
    Friend txtName As Material.Design.iText
    Friend txtBankName As Material.Design.iText
    Friend txtAccNo As Material.Design.iTextNumber
    Friend WithEvents PanelSub2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbSum As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnAccepted As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PanelSub3 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
