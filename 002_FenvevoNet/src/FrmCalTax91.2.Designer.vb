Partial Class FrmCalTax91
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.ITextBuildAmt = New Material.Design.iTextCurrency()
        Me.ITextEdu = New Material.Design.iTextCurrency()
        Me.ITextCalBld = New Material.Design.iTextCurrency()
        Me.ITextTotalNo12 = New Material.Design.iTextCurrency()
        Me.ITextTotalNo11 = New Material.Design.iTextCurrency()
        Me.txtAfetFloodDonate = New Material.Design.iTextCurrency()
        Me.txtThinkFloodDonate = New Material.Design.iTextCurrency()
        Me.txtInputFloodDonate = New Material.Design.iTextCurrency()
        Me.ITextDonate = New Material.Design.iTextCurrency()
        Me.ITextTotalNo9 = New Material.Design.iTextCurrency()
        Me.ITextCurrency8 = New Material.Design.iTextCurrency()
        Me.ITextTotal3 = New Material.Design.iTextCurrency()
        Me.ITextDecAmt = New Material.Design.iTextCurrency()
        Me.ITextTotal2 = New Material.Design.iTextCurrency()
        Me.ITextTotAfPay = New Material.Design.iTextCurrency()
        Me.ITextTotal1 = New Material.Design.iTextCurrency()
        Me.ITextExcept = New Material.Design.iTextCurrency()
        Me.ITextSalary = New Material.Design.iTextCurrency()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelWife = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ITextBuildAmtSpo = New Material.Design.iTextCurrency()
        Me.ITextCalBldSpo = New Material.Design.iTextCurrency()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.IChkBoxOver22 = New Material.Design.iChkBox()
        Me.IChkBoxPay22 = New Material.Design.iChkBox()
        Me.IChkBoxOver15 = New Material.Design.iChkBox()
        Me.IChkBoxPay15 = New Material.Design.iChkBox()
        Me.IChkBoxOver20 = New Material.Design.iChkBox()
        Me.IChkBoxPay20 = New Material.Design.iChkBox()
        Me.ITextTax22 = New Material.Design.iTextCurrency()
        Me.ITextMoneyAdd = New Material.Design.iTextCurrency()
        Me.ITextTax20 = New Material.Design.iTextCurrency()
        Me.ITextAdd = New Material.Design.iTextCurrency()
        Me.ITextKo7 = New Material.Design.iTextCurrency()
        Me.ITextKo6 = New Material.Design.iTextCurrency()
        Me.ITextSumAfWth = New Material.Design.iTextCurrency()
        Me.ITextWth = New Material.Design.iTextCurrency()
        Me.ITextDiffBld = New Material.Design.iTextCurrency()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.MainLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1.SuspendLayout()
        Me.PanelWife.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.MainLayoutPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Label74)
        Me.Panel1.Controls.Add(Me.ITextBuildAmt)
        Me.Panel1.Controls.Add(Me.ITextEdu)
        Me.Panel1.Controls.Add(Me.ITextCalBld)
        Me.Panel1.Controls.Add(Me.ITextTotalNo12)
        Me.Panel1.Controls.Add(Me.ITextTotalNo11)
        Me.Panel1.Controls.Add(Me.txtAfetFloodDonate)
        Me.Panel1.Controls.Add(Me.txtThinkFloodDonate)
        Me.Panel1.Controls.Add(Me.txtInputFloodDonate)
        Me.Panel1.Controls.Add(Me.ITextDonate)
        Me.Panel1.Controls.Add(Me.ITextTotalNo9)
        Me.Panel1.Controls.Add(Me.ITextCurrency8)
        Me.Panel1.Controls.Add(Me.ITextTotal3)
        Me.Panel1.Controls.Add(Me.ITextDecAmt)
        Me.Panel1.Controls.Add(Me.ITextTotal2)
        Me.Panel1.Controls.Add(Me.ITextTotAfPay)
        Me.Panel1.Controls.Add(Me.ITextTotal1)
        Me.Panel1.Controls.Add(Me.ITextExcept)
        Me.Panel1.Controls.Add(Me.ITextSalary)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(896, 522)
        Me.Panel1.TabIndex = 0
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label74.Location = New System.Drawing.Point(61, 11)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(776, 27)
        Me.Label74.TabIndex = 80
        Me.Label74.Text = "การคำนวณภาษี ภ.ง.ด.91"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ITextBuildAmt.Location = New System.Drawing.Point(420, 498)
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
        Me.ITextEdu.Location = New System.Drawing.Point(621, 277)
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
        Me.ITextCalBld.Location = New System.Drawing.Point(621, 498)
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
        'ITextTotalNo12
        '
        Me.ITextTotalNo12.AutoCovtFormat = True
        Me.ITextTotalNo12.AutoFocus = False
        Me.ITextTotalNo12.BlockChr = "'"
        Me.ITextTotalNo12.ClearOnDisable = False
        Me.ITextTotalNo12.CustomInputCharSet = ""
        Me.ITextTotalNo12.DBFieldName = Nothing
        Me.ITextTotalNo12.ErrorCode = Nothing
        Me.ITextTotalNo12.InfoText = Nothing
        Me.ITextTotalNo12.Limit = False
        Me.ITextTotalNo12.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo12.LimitMaxEcode = Nothing
        Me.ITextTotalNo12.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo12.LimitMinEcode = Nothing
        Me.ITextTotalNo12.Location = New System.Drawing.Point(621, 472)
        Me.ITextTotalNo12.MaxLength = 13
        Me.ITextTotalNo12.Name = "ITextTotalNo12"
        Me.ITextTotalNo12.NegativeValueEnable = False
        Me.ITextTotalNo12.NotifyCode = Nothing
        Me.ITextTotalNo12.ReadOnly = True
        Me.ITextTotalNo12.RemoveEnter = True
        Me.ITextTotalNo12.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotalNo12.TabIndex = 48
        Me.ITextTotalNo12.TagID = Nothing
        Me.ITextTotalNo12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTotalNo11
        '
        Me.ITextTotalNo11.AutoCovtFormat = True
        Me.ITextTotalNo11.AutoFocus = False
        Me.ITextTotalNo11.BlockChr = "'"
        Me.ITextTotalNo11.ClearOnDisable = False
        Me.ITextTotalNo11.CustomInputCharSet = ""
        Me.ITextTotalNo11.DBFieldName = Nothing
        Me.ITextTotalNo11.ErrorCode = Nothing
        Me.ITextTotalNo11.InfoText = Nothing
        Me.ITextTotalNo11.Limit = False
        Me.ITextTotalNo11.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo11.LimitMaxEcode = Nothing
        Me.ITextTotalNo11.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo11.LimitMinEcode = Nothing
        Me.ITextTotalNo11.Location = New System.Drawing.Point(621, 445)
        Me.ITextTotalNo11.MaxLength = 13
        Me.ITextTotalNo11.Name = "ITextTotalNo11"
        Me.ITextTotalNo11.NegativeValueEnable = False
        Me.ITextTotalNo11.NotifyCode = Nothing
        Me.ITextTotalNo11.ReadOnly = True
        Me.ITextTotalNo11.RemoveEnter = True
        Me.ITextTotalNo11.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotalNo11.TabIndex = 47
        Me.ITextTotalNo11.TagID = Nothing
        Me.ITextTotalNo11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.txtAfetFloodDonate.Location = New System.Drawing.Point(620, 383)
        Me.txtAfetFloodDonate.MaxLength = 13
        Me.txtAfetFloodDonate.Name = "txtAfetFloodDonate"
        Me.txtAfetFloodDonate.NegativeValueEnable = False
        Me.txtAfetFloodDonate.NotifyCode = Nothing
        Me.txtAfetFloodDonate.ReadOnly = True
        Me.txtAfetFloodDonate.RemoveEnter = True
        Me.txtAfetFloodDonate.Size = New System.Drawing.Size(123, 20)
        Me.txtAfetFloodDonate.TabIndex = 46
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
        Me.txtThinkFloodDonate.Location = New System.Drawing.Point(620, 357)
        Me.txtThinkFloodDonate.MaxLength = 13
        Me.txtThinkFloodDonate.Name = "txtThinkFloodDonate"
        Me.txtThinkFloodDonate.NegativeValueEnable = False
        Me.txtThinkFloodDonate.NotifyCode = Nothing
        Me.txtThinkFloodDonate.ReadOnly = True
        Me.txtThinkFloodDonate.RemoveEnter = True
        Me.txtThinkFloodDonate.Size = New System.Drawing.Size(123, 20)
        Me.txtThinkFloodDonate.TabIndex = 46
        Me.txtThinkFloodDonate.TagID = Nothing
        Me.txtThinkFloodDonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInputFloodDonate
        '
        Me.txtInputFloodDonate.AutoCovtFormat = True
        Me.txtInputFloodDonate.AutoFocus = False
        Me.txtInputFloodDonate.BlockChr = "'"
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
        Me.txtInputFloodDonate.Location = New System.Drawing.Point(621, 331)
        Me.txtInputFloodDonate.MaxLength = 13
        Me.txtInputFloodDonate.Name = "txtInputFloodDonate"
        Me.txtInputFloodDonate.NegativeValueEnable = False
        Me.txtInputFloodDonate.NotifyCode = Nothing
        Me.txtInputFloodDonate.ReadOnly = True
        Me.txtInputFloodDonate.RemoveEnter = True
        Me.txtInputFloodDonate.Size = New System.Drawing.Size(123, 20)
        Me.txtInputFloodDonate.TabIndex = 46
        Me.txtInputFloodDonate.TagID = Nothing
        Me.txtInputFloodDonate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.ITextDonate.Location = New System.Drawing.Point(621, 417)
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
        'ITextTotalNo9
        '
        Me.ITextTotalNo9.AutoCovtFormat = True
        Me.ITextTotalNo9.AutoFocus = False
        Me.ITextTotalNo9.BlockChr = "'"
        Me.ITextTotalNo9.ClearOnDisable = False
        Me.ITextTotalNo9.CustomInputCharSet = ""
        Me.ITextTotalNo9.DBFieldName = Nothing
        Me.ITextTotalNo9.ErrorCode = Nothing
        Me.ITextTotalNo9.InfoText = Nothing
        Me.ITextTotalNo9.Limit = False
        Me.ITextTotalNo9.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo9.LimitMaxEcode = Nothing
        Me.ITextTotalNo9.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotalNo9.LimitMinEcode = Nothing
        Me.ITextTotalNo9.Location = New System.Drawing.Point(621, 305)
        Me.ITextTotalNo9.MaxLength = 13
        Me.ITextTotalNo9.Name = "ITextTotalNo9"
        Me.ITextTotalNo9.NegativeValueEnable = False
        Me.ITextTotalNo9.NotifyCode = Nothing
        Me.ITextTotalNo9.ReadOnly = True
        Me.ITextTotalNo9.RemoveEnter = True
        Me.ITextTotalNo9.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotalNo9.TabIndex = 45
        Me.ITextTotalNo9.TagID = Nothing
        Me.ITextTotalNo9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.ITextCurrency8.Location = New System.Drawing.Point(621, 253)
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
        'ITextTotal3
        '
        Me.ITextTotal3.AutoCovtFormat = True
        Me.ITextTotal3.AutoFocus = False
        Me.ITextTotal3.BlockChr = "'"
        Me.ITextTotal3.ClearOnDisable = False
        Me.ITextTotal3.CustomInputCharSet = ""
        Me.ITextTotal3.DBFieldName = Nothing
        Me.ITextTotal3.ErrorCode = Nothing
        Me.ITextTotal3.InfoText = Nothing
        Me.ITextTotal3.Limit = False
        Me.ITextTotal3.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotal3.LimitMaxEcode = Nothing
        Me.ITextTotal3.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotal3.LimitMinEcode = Nothing
        Me.ITextTotal3.Location = New System.Drawing.Point(621, 225)
        Me.ITextTotal3.MaxLength = 13
        Me.ITextTotal3.Name = "ITextTotal3"
        Me.ITextTotal3.NegativeValueEnable = False
        Me.ITextTotal3.NotifyCode = Nothing
        Me.ITextTotal3.ReadOnly = True
        Me.ITextTotal3.RemoveEnter = True
        Me.ITextTotal3.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotal3.TabIndex = 42
        Me.ITextTotal3.TagID = Nothing
        Me.ITextTotal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextDecAmt
        '
        Me.ITextDecAmt.AutoCovtFormat = True
        Me.ITextDecAmt.AutoFocus = False
        Me.ITextDecAmt.BlockChr = "'"
        Me.ITextDecAmt.ClearOnDisable = False
        Me.ITextDecAmt.CustomInputCharSet = ""
        Me.ITextDecAmt.DBFieldName = Nothing
        Me.ITextDecAmt.ErrorCode = Nothing
        Me.ITextDecAmt.InfoText = Nothing
        Me.ITextDecAmt.Limit = False
        Me.ITextDecAmt.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextDecAmt.LimitMaxEcode = Nothing
        Me.ITextDecAmt.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextDecAmt.LimitMinEcode = Nothing
        Me.ITextDecAmt.Location = New System.Drawing.Point(621, 196)
        Me.ITextDecAmt.MaxLength = 13
        Me.ITextDecAmt.Name = "ITextDecAmt"
        Me.ITextDecAmt.NegativeValueEnable = False
        Me.ITextDecAmt.NotifyCode = Nothing
        Me.ITextDecAmt.ReadOnly = True
        Me.ITextDecAmt.RemoveEnter = True
        Me.ITextDecAmt.Size = New System.Drawing.Size(123, 20)
        Me.ITextDecAmt.TabIndex = 41
        Me.ITextDecAmt.TagID = Nothing
        Me.ITextDecAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTotal2
        '
        Me.ITextTotal2.AutoCovtFormat = True
        Me.ITextTotal2.AutoFocus = False
        Me.ITextTotal2.BlockChr = "'"
        Me.ITextTotal2.ClearOnDisable = False
        Me.ITextTotal2.CustomInputCharSet = ""
        Me.ITextTotal2.DBFieldName = Nothing
        Me.ITextTotal2.ErrorCode = Nothing
        Me.ITextTotal2.InfoText = Nothing
        Me.ITextTotal2.Limit = False
        Me.ITextTotal2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotal2.LimitMaxEcode = Nothing
        Me.ITextTotal2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotal2.LimitMinEcode = Nothing
        Me.ITextTotal2.Location = New System.Drawing.Point(621, 168)
        Me.ITextTotal2.MaxLength = 13
        Me.ITextTotal2.Name = "ITextTotal2"
        Me.ITextTotal2.NegativeValueEnable = False
        Me.ITextTotal2.NotifyCode = Nothing
        Me.ITextTotal2.ReadOnly = True
        Me.ITextTotal2.RemoveEnter = True
        Me.ITextTotal2.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotal2.TabIndex = 40
        Me.ITextTotal2.TagID = Nothing
        Me.ITextTotal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTotAfPay
        '
        Me.ITextTotAfPay.AutoCovtFormat = True
        Me.ITextTotAfPay.AutoFocus = False
        Me.ITextTotAfPay.BlockChr = "'"
        Me.ITextTotAfPay.ClearOnDisable = False
        Me.ITextTotAfPay.CustomInputCharSet = ""
        Me.ITextTotAfPay.DBFieldName = Nothing
        Me.ITextTotAfPay.ErrorCode = Nothing
        Me.ITextTotAfPay.InfoText = Nothing
        Me.ITextTotAfPay.Limit = False
        Me.ITextTotAfPay.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotAfPay.LimitMaxEcode = Nothing
        Me.ITextTotAfPay.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextTotAfPay.LimitMinEcode = Nothing
        Me.ITextTotAfPay.Location = New System.Drawing.Point(621, 138)
        Me.ITextTotAfPay.MaxLength = 13
        Me.ITextTotAfPay.Name = "ITextTotAfPay"
        Me.ITextTotAfPay.NegativeValueEnable = False
        Me.ITextTotAfPay.NotifyCode = Nothing
        Me.ITextTotAfPay.ReadOnly = True
        Me.ITextTotAfPay.RemoveEnter = True
        Me.ITextTotAfPay.Size = New System.Drawing.Size(123, 20)
        Me.ITextTotAfPay.TabIndex = 39
        Me.ITextTotAfPay.TagID = Nothing
        Me.ITextTotAfPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.ITextTotal1.Location = New System.Drawing.Point(621, 109)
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
        Me.ITextExcept.Location = New System.Drawing.Point(621, 81)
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
        Me.ITextSalary.Location = New System.Drawing.Point(621, 56)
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
        Me.Label36.Location = New System.Drawing.Point(357, 499)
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
        Me.Label35.Location = New System.Drawing.Point(101, 499)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(255, 16)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้ออสังหาริมทรัพย์ของ"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(170, 418)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(156, 16)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "(ไม่เกินร้อยละ 10 ของ 11.)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(107, 418)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 16)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "เงินบริจาค"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.DarkRed
        Me.Label56.Location = New System.Drawing.Point(128, 384)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(53, 16)
        Me.Label56.TabIndex = 31
        Me.Label56.Text = "(9. - 10.)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(123, 307)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 16)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "(7. - 8.)"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(71, 279)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(301, 16)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "(2 เท่าของจำนวนเงินที่ได้จ่ายไปจริง แต่ไม่เกินร้อยละ 10 ของ 7.)"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.DarkRed
        Me.Label54.Location = New System.Drawing.Point(101, 358)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(275, 16)
        Me.Label54.TabIndex = 29
        Me.Label54.Text = "(1.5 เท่า ของจำนวนเงินบริจาค แต่ไม่เกินร้อยละ10 ของ 9.)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.DarkRed
        Me.Label53.Location = New System.Drawing.Point(105, 332)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(453, 16)
        Me.Label53.TabIndex = 29
        Me.Label53.Text = "เงินบริจาคเพื่อช่วยเหลือผู้ประสบอุทกภัยตั้งแต่วันที่ 1 ม.ค. 2560 - 31 มี.ค. 2560 ตา" &
    "มที่จ่ายไปจริง"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(96, 255)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(232, 16)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "เงินบริจาคสนับสนุนการศึกษา จำนวนเงินที่จ่ายจริง"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(123, 227)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 16)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "(5. - 6.)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(96, 198)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 16)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "ค่าลดหย่อนฯ"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(123, 170)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 16)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "(3. - 4.)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(96, 140)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(257, 16)
        Me.Label26.TabIndex = 25
        Me.Label26.Text = "ค่าใช้จ่าย (ร้อยละ 50 ของ 3. แต่ไม่เกิน 100,000 บาท)"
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
        Me.Label24.Size = New System.Drawing.Size(85, 16)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "เงินที่ได้รับยกเว้น"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(53, 499)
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
        Me.Label13.Location = New System.Drawing.Point(53, 473)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(216, 16)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "14. ภาษีคำนวณจากเงินได้สุทธิตาม 13."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(53, 446)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(148, 16)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "13. เงินได้สุทธิ (11.-12.)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(53, 418)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "12. หัก"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.DarkRed
        Me.Label55.Location = New System.Drawing.Point(53, 384)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(74, 16)
        Me.Label55.TabIndex = 9
        Me.Label55.Text = "11. คงเหลือ"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(52, 307)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 16)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "9. คงเหลือ"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.DarkRed
        Me.Label52.Location = New System.Drawing.Point(53, 332)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(48, 16)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "10. หัก"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(52, 255)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "8. หัก"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(52, 227)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "7. คงเหลือ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(52, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "6. หัก"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(52, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "5. คงเหลือ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(52, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "4. หัก"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(52, 111)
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
        Me.Label3.Location = New System.Drawing.Point(52, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "2. หัก"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(123, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ค่าจ้าง บำนาญ ฯลฯ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(52, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1. เงินเดือน"
        '
        'PanelWife
        '
        Me.PanelWife.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelWife.Controls.Add(Me.Label51)
        Me.PanelWife.Controls.Add(Me.ITextBuildAmtSpo)
        Me.PanelWife.Controls.Add(Me.ITextCalBldSpo)
        Me.PanelWife.Controls.Add(Me.Label37)
        Me.PanelWife.Controls.Add(Me.Label38)
        Me.PanelWife.Location = New System.Drawing.Point(3, 531)
        Me.PanelWife.Name = "PanelWife"
        Me.PanelWife.Size = New System.Drawing.Size(896, 27)
        Me.PanelWife.TabIndex = 1
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(73, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(24, 16)
        Me.Label51.TabIndex = 53
        Me.Label51.Text = "หัก"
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
        Me.ITextBuildAmtSpo.Location = New System.Drawing.Point(404, 2)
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
        Me.ITextCalBldSpo.Location = New System.Drawing.Point(620, 2)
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
        Me.Label37.Location = New System.Drawing.Point(351, 3)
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
        Me.Label38.Location = New System.Drawing.Point(94, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(255, 16)
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้ออสังหาริมทรัพย์ของ"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Label50)
        Me.Panel3.Controls.Add(Me.IChkBoxOver22)
        Me.Panel3.Controls.Add(Me.IChkBoxPay22)
        Me.Panel3.Controls.Add(Me.IChkBoxOver15)
        Me.Panel3.Controls.Add(Me.IChkBoxPay15)
        Me.Panel3.Controls.Add(Me.IChkBoxOver20)
        Me.Panel3.Controls.Add(Me.IChkBoxPay20)
        Me.Panel3.Controls.Add(Me.ITextTax22)
        Me.Panel3.Controls.Add(Me.ITextMoneyAdd)
        Me.Panel3.Controls.Add(Me.ITextTax20)
        Me.Panel3.Controls.Add(Me.ITextAdd)
        Me.Panel3.Controls.Add(Me.ITextKo7)
        Me.Panel3.Controls.Add(Me.ITextKo6)
        Me.Panel3.Controls.Add(Me.ITextSumAfWth)
        Me.Panel3.Controls.Add(Me.ITextWth)
        Me.Panel3.Controls.Add(Me.ITextDiffBld)
        Me.Panel3.Controls.Add(Me.Label49)
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.Label44)
        Me.Panel3.Controls.Add(Me.Label45)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Location = New System.Drawing.Point(3, 564)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(896, 259)
        Me.Panel3.TabIndex = 2
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label50.Location = New System.Drawing.Point(1, 258)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(895, 1)
        Me.Label50.TabIndex = 64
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
        Me.IChkBoxOver22.LimitMax = 0.0R
        Me.IChkBoxOver22.LimitMin = 0.0R
        Me.IChkBoxOver22.Location = New System.Drawing.Point(240, 228)
        Me.IChkBoxOver22.Name = "IChkBoxOver22"
        Me.IChkBoxOver22.Size = New System.Drawing.Size(78, 20)
        Me.IChkBoxOver22.TabIndex = 63
        Me.IChkBoxOver22.TagDbl = 0.0R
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
        Me.IChkBoxPay22.LimitMax = 0.0R
        Me.IChkBoxPay22.LimitMin = 0.0R
        Me.IChkBoxPay22.Location = New System.Drawing.Point(146, 228)
        Me.IChkBoxPay22.Name = "IChkBoxPay22"
        Me.IChkBoxPay22.Size = New System.Drawing.Size(86, 20)
        Me.IChkBoxPay22.TabIndex = 62
        Me.IChkBoxPay22.TagDbl = 0.0R
        Me.IChkBoxPay22.TagStr = Nothing
        Me.IChkBoxPay22.TagStrII = Nothing
        Me.IChkBoxPay22.Text = "ชำระเพิ่มเติม"
        Me.IChkBoxPay22.TipStr = Nothing
        Me.IChkBoxPay22.UseVisualStyleBackColor = True
        '
        'IChkBoxOver15
        '
        Me.IChkBoxOver15.AutoCheck = False
        Me.IChkBoxOver15.AutoSize = True
        Me.IChkBoxOver15.AutoUnCheckOnDis = False
        Me.IChkBoxOver15.CodeID = Nothing
        Me.IChkBoxOver15.DBFieldName = Nothing
        Me.IChkBoxOver15.ECodeMax = Nothing
        Me.IChkBoxOver15.ECodeMin = Nothing
        Me.IChkBoxOver15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxOver15.LimitMax = 0.0R
        Me.IChkBoxOver15.LimitMin = 0.0R
        Me.IChkBoxOver15.Location = New System.Drawing.Point(257, 57)
        Me.IChkBoxOver15.Name = "IChkBoxOver15"
        Me.IChkBoxOver15.Size = New System.Drawing.Size(78, 20)
        Me.IChkBoxOver15.TabIndex = 61
        Me.IChkBoxOver15.TagDbl = 0.0R
        Me.IChkBoxOver15.TagStr = Nothing
        Me.IChkBoxOver15.TagStrII = Nothing
        Me.IChkBoxOver15.Text = "ชำระไว้เกิน"
        Me.IChkBoxOver15.TipStr = Nothing
        Me.IChkBoxOver15.UseVisualStyleBackColor = True
        '
        'IChkBoxPay15
        '
        Me.IChkBoxPay15.AutoCheck = False
        Me.IChkBoxPay15.AutoSize = True
        Me.IChkBoxPay15.AutoUnCheckOnDis = False
        Me.IChkBoxPay15.CodeID = Nothing
        Me.IChkBoxPay15.DBFieldName = Nothing
        Me.IChkBoxPay15.ECodeMax = Nothing
        Me.IChkBoxPay15.ECodeMin = Nothing
        Me.IChkBoxPay15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxPay15.LimitMax = 0.0R
        Me.IChkBoxPay15.LimitMin = 0.0R
        Me.IChkBoxPay15.Location = New System.Drawing.Point(163, 57)
        Me.IChkBoxPay15.Name = "IChkBoxPay15"
        Me.IChkBoxPay15.Size = New System.Drawing.Size(86, 20)
        Me.IChkBoxPay15.TabIndex = 60
        Me.IChkBoxPay15.TagDbl = 0.0R
        Me.IChkBoxPay15.TagStr = Nothing
        Me.IChkBoxPay15.TagStrII = Nothing
        Me.IChkBoxPay15.Text = "ชำระเพิ่มเติม"
        Me.IChkBoxPay15.TipStr = Nothing
        Me.IChkBoxPay15.UseVisualStyleBackColor = True
        '
        'IChkBoxOver20
        '
        Me.IChkBoxOver20.AutoCheck = False
        Me.IChkBoxOver20.AutoSize = True
        Me.IChkBoxOver20.AutoUnCheckOnDis = False
        Me.IChkBoxOver20.CodeID = Nothing
        Me.IChkBoxOver20.DBFieldName = Nothing
        Me.IChkBoxOver20.ECodeMax = Nothing
        Me.IChkBoxOver20.ECodeMin = Nothing
        Me.IChkBoxOver20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxOver20.LimitMax = 0.0R
        Me.IChkBoxOver20.LimitMin = 0.0R
        Me.IChkBoxOver20.Location = New System.Drawing.Point(219, 174)
        Me.IChkBoxOver20.Name = "IChkBoxOver20"
        Me.IChkBoxOver20.Size = New System.Drawing.Size(78, 20)
        Me.IChkBoxOver20.TabIndex = 59
        Me.IChkBoxOver20.TagDbl = 0.0R
        Me.IChkBoxOver20.TagStr = Nothing
        Me.IChkBoxOver20.TagStrII = Nothing
        Me.IChkBoxOver20.Text = "ชำระไว้เกิน"
        Me.IChkBoxOver20.TipStr = Nothing
        Me.IChkBoxOver20.UseVisualStyleBackColor = True
        '
        'IChkBoxPay20
        '
        Me.IChkBoxPay20.AutoCheck = False
        Me.IChkBoxPay20.AutoSize = True
        Me.IChkBoxPay20.AutoUnCheckOnDis = False
        Me.IChkBoxPay20.CodeID = Nothing
        Me.IChkBoxPay20.DBFieldName = Nothing
        Me.IChkBoxPay20.ECodeMax = Nothing
        Me.IChkBoxPay20.ECodeMin = Nothing
        Me.IChkBoxPay20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IChkBoxPay20.LimitMax = 0.0R
        Me.IChkBoxPay20.LimitMin = 0.0R
        Me.IChkBoxPay20.Location = New System.Drawing.Point(125, 174)
        Me.IChkBoxPay20.Name = "IChkBoxPay20"
        Me.IChkBoxPay20.Size = New System.Drawing.Size(86, 20)
        Me.IChkBoxPay20.TabIndex = 58
        Me.IChkBoxPay20.TagDbl = 0.0R
        Me.IChkBoxPay20.TagStr = Nothing
        Me.IChkBoxPay20.TagStrII = Nothing
        Me.IChkBoxPay20.Text = "ชำระเพิ่มเติม"
        Me.IChkBoxPay20.TipStr = Nothing
        Me.IChkBoxPay20.UseVisualStyleBackColor = True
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
        Me.ITextTax22.Location = New System.Drawing.Point(620, 226)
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
        Me.ITextMoneyAdd.Location = New System.Drawing.Point(620, 197)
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
        Me.ITextTax20.Location = New System.Drawing.Point(620, 171)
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
        Me.ITextAdd.ErrorCode = Nothing
        Me.ITextAdd.InfoText = Nothing
        Me.ITextAdd.Limit = False
        Me.ITextAdd.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextAdd.LimitMaxEcode = Nothing
        Me.ITextAdd.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextAdd.LimitMinEcode = Nothing
        Me.ITextAdd.Location = New System.Drawing.Point(620, 142)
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
        Me.ITextKo7.Location = New System.Drawing.Point(620, 114)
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
        Me.ITextKo6.Location = New System.Drawing.Point(620, 85)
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
        'ITextSumAfWth
        '
        Me.ITextSumAfWth.AutoCovtFormat = True
        Me.ITextSumAfWth.AutoFocus = False
        Me.ITextSumAfWth.BlockChr = "'"
        Me.ITextSumAfWth.ClearOnDisable = False
        Me.ITextSumAfWth.CustomInputCharSet = ""
        Me.ITextSumAfWth.DBFieldName = Nothing
        Me.ITextSumAfWth.ErrorCode = Nothing
        Me.ITextSumAfWth.InfoText = Nothing
        Me.ITextSumAfWth.Limit = False
        Me.ITextSumAfWth.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextSumAfWth.LimitMaxEcode = Nothing
        Me.ITextSumAfWth.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextSumAfWth.LimitMinEcode = Nothing
        Me.ITextSumAfWth.Location = New System.Drawing.Point(620, 57)
        Me.ITextSumAfWth.MaxLength = 13
        Me.ITextSumAfWth.Name = "ITextSumAfWth"
        Me.ITextSumAfWth.NegativeValueEnable = False
        Me.ITextSumAfWth.NotifyCode = Nothing
        Me.ITextSumAfWth.ReadOnly = True
        Me.ITextSumAfWth.RemoveEnter = True
        Me.ITextSumAfWth.Size = New System.Drawing.Size(123, 20)
        Me.ITextSumAfWth.TabIndex = 55
        Me.ITextSumAfWth.TagID = Nothing
        Me.ITextSumAfWth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.ITextWth.Location = New System.Drawing.Point(620, 29)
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
        Me.ITextDiffBld.Location = New System.Drawing.Point(620, 2)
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
        Me.Label49.Location = New System.Drawing.Point(105, 228)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(35, 16)
        Me.Label49.TabIndex = 43
        Me.Label49.Text = "ภาษีที่"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(101, 199)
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
        Me.Label47.Location = New System.Drawing.Point(95, 144)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(227, 16)
        Me.Label47.TabIndex = 41
        Me.Label47.Text = "ภาษีชำระไว้ตามแบบ ภ.ง.ด.91 (กรณียื่นเพิ่มเติม)"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(321, 116)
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
        Me.Label45.Location = New System.Drawing.Point(277, 116)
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
        Me.Label46.Location = New System.Drawing.Point(94, 116)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(182, 16)
        Me.Label46.TabIndex = 38
        Me.Label46.Text = "ภาษีที่ชำระไว้เกิน (ยกมาจาก ค 7. ของ "
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(328, 87)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(38, 16)
        Me.Label43.TabIndex = 37
        Me.Label43.Text = "(ถ้ามี))"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(284, 87)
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
        Me.Label41.Location = New System.Drawing.Point(101, 87)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(190, 16)
        Me.Label41.TabIndex = 35
        Me.Label41.Text = "ภาษีที่ชำระเพิ่มเติม (ยกมาจาก ค 6. ของ "
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(122, 59)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 16)
        Me.Label40.TabIndex = 34
        Me.Label40.Text = "ภาษีที่"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(94, 31)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(109, 16)
        Me.Label39.TabIndex = 33
        Me.Label39.Text = "ภาษีเงินได้หัก ณ ที่จ่าย"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(51, 228)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 16)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "24. รวม"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(51, 199)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 16)
        Me.Label22.TabIndex = 30
        Me.Label22.Text = "23. บวก"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(51, 173)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 16)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "22. ภาษีที่"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(51, 144)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 16)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "21. หัก"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(51, 116)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 16)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "20. หัก"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(51, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 16)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "19. บวก"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(51, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 16)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "18. คงเหลือ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(51, 31)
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
        Me.Label15.Location = New System.Drawing.Point(51, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(340, 16)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "16. คงเหลือภาษีที่ชำระเพิ่มเติม (เฉพาะกรณี 12. มากกว่า 13.)"
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MainLayoutPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLayoutPanel.Controls.Add(Me.Panel1)
        Me.MainLayoutPanel.Controls.Add(Me.PanelWife)
        Me.MainLayoutPanel.Controls.Add(Me.Panel3)
        Me.MainLayoutPanel.Location = New System.Drawing.Point(12, 1)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.Size = New System.Drawing.Size(903, 901)
        Me.MainLayoutPanel.TabIndex = 3
        '
        'FrmCalTax91
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1090, 746)
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.Name = "FrmCalTax91"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelWife.ResumeLayout(False)
        Me.PanelWife.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MainLayoutPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
