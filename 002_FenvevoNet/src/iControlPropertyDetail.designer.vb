<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlPropertyDetail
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
    Me.PanelInput = New System.Windows.Forms.Panel()
    Me.btn_delInput = New System.Windows.Forms.Button()
    Me.txtDeedNo = New Material.Design.iTextNumber()
    Me.txtRecDate = New Material.Design.iTextDate()
    Me.txtTranDate = New Material.Design.iTextDate()
    Me.txtDeedPos = New Material.Design.iText()
    Me.txtRecNo = New Material.Design.iText()
    Me.txtTranDetail = New Material.Design.iText()
    Me.btn_add = New System.Windows.Forms.Button()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.lbDate = New System.Windows.Forms.Label()
    Me.ChkBox2 = New Material.Design.iChkBox()
    Me.ChkBox1 = New Material.Design.iChkBox()
    Me.txtWthTax = New Material.Design.iTextCurrency()
    Me.txtESTCost = New Material.Design.iTextCurrency()
    Me.PanelData = New System.Windows.Forms.Panel()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.Label27 = New System.Windows.Forms.Label()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.Label40 = New System.Windows.Forms.Label()
    Me.Label37 = New System.Windows.Forms.Label()
    Me.Label36 = New System.Windows.Forms.Label()
    Me.Label29 = New System.Windows.Forms.Label()
    Me.Label26 = New System.Windows.Forms.Label()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.iDataGridView = New System.Windows.Forms.DataGridView()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.Label32 = New System.Windows.Forms.Label()
    Me.Label31 = New System.Windows.Forms.Label()
    Me.Label38 = New System.Windows.Forms.Label()
    Me.Label34 = New System.Windows.Forms.Label()
    Me.Label35 = New System.Windows.Forms.Label()
    Me.Label33 = New System.Windows.Forms.Label()
    Me.Label30 = New System.Windows.Forms.Label()
    Me.Label28 = New System.Windows.Forms.Label()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.ChkBoxState = New Material.Design.iChkBox()
    Me.Label39 = New System.Windows.Forms.Label()
    Me.PanelInput.SuspendLayout()
    Me.PanelData.SuspendLayout()
    CType(Me.iDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PanelInput
    '
    Me.PanelInput.BackColor = System.Drawing.Color.WhiteSmoke
    Me.PanelInput.Controls.Add(Me.btn_delInput)
    Me.PanelInput.Controls.Add(Me.txtDeedNo)
    Me.PanelInput.Controls.Add(Me.txtRecDate)
    Me.PanelInput.Controls.Add(Me.txtTranDate)
    Me.PanelInput.Controls.Add(Me.txtDeedPos)
    Me.PanelInput.Controls.Add(Me.txtRecNo)
    Me.PanelInput.Controls.Add(Me.txtTranDetail)
    Me.PanelInput.Controls.Add(Me.btn_add)
    Me.PanelInput.Controls.Add(Me.Label4)
    Me.PanelInput.Controls.Add(Me.Label9)
    Me.PanelInput.Controls.Add(Me.Label6)
    Me.PanelInput.Controls.Add(Me.Label12)
    Me.PanelInput.Controls.Add(Me.Label11)
    Me.PanelInput.Controls.Add(Me.Label5)
    Me.PanelInput.Controls.Add(Me.Label3)
    Me.PanelInput.Controls.Add(Me.Label2)
    Me.PanelInput.Controls.Add(Me.Label10)
    Me.PanelInput.Controls.Add(Me.Label1)
    Me.PanelInput.Controls.Add(Me.lbDate)
    Me.PanelInput.Controls.Add(Me.ChkBox2)
    Me.PanelInput.Controls.Add(Me.ChkBox1)
    Me.PanelInput.Controls.Add(Me.txtWthTax)
    Me.PanelInput.Controls.Add(Me.txtESTCost)
    Me.PanelInput.Location = New System.Drawing.Point(3, 44)
    Me.PanelInput.Name = "PanelInput"
    Me.PanelInput.Size = New System.Drawing.Size(887, 173)
    Me.PanelInput.TabIndex = 0
    '
    'btn_delInput
    '
    Me.btn_delInput.Location = New System.Drawing.Point(782, 134)
    Me.btn_delInput.Name = "btn_delInput"
    Me.btn_delInput.Size = New System.Drawing.Size(83, 29)
    Me.btn_delInput.TabIndex = 16
    Me.btn_delInput.Text = "ล้าง"
    Me.btn_delInput.UseVisualStyleBackColor = True
    '
    'txtDeedNo
    '
    Me.txtDeedNo.AutoFocus = False
    Me.txtDeedNo.BlockChr = "'"
    Me.txtDeedNo.ClearOnDisable = True
    Me.txtDeedNo.CustomInputCharSet = ""
    Me.txtDeedNo.DBFieldName = "deed_no"
    Me.txtDeedNo.ErrorCode = "E1130"
    Me.txtDeedNo.InfoText = Nothing
    Me.txtDeedNo.Limit = False
    Me.txtDeedNo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtDeedNo.LimitMaxEcode = Nothing
    Me.txtDeedNo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtDeedNo.LimitMinEcode = Nothing
    Me.txtDeedNo.Location = New System.Drawing.Point(121, 62)
    Me.txtDeedNo.MaxLength = 15
    Me.txtDeedNo.Name = "txtDeedNo"
    Me.txtDeedNo.NotifyCode = Nothing
    Me.txtDeedNo.RemoveEnter = True
    Me.txtDeedNo.Size = New System.Drawing.Size(134, 20)
    Me.txtDeedNo.TabIndex = 4
    Me.txtDeedNo.TagID = Nothing
    Me.txtDeedNo.ValueNotZero = False
    '
    'txtRecDate
    '
    Me.txtRecDate.AutoFocus = False
    Me.txtRecDate.BlockChr = "'"
    Me.txtRecDate.ClearOnDisable = True
    Me.txtRecDate.CustomInputCharSet = ""
    Me.txtRecDate.DBFieldName = "rec_date"
    Me.txtRecDate.ErrorCode = "E1129"
    Me.txtRecDate.InfoText = Nothing
    Me.txtRecDate.Limit = False
    Me.txtRecDate.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtRecDate.LimitMaxEcode = Nothing
    Me.txtRecDate.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtRecDate.LimitMinEcode = Nothing
    Me.txtRecDate.Location = New System.Drawing.Point(534, 37)
    Me.txtRecDate.MaxLength = 8
    Me.txtRecDate.Name = "txtRecDate"
    Me.txtRecDate.NotifyCode = "E1137"
    Me.txtRecDate.RemoveEnter = True
    Me.txtRecDate.Size = New System.Drawing.Size(74, 20)
    Me.txtRecDate.TabIndex = 3
    Me.txtRecDate.Tag = "date"
    Me.txtRecDate.TagID = Nothing
    '
    'txtTranDate
    '
    Me.txtTranDate.AutoFocus = False
    Me.txtTranDate.BlockChr = "'"
    Me.txtTranDate.ClearOnDisable = True
    Me.txtTranDate.CustomInputCharSet = ""
    Me.txtTranDate.DBFieldName = "tran_date"
    Me.txtTranDate.ErrorCode = "E1127"
    Me.txtTranDate.InfoText = Nothing
    Me.txtTranDate.Limit = False
    Me.txtTranDate.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTranDate.LimitMaxEcode = Nothing
    Me.txtTranDate.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTranDate.LimitMinEcode = Nothing
    Me.txtTranDate.Location = New System.Drawing.Point(121, 10)
    Me.txtTranDate.MaxLength = 8
    Me.txtTranDate.Name = "txtTranDate"
    Me.txtTranDate.NotifyCode = "E1137"
    Me.txtTranDate.RemoveEnter = True
    Me.txtTranDate.Size = New System.Drawing.Size(74, 20)
    Me.txtTranDate.TabIndex = 1
    Me.txtTranDate.Tag = "date"
    Me.txtTranDate.TagID = ""
    '
    'txtDeedPos
    '
    Me.txtDeedPos.AutoFocus = False
    Me.txtDeedPos.BlockChr = "'"
    Me.txtDeedPos.ClearOnDisable = False
    Me.txtDeedPos.DBFieldName = "deed_pos"
    Me.txtDeedPos.ErrorCode = "E1131"
    Me.txtDeedPos.InfoText = Nothing
    Me.txtDeedPos.Limit = False
    Me.txtDeedPos.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtDeedPos.LimitMaxEcode = Nothing
    Me.txtDeedPos.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtDeedPos.LimitMinEcode = Nothing
    Me.txtDeedPos.Location = New System.Drawing.Point(534, 62)
    Me.txtDeedPos.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
    Me.txtDeedPos.MaxLength = 30
    Me.txtDeedPos.Name = "txtDeedPos"
    Me.txtDeedPos.NotifyCode = Nothing
    Me.txtDeedPos.RemoveEnter = True
    Me.txtDeedPos.Size = New System.Drawing.Size(279, 20)
    Me.txtDeedPos.TabIndex = 5
    Me.txtDeedPos.TagID = "D2"
    '
    'txtRecNo
    '
    Me.txtRecNo.AutoFocus = False
    Me.txtRecNo.BlockChr = "'"
    Me.txtRecNo.ClearOnDisable = False
    Me.txtRecNo.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.txtRecNo.DBFieldName = "rec_no"
    Me.txtRecNo.ErrorCode = "E1128"
    Me.txtRecNo.InfoText = Nothing
    Me.txtRecNo.Limit = False
    Me.txtRecNo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtRecNo.LimitMaxEcode = Nothing
    Me.txtRecNo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtRecNo.LimitMinEcode = Nothing
    Me.txtRecNo.Location = New System.Drawing.Point(121, 37)
    Me.txtRecNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
    Me.txtRecNo.MaxLength = 30
    Me.txtRecNo.Name = "txtRecNo"
    Me.txtRecNo.NotifyCode = Nothing
    Me.txtRecNo.RemoveEnter = True
    Me.txtRecNo.Size = New System.Drawing.Size(186, 20)
    Me.txtRecNo.TabIndex = 2
    Me.txtRecNo.TagID = "D2"
    '
    'txtTranDetail
    '
    Me.txtTranDetail.AutoFocus = False
    Me.txtTranDetail.BlockChr = "'"
    Me.txtTranDetail.ClearOnDisable = False
    Me.txtTranDetail.DBFieldName = "tran_datail"
    Me.txtTranDetail.ErrorCode = ""
    Me.txtTranDetail.InfoText = Nothing
    Me.txtTranDetail.Limit = False
    Me.txtTranDetail.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTranDetail.LimitMaxEcode = Nothing
    Me.txtTranDetail.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtTranDetail.LimitMinEcode = Nothing
    Me.txtTranDetail.Location = New System.Drawing.Point(121, 88)
    Me.txtTranDetail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
    Me.txtTranDetail.MaxLength = 50
    Me.txtTranDetail.Name = "txtTranDetail"
    Me.txtTranDetail.NotifyCode = Nothing
    Me.txtTranDetail.RemoveEnter = True
    Me.txtTranDetail.Size = New System.Drawing.Size(359, 20)
    Me.txtTranDetail.TabIndex = 6
    Me.txtTranDetail.TagID = "D2"
    '
    'btn_add
    '
    Me.btn_add.Location = New System.Drawing.Point(691, 134)
    Me.btn_add.Name = "btn_add"
    Me.btn_add.Size = New System.Drawing.Size(84, 29)
    Me.btn_add.TabIndex = 11
    Me.btn_add.Text = "บันทึก"
    Me.btn_add.UseVisualStyleBackColor = True
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label4.Location = New System.Drawing.Point(464, 63)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(64, 16)
    Me.Label4.TabIndex = 15
    Me.Label4.Text = "ระวางโฉนด"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label9.Location = New System.Drawing.Point(466, 115)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(62, 16)
    Me.Label9.TabIndex = 15
    Me.Label9.Text = "หัก ณ ที่จ่าย"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label6.Location = New System.Drawing.Point(14, 145)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(97, 16)
    Me.Label6.TabIndex = 15
    Me.Label6.Text = "มี / ไม่มีค่าตอบแทน"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label12.Location = New System.Drawing.Point(640, 115)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(28, 16)
    Me.Label12.TabIndex = 15
    Me.Label12.Text = "บาท"
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label11.Location = New System.Drawing.Point(267, 115)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(28, 16)
    Me.Label11.TabIndex = 15
    Me.Label11.Text = "บาท"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label5.Location = New System.Drawing.Point(14, 115)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(100, 16)
    Me.Label5.TabIndex = 15
    Me.Label5.Text = "มูลค่า(ราคาประเมิน)"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label3.Location = New System.Drawing.Point(55, 89)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(59, 16)
    Me.Label3.TabIndex = 15
    Me.Label3.Text = "รายละเอียด"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label2.Location = New System.Drawing.Point(55, 63)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(59, 16)
    Me.Label2.TabIndex = 15
    Me.Label2.Text = "เลขที่โฉนด"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label10.Location = New System.Drawing.Point(403, 37)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(125, 16)
    Me.Label10.TabIndex = 15
    Me.Label10.Text = "วัน/เดือน/ปี ใบเสร็จรับเงิน"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label1.Location = New System.Drawing.Point(19, 37)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(95, 16)
    Me.Label1.TabIndex = 15
    Me.Label1.Text = "เลขที่ใบเสร็จรับเงิน"
    '
    'lbDate
    '
    Me.lbDate.AutoSize = True
    Me.lbDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.lbDate.Location = New System.Drawing.Point(26, 11)
    Me.lbDate.Name = "lbDate"
    Me.lbDate.Size = New System.Drawing.Size(88, 16)
    Me.lbDate.TabIndex = 15
    Me.lbDate.Text = "วัน/เดือน/ปี ที่โอน"
    '
    'ChkBox2
    '
    Me.ChkBox2.AutoSize = True
    Me.ChkBox2.AutoUnCheckOnDis = True
    Me.ChkBox2.CodeID = Nothing
    Me.ChkBox2.DBFieldName = "pay_cond_fg"
    Me.ChkBox2.ECodeMax = Nothing
    Me.ChkBox2.ECodeMin = Nothing
    Me.ChkBox2.LimitMax = 0.0R
    Me.ChkBox2.LimitMin = 0.0R
    Me.ChkBox2.Location = New System.Drawing.Point(215, 146)
    Me.ChkBox2.Name = "ChkBox2"
    Me.ChkBox2.Size = New System.Drawing.Size(101, 17)
    Me.ChkBox2.TabIndex = 10
    Me.ChkBox2.TagDbl = 0.0R
    Me.ChkBox2.TagStr = "E1136"
    Me.ChkBox2.TagStrII = "2"
    Me.ChkBox2.Text = "ไม่มีค่าตอบแทน"
    Me.ChkBox2.TipStr = Nothing
    Me.ChkBox2.UseVisualStyleBackColor = True
    '
    'ChkBox1
    '
    Me.ChkBox1.AutoSize = True
    Me.ChkBox1.AutoUnCheckOnDis = True
    Me.ChkBox1.CodeID = Nothing
    Me.ChkBox1.DBFieldName = "pay_cond_fg"
    Me.ChkBox1.ECodeMax = Nothing
    Me.ChkBox1.ECodeMin = Nothing
    Me.ChkBox1.LimitMax = 0.0R
    Me.ChkBox1.LimitMin = 0.0R
    Me.ChkBox1.Location = New System.Drawing.Point(121, 146)
    Me.ChkBox1.Name = "ChkBox1"
    Me.ChkBox1.Size = New System.Drawing.Size(88, 17)
    Me.ChkBox1.TabIndex = 9
    Me.ChkBox1.TagDbl = 0.0R
    Me.ChkBox1.TagStr = "E1136"
    Me.ChkBox1.TagStrII = "1"
    Me.ChkBox1.Text = "มีค่าตอบแทน"
    Me.ChkBox1.TipStr = Nothing
    Me.ChkBox1.UseVisualStyleBackColor = True
    '
    'txtWthTax
    '
    Me.txtWthTax.AutoCovtFormat = True
    Me.txtWthTax.AutoFocus = False
    Me.txtWthTax.BlockChr = "'"
    Me.txtWthTax.ClearOnDisable = False
    Me.txtWthTax.CustomInputCharSet = ""
    Me.txtWthTax.DBFieldName = "wth_tax"
    Me.txtWthTax.ErrorCode = "E1133"
    Me.txtWthTax.InfoText = Nothing
    Me.txtWthTax.Limit = False
    Me.txtWthTax.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtWthTax.LimitMaxEcode = Nothing
    Me.txtWthTax.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtWthTax.LimitMinEcode = Nothing
    Me.txtWthTax.Location = New System.Drawing.Point(534, 114)
    Me.txtWthTax.MaxLength = 13
    Me.txtWthTax.Name = "txtWthTax"
    Me.txtWthTax.NegativeValueEnable = False
    Me.txtWthTax.NotifyCode = Nothing
    Me.txtWthTax.RemoveEnter = True
    Me.txtWthTax.Size = New System.Drawing.Size(100, 20)
    Me.txtWthTax.TabIndex = 8
    Me.txtWthTax.TagID = Nothing
    Me.txtWthTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtESTCost
    '
    Me.txtESTCost.AutoCovtFormat = True
    Me.txtESTCost.AutoFocus = False
    Me.txtESTCost.BlockChr = "'"
    Me.txtESTCost.ClearOnDisable = False
    Me.txtESTCost.CustomInputCharSet = ""
    Me.txtESTCost.DBFieldName = "est_cost"
    Me.txtESTCost.ErrorCode = "E1132"
    Me.txtESTCost.InfoText = Nothing
    Me.txtESTCost.Limit = False
    Me.txtESTCost.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtESTCost.LimitMaxEcode = Nothing
    Me.txtESTCost.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtESTCost.LimitMinEcode = Nothing
    Me.txtESTCost.Location = New System.Drawing.Point(121, 114)
    Me.txtESTCost.MaxLength = 13
    Me.txtESTCost.Name = "txtESTCost"
    Me.txtESTCost.NegativeValueEnable = False
    Me.txtESTCost.NotifyCode = Nothing
    Me.txtESTCost.RemoveEnter = True
    Me.txtESTCost.Size = New System.Drawing.Size(134, 20)
    Me.txtESTCost.TabIndex = 7
    Me.txtESTCost.TagID = Nothing
    Me.txtESTCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'PanelData
    '
    Me.PanelData.BackColor = System.Drawing.Color.Gainsboro
    Me.PanelData.Controls.Add(Me.Label19)
    Me.PanelData.Controls.Add(Me.Label27)
    Me.PanelData.Controls.Add(Me.Label25)
    Me.PanelData.Controls.Add(Me.Label40)
    Me.PanelData.Controls.Add(Me.Label37)
    Me.PanelData.Controls.Add(Me.Label36)
    Me.PanelData.Controls.Add(Me.Label29)
    Me.PanelData.Controls.Add(Me.Label26)
    Me.PanelData.Controls.Add(Me.Label18)
    Me.PanelData.Controls.Add(Me.Label21)
    Me.PanelData.Controls.Add(Me.Label20)
    Me.PanelData.Controls.Add(Me.Label14)
    Me.PanelData.Controls.Add(Me.iDataGridView)
    Me.PanelData.Controls.Add(Me.Label7)
    Me.PanelData.Controls.Add(Me.Label8)
    Me.PanelData.Controls.Add(Me.Label17)
    Me.PanelData.Controls.Add(Me.Label13)
    Me.PanelData.Controls.Add(Me.Label22)
    Me.PanelData.Controls.Add(Me.Label15)
    Me.PanelData.Controls.Add(Me.Label32)
    Me.PanelData.Controls.Add(Me.Label31)
    Me.PanelData.Controls.Add(Me.Label38)
    Me.PanelData.Controls.Add(Me.Label34)
    Me.PanelData.Controls.Add(Me.Label35)
    Me.PanelData.Controls.Add(Me.Label33)
    Me.PanelData.Controls.Add(Me.Label30)
    Me.PanelData.Controls.Add(Me.Label28)
    Me.PanelData.Controls.Add(Me.Label24)
    Me.PanelData.Controls.Add(Me.Label23)
    Me.PanelData.Controls.Add(Me.Label16)
    Me.PanelData.Location = New System.Drawing.Point(3, 223)
    Me.PanelData.Name = "PanelData"
    Me.PanelData.Size = New System.Drawing.Size(887, 246)
    Me.PanelData.TabIndex = 1
    '
    'Label19
    '
    Me.Label19.BackColor = System.Drawing.Color.Gray
    Me.Label19.Location = New System.Drawing.Point(75, 25)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(1, 51)
    Me.Label19.TabIndex = 16
    Me.Label19.Text = "  "
    '
    'Label27
    '
    Me.Label27.BackColor = System.Drawing.Color.Gray
    Me.Label27.Location = New System.Drawing.Point(326, 47)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(1, 28)
    Me.Label27.TabIndex = 16
    Me.Label27.Text = "  "
    '
    'Label25
    '
    Me.Label25.BackColor = System.Drawing.Color.Gray
    Me.Label25.Location = New System.Drawing.Point(158, 47)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(1, 28)
    Me.Label25.TabIndex = 16
    Me.Label25.Text = "  "
    '
    'Label40
    '
    Me.Label40.BackColor = System.Drawing.Color.Gray
    Me.Label40.Location = New System.Drawing.Point(853, 25)
    Me.Label40.Name = "Label40"
    Me.Label40.Size = New System.Drawing.Size(1, 51)
    Me.Label40.TabIndex = 16
    Me.Label40.Text = "  "
    '
    'Label37
    '
    Me.Label37.BackColor = System.Drawing.Color.Gray
    Me.Label37.Location = New System.Drawing.Point(789, 25)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New System.Drawing.Size(1, 51)
    Me.Label37.TabIndex = 16
    Me.Label37.Text = "  "
    '
    'Label36
    '
    Me.Label36.BackColor = System.Drawing.Color.Gray
    Me.Label36.Location = New System.Drawing.Point(703, 26)
    Me.Label36.Name = "Label36"
    Me.Label36.Size = New System.Drawing.Size(1, 51)
    Me.Label36.TabIndex = 16
    Me.Label36.Text = "  "
    '
    'Label29
    '
    Me.Label29.BackColor = System.Drawing.Color.Gray
    Me.Label29.Location = New System.Drawing.Point(611, 25)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(1, 51)
    Me.Label29.TabIndex = 16
    Me.Label29.Text = "  "
    '
    'Label26
    '
    Me.Label26.BackColor = System.Drawing.Color.Gray
    Me.Label26.Location = New System.Drawing.Point(409, 25)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(1, 51)
    Me.Label26.TabIndex = 16
    Me.Label26.Text = "  "
    '
    'Label18
    '
    Me.Label18.BackColor = System.Drawing.Color.Gray
    Me.Label18.Location = New System.Drawing.Point(240, 24)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(1, 51)
    Me.Label18.TabIndex = 16
    Me.Label18.Text = "  "
    '
    'Label21
    '
    Me.Label21.BackColor = System.Drawing.Color.Gray
    Me.Label21.Location = New System.Drawing.Point(76, 45)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(333, 1)
    Me.Label21.TabIndex = 16
    Me.Label21.Text = "  "
    '
    'Label20
    '
    Me.Label20.BackColor = System.Drawing.Color.Gray
    Me.Label20.Location = New System.Drawing.Point(3, 76)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(889, 1)
    Me.Label20.TabIndex = 16
    Me.Label20.Text = "  "
    '
    'Label14
    '
    Me.Label14.BackColor = System.Drawing.Color.Gray
    Me.Label14.Location = New System.Drawing.Point(0, 23)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(894, 2)
    Me.Label14.TabIndex = 16
    Me.Label14.Text = "  "
    '
    'iDataGridView
    '
    Me.iDataGridView.AllowUserToAddRows = False
    Me.iDataGridView.AllowUserToDeleteRows = False
    Me.iDataGridView.AllowUserToResizeColumns = False
    Me.iDataGridView.AllowUserToResizeRows = False
    Me.iDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    Me.iDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.iDataGridView.ColumnHeadersVisible = False
    Me.iDataGridView.Location = New System.Drawing.Point(2, 80)
    Me.iDataGridView.Name = "iDataGridView"
    Me.iDataGridView.ReadOnly = True
    Me.iDataGridView.RowHeadersVisible = False
    Me.iDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    Me.iDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.iDataGridView.ShowEditingIcon = False
    Me.iDataGridView.Size = New System.Drawing.Size(882, 163)
    Me.iDataGridView.TabIndex = 0
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label7.Location = New System.Drawing.Point(0, 5)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(854, 18)
    Me.Label7.TabIndex = 15
    Me.Label7.Text = "รายละเอียดการโอนกรรมสิทธิ์หรือสิทธิครอบครองในอสังหาริมทรัพย์"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label8
    '
    Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label8.Location = New System.Drawing.Point(19, 48)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(35, 19)
    Me.Label8.TabIndex = 15
    Me.Label8.Text = "ที่โอน"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label17.Location = New System.Drawing.Point(166, 51)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(64, 13)
    Me.Label17.TabIndex = 15
    Me.Label17.Text = "วัน/เดือน/ปี"
    '
    'Label13
    '
    Me.Label13.AutoSize = True
    Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label13.Location = New System.Drawing.Point(6, 30)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(64, 13)
    Me.Label13.TabIndex = 15
    Me.Label13.Text = "วัน/เดือน/ปี"
    '
    'Label22
    '
    Me.Label22.AutoSize = True
    Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label22.Location = New System.Drawing.Point(310, 30)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(35, 13)
    Me.Label22.TabIndex = 15
    Me.Label22.Text = "โฉนด"
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label15.Location = New System.Drawing.Point(114, 30)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(98, 13)
    Me.Label15.TabIndex = 15
    Me.Label15.Text = "เลขที่ใบเสร็จรับเงิน"
    '
    'Label32
    '
    Me.Label32.AutoSize = True
    Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label32.Location = New System.Drawing.Point(641, 55)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(32, 13)
    Me.Label32.TabIndex = 15
    Me.Label32.Text = "(บาท)"
    '
    'Label31
    '
    Me.Label31.AutoSize = True
    Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label31.Location = New System.Drawing.Point(622, 42)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(74, 13)
    Me.Label31.TabIndex = 15
    Me.Label31.Text = "(ราคาประเมิน)"
    '
    'Label38
    '
    Me.Label38.AutoSize = True
    Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label38.Location = New System.Drawing.Point(791, 50)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(62, 13)
    Me.Label38.TabIndex = 15
    Me.Label38.Text = "ค่าตอบแทน"
    '
    'Label34
    '
    Me.Label34.AutoSize = True
    Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label34.Location = New System.Drawing.Point(718, 47)
    Me.Label34.Name = "Label34"
    Me.Label34.Size = New System.Drawing.Size(60, 13)
    Me.Label34.TabIndex = 15
    Me.Label34.Text = "ที่จ่าย (บาท)"
    '
    'Label35
    '
    Me.Label35.AutoSize = True
    Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label35.Location = New System.Drawing.Point(801, 35)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(39, 13)
    Me.Label35.TabIndex = 15
    Me.Label35.Text = "มี/ไม่มี"
    '
    'Label33
    '
    Me.Label33.AutoSize = True
    Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label33.Location = New System.Drawing.Point(722, 33)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(53, 13)
    Me.Label33.TabIndex = 15
    Me.Label33.Text = "ภาษีหัก ณ"
    '
    'Label30
    '
    Me.Label30.AutoSize = True
    Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label30.Location = New System.Drawing.Point(643, 28)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(32, 13)
    Me.Label30.TabIndex = 15
    Me.Label30.Text = "มูลค่า"
    '
    'Label28
    '
    Me.Label28.AutoSize = True
    Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label28.Location = New System.Drawing.Point(490, 41)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(43, 13)
    Me.Label28.TabIndex = 15
    Me.Label28.Text = "รายการ"
    '
    'Label24
    '
    Me.Label24.AutoSize = True
    Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label24.Location = New System.Drawing.Point(350, 51)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(34, 13)
    Me.Label24.TabIndex = 15
    Me.Label24.Text = "ระวาง"
    '
    'Label23
    '
    Me.Label23.AutoSize = True
    Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label23.Location = New System.Drawing.Point(267, 51)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(31, 13)
    Me.Label23.TabIndex = 15
    Me.Label23.Text = "เลขที่"
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.Label16.Location = New System.Drawing.Point(101, 51)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(31, 13)
    Me.Label16.TabIndex = 15
    Me.Label16.Text = "เลขที่"
    '
    'ChkBoxState
    '
    Me.ChkBoxState.AutoSize = True
    Me.ChkBoxState.AutoUnCheckOnDis = True
    Me.ChkBoxState.CodeID = Nothing
    Me.ChkBoxState.DBFieldName = "pay_cond_fg"
    Me.ChkBoxState.ECodeMax = Nothing
    Me.ChkBoxState.ECodeMin = Nothing
    Me.ChkBoxState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
    Me.ChkBoxState.LimitMax = 0.0R
    Me.ChkBoxState.LimitMin = 0.0R
    Me.ChkBoxState.Location = New System.Drawing.Point(7, 20)
    Me.ChkBoxState.Name = "ChkBoxState"
    Me.ChkBoxState.Size = New System.Drawing.Size(417, 20)
    Me.ChkBoxState.TabIndex = 10
    Me.ChkBoxState.TagDbl = 0.0R
    Me.ChkBoxState.TagStr = "E1136"
    Me.ChkBoxState.TagStrII = "2"
    Me.ChkBoxState.Text = "บันทึกรายละเอียดการโอนกรรมสิทธิ์หรือสิทธิครอบครองในอสังหาริมทรัพย์"
    Me.ChkBoxState.TipStr = Nothing
    Me.ChkBoxState.UseVisualStyleBackColor = True
    '
    'Label39
    '
    Me.Label39.BackColor = System.Drawing.Color.DodgerBlue
    Me.Label39.Location = New System.Drawing.Point(-1, -6)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(896, 13)
    Me.Label39.TabIndex = 16
    Me.Label39.Text = "  "
    '
    'iControlPropertyDetail
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.PanelData)
    Me.Controls.Add(Me.PanelInput)
    Me.Controls.Add(Me.ChkBoxState)
    Me.Controls.Add(Me.Label39)
    Me.Name = "iControlPropertyDetail"
    Me.Size = New System.Drawing.Size(893, 480)
    Me.PanelInput.ResumeLayout(False)
    Me.PanelInput.PerformLayout()
    Me.PanelData.ResumeLayout(False)
    Me.PanelData.PerformLayout()
    CType(Me.iDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents PanelInput As System.Windows.Forms.Panel
  Friend WithEvents ChkBox1 As Material.Design.iChkBox
  Friend WithEvents lbDate As System.Windows.Forms.Label
  Friend txtWthTax As Material.Design.iTextCurrency
  Friend txtESTCost As Material.Design.iTextCurrency
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents ChkBox2 As Material.Design.iChkBox
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents PanelData As System.Windows.Forms.Panel
  Friend WithEvents iDataGridView As System.Windows.Forms.DataGridView
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Label27 As System.Windows.Forms.Label
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents Label29 As System.Windows.Forms.Label
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents Label28 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents Label32 As System.Windows.Forms.Label
  Friend WithEvents Label31 As System.Windows.Forms.Label
  Friend WithEvents Label34 As System.Windows.Forms.Label
  Friend WithEvents Label33 As System.Windows.Forms.Label
  Friend WithEvents Label30 As System.Windows.Forms.Label
  Friend WithEvents Label37 As System.Windows.Forms.Label
  Friend WithEvents Label36 As System.Windows.Forms.Label
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents Label35 As System.Windows.Forms.Label
  Friend WithEvents btn_add As System.Windows.Forms.Button
  Friend txtTranDetail As Material.Design.iText
  Friend txtTranDate As Material.Design.iTextDate
  Friend txtRecDate As Material.Design.iTextDate
  Friend txtDeedPos As Material.Design.iText
  Friend txtDeedNo As Material.Design.iTextNumber
  Friend txtRecNo As Material.Design.iText
  Friend WithEvents Label38 As System.Windows.Forms.Label
  Friend ChkBoxState As Material.Design.iChkBox
  Friend WithEvents Label39 As System.Windows.Forms.Label
  Friend WithEvents Label40 As System.Windows.Forms.Label
  Friend WithEvents btn_delInput As System.Windows.Forms.Button

End Class
