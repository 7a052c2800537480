<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlExtenSimple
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
        Me.txtExpInc = New Material.Design.iTextCurrency()
        Me.txtExpSpo = New Material.Design.iTextCurrency()
        Me.LbText = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IControlNaviUnder1 = New Fenvevo.Net.iControlNaviUnder()
        Me.SuspendLayout()
        '
        'txtExpInc
        '
        Me.txtExpInc.AutoCovtFormat = True
        Me.txtExpInc.AutoFocus = False
        Me.txtExpInc.BackColor = System.Drawing.Color.White
        Me.txtExpInc.ClearOnDisable = False
        Me.txtExpInc.CustomInputCharSet = ""
        Me.txtExpInc.DBFieldName = Nothing
        Me.txtExpInc.ErrorCode = Nothing
        Me.txtExpInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExpInc.InfoText = Nothing
        Me.txtExpInc.Location = New System.Drawing.Point(463, 0)
        Me.txtExpInc.MaxLength = 15
        Me.txtExpInc.Name = "txtExpInc"
        Me.txtExpInc.NegativeValueEnable = False
        Me.txtExpInc.NotifyCode = Nothing
        Me.txtExpInc.Size = New System.Drawing.Size(149, 21)
        Me.txtExpInc.TabIndex = 2
        Me.txtExpInc.Tag = "Inc"
        Me.txtExpInc.TagID = Nothing
        Me.txtExpInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpSpo
        '
        Me.txtExpSpo.AutoCovtFormat = True
        Me.txtExpSpo.AutoFocus = False
        Me.txtExpSpo.BackColor = System.Drawing.Color.White
        Me.txtExpSpo.ClearOnDisable = False
        Me.txtExpSpo.CustomInputCharSet = ""
        Me.txtExpSpo.DBFieldName = Nothing
        Me.txtExpSpo.ErrorCode = Nothing
        Me.txtExpSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExpSpo.InfoText = Nothing
        Me.txtExpSpo.Location = New System.Drawing.Point(673, 0)
        Me.txtExpSpo.MaxLength = 15
        Me.txtExpSpo.Name = "txtExpSpo"
        Me.txtExpSpo.NegativeValueEnable = False
        Me.txtExpSpo.NotifyCode = Nothing
        Me.txtExpSpo.Size = New System.Drawing.Size(149, 21)
        Me.txtExpSpo.TabIndex = 3
        Me.txtExpSpo.Tag = "Spo"
        Me.txtExpSpo.TagID = Nothing
        Me.txtExpSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LbText
        '
        Me.LbText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbText.Location = New System.Drawing.Point(22, 2)
        Me.LbText.Name = "LbText"
        Me.LbText.Size = New System.Drawing.Size(435, 22)
        Me.LbText.TabIndex = 4
        Me.LbText.Text = "เงินสะสมสำรองเลี้ยงชีพ ส่วนที่เกิน 10000"
        Me.LbText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label1.Location = New System.Drawing.Point(2, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(895, 1)
        Me.Label1.TabIndex = 13
        '
        'IControlNaviUnder1
        '
        Me.IControlNaviUnder1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.IControlNaviUnder1.ButtonReset = False
        Me.IControlNaviUnder1.ClearAlertID = "W0033"
        Me.IControlNaviUnder1.Location = New System.Drawing.Point(-59, 30)
        Me.IControlNaviUnder1.Name = "IControlNaviUnder1"
        Me.IControlNaviUnder1.NextPage = "TotalSum"
        Me.IControlNaviUnder1.Size = New System.Drawing.Size(898, 36)
        Me.IControlNaviUnder1.TabIndex = 14
        Me.IControlNaviUnder1.Visible = False
        '
        'iControlExtenSimple
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.IControlNaviUnder1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LbText)
        Me.Controls.Add(Me.txtExpSpo)
        Me.Controls.Add(Me.txtExpInc)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 0)
        Me.Name = "iControlExtenSimple"
        Me.Size = New System.Drawing.Size(898, 22)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtExpInc As Material.Design.iTextCurrency
    Friend WithEvents txtExpSpo As Material.Design.iTextCurrency
    Friend WithEvents LbText As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IControlNaviUnder1 As Fenvevo.Net.iControlNaviUnder

End Class
