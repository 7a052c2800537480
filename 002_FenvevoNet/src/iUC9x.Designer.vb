<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iUC9x
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(iUC9x))
        Me.lbM = New System.Windows.Forms.Label()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.ObjectID = New System.Windows.Forms.Label()
        Me.ComboRateInc = New Material.Design.iComboBox()
        Me.txtIncomeInc = New Material.Design.iTextCurrency()
        Me.txtExp = New Material.Design.iTextCurrency()
        Me.txtIncome = New Material.Design.iTextCurrency()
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtExpInc = New Material.Design.iTextCurrency()
        Me.txtTaxInc = New Material.Design.iTextCurrency()
        Me.txtWthInc = New Material.Design.iTextCurrency()
        Me.txtNetInc = New Material.Design.iTextCurrency()
        Me.txtYearInc = New Material.Design.iTextNumber()
        Me.txtWth = New Material.Design.iTextCurrency()
        Me.txt65Spo = New Material.Design.iTextCurrency()
        Me.txtTotalISpo = New Material.Design.iTextCurrency()
        Me.txtExpSpo = New Material.Design.iTextCurrency()
        Me.txtTaxSpo = New Material.Design.iTextCurrency()
        Me.txtWthSpo = New Material.Design.iTextCurrency()
        Me.txtNetSpo = New Material.Design.iTextCurrency()
        Me.txtIncomeSpo = New Material.Design.iTextCurrency()
        Me.txtYearSpo = New Material.Design.iTextNumber()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnRemove = New Material.Design.iButton()
        Me.btnValidate = New System.Windows.Forms.Button()
        Me.txtIncomeCode = New Material.Design.iTextCurrency()
        Me.SuspendLayout()
        '
        'lbM
        '
        Me.lbM.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lbM.Location = New System.Drawing.Point(895, 195)
        Me.lbM.Name = "lbM"
        Me.lbM.Size = New System.Drawing.Size(28, 14)
        Me.lbM.TabIndex = 0
        '
        'btnInsert
        '
        Me.btnInsert.Location = New System.Drawing.Point(789, 156)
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
        Me.ObjectID.Location = New System.Drawing.Point(3, 32)
        Me.ObjectID.Name = "ObjectID"
        Me.ObjectID.Size = New System.Drawing.Size(95, 12)
        Me.ObjectID.TabIndex = 9
        Me.ObjectID.Text = "Object ID : {0}"
        '
        'ComboRateInc
        '
        Me.ComboRateInc.DBFieldName = "f409_RateInc"
        Me.ComboRateInc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRateInc.FormattingEnabled = True
        Me.ComboRateInc.InputChrSet = "0123456789."
        Me.ComboRateInc.InputNumOnly = False
        Me.ComboRateInc.ItemHeight = 13
        Me.ComboRateInc.Items.AddRange(New Object() {"   --", "100"})
        Me.ComboRateInc.LengthSize = 3
        Me.ComboRateInc.Location = New System.Drawing.Point(594, 19)
        Me.ComboRateInc.MaxLength = 3
        Me.ComboRateInc.MaxValueFix = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ComboRateInc.Name = "ComboRateInc"
        Me.ComboRateInc.Size = New System.Drawing.Size(46, 21)
        Me.ComboRateInc.TabIndex = 3
        Me.ComboRateInc.Tag = "ComInc"
        '
        'txtIncomeInc
        '
        Me.txtIncomeInc.AutoCovtFormat = True
        Me.txtIncomeInc.AutoFocus = False
        Me.txtIncomeInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtIncomeInc.BlockChr = "'"
        Me.txtIncomeInc.ClearOnDisable = False
        Me.txtIncomeInc.CustomInputCharSet = ""
        Me.txtIncomeInc.DBFieldName = "f409_Inc"
        Me.txtIncomeInc.ErrorCode = Nothing
        Me.txtIncomeInc.InfoText = Nothing
        Me.txtIncomeInc.Limit = False
        Me.txtIncomeInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeInc.LimitMaxEcode = Nothing
        Me.txtIncomeInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeInc.LimitMinEcode = Nothing
        Me.txtIncomeInc.Location = New System.Drawing.Point(477, 42)
        Me.txtIncomeInc.MaxLength = 13
        Me.txtIncomeInc.Name = "txtIncomeInc"
        Me.txtIncomeInc.NegativeValueEnable = False
        Me.txtIncomeInc.NotifyCode = Nothing
        Me.txtIncomeInc.ReadOnly = True
        Me.txtIncomeInc.RemoveEnter = True
        Me.txtIncomeInc.Size = New System.Drawing.Size(100, 20)
        Me.txtIncomeInc.TabIndex = 2
        Me.txtIncomeInc.Tag = "Inc"
        Me.txtIncomeInc.TagID = "Incm"
        Me.txtIncomeInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp
        '
        Me.txtExp.AutoCovtFormat = True
        Me.txtExp.AutoFocus = False
        Me.txtExp.BlockChr = "'"
        Me.txtExp.ClearOnDisable = False
        Me.txtExp.CustomInputCharSet = ""
        Me.txtExp.DBFieldName = "f409_BfExp"
        Me.txtExp.ErrorCode = ""
        Me.txtExp.InfoText = Nothing
        Me.txtExp.Limit = False
        Me.txtExp.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp.LimitMaxEcode = Nothing
        Me.txtExp.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp.LimitMinEcode = Nothing
        Me.txtExp.Location = New System.Drawing.Point(355, 110)
        Me.txtExp.MaxLength = 13
        Me.txtExp.Name = "txtExp"
        Me.txtExp.NegativeValueEnable = False
        Me.txtExp.NotifyCode = Nothing
        Me.txtExp.RemoveEnter = True
        Me.txtExp.Size = New System.Drawing.Size(100, 20)
        Me.txtExp.TabIndex = 8
        Me.txtExp.Tag = "ExpTot"
        Me.txtExp.TagID = Nothing
        Me.txtExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIncome
        '
        Me.txtIncome.AutoCovtFormat = True
        Me.txtIncome.AutoFocus = False
        Me.txtIncome.BlockChr = "'"
        Me.txtIncome.ClearOnDisable = False
        Me.txtIncome.CustomInputCharSet = ""
        Me.txtIncome.DBFieldName = "f409_BfInc"
        Me.txtIncome.ErrorCode = "E0078"
        Me.txtIncome.InfoText = Nothing
        Me.txtIncome.Limit = False
        Me.txtIncome.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncome.LimitMaxEcode = Nothing
        Me.txtIncome.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncome.LimitMinEcode = Nothing
        Me.txtIncome.Location = New System.Drawing.Point(355, 42)
        Me.txtIncome.MaxLength = 13
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.NegativeValueEnable = False
        Me.txtIncome.NotifyCode = Nothing
        Me.txtIncome.RemoveEnter = True
        Me.txtIncome.Size = New System.Drawing.Size(100, 20)
        Me.txtIncome.TabIndex = 1
        Me.txtIncome.Tag = "Income"
        Me.txtIncome.TagID = Nothing
        Me.txtIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalInc
        '
        Me.txtTotalInc.AutoCovtFormat = True
        Me.txtTotalInc.AutoFocus = False
        Me.txtTotalInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalInc.BlockChr = "'"
        Me.txtTotalInc.ClearOnDisable = False
        Me.txtTotalInc.CustomInputCharSet = ""
        Me.txtTotalInc.DBFieldName = "f409_Tot"
        Me.txtTotalInc.ErrorCode = Nothing
        Me.txtTotalInc.ForeColor = System.Drawing.Color.Black
        Me.txtTotalInc.InfoText = Nothing
        Me.txtTotalInc.Limit = False
        Me.txtTotalInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalInc.LimitMaxEcode = Nothing
        Me.txtTotalInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalInc.LimitMinEcode = Nothing
        Me.txtTotalInc.Location = New System.Drawing.Point(477, 88)
        Me.txtTotalInc.MaxLength = 13
        Me.txtTotalInc.Name = "txtTotalInc"
        Me.txtTotalInc.NegativeValueEnable = False
        Me.txtTotalInc.NotifyCode = Nothing
        Me.txtTotalInc.ReadOnly = True
        Me.txtTotalInc.RemoveEnter = True
        Me.txtTotalInc.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalInc.TabIndex = 6
        Me.txtTotalInc.Tag = "Inc"
        Me.txtTotalInc.TagID = "Tax"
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
        Me.txt65Inc.DBFieldName = "f409_65Amt"
        Me.txt65Inc.ErrorCode = Nothing
        Me.txt65Inc.InfoText = Nothing
        Me.txt65Inc.Limit = False
        Me.txt65Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt65Inc.LimitMaxEcode = Nothing
        Me.txt65Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt65Inc.LimitMinEcode = Nothing
        Me.txt65Inc.Location = New System.Drawing.Point(477, 65)
        Me.txt65Inc.MaxLength = 13
        Me.txt65Inc.Name = "txt65Inc"
        Me.txt65Inc.NegativeValueEnable = False
        Me.txt65Inc.NotifyCode = Nothing
        Me.txt65Inc.ReadOnly = True
        Me.txt65Inc.RemoveEnter = True
        Me.txt65Inc.Size = New System.Drawing.Size(100, 20)
        Me.txt65Inc.TabIndex = 4
        Me.txt65Inc.Tag = "Inc"
        Me.txt65Inc.TagID = "Incm"
        Me.txt65Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(161, 203)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ภาษีที่ชำระไว้เกิน (-) / ชำระเพิ่มเติม"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(161, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "คงเหลือ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(161, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "ภาษีหัก ณ ที่จ่ายทั้งหมด"
        '
        'LbSpoRate1
        '
        Me.LbSpoRate1.AutoSize = True
        Me.LbSpoRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSpoRate1.Location = New System.Drawing.Point(687, 20)
        Me.LbSpoRate1.Name = "LbSpoRate1"
        Me.LbSpoRate1.Size = New System.Drawing.Size(100, 16)
        Me.LbSpoRate1.TabIndex = 4
        Me.LbSpoRate1.Text = "สัดส่วนเงินได้ร้อยละ"
        '
        'LbSpoRate2
        '
        Me.LbSpoRate2.AutoSize = True
        Me.LbSpoRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSpoRate2.Location = New System.Drawing.Point(833, 20)
        Me.LbSpoRate2.Name = "LbSpoRate2"
        Me.LbSpoRate2.Size = New System.Drawing.Size(20, 16)
        Me.LbSpoRate2.TabIndex = 4
        Me.LbSpoRate2.Text = "%"
        '
        'LbIncRate2
        '
        Me.LbIncRate2.AutoSize = True
        Me.LbIncRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbIncRate2.Location = New System.Drawing.Point(640, 20)
        Me.LbIncRate2.Name = "LbIncRate2"
        Me.LbIncRate2.Size = New System.Drawing.Size(20, 16)
        Me.LbIncRate2.TabIndex = 4
        Me.LbIncRate2.Text = "%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(597, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "100%"
        '
        'LbIncRate1
        '
        Me.LbIncRate1.AutoSize = True
        Me.LbIncRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbIncRate1.Location = New System.Drawing.Point(495, 20)
        Me.LbIncRate1.Name = "LbIncRate1"
        Me.LbIncRate1.Size = New System.Drawing.Size(100, 16)
        Me.LbIncRate1.TabIndex = 4
        Me.LbIncRate1.Text = "สัดส่วนเงินได้ร้อยละ"
        '
        'lblNo
        '
        Me.lblNo.AutoSize = True
        Me.lblNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblNo.Location = New System.Drawing.Point(3, 7)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(187, 16)
        Me.lblNo.TabIndex = 4
        Me.lblNo.Text = "{0}. เงินได้จาก การขายอสังหาริมทรัพย์"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(161, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "จำนวนเงินได้ทั้งหมด"
        '
        'ComboRateSpo
        '
        Me.ComboRateSpo.DBFieldName = "f409_RateIncSpo"
        Me.ComboRateSpo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboRateSpo.FormattingEnabled = True
        Me.ComboRateSpo.InputChrSet = "0123456789."
        Me.ComboRateSpo.InputNumOnly = False
        Me.ComboRateSpo.ItemHeight = 13
        Me.ComboRateSpo.Items.AddRange(New Object() {"   --", "100"})
        Me.ComboRateSpo.LengthSize = 3
        Me.ComboRateSpo.Location = New System.Drawing.Point(790, 19)
        Me.ComboRateSpo.MaxLength = 3
        Me.ComboRateSpo.MaxValueFix = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ComboRateSpo.Name = "ComboRateSpo"
        Me.ComboRateSpo.Size = New System.Drawing.Size(43, 21)
        Me.ComboRateSpo.TabIndex = 4
        Me.ComboRateSpo.Tag = "ComSpo"
        '
        'lb65year
        '
        Me.lb65year.AutoSize = True
        Me.lb65year.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lb65year.Location = New System.Drawing.Point(161, 66)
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
        Me.ComboIncom.Location = New System.Drawing.Point(416, 7)
        Me.ComboIncom.MaxValueFix = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ComboIncom.Name = "ComboIncom"
        Me.ComboIncom.Size = New System.Drawing.Size(39, 21)
        Me.ComboIncom.TabIndex = 0
        Me.ComboIncom.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(1, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(894, 2)
        Me.Label7.TabIndex = 15
        '
        'txtExpInc
        '
        Me.txtExpInc.AutoCovtFormat = True
        Me.txtExpInc.AutoFocus = False
        Me.txtExpInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpInc.BlockChr = "'"
        Me.txtExpInc.ClearOnDisable = False
        Me.txtExpInc.CustomInputCharSet = ""
        Me.txtExpInc.DBFieldName = "f409_Exp"
        Me.txtExpInc.ErrorCode = Nothing
        Me.txtExpInc.ForeColor = System.Drawing.Color.Black
        Me.txtExpInc.InfoText = Nothing
        Me.txtExpInc.Limit = False
        Me.txtExpInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpInc.LimitMaxEcode = Nothing
        Me.txtExpInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpInc.LimitMinEcode = Nothing
        Me.txtExpInc.Location = New System.Drawing.Point(477, 110)
        Me.txtExpInc.MaxLength = 13
        Me.txtExpInc.Name = "txtExpInc"
        Me.txtExpInc.NegativeValueEnable = False
        Me.txtExpInc.NotifyCode = Nothing
        Me.txtExpInc.ReadOnly = True
        Me.txtExpInc.RemoveEnter = True
        Me.txtExpInc.Size = New System.Drawing.Size(100, 20)
        Me.txtExpInc.TabIndex = 9
        Me.txtExpInc.Tag = "Inc"
        Me.txtExpInc.TagID = "Tax"
        Me.txtExpInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxInc
        '
        Me.txtTaxInc.AutoCovtFormat = True
        Me.txtTaxInc.AutoFocus = False
        Me.txtTaxInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxInc.BlockChr = "'"
        Me.txtTaxInc.ClearOnDisable = False
        Me.txtTaxInc.CustomInputCharSet = ""
        Me.txtTaxInc.DBFieldName = "f409_Tax"
        Me.txtTaxInc.ErrorCode = Nothing
        Me.txtTaxInc.ForeColor = System.Drawing.Color.Black
        Me.txtTaxInc.InfoText = Nothing
        Me.txtTaxInc.Limit = False
        Me.txtTaxInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxInc.LimitMaxEcode = Nothing
        Me.txtTaxInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxInc.LimitMinEcode = Nothing
        Me.txtTaxInc.Location = New System.Drawing.Point(477, 156)
        Me.txtTaxInc.MaxLength = 13
        Me.txtTaxInc.Name = "txtTaxInc"
        Me.txtTaxInc.NegativeValueEnable = False
        Me.txtTaxInc.NotifyCode = Nothing
        Me.txtTaxInc.ReadOnly = True
        Me.txtTaxInc.RemoveEnter = True
        Me.txtTaxInc.Size = New System.Drawing.Size(100, 20)
        Me.txtTaxInc.TabIndex = 13
        Me.txtTaxInc.Tag = "Inc"
        Me.txtTaxInc.TagID = "Net"
        Me.txtTaxInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWthInc
        '
        Me.txtWthInc.AutoCovtFormat = True
        Me.txtWthInc.AutoFocus = False
        Me.txtWthInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWthInc.BlockChr = "'"
        Me.txtWthInc.ClearOnDisable = False
        Me.txtWthInc.CustomInputCharSet = ""
        Me.txtWthInc.DBFieldName = "f409_Wth"
        Me.txtWthInc.ErrorCode = Nothing
        Me.txtWthInc.ForeColor = System.Drawing.Color.Black
        Me.txtWthInc.InfoText = Nothing
        Me.txtWthInc.Limit = False
        Me.txtWthInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthInc.LimitMaxEcode = Nothing
        Me.txtWthInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthInc.LimitMinEcode = Nothing
        Me.txtWthInc.Location = New System.Drawing.Point(477, 179)
        Me.txtWthInc.MaxLength = 13
        Me.txtWthInc.Name = "txtWthInc"
        Me.txtWthInc.NegativeValueEnable = False
        Me.txtWthInc.NotifyCode = Nothing
        Me.txtWthInc.ReadOnly = True
        Me.txtWthInc.RemoveEnter = True
        Me.txtWthInc.Size = New System.Drawing.Size(100, 20)
        Me.txtWthInc.TabIndex = 16
        Me.txtWthInc.Tag = "Inc"
        Me.txtWthInc.TagID = "Net"
        Me.txtWthInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetInc
        '
        Me.txtNetInc.AutoCovtFormat = False
        Me.txtNetInc.AutoFocus = False
        Me.txtNetInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNetInc.BlockChr = "'"
        Me.txtNetInc.ClearOnDisable = False
        Me.txtNetInc.CustomInputCharSet = ""
        Me.txtNetInc.DBFieldName = "f409_NetTax"
        Me.txtNetInc.ErrorCode = Nothing
        Me.txtNetInc.ForeColor = System.Drawing.Color.Black
        Me.txtNetInc.InfoText = Nothing
        Me.txtNetInc.Limit = False
        Me.txtNetInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetInc.LimitMaxEcode = Nothing
        Me.txtNetInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetInc.LimitMinEcode = Nothing
        Me.txtNetInc.Location = New System.Drawing.Point(477, 202)
        Me.txtNetInc.MaxLength = 13
        Me.txtNetInc.Name = "txtNetInc"
        Me.txtNetInc.NegativeValueEnable = False
        Me.txtNetInc.NotifyCode = Nothing
        Me.txtNetInc.ReadOnly = True
        Me.txtNetInc.RemoveEnter = True
        Me.txtNetInc.Size = New System.Drawing.Size(100, 20)
        Me.txtNetInc.TabIndex = 18
        Me.txtNetInc.Tag = "Inc"
        Me.txtNetInc.TagID = "Final"
        Me.txtNetInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYearInc
        '
        Me.txtYearInc.AutoFocus = False
        Me.txtYearInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtYearInc.BlockChr = "'"
        Me.txtYearInc.ClearOnDisable = False
        Me.txtYearInc.CustomInputCharSet = ""
        Me.txtYearInc.DBFieldName = "f409_Yr"
        Me.txtYearInc.ErrorCode = Nothing
        Me.txtYearInc.InfoText = Nothing
        Me.txtYearInc.Limit = False
        Me.txtYearInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYearInc.LimitMaxEcode = Nothing
        Me.txtYearInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYearInc.LimitMinEcode = Nothing
        Me.txtYearInc.Location = New System.Drawing.Point(477, 133)
        Me.txtYearInc.MaxLength = 2
        Me.txtYearInc.Name = "txtYearInc"
        Me.txtYearInc.NotifyCode = Nothing
        Me.txtYearInc.ReadOnly = True
        Me.txtYearInc.RemoveEnter = True
        Me.txtYearInc.Size = New System.Drawing.Size(38, 20)
        Me.txtYearInc.TabIndex = 11
        Me.txtYearInc.Tag = "Inc"
        Me.txtYearInc.TagID = "Tax"
        Me.txtYearInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtYearInc.ValueNotZero = False
        '
        'txtWth
        '
        Me.txtWth.AutoCovtFormat = True
        Me.txtWth.AutoFocus = False
        Me.txtWth.BlockChr = "'"
        Me.txtWth.ClearOnDisable = False
        Me.txtWth.CustomInputCharSet = ""
        Me.txtWth.DBFieldName = "f409_BfWth"
        Me.txtWth.ErrorCode = ""
        Me.txtWth.InfoText = Nothing
        Me.txtWth.Limit = False
        Me.txtWth.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWth.LimitMaxEcode = Nothing
        Me.txtWth.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWth.LimitMinEcode = Nothing
        Me.txtWth.Location = New System.Drawing.Point(355, 179)
        Me.txtWth.MaxLength = 13
        Me.txtWth.Name = "txtWth"
        Me.txtWth.NegativeValueEnable = False
        Me.txtWth.NotifyCode = Nothing
        Me.txtWth.RemoveEnter = True
        Me.txtWth.Size = New System.Drawing.Size(100, 20)
        Me.txtWth.TabIndex = 15
        Me.txtWth.Tag = "WthTot"
        Me.txtWth.TagID = Nothing
        Me.txtWth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt65Spo
        '
        Me.txt65Spo.AutoCovtFormat = True
        Me.txt65Spo.AutoFocus = False
        Me.txt65Spo.BackColor = System.Drawing.Color.Gainsboro
        Me.txt65Spo.BlockChr = "'"
        Me.txt65Spo.ClearOnDisable = False
        Me.txt65Spo.CustomInputCharSet = ""
        Me.txt65Spo.DBFieldName = "f409_65AmtSpo"
        Me.txt65Spo.ErrorCode = Nothing
        Me.txt65Spo.InfoText = Nothing
        Me.txt65Spo.Limit = False
        Me.txt65Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt65Spo.LimitMaxEcode = Nothing
        Me.txt65Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt65Spo.LimitMinEcode = Nothing
        Me.txt65Spo.Location = New System.Drawing.Point(667, 65)
        Me.txt65Spo.MaxLength = 13
        Me.txt65Spo.Name = "txt65Spo"
        Me.txt65Spo.NegativeValueEnable = False
        Me.txt65Spo.NotifyCode = Nothing
        Me.txt65Spo.ReadOnly = True
        Me.txt65Spo.RemoveEnter = True
        Me.txt65Spo.Size = New System.Drawing.Size(100, 20)
        Me.txt65Spo.TabIndex = 5
        Me.txt65Spo.Tag = "Spo"
        Me.txt65Spo.TagID = "Incm"
        Me.txt65Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalISpo
        '
        Me.txtTotalISpo.AutoCovtFormat = True
        Me.txtTotalISpo.AutoFocus = False
        Me.txtTotalISpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalISpo.BlockChr = "'"
        Me.txtTotalISpo.ClearOnDisable = False
        Me.txtTotalISpo.CustomInputCharSet = ""
        Me.txtTotalISpo.DBFieldName = "f409_TotSpo"
        Me.txtTotalISpo.ErrorCode = Nothing
        Me.txtTotalISpo.ForeColor = System.Drawing.Color.Black
        Me.txtTotalISpo.InfoText = Nothing
        Me.txtTotalISpo.Limit = False
        Me.txtTotalISpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalISpo.LimitMaxEcode = Nothing
        Me.txtTotalISpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotalISpo.LimitMinEcode = Nothing
        Me.txtTotalISpo.Location = New System.Drawing.Point(667, 88)
        Me.txtTotalISpo.MaxLength = 13
        Me.txtTotalISpo.Name = "txtTotalISpo"
        Me.txtTotalISpo.NegativeValueEnable = False
        Me.txtTotalISpo.NotifyCode = Nothing
        Me.txtTotalISpo.ReadOnly = True
        Me.txtTotalISpo.RemoveEnter = True
        Me.txtTotalISpo.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalISpo.TabIndex = 7
        Me.txtTotalISpo.Tag = "Spo"
        Me.txtTotalISpo.TagID = "Tax"
        Me.txtTotalISpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpSpo
        '
        Me.txtExpSpo.AutoCovtFormat = True
        Me.txtExpSpo.AutoFocus = False
        Me.txtExpSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpSpo.BlockChr = "'"
        Me.txtExpSpo.ClearOnDisable = False
        Me.txtExpSpo.CustomInputCharSet = ""
        Me.txtExpSpo.DBFieldName = "f409_ExpSpo"
        Me.txtExpSpo.ErrorCode = Nothing
        Me.txtExpSpo.ForeColor = System.Drawing.Color.Black
        Me.txtExpSpo.InfoText = Nothing
        Me.txtExpSpo.Limit = False
        Me.txtExpSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpSpo.LimitMaxEcode = Nothing
        Me.txtExpSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpSpo.LimitMinEcode = Nothing
        Me.txtExpSpo.Location = New System.Drawing.Point(667, 110)
        Me.txtExpSpo.MaxLength = 13
        Me.txtExpSpo.Name = "txtExpSpo"
        Me.txtExpSpo.NegativeValueEnable = False
        Me.txtExpSpo.NotifyCode = Nothing
        Me.txtExpSpo.ReadOnly = True
        Me.txtExpSpo.RemoveEnter = True
        Me.txtExpSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtExpSpo.TabIndex = 10
        Me.txtExpSpo.Tag = "Spo"
        Me.txtExpSpo.TagID = "Tax"
        Me.txtExpSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxSpo
        '
        Me.txtTaxSpo.AutoCovtFormat = True
        Me.txtTaxSpo.AutoFocus = False
        Me.txtTaxSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxSpo.BlockChr = "'"
        Me.txtTaxSpo.ClearOnDisable = False
        Me.txtTaxSpo.CustomInputCharSet = ""
        Me.txtTaxSpo.DBFieldName = "f409_TaxSpo"
        Me.txtTaxSpo.ErrorCode = Nothing
        Me.txtTaxSpo.ForeColor = System.Drawing.Color.Black
        Me.txtTaxSpo.InfoText = Nothing
        Me.txtTaxSpo.Limit = False
        Me.txtTaxSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxSpo.LimitMaxEcode = Nothing
        Me.txtTaxSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxSpo.LimitMinEcode = Nothing
        Me.txtTaxSpo.Location = New System.Drawing.Point(667, 156)
        Me.txtTaxSpo.MaxLength = 13
        Me.txtTaxSpo.Name = "txtTaxSpo"
        Me.txtTaxSpo.NegativeValueEnable = False
        Me.txtTaxSpo.NotifyCode = Nothing
        Me.txtTaxSpo.ReadOnly = True
        Me.txtTaxSpo.RemoveEnter = True
        Me.txtTaxSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtTaxSpo.TabIndex = 14
        Me.txtTaxSpo.Tag = "Spo"
        Me.txtTaxSpo.TagID = "Net"
        Me.txtTaxSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWthSpo
        '
        Me.txtWthSpo.AutoCovtFormat = True
        Me.txtWthSpo.AutoFocus = False
        Me.txtWthSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWthSpo.BlockChr = "'"
        Me.txtWthSpo.ClearOnDisable = False
        Me.txtWthSpo.CustomInputCharSet = ""
        Me.txtWthSpo.DBFieldName = "f409_WthSpo"
        Me.txtWthSpo.ErrorCode = Nothing
        Me.txtWthSpo.ForeColor = System.Drawing.Color.Black
        Me.txtWthSpo.InfoText = Nothing
        Me.txtWthSpo.Limit = False
        Me.txtWthSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthSpo.LimitMaxEcode = Nothing
        Me.txtWthSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWthSpo.LimitMinEcode = Nothing
        Me.txtWthSpo.Location = New System.Drawing.Point(667, 179)
        Me.txtWthSpo.MaxLength = 13
        Me.txtWthSpo.Name = "txtWthSpo"
        Me.txtWthSpo.NegativeValueEnable = False
        Me.txtWthSpo.NotifyCode = Nothing
        Me.txtWthSpo.ReadOnly = True
        Me.txtWthSpo.RemoveEnter = True
        Me.txtWthSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtWthSpo.TabIndex = 17
        Me.txtWthSpo.Tag = "Spo"
        Me.txtWthSpo.TagID = "Net"
        Me.txtWthSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetSpo
        '
        Me.txtNetSpo.AutoCovtFormat = False
        Me.txtNetSpo.AutoFocus = False
        Me.txtNetSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNetSpo.BlockChr = "'"
        Me.txtNetSpo.ClearOnDisable = False
        Me.txtNetSpo.CustomInputCharSet = ""
        Me.txtNetSpo.DBFieldName = "f409_NetTaxSpo"
        Me.txtNetSpo.ErrorCode = Nothing
        Me.txtNetSpo.ForeColor = System.Drawing.Color.Black
        Me.txtNetSpo.InfoText = Nothing
        Me.txtNetSpo.Limit = False
        Me.txtNetSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSpo.LimitMaxEcode = Nothing
        Me.txtNetSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNetSpo.LimitMinEcode = Nothing
        Me.txtNetSpo.Location = New System.Drawing.Point(667, 202)
        Me.txtNetSpo.MaxLength = 13
        Me.txtNetSpo.Name = "txtNetSpo"
        Me.txtNetSpo.NegativeValueEnable = False
        Me.txtNetSpo.NotifyCode = Nothing
        Me.txtNetSpo.ReadOnly = True
        Me.txtNetSpo.RemoveEnter = True
        Me.txtNetSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtNetSpo.TabIndex = 19
        Me.txtNetSpo.Tag = "Spo"
        Me.txtNetSpo.TagID = "Final"
        Me.txtNetSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIncomeSpo
        '
        Me.txtIncomeSpo.AutoCovtFormat = True
        Me.txtIncomeSpo.AutoFocus = False
        Me.txtIncomeSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtIncomeSpo.BlockChr = "'"
        Me.txtIncomeSpo.ClearOnDisable = False
        Me.txtIncomeSpo.CustomInputCharSet = ""
        Me.txtIncomeSpo.DBFieldName = "f409_IncSpo"
        Me.txtIncomeSpo.ErrorCode = Nothing
        Me.txtIncomeSpo.InfoText = Nothing
        Me.txtIncomeSpo.Limit = False
        Me.txtIncomeSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeSpo.LimitMaxEcode = Nothing
        Me.txtIncomeSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeSpo.LimitMinEcode = Nothing
        Me.txtIncomeSpo.Location = New System.Drawing.Point(667, 42)
        Me.txtIncomeSpo.MaxLength = 13
        Me.txtIncomeSpo.Name = "txtIncomeSpo"
        Me.txtIncomeSpo.NegativeValueEnable = False
        Me.txtIncomeSpo.NotifyCode = Nothing
        Me.txtIncomeSpo.ReadOnly = True
        Me.txtIncomeSpo.RemoveEnter = True
        Me.txtIncomeSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtIncomeSpo.TabIndex = 3
        Me.txtIncomeSpo.Tag = "Spo"
        Me.txtIncomeSpo.TagID = "Incm"
        Me.txtIncomeSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYearSpo
        '
        Me.txtYearSpo.AutoFocus = False
        Me.txtYearSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtYearSpo.BlockChr = "'"
        Me.txtYearSpo.ClearOnDisable = False
        Me.txtYearSpo.CustomInputCharSet = ""
        Me.txtYearSpo.DBFieldName = "f409_YrSpo"
        Me.txtYearSpo.ErrorCode = Nothing
        Me.txtYearSpo.InfoText = Nothing
        Me.txtYearSpo.Limit = False
        Me.txtYearSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYearSpo.LimitMaxEcode = Nothing
        Me.txtYearSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYearSpo.LimitMinEcode = Nothing
        Me.txtYearSpo.Location = New System.Drawing.Point(667, 133)
        Me.txtYearSpo.MaxLength = 2
        Me.txtYearSpo.Name = "txtYearSpo"
        Me.txtYearSpo.NotifyCode = Nothing
        Me.txtYearSpo.ReadOnly = True
        Me.txtYearSpo.RemoveEnter = True
        Me.txtYearSpo.Size = New System.Drawing.Size(38, 20)
        Me.txtYearSpo.TabIndex = 12
        Me.txtYearSpo.Tag = "Spo"
        Me.txtYearSpo.TagID = "Tax"
        Me.txtYearSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtYearSpo.ValueNotZero = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(219, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "เงินได้ก่อนหักค่าใช้จ่าย"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(161, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "ค่าใช้จ่าย"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.Location = New System.Drawing.Point(219, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "ตามความจำเป็นและสมควร"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(161, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "จำนวนปี"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(161, 157)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "ภาษีที่ต้องชำระ"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(221, 134)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "ที่ถือครอง"
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.BackgroundImage = CType(resources.GetObject("btnRemove.BackgroundImage"), System.Drawing.Image)
        Me.btnRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRemove.DisableOnClick = False
        Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRemove.Location = New System.Drawing.Point(780, 201)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(107, 23)
        Me.btnRemove.TabIndex = 21
        Me.btnRemove.Text = " ลบรายการเงินได้"
        Me.btnRemove.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnValidate
        '
        Me.btnValidate.Location = New System.Drawing.Point(789, 133)
        Me.btnValidate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(98, 19)
        Me.btnValidate.TabIndex = 22
        Me.btnValidate.Text = "Validate"
        Me.btnValidate.UseVisualStyleBackColor = True
        Me.btnValidate.Visible = False
        '
        'txtIncomeCode
        '
        Me.txtIncomeCode.AutoCovtFormat = True
        Me.txtIncomeCode.AutoFocus = False
        Me.txtIncomeCode.BlockChr = "'"
        Me.txtIncomeCode.ClearOnDisable = False
        Me.txtIncomeCode.CustomInputCharSet = ""
        Me.txtIncomeCode.DBFieldName = "f409_IncCode"
        Me.txtIncomeCode.ErrorCode = Nothing
        Me.txtIncomeCode.InfoText = Nothing
        Me.txtIncomeCode.Limit = False
        Me.txtIncomeCode.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeCode.LimitMaxEcode = Nothing
        Me.txtIncomeCode.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIncomeCode.LimitMinEcode = Nothing
        Me.txtIncomeCode.Location = New System.Drawing.Point(196, 6)
        Me.txtIncomeCode.MaxLength = 13
        Me.txtIncomeCode.Name = "txtIncomeCode"
        Me.txtIncomeCode.NegativeValueEnable = False
        Me.txtIncomeCode.NotifyCode = Nothing
        Me.txtIncomeCode.RemoveEnter = True
        Me.txtIncomeCode.Size = New System.Drawing.Size(100, 20)
        Me.txtIncomeCode.TabIndex = 1
        Me.txtIncomeCode.Tag = "Income"
        Me.txtIncomeCode.TagID = Nothing
        Me.txtIncomeCode.Text = "9001"
        Me.txtIncomeCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtIncomeCode.Visible = False
        '
        'iUC9x
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.btnValidate)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.txtYearSpo)
        Me.Controls.Add(Me.txtYearInc)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ObjectID)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.lbM)
        Me.Controls.Add(Me.txtIncomeSpo)
        Me.Controls.Add(Me.txtIncomeInc)
        Me.Controls.Add(Me.ComboRateInc)
        Me.Controls.Add(Me.ComboIncom)
        Me.Controls.Add(Me.txtWth)
        Me.Controls.Add(Me.txtExp)
        Me.Controls.Add(Me.lblNo)
        Me.Controls.Add(Me.txtIncomeCode)
        Me.Controls.Add(Me.txtIncome)
        Me.Controls.Add(Me.ComboRateSpo)
        Me.Controls.Add(Me.LbIncRate1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LbIncRate2)
        Me.Controls.Add(Me.txtNetSpo)
        Me.Controls.Add(Me.LbSpoRate2)
        Me.Controls.Add(Me.txtWthSpo)
        Me.Controls.Add(Me.txtNetInc)
        Me.Controls.Add(Me.txtTaxSpo)
        Me.Controls.Add(Me.txtWthInc)
        Me.Controls.Add(Me.txtExpSpo)
        Me.Controls.Add(Me.txtTaxInc)
        Me.Controls.Add(Me.txtTotalISpo)
        Me.Controls.Add(Me.txtExpInc)
        Me.Controls.Add(Me.txtTotalInc)
        Me.Controls.Add(Me.txt65Spo)
        Me.Controls.Add(Me.LbSpoRate1)
        Me.Controls.Add(Me.txt65Inc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lb65year)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "iUC9x"
        Me.Size = New System.Drawing.Size(895, 225)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbM As System.Windows.Forms.Label
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents ObjectID As System.Windows.Forms.Label
    Friend ComboRateInc As Material.Design.iComboBox
    Friend txtIncomeInc As Material.Design.iTextCurrency
    Friend txtExp As Material.Design.iTextCurrency
    Friend txtIncome As Material.Design.iTextCurrency
    Friend txtTotalInc As Material.Design.iTextCurrency
    Friend txt65Inc As Material.Design.iTextCurrency
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LbSpoRate1 As System.Windows.Forms.Label
    Friend WithEvents LbSpoRate2 As System.Windows.Forms.Label
    Friend WithEvents LbIncRate2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LbIncRate1 As System.Windows.Forms.Label
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend ComboRateSpo As Material.Design.iComboBox
    Friend WithEvents lb65year As System.Windows.Forms.Label
    Friend ComboIncom As Material.Design.iComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend txtExpInc As Material.Design.iTextCurrency
    Friend txtTaxInc As Material.Design.iTextCurrency
    Friend txtWthInc As Material.Design.iTextCurrency
    Friend txtNetInc As Material.Design.iTextCurrency
    Friend txtYearInc As Material.Design.iTextNumber
    Friend txtWth As Material.Design.iTextCurrency
    Friend txt65Spo As Material.Design.iTextCurrency
    Friend txtTotalISpo As Material.Design.iTextCurrency
    Friend txtExpSpo As Material.Design.iTextCurrency
    Friend txtTaxSpo As Material.Design.iTextCurrency
    Friend txtWthSpo As Material.Design.iTextCurrency
    Friend txtNetSpo As Material.Design.iTextCurrency
    Friend txtIncomeSpo As Material.Design.iTextCurrency
    Friend txtYearSpo As Material.Design.iTextNumber
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnRemove As Material.Design.iButton
    Friend WithEvents btnValidate As System.Windows.Forms.Button
    Friend txtIncomeCode As Material.Design.iTextCurrency

End Class
