<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlExtenChild7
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
        Me.txtPinChd3 = New Material.Design.iTextNumber()
        Me.txtPinChd2 = New Material.Design.iTextNumber()
        Me.txtPinChd1 = New Material.Design.iTextNumber()
        Me.txtExtSpo1 = New Material.Design.iTextCurrency()
        Me.txtExtInc1 = New Material.Design.iTextCurrency()
        Me.txtSonNum = New Material.Design.iTextNumber()
        Me.ChkBox1 = New Material.Design.iChkBox()
        Me.txtPinChd4 = New Material.Design.iTextNumber()
        Me.txtPinChd5 = New Material.Design.iTextNumber()
        Me.txtPinChd6 = New Material.Design.iTextNumber()
        Me.txtPinChd7 = New Material.Design.iTextNumber()
        Me.SuspendLayout()
        '
        'txtPinChd3
        '
        Me.txtPinChd3.AutoFocus = False
        Me.txtPinChd3.BlockChr = "'"
        Me.txtPinChd3.ClearOnDisable = True
        Me.txtPinChd3.CustomInputCharSet = ""
        Me.txtPinChd3.DBFieldName = "TaxD_ChdPin3"
        Me.txtPinChd3.Enabled = False
        Me.txtPinChd3.ErrorCode = "E0013"
        Me.txtPinChd3.InfoText = Nothing
        Me.txtPinChd3.Limit = False
        Me.txtPinChd3.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd3.LimitMaxEcode = Nothing
        Me.txtPinChd3.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd3.LimitMinEcode = Nothing
        Me.txtPinChd3.Location = New System.Drawing.Point(245, 35)
        Me.txtPinChd3.MaxLength = 13
        Me.txtPinChd3.Name = "txtPinChd3"
        Me.txtPinChd3.NotifyCode = Nothing
        Me.txtPinChd3.RemoveEnter = True
        Me.txtPinChd3.Size = New System.Drawing.Size(111, 20)
        Me.txtPinChd3.TabIndex = 14
        Me.txtPinChd3.Tag = "un"
        Me.txtPinChd3.TagID = "sonpin"
        Me.txtPinChd3.ValueNotZero = False
        '
        'txtPinChd2
        '
        Me.txtPinChd2.AutoFocus = False
        Me.txtPinChd2.BlockChr = "'"
        Me.txtPinChd2.ClearOnDisable = True
        Me.txtPinChd2.CustomInputCharSet = ""
        Me.txtPinChd2.DBFieldName = "TaxD_ChdPin2"
        Me.txtPinChd2.Enabled = False
        Me.txtPinChd2.ErrorCode = "E0013"
        Me.txtPinChd2.InfoText = Nothing
        Me.txtPinChd2.Limit = False
        Me.txtPinChd2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd2.LimitMaxEcode = Nothing
        Me.txtPinChd2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd2.LimitMinEcode = Nothing
        Me.txtPinChd2.Location = New System.Drawing.Point(128, 35)
        Me.txtPinChd2.MaxLength = 13
        Me.txtPinChd2.Name = "txtPinChd2"
        Me.txtPinChd2.NotifyCode = Nothing
        Me.txtPinChd2.RemoveEnter = True
        Me.txtPinChd2.Size = New System.Drawing.Size(111, 20)
        Me.txtPinChd2.TabIndex = 13
        Me.txtPinChd2.Tag = "un"
        Me.txtPinChd2.TagID = "sonpin"
        Me.txtPinChd2.ValueNotZero = False
        '
        'txtPinChd1
        '
        Me.txtPinChd1.AutoFocus = False
        Me.txtPinChd1.BlockChr = "'"
        Me.txtPinChd1.ClearOnDisable = True
        Me.txtPinChd1.CustomInputCharSet = ""
        Me.txtPinChd1.DBFieldName = "TaxD_ChdPin1"
        Me.txtPinChd1.Enabled = False
        Me.txtPinChd1.ErrorCode = "E0013"
        Me.txtPinChd1.InfoText = Nothing
        Me.txtPinChd1.Limit = False
        Me.txtPinChd1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd1.LimitMaxEcode = Nothing
        Me.txtPinChd1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd1.LimitMinEcode = Nothing
        Me.txtPinChd1.Location = New System.Drawing.Point(11, 35)
        Me.txtPinChd1.MaxLength = 13
        Me.txtPinChd1.Name = "txtPinChd1"
        Me.txtPinChd1.NotifyCode = Nothing
        Me.txtPinChd1.RemoveEnter = True
        Me.txtPinChd1.Size = New System.Drawing.Size(111, 20)
        Me.txtPinChd1.TabIndex = 12
        Me.txtPinChd1.Tag = "un"
        Me.txtPinChd1.TagID = "sonpin"
        Me.txtPinChd1.ValueNotZero = False
        '
        'txtExtSpo1
        '
        Me.txtExtSpo1.AutoCovtFormat = True
        Me.txtExtSpo1.AutoFocus = False
        Me.txtExtSpo1.BackColor = System.Drawing.Color.White
        Me.txtExtSpo1.BlockChr = "'"
        Me.txtExtSpo1.ClearOnDisable = False
        Me.txtExtSpo1.CustomInputCharSet = ""
        Me.txtExtSpo1.DBFieldName = "TaxD_ChdAmtSpo"
        Me.txtExtSpo1.ErrorCode = Nothing
        Me.txtExtSpo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExtSpo1.InfoText = Nothing
        Me.txtExtSpo1.Limit = False
        Me.txtExtSpo1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtSpo1.LimitMaxEcode = Nothing
        Me.txtExtSpo1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtSpo1.LimitMinEcode = Nothing
        Me.txtExtSpo1.Location = New System.Drawing.Point(663, 8)
        Me.txtExtSpo1.MaxLength = 13
        Me.txtExtSpo1.Name = "txtExtSpo1"
        Me.txtExtSpo1.NegativeValueEnable = False
        Me.txtExtSpo1.NotifyCode = Nothing
        Me.txtExtSpo1.ReadOnly = True
        Me.txtExtSpo1.RemoveEnter = True
        Me.txtExtSpo1.Size = New System.Drawing.Size(149, 21)
        Me.txtExtSpo1.TabIndex = 11
        Me.txtExtSpo1.TagID = Nothing
        Me.txtExtSpo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExtInc1
        '
        Me.txtExtInc1.AutoCovtFormat = True
        Me.txtExtInc1.AutoFocus = False
        Me.txtExtInc1.BackColor = System.Drawing.Color.White
        Me.txtExtInc1.BlockChr = "'"
        Me.txtExtInc1.ClearOnDisable = False
        Me.txtExtInc1.CustomInputCharSet = ""
        Me.txtExtInc1.DBFieldName = "TaxD_ChdAmt"
        Me.txtExtInc1.ErrorCode = Nothing
        Me.txtExtInc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExtInc1.InfoText = Nothing
        Me.txtExtInc1.Limit = False
        Me.txtExtInc1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtInc1.LimitMaxEcode = Nothing
        Me.txtExtInc1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExtInc1.LimitMinEcode = Nothing
        Me.txtExtInc1.Location = New System.Drawing.Point(453, 8)
        Me.txtExtInc1.MaxLength = 13
        Me.txtExtInc1.Name = "txtExtInc1"
        Me.txtExtInc1.NegativeValueEnable = False
        Me.txtExtInc1.NotifyCode = Nothing
        Me.txtExtInc1.ReadOnly = True
        Me.txtExtInc1.RemoveEnter = True
        Me.txtExtInc1.Size = New System.Drawing.Size(149, 21)
        Me.txtExtInc1.TabIndex = 10
        Me.txtExtInc1.TagID = Nothing
        Me.txtExtInc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSonNum
        '
        Me.txtSonNum.AutoFocus = False
        Me.txtSonNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSonNum.BlockChr = "'"
        Me.txtSonNum.ClearOnDisable = True
        Me.txtSonNum.CustomInputCharSet = ""
        Me.txtSonNum.DBFieldName = "TaxD_ChdNum"
        Me.txtSonNum.Enabled = False
        Me.txtSonNum.ErrorCode = Nothing
        Me.txtSonNum.InfoText = Nothing
        Me.txtSonNum.Limit = False
        Me.txtSonNum.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSonNum.LimitMaxEcode = Nothing
        Me.txtSonNum.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSonNum.LimitMinEcode = Nothing
        Me.txtSonNum.Location = New System.Drawing.Point(152, 8)
        Me.txtSonNum.MaxLength = 1
        Me.txtSonNum.Name = "txtSonNum"
        Me.txtSonNum.NotifyCode = Nothing
        Me.txtSonNum.RemoveEnter = True
        Me.txtSonNum.Size = New System.Drawing.Size(56, 20)
        Me.txtSonNum.TabIndex = 9
        Me.txtSonNum.Tag = "1"
        Me.txtSonNum.TagID = Nothing
        Me.txtSonNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSonNum.ValueNotZero = True
        '
        'ChkBox1
        '
        Me.ChkBox1.AutoSize = True
        Me.ChkBox1.AutoUnCheckOnDis = False
        Me.ChkBox1.CodeID = Nothing
        Me.ChkBox1.DBFieldName = Nothing
        Me.ChkBox1.ECodeMax = Nothing
        Me.ChkBox1.ECodeMin = Nothing
        Me.ChkBox1.LimitMax = 0.0R
        Me.ChkBox1.LimitMin = 0.0R
        Me.ChkBox1.Location = New System.Drawing.Point(12, 10)
        Me.ChkBox1.Name = "ChkBox1"
        Me.ChkBox1.Size = New System.Drawing.Size(133, 17)
        Me.ChkBox1.TabIndex = 8
        Me.ChkBox1.Tag = "1"
        Me.ChkBox1.TagDbl = 0.0R
        Me.ChkBox1.TagStr = Nothing
        Me.ChkBox1.TagStrII = Nothing
        Me.ChkBox1.Text = "บุตร คนละ 30,000 บาท"
        Me.ChkBox1.TipStr = Nothing
        Me.ChkBox1.UseVisualStyleBackColor = True
        '
        'txtPinChd4
        '
        Me.txtPinChd4.AutoFocus = False
        Me.txtPinChd4.BlockChr = "'"
        Me.txtPinChd4.ClearOnDisable = True
        Me.txtPinChd4.CustomInputCharSet = ""
        Me.txtPinChd4.DBFieldName = "TaxD_ChdPin4"
        Me.txtPinChd4.Enabled = False
        Me.txtPinChd4.ErrorCode = "E0013"
        Me.txtPinChd4.InfoText = Nothing
        Me.txtPinChd4.Limit = False
        Me.txtPinChd4.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd4.LimitMaxEcode = Nothing
        Me.txtPinChd4.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd4.LimitMinEcode = Nothing
        Me.txtPinChd4.Location = New System.Drawing.Point(11, 61)
        Me.txtPinChd4.MaxLength = 13
        Me.txtPinChd4.Name = "txtPinChd4"
        Me.txtPinChd4.NotifyCode = Nothing
        Me.txtPinChd4.RemoveEnter = True
        Me.txtPinChd4.Size = New System.Drawing.Size(111, 20)
        Me.txtPinChd4.TabIndex = 15
        Me.txtPinChd4.Tag = "un"
        Me.txtPinChd4.TagID = "sonpin"
        Me.txtPinChd4.ValueNotZero = False
        '
        'txtPinChd5
        '
        Me.txtPinChd5.AutoFocus = False
        Me.txtPinChd5.BlockChr = "'"
        Me.txtPinChd5.ClearOnDisable = True
        Me.txtPinChd5.CustomInputCharSet = ""
        Me.txtPinChd5.DBFieldName = "TaxD_ChdPin5"
        Me.txtPinChd5.Enabled = False
        Me.txtPinChd5.ErrorCode = "E0013"
        Me.txtPinChd5.InfoText = Nothing
        Me.txtPinChd5.Limit = False
        Me.txtPinChd5.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd5.LimitMaxEcode = Nothing
        Me.txtPinChd5.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd5.LimitMinEcode = Nothing
        Me.txtPinChd5.Location = New System.Drawing.Point(128, 61)
        Me.txtPinChd5.MaxLength = 13
        Me.txtPinChd5.Name = "txtPinChd5"
        Me.txtPinChd5.NotifyCode = Nothing
        Me.txtPinChd5.RemoveEnter = True
        Me.txtPinChd5.Size = New System.Drawing.Size(111, 20)
        Me.txtPinChd5.TabIndex = 16
        Me.txtPinChd5.Tag = "un"
        Me.txtPinChd5.TagID = "sonpin"
        Me.txtPinChd5.ValueNotZero = False
        '
        'txtPinChd6
        '
        Me.txtPinChd6.AutoFocus = False
        Me.txtPinChd6.BlockChr = "'"
        Me.txtPinChd6.ClearOnDisable = True
        Me.txtPinChd6.CustomInputCharSet = ""
        Me.txtPinChd6.DBFieldName = "TaxD_ChdPin6"
        Me.txtPinChd6.Enabled = False
        Me.txtPinChd6.ErrorCode = "E0013"
        Me.txtPinChd6.InfoText = Nothing
        Me.txtPinChd6.Limit = False
        Me.txtPinChd6.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd6.LimitMaxEcode = Nothing
        Me.txtPinChd6.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd6.LimitMinEcode = Nothing
        Me.txtPinChd6.Location = New System.Drawing.Point(11, 87)
        Me.txtPinChd6.MaxLength = 13
        Me.txtPinChd6.Name = "txtPinChd6"
        Me.txtPinChd6.NotifyCode = Nothing
        Me.txtPinChd6.RemoveEnter = True
        Me.txtPinChd6.Size = New System.Drawing.Size(111, 20)
        Me.txtPinChd6.TabIndex = 17
        Me.txtPinChd6.Tag = "un"
        Me.txtPinChd6.TagID = "sonpin"
        Me.txtPinChd6.ValueNotZero = False
        '
        'txtPinChd7
        '
        Me.txtPinChd7.AutoFocus = False
        Me.txtPinChd7.BlockChr = "'"
        Me.txtPinChd7.ClearOnDisable = True
        Me.txtPinChd7.CustomInputCharSet = ""
        Me.txtPinChd7.DBFieldName = "TaxD_ChdPin7"
        Me.txtPinChd7.Enabled = False
        Me.txtPinChd7.ErrorCode = "E0013"
        Me.txtPinChd7.InfoText = Nothing
        Me.txtPinChd7.Limit = False
        Me.txtPinChd7.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd7.LimitMaxEcode = Nothing
        Me.txtPinChd7.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinChd7.LimitMinEcode = Nothing
        Me.txtPinChd7.Location = New System.Drawing.Point(128, 87)
        Me.txtPinChd7.MaxLength = 13
        Me.txtPinChd7.Name = "txtPinChd7"
        Me.txtPinChd7.NotifyCode = Nothing
        Me.txtPinChd7.RemoveEnter = True
        Me.txtPinChd7.Size = New System.Drawing.Size(111, 20)
        Me.txtPinChd7.TabIndex = 18
        Me.txtPinChd7.Tag = "un"
        Me.txtPinChd7.TagID = "sonpin"
        Me.txtPinChd7.ValueNotZero = False
        '
        'iControlExtenChild7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtPinChd7)
        Me.Controls.Add(Me.txtPinChd6)
        Me.Controls.Add(Me.txtPinChd5)
        Me.Controls.Add(Me.txtPinChd4)
        Me.Controls.Add(Me.txtPinChd3)
        Me.Controls.Add(Me.txtPinChd2)
        Me.Controls.Add(Me.txtPinChd1)
        Me.Controls.Add(Me.txtExtSpo1)
        Me.Controls.Add(Me.txtExtInc1)
        Me.Controls.Add(Me.txtSonNum)
        Me.Controls.Add(Me.ChkBox1)
        Me.Name = "iControlExtenChild7"
        Me.Size = New System.Drawing.Size(833, 114)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPinChd3 As Material.Design.iTextNumber
    Friend WithEvents txtPinChd2 As Material.Design.iTextNumber
    Friend WithEvents txtPinChd1 As Material.Design.iTextNumber
    Friend WithEvents txtExtSpo1 As Material.Design.iTextCurrency
    Friend WithEvents txtExtInc1 As Material.Design.iTextCurrency
    Friend WithEvents txtSonNum As Material.Design.iTextNumber
    Friend WithEvents ChkBox1 As Material.Design.iChkBox
    Friend WithEvents txtPinChd4 As Material.Design.iTextNumber
    Friend WithEvents txtPinChd5 As Material.Design.iTextNumber
    Friend WithEvents txtPinChd6 As Material.Design.iTextNumber
    Friend WithEvents txtPinChd7 As Material.Design.iTextNumber

End Class
