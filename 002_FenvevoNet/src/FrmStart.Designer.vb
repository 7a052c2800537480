Partial Public Class FrmStart
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents IButton2 As Material.Design.iButton
    Friend WithEvents IButton1 As Material.Design.iButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend ITextCurrency1 As Material.Design.iTextCurrency
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnC42 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStart))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnC42 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ITextCurrency1 = New Material.Design.iTextCurrency()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IButton2 = New Material.Design.iButton()
        Me.IButton1 = New Material.Design.iButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btnC42)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.ITextCurrency1)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.IButton2)
        Me.Panel3.Controls.Add(Me.IButton1)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(903, 426)
        Me.Panel3.TabIndex = 2
        '
        'btnC42
        '
        Me.btnC42.Location = New System.Drawing.Point(103, 9)
        Me.btnC42.Name = "btnC42"
        Me.btnC42.Size = New System.Drawing.Size(75, 23)
        Me.btnC42.TabIndex = 8
        Me.btnC42.Text = "C42"
        Me.btnC42.UseVisualStyleBackColor = True
        Me.btnC42.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button2.Location = New System.Drawing.Point(771, 373)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(123, 37)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "ปิดโปรแกรม"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Test Print"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(798, 48)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(798, 9)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Visible = False
        '
        'ITextCurrency1
        '
        Me.ITextCurrency1.AutoCovtFormat = True
        Me.ITextCurrency1.AutoFocus = False
        Me.ITextCurrency1.BlockChr = "'"
        Me.ITextCurrency1.ClearOnDisable = False
        Me.ITextCurrency1.CustomInputCharSet = ""
        Me.ITextCurrency1.DBFieldName = Nothing
        Me.ITextCurrency1.ErrorCode = Nothing
        Me.ITextCurrency1.InfoText = Nothing
        Me.ITextCurrency1.Limit = False
        Me.ITextCurrency1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCurrency1.LimitMaxEcode = Nothing
        Me.ITextCurrency1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ITextCurrency1.LimitMinEcode = Nothing
        Me.ITextCurrency1.Location = New System.Drawing.Point(798, 93)
        Me.ITextCurrency1.MaxLength = 13
        Me.ITextCurrency1.Name = "ITextCurrency1"
        Me.ITextCurrency1.NegativeValueEnable = False
        Me.ITextCurrency1.NotifyCode = Nothing
        Me.ITextCurrency1.RemoveEnter = True
        Me.ITextCurrency1.Size = New System.Drawing.Size(100, 20)
        Me.ITextCurrency1.TabIndex = 3
        Me.ITextCurrency1.TagID = Nothing
        Me.ITextCurrency1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Location = New System.Drawing.Point(398, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 36)
        Me.Panel1.TabIndex = 2
        '
        'IButton2
        '
        Me.IButton2.DisableOnClick = False
        Me.IButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IButton2.Location = New System.Drawing.Point(633, 373)
        Me.IButton2.Name = "IButton2"
        Me.IButton2.Size = New System.Drawing.Size(133, 37)
        Me.IButton2.TabIndex = 1
        Me.IButton2.Text = "เปิดไฟล์ข้อมูล"
        Me.IButton2.UseVisualStyleBackColor = True
        '
        'IButton1
        '
        Me.IButton1.DisableOnClick = False
        Me.IButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.IButton1.Location = New System.Drawing.Point(478, 373)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(149, 37)
        Me.IButton1.TabIndex = 1
        Me.IButton1.Text = "เริ่มต้นบันทึกข้อมูล"
        Me.IButton1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(198, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(289, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "กำหนด Region และ Language ให้เป็น Thai" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(198, 228)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(337, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "สามารถแสดงผลได้ดีที่ความละเอียดตั้งแต่ 1024 x 768"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(198, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(428, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "3.คำนวณภาษีเงินได้ตามมาตรา 40(7)(8) ในเขตพัฒนาพิเศษเฉพาะกิจ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(198, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(313, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "2.ลดหย่อนค่าอุปการะเลี้ยงดูคนพิการหรือทุพพลภาพ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(198, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "1.เงินได้ยกเว้นกรณีคนพิการอายุน้อยกว่า 65 ปี"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(166, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(395, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ข้อจำกัดของโปรแกรมช่วยคำนวณแบบ ภ.ง.ด.90/91 ปีภาษี 2560"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(166, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(569, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "โปรแกรมช่วยคำนวณแบบ ภ.ง.ด.90/91 ปีภาษี 2560 ไม่สามารถช่วยคำนวณภาษีกรณีดังต่อไปนี้"
        '
        'FrmStart
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(991, 458)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "FrmStart"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
