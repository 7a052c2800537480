<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlSum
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
        Me.Panel_Total = New System.Windows.Forms.Panel()
        Me.IButton1 = New Material.Design.iButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbLine = New System.Windows.Forms.Label()
        Me.btnAdd = New Material.Design.iButton()
        Me.txtTotalSpo = New Material.Design.iTextCurrency()
        Me.txtTotalSpoWth = New Material.Design.iTextCurrency()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotalInc = New Material.Design.iTextCurrency()
        Me.txtTotalIncWth = New Material.Design.iTextCurrency()
        Me.IControlNaviUnder1 = New Fenvevo.Net.iControlNaviUnder()
        Me.Panel_Total.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Total
        '
        Me.Panel_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Total.Controls.Add(Me.IControlNaviUnder1)
        Me.Panel_Total.Controls.Add(Me.IButton1)
        Me.Panel_Total.Controls.Add(Me.Label1)
        Me.Panel_Total.Controls.Add(Me.lbLine)
        Me.Panel_Total.Controls.Add(Me.btnAdd)
        Me.Panel_Total.Controls.Add(Me.txtTotalSpo)
        Me.Panel_Total.Controls.Add(Me.txtTotalSpoWth)
        Me.Panel_Total.Controls.Add(Me.Label4)
        Me.Panel_Total.Controls.Add(Me.txtTotalInc)
        Me.Panel_Total.Controls.Add(Me.txtTotalIncWth)
        Me.Panel_Total.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Total.Name = "Panel_Total"
        Me.Panel_Total.Size = New System.Drawing.Size(898, 69)
        Me.Panel_Total.TabIndex = 1
        '
        'IButton1
        '
        Me.IButton1.BackColor = System.Drawing.Color.Transparent
        Me.IButton1.BackgroundImage = Global.Fenvevo.Net.My.Resources.Resources.cross_16
        Me.IButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.IButton1.DisableOnClick = False
        Me.IButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IButton1.Location = New System.Drawing.Point(4, 33)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(152, 25)
        Me.IButton1.TabIndex = 13
        Me.IButton1.Text = "ล้างข้อมูล"
        Me.IButton1.UseVisualStyleBackColor = False
        Me.IButton1.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(-2, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(895, 1)
        Me.Label1.TabIndex = 12
        '
        'lbLine
        '
        Me.lbLine.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lbLine.Location = New System.Drawing.Point(1, 1)
        Me.lbLine.Name = "lbLine"
        Me.lbLine.Size = New System.Drawing.Size(895, 1)
        Me.lbLine.TabIndex = 11
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.BackgroundImage = Global.Fenvevo.Net.My.Resources.Resources.plus_16
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.DisableOnClick = False
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(19, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(125, 23)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Text = "เพิ่มรายการ"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'txtTotalSpo
        '
        Me.txtTotalSpo.AutoCovtFormat = True
        Me.txtTotalSpo.AutoFocus = False
        Me.txtTotalSpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtTotalSpo.ClearOnDisable = False
        Me.txtTotalSpo.CustomInputCharSet = ""
        Me.txtTotalSpo.DBFieldName = "SpoNet"
        Me.txtTotalSpo.ErrorCode = Nothing
        Me.txtTotalSpo.InfoText = Nothing
        Me.txtTotalSpo.Location = New System.Drawing.Point(673, 6)
        Me.txtTotalSpo.MaxLength = 13
        Me.txtTotalSpo.Name = "txtTotalSpo"
        Me.txtTotalSpo.NegativeValueEnable = False
        Me.txtTotalSpo.NotifyCode = Nothing
        Me.txtTotalSpo.ReadOnly = True
        Me.txtTotalSpo.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalSpo.TabIndex = 5
        Me.txtTotalSpo.TagID = Nothing
        Me.txtTotalSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSpoWth
        '
        Me.txtTotalSpoWth.AutoCovtFormat = True
        Me.txtTotalSpoWth.AutoFocus = False
        Me.txtTotalSpoWth.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtTotalSpoWth.ClearOnDisable = False
        Me.txtTotalSpoWth.CustomInputCharSet = ""
        Me.txtTotalSpoWth.DBFieldName = "SpoWth"
        Me.txtTotalSpoWth.ErrorCode = Nothing
        Me.txtTotalSpoWth.InfoText = Nothing
        Me.txtTotalSpoWth.Location = New System.Drawing.Point(778, 6)
        Me.txtTotalSpoWth.MaxLength = 13
        Me.txtTotalSpoWth.Name = "txtTotalSpoWth"
        Me.txtTotalSpoWth.NegativeValueEnable = False
        Me.txtTotalSpoWth.NotifyCode = Nothing
        Me.txtTotalSpoWth.ReadOnly = True
        Me.txtTotalSpoWth.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalSpoWth.TabIndex = 5
        Me.txtTotalSpoWth.TagID = Nothing
        Me.txtTotalSpoWth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(206, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "รวมหลังหักค่าใช้จ่าย"
        '
        'txtTotalInc
        '
        Me.txtTotalInc.AutoCovtFormat = True
        Me.txtTotalInc.AutoFocus = False
        Me.txtTotalInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtTotalInc.ClearOnDisable = False
        Me.txtTotalInc.CustomInputCharSet = ""
        Me.txtTotalInc.DBFieldName = "IncNet"
        Me.txtTotalInc.ErrorCode = Nothing
        Me.txtTotalInc.InfoText = Nothing
        Me.txtTotalInc.Location = New System.Drawing.Point(463, 6)
        Me.txtTotalInc.MaxLength = 13
        Me.txtTotalInc.Name = "txtTotalInc"
        Me.txtTotalInc.NegativeValueEnable = False
        Me.txtTotalInc.NotifyCode = Nothing
        Me.txtTotalInc.ReadOnly = True
        Me.txtTotalInc.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalInc.TabIndex = 5
        Me.txtTotalInc.TagID = Nothing
        Me.txtTotalInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalIncWth
        '
        Me.txtTotalIncWth.AutoCovtFormat = True
        Me.txtTotalIncWth.AutoFocus = False
        Me.txtTotalIncWth.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.txtTotalIncWth.ClearOnDisable = False
        Me.txtTotalIncWth.CustomInputCharSet = ""
        Me.txtTotalIncWth.DBFieldName = "IncWth"
        Me.txtTotalIncWth.ErrorCode = Nothing
        Me.txtTotalIncWth.InfoText = Nothing
        Me.txtTotalIncWth.Location = New System.Drawing.Point(566, 6)
        Me.txtTotalIncWth.MaxLength = 13
        Me.txtTotalIncWth.Name = "txtTotalIncWth"
        Me.txtTotalIncWth.NegativeValueEnable = False
        Me.txtTotalIncWth.NotifyCode = Nothing
        Me.txtTotalIncWth.ReadOnly = True
        Me.txtTotalIncWth.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalIncWth.TabIndex = 5
        Me.txtTotalIncWth.TagID = Nothing
        Me.txtTotalIncWth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IControlNaviUnder1
        '
        Me.IControlNaviUnder1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.IControlNaviUnder1.ButtonReset = False
        Me.IControlNaviUnder1.Location = New System.Drawing.Point(-56, 32)
        Me.IControlNaviUnder1.Name = "IControlNaviUnder1"
        Me.IControlNaviUnder1.Size = New System.Drawing.Size(898, 36)
        Me.IControlNaviUnder1.TabIndex = 14
        '
        'iControlSum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel_Total)
        Me.Name = "iControlSum"
        Me.Size = New System.Drawing.Size(940, 72)
        Me.Panel_Total.ResumeLayout(False)
        Me.Panel_Total.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Total As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTotalSpo As Material.Design.iTextCurrency
    Friend WithEvents txtTotalSpoWth As Material.Design.iTextCurrency
    Friend WithEvents txtTotalIncWth As Material.Design.iTextCurrency
    Friend WithEvents txtTotalInc As Material.Design.iTextCurrency
    Friend WithEvents btnAdd As Material.Design.iButton
    Friend WithEvents lbLine As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IButton1 As Material.Design.iButton
    Friend WithEvents IControlNaviUnder1 As Fenvevo.Net.iControlNaviUnder
End Class
