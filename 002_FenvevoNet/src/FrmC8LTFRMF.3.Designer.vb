Partial Class FrmC8LTFRMF
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.PanelRMF = New System.Windows.Forms.Panel()
        Me.ITextTax1Spo = New Material.Design.iTextCurrency()
        Me.ITextTax1 = New Material.Design.iTextCurrency()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ITextPinRMFSpo = New Material.Design.iTextPin()
        Me.ITextPinRMF = New Material.Design.iTextPin()
        Me.iTextAf65Spo = New Material.Design.iTextCurrency()
        Me.iTextAf65 = New Material.Design.iTextCurrency()
        Me.iText65Spo = New Material.Design.iTextCurrency()
        Me.iText65 = New Material.Design.iTextCurrency()
        Me.ITextCurrency10 = New Material.Design.iTextCurrency()
        Me.ITextCurrency9 = New Material.Design.iTextCurrency()
        Me.ITextCurrency8 = New Material.Design.iTextCurrency()
        Me.ITextCurrency7 = New Material.Design.iTextCurrency()
        Me.ITextCurrency6 = New Material.Design.iTextCurrency()
        Me.ITextCurrency5 = New Material.Design.iTextCurrency()
        Me.ITextCurrency4 = New Material.Design.iTextCurrency()
        Me.ITextCurrency3 = New Material.Design.iTextCurrency()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ITextCurrency2 = New Material.Design.iTextCurrency()
        Me.ITextCurrency1 = New Material.Design.iTextCurrency()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ITextSumTaxSpo = New Material.Design.iTextCurrency()
        Me.ITextSumTax = New Material.Design.iTextCurrency()
        Me.ITextSumAmtSpo = New Material.Design.iTextCurrency()
        Me.ITextSumAmt = New Material.Design.iTextCurrency()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ITextTax2Spo = New Material.Design.iTextCurrency()
        Me.ITextTax2 = New Material.Design.iTextCurrency()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ITextPinLTFSpo = New Material.Design.iTextPin()
        Me.ITextPinLTF = New Material.Design.iTextPin()
        Me.iTextAf65LSpo = New Material.Design.iTextCurrency()
        Me.iTextAf65L = New Material.Design.iTextCurrency()
        Me.iText65SpoL = New Material.Design.iTextCurrency()
        Me.iText65L = New Material.Design.iTextCurrency()
        Me.ITextCurrency19 = New Material.Design.iTextCurrency()
        Me.ITextCurrency20 = New Material.Design.iTextCurrency()
        Me.ITextCurrency21 = New Material.Design.iTextCurrency()
        Me.ITextCurrency22 = New Material.Design.iTextCurrency()
        Me.ITextCurrency23 = New Material.Design.iTextCurrency()
        Me.ITextCurrency24 = New Material.Design.iTextCurrency()
        Me.ITextCurrency25 = New Material.Design.iTextCurrency()
        Me.ITextCurrency26 = New Material.Design.iTextCurrency()
        Me.ITextCurrency27 = New Material.Design.iTextCurrency()
        Me.ITextCurrency28 = New Material.Design.iTextCurrency()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PanelSum = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.IControlNaviUnder1 = New iControlNaviUnder()
        Me.PanelLTF = New System.Windows.Forms.Panel()
        Me.LabelOne = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelRMF.SuspendLayout()
        Me.PanelSum.SuspendLayout()
        Me.PanelLTF.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelRMF
        '
        Me.PanelRMF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelRMF.Controls.Add(Me.ITextTax1Spo)
        Me.PanelRMF.Controls.Add(Me.ITextTax1)
        Me.PanelRMF.Controls.Add(Me.Label18)
        Me.PanelRMF.Controls.Add(Me.ITextPinRMFSpo)
        Me.PanelRMF.Controls.Add(Me.ITextPinRMF)
        Me.PanelRMF.Controls.Add(Me.iTextAf65Spo)
        Me.PanelRMF.Controls.Add(Me.iTextAf65)
        Me.PanelRMF.Controls.Add(Me.iText65Spo)
        Me.PanelRMF.Controls.Add(Me.iText65)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency10)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency9)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency8)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency7)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency6)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency5)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency4)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency3)
        Me.PanelRMF.Controls.Add(Me.Label5)
        Me.PanelRMF.Controls.Add(Me.Label4)
        Me.PanelRMF.Controls.Add(Me.Label8)
        Me.PanelRMF.Controls.Add(Me.Label7)
        Me.PanelRMF.Controls.Add(Me.Label6)
        Me.PanelRMF.Controls.Add(Me.Label3)
        Me.PanelRMF.Controls.Add(Me.Label2)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency2)
        Me.PanelRMF.Controls.Add(Me.ITextCurrency1)
        Me.PanelRMF.Controls.Add(Me.Label1)
        Me.PanelRMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.PanelRMF.Location = New System.Drawing.Point(3, 3)
        Me.PanelRMF.Name = "PanelRMF"
        Me.PanelRMF.Size = New System.Drawing.Size(897, 266)
        Me.PanelRMF.TabIndex = 0
        '
        'ITextTax1Spo
        '
        Me.ITextTax1Spo.AutoCovtFormat = True
        Me.ITextTax1Spo.AutoFocus = False
        Me.ITextTax1Spo.ClearOnDisable = False
        Me.ITextTax1Spo.CustomInputCharSet = ""
        Me.ITextTax1Spo.DBFieldName = Nothing
        Me.ITextTax1Spo.ErrorCode = Nothing
        Me.ITextTax1Spo.InfoText = Nothing
        Me.ITextTax1Spo.Location = New System.Drawing.Point(761, 16)
        Me.ITextTax1Spo.MaxLength = 13
        Me.ITextTax1Spo.Name = "ITextTax1Spo"
        Me.ITextTax1Spo.NegativeValueEnable = False
        Me.ITextTax1Spo.NotifyCode = Nothing
        Me.ITextTax1Spo.Size = New System.Drawing.Size(123, 22)
        Me.ITextTax1Spo.TabIndex = 4
        Me.ITextTax1Spo.TagID = Nothing
        Me.ITextTax1Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTax1
        '
        Me.ITextTax1.AutoCovtFormat = True
        Me.ITextTax1.AutoFocus = False
        Me.ITextTax1.ClearOnDisable = False
        Me.ITextTax1.CustomInputCharSet = ""
        Me.ITextTax1.DBFieldName = Nothing
        Me.ITextTax1.ErrorCode = Nothing
        Me.ITextTax1.InfoText = Nothing
        Me.ITextTax1.Location = New System.Drawing.Point(479, 16)
        Me.ITextTax1.MaxLength = 13
        Me.ITextTax1.Name = "ITextTax1"
        Me.ITextTax1.NegativeValueEnable = False
        Me.ITextTax1.NotifyCode = Nothing
        Me.ITextTax1.Size = New System.Drawing.Size(123, 22)
        Me.ITextTax1.TabIndex = 2
        Me.ITextTax1.TagID = Nothing
        Me.ITextTax1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label18.Location = New System.Drawing.Point(51, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(220, 16)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "(Retirement Mutual Fund: RMF)"
        '
        'ITextPinRMFSpo
        '
        Me.ITextPinRMFSpo.AutoFocus = False
        Me.ITextPinRMFSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ITextPinRMFSpo.ClearOnDisable = False
        Me.ITextPinRMFSpo.CustomInputCharSet = ""
        Me.ITextPinRMFSpo.DBFieldName = Nothing
        Me.ITextPinRMFSpo.ErrorCode = Nothing
        Me.ITextPinRMFSpo.InfoText = Nothing
        Me.ITextPinRMFSpo.Location = New System.Drawing.Point(632, 231)
        Me.ITextPinRMFSpo.MaxLength = 13
        Me.ITextPinRMFSpo.Name = "ITextPinRMFSpo"
        Me.ITextPinRMFSpo.NotifyCode = Nothing
        Me.ITextPinRMFSpo.Size = New System.Drawing.Size(123, 22)
        Me.ITextPinRMFSpo.TabIndex = 18
        Me.ITextPinRMFSpo.TagID = Nothing
        Me.ITextPinRMFSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ITextPinRMFSpo.ValueNotZero = False
        '
        'ITextPinRMF
        '
        Me.ITextPinRMF.AutoFocus = False
        Me.ITextPinRMF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ITextPinRMF.ClearOnDisable = False
        Me.ITextPinRMF.CustomInputCharSet = ""
        Me.ITextPinRMF.DBFieldName = Nothing
        Me.ITextPinRMF.ErrorCode = Nothing
        Me.ITextPinRMF.InfoText = Nothing
        Me.ITextPinRMF.Location = New System.Drawing.Point(350, 231)
        Me.ITextPinRMF.MaxLength = 13
        Me.ITextPinRMF.Name = "ITextPinRMF"
        Me.ITextPinRMF.NotifyCode = Nothing
        Me.ITextPinRMF.Size = New System.Drawing.Size(123, 22)
        Me.ITextPinRMF.TabIndex = 17
        Me.ITextPinRMF.TagID = Nothing
        Me.ITextPinRMF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ITextPinRMF.ValueNotZero = False
        '
        'iTextAf65Spo
        '
        Me.iTextAf65Spo.AutoCovtFormat = True
        Me.iTextAf65Spo.AutoFocus = False
        Me.iTextAf65Spo.ClearOnDisable = False
        Me.iTextAf65Spo.CustomInputCharSet = ""
        Me.iTextAf65Spo.DBFieldName = Nothing
        Me.iTextAf65Spo.ErrorCode = Nothing
        Me.iTextAf65Spo.InfoText = Nothing
        Me.iTextAf65Spo.Location = New System.Drawing.Point(632, 200)
        Me.iTextAf65Spo.MaxLength = 13
        Me.iTextAf65Spo.Name = "iTextAf65Spo"
        Me.iTextAf65Spo.NegativeValueEnable = False
        Me.iTextAf65Spo.NotifyCode = Nothing
        Me.iTextAf65Spo.ReadOnly = True
        Me.iTextAf65Spo.Size = New System.Drawing.Size(123, 22)
        Me.iTextAf65Spo.TabIndex = 16
        Me.iTextAf65Spo.TagID = Nothing
        Me.iTextAf65Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iTextAf65
        '
        Me.iTextAf65.AutoCovtFormat = True
        Me.iTextAf65.AutoFocus = False
        Me.iTextAf65.ClearOnDisable = False
        Me.iTextAf65.CustomInputCharSet = ""
        Me.iTextAf65.DBFieldName = Nothing
        Me.iTextAf65.ErrorCode = Nothing
        Me.iTextAf65.InfoText = Nothing
        Me.iTextAf65.Location = New System.Drawing.Point(350, 199)
        Me.iTextAf65.MaxLength = 13
        Me.iTextAf65.Name = "iTextAf65"
        Me.iTextAf65.NegativeValueEnable = False
        Me.iTextAf65.NotifyCode = Nothing
        Me.iTextAf65.ReadOnly = True
        Me.iTextAf65.Size = New System.Drawing.Size(123, 22)
        Me.iTextAf65.TabIndex = 15
        Me.iTextAf65.TagID = Nothing
        Me.iTextAf65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iText65Spo
        '
        Me.iText65Spo.AutoCovtFormat = True
        Me.iText65Spo.AutoFocus = False
        Me.iText65Spo.ClearOnDisable = False
        Me.iText65Spo.CustomInputCharSet = ""
        Me.iText65Spo.DBFieldName = Nothing
        Me.iText65Spo.ErrorCode = Nothing
        Me.iText65Spo.InfoText = Nothing
        Me.iText65Spo.Location = New System.Drawing.Point(632, 169)
        Me.iText65Spo.MaxLength = 13
        Me.iText65Spo.Name = "iText65Spo"
        Me.iText65Spo.NegativeValueEnable = False
        Me.iText65Spo.NotifyCode = Nothing
        Me.iText65Spo.Size = New System.Drawing.Size(123, 22)
        Me.iText65Spo.TabIndex = 14
        Me.iText65Spo.TagID = Nothing
        Me.iText65Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iText65
        '
        Me.iText65.AutoCovtFormat = True
        Me.iText65.AutoFocus = False
        Me.iText65.ClearOnDisable = False
        Me.iText65.CustomInputCharSet = ""
        Me.iText65.DBFieldName = Nothing
        Me.iText65.ErrorCode = Nothing
        Me.iText65.InfoText = Nothing
        Me.iText65.Location = New System.Drawing.Point(350, 168)
        Me.iText65.MaxLength = 13
        Me.iText65.Name = "iText65"
        Me.iText65.NegativeValueEnable = False
        Me.iText65.NotifyCode = Nothing
        Me.iText65.Size = New System.Drawing.Size(123, 22)
        Me.iText65.TabIndex = 13
        Me.iText65.TagID = Nothing
        Me.iText65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency10
        '
        Me.ITextCurrency10.AutoCovtFormat = True
        Me.ITextCurrency10.AutoFocus = False
        Me.ITextCurrency10.ClearOnDisable = False
        Me.ITextCurrency10.CustomInputCharSet = ""
        Me.ITextCurrency10.DBFieldName = Nothing
        Me.ITextCurrency10.ErrorCode = Nothing
        Me.ITextCurrency10.InfoText = Nothing
        Me.ITextCurrency10.Location = New System.Drawing.Point(632, 139)
        Me.ITextCurrency10.MaxLength = 13
        Me.ITextCurrency10.Name = "ITextCurrency10"
        Me.ITextCurrency10.NegativeValueEnable = False
        Me.ITextCurrency10.NotifyCode = Nothing
        Me.ITextCurrency10.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency10.TabIndex = 12
        Me.ITextCurrency10.TagID = Nothing
        Me.ITextCurrency10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency9
        '
        Me.ITextCurrency9.AutoCovtFormat = True
        Me.ITextCurrency9.AutoFocus = False
        Me.ITextCurrency9.ClearOnDisable = False
        Me.ITextCurrency9.CustomInputCharSet = ""
        Me.ITextCurrency9.DBFieldName = Nothing
        Me.ITextCurrency9.ErrorCode = Nothing
        Me.ITextCurrency9.InfoText = Nothing
        Me.ITextCurrency9.Location = New System.Drawing.Point(350, 137)
        Me.ITextCurrency9.MaxLength = 13
        Me.ITextCurrency9.Name = "ITextCurrency9"
        Me.ITextCurrency9.NegativeValueEnable = False
        Me.ITextCurrency9.NotifyCode = Nothing
        Me.ITextCurrency9.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency9.TabIndex = 11
        Me.ITextCurrency9.TagID = Nothing
        Me.ITextCurrency9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency8
        '
        Me.ITextCurrency8.AutoCovtFormat = True
        Me.ITextCurrency8.AutoFocus = False
        Me.ITextCurrency8.ClearOnDisable = False
        Me.ITextCurrency8.CustomInputCharSet = ""
        Me.ITextCurrency8.DBFieldName = Nothing
        Me.ITextCurrency8.ErrorCode = Nothing
        Me.ITextCurrency8.InfoText = Nothing
        Me.ITextCurrency8.Location = New System.Drawing.Point(632, 109)
        Me.ITextCurrency8.MaxLength = 13
        Me.ITextCurrency8.Name = "ITextCurrency8"
        Me.ITextCurrency8.NegativeValueEnable = False
        Me.ITextCurrency8.NotifyCode = Nothing
        Me.ITextCurrency8.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency8.TabIndex = 10
        Me.ITextCurrency8.TagID = Nothing
        Me.ITextCurrency8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency7
        '
        Me.ITextCurrency7.AutoCovtFormat = True
        Me.ITextCurrency7.AutoFocus = False
        Me.ITextCurrency7.ClearOnDisable = False
        Me.ITextCurrency7.CustomInputCharSet = ""
        Me.ITextCurrency7.DBFieldName = Nothing
        Me.ITextCurrency7.ErrorCode = Nothing
        Me.ITextCurrency7.InfoText = Nothing
        Me.ITextCurrency7.Location = New System.Drawing.Point(350, 108)
        Me.ITextCurrency7.MaxLength = 13
        Me.ITextCurrency7.Name = "ITextCurrency7"
        Me.ITextCurrency7.NegativeValueEnable = False
        Me.ITextCurrency7.NotifyCode = Nothing
        Me.ITextCurrency7.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency7.TabIndex = 9
        Me.ITextCurrency7.TagID = Nothing
        Me.ITextCurrency7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency6
        '
        Me.ITextCurrency6.AutoCovtFormat = True
        Me.ITextCurrency6.AutoFocus = False
        Me.ITextCurrency6.ClearOnDisable = False
        Me.ITextCurrency6.CustomInputCharSet = ""
        Me.ITextCurrency6.DBFieldName = Nothing
        Me.ITextCurrency6.ErrorCode = Nothing
        Me.ITextCurrency6.InfoText = Nothing
        Me.ITextCurrency6.Location = New System.Drawing.Point(632, 78)
        Me.ITextCurrency6.MaxLength = 13
        Me.ITextCurrency6.Name = "ITextCurrency6"
        Me.ITextCurrency6.NegativeValueEnable = False
        Me.ITextCurrency6.NotifyCode = Nothing
        Me.ITextCurrency6.ReadOnly = True
        Me.ITextCurrency6.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency6.TabIndex = 8
        Me.ITextCurrency6.TagID = Nothing
        Me.ITextCurrency6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency5
        '
        Me.ITextCurrency5.AutoCovtFormat = True
        Me.ITextCurrency5.AutoFocus = False
        Me.ITextCurrency5.ClearOnDisable = False
        Me.ITextCurrency5.CustomInputCharSet = ""
        Me.ITextCurrency5.DBFieldName = Nothing
        Me.ITextCurrency5.ErrorCode = Nothing
        Me.ITextCurrency5.InfoText = Nothing
        Me.ITextCurrency5.Location = New System.Drawing.Point(350, 77)
        Me.ITextCurrency5.MaxLength = 13
        Me.ITextCurrency5.Name = "ITextCurrency5"
        Me.ITextCurrency5.NegativeValueEnable = False
        Me.ITextCurrency5.NotifyCode = Nothing
        Me.ITextCurrency5.ReadOnly = True
        Me.ITextCurrency5.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency5.TabIndex = 7
        Me.ITextCurrency5.TagID = Nothing
        Me.ITextCurrency5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency4
        '
        Me.ITextCurrency4.AutoCovtFormat = True
        Me.ITextCurrency4.AutoFocus = False
        Me.ITextCurrency4.ClearOnDisable = False
        Me.ITextCurrency4.CustomInputCharSet = ""
        Me.ITextCurrency4.DBFieldName = Nothing
        Me.ITextCurrency4.ErrorCode = Nothing
        Me.ITextCurrency4.InfoText = Nothing
        Me.ITextCurrency4.Location = New System.Drawing.Point(632, 49)
        Me.ITextCurrency4.MaxLength = 13
        Me.ITextCurrency4.Name = "ITextCurrency4"
        Me.ITextCurrency4.NegativeValueEnable = False
        Me.ITextCurrency4.NotifyCode = Nothing
        Me.ITextCurrency4.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency4.TabIndex = 6
        Me.ITextCurrency4.TagID = Nothing
        Me.ITextCurrency4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency3
        '
        Me.ITextCurrency3.AutoCovtFormat = True
        Me.ITextCurrency3.AutoFocus = False
        Me.ITextCurrency3.ClearOnDisable = False
        Me.ITextCurrency3.CustomInputCharSet = ""
        Me.ITextCurrency3.DBFieldName = Nothing
        Me.ITextCurrency3.ErrorCode = Nothing
        Me.ITextCurrency3.InfoText = Nothing
        Me.ITextCurrency3.Location = New System.Drawing.Point(350, 49)
        Me.ITextCurrency3.MaxLength = 13
        Me.ITextCurrency3.Name = "ITextCurrency3"
        Me.ITextCurrency3.NegativeValueEnable = False
        Me.ITextCurrency3.NotifyCode = Nothing
        Me.ITextCurrency3.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency3.TabIndex = 5
        Me.ITextCurrency3.TagID = Nothing
        Me.ITextCurrency3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(51, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(203, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "เลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(51, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "จำนวนเงินส่วนต่างที่ไม่ยกเว้นภาษี"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(51, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(238, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "คงเหลือ เงินได้หลังหักยกเว้นฯ  (ไม่ยกเว้นหัก 65 ปี)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(51, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(252, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "หัก เงินที่ได้รับยกเว้นกรณีเป็นผู้สูงอายุที่มีอายุเกิน 65 ปี"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(51, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(171, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "จำนวนเงินส่วนต่างที่ยกเว้นภาษี"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(51, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(197, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "เงินส่วนต่างกรณีราคาขายมากกว่าราคาทุน"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(51, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "ราคาทุน"
        '
        'ITextCurrency2
        '
        Me.ITextCurrency2.AutoCovtFormat = True
        Me.ITextCurrency2.AutoFocus = False
        Me.ITextCurrency2.ClearOnDisable = False
        Me.ITextCurrency2.CustomInputCharSet = ""
        Me.ITextCurrency2.DBFieldName = Nothing
        Me.ITextCurrency2.ErrorCode = Nothing
        Me.ITextCurrency2.InfoText = Nothing
        Me.ITextCurrency2.Location = New System.Drawing.Point(632, 16)
        Me.ITextCurrency2.MaxLength = 13
        Me.ITextCurrency2.Name = "ITextCurrency2"
        Me.ITextCurrency2.NegativeValueEnable = False
        Me.ITextCurrency2.NotifyCode = Nothing
        Me.ITextCurrency2.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency2.TabIndex = 3
        Me.ITextCurrency2.TagID = Nothing
        Me.ITextCurrency2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency1
        '
        Me.ITextCurrency1.AutoCovtFormat = True
        Me.ITextCurrency1.AutoFocus = False
        Me.ITextCurrency1.ClearOnDisable = False
        Me.ITextCurrency1.CustomInputCharSet = ""
        Me.ITextCurrency1.DBFieldName = Nothing
        Me.ITextCurrency1.ErrorCode = Nothing
        Me.ITextCurrency1.InfoText = Nothing
        Me.ITextCurrency1.Location = New System.Drawing.Point(350, 16)
        Me.ITextCurrency1.MaxLength = 13
        Me.ITextCurrency1.Name = "ITextCurrency1"
        Me.ITextCurrency1.NegativeValueEnable = False
        Me.ITextCurrency1.NotifyCode = Nothing
        Me.ITextCurrency1.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency1.TabIndex = 1
        Me.ITextCurrency1.TagID = Nothing
        Me.ITextCurrency1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(33, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1. เงินค่าขายหน่วยลงทุนรวมเพื่อการเลี้ยงชีพ "
        '
        'ITextSumTaxSpo
        '
        Me.ITextSumTaxSpo.AutoCovtFormat = True
        Me.ITextSumTaxSpo.AutoFocus = False
        Me.ITextSumTaxSpo.ClearOnDisable = False
        Me.ITextSumTaxSpo.CustomInputCharSet = ""
        Me.ITextSumTaxSpo.DBFieldName = Nothing
        Me.ITextSumTaxSpo.ErrorCode = Nothing
        Me.ITextSumTaxSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextSumTaxSpo.InfoText = Nothing
        Me.ITextSumTaxSpo.Location = New System.Drawing.Point(758, 9)
        Me.ITextSumTaxSpo.MaxLength = 13
        Me.ITextSumTaxSpo.Name = "ITextSumTaxSpo"
        Me.ITextSumTaxSpo.NegativeValueEnable = False
        Me.ITextSumTaxSpo.NotifyCode = Nothing
        Me.ITextSumTaxSpo.ReadOnly = True
        Me.ITextSumTaxSpo.Size = New System.Drawing.Size(121, 22)
        Me.ITextSumTaxSpo.TabIndex = 40
        Me.ITextSumTaxSpo.TagID = Nothing
        Me.ITextSumTaxSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextSumTax
        '
        Me.ITextSumTax.AutoCovtFormat = True
        Me.ITextSumTax.AutoFocus = False
        Me.ITextSumTax.ClearOnDisable = False
        Me.ITextSumTax.CustomInputCharSet = ""
        Me.ITextSumTax.DBFieldName = Nothing
        Me.ITextSumTax.ErrorCode = Nothing
        Me.ITextSumTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextSumTax.InfoText = Nothing
        Me.ITextSumTax.Location = New System.Drawing.Point(478, 9)
        Me.ITextSumTax.MaxLength = 13
        Me.ITextSumTax.Name = "ITextSumTax"
        Me.ITextSumTax.NegativeValueEnable = False
        Me.ITextSumTax.NotifyCode = Nothing
        Me.ITextSumTax.ReadOnly = True
        Me.ITextSumTax.Size = New System.Drawing.Size(121, 22)
        Me.ITextSumTax.TabIndex = 39
        Me.ITextSumTax.TagID = Nothing
        Me.ITextSumTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextSumAmtSpo
        '
        Me.ITextSumAmtSpo.AutoCovtFormat = True
        Me.ITextSumAmtSpo.AutoFocus = False
        Me.ITextSumAmtSpo.ClearOnDisable = False
        Me.ITextSumAmtSpo.CustomInputCharSet = ""
        Me.ITextSumAmtSpo.DBFieldName = Nothing
        Me.ITextSumAmtSpo.ErrorCode = Nothing
        Me.ITextSumAmtSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextSumAmtSpo.InfoText = Nothing
        Me.ITextSumAmtSpo.Location = New System.Drawing.Point(629, 9)
        Me.ITextSumAmtSpo.MaxLength = 13
        Me.ITextSumAmtSpo.Name = "ITextSumAmtSpo"
        Me.ITextSumAmtSpo.NegativeValueEnable = False
        Me.ITextSumAmtSpo.NotifyCode = Nothing
        Me.ITextSumAmtSpo.ReadOnly = True
        Me.ITextSumAmtSpo.Size = New System.Drawing.Size(121, 22)
        Me.ITextSumAmtSpo.TabIndex = 38
        Me.ITextSumAmtSpo.TagID = Nothing
        Me.ITextSumAmtSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextSumAmt
        '
        Me.ITextSumAmt.AutoCovtFormat = True
        Me.ITextSumAmt.AutoFocus = False
        Me.ITextSumAmt.ClearOnDisable = False
        Me.ITextSumAmt.CustomInputCharSet = ""
        Me.ITextSumAmt.DBFieldName = Nothing
        Me.ITextSumAmt.ErrorCode = Nothing
        Me.ITextSumAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextSumAmt.InfoText = Nothing
        Me.ITextSumAmt.Location = New System.Drawing.Point(348, 9)
        Me.ITextSumAmt.MaxLength = 13
        Me.ITextSumAmt.Name = "ITextSumAmt"
        Me.ITextSumAmt.NegativeValueEnable = False
        Me.ITextSumAmt.NotifyCode = Nothing
        Me.ITextSumAmt.ReadOnly = True
        Me.ITextSumAmt.Size = New System.Drawing.Size(121, 22)
        Me.ITextSumAmt.TabIndex = 37
        Me.ITextSumAmt.TagID = Nothing
        Me.ITextSumAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(200, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 16)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "รวมหลังหักค่าใช้จ่าย"
        '
        'ITextTax2Spo
        '
        Me.ITextTax2Spo.AutoCovtFormat = True
        Me.ITextTax2Spo.AutoFocus = False
        Me.ITextTax2Spo.ClearOnDisable = False
        Me.ITextTax2Spo.CustomInputCharSet = ""
        Me.ITextTax2Spo.DBFieldName = Nothing
        Me.ITextTax2Spo.ErrorCode = Nothing
        Me.ITextTax2Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextTax2Spo.InfoText = Nothing
        Me.ITextTax2Spo.Location = New System.Drawing.Point(759, 19)
        Me.ITextTax2Spo.MaxLength = 13
        Me.ITextTax2Spo.Name = "ITextTax2Spo"
        Me.ITextTax2Spo.NegativeValueEnable = False
        Me.ITextTax2Spo.NotifyCode = Nothing
        Me.ITextTax2Spo.Size = New System.Drawing.Size(123, 22)
        Me.ITextTax2Spo.TabIndex = 22
        Me.ITextTax2Spo.TagID = Nothing
        Me.ITextTax2Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextTax2
        '
        Me.ITextTax2.AutoCovtFormat = True
        Me.ITextTax2.AutoFocus = False
        Me.ITextTax2.ClearOnDisable = False
        Me.ITextTax2.CustomInputCharSet = ""
        Me.ITextTax2.DBFieldName = Nothing
        Me.ITextTax2.ErrorCode = Nothing
        Me.ITextTax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextTax2.InfoText = Nothing
        Me.ITextTax2.Location = New System.Drawing.Point(477, 19)
        Me.ITextTax2.MaxLength = 13
        Me.ITextTax2.Name = "ITextTax2"
        Me.ITextTax2.NegativeValueEnable = False
        Me.ITextTax2.NotifyCode = Nothing
        Me.ITextTax2.Size = New System.Drawing.Size(123, 22)
        Me.ITextTax2.TabIndex = 20
        Me.ITextTax2.TagID = Nothing
        Me.ITextTax2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label19.Location = New System.Drawing.Point(40, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(216, 16)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = " (Long Term Equity Fund :LTF)"
        '
        'ITextPinLTFSpo
        '
        Me.ITextPinLTFSpo.AutoFocus = False
        Me.ITextPinLTFSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ITextPinLTFSpo.ClearOnDisable = False
        Me.ITextPinLTFSpo.CustomInputCharSet = ""
        Me.ITextPinLTFSpo.DBFieldName = Nothing
        Me.ITextPinLTFSpo.ErrorCode = Nothing
        Me.ITextPinLTFSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextPinLTFSpo.InfoText = Nothing
        Me.ITextPinLTFSpo.Location = New System.Drawing.Point(630, 224)
        Me.ITextPinLTFSpo.MaxLength = 13
        Me.ITextPinLTFSpo.Name = "ITextPinLTFSpo"
        Me.ITextPinLTFSpo.NotifyCode = Nothing
        Me.ITextPinLTFSpo.Size = New System.Drawing.Size(123, 22)
        Me.ITextPinLTFSpo.TabIndex = 36
        Me.ITextPinLTFSpo.TagID = Nothing
        Me.ITextPinLTFSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ITextPinLTFSpo.ValueNotZero = False
        '
        'ITextPinLTF
        '
        Me.ITextPinLTF.AutoFocus = False
        Me.ITextPinLTF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ITextPinLTF.ClearOnDisable = False
        Me.ITextPinLTF.CustomInputCharSet = ""
        Me.ITextPinLTF.DBFieldName = Nothing
        Me.ITextPinLTF.ErrorCode = Nothing
        Me.ITextPinLTF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextPinLTF.InfoText = Nothing
        Me.ITextPinLTF.Location = New System.Drawing.Point(348, 224)
        Me.ITextPinLTF.MaxLength = 13
        Me.ITextPinLTF.Name = "ITextPinLTF"
        Me.ITextPinLTF.NotifyCode = Nothing
        Me.ITextPinLTF.Size = New System.Drawing.Size(123, 22)
        Me.ITextPinLTF.TabIndex = 35
        Me.ITextPinLTF.TagID = Nothing
        Me.ITextPinLTF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ITextPinLTF.ValueNotZero = False
        '
        'iTextAf65LSpo
        '
        Me.iTextAf65LSpo.AutoCovtFormat = True
        Me.iTextAf65LSpo.AutoFocus = False
        Me.iTextAf65LSpo.ClearOnDisable = False
        Me.iTextAf65LSpo.CustomInputCharSet = ""
        Me.iTextAf65LSpo.DBFieldName = Nothing
        Me.iTextAf65LSpo.ErrorCode = Nothing
        Me.iTextAf65LSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.iTextAf65LSpo.InfoText = Nothing
        Me.iTextAf65LSpo.Location = New System.Drawing.Point(630, 196)
        Me.iTextAf65LSpo.MaxLength = 13
        Me.iTextAf65LSpo.Name = "iTextAf65LSpo"
        Me.iTextAf65LSpo.NegativeValueEnable = False
        Me.iTextAf65LSpo.NotifyCode = Nothing
        Me.iTextAf65LSpo.ReadOnly = True
        Me.iTextAf65LSpo.Size = New System.Drawing.Size(123, 22)
        Me.iTextAf65LSpo.TabIndex = 34
        Me.iTextAf65LSpo.TagID = Nothing
        Me.iTextAf65LSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iTextAf65L
        '
        Me.iTextAf65L.AutoCovtFormat = True
        Me.iTextAf65L.AutoFocus = False
        Me.iTextAf65L.ClearOnDisable = False
        Me.iTextAf65L.CustomInputCharSet = ""
        Me.iTextAf65L.DBFieldName = Nothing
        Me.iTextAf65L.ErrorCode = Nothing
        Me.iTextAf65L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.iTextAf65L.InfoText = Nothing
        Me.iTextAf65L.Location = New System.Drawing.Point(348, 196)
        Me.iTextAf65L.MaxLength = 13
        Me.iTextAf65L.Name = "iTextAf65L"
        Me.iTextAf65L.NegativeValueEnable = False
        Me.iTextAf65L.NotifyCode = Nothing
        Me.iTextAf65L.ReadOnly = True
        Me.iTextAf65L.Size = New System.Drawing.Size(123, 22)
        Me.iTextAf65L.TabIndex = 33
        Me.iTextAf65L.TagID = Nothing
        Me.iTextAf65L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iText65SpoL
        '
        Me.iText65SpoL.AutoCovtFormat = True
        Me.iText65SpoL.AutoFocus = False
        Me.iText65SpoL.ClearOnDisable = False
        Me.iText65SpoL.CustomInputCharSet = ""
        Me.iText65SpoL.DBFieldName = Nothing
        Me.iText65SpoL.ErrorCode = Nothing
        Me.iText65SpoL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.iText65SpoL.InfoText = Nothing
        Me.iText65SpoL.Location = New System.Drawing.Point(630, 165)
        Me.iText65SpoL.MaxLength = 13
        Me.iText65SpoL.Name = "iText65SpoL"
        Me.iText65SpoL.NegativeValueEnable = False
        Me.iText65SpoL.NotifyCode = Nothing
        Me.iText65SpoL.Size = New System.Drawing.Size(123, 22)
        Me.iText65SpoL.TabIndex = 32
        Me.iText65SpoL.TagID = Nothing
        Me.iText65SpoL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iText65L
        '
        Me.iText65L.AutoCovtFormat = True
        Me.iText65L.AutoFocus = False
        Me.iText65L.ClearOnDisable = False
        Me.iText65L.CustomInputCharSet = ""
        Me.iText65L.DBFieldName = Nothing
        Me.iText65L.ErrorCode = Nothing
        Me.iText65L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.iText65L.InfoText = Nothing
        Me.iText65L.Location = New System.Drawing.Point(348, 165)
        Me.iText65L.MaxLength = 13
        Me.iText65L.Name = "iText65L"
        Me.iText65L.NegativeValueEnable = False
        Me.iText65L.NotifyCode = Nothing
        Me.iText65L.Size = New System.Drawing.Size(123, 22)
        Me.iText65L.TabIndex = 31
        Me.iText65L.TagID = Nothing
        Me.iText65L.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency19
        '
        Me.ITextCurrency19.AutoCovtFormat = True
        Me.ITextCurrency19.AutoFocus = False
        Me.ITextCurrency19.ClearOnDisable = False
        Me.ITextCurrency19.CustomInputCharSet = ""
        Me.ITextCurrency19.DBFieldName = Nothing
        Me.ITextCurrency19.ErrorCode = Nothing
        Me.ITextCurrency19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency19.InfoText = Nothing
        Me.ITextCurrency19.Location = New System.Drawing.Point(630, 136)
        Me.ITextCurrency19.MaxLength = 13
        Me.ITextCurrency19.Name = "ITextCurrency19"
        Me.ITextCurrency19.NegativeValueEnable = False
        Me.ITextCurrency19.NotifyCode = Nothing
        Me.ITextCurrency19.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency19.TabIndex = 30
        Me.ITextCurrency19.TagID = Nothing
        Me.ITextCurrency19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency20
        '
        Me.ITextCurrency20.AutoCovtFormat = True
        Me.ITextCurrency20.AutoFocus = False
        Me.ITextCurrency20.ClearOnDisable = False
        Me.ITextCurrency20.CustomInputCharSet = ""
        Me.ITextCurrency20.DBFieldName = Nothing
        Me.ITextCurrency20.ErrorCode = Nothing
        Me.ITextCurrency20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency20.InfoText = Nothing
        Me.ITextCurrency20.Location = New System.Drawing.Point(348, 136)
        Me.ITextCurrency20.MaxLength = 13
        Me.ITextCurrency20.Name = "ITextCurrency20"
        Me.ITextCurrency20.NegativeValueEnable = False
        Me.ITextCurrency20.NotifyCode = Nothing
        Me.ITextCurrency20.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency20.TabIndex = 29
        Me.ITextCurrency20.TagID = Nothing
        Me.ITextCurrency20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency21
        '
        Me.ITextCurrency21.AutoCovtFormat = True
        Me.ITextCurrency21.AutoFocus = False
        Me.ITextCurrency21.ClearOnDisable = False
        Me.ITextCurrency21.CustomInputCharSet = ""
        Me.ITextCurrency21.DBFieldName = Nothing
        Me.ITextCurrency21.ErrorCode = Nothing
        Me.ITextCurrency21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency21.InfoText = Nothing
        Me.ITextCurrency21.Location = New System.Drawing.Point(630, 107)
        Me.ITextCurrency21.MaxLength = 13
        Me.ITextCurrency21.Name = "ITextCurrency21"
        Me.ITextCurrency21.NegativeValueEnable = False
        Me.ITextCurrency21.NotifyCode = Nothing
        Me.ITextCurrency21.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency21.TabIndex = 28
        Me.ITextCurrency21.TagID = Nothing
        Me.ITextCurrency21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency22
        '
        Me.ITextCurrency22.AutoCovtFormat = True
        Me.ITextCurrency22.AutoFocus = False
        Me.ITextCurrency22.ClearOnDisable = False
        Me.ITextCurrency22.CustomInputCharSet = ""
        Me.ITextCurrency22.DBFieldName = Nothing
        Me.ITextCurrency22.ErrorCode = Nothing
        Me.ITextCurrency22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency22.InfoText = Nothing
        Me.ITextCurrency22.Location = New System.Drawing.Point(348, 107)
        Me.ITextCurrency22.MaxLength = 13
        Me.ITextCurrency22.Name = "ITextCurrency22"
        Me.ITextCurrency22.NegativeValueEnable = False
        Me.ITextCurrency22.NotifyCode = Nothing
        Me.ITextCurrency22.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency22.TabIndex = 27
        Me.ITextCurrency22.TagID = Nothing
        Me.ITextCurrency22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency23
        '
        Me.ITextCurrency23.AutoCovtFormat = True
        Me.ITextCurrency23.AutoFocus = False
        Me.ITextCurrency23.ClearOnDisable = False
        Me.ITextCurrency23.CustomInputCharSet = ""
        Me.ITextCurrency23.DBFieldName = Nothing
        Me.ITextCurrency23.ErrorCode = Nothing
        Me.ITextCurrency23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency23.InfoText = Nothing
        Me.ITextCurrency23.Location = New System.Drawing.Point(630, 80)
        Me.ITextCurrency23.MaxLength = 13
        Me.ITextCurrency23.Name = "ITextCurrency23"
        Me.ITextCurrency23.NegativeValueEnable = False
        Me.ITextCurrency23.NotifyCode = Nothing
        Me.ITextCurrency23.ReadOnly = True
        Me.ITextCurrency23.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency23.TabIndex = 26
        Me.ITextCurrency23.TagID = Nothing
        Me.ITextCurrency23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency24
        '
        Me.ITextCurrency24.AutoCovtFormat = True
        Me.ITextCurrency24.AutoFocus = False
        Me.ITextCurrency24.ClearOnDisable = False
        Me.ITextCurrency24.CustomInputCharSet = ""
        Me.ITextCurrency24.DBFieldName = Nothing
        Me.ITextCurrency24.ErrorCode = Nothing
        Me.ITextCurrency24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency24.InfoText = Nothing
        Me.ITextCurrency24.Location = New System.Drawing.Point(348, 80)
        Me.ITextCurrency24.MaxLength = 13
        Me.ITextCurrency24.Name = "ITextCurrency24"
        Me.ITextCurrency24.NegativeValueEnable = False
        Me.ITextCurrency24.NotifyCode = Nothing
        Me.ITextCurrency24.ReadOnly = True
        Me.ITextCurrency24.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency24.TabIndex = 25
        Me.ITextCurrency24.TagID = Nothing
        Me.ITextCurrency24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency25
        '
        Me.ITextCurrency25.AutoCovtFormat = True
        Me.ITextCurrency25.AutoFocus = False
        Me.ITextCurrency25.ClearOnDisable = False
        Me.ITextCurrency25.CustomInputCharSet = ""
        Me.ITextCurrency25.DBFieldName = Nothing
        Me.ITextCurrency25.ErrorCode = Nothing
        Me.ITextCurrency25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency25.InfoText = Nothing
        Me.ITextCurrency25.Location = New System.Drawing.Point(630, 52)
        Me.ITextCurrency25.MaxLength = 13
        Me.ITextCurrency25.Name = "ITextCurrency25"
        Me.ITextCurrency25.NegativeValueEnable = False
        Me.ITextCurrency25.NotifyCode = Nothing
        Me.ITextCurrency25.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency25.TabIndex = 24
        Me.ITextCurrency25.TagID = Nothing
        Me.ITextCurrency25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency26
        '
        Me.ITextCurrency26.AutoCovtFormat = True
        Me.ITextCurrency26.AutoFocus = False
        Me.ITextCurrency26.ClearOnDisable = False
        Me.ITextCurrency26.CustomInputCharSet = ""
        Me.ITextCurrency26.DBFieldName = Nothing
        Me.ITextCurrency26.ErrorCode = Nothing
        Me.ITextCurrency26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency26.InfoText = Nothing
        Me.ITextCurrency26.Location = New System.Drawing.Point(348, 52)
        Me.ITextCurrency26.MaxLength = 13
        Me.ITextCurrency26.Name = "ITextCurrency26"
        Me.ITextCurrency26.NegativeValueEnable = False
        Me.ITextCurrency26.NotifyCode = Nothing
        Me.ITextCurrency26.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency26.TabIndex = 23
        Me.ITextCurrency26.TagID = Nothing
        Me.ITextCurrency26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency27
        '
        Me.ITextCurrency27.AutoCovtFormat = True
        Me.ITextCurrency27.AutoFocus = False
        Me.ITextCurrency27.ClearOnDisable = False
        Me.ITextCurrency27.CustomInputCharSet = ""
        Me.ITextCurrency27.DBFieldName = Nothing
        Me.ITextCurrency27.ErrorCode = Nothing
        Me.ITextCurrency27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency27.InfoText = Nothing
        Me.ITextCurrency27.Location = New System.Drawing.Point(630, 19)
        Me.ITextCurrency27.MaxLength = 13
        Me.ITextCurrency27.Name = "ITextCurrency27"
        Me.ITextCurrency27.NegativeValueEnable = False
        Me.ITextCurrency27.NotifyCode = Nothing
        Me.ITextCurrency27.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency27.TabIndex = 21
        Me.ITextCurrency27.TagID = Nothing
        Me.ITextCurrency27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ITextCurrency28
        '
        Me.ITextCurrency28.AutoCovtFormat = True
        Me.ITextCurrency28.AutoFocus = False
        Me.ITextCurrency28.ClearOnDisable = False
        Me.ITextCurrency28.CustomInputCharSet = ""
        Me.ITextCurrency28.DBFieldName = Nothing
        Me.ITextCurrency28.ErrorCode = Nothing
        Me.ITextCurrency28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ITextCurrency28.InfoText = Nothing
        Me.ITextCurrency28.Location = New System.Drawing.Point(348, 19)
        Me.ITextCurrency28.MaxLength = 13
        Me.ITextCurrency28.Name = "ITextCurrency28"
        Me.ITextCurrency28.NegativeValueEnable = False
        Me.ITextCurrency28.NotifyCode = Nothing
        Me.ITextCurrency28.Size = New System.Drawing.Size(123, 22)
        Me.ITextCurrency28.TabIndex = 19
        Me.ITextCurrency28.TagID = Nothing
        Me.ITextCurrency28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(49, 227)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(208, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "เลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(49, 139)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(185, 16)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "จำนวนเงินส่วนต่างที่ไม่ยกเว้นภาษี"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(49, 199)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(245, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "คงเหลือ เงินได้หลังหักยกเว้นฯ  (ไม่ยกเว้นหัก 65 ปี)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(49, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(263, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "หัก เงินที่ได้รับยกเว้นกรณีเป็นผู้สูงอายุที่มีอายุเกิน 65 ปี"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(49, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(171, 16)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "จำนวนเงินส่วนต่างที่ยกเว้นภาษี"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(49, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(200, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "เงินส่วนต่างกรณีราคาขายมากกว่าราคาทุน"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(49, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "ราคาทุน"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label17.Location = New System.Drawing.Point(31, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(300, 16)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "2. เงินค่าขายหน่วยลงทุนคืนให้กองทุนรวมหุ้นระยะยาว "
        '
        'PanelSum
        '
        Me.PanelSum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelSum.Controls.Add(Me.Label22)
        Me.PanelSum.Controls.Add(Me.Label107)
        Me.PanelSum.Controls.Add(Me.IControlNaviUnder1)
        Me.PanelSum.Controls.Add(Me.ITextSumTaxSpo)
        Me.PanelSum.Controls.Add(Me.ITextSumAmt)
        Me.PanelSum.Controls.Add(Me.ITextSumTax)
        Me.PanelSum.Controls.Add(Me.Label21)
        Me.PanelSum.Controls.Add(Me.ITextSumAmtSpo)
        Me.PanelSum.Location = New System.Drawing.Point(3, 534)
        Me.PanelSum.Name = "PanelSum"
        Me.PanelSum.Size = New System.Drawing.Size(897, 81)
        Me.PanelSum.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label22.Location = New System.Drawing.Point(1, 1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(895, 1)
        Me.Label22.TabIndex = 42
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label107.Location = New System.Drawing.Point(1, 39)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(895, 1)
        Me.Label107.TabIndex = 41
        '
        'IControlNaviUnder1
        '
        Me.IControlNaviUnder1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.IControlNaviUnder1.ButtonReset = False
        Me.IControlNaviUnder1.ClearAlertID = Nothing
        Me.IControlNaviUnder1.Location = New System.Drawing.Point(-53, 44)
        Me.IControlNaviUnder1.Name = "IControlNaviUnder1"
        Me.IControlNaviUnder1.NextPage = Nothing
        Me.IControlNaviUnder1.Size = New System.Drawing.Size(898, 36)
        Me.IControlNaviUnder1.TabIndex = 3
        '
        'PanelLTF
        '
        Me.PanelLTF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelLTF.Controls.Add(Me.ITextCurrency28)
        Me.PanelLTF.Controls.Add(Me.Label16)
        Me.PanelLTF.Controls.Add(Me.Label15)
        Me.PanelLTF.Controls.Add(Me.Label14)
        Me.PanelLTF.Controls.Add(Me.Label13)
        Me.PanelLTF.Controls.Add(Me.Label12)
        Me.PanelLTF.Controls.Add(Me.ITextTax2Spo)
        Me.PanelLTF.Controls.Add(Me.Label11)
        Me.PanelLTF.Controls.Add(Me.Label10)
        Me.PanelLTF.Controls.Add(Me.ITextTax2)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency27)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency26)
        Me.PanelLTF.Controls.Add(Me.Label19)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency25)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency24)
        Me.PanelLTF.Controls.Add(Me.ITextPinLTFSpo)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency23)
        Me.PanelLTF.Controls.Add(Me.ITextPinLTF)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency22)
        Me.PanelLTF.Controls.Add(Me.iTextAf65LSpo)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency21)
        Me.PanelLTF.Controls.Add(Me.iTextAf65L)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency20)
        Me.PanelLTF.Controls.Add(Me.iText65SpoL)
        Me.PanelLTF.Controls.Add(Me.ITextCurrency19)
        Me.PanelLTF.Controls.Add(Me.iText65L)
        Me.PanelLTF.Controls.Add(Me.Label17)
        Me.PanelLTF.Controls.Add(Me.LabelOne)
        Me.PanelLTF.Location = New System.Drawing.Point(3, 275)
        Me.PanelLTF.Name = "PanelLTF"
        Me.PanelLTF.Size = New System.Drawing.Size(897, 253)
        Me.PanelLTF.TabIndex = 1
        '
        'LabelOne
        '
        Me.LabelOne.AutoSize = True
        Me.LabelOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelOne.ForeColor = System.Drawing.Color.MediumBlue
        Me.LabelOne.Location = New System.Drawing.Point(28, 18)
        Me.LabelOne.Name = "LabelOne"
        Me.LabelOne.Size = New System.Drawing.Size(20, 16)
        Me.LabelOne.TabIndex = 37
        Me.LabelOne.Text = "1."
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelRMF)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelLTF)
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelSum)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(903, 734)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'FrmC8LTFRMF
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(932, 746)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "FrmC8LTFRMF"
        Me.Text = "5"
        Me.PanelRMF.ResumeLayout(False)
        Me.PanelRMF.PerformLayout()
        Me.PanelSum.ResumeLayout(False)
        Me.PanelSum.PerformLayout()
        Me.PanelLTF.ResumeLayout(False)
        Me.PanelLTF.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
