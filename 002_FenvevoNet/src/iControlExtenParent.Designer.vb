<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlExtenParent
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
        Me.txtExp2Inc = New Material.Design.iTextCurrency()
        Me.txtExp2Spo = New Material.Design.iTextCurrency()
        Me.txtExp1Spo = New Material.Design.iTextCurrency()
        Me.txtExp1Inc = New Material.Design.iTextCurrency()
        Me.txtPinMSpo = New Material.Design.iTextNumber()
        Me.txtPinDSpo = New Material.Design.iTextNumber()
        Me.txtPinMInc = New Material.Design.iTextNumber()
        Me.txtPinDInc = New Material.Design.iTextNumber()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LbTextTitle = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtExp2Inc
        '
        Me.txtExp2Inc.AutoCovtFormat = True
        Me.txtExp2Inc.AutoFocus = False
        Me.txtExp2Inc.BackColor = System.Drawing.Color.White
        Me.txtExp2Inc.BlockChr = "'"
        Me.txtExp2Inc.ClearOnDisable = False
        Me.txtExp2Inc.CustomInputCharSet = ""
        Me.txtExp2Inc.DBFieldName = Nothing
        Me.txtExp2Inc.ErrorCode = Nothing
        Me.txtExp2Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExp2Inc.InfoText = Nothing
        Me.txtExp2Inc.Limit = False
        Me.txtExp2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp2Inc.LimitMaxEcode = Nothing
        Me.txtExp2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp2Inc.LimitMinEcode = Nothing
        Me.txtExp2Inc.Location = New System.Drawing.Point(463, 51)
        Me.txtExp2Inc.MaxLength = 13
        Me.txtExp2Inc.Name = "txtExp2Inc"
        Me.txtExp2Inc.NegativeValueEnable = False
        Me.txtExp2Inc.NotifyCode = Nothing
        Me.txtExp2Inc.RemoveEnter = True
        Me.txtExp2Inc.Size = New System.Drawing.Size(149, 21)
        Me.txtExp2Inc.TabIndex = 7
        Me.txtExp2Inc.Tag = "Inc2"
        Me.txtExp2Inc.TagID = Nothing
        Me.txtExp2Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp2Spo
        '
        Me.txtExp2Spo.AutoCovtFormat = True
        Me.txtExp2Spo.AutoFocus = False
        Me.txtExp2Spo.BackColor = System.Drawing.Color.White
        Me.txtExp2Spo.BlockChr = "'"
        Me.txtExp2Spo.ClearOnDisable = False
        Me.txtExp2Spo.CustomInputCharSet = ""
        Me.txtExp2Spo.DBFieldName = Nothing
        Me.txtExp2Spo.ErrorCode = Nothing
        Me.txtExp2Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExp2Spo.InfoText = Nothing
        Me.txtExp2Spo.Limit = False
        Me.txtExp2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp2Spo.LimitMaxEcode = Nothing
        Me.txtExp2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp2Spo.LimitMinEcode = Nothing
        Me.txtExp2Spo.Location = New System.Drawing.Point(673, 51)
        Me.txtExp2Spo.MaxLength = 13
        Me.txtExp2Spo.Name = "txtExp2Spo"
        Me.txtExp2Spo.NegativeValueEnable = False
        Me.txtExp2Spo.NotifyCode = Nothing
        Me.txtExp2Spo.RemoveEnter = True
        Me.txtExp2Spo.Size = New System.Drawing.Size(149, 21)
        Me.txtExp2Spo.TabIndex = 8
        Me.txtExp2Spo.Tag = "Spo2"
        Me.txtExp2Spo.TagID = Nothing
        Me.txtExp2Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp1Spo
        '
        Me.txtExp1Spo.AutoCovtFormat = True
        Me.txtExp1Spo.AutoFocus = False
        Me.txtExp1Spo.BackColor = System.Drawing.Color.White
        Me.txtExp1Spo.BlockChr = "'"
        Me.txtExp1Spo.ClearOnDisable = False
        Me.txtExp1Spo.CustomInputCharSet = ""
        Me.txtExp1Spo.DBFieldName = Nothing
        Me.txtExp1Spo.ErrorCode = Nothing
        Me.txtExp1Spo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExp1Spo.InfoText = Nothing
        Me.txtExp1Spo.Limit = False
        Me.txtExp1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp1Spo.LimitMaxEcode = Nothing
        Me.txtExp1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp1Spo.LimitMinEcode = Nothing
        Me.txtExp1Spo.Location = New System.Drawing.Point(673, 27)
        Me.txtExp1Spo.MaxLength = 13
        Me.txtExp1Spo.Name = "txtExp1Spo"
        Me.txtExp1Spo.NegativeValueEnable = False
        Me.txtExp1Spo.NotifyCode = Nothing
        Me.txtExp1Spo.RemoveEnter = True
        Me.txtExp1Spo.Size = New System.Drawing.Size(149, 21)
        Me.txtExp1Spo.TabIndex = 6
        Me.txtExp1Spo.Tag = "Spo1"
        Me.txtExp1Spo.TagID = Nothing
        Me.txtExp1Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp1Inc
        '
        Me.txtExp1Inc.AutoCovtFormat = True
        Me.txtExp1Inc.AutoFocus = False
        Me.txtExp1Inc.BackColor = System.Drawing.Color.White
        Me.txtExp1Inc.BlockChr = "'"
        Me.txtExp1Inc.ClearOnDisable = False
        Me.txtExp1Inc.CustomInputCharSet = ""
        Me.txtExp1Inc.DBFieldName = Nothing
        Me.txtExp1Inc.ErrorCode = Nothing
        Me.txtExp1Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExp1Inc.InfoText = Nothing
        Me.txtExp1Inc.Limit = False
        Me.txtExp1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp1Inc.LimitMaxEcode = Nothing
        Me.txtExp1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExp1Inc.LimitMinEcode = Nothing
        Me.txtExp1Inc.Location = New System.Drawing.Point(463, 27)
        Me.txtExp1Inc.MaxLength = 13
        Me.txtExp1Inc.Name = "txtExp1Inc"
        Me.txtExp1Inc.NegativeValueEnable = False
        Me.txtExp1Inc.NotifyCode = Nothing
        Me.txtExp1Inc.RemoveEnter = True
        Me.txtExp1Inc.Size = New System.Drawing.Size(149, 21)
        Me.txtExp1Inc.TabIndex = 5
        Me.txtExp1Inc.Tag = "Inc1"
        Me.txtExp1Inc.TagID = Nothing
        Me.txtExp1Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPinMSpo
        '
        Me.txtPinMSpo.AutoFocus = False
        Me.txtPinMSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPinMSpo.BlockChr = "'"
        Me.txtPinMSpo.ClearOnDisable = False
        Me.txtPinMSpo.CustomInputCharSet = ""
        Me.txtPinMSpo.DBFieldName = Nothing
        Me.txtPinMSpo.ErrorCode = Nothing
        Me.txtPinMSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPinMSpo.InfoText = Nothing
        Me.txtPinMSpo.Limit = False
        Me.txtPinMSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinMSpo.LimitMaxEcode = Nothing
        Me.txtPinMSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinMSpo.LimitMinEcode = Nothing
        Me.txtPinMSpo.Location = New System.Drawing.Point(269, 104)
        Me.txtPinMSpo.MaxLength = 13
        Me.txtPinMSpo.Name = "txtPinMSpo"
        Me.txtPinMSpo.NotifyCode = Nothing
        Me.txtPinMSpo.RemoveEnter = True
        Me.txtPinMSpo.Size = New System.Drawing.Size(125, 21)
        Me.txtPinMSpo.TabIndex = 4
        Me.txtPinMSpo.Tag = "spo"
        Me.txtPinMSpo.TagID = "spo_mon"
        Me.txtPinMSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPinMSpo.ValueNotZero = False
        '
        'txtPinDSpo
        '
        Me.txtPinDSpo.AutoFocus = False
        Me.txtPinDSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPinDSpo.BlockChr = "'"
        Me.txtPinDSpo.ClearOnDisable = False
        Me.txtPinDSpo.CustomInputCharSet = ""
        Me.txtPinDSpo.DBFieldName = Nothing
        Me.txtPinDSpo.ErrorCode = Nothing
        Me.txtPinDSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPinDSpo.InfoText = Nothing
        Me.txtPinDSpo.Limit = False
        Me.txtPinDSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinDSpo.LimitMaxEcode = Nothing
        Me.txtPinDSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinDSpo.LimitMinEcode = Nothing
        Me.txtPinDSpo.Location = New System.Drawing.Point(269, 80)
        Me.txtPinDSpo.MaxLength = 13
        Me.txtPinDSpo.Name = "txtPinDSpo"
        Me.txtPinDSpo.NotifyCode = Nothing
        Me.txtPinDSpo.RemoveEnter = True
        Me.txtPinDSpo.Size = New System.Drawing.Size(125, 21)
        Me.txtPinDSpo.TabIndex = 3
        Me.txtPinDSpo.Tag = "spo"
        Me.txtPinDSpo.TagID = "spo_dad"
        Me.txtPinDSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPinDSpo.ValueNotZero = False
        '
        'txtPinMInc
        '
        Me.txtPinMInc.AutoFocus = False
        Me.txtPinMInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPinMInc.BlockChr = "'"
        Me.txtPinMInc.ClearOnDisable = False
        Me.txtPinMInc.CustomInputCharSet = ""
        Me.txtPinMInc.DBFieldName = Nothing
        Me.txtPinMInc.ErrorCode = Nothing
        Me.txtPinMInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPinMInc.InfoText = Nothing
        Me.txtPinMInc.Limit = False
        Me.txtPinMInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinMInc.LimitMaxEcode = Nothing
        Me.txtPinMInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinMInc.LimitMinEcode = Nothing
        Me.txtPinMInc.Location = New System.Drawing.Point(269, 51)
        Me.txtPinMInc.MaxLength = 13
        Me.txtPinMInc.Name = "txtPinMInc"
        Me.txtPinMInc.NotifyCode = Nothing
        Me.txtPinMInc.RemoveEnter = True
        Me.txtPinMInc.Size = New System.Drawing.Size(125, 21)
        Me.txtPinMInc.TabIndex = 2
        Me.txtPinMInc.Tag = "inc"
        Me.txtPinMInc.TagID = "inc_mon"
        Me.txtPinMInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPinMInc.ValueNotZero = False
        '
        'txtPinDInc
        '
        Me.txtPinDInc.AutoFocus = False
        Me.txtPinDInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPinDInc.BlockChr = "'"
        Me.txtPinDInc.ClearOnDisable = False
        Me.txtPinDInc.CustomInputCharSet = ""
        Me.txtPinDInc.DBFieldName = Nothing
        Me.txtPinDInc.ErrorCode = Nothing
        Me.txtPinDInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPinDInc.InfoText = Nothing
        Me.txtPinDInc.Limit = False
        Me.txtPinDInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinDInc.LimitMaxEcode = Nothing
        Me.txtPinDInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPinDInc.LimitMinEcode = Nothing
        Me.txtPinDInc.Location = New System.Drawing.Point(269, 27)
        Me.txtPinDInc.MaxLength = 13
        Me.txtPinDInc.Name = "txtPinDInc"
        Me.txtPinDInc.NotifyCode = Nothing
        Me.txtPinDInc.RemoveEnter = True
        Me.txtPinDInc.Size = New System.Drawing.Size(125, 21)
        Me.txtPinDInc.TabIndex = 1
        Me.txtPinDInc.Tag = "inc"
        Me.txtPinDInc.TagID = "inc_dad"
        Me.txtPinDInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPinDInc.ValueNotZero = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(98, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "มารดา เลขประจำตัวประชาชน"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(98, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "มารดา เลขประจำตัวประชาชน"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(98, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "บิดา เลขประจำตัวประชาชน"
        '
        'LbTextTitle
        '
        Me.LbTextTitle.AutoSize = True
        Me.LbTextTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTextTitle.Location = New System.Drawing.Point(22, 4)
        Me.LbTextTitle.Name = "LbTextTitle"
        Me.LbTextTitle.Size = New System.Drawing.Size(232, 16)
        Me.LbTextTitle.TabIndex = 7
        Me.LbTextTitle.Text = "อุปการะเลี้ยงดูบิดามารดาที่มีอายุตั้งแต่ 60 ปีขึ้นไป"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(98, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "บิดา เลขประจำตัวประชาชน"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(42, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "คู่สมรส"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "ผู้มีเงินได้"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Location = New System.Drawing.Point(-2, -1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(900, 2)
        Me.Label8.TabIndex = 25
        '
        'iControlExtenParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtExp2Inc)
        Me.Controls.Add(Me.txtExp2Spo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtExp1Spo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtExp1Inc)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtPinMSpo)
        Me.Controls.Add(Me.LbTextTitle)
        Me.Controls.Add(Me.txtPinDSpo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPinMInc)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPinDInc)
        Me.Controls.Add(Me.Label5)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "iControlExtenParent"
        Me.Size = New System.Drawing.Size(898, 126)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtExp2Inc As Material.Design.iTextCurrency
    Friend WithEvents txtExp2Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExp1Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExp1Inc As Material.Design.iTextCurrency
    Friend WithEvents txtPinMSpo As Material.Design.iTextNumber
    Friend WithEvents txtPinDSpo As Material.Design.iTextNumber
    Friend WithEvents txtPinMInc As Material.Design.iTextNumber
    Friend WithEvents txtPinDInc As Material.Design.iTextNumber
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LbTextTitle As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
