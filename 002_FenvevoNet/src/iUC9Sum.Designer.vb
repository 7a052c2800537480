<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iUC9Sum
    Inherits System.Windows.Forms.UserControl

    'UserControl ลบ dispose เพื่อล้างรายการคอมโพเนนต์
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

    'จำเป็นสำหรับ Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'หมายเหตุ: โพรซีเยอร์ต่อไปนี้จำเป็นสำหรับ Windows Form Designer
    'สามารถแก้ไขได้โดยใช้ Windows Form Designer  
    'ห้ามแก้ไขด้วย Code Editor
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtTotalInc = New Material.Design.iTextCurrency()
        Me.txtTotalSpo = New Material.Design.iTextCurrency()
        Me.ChkBoxInc1 = New Material.Design.iChkBox()
        Me.ChkBoxInc2 = New Material.Design.iChkBox()
        Me.ChkBoxSpo1 = New Material.Design.iChkBox()
        Me.ChkBoxSpo2 = New Material.Design.iChkBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.IButton1 = New Material.Design.iButton()
        Me.btnAdd = New Material.Design.iButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IControlNaviUnder1 = New Fenvevo.Net.iControlNaviUnder()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtTotalInc
        '
        Me.txtTotalInc.AutoCovtFormat = False
        Me.txtTotalInc.AutoFocus = False
        Me.txtTotalInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalInc.ClearOnDisable = False
        Me.txtTotalInc.CustomInputCharSet = ""
        Me.txtTotalInc.DBFieldName = "f409_TotNet"
        Me.txtTotalInc.ErrorCode = Nothing
        Me.txtTotalInc.InfoText = Nothing
        Me.txtTotalInc.Location = New System.Drawing.Point(477, 6)
        Me.txtTotalInc.MaxLength = 13
        Me.txtTotalInc.Name = "txtTotalInc"
        Me.txtTotalInc.NegativeValueEnable = False
        Me.txtTotalInc.NotifyCode = Nothing
        Me.txtTotalInc.ReadOnly = True
        Me.txtTotalInc.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalInc.TabIndex = 6
        Me.txtTotalInc.Tag = "Inc"
        Me.txtTotalInc.TagID = Nothing
        Me.txtTotalInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSpo
        '
        Me.txtTotalSpo.AutoCovtFormat = False
        Me.txtTotalSpo.AutoFocus = False
        Me.txtTotalSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotalSpo.ClearOnDisable = False
        Me.txtTotalSpo.CustomInputCharSet = ""
        Me.txtTotalSpo.DBFieldName = "f409_TotNetSpo"
        Me.txtTotalSpo.ErrorCode = Nothing
        Me.txtTotalSpo.InfoText = Nothing
        Me.txtTotalSpo.Location = New System.Drawing.Point(667, 6)
        Me.txtTotalSpo.MaxLength = 13
        Me.txtTotalSpo.Name = "txtTotalSpo"
        Me.txtTotalSpo.NegativeValueEnable = False
        Me.txtTotalSpo.NotifyCode = Nothing
        Me.txtTotalSpo.ReadOnly = True
        Me.txtTotalSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalSpo.TabIndex = 13
        Me.txtTotalSpo.Tag = "Spo"
        Me.txtTotalSpo.TagID = Nothing
        Me.txtTotalSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ChkBoxInc1
        '
        Me.ChkBoxInc1.AutoSize = True
        Me.ChkBoxInc1.AutoUnCheckOnDis = False
        Me.ChkBoxInc1.CodeID = Nothing
        Me.ChkBoxInc1.DBFieldName = "f409_StatusNet"
        Me.ChkBoxInc1.ECodeMax = Nothing
        Me.ChkBoxInc1.ECodeMin = Nothing
        Me.ChkBoxInc1.Enabled = False
        Me.ChkBoxInc1.LimitMax = 0.0R
        Me.ChkBoxInc1.LimitMin = 0.0R
        Me.ChkBoxInc1.Location = New System.Drawing.Point(384, 2)
        Me.ChkBoxInc1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkBoxInc1.Name = "ChkBoxInc1"
        Me.ChkBoxInc1.Size = New System.Drawing.Size(88, 17)
        Me.ChkBoxInc1.TabIndex = 14
        Me.ChkBoxInc1.TagDbl = 0.0R
        Me.ChkBoxInc1.TagStr = "0"
        Me.ChkBoxInc1.TagStrII = Nothing
        Me.ChkBoxInc1.Text = "ชำระเพิ่มเติม"
        Me.ChkBoxInc1.TipStr = Nothing
        Me.ChkBoxInc1.UseVisualStyleBackColor = True
        '
        'ChkBoxInc2
        '
        Me.ChkBoxInc2.AutoSize = True
        Me.ChkBoxInc2.AutoUnCheckOnDis = False
        Me.ChkBoxInc2.CodeID = Nothing
        Me.ChkBoxInc2.DBFieldName = "f409_StatusNet"
        Me.ChkBoxInc2.ECodeMax = Nothing
        Me.ChkBoxInc2.ECodeMin = Nothing
        Me.ChkBoxInc2.Enabled = False
        Me.ChkBoxInc2.LimitMax = 0.0R
        Me.ChkBoxInc2.LimitMin = 0.0R
        Me.ChkBoxInc2.Location = New System.Drawing.Point(384, 15)
        Me.ChkBoxInc2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkBoxInc2.Name = "ChkBoxInc2"
        Me.ChkBoxInc2.Size = New System.Drawing.Size(81, 17)
        Me.ChkBoxInc2.TabIndex = 14
        Me.ChkBoxInc2.TagDbl = 0.0R
        Me.ChkBoxInc2.TagStr = "1"
        Me.ChkBoxInc2.TagStrII = Nothing
        Me.ChkBoxInc2.Text = "ชำระไว้เกิน"
        Me.ChkBoxInc2.TipStr = Nothing
        Me.ChkBoxInc2.UseVisualStyleBackColor = True
        '
        'ChkBoxSpo1
        '
        Me.ChkBoxSpo1.AutoSize = True
        Me.ChkBoxSpo1.AutoUnCheckOnDis = False
        Me.ChkBoxSpo1.CodeID = Nothing
        Me.ChkBoxSpo1.DBFieldName = "f409_StatusNetSpo"
        Me.ChkBoxSpo1.ECodeMax = Nothing
        Me.ChkBoxSpo1.ECodeMin = Nothing
        Me.ChkBoxSpo1.Enabled = False
        Me.ChkBoxSpo1.LimitMax = 0.0R
        Me.ChkBoxSpo1.LimitMin = 0.0R
        Me.ChkBoxSpo1.Location = New System.Drawing.Point(583, 2)
        Me.ChkBoxSpo1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkBoxSpo1.Name = "ChkBoxSpo1"
        Me.ChkBoxSpo1.Size = New System.Drawing.Size(88, 17)
        Me.ChkBoxSpo1.TabIndex = 14
        Me.ChkBoxSpo1.TagDbl = 0.0R
        Me.ChkBoxSpo1.TagStr = "0"
        Me.ChkBoxSpo1.TagStrII = Nothing
        Me.ChkBoxSpo1.Text = "ชำระเพิ่มเติม"
        Me.ChkBoxSpo1.TipStr = Nothing
        Me.ChkBoxSpo1.UseVisualStyleBackColor = True
        '
        'ChkBoxSpo2
        '
        Me.ChkBoxSpo2.AutoSize = True
        Me.ChkBoxSpo2.AutoUnCheckOnDis = False
        Me.ChkBoxSpo2.CodeID = Nothing
        Me.ChkBoxSpo2.DBFieldName = "f409_StatusNetSpo"
        Me.ChkBoxSpo2.ECodeMax = Nothing
        Me.ChkBoxSpo2.ECodeMin = Nothing
        Me.ChkBoxSpo2.Enabled = False
        Me.ChkBoxSpo2.LimitMax = 0.0R
        Me.ChkBoxSpo2.LimitMin = 0.0R
        Me.ChkBoxSpo2.Location = New System.Drawing.Point(583, 15)
        Me.ChkBoxSpo2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkBoxSpo2.Name = "ChkBoxSpo2"
        Me.ChkBoxSpo2.Size = New System.Drawing.Size(81, 17)
        Me.ChkBoxSpo2.TabIndex = 14
        Me.ChkBoxSpo2.TagDbl = 0.0R
        Me.ChkBoxSpo2.TagStr = "1"
        Me.ChkBoxSpo2.TagStrII = Nothing
        Me.ChkBoxSpo2.Text = "ชำระไว้เกิน"
        Me.ChkBoxSpo2.TipStr = Nothing
        Me.ChkBoxSpo2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(150, 6)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 19)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Test Insert"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'IButton1
        '
        Me.IButton1.BackColor = System.Drawing.Color.Transparent
        Me.IButton1.BackgroundImage = My.Resources.Resources.cross_16
        Me.IButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.IButton1.DisableOnClick = False
        Me.IButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IButton1.Location = New System.Drawing.Point(773, 4)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(122, 23)
        Me.IButton1.TabIndex = 16
        Me.IButton1.Text = "ล้างข้อมูล"
        Me.IButton1.UseVisualStyleBackColor = False
        Me.IButton1.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BackgroundImage = My.Resources.Resources.plus_16
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.DisableOnClick = False
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(19, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(125, 23)
        Me.btnAdd.TabIndex = 12
        Me.btnAdd.Text = "เพิ่มรายการ"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(2, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(895, 1)
        Me.Label1.TabIndex = 18
        '
        'IControlNaviUnder1
        '
        Me.IControlNaviUnder1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.IControlNaviUnder1.ButtonReset = False
        Me.IControlNaviUnder1.ClearAlertID = Nothing
        Me.IControlNaviUnder1.Location = New System.Drawing.Point(-32, 37)
        Me.IControlNaviUnder1.Name = "IControlNaviUnder1"
        Me.IControlNaviUnder1.NextPage = Nothing
        Me.IControlNaviUnder1.Size = New System.Drawing.Size(898, 36)
        Me.IControlNaviUnder1.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(324, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "รวมภาษีที่"
        '
        'iUC9Sum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.IControlNaviUnder1)
        Me.Controls.Add(Me.IButton1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtTotalSpo)
        Me.Controls.Add(Me.ChkBoxInc2)
        Me.Controls.Add(Me.ChkBoxSpo2)
        Me.Controls.Add(Me.ChkBoxSpo1)
        Me.Controls.Add(Me.ChkBoxInc1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtTotalInc)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "iUC9Sum"
        Me.Size = New System.Drawing.Size(898, 70)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTotalInc As Material.Design.iTextCurrency
    Friend WithEvents btnAdd As Material.Design.iButton
    Friend WithEvents txtTotalSpo As Material.Design.iTextCurrency
    Friend WithEvents ChkBoxInc1 As Material.Design.iChkBox
    Friend WithEvents ChkBoxInc2 As Material.Design.iChkBox
    Friend WithEvents ChkBoxSpo1 As Material.Design.iChkBox
    Friend WithEvents ChkBoxSpo2 As Material.Design.iChkBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents IButton1 As Material.Design.iButton
    Friend WithEvents IControlNaviUnder1 As Fenvevo.Net.iControlNaviUnder
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
