<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlExtenChild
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
        Me.ChkBox1 = New Material.Design.iChkBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkBox2 = New Material.Design.iChkBox()
        Me.txtSon1 = New Material.Design.iTextNumber()
        Me.txtSon2 = New Material.Design.iTextNumber()
        Me.txtExtInc2 = New Material.Design.iTextCurrency()
        Me.txtExtInc1 = New Material.Design.iTextCurrency()
        Me.txtExtSpo1 = New Material.Design.iTextCurrency()
        Me.txtExtSpo2 = New Material.Design.iTextCurrency()
        Me.txtPinUnSd1 = New Material.Design.iTextNumber()
        Me.txtPinUnSd2 = New Material.Design.iTextNumber()
        Me.txtPinUnSd3 = New Material.Design.iTextNumber()
        Me.txtPin_Sd1 = New Material.Design.iTextNumber()
        Me.txtPin_Sd2 = New Material.Design.iTextNumber()
        Me.txtPin_Sd3 = New Material.Design.iTextNumber()
        Me.SuspendLayout()
        '
        'ChkBox1
        '
        Me.ChkBox1.AutoSize = True
        Me.ChkBox1.AutoUnCheckOnDis = False
        Me.ChkBox1.CodeID = Nothing
        Me.ChkBox1.DBFieldName = Nothing
        Me.ChkBox1.ECodeMax = Nothing
        Me.ChkBox1.ECodeMin = Nothing
        Me.ChkBox1.LimitMax = 0R
        Me.ChkBox1.LimitMin = 0R
        Me.ChkBox1.Location = New System.Drawing.Point(22, 4)
        Me.ChkBox1.Name = "ChkBox1"
        Me.ChkBox1.Size = New System.Drawing.Size(133, 17)
        Me.ChkBox1.TabIndex = 0
        Me.ChkBox1.Tag = "1"
        Me.ChkBox1.TagDbl = 0R
        Me.ChkBox1.TagStr = Nothing
        Me.ChkBox1.TagStrII = Nothing
        Me.ChkBox1.Text = "บุตร คนละ 15,000 บาท"
        Me.ChkBox1.TipStr = Nothing
        Me.ChkBox1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(224, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "คน"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(225, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "คน (บุตรศึกษาในประเทศ)"
        '
        'ChkBox2
        '
        Me.ChkBox2.AutoSize = True
        Me.ChkBox2.AutoUnCheckOnDis = False
        Me.ChkBox2.CodeID = Nothing
        Me.ChkBox2.DBFieldName = Nothing
        Me.ChkBox2.ECodeMax = Nothing
        Me.ChkBox2.ECodeMin = Nothing
        Me.ChkBox2.LimitMax = 0R
        Me.ChkBox2.LimitMin = 0R
        Me.ChkBox2.Location = New System.Drawing.Point(22, 59)
        Me.ChkBox2.Name = "ChkBox2"
        Me.ChkBox2.Size = New System.Drawing.Size(133, 17)
        Me.ChkBox2.TabIndex = 8
        Me.ChkBox2.Tag = "2"
        Me.ChkBox2.TagDbl = 0R
        Me.ChkBox2.TagStr = Nothing
        Me.ChkBox2.TagStrII = Nothing
        Me.ChkBox2.Text = "บุตร คนละ 17,000 บาท"
        Me.ChkBox2.TipStr = Nothing
        Me.ChkBox2.UseVisualStyleBackColor = True
        '
        'txtSon1
        '
        Me.txtSon1.AutoFocus = False
        Me.txtSon1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSon1.BlockChr = "'"
        Me.txtSon1.ClearOnDisable = True
        Me.txtSon1.CustomInputCharSet = ""
        Me.txtSon1.DBFieldName = Nothing
        Me.txtSon1.Enabled = False
        Me.txtSon1.ErrorCode = Nothing
        Me.txtSon1.InfoText = Nothing
        Me.txtSon1.Limit = False
        Me.txtSon1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSon1.LimitMaxEcode = Nothing
        Me.txtSon1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSon1.LimitMinEcode = Nothing
        Me.txtSon1.Location = New System.Drawing.Point(162, 2)
        Me.txtSon1.MaxLength = 1
        Me.txtSon1.Name = "txtSon1"
        Me.txtSon1.NotifyCode = Nothing
        Me.txtSon1.RemoveEnter = True
        Me.txtSon1.Size = New System.Drawing.Size(56, 20)
        Me.txtSon1.TabIndex = 2
        Me.txtSon1.Tag = "1"
        Me.txtSon1.TagID = Nothing
        Me.txtSon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSon1.ValueNotZero = True
        '
        'txtSon2
        '
        Me.txtSon2.AutoFocus = False
        Me.txtSon2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSon2.BlockChr = "'"
        Me.txtSon2.ClearOnDisable = True
        Me.txtSon2.CustomInputCharSet = ""
        Me.txtSon2.DBFieldName = Nothing
        Me.txtSon2.Enabled = False
        Me.txtSon2.ErrorCode = Nothing
        Me.txtSon2.InfoText = Nothing
        Me.txtSon2.Limit = False
        Me.txtSon2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSon2.LimitMaxEcode = Nothing
        Me.txtSon2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSon2.LimitMinEcode = Nothing
        Me.txtSon2.Location = New System.Drawing.Point(162, 57)
        Me.txtSon2.MaxLength = 1
        Me.txtSon2.Name = "txtSon2"
        Me.txtSon2.NotifyCode = Nothing
        Me.txtSon2.RemoveEnter = True
        Me.txtSon2.Size = New System.Drawing.Size(57, 20)
        Me.txtSon2.TabIndex = 9
        Me.txtSon2.Tag = "2"
        Me.txtSon2.TagID = Nothing
        Me.txtSon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSon2.ValueNotZero = True
        '
        'txtExtInc2
        '
        Me.txtExtInc2.AutoCovtFormat = True
        Me.txtExtInc2.AutoFocus = False
        Me.txtExtInc2.BackColor = System.Drawing.Color.White
        Me.txtExtInc2.BlockChr = "'"
        Me.txtExtInc2.ClearOnDisable = False
        Me.txtExtInc2.CustomInputCharSet = ""
        Me.txtExtInc2.DBFieldName = Nothing
        Me.txtExtInc2.ErrorCode = Nothing
        Me.txtExtInc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExtInc2.InfoText = Nothing
        Me.txtExtInc2.Limit = False
        Me.txtExtInc2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtInc2.LimitMaxEcode = Nothing
        Me.txtExtInc2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtInc2.LimitMinEcode = Nothing
        Me.txtExtInc2.Location = New System.Drawing.Point(463, 56)
        Me.txtExtInc2.MaxLength = 13
        Me.txtExtInc2.Name = "txtExtInc2"
        Me.txtExtInc2.NegativeValueEnable = False
        Me.txtExtInc2.NotifyCode = Nothing
        Me.txtExtInc2.ReadOnly = True
        Me.txtExtInc2.RemoveEnter = True
        Me.txtExtInc2.Size = New System.Drawing.Size(149, 21)
        Me.txtExtInc2.TabIndex = 13
        Me.txtExtInc2.TagID = Nothing
        Me.txtExtInc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExtInc1
        '
        Me.txtExtInc1.AutoCovtFormat = True
        Me.txtExtInc1.AutoFocus = False
        Me.txtExtInc1.BackColor = System.Drawing.Color.White
        Me.txtExtInc1.BlockChr = "'"
        Me.txtExtInc1.ClearOnDisable = False
        Me.txtExtInc1.CustomInputCharSet = ""
        Me.txtExtInc1.DBFieldName = Nothing
        Me.txtExtInc1.ErrorCode = Nothing
        Me.txtExtInc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExtInc1.InfoText = Nothing
        Me.txtExtInc1.Limit = False
        Me.txtExtInc1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtInc1.LimitMaxEcode = Nothing
        Me.txtExtInc1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtInc1.LimitMinEcode = Nothing
        Me.txtExtInc1.Location = New System.Drawing.Point(463, 2)
        Me.txtExtInc1.MaxLength = 13
        Me.txtExtInc1.Name = "txtExtInc1"
        Me.txtExtInc1.NegativeValueEnable = False
        Me.txtExtInc1.NotifyCode = Nothing
        Me.txtExtInc1.ReadOnly = True
        Me.txtExtInc1.RemoveEnter = True
        Me.txtExtInc1.Size = New System.Drawing.Size(149, 21)
        Me.txtExtInc1.TabIndex = 3
        Me.txtExtInc1.TagID = Nothing
        Me.txtExtInc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExtSpo1
        '
        Me.txtExtSpo1.AutoCovtFormat = True
        Me.txtExtSpo1.AutoFocus = False
        Me.txtExtSpo1.BackColor = System.Drawing.Color.White
        Me.txtExtSpo1.BlockChr = "'"
        Me.txtExtSpo1.ClearOnDisable = False
        Me.txtExtSpo1.CustomInputCharSet = ""
        Me.txtExtSpo1.DBFieldName = Nothing
        Me.txtExtSpo1.ErrorCode = Nothing
        Me.txtExtSpo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExtSpo1.InfoText = Nothing
        Me.txtExtSpo1.Limit = False
        Me.txtExtSpo1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtSpo1.LimitMaxEcode = Nothing
        Me.txtExtSpo1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtSpo1.LimitMinEcode = Nothing
        Me.txtExtSpo1.Location = New System.Drawing.Point(673, 2)
        Me.txtExtSpo1.MaxLength = 13
        Me.txtExtSpo1.Name = "txtExtSpo1"
        Me.txtExtSpo1.NegativeValueEnable = False
        Me.txtExtSpo1.NotifyCode = Nothing
        Me.txtExtSpo1.ReadOnly = True
        Me.txtExtSpo1.RemoveEnter = True
        Me.txtExtSpo1.Size = New System.Drawing.Size(149, 21)
        Me.txtExtSpo1.TabIndex = 4
        Me.txtExtSpo1.TagID = Nothing
        Me.txtExtSpo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExtSpo2
        '
        Me.txtExtSpo2.AutoCovtFormat = True
        Me.txtExtSpo2.AutoFocus = False
        Me.txtExtSpo2.BackColor = System.Drawing.Color.White
        Me.txtExtSpo2.BlockChr = "'"
        Me.txtExtSpo2.ClearOnDisable = False
        Me.txtExtSpo2.CustomInputCharSet = ""
        Me.txtExtSpo2.DBFieldName = Nothing
        Me.txtExtSpo2.ErrorCode = Nothing
        Me.txtExtSpo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExtSpo2.InfoText = Nothing
        Me.txtExtSpo2.Limit = False
        Me.txtExtSpo2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtSpo2.LimitMaxEcode = Nothing
        Me.txtExtSpo2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtSpo2.LimitMinEcode = Nothing
        Me.txtExtSpo2.Location = New System.Drawing.Point(673, 56)
        Me.txtExtSpo2.MaxLength = 13
        Me.txtExtSpo2.Name = "txtExtSpo2"
        Me.txtExtSpo2.NegativeValueEnable = False
        Me.txtExtSpo2.NotifyCode = Nothing
        Me.txtExtSpo2.ReadOnly = True
        Me.txtExtSpo2.RemoveEnter = True
        Me.txtExtSpo2.Size = New System.Drawing.Size(149, 21)
        Me.txtExtSpo2.TabIndex = 14
        Me.txtExtSpo2.TagID = Nothing
        Me.txtExtSpo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPinUnSd1
        '
        Me.txtPinUnSd1.AutoFocus = False
        Me.txtPinUnSd1.BlockChr = "'"
        Me.txtPinUnSd1.ClearOnDisable = True
        Me.txtPinUnSd1.CustomInputCharSet = ""
        Me.txtPinUnSd1.DBFieldName = "TaxD_ChdNoStdPin1"
        Me.txtPinUnSd1.Enabled = False
        Me.txtPinUnSd1.ErrorCode = "E0013"
        Me.txtPinUnSd1.InfoText = Nothing
        Me.txtPinUnSd1.Limit = False
        Me.txtPinUnSd1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinUnSd1.LimitMaxEcode = Nothing
        Me.txtPinUnSd1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinUnSd1.LimitMinEcode = Nothing
        Me.txtPinUnSd1.Location = New System.Drawing.Point(108, 28)
        Me.txtPinUnSd1.MaxLength = 13
        Me.txtPinUnSd1.Name = "txtPinUnSd1"
        Me.txtPinUnSd1.NotifyCode = Nothing
        Me.txtPinUnSd1.RemoveEnter = True
        Me.txtPinUnSd1.Size = New System.Drawing.Size(111, 20)
        Me.txtPinUnSd1.TabIndex = 5
        Me.txtPinUnSd1.Tag = "un"
        Me.txtPinUnSd1.TagID = "sonpin"
        Me.txtPinUnSd1.ValueNotZero = False
        '
        'txtPinUnSd2
        '
        Me.txtPinUnSd2.AutoFocus = False
        Me.txtPinUnSd2.BlockChr = "'"
        Me.txtPinUnSd2.ClearOnDisable = True
        Me.txtPinUnSd2.CustomInputCharSet = ""
        Me.txtPinUnSd2.DBFieldName = "TaxD_ChdNoStdPin2"
        Me.txtPinUnSd2.Enabled = False
        Me.txtPinUnSd2.ErrorCode = "E0013"
        Me.txtPinUnSd2.InfoText = Nothing
        Me.txtPinUnSd2.Limit = False
        Me.txtPinUnSd2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinUnSd2.LimitMaxEcode = Nothing
        Me.txtPinUnSd2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinUnSd2.LimitMinEcode = Nothing
        Me.txtPinUnSd2.Location = New System.Drawing.Point(225, 28)
        Me.txtPinUnSd2.MaxLength = 13
        Me.txtPinUnSd2.Name = "txtPinUnSd2"
        Me.txtPinUnSd2.NotifyCode = Nothing
        Me.txtPinUnSd2.RemoveEnter = True
        Me.txtPinUnSd2.Size = New System.Drawing.Size(111, 20)
        Me.txtPinUnSd2.TabIndex = 6
        Me.txtPinUnSd2.Tag = "un"
        Me.txtPinUnSd2.TagID = "sonpin"
        Me.txtPinUnSd2.ValueNotZero = False
        '
        'txtPinUnSd3
        '
        Me.txtPinUnSd3.AutoFocus = False
        Me.txtPinUnSd3.BlockChr = "'"
        Me.txtPinUnSd3.ClearOnDisable = True
        Me.txtPinUnSd3.CustomInputCharSet = ""
        Me.txtPinUnSd3.DBFieldName = "TaxD_ChdNoStdPin3"
        Me.txtPinUnSd3.Enabled = False
        Me.txtPinUnSd3.ErrorCode = "E0013"
        Me.txtPinUnSd3.InfoText = Nothing
        Me.txtPinUnSd3.Limit = False
        Me.txtPinUnSd3.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinUnSd3.LimitMaxEcode = Nothing
        Me.txtPinUnSd3.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinUnSd3.LimitMinEcode = Nothing
        Me.txtPinUnSd3.Location = New System.Drawing.Point(342, 28)
        Me.txtPinUnSd3.MaxLength = 13
        Me.txtPinUnSd3.Name = "txtPinUnSd3"
        Me.txtPinUnSd3.NotifyCode = Nothing
        Me.txtPinUnSd3.RemoveEnter = True
        Me.txtPinUnSd3.Size = New System.Drawing.Size(111, 20)
        Me.txtPinUnSd3.TabIndex = 7
        Me.txtPinUnSd3.Tag = "un"
        Me.txtPinUnSd3.TagID = "sonpin"
        Me.txtPinUnSd3.ValueNotZero = False
        '
        'txtPin_Sd1
        '
        Me.txtPin_Sd1.AutoFocus = False
        Me.txtPin_Sd1.BlockChr = "'"
        Me.txtPin_Sd1.ClearOnDisable = True
        Me.txtPin_Sd1.CustomInputCharSet = ""
        Me.txtPin_Sd1.DBFieldName = "TaxD_ChdStdPin1"
        Me.txtPin_Sd1.Enabled = False
        Me.txtPin_Sd1.ErrorCode = "E0013"
        Me.txtPin_Sd1.InfoText = Nothing
        Me.txtPin_Sd1.Limit = False
        Me.txtPin_Sd1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin_Sd1.LimitMaxEcode = Nothing
        Me.txtPin_Sd1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin_Sd1.LimitMinEcode = Nothing
        Me.txtPin_Sd1.Location = New System.Drawing.Point(108, 83)
        Me.txtPin_Sd1.MaxLength = 13
        Me.txtPin_Sd1.Name = "txtPin_Sd1"
        Me.txtPin_Sd1.NotifyCode = Nothing
        Me.txtPin_Sd1.RemoveEnter = True
        Me.txtPin_Sd1.Size = New System.Drawing.Size(111, 20)
        Me.txtPin_Sd1.TabIndex = 10
        Me.txtPin_Sd1.Tag = "sd"
        Me.txtPin_Sd1.TagID = "sonpin"
        Me.txtPin_Sd1.ValueNotZero = False
        '
        'txtPin_Sd2
        '
        Me.txtPin_Sd2.AutoFocus = False
        Me.txtPin_Sd2.BlockChr = "'"
        Me.txtPin_Sd2.ClearOnDisable = True
        Me.txtPin_Sd2.CustomInputCharSet = ""
        Me.txtPin_Sd2.DBFieldName = "TaxD_ChdStdPin2"
        Me.txtPin_Sd2.Enabled = False
        Me.txtPin_Sd2.ErrorCode = "E0013"
        Me.txtPin_Sd2.InfoText = Nothing
        Me.txtPin_Sd2.Limit = False
        Me.txtPin_Sd2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin_Sd2.LimitMaxEcode = Nothing
        Me.txtPin_Sd2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin_Sd2.LimitMinEcode = Nothing
        Me.txtPin_Sd2.Location = New System.Drawing.Point(225, 83)
        Me.txtPin_Sd2.MaxLength = 13
        Me.txtPin_Sd2.Name = "txtPin_Sd2"
        Me.txtPin_Sd2.NotifyCode = Nothing
        Me.txtPin_Sd2.RemoveEnter = True
        Me.txtPin_Sd2.Size = New System.Drawing.Size(111, 20)
        Me.txtPin_Sd2.TabIndex = 11
        Me.txtPin_Sd2.Tag = "sd"
        Me.txtPin_Sd2.TagID = "sonpin"
        Me.txtPin_Sd2.ValueNotZero = False
        '
        'txtPin_Sd3
        '
        Me.txtPin_Sd3.AutoFocus = False
        Me.txtPin_Sd3.BlockChr = "'"
        Me.txtPin_Sd3.ClearOnDisable = True
        Me.txtPin_Sd3.CustomInputCharSet = ""
        Me.txtPin_Sd3.DBFieldName = "TaxD_ChdStdPin3"
        Me.txtPin_Sd3.Enabled = False
        Me.txtPin_Sd3.ErrorCode = "E0013"
        Me.txtPin_Sd3.InfoText = Nothing
        Me.txtPin_Sd3.Limit = False
        Me.txtPin_Sd3.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin_Sd3.LimitMaxEcode = Nothing
        Me.txtPin_Sd3.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin_Sd3.LimitMinEcode = Nothing
        Me.txtPin_Sd3.Location = New System.Drawing.Point(342, 83)
        Me.txtPin_Sd3.MaxLength = 13
        Me.txtPin_Sd3.Name = "txtPin_Sd3"
        Me.txtPin_Sd3.NotifyCode = Nothing
        Me.txtPin_Sd3.RemoveEnter = True
        Me.txtPin_Sd3.Size = New System.Drawing.Size(111, 20)
        Me.txtPin_Sd3.TabIndex = 12
        Me.txtPin_Sd3.Tag = "sd"
        Me.txtPin_Sd3.TagID = "sonpin"
        Me.txtPin_Sd3.ValueNotZero = False
        '
        'iControlExtenChild
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtPin_Sd3)
        Me.Controls.Add(Me.txtPinUnSd3)
        Me.Controls.Add(Me.txtPin_Sd2)
        Me.Controls.Add(Me.txtPinUnSd2)
        Me.Controls.Add(Me.txtPin_Sd1)
        Me.Controls.Add(Me.txtPinUnSd1)
        Me.Controls.Add(Me.txtExtSpo2)
        Me.Controls.Add(Me.txtExtSpo1)
        Me.Controls.Add(Me.txtExtInc1)
        Me.Controls.Add(Me.txtExtInc2)
        Me.Controls.Add(Me.txtSon2)
        Me.Controls.Add(Me.txtSon1)
        Me.Controls.Add(Me.ChkBox2)
        Me.Controls.Add(Me.ChkBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label9)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "iControlExtenChild"
        Me.Size = New System.Drawing.Size(898, 108)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend ChkBox1 As Material.Design.iChkBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend ChkBox2 As Material.Design.iChkBox
    Friend txtSon1 As Material.Design.iTextNumber
    Friend txtSon2 As Material.Design.iTextNumber
    Friend txtExtInc2 As Material.Design.iTextCurrency
    Friend txtExtInc1 As Material.Design.iTextCurrency
    Friend txtExtSpo1 As Material.Design.iTextCurrency
    Friend txtExtSpo2 As Material.Design.iTextCurrency
    Friend txtPinUnSd1 As Material.Design.iTextNumber
    Friend txtPinUnSd2 As Material.Design.iTextNumber
    Friend txtPinUnSd3 As Material.Design.iTextNumber
    Friend txtPin_Sd1 As Material.Design.iTextNumber
    Friend txtPin_Sd2 As Material.Design.iTextNumber
    Friend txtPin_Sd3 As Material.Design.iTextNumber

End Class
