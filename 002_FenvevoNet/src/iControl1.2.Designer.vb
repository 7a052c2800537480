Partial Class iControl1
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(iControl1))
        Me.PanelIncom = New System.Windows.Forms.Panel()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.ObjectID = New System.Windows.Forms.Label()
        Me.ComboRateInc = New Material.Design.iComboBox()
        Me.txtIncomeInc = New Material.Design.iTextCurrency()
        Me.txt65Spo = New Material.Design.iTextCurrency()
        Me.txtWth = New Material.Design.iTextCurrency()
        Me.txtIncome = New Material.Design.iTextCurrency()
        Me.txtWthInc = New Material.Design.iTextCurrency()
        Me.txtIncomeSpo = New Material.Design.iTextCurrency()
        Me.txtWthSpo = New Material.Design.iTextCurrency()
        Me.txtTotalSpo = New Material.Design.iTextCurrency()
        Me.txtTotalInc = New Material.Design.iTextCurrency()
        Me.txt65Inc = New Material.Design.iTextCurrency()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LbSpoRate1 = New System.Windows.Forms.Label()
        Me.LbSpoRate2 = New System.Windows.Forms.Label()
        Me.LbIncRate2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LbIncRate1 = New System.Windows.Forms.Label()
        Me.lblNo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboRateSpo = New Material.Design.iComboBox()
        Me.lb65year = New System.Windows.Forms.Label()
        Me.ComboIncom = New Material.Design.iComboBox()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel_Exprate = New System.Windows.Forms.Panel()
        Me.ChkBoxIndc2 = New Material.Design.iChkBox()
        Me.ChkBoxIndc1 = New Material.Design.iChkBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtExpSpo = New Material.Design.iTextCurrency()
        Me.txtNetSpo = New Material.Design.iTextCurrency()
        Me.txtExprate = New Material.Design.iTextNumber()
        Me.txtNetInc = New Material.Design.iTextCurrency()
        Me.txtExp = New Material.Design.iTextCurrency()
        Me.txtExpInc = New Material.Design.iTextCurrency()
        Me.PanelNid = New System.Windows.Forms.Panel()
        Me.txtNidSpo = New Material.Design.iTextNumber()
        Me.txtNidInc = New Material.Design.iTextNumber()
        Me.btnRemove = New Material.Design.iButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerRate1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRate2 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerExp = New System.Windows.Forms.Timer(Me.components)
        Me.TimerIncome = New System.Windows.Forms.Timer(Me.components)
        Me.TimerWth = New System.Windows.Forms.Timer(Me.components)
        Me.PanelIncom.SuspendLayout()
        Me.LayoutPanel.SuspendLayout()
        Me.Panel_Exprate.SuspendLayout()
        Me.PanelNid.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelIncom
        '
        Me.PanelIncom.BackColor = System.Drawing.Color.Transparent
        Me.PanelIncom.Controls.Add(Me.btnInsert)
        Me.PanelIncom.Controls.Add(Me.ObjectID)
        Me.PanelIncom.Controls.Add(Me.ComboRateInc)
        Me.PanelIncom.Controls.Add(Me.txtIncomeInc)
        Me.PanelIncom.Controls.Add(Me.txt65Spo)
        Me.PanelIncom.Controls.Add(Me.txtWth)
        Me.PanelIncom.Controls.Add(Me.txtIncome)
        Me.PanelIncom.Controls.Add(Me.txtWthInc)
        Me.PanelIncom.Controls.Add(Me.txtIncomeSpo)
        Me.PanelIncom.Controls.Add(Me.txtWthSpo)
        Me.PanelIncom.Controls.Add(Me.txtTotalSpo)
        Me.PanelIncom.Controls.Add(Me.txtTotalInc)
        Me.PanelIncom.Controls.Add(Me.txt65Inc)
        Me.PanelIncom.Controls.Add(Me.Label2)
        Me.PanelIncom.Controls.Add(Me.Label1)
        Me.PanelIncom.Controls.Add(Me.Label6)
        Me.PanelIncom.Controls.Add(Me.LbSpoRate1)
        Me.PanelIncom.Controls.Add(Me.LbSpoRate2)
        Me.PanelIncom.Controls.Add(Me.LbIncRate2)
        Me.PanelIncom.Controls.Add(Me.Label12)
        Me.PanelIncom.Controls.Add(Me.LbIncRate1)
        Me.PanelIncom.Controls.Add(Me.lblNo)
        Me.PanelIncom.Controls.Add(Me.Label3)
        Me.PanelIncom.Controls.Add(Me.ComboRateSpo)
        Me.PanelIncom.Controls.Add(Me.lb65year)
        Me.PanelIncom.Controls.Add(Me.ComboIncom)
        Me.PanelIncom.Location = New System.Drawing.Point(3, 5)
        Me.PanelIncom.Margin = New System.Windows.Forms.Padding(3, 3, 3, 1)
        Me.PanelIncom.Name = "PanelIncom"
        Me.PanelIncom.Size = New System.Drawing.Size(890, 113)
        Me.PanelIncom.TabIndex = 0
        '
        'btnInsert
        '
        Me.btnInsert.Location = New System.Drawing.Point(776, 70)
        Me.btnInsert.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(98, 19)
        Me.btnInsert.TabIndex = 11
        Me.btnInsert.Text = "Insert Data"
        Me.btnInsert.UseVisualStyleBackColor = True
        Me.btnInsert.Visible = False
        '
        'ObjectID
        '
        Me.ObjectID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ObjectID.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ObjectID.Location = New System.Drawing.Point(795, 1)
        Me.ObjectID.Name = "ObjectID"
        Me.ObjectID.Size = New System.Drawing.Size(95, 12)
        Me.ObjectID.TabIndex = 9
        Me.ObjectID.Text = "Object ID : {0}"
        '
        'ComboRateInc
        '
        Me.ComboRateInc.DBFieldName = "IncRate"
        Me.ComboRateInc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRateInc.FormattingEnabled = True
        Me.ComboRateInc.InputChrSet = "0123456789."
        Me.ComboRateInc.InputNumOnly = True
        Me.ComboRateInc.ItemHeight = 13
        Me.ComboRateInc.Items.AddRange(New Object() {"   --", "  50", "100"})
        Me.ComboRateInc.LengthSize = 3
        Me.ComboRateInc.Location = New System.Drawing.Point(563, 20)
        Me.ComboRateInc.MaxLength = 3
        Me.ComboRateInc.MaxValueFix = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ComboRateInc.Name = "ComboRateInc"
        Me.ComboRateInc.Size = New System.Drawing.Size(46, 21)
        Me.ComboRateInc.TabIndex = 3
        Me.ComboRateInc.Tag = "Inc"
        '
        'txtIncomeInc
        '
        Me.txtIncomeInc.AutoCovtFormat = True
        Me.txtIncomeInc.AutoFocus = False
        Me.txtIncomeInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtIncomeInc.BlockChr = "'"
        Me.txtIncomeInc.ClearOnDisable = False
        Me.txtIncomeInc.CustomInputCharSet = ""
        Me.txtIncomeInc.DBFieldName = "IncIncome"
        Me.txtIncomeInc.ErrorCode = Nothing
        Me.txtIncomeInc.InfoText = Nothing
        Me.txtIncomeInc.Limit = False
        Me.txtIncomeInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeInc.LimitMaxEcode = Nothing
        Me.txtIncomeInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeInc.LimitMinEcode = Nothing
        Me.txtIncomeInc.Location = New System.Drawing.Point(460, 48)
        Me.txtIncomeInc.MaxLength = 13
        Me.txtIncomeInc.Name = "txtIncomeInc"
        Me.txtIncomeInc.NegativeValueEnable = False
        Me.txtIncomeInc.NotifyCode = Nothing
        Me.txtIncomeInc.ReadOnly = True
        Me.txtIncomeInc.RemoveEnter = True
        Me.txtIncomeInc.Size = New System.Drawing.Size(100, 20)
        Me.txtIncomeInc.TabIndex = 5
        Me.txtIncomeInc.TagID = Nothing
        Me.txtIncomeInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt65Spo
        '
        Me.txt65Spo.AutoCovtFormat = True
        Me.txt65Spo.AutoFocus = False
        Me.txt65Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txt65Spo.BlockChr = "'"
        Me.txt65Spo.ClearOnDisable = False
        Me.txt65Spo.CustomInputCharSet = ""
        Me.txt65Spo.DBFieldName = "Spo65"
        Me.txt65Spo.ErrorCode = Nothing
        Me.txt65Spo.InfoText = Nothing
        Me.txt65Spo.Limit = False
        Me.txt65Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt65Spo.LimitMaxEcode = Nothing
        Me.txt65Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt65Spo.LimitMinEcode = Nothing
        Me.txt65Spo.Location = New System.Drawing.Point(670, 70)
        Me.txt65Spo.MaxLength = 13
        Me.txt65Spo.Name = "txt65Spo"
        Me.txt65Spo.NegativeValueEnable = False
        Me.txt65Spo.NotifyCode = Nothing
        Me.txt65Spo.ReadOnly = True
        Me.txt65Spo.RemoveEnter = True
        Me.txt65Spo.Size = New System.Drawing.Size(100, 20)
        Me.txt65Spo.TabIndex = 6
        Me.txt65Spo.Tag = "65"
        Me.txt65Spo.TagID = Nothing
        Me.txt65Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWth
        '
        Me.txtWth.AutoCovtFormat = True
        Me.txtWth.AutoFocus = False
        Me.txtWth.BlockChr = "'"
        Me.txtWth.ClearOnDisable = False
        Me.txtWth.CustomInputCharSet = ""
        Me.txtWth.DBFieldName = "TotWth"
        Me.txtWth.ErrorCode = ""
        Me.txtWth.InfoText = Nothing
        Me.txtWth.Limit = False
        Me.txtWth.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWth.LimitMaxEcode = Nothing
        Me.txtWth.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWth.LimitMinEcode = Nothing
        Me.txtWth.Location = New System.Drawing.Point(281, 48)
        Me.txtWth.MaxLength = 13
        Me.txtWth.Name = "txtWth"
        Me.txtWth.NegativeValueEnable = False
        Me.txtWth.NotifyCode = Nothing
        Me.txtWth.ReadOnly = True
        Me.txtWth.RemoveEnter = True
        Me.txtWth.Size = New System.Drawing.Size(100, 20)
        Me.txtWth.TabIndex = 2
        Me.txtWth.TagID = Nothing
        Me.txtWth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIncome
        '
        Me.txtIncome.AutoCovtFormat = True
        Me.txtIncome.AutoFocus = False
        Me.txtIncome.BlockChr = "'"
        Me.txtIncome.ClearOnDisable = False
        Me.txtIncome.CustomInputCharSet = ""
        Me.txtIncome.DBFieldName = "TotIncome"
        Me.txtIncome.ErrorCode = Nothing
        Me.txtIncome.InfoText = Nothing
        Me.txtIncome.Limit = False
        Me.txtIncome.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncome.LimitMaxEcode = Nothing
        Me.txtIncome.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncome.LimitMinEcode = Nothing
        Me.txtIncome.Location = New System.Drawing.Point(281, 25)
        Me.txtIncome.MaxLength = 13
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.NegativeValueEnable = False
        Me.txtIncome.NotifyCode = Nothing
        Me.txtIncome.RemoveEnter = True
        Me.txtIncome.Size = New System.Drawing.Size(100, 20)
        Me.txtIncome.TabIndex = 1
        Me.txtIncome.TagID = Nothing
        Me.txtIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWthInc
        '
        Me.txtWthInc.AutoCovtFormat = True
        Me.txtWthInc.AutoFocus = False
        Me.txtWthInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtWthInc.BlockChr = "'"
        Me.txtWthInc.ClearOnDisable = False
        Me.txtWthInc.CustomInputCharSet = ""
        Me.txtWthInc.DBFieldName = "IncWth"
        Me.txtWthInc.ErrorCode = Nothing
        Me.txtWthInc.InfoText = Nothing
        Me.txtWthInc.Limit = False
        Me.txtWthInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthInc.LimitMaxEcode = Nothing
        Me.txtWthInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthInc.LimitMinEcode = Nothing
        Me.txtWthInc.Location = New System.Drawing.Point(564, 48)
        Me.txtWthInc.MaxLength = 13
        Me.txtWthInc.Name = "txtWthInc"
        Me.txtWthInc.NegativeValueEnable = False
        Me.txtWthInc.NotifyCode = Nothing
        Me.txtWthInc.ReadOnly = True
        Me.txtWthInc.RemoveEnter = True
        Me.txtWthInc.Size = New System.Drawing.Size(100, 20)
        Me.txtWthInc.TabIndex = 5
        Me.txtWthInc.TagID = Nothing
        Me.txtWthInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIncomeSpo
        '
        Me.txtIncomeSpo.AutoCovtFormat = True
        Me.txtIncomeSpo.AutoFocus = False
        Me.txtIncomeSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtIncomeSpo.BlockChr = "'"
        Me.txtIncomeSpo.ClearOnDisable = False
        Me.txtIncomeSpo.CustomInputCharSet = ""
        Me.txtIncomeSpo.DBFieldName = "SpoIncome"
        Me.txtIncomeSpo.ErrorCode = Nothing
        Me.txtIncomeSpo.InfoText = Nothing
        Me.txtIncomeSpo.Limit = False
        Me.txtIncomeSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeSpo.LimitMaxEcode = Nothing
        Me.txtIncomeSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeSpo.LimitMinEcode = Nothing
        Me.txtIncomeSpo.Location = New System.Drawing.Point(670, 48)
        Me.txtIncomeSpo.MaxLength = 13
        Me.txtIncomeSpo.Name = "txtIncomeSpo"
        Me.txtIncomeSpo.NegativeValueEnable = False
        Me.txtIncomeSpo.NotifyCode = Nothing
        Me.txtIncomeSpo.ReadOnly = True
        Me.txtIncomeSpo.RemoveEnter = True
        Me.txtIncomeSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtIncomeSpo.TabIndex = 5
        Me.txtIncomeSpo.TagID = Nothing
        Me.txtIncomeSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWthSpo
        '
        Me.txtWthSpo.AutoCovtFormat = True
        Me.txtWthSpo.AutoFocus = False
        Me.txtWthSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtWthSpo.BlockChr = "'"
        Me.txtWthSpo.ClearOnDisable = False
        Me.txtWthSpo.CustomInputCharSet = ""
        Me.txtWthSpo.DBFieldName = "SpoWth"
        Me.txtWthSpo.ErrorCode = Nothing
        Me.txtWthSpo.InfoText = Nothing
        Me.txtWthSpo.Limit = False
        Me.txtWthSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthSpo.LimitMaxEcode = Nothing
        Me.txtWthSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthSpo.LimitMinEcode = Nothing
        Me.txtWthSpo.Location = New System.Drawing.Point(774, 48)
        Me.txtWthSpo.MaxLength = 13
        Me.txtWthSpo.Name = "txtWthSpo"
        Me.txtWthSpo.NegativeValueEnable = False
        Me.txtWthSpo.NotifyCode = Nothing
        Me.txtWthSpo.ReadOnly = True
        Me.txtWthSpo.RemoveEnter = True
        Me.txtWthSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtWthSpo.TabIndex = 7
        Me.txtWthSpo.TagID = Nothing
        Me.txtWthSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSpo
        '
        Me.txtTotalSpo.AutoCovtFormat = True
        Me.txtTotalSpo.AutoFocus = False
        Me.txtTotalSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalSpo.BlockChr = "'"
        Me.txtTotalSpo.ClearOnDisable = False
        Me.txtTotalSpo.CustomInputCharSet = ""
        Me.txtTotalSpo.DBFieldName = "SpoTot"
        Me.txtTotalSpo.ErrorCode = Nothing
        Me.txtTotalSpo.ForeColor = System.Drawing.Color.Black
        Me.txtTotalSpo.InfoText = Nothing
        Me.txtTotalSpo.Limit = False
        Me.txtTotalSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalSpo.LimitMaxEcode = Nothing
        Me.txtTotalSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalSpo.LimitMinEcode = Nothing
        Me.txtTotalSpo.Location = New System.Drawing.Point(670, 92)
        Me.txtTotalSpo.MaxLength = 13
        Me.txtTotalSpo.Name = "txtTotalSpo"
        Me.txtTotalSpo.NegativeValueEnable = False
        Me.txtTotalSpo.NotifyCode = Nothing
        Me.txtTotalSpo.ReadOnly = True
        Me.txtTotalSpo.RemoveEnter = True
        Me.txtTotalSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalSpo.TabIndex = 8
        Me.txtTotalSpo.Tag = "999"
        Me.txtTotalSpo.TagID = Nothing
        Me.txtTotalSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalInc
        '
        Me.txtTotalInc.AutoCovtFormat = True
        Me.txtTotalInc.AutoFocus = False
        Me.txtTotalInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalInc.BlockChr = "'"
        Me.txtTotalInc.ClearOnDisable = False
        Me.txtTotalInc.CustomInputCharSet = ""
        Me.txtTotalInc.DBFieldName = "IncTot"
        Me.txtTotalInc.ErrorCode = Nothing
        Me.txtTotalInc.ForeColor = System.Drawing.Color.Black
        Me.txtTotalInc.InfoText = Nothing
        Me.txtTotalInc.Limit = False
        Me.txtTotalInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalInc.LimitMaxEcode = Nothing
        Me.txtTotalInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalInc.LimitMinEcode = Nothing
        Me.txtTotalInc.Location = New System.Drawing.Point(460, 92)
        Me.txtTotalInc.MaxLength = 13
        Me.txtTotalInc.Name = "txtTotalInc"
        Me.txtTotalInc.NegativeValueEnable = False
        Me.txtTotalInc.NotifyCode = Nothing
        Me.txtTotalInc.ReadOnly = True
        Me.txtTotalInc.RemoveEnter = True
        Me.txtTotalInc.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalInc.TabIndex = 7
        Me.txtTotalInc.Tag = "999"
        Me.txtTotalInc.TagID = ""
        Me.txtTotalInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt65Inc
        '
        Me.txt65Inc.AutoCovtFormat = True
        Me.txt65Inc.AutoFocus = False
        Me.txt65Inc.BackColor = System.Drawing.Color.Gainsboro
        Me.txt65Inc.BlockChr = "'"
        Me.txt65Inc.ClearOnDisable = False
        Me.txt65Inc.CustomInputCharSet = ""
        Me.txt65Inc.DBFieldName = "Inc65"
        Me.txt65Inc.ErrorCode = Nothing
        Me.txt65Inc.InfoText = Nothing
        Me.txt65Inc.Limit = False
        Me.txt65Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt65Inc.LimitMaxEcode = Nothing
        Me.txt65Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt65Inc.LimitMinEcode = Nothing
        Me.txt65Inc.Location = New System.Drawing.Point(460, 70)
        Me.txt65Inc.MaxLength = 13
        Me.txt65Inc.Name = "txt65Inc"
        Me.txt65Inc.NegativeValueEnable = False
        Me.txt65Inc.NotifyCode = Nothing
        Me.txt65Inc.ReadOnly = True
        Me.txt65Inc.RemoveEnter = True
        Me.txt65Inc.Size = New System.Drawing.Size(100, 20)
        Me.txt65Inc.TabIndex = 5
        Me.txt65Inc.Tag = "65"
        Me.txt65Inc.TagID = Nothing
        Me.txt65Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(260, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Tag = "999"
        Me.Label2.Text = "เงินได้ที่นำไปคำนวณภาษี"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(204, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Tag = "999"
        Me.Label1.Text = "คงเหลือ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(158, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "ภาษีหัก ณ ที่จ่ายทั้งหมด"
        '
        'LbSpoRate1
        '
        Me.LbSpoRate1.AutoSize = True
        Me.LbSpoRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSpoRate1.Location = New System.Drawing.Point(667, 25)
        Me.LbSpoRate1.Name = "LbSpoRate1"
        Me.LbSpoRate1.Size = New System.Drawing.Size(100, 16)
        Me.LbSpoRate1.TabIndex = 4
        Me.LbSpoRate1.Text = "สัดส่วนเงินได้ร้อยละ"
        '
        'LbSpoRate2
        '
        Me.LbSpoRate2.AutoSize = True
        Me.LbSpoRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSpoRate2.Location = New System.Drawing.Point(822, 25)
        Me.LbSpoRate2.Name = "LbSpoRate2"
        Me.LbSpoRate2.Size = New System.Drawing.Size(20, 16)
        Me.LbSpoRate2.TabIndex = 4
        Me.LbSpoRate2.Text = "%"
        '
        'LbIncRate2
        '
        Me.LbIncRate2.AutoSize = True
        Me.LbIncRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbIncRate2.Location = New System.Drawing.Point(616, 25)
        Me.LbIncRate2.Name = "LbIncRate2"
        Me.LbIncRate2.Size = New System.Drawing.Size(20, 16)
        Me.LbIncRate2.TabIndex = 4
        Me.LbIncRate2.Text = "%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(561, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "100 %"
        '
        'LbIncRate1
        '
        Me.LbIncRate1.AutoSize = True
        Me.LbIncRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbIncRate1.Location = New System.Drawing.Point(457, 25)
        Me.LbIncRate1.Name = "LbIncRate1"
        Me.LbIncRate1.Size = New System.Drawing.Size(100, 16)
        Me.LbIncRate1.TabIndex = 4
        Me.LbIncRate1.Text = "สัดส่วนเงินได้ร้อยละ"
        '
        'lblNo
        '
        Me.lblNo.AutoSize = True
        Me.lblNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblNo.Location = New System.Drawing.Point(3, 2)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(76, 16)
        Me.lblNo.TabIndex = 4
        Me.lblNo.Text = "{0}. เงินได้จาก"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(173, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "จำนวนเงินได้ทั้งหมด"
        '
        'ComboRateSpo
        '
        Me.ComboRateSpo.DBFieldName = "SpoRate"
        Me.ComboRateSpo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRateSpo.FormattingEnabled = True
        Me.ComboRateSpo.InputChrSet = "0123456789."
        Me.ComboRateSpo.InputNumOnly = True
        Me.ComboRateSpo.ItemHeight = 13
        Me.ComboRateSpo.Items.AddRange(New Object() {"   --", "  50", "100"})
        Me.ComboRateSpo.LengthSize = 3
        Me.ComboRateSpo.Location = New System.Drawing.Point(773, 21)
        Me.ComboRateSpo.MaxLength = 3
        Me.ComboRateSpo.MaxValueFix = New Decimal(New Integer() {100, 0, 0, 0})
        Me.ComboRateSpo.Name = "ComboRateSpo"
        Me.ComboRateSpo.Size = New System.Drawing.Size(43, 21)
        Me.ComboRateSpo.TabIndex = 4
        Me.ComboRateSpo.Tag = "Spo"
        '
        'lb65year
        '
        Me.lb65year.AutoSize = True
        Me.lb65year.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lb65year.Location = New System.Drawing.Point(111, 71)
        Me.lb65year.Name = "lb65year"
        Me.lb65year.Size = New System.Drawing.Size(270, 16)
        Me.lb65year.TabIndex = 4
        Me.lb65year.Text = "หักเงินที่ได้รับการยกเว้นกรณีเป็นผู้สูงอายุตั้งแต่ 65 ปีขึ้นไป"
        '
        'ComboIncom
        '
        Me.ComboIncom.DBFieldName = ""
        Me.ComboIncom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboIncom.FormattingEnabled = True
        Me.ComboIncom.InputChrSet = "0123456789."
        Me.ComboIncom.InputNumOnly = False
        Me.ComboIncom.LengthSize = 3
        Me.ComboIncom.Location = New System.Drawing.Point(70, 0)
        Me.ComboIncom.MaxValueFix = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ComboIncom.Name = "ComboIncom"
        Me.ComboIncom.Size = New System.Drawing.Size(487, 21)
        Me.ComboIncom.TabIndex = 0
        '
        'LayoutPanel
        '
        Me.LayoutPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.LayoutPanel.Controls.Add(Me.PanelIncom)
        Me.LayoutPanel.Controls.Add(Me.Panel_Exprate)
        Me.LayoutPanel.Controls.Add(Me.PanelNid)
        Me.LayoutPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.LayoutPanel.Size = New System.Drawing.Size(895, 192)
        Me.LayoutPanel.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(894, 2)
        Me.Label7.TabIndex = 14
        '
        'Panel_Exprate
        '
        Me.Panel_Exprate.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Exprate.Controls.Add(Me.ChkBoxIndc2)
        Me.Panel_Exprate.Controls.Add(Me.ChkBoxIndc1)
        Me.Panel_Exprate.Controls.Add(Me.Label9)
        Me.Panel_Exprate.Controls.Add(Me.Label4)
        Me.Panel_Exprate.Controls.Add(Me.txtExpSpo)
        Me.Panel_Exprate.Controls.Add(Me.txtNetSpo)
        Me.Panel_Exprate.Controls.Add(Me.txtExprate)
        Me.Panel_Exprate.Controls.Add(Me.txtNetInc)
        Me.Panel_Exprate.Controls.Add(Me.txtExp)
        Me.Panel_Exprate.Controls.Add(Me.txtExpInc)
        Me.Panel_Exprate.Location = New System.Drawing.Point(3, 120)
        Me.Panel_Exprate.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.Panel_Exprate.Name = "Panel_Exprate"
        Me.Panel_Exprate.Size = New System.Drawing.Size(890, 44)
        Me.Panel_Exprate.TabIndex = 2
        '
        'ChkBoxIndc2
        '
        Me.ChkBoxIndc2.AutoSize = True
        Me.ChkBoxIndc2.AutoUnCheckOnDis = True
        Me.ChkBoxIndc2.CodeID = Nothing
        Me.ChkBoxIndc2.DBFieldName = "ExpChkTru"
        Me.ChkBoxIndc2.ECodeMax = Nothing
        Me.ChkBoxIndc2.ECodeMin = Nothing
        Me.ChkBoxIndc2.LimitMax = 0R
        Me.ChkBoxIndc2.LimitMin = 0R
        Me.ChkBoxIndc2.Location = New System.Drawing.Point(232, 2)
        Me.ChkBoxIndc2.Name = "ChkBoxIndc2"
        Me.ChkBoxIndc2.Size = New System.Drawing.Size(43, 17)
        Me.ChkBoxIndc2.TabIndex = 12
        Me.ChkBoxIndc2.TagDbl = 0R
        Me.ChkBoxIndc2.TagStr = Nothing
        Me.ChkBoxIndc2.TagStrII = Nothing
        Me.ChkBoxIndc2.Text = "จริง"
        Me.ChkBoxIndc2.TipStr = Nothing
        Me.ChkBoxIndc2.UseVisualStyleBackColor = True
        '
        'ChkBoxIndc1
        '
        Me.ChkBoxIndc1.AutoSize = True
        Me.ChkBoxIndc1.AutoUnCheckOnDis = True
        Me.ChkBoxIndc1.CodeID = Nothing
        Me.ChkBoxIndc1.DBFieldName = "ExpChkPer"
        Me.ChkBoxIndc1.ECodeMax = Nothing
        Me.ChkBoxIndc1.ECodeMin = Nothing
        Me.ChkBoxIndc1.LimitMax = 0R
        Me.ChkBoxIndc1.LimitMin = 0R
        Me.ChkBoxIndc1.Location = New System.Drawing.Point(125, 2)
        Me.ChkBoxIndc1.Name = "ChkBoxIndc1"
        Me.ChkBoxIndc1.Size = New System.Drawing.Size(56, 17)
        Me.ChkBoxIndc1.TabIndex = 12
        Me.ChkBoxIndc1.TagDbl = 0R
        Me.ChkBoxIndc1.TagStr = Nothing
        Me.ChkBoxIndc1.TagStrII = Nothing
        Me.ChkBoxIndc1.Text = "ร้อยละ"
        Me.ChkBoxIndc1.TipStr = Nothing
        Me.ChkBoxIndc1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(337, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "คงเหลือ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "หักค่าใช้จ่าย"
        '
        'txtExpSpo
        '
        Me.txtExpSpo.AutoCovtFormat = True
        Me.txtExpSpo.AutoFocus = False
        Me.txtExpSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpSpo.BlockChr = "'"
        Me.txtExpSpo.ClearOnDisable = False
        Me.txtExpSpo.CustomInputCharSet = ""
        Me.txtExpSpo.DBFieldName = "SpoExp"
        Me.txtExpSpo.ErrorCode = Nothing
        Me.txtExpSpo.InfoText = Nothing
        Me.txtExpSpo.Limit = False
        Me.txtExpSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpSpo.LimitMaxEcode = Nothing
        Me.txtExpSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpSpo.LimitMinEcode = Nothing
        Me.txtExpSpo.Location = New System.Drawing.Point(670, 0)
        Me.txtExpSpo.MaxLength = 13
        Me.txtExpSpo.Name = "txtExpSpo"
        Me.txtExpSpo.NegativeValueEnable = False
        Me.txtExpSpo.NotifyCode = Nothing
        Me.txtExpSpo.ReadOnly = True
        Me.txtExpSpo.RemoveEnter = True
        Me.txtExpSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtExpSpo.TabIndex = 15
        Me.txtExpSpo.TagID = Nothing
        Me.txtExpSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetSpo
        '
        Me.txtNetSpo.AutoCovtFormat = True
        Me.txtNetSpo.AutoFocus = False
        Me.txtNetSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNetSpo.BlockChr = "'"
        Me.txtNetSpo.ClearOnDisable = False
        Me.txtNetSpo.CustomInputCharSet = ""
        Me.txtNetSpo.DBFieldName = "SpoNet"
        Me.txtNetSpo.ErrorCode = Nothing
        Me.txtNetSpo.InfoText = Nothing
        Me.txtNetSpo.Limit = False
        Me.txtNetSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSpo.LimitMaxEcode = Nothing
        Me.txtNetSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSpo.LimitMinEcode = Nothing
        Me.txtNetSpo.Location = New System.Drawing.Point(670, 23)
        Me.txtNetSpo.MaxLength = 13
        Me.txtNetSpo.Name = "txtNetSpo"
        Me.txtNetSpo.NegativeValueEnable = False
        Me.txtNetSpo.NotifyCode = Nothing
        Me.txtNetSpo.ReadOnly = True
        Me.txtNetSpo.RemoveEnter = True
        Me.txtNetSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtNetSpo.TabIndex = 17
        Me.txtNetSpo.TagID = Nothing
        Me.txtNetSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExprate
        '
        Me.txtExprate.AutoFocus = False
        Me.txtExprate.BlockChr = "'"
        Me.txtExprate.ClearOnDisable = False
        Me.txtExprate.CustomInputCharSet = ""
        Me.txtExprate.DBFieldName = "ExpRate"
        Me.txtExprate.ErrorCode = Nothing
        Me.txtExprate.InfoText = Nothing
        Me.txtExprate.Limit = False
        Me.txtExprate.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExprate.LimitMaxEcode = Nothing
        Me.txtExprate.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExprate.LimitMinEcode = Nothing
        Me.txtExprate.Location = New System.Drawing.Point(187, 0)
        Me.txtExprate.MaxLength = 2
        Me.txtExprate.Name = "txtExprate"
        Me.txtExprate.NotifyCode = Nothing
        Me.txtExprate.ReadOnly = True
        Me.txtExprate.RemoveEnter = True
        Me.txtExprate.Size = New System.Drawing.Size(32, 20)
        Me.txtExprate.TabIndex = 12
        Me.txtExprate.TagID = Nothing
        Me.txtExprate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtExprate.ValueNotZero = False
        '
        'txtNetInc
        '
        Me.txtNetInc.AutoCovtFormat = True
        Me.txtNetInc.AutoFocus = False
        Me.txtNetInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNetInc.BlockChr = "'"
        Me.txtNetInc.ClearOnDisable = False
        Me.txtNetInc.CustomInputCharSet = ""
        Me.txtNetInc.DBFieldName = "IncNet"
        Me.txtNetInc.ErrorCode = Nothing
        Me.txtNetInc.InfoText = Nothing
        Me.txtNetInc.Limit = False
        Me.txtNetInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetInc.LimitMaxEcode = Nothing
        Me.txtNetInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetInc.LimitMinEcode = Nothing
        Me.txtNetInc.Location = New System.Drawing.Point(460, 23)
        Me.txtNetInc.MaxLength = 13
        Me.txtNetInc.Name = "txtNetInc"
        Me.txtNetInc.NegativeValueEnable = False
        Me.txtNetInc.NotifyCode = Nothing
        Me.txtNetInc.ReadOnly = True
        Me.txtNetInc.RemoveEnter = True
        Me.txtNetInc.Size = New System.Drawing.Size(100, 20)
        Me.txtNetInc.TabIndex = 16
        Me.txtNetInc.TagID = Nothing
        Me.txtNetInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp
        '
        Me.txtExp.AutoCovtFormat = True
        Me.txtExp.AutoFocus = False
        Me.txtExp.BlockChr = "'"
        Me.txtExp.ClearOnDisable = False
        Me.txtExp.CustomInputCharSet = ""
        Me.txtExp.DBFieldName = "ExpTrue"
        Me.txtExp.ErrorCode = Nothing
        Me.txtExp.InfoText = Nothing
        Me.txtExp.Limit = False
        Me.txtExp.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp.LimitMaxEcode = Nothing
        Me.txtExp.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp.LimitMinEcode = Nothing
        Me.txtExp.Location = New System.Drawing.Point(281, 0)
        Me.txtExp.MaxLength = 13
        Me.txtExp.Name = "txtExp"
        Me.txtExp.NegativeValueEnable = False
        Me.txtExp.NotifyCode = Nothing
        Me.txtExp.RemoveEnter = True
        Me.txtExp.Size = New System.Drawing.Size(100, 20)
        Me.txtExp.TabIndex = 13
        Me.txtExp.TagID = Nothing
        Me.txtExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpInc
        '
        Me.txtExpInc.AutoCovtFormat = True
        Me.txtExpInc.AutoFocus = False
        Me.txtExpInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpInc.BlockChr = "'"
        Me.txtExpInc.ClearOnDisable = False
        Me.txtExpInc.CustomInputCharSet = ""
        Me.txtExpInc.DBFieldName = "IncExp"
        Me.txtExpInc.ErrorCode = Nothing
        Me.txtExpInc.InfoText = Nothing
        Me.txtExpInc.Limit = False
        Me.txtExpInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpInc.LimitMaxEcode = Nothing
        Me.txtExpInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpInc.LimitMinEcode = Nothing
        Me.txtExpInc.Location = New System.Drawing.Point(460, 0)
        Me.txtExpInc.MaxLength = 13
        Me.txtExpInc.Name = "txtExpInc"
        Me.txtExpInc.NegativeValueEnable = False
        Me.txtExpInc.NotifyCode = Nothing
        Me.txtExpInc.ReadOnly = True
        Me.txtExpInc.RemoveEnter = True
        Me.txtExpInc.Size = New System.Drawing.Size(100, 20)
        Me.txtExpInc.TabIndex = 14
        Me.txtExpInc.TagID = Nothing
        Me.txtExpInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelNid
        '
        Me.PanelNid.BackColor = System.Drawing.Color.Transparent
        Me.PanelNid.Controls.Add(Me.txtNidSpo)
        Me.PanelNid.Controls.Add(Me.txtNidInc)
        Me.PanelNid.Controls.Add(Me.btnRemove)
        Me.PanelNid.Controls.Add(Me.Label5)
        Me.PanelNid.Location = New System.Drawing.Point(3, 166)
        Me.PanelNid.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.PanelNid.Name = "PanelNid"
        Me.PanelNid.Size = New System.Drawing.Size(890, 22)
        Me.PanelNid.TabIndex = 3
        '
        'txtNidSpo
        '
        Me.txtNidSpo.AutoFocus = False
        Me.txtNidSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNidSpo.BlockChr = "'"
        Me.txtNidSpo.ClearOnDisable = False
        Me.txtNidSpo.CustomInputCharSet = ""
        Me.txtNidSpo.DBFieldName = "SpoNid"
        Me.txtNidSpo.ErrorCode = Nothing
        Me.txtNidSpo.InfoText = Nothing
        Me.txtNidSpo.Limit = False
        Me.txtNidSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNidSpo.LimitMaxEcode = Nothing
        Me.txtNidSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNidSpo.LimitMinEcode = Nothing
        Me.txtNidSpo.Location = New System.Drawing.Point(670, 0)
        Me.txtNidSpo.MaxLength = 13
        Me.txtNidSpo.Name = "txtNidSpo"
        Me.txtNidSpo.NotifyCode = Nothing
        Me.txtNidSpo.ReadOnly = True
        Me.txtNidSpo.RemoveEnter = True
        Me.txtNidSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtNidSpo.TabIndex = 19
        Me.txtNidSpo.TagID = Nothing
        Me.txtNidSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNidSpo.ValueNotZero = False
        '
        'txtNidInc
        '
        Me.txtNidInc.AutoFocus = False
        Me.txtNidInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNidInc.BlockChr = "'"
        Me.txtNidInc.ClearOnDisable = False
        Me.txtNidInc.CustomInputCharSet = ""
        Me.txtNidInc.DBFieldName = "IncNid"
        Me.txtNidInc.ErrorCode = Nothing
        Me.txtNidInc.InfoText = Nothing
        Me.txtNidInc.Limit = False
        Me.txtNidInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNidInc.LimitMaxEcode = Nothing
        Me.txtNidInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNidInc.LimitMinEcode = Nothing
        Me.txtNidInc.Location = New System.Drawing.Point(460, 0)
        Me.txtNidInc.MaxLength = 13
        Me.txtNidInc.Name = "txtNidInc"
        Me.txtNidInc.NotifyCode = Nothing
        Me.txtNidInc.ReadOnly = True
        Me.txtNidInc.RemoveEnter = True
        Me.txtNidInc.Size = New System.Drawing.Size(100, 20)
        Me.txtNidInc.TabIndex = 18
        Me.txtNidInc.TagID = Nothing
        Me.txtNidInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNidInc.ValueNotZero = False
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.BackgroundImage = CType(resources.GetObject("btnRemove.BackgroundImage"), System.Drawing.Image)
        Me.btnRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRemove.DisableOnClick = False
        Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRemove.Location = New System.Drawing.Point(779, -1)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(107, 23)
        Me.btnRemove.TabIndex = 6
        Me.btnRemove.Text = " ลบรายการเงินได้"
        Me.btnRemove.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(178, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(203, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "เลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้"
        '
        'TimerRate1
        '
        Me.TimerRate1.Interval = 1000
        '
        'TimerRate2
        '
        Me.TimerRate2.Interval = 1000
        '
        'TimerExp
        '
        Me.TimerExp.Interval = 500
        '
        'TimerIncome
        '
        Me.TimerIncome.Interval = 500
        '
        'TimerWth
        '
        Me.TimerWth.Interval = 500
        '
        'iControl1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.LayoutPanel)
        Me.Name = "iControl1"
        Me.Size = New System.Drawing.Size(915, 283)
        Me.PanelIncom.ResumeLayout(False)
        Me.PanelIncom.PerformLayout()
        Me.LayoutPanel.ResumeLayout(False)
        Me.Panel_Exprate.ResumeLayout(False)
        Me.Panel_Exprate.PerformLayout()
        Me.PanelNid.ResumeLayout(False)
        Me.PanelNid.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
