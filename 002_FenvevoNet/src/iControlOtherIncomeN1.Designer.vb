<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlOtherIncomeN1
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
        Me.lbLine1 = New System.Windows.Forms.Label()
        Me.lbLine2 = New System.Windows.Forms.Label()
        Me.txtP1 = New Material.Design.iTextCurrency()
        Me.txtP2 = New Material.Design.iTextCurrency()
        Me.lbLine3 = New System.Windows.Forms.Label()
        Me.lbLine2B = New System.Windows.Forms.Label()
        Me.lbLine3B = New System.Windows.Forms.Label()
        Me.txtP1Tax = New Material.Design.iTextCurrency()
        Me.txtP2Tax = New Material.Design.iTextCurrency()
        Me.lbLine1B = New System.Windows.Forms.Label()
        Me.txtP1With = New Material.Design.iTextCurrency()
        Me.txtP2With = New Material.Design.iTextCurrency()
        Me.txtP1Y65 = New Material.Design.iTextCurrency()
        Me.txtP2Y65 = New Material.Design.iTextCurrency()
        Me.lbSum2 = New System.Windows.Forms.Label()
        Me.lbSum1 = New System.Windows.Forms.Label()
        Me.lb65year = New System.Windows.Forms.Label()
        Me.txtP1Total = New Material.Design.iTextCurrency()
        Me.txtP2Total = New Material.Design.iTextCurrency()
        Me.lbMark2 = New System.Windows.Forms.Label()
        Me.lbMark3 = New System.Windows.Forms.Label()
        Me.lbMark1 = New System.Windows.Forms.Label()
        Me.lbMark4 = New System.Windows.Forms.Label()
        Me.lbMark5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbLine1
        '
        Me.lbLine1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbLine1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbLine1.Location = New System.Drawing.Point(4, 2)
        Me.lbLine1.Name = "lbLine1"
        Me.lbLine1.Size = New System.Drawing.Size(537, 18)
        Me.lbLine1.TabIndex = 0
        Me.lbLine1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbLine2
        '
        Me.lbLine2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbLine2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbLine2.Location = New System.Drawing.Point(4, 25)
        Me.lbLine2.Name = "lbLine2"
        Me.lbLine2.Size = New System.Drawing.Size(534, 18)
        Me.lbLine2.TabIndex = 1
        Me.lbLine2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtP1
        '
        Me.txtP1.AutoCovtFormat = True
        Me.txtP1.AutoFocus = False
        Me.txtP1.BackColor = System.Drawing.Color.White
        Me.txtP1.BlockChr = "'"
        Me.txtP1.ClearOnDisable = False
        Me.txtP1.CustomInputCharSet = ""
        Me.txtP1.DBFieldName = Nothing
        Me.txtP1.ErrorCode = Nothing
        Me.txtP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP1.InfoText = Nothing
        Me.txtP1.Limit = False
        Me.txtP1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1.LimitMaxEcode = Nothing
        Me.txtP1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1.LimitMinEcode = Nothing
        Me.txtP1.Location = New System.Drawing.Point(547, 1)
        Me.txtP1.MaxLength = 15
        Me.txtP1.Name = "txtP1"
        Me.txtP1.NegativeValueEnable = False
        Me.txtP1.NotifyCode = Nothing
        Me.txtP1.RemoveEnter = True
        Me.txtP1.Size = New System.Drawing.Size(149, 21)
        Me.txtP1.TabIndex = 0
        Me.txtP1.Tag = "Inc"
        Me.txtP1.TagID = "income"
        Me.txtP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP2
        '
        Me.txtP2.AutoCovtFormat = True
        Me.txtP2.AutoFocus = False
        Me.txtP2.BackColor = System.Drawing.Color.White
        Me.txtP2.BlockChr = "'"
        Me.txtP2.ClearOnDisable = False
        Me.txtP2.CustomInputCharSet = ""
        Me.txtP2.DBFieldName = Nothing
        Me.txtP2.ErrorCode = Nothing
        Me.txtP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP2.InfoText = Nothing
        Me.txtP2.Limit = False
        Me.txtP2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2.LimitMaxEcode = Nothing
        Me.txtP2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2.LimitMinEcode = Nothing
        Me.txtP2.Location = New System.Drawing.Point(738, 1)
        Me.txtP2.MaxLength = 15
        Me.txtP2.Name = "txtP2"
        Me.txtP2.NegativeValueEnable = False
        Me.txtP2.NotifyCode = Nothing
        Me.txtP2.RemoveEnter = True
        Me.txtP2.Size = New System.Drawing.Size(149, 21)
        Me.txtP2.TabIndex = 1
        Me.txtP2.Tag = "Spo"
        Me.txtP2.TagID = "income"
        Me.txtP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbLine3
        '
        Me.lbLine3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbLine3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbLine3.Location = New System.Drawing.Point(4, 73)
        Me.lbLine3.Name = "lbLine3"
        Me.lbLine3.Size = New System.Drawing.Size(377, 18)
        Me.lbLine3.TabIndex = 4
        '
        'lbLine2B
        '
        Me.lbLine2B.BackColor = System.Drawing.Color.Maroon
        Me.lbLine2B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbLine2B.Location = New System.Drawing.Point(420, 73)
        Me.lbLine2B.Name = "lbLine2B"
        Me.lbLine2B.Size = New System.Drawing.Size(118, 18)
        Me.lbLine2B.TabIndex = 5
        Me.lbLine2B.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbLine3B
        '
        Me.lbLine3B.BackColor = System.Drawing.Color.LightSalmon
        Me.lbLine3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbLine3B.Location = New System.Drawing.Point(420, 97)
        Me.lbLine3B.Name = "lbLine3B"
        Me.lbLine3B.Size = New System.Drawing.Size(118, 18)
        Me.lbLine3B.TabIndex = 5
        Me.lbLine3B.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtP1Tax
        '
        Me.txtP1Tax.AutoCovtFormat = True
        Me.txtP1Tax.AutoFocus = False
        Me.txtP1Tax.BackColor = System.Drawing.Color.Gainsboro
        Me.txtP1Tax.BlockChr = "'"
        Me.txtP1Tax.ClearOnDisable = False
        Me.txtP1Tax.CustomInputCharSet = ""
        Me.txtP1Tax.DBFieldName = Nothing
        Me.txtP1Tax.ErrorCode = Nothing
        Me.txtP1Tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP1Tax.InfoText = Nothing
        Me.txtP1Tax.Limit = False
        Me.txtP1Tax.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1Tax.LimitMaxEcode = Nothing
        Me.txtP1Tax.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1Tax.LimitMinEcode = Nothing
        Me.txtP1Tax.Location = New System.Drawing.Point(596, 73)
        Me.txtP1Tax.MaxLength = 15
        Me.txtP1Tax.Name = "txtP1Tax"
        Me.txtP1Tax.NegativeValueEnable = False
        Me.txtP1Tax.NotifyCode = Nothing
        Me.txtP1Tax.ReadOnly = True
        Me.txtP1Tax.RemoveEnter = True
        Me.txtP1Tax.Size = New System.Drawing.Size(100, 21)
        Me.txtP1Tax.TabIndex = 8
        Me.txtP1Tax.Tag = "Inc"
        Me.txtP1Tax.TagID = "tax"
        Me.txtP1Tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP2Tax
        '
        Me.txtP2Tax.AutoCovtFormat = True
        Me.txtP2Tax.AutoFocus = False
        Me.txtP2Tax.BackColor = System.Drawing.Color.Gainsboro
        Me.txtP2Tax.BlockChr = "'"
        Me.txtP2Tax.ClearOnDisable = False
        Me.txtP2Tax.CustomInputCharSet = ""
        Me.txtP2Tax.DBFieldName = Nothing
        Me.txtP2Tax.ErrorCode = Nothing
        Me.txtP2Tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP2Tax.InfoText = Nothing
        Me.txtP2Tax.Limit = False
        Me.txtP2Tax.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2Tax.LimitMaxEcode = Nothing
        Me.txtP2Tax.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2Tax.LimitMinEcode = Nothing
        Me.txtP2Tax.Location = New System.Drawing.Point(787, 73)
        Me.txtP2Tax.MaxLength = 15
        Me.txtP2Tax.Name = "txtP2Tax"
        Me.txtP2Tax.NegativeValueEnable = False
        Me.txtP2Tax.NotifyCode = Nothing
        Me.txtP2Tax.ReadOnly = True
        Me.txtP2Tax.RemoveEnter = True
        Me.txtP2Tax.Size = New System.Drawing.Size(100, 21)
        Me.txtP2Tax.TabIndex = 9
        Me.txtP2Tax.Tag = "Spo"
        Me.txtP2Tax.TagID = "tax"
        Me.txtP2Tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbLine1B
        '
        Me.lbLine1B.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbLine1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbLine1B.Location = New System.Drawing.Point(374, 3)
        Me.lbLine1B.Name = "lbLine1B"
        Me.lbLine1B.Size = New System.Drawing.Size(167, 18)
        Me.lbLine1B.TabIndex = 6
        Me.lbLine1B.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtP1With
        '
        Me.txtP1With.AutoCovtFormat = True
        Me.txtP1With.AutoFocus = False
        Me.txtP1With.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtP1With.BlockChr = "'"
        Me.txtP1With.ClearOnDisable = False
        Me.txtP1With.CustomInputCharSet = ""
        Me.txtP1With.DBFieldName = Nothing
        Me.txtP1With.ErrorCode = "E0055"
        Me.txtP1With.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP1With.InfoText = Nothing
        Me.txtP1With.Limit = False
        Me.txtP1With.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1With.LimitMaxEcode = Nothing
        Me.txtP1With.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1With.LimitMinEcode = Nothing
        Me.txtP1With.Location = New System.Drawing.Point(547, 97)
        Me.txtP1With.MaxLength = 15
        Me.txtP1With.Name = "txtP1With"
        Me.txtP1With.NegativeValueEnable = False
        Me.txtP1With.NotifyCode = Nothing
        Me.txtP1With.ReadOnly = True
        Me.txtP1With.RemoveEnter = True
        Me.txtP1With.Size = New System.Drawing.Size(149, 21)
        Me.txtP1With.TabIndex = 6
        Me.txtP1With.Tag = "Inc"
        Me.txtP1With.TagID = "with"
        Me.txtP1With.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP1With.Visible = False
        '
        'txtP2With
        '
        Me.txtP2With.AutoCovtFormat = True
        Me.txtP2With.AutoFocus = False
        Me.txtP2With.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtP2With.BlockChr = "'"
        Me.txtP2With.ClearOnDisable = False
        Me.txtP2With.CustomInputCharSet = ""
        Me.txtP2With.DBFieldName = Nothing
        Me.txtP2With.ErrorCode = "E0055"
        Me.txtP2With.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP2With.InfoText = Nothing
        Me.txtP2With.Limit = False
        Me.txtP2With.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2With.LimitMaxEcode = Nothing
        Me.txtP2With.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2With.LimitMinEcode = Nothing
        Me.txtP2With.Location = New System.Drawing.Point(738, 97)
        Me.txtP2With.MaxLength = 15
        Me.txtP2With.Name = "txtP2With"
        Me.txtP2With.NegativeValueEnable = False
        Me.txtP2With.NotifyCode = Nothing
        Me.txtP2With.ReadOnly = True
        Me.txtP2With.RemoveEnter = True
        Me.txtP2With.Size = New System.Drawing.Size(149, 21)
        Me.txtP2With.TabIndex = 7
        Me.txtP2With.Tag = "Spo"
        Me.txtP2With.TagID = "with"
        Me.txtP2With.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtP2With.Visible = False
        '
        'txtP1Y65
        '
        Me.txtP1Y65.AutoCovtFormat = True
        Me.txtP1Y65.AutoFocus = False
        Me.txtP1Y65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtP1Y65.BlockChr = "'"
        Me.txtP1Y65.ClearOnDisable = False
        Me.txtP1Y65.CustomInputCharSet = ""
        Me.txtP1Y65.DBFieldName = Nothing
        Me.txtP1Y65.ErrorCode = "E0052"
        Me.txtP1Y65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP1Y65.InfoText = Nothing
        Me.txtP1Y65.Limit = False
        Me.txtP1Y65.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1Y65.LimitMaxEcode = Nothing
        Me.txtP1Y65.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1Y65.LimitMinEcode = Nothing
        Me.txtP1Y65.Location = New System.Drawing.Point(547, 25)
        Me.txtP1Y65.MaxLength = 15
        Me.txtP1Y65.Name = "txtP1Y65"
        Me.txtP1Y65.NegativeValueEnable = False
        Me.txtP1Y65.NotifyCode = Nothing
        Me.txtP1Y65.RemoveEnter = True
        Me.txtP1Y65.Size = New System.Drawing.Size(149, 21)
        Me.txtP1Y65.TabIndex = 2
        Me.txtP1Y65.Tag = "Inc"
        Me.txtP1Y65.TagID = "y65"
        Me.txtP1Y65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP2Y65
        '
        Me.txtP2Y65.AutoCovtFormat = True
        Me.txtP2Y65.AutoFocus = False
        Me.txtP2Y65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtP2Y65.BlockChr = "'"
        Me.txtP2Y65.ClearOnDisable = False
        Me.txtP2Y65.CustomInputCharSet = ""
        Me.txtP2Y65.DBFieldName = Nothing
        Me.txtP2Y65.ErrorCode = "E0052"
        Me.txtP2Y65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP2Y65.InfoText = Nothing
        Me.txtP2Y65.Limit = False
        Me.txtP2Y65.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2Y65.LimitMaxEcode = Nothing
        Me.txtP2Y65.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2Y65.LimitMinEcode = Nothing
        Me.txtP2Y65.Location = New System.Drawing.Point(738, 25)
        Me.txtP2Y65.MaxLength = 15
        Me.txtP2Y65.Name = "txtP2Y65"
        Me.txtP2Y65.NegativeValueEnable = False
        Me.txtP2Y65.NotifyCode = Nothing
        Me.txtP2Y65.RemoveEnter = True
        Me.txtP2Y65.Size = New System.Drawing.Size(149, 21)
        Me.txtP2Y65.TabIndex = 3
        Me.txtP2Y65.Tag = "Spo"
        Me.txtP2Y65.TagID = "y65"
        Me.txtP2Y65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbSum2
        '
        Me.lbSum2.AutoSize = True
        Me.lbSum2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbSum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbSum2.Location = New System.Drawing.Point(420, 49)
        Me.lbSum2.Name = "lbSum2"
        Me.lbSum2.Size = New System.Drawing.Size(121, 16)
        Me.lbSum2.TabIndex = 10
        Me.lbSum2.Text = "เงินได้ที่นำไปคำนวณภาษี"
        '
        'lbSum1
        '
        Me.lbSum1.AutoSize = True
        Me.lbSum1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbSum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbSum1.Location = New System.Drawing.Point(364, 49)
        Me.lbSum1.Name = "lbSum1"
        Me.lbSum1.Size = New System.Drawing.Size(50, 16)
        Me.lbSum1.TabIndex = 9
        Me.lbSum1.Text = "คงเหลือ"
        '
        'lb65year
        '
        Me.lb65year.AutoSize = True
        Me.lb65year.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.lb65year.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lb65year.Location = New System.Drawing.Point(271, 25)
        Me.lb65year.Name = "lb65year"
        Me.lb65year.Size = New System.Drawing.Size(270, 16)
        Me.lb65year.TabIndex = 8
        Me.lb65year.Text = "หักเงินที่ได้รับการยกเว้นกรณีเป็นผู้สูงอายุตั้งแต่ 65 ปีขึ้นไป"
        '
        'txtP1Total
        '
        Me.txtP1Total.AutoCovtFormat = True
        Me.txtP1Total.AutoFocus = False
        Me.txtP1Total.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtP1Total.BlockChr = "'"
        Me.txtP1Total.ClearOnDisable = False
        Me.txtP1Total.CustomInputCharSet = ""
        Me.txtP1Total.DBFieldName = Nothing
        Me.txtP1Total.ErrorCode = Nothing
        Me.txtP1Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP1Total.InfoText = Nothing
        Me.txtP1Total.Limit = False
        Me.txtP1Total.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1Total.LimitMaxEcode = Nothing
        Me.txtP1Total.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP1Total.LimitMinEcode = Nothing
        Me.txtP1Total.Location = New System.Drawing.Point(547, 49)
        Me.txtP1Total.MaxLength = 15
        Me.txtP1Total.Name = "txtP1Total"
        Me.txtP1Total.NegativeValueEnable = False
        Me.txtP1Total.NotifyCode = Nothing
        Me.txtP1Total.ReadOnly = True
        Me.txtP1Total.RemoveEnter = True
        Me.txtP1Total.Size = New System.Drawing.Size(149, 21)
        Me.txtP1Total.TabIndex = 4
        Me.txtP1Total.Tag = "Inc"
        Me.txtP1Total.TagID = "aftinc"
        Me.txtP1Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP2Total
        '
        Me.txtP2Total.AutoCovtFormat = True
        Me.txtP2Total.AutoFocus = False
        Me.txtP2Total.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtP2Total.BlockChr = "'"
        Me.txtP2Total.ClearOnDisable = False
        Me.txtP2Total.CustomInputCharSet = ""
        Me.txtP2Total.DBFieldName = Nothing
        Me.txtP2Total.ErrorCode = Nothing
        Me.txtP2Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtP2Total.InfoText = Nothing
        Me.txtP2Total.Limit = False
        Me.txtP2Total.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2Total.LimitMaxEcode = Nothing
        Me.txtP2Total.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtP2Total.LimitMinEcode = Nothing
        Me.txtP2Total.Location = New System.Drawing.Point(738, 49)
        Me.txtP2Total.MaxLength = 15
        Me.txtP2Total.Name = "txtP2Total"
        Me.txtP2Total.NegativeValueEnable = False
        Me.txtP2Total.NotifyCode = Nothing
        Me.txtP2Total.ReadOnly = True
        Me.txtP2Total.RemoveEnter = True
        Me.txtP2Total.Size = New System.Drawing.Size(149, 21)
        Me.txtP2Total.TabIndex = 5
        Me.txtP2Total.Tag = "Spo"
        Me.txtP2Total.TagID = "aftinc"
        Me.txtP2Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbMark2
        '
        Me.lbMark2.BackColor = System.Drawing.Color.Yellow
        Me.lbMark2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbMark2.Location = New System.Drawing.Point(726, 49)
        Me.lbMark2.Name = "lbMark2"
        Me.lbMark2.Size = New System.Drawing.Size(10, 18)
        Me.lbMark2.TabIndex = 5
        Me.lbMark2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbMark2.Visible = False
        '
        'lbMark3
        '
        Me.lbMark3.BackColor = System.Drawing.Color.Red
        Me.lbMark3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbMark3.Location = New System.Drawing.Point(726, 73)
        Me.lbMark3.Name = "lbMark3"
        Me.lbMark3.Size = New System.Drawing.Size(10, 18)
        Me.lbMark3.TabIndex = 5
        Me.lbMark3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbMark3.Visible = False
        '
        'lbMark1
        '
        Me.lbMark1.BackColor = System.Drawing.Color.LawnGreen
        Me.lbMark1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbMark1.Location = New System.Drawing.Point(726, 25)
        Me.lbMark1.Name = "lbMark1"
        Me.lbMark1.Size = New System.Drawing.Size(10, 18)
        Me.lbMark1.TabIndex = 5
        Me.lbMark1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbMark1.Visible = False
        '
        'lbMark4
        '
        Me.lbMark4.BackColor = System.Drawing.Color.DarkRed
        Me.lbMark4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbMark4.Location = New System.Drawing.Point(726, 97)
        Me.lbMark4.Name = "lbMark4"
        Me.lbMark4.Size = New System.Drawing.Size(10, 18)
        Me.lbMark4.TabIndex = 5
        Me.lbMark4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbMark4.Visible = False
        '
        'lbMark5
        '
        Me.lbMark5.BackColor = System.Drawing.Color.DarkRed
        Me.lbMark5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbMark5.Location = New System.Drawing.Point(726, 121)
        Me.lbMark5.Name = "lbMark5"
        Me.lbMark5.Size = New System.Drawing.Size(10, 18)
        Me.lbMark5.TabIndex = 5
        Me.lbMark5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbMark5.Visible = False
        '
        'iControlOtherIncomeN1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.Controls.Add(Me.lbSum2)
        Me.Controls.Add(Me.lbSum1)
        Me.Controls.Add(Me.lb65year)
        Me.Controls.Add(Me.txtP2Total)
        Me.Controls.Add(Me.txtP2Y65)
        Me.Controls.Add(Me.txtP1Total)
        Me.Controls.Add(Me.txtP1Y65)
        Me.Controls.Add(Me.lbLine1B)
        Me.Controls.Add(Me.lbMark5)
        Me.Controls.Add(Me.lbMark4)
        Me.Controls.Add(Me.lbMark3)
        Me.Controls.Add(Me.lbMark1)
        Me.Controls.Add(Me.lbMark2)
        Me.Controls.Add(Me.lbLine3B)
        Me.Controls.Add(Me.lbLine2B)
        Me.Controls.Add(Me.lbLine3)
        Me.Controls.Add(Me.txtP2With)
        Me.Controls.Add(Me.txtP2)
        Me.Controls.Add(Me.txtP2Tax)
        Me.Controls.Add(Me.txtP1Tax)
        Me.Controls.Add(Me.txtP1With)
        Me.Controls.Add(Me.txtP1)
        Me.Controls.Add(Me.lbLine2)
        Me.Controls.Add(Me.lbLine1)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 0, 0)
        Me.Name = "iControlOtherIncomeN1"
        Me.Size = New System.Drawing.Size(893, 139)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbLine1 As System.Windows.Forms.Label
    Friend WithEvents lbLine2 As System.Windows.Forms.Label
    Friend WithEvents txtP1 As Material.Design.iTextCurrency
    Friend WithEvents txtP2 As Material.Design.iTextCurrency
    Friend WithEvents lbLine3 As System.Windows.Forms.Label
    Friend WithEvents lbLine2B As System.Windows.Forms.Label
    Friend WithEvents lbLine3B As System.Windows.Forms.Label
    Friend WithEvents txtP1Tax As Material.Design.iTextCurrency
    Friend WithEvents txtP2Tax As Material.Design.iTextCurrency
    Friend WithEvents lbLine1B As System.Windows.Forms.Label
    Friend WithEvents txtP1With As Material.Design.iTextCurrency
    Friend WithEvents txtP2With As Material.Design.iTextCurrency
    Friend txtP1Y65 As Material.Design.iTextCurrency
    Friend txtP2Y65 As Material.Design.iTextCurrency
    Friend WithEvents lbSum2 As System.Windows.Forms.Label
    Friend WithEvents lbSum1 As System.Windows.Forms.Label
    Friend WithEvents lb65year As System.Windows.Forms.Label
    Friend txtP1Total As Material.Design.iTextCurrency
    Friend txtP2Total As Material.Design.iTextCurrency
    Friend WithEvents lbMark2 As System.Windows.Forms.Label
    Friend WithEvents lbMark3 As System.Windows.Forms.Label
    Friend WithEvents lbMark1 As System.Windows.Forms.Label
    Friend WithEvents lbMark4 As System.Windows.Forms.Label
    Friend WithEvents lbMark5 As System.Windows.Forms.Label

End Class
