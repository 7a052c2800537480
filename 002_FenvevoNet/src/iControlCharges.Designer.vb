<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class iControlCharges
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtExp1Inc = New Material.Design.iTextCurrency()
        Me.lb65year = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtExp2Inc = New Material.Design.iTextCurrency()
        Me.txtTotSpo = New Material.Design.iTextCurrency()
        Me.txtTotInc = New Material.Design.iTextCurrency()
        Me.txtExp3Inc = New Material.Design.iTextCurrency()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelInc = New System.Windows.Forms.Panel()
        Me.PanelSpo = New System.Windows.Forms.Panel()
        Me.txtExp1Spo = New Material.Design.iTextCurrency()
        Me.txtExp2Spo = New Material.Design.iTextCurrency()
        Me.txtExp3Spo = New Material.Design.iTextCurrency()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.lbDesc = New System.Windows.Forms.Label()
        Me.PanelInc.SuspendLayout()
        Me.PanelSpo.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtExp1Inc
        '
        Me.txtExp1Inc.AutoCovtFormat = True
        Me.txtExp1Inc.AutoFocus = False
        Me.txtExp1Inc.BackColor = System.Drawing.Color.White
        Me.txtExp1Inc.ClearOnDisable = False
        Me.txtExp1Inc.CustomInputCharSet = ""
        Me.txtExp1Inc.DBFieldName = "IncServ"
        Me.txtExp1Inc.ErrorCode = Nothing
        Me.txtExp1Inc.InfoText = Nothing
        Me.txtExp1Inc.Location = New System.Drawing.Point(3, 3)
        Me.txtExp1Inc.MaxLength = 13
        Me.txtExp1Inc.Name = "txtExp1Inc"
        Me.txtExp1Inc.NegativeValueEnable = False
        Me.txtExp1Inc.NotifyCode = Nothing
        Me.txtExp1Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExp1Inc.TabIndex = 1
        Me.txtExp1Inc.TagID = Nothing
        Me.txtExp1Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb65year
        '
        Me.lb65year.AutoSize = True
        Me.lb65year.BackColor = System.Drawing.Color.RoyalBlue
        Me.lb65year.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lb65year.ForeColor = System.Drawing.Color.White
        Me.lb65year.Location = New System.Drawing.Point(3, 5)
        Me.lb65year.Name = "lb65year"
        Me.lb65year.Size = New System.Drawing.Size(140, 18)
        Me.lb65year.TabIndex = 6
        Me.lb65year.Text = "รายละเอียดค่าใช้จ่ายจริง"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(345, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "1. ต้นทุนการให้บริการ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(345, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "2. เงินเดือน / ค่าจ้าง"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(345, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "3. ค่าใช้จ่ายอื่น ๆ"
        '
        'txtExp2Inc
        '
        Me.txtExp2Inc.AutoCovtFormat = True
        Me.txtExp2Inc.AutoFocus = False
        Me.txtExp2Inc.BackColor = System.Drawing.Color.White
        Me.txtExp2Inc.ClearOnDisable = False
        Me.txtExp2Inc.CustomInputCharSet = ""
        Me.txtExp2Inc.DBFieldName = "IncSaly"
        Me.txtExp2Inc.ErrorCode = Nothing
        Me.txtExp2Inc.InfoText = Nothing
        Me.txtExp2Inc.Location = New System.Drawing.Point(3, 25)
        Me.txtExp2Inc.MaxLength = 13
        Me.txtExp2Inc.Name = "txtExp2Inc"
        Me.txtExp2Inc.NegativeValueEnable = False
        Me.txtExp2Inc.NotifyCode = Nothing
        Me.txtExp2Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExp2Inc.TabIndex = 3
        Me.txtExp2Inc.TagID = Nothing
        Me.txtExp2Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotSpo
        '
        Me.txtTotSpo.AutoCovtFormat = True
        Me.txtTotSpo.AutoFocus = True
        Me.txtTotSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtTotSpo.ClearOnDisable = False
        Me.txtTotSpo.CustomInputCharSet = ""
        Me.txtTotSpo.DBFieldName = "SpoSum"
        Me.txtTotSpo.ErrorCode = Nothing
        Me.txtTotSpo.InfoText = Nothing
        Me.txtTotSpo.Location = New System.Drawing.Point(674, 103)
        Me.txtTotSpo.MaxLength = 13
        Me.txtTotSpo.Name = "txtTotSpo"
        Me.txtTotSpo.NegativeValueEnable = False
        Me.txtTotSpo.NotifyCode = Nothing
        Me.txtTotSpo.ReadOnly = True
        Me.txtTotSpo.Size = New System.Drawing.Size(149, 20)
        Me.txtTotSpo.TabIndex = 7
        Me.txtTotSpo.TagID = Nothing
        Me.txtTotSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotInc
        '
        Me.txtTotInc.AutoCovtFormat = True
        Me.txtTotInc.AutoFocus = True
        Me.txtTotInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtTotInc.ClearOnDisable = False
        Me.txtTotInc.CustomInputCharSet = ""
        Me.txtTotInc.DBFieldName = "IncSum"
        Me.txtTotInc.ErrorCode = Nothing
        Me.txtTotInc.InfoText = Nothing
        Me.txtTotInc.Location = New System.Drawing.Point(461, 103)
        Me.txtTotInc.MaxLength = 13
        Me.txtTotInc.Name = "txtTotInc"
        Me.txtTotInc.NegativeValueEnable = False
        Me.txtTotInc.NotifyCode = Nothing
        Me.txtTotInc.ReadOnly = True
        Me.txtTotInc.Size = New System.Drawing.Size(149, 20)
        Me.txtTotInc.TabIndex = 7
        Me.txtTotInc.TagID = Nothing
        Me.txtTotInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp3Inc
        '
        Me.txtExp3Inc.AutoCovtFormat = True
        Me.txtExp3Inc.AutoFocus = False
        Me.txtExp3Inc.BackColor = System.Drawing.Color.White
        Me.txtExp3Inc.ClearOnDisable = False
        Me.txtExp3Inc.CustomInputCharSet = ""
        Me.txtExp3Inc.DBFieldName = "IncOther"
        Me.txtExp3Inc.ErrorCode = Nothing
        Me.txtExp3Inc.InfoText = Nothing
        Me.txtExp3Inc.Location = New System.Drawing.Point(3, 47)
        Me.txtExp3Inc.MaxLength = 13
        Me.txtExp3Inc.Name = "txtExp3Inc"
        Me.txtExp3Inc.NegativeValueEnable = False
        Me.txtExp3Inc.NotifyCode = Nothing
        Me.txtExp3Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExp3Inc.TabIndex = 5
        Me.txtExp3Inc.TagID = Nothing
        Me.txtExp3Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Gainsboro
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(419, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "รวม"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gainsboro
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(897, 2)
        Me.Label5.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gainsboro
        Me.Label6.Location = New System.Drawing.Point(-1, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(898, 24)
        Me.Label6.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(0, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 24)
        Me.Label7.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.Location = New System.Drawing.Point(0, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(898, 1)
        Me.Label8.TabIndex = 13
        '
        'PanelInc
        '
        Me.PanelInc.Controls.Add(Me.txtExp1Inc)
        Me.PanelInc.Controls.Add(Me.txtExp2Inc)
        Me.PanelInc.Controls.Add(Me.txtExp3Inc)
        Me.PanelInc.Location = New System.Drawing.Point(458, 31)
        Me.PanelInc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelInc.Name = "PanelInc"
        Me.PanelInc.Size = New System.Drawing.Size(159, 68)
        Me.PanelInc.TabIndex = 0
        '
        'PanelSpo
        '
        Me.PanelSpo.Controls.Add(Me.txtExp1Spo)
        Me.PanelSpo.Controls.Add(Me.txtExp2Spo)
        Me.PanelSpo.Controls.Add(Me.txtExp3Spo)
        Me.PanelSpo.Location = New System.Drawing.Point(671, 31)
        Me.PanelSpo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelSpo.Name = "PanelSpo"
        Me.PanelSpo.Size = New System.Drawing.Size(159, 68)
        Me.PanelSpo.TabIndex = 0
        '
        'txtExp1Spo
        '
        Me.txtExp1Spo.AutoCovtFormat = True
        Me.txtExp1Spo.AutoFocus = False
        Me.txtExp1Spo.BackColor = System.Drawing.Color.White
        Me.txtExp1Spo.ClearOnDisable = False
        Me.txtExp1Spo.CustomInputCharSet = ""
        Me.txtExp1Spo.DBFieldName = "SpoServ"
        Me.txtExp1Spo.ErrorCode = Nothing
        Me.txtExp1Spo.InfoText = Nothing
        Me.txtExp1Spo.Location = New System.Drawing.Point(3, 3)
        Me.txtExp1Spo.MaxLength = 13
        Me.txtExp1Spo.Name = "txtExp1Spo"
        Me.txtExp1Spo.NegativeValueEnable = False
        Me.txtExp1Spo.NotifyCode = Nothing
        Me.txtExp1Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExp1Spo.TabIndex = 2
        Me.txtExp1Spo.TagID = Nothing
        Me.txtExp1Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp2Spo
        '
        Me.txtExp2Spo.AutoCovtFormat = True
        Me.txtExp2Spo.AutoFocus = False
        Me.txtExp2Spo.BackColor = System.Drawing.Color.White
        Me.txtExp2Spo.ClearOnDisable = False
        Me.txtExp2Spo.CustomInputCharSet = ""
        Me.txtExp2Spo.DBFieldName = "SpoSaly"
        Me.txtExp2Spo.ErrorCode = Nothing
        Me.txtExp2Spo.InfoText = Nothing
        Me.txtExp2Spo.Location = New System.Drawing.Point(3, 25)
        Me.txtExp2Spo.MaxLength = 13
        Me.txtExp2Spo.Name = "txtExp2Spo"
        Me.txtExp2Spo.NegativeValueEnable = False
        Me.txtExp2Spo.NotifyCode = Nothing
        Me.txtExp2Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExp2Spo.TabIndex = 4
        Me.txtExp2Spo.TagID = Nothing
        Me.txtExp2Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExp3Spo
        '
        Me.txtExp3Spo.AutoCovtFormat = True
        Me.txtExp3Spo.AutoFocus = False
        Me.txtExp3Spo.BackColor = System.Drawing.Color.White
        Me.txtExp3Spo.ClearOnDisable = False
        Me.txtExp3Spo.CustomInputCharSet = ""
        Me.txtExp3Spo.DBFieldName = "SpoOther"
        Me.txtExp3Spo.ErrorCode = Nothing
        Me.txtExp3Spo.InfoText = Nothing
        Me.txtExp3Spo.Location = New System.Drawing.Point(3, 47)
        Me.txtExp3Spo.MaxLength = 13
        Me.txtExp3Spo.Name = "txtExp3Spo"
        Me.txtExp3Spo.NegativeValueEnable = False
        Me.txtExp3Spo.NotifyCode = Nothing
        Me.txtExp3Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExp3Spo.TabIndex = 6
        Me.txtExp3Spo.TagID = Nothing
        Me.txtExp3Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnInsert
        '
        Me.btnInsert.Location = New System.Drawing.Point(785, 6)
        Me.btnInsert.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(107, 19)
        Me.btnInsert.TabIndex = 14
        Me.btnInsert.Text = "Insert"
        Me.btnInsert.UseVisualStyleBackColor = True
        Me.btnInsert.Visible = False
        '
        'lbDesc
        '
        Me.lbDesc.AutoSize = True
        Me.lbDesc.BackColor = System.Drawing.Color.Transparent
        Me.lbDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbDesc.ForeColor = System.Drawing.Color.Black
        Me.lbDesc.Location = New System.Drawing.Point(146, 7)
        Me.lbDesc.Name = "lbDesc"
        Me.lbDesc.Size = New System.Drawing.Size(420, 15)
        Me.lbDesc.TabIndex = 6
        Me.lbDesc.Text = "รายการค่าใช้จ่ายจริงที่ขอหักตามความจำเป็นและสมควร สำหรับเงินได้ ตามมาตรา 40({0})"
        '
        'iControlCharges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.PanelSpo)
        Me.Controls.Add(Me.PanelInc)
        Me.Controls.Add(Me.lbDesc)
        Me.Controls.Add(Me.lb65year)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtTotInc)
        Me.Controls.Add(Me.txtTotSpo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "iControlCharges"
        Me.Size = New System.Drawing.Size(895, 125)
        Me.PanelInc.ResumeLayout(False)
        Me.PanelInc.PerformLayout()
        Me.PanelSpo.ResumeLayout(False)
        Me.PanelSpo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtExp1Inc As Material.Design.iTextCurrency
    Friend WithEvents lb65year As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtExp2Inc As Material.Design.iTextCurrency
    Friend WithEvents txtTotSpo As Material.Design.iTextCurrency
    Friend WithEvents txtTotInc As Material.Design.iTextCurrency
    Friend WithEvents txtExp3Inc As Material.Design.iTextCurrency
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents PanelInc As Panel
    Friend WithEvents PanelSpo As Panel
    Friend WithEvents txtExp1Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExp2Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExp3Spo As Material.Design.iTextCurrency
    Friend WithEvents btnInsert As Button
    Friend WithEvents lbDesc As Label
End Class
