<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlExtenRealEstate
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
        Me.txtExpP2 = New Material.Design.iTextCurrency()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtExpP1 = New Material.Design.iTextCurrency()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRealP1 = New Material.Design.iTextCurrency()
        Me.txtRealP2 = New Material.Design.iTextCurrency()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtExpP2
        '
        Me.txtExpP2.AutoCovtFormat = True
        Me.txtExpP2.AutoFocus = False
        Me.txtExpP2.BackColor = System.Drawing.Color.White
        Me.txtExpP2.ClearOnDisable = True
        Me.txtExpP2.CustomInputCharSet = ""
        Me.txtExpP2.DBFieldName = Nothing
        Me.txtExpP2.ErrorCode = Nothing
        Me.txtExpP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExpP2.InfoText = "คู่สมรส"
        Me.txtExpP2.Location = New System.Drawing.Point(673, 47)
        Me.txtExpP2.MaxLength = 6
        Me.txtExpP2.Name = "txtExpP2"
        Me.txtExpP2.NegativeValueEnable = False
        Me.txtExpP2.NotifyCode = Nothing
        Me.txtExpP2.Size = New System.Drawing.Size(149, 21)
        Me.txtExpP2.TabIndex = 4
        Me.txtExpP2.Tag = "Spo"
        Me.txtExpP2.TagID = Nothing
        Me.txtExpP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(179, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "มูลค่าอสังหาริมทรัพย์"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(123, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "ผู้มีเงินได้"
        '
        'txtExpP1
        '
        Me.txtExpP1.AutoCovtFormat = True
        Me.txtExpP1.AutoFocus = False
        Me.txtExpP1.BackColor = System.Drawing.Color.White
        Me.txtExpP1.ClearOnDisable = True
        Me.txtExpP1.CustomInputCharSet = ""
        Me.txtExpP1.DBFieldName = Nothing
        Me.txtExpP1.ErrorCode = Nothing
        Me.txtExpP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExpP1.InfoText = "ผู้มีเงินได้"
        Me.txtExpP1.Location = New System.Drawing.Point(463, 20)
        Me.txtExpP1.MaxLength = 6
        Me.txtExpP1.Name = "txtExpP1"
        Me.txtExpP1.NegativeValueEnable = False
        Me.txtExpP1.NotifyCode = Nothing
        Me.txtExpP1.Size = New System.Drawing.Size(149, 21)
        Me.txtExpP1.TabIndex = 2
        Me.txtExpP1.Tag = "Inc"
        Me.txtExpP1.TagID = Nothing
        Me.txtExpP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(131, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "คู่สมรส"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(179, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "มูลค่าอสังหาริมทรัพย์"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "เงินได้ที่จ่ายเพื่อซื้ออสังหาริมทรัพย์"
        '
        'txtRealP1
        '
        Me.txtRealP1.AutoCovtFormat = True
        Me.txtRealP1.AutoFocus = False
        Me.txtRealP1.BackColor = System.Drawing.Color.White
        Me.txtRealP1.ClearOnDisable = False
        Me.txtRealP1.CustomInputCharSet = ""
        Me.txtRealP1.DBFieldName = Nothing
        Me.txtRealP1.ErrorCode = Nothing
        Me.txtRealP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRealP1.InfoText = "ผู้มีเงินได้"
        Me.txtRealP1.Location = New System.Drawing.Point(292, 20)
        Me.txtRealP1.MaxLength = 7
        Me.txtRealP1.Name = "txtRealP1"
        Me.txtRealP1.NegativeValueEnable = False
        Me.txtRealP1.NotifyCode = Nothing
        Me.txtRealP1.Size = New System.Drawing.Size(149, 21)
        Me.txtRealP1.TabIndex = 0
        Me.txtRealP1.Tag = "Inc"
        Me.txtRealP1.TagID = Nothing
        Me.txtRealP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRealP2
        '
        Me.txtRealP2.AutoCovtFormat = True
        Me.txtRealP2.AutoFocus = False
        Me.txtRealP2.BackColor = System.Drawing.Color.White
        Me.txtRealP2.ClearOnDisable = False
        Me.txtRealP2.CustomInputCharSet = ""
        Me.txtRealP2.DBFieldName = Nothing
        Me.txtRealP2.ErrorCode = Nothing
        Me.txtRealP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRealP2.InfoText = "คู่สมรส"
        Me.txtRealP2.Location = New System.Drawing.Point(292, 47)
        Me.txtRealP2.MaxLength = 7
        Me.txtRealP2.Name = "txtRealP2"
        Me.txtRealP2.NegativeValueEnable = False
        Me.txtRealP2.NotifyCode = Nothing
        Me.txtRealP2.Size = New System.Drawing.Size(149, 21)
        Me.txtRealP2.TabIndex = 3
        Me.txtRealP2.Tag = "Spo"
        Me.txtRealP2.TagID = Nothing
        Me.txtRealP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(673, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(149, 23)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Test"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'iControlExtenRealEstate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtExpP2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtRealP2)
        Me.Controls.Add(Me.txtRealP1)
        Me.Controls.Add(Me.txtExpP1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 0)
        Me.Name = "iControlExtenRealEstate"
        Me.Size = New System.Drawing.Size(898, 71)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend txtExpP2 As Material.Design.iTextCurrency
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend txtExpP1 As Material.Design.iTextCurrency
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend txtRealP1 As Material.Design.iTextCurrency
    Friend txtRealP2 As Material.Design.iTextCurrency
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
