Partial Public Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtPin.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin.LimitMaxEcode = Nothing
        Me.txtPin.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPin.LimitMinEcode = Nothing
        Me.txtPin.Location = New System.Drawing.Point(282, 20)
        Me.txtPin.MaxLength = 13
        Me.txtPin.Name = "txtPin"
        Me.txtPin.NotifyCode = Nothing
        Me.txtPin.ReadOnly = True
        Me.txtPin.RemoveEnter = True
        Me.txtPin.Size = New System.Drawing.Size(121, 22)
        Me.txtPin.TabIndex = 2
        Me.txtPin.TagID = Nothing
        Me.txtPin.ValueNotZero = False
        '
        'txtRemark
        '
        Me.txtRemark.AutoFocus = False
        Me.txtRemark.BlockChr = "'"
        Me.txtRemark.ClearOnDisable = False
        Me.txtRemark.DBFieldName = Nothing
        Me.txtRemark.ErrorCode = Nothing
        Me.txtRemark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRemark.InfoText = Nothing
        Me.txtRemark.Limit = False
        Me.txtRemark.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRemark.LimitMaxEcode = Nothing
        Me.txtRemark.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRemark.LimitMinEcode = Nothing
        Me.txtRemark.Location = New System.Drawing.Point(82, 219)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.NotifyCode = Nothing
        Me.txtRemark.RemoveEnter = True
        Me.txtRemark.Size = New System.Drawing.Size(394, 63)
        Me.txtRemark.TabIndex = 16
        Me.txtRemark.TagID = Nothing
        Me.txtRemark.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(255, 181)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 16)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "ไม่ได้รับเครดิตภาษี"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(24, 179)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "ยกเว้นภาษี"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(24, 220)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 16)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "หมายเหตุ"
        Me.Label19.Visible = False
        '
        'txtNoCredit
        '
        Me.txtNoCredit.AutoCovtFormat = True
        Me.txtNoCredit.AutoFocus = False
        Me.txtNoCredit.BlockChr = "'"
        Me.txtNoCredit.ClearOnDisable = False
        Me.txtNoCredit.CustomInputCharSet = ""
        Me.txtNoCredit.DBFieldName = Nothing
        Me.txtNoCredit.ErrorCode = Nothing
        Me.txtNoCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtNoCredit.InfoText = Nothing
        Me.txtNoCredit.Limit = False
        Me.txtNoCredit.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNoCredit.LimitMaxEcode = Nothing
        Me.txtNoCredit.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNoCredit.LimitMinEcode = Nothing
        Me.txtNoCredit.Location = New System.Drawing.Point(355, 179)
        Me.txtNoCredit.MaxLength = 13
        Me.txtNoCredit.Name = "txtNoCredit"
        Me.txtNoCredit.NegativeValueEnable = False
        Me.txtNoCredit.NotifyCode = Nothing
        Me.txtNoCredit.RemoveEnter = True
        Me.txtNoCredit.Size = New System.Drawing.Size(121, 22)
        Me.txtNoCredit.TabIndex = 15
        Me.txtNoCredit.TagID = Nothing
        Me.txtNoCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExc
        '
        Me.txtExc.AutoCovtFormat = True
        Me.txtExc.AutoFocus = False
        Me.txtExc.BlockChr = "'"
        Me.txtExc.ClearOnDisable = False
        Me.txtExc.CustomInputCharSet = ""
        Me.txtExc.DBFieldName = Nothing
        Me.txtExc.ErrorCode = Nothing
        Me.txtExc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtExc.InfoText = Nothing
        Me.txtExc.Limit = False
        Me.txtExc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExc.LimitMaxEcode = Nothing
        Me.txtExc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExc.LimitMinEcode = Nothing
        Me.txtExc.Location = New System.Drawing.Point(82, 178)
        Me.txtExc.MaxLength = 13
        Me.txtExc.Name = "txtExc"
        Me.txtExc.NegativeValueEnable = False
        Me.txtExc.NotifyCode = Nothing
        Me.txtExc.RemoveEnter = True
        Me.txtExc.Size = New System.Drawing.Size(121, 22)
        Me.txtExc.TabIndex = 14
        Me.txtExc.TagID = Nothing
        Me.txtExc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dGv1
        '
        Me.dGv1.AllowUserToAddRows = False
        Me.dGv1.AllowUserToDeleteRows = False
        Me.dGv1.AllowUserToOrderColumns = True
        Me.dGv1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dGv1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dGv1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dGv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dGv1.Location = New System.Drawing.Point(5, 67)
        Me.dGv1.Name = "dGv1"
        Me.dGv1.ReadOnly = True
        Me.dGv1.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "C2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.dGv1.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dGv1.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dGv1.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.dGv1.RowTemplate.DefaultCellStyle.Format = "#,##0.00"
        Me.dGv1.RowTemplate.Height = 25
        Me.dGv1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dGv1.Size = New System.Drawing.Size(861, 329)
        Me.dGv1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "เงินปันผลที่เสียภาษีในอัตราร้อยละ"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(GroupBox1)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.btDelete)
        Me.Panel3.Controls.Add(Me.btEdit)
        Me.Panel3.Controls.Add(Me.btAdd)
        Me.Panel3.Controls.Add(Me.btExit)
        Me.Panel3.Location = New System.Drawing.Point(3, 439)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(879, 123)
        Me.Panel3.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtNet)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.txtSumTaxCrd)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtTaxPay)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSumDivd)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(10, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(539, 115)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'txtNet
        '
        Me.txtNet.AutoCovtFormat = True
        Me.txtNet.AutoFocus = False
        Me.txtNet.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNet.BlockChr = "'"
        Me.txtNet.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNet.ClearOnDisable = False
        Me.txtNet.CustomInputCharSet = ""
        Me.txtNet.DBFieldName = Nothing
        Me.txtNet.ErrorCode = Nothing
        Me.txtNet.ForeColor = System.Drawing.Color.Black
        Me.txtNet.InfoText = Nothing
        Me.txtNet.Limit = False
        Me.txtNet.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNet.LimitMaxEcode = Nothing
        Me.txtNet.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNet.LimitMinEcode = Nothing
        Me.txtNet.Location = New System.Drawing.Point(267, 85)
        Me.txtNet.MaxLength = 13
        Me.txtNet.Name = "txtNet"
        Me.txtNet.NegativeValueEnable = False
        Me.txtNet.NotifyCode = Nothing
        Me.txtNet.ReadOnly = True
        Me.txtNet.RemoveEnter = True
        Me.txtNet.Size = New System.Drawing.Size(100, 13)
        Me.txtNet.TabIndex = 22
        Me.txtNet.TagID = Nothing
        Me.txtNet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(17, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(121, 16)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "รวมเงินได้เงินปันผล :"
        '
        'txtSumTaxCrd
        '
        Me.txtSumTaxCrd.AutoCovtFormat = True
        Me.txtSumTaxCrd.AutoFocus = False
        Me.txtSumTaxCrd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSumTaxCrd.BlockChr = "'"
        Me.txtSumTaxCrd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSumTaxCrd.ClearOnDisable = False
        Me.txtSumTaxCrd.CustomInputCharSet = ""
        Me.txtSumTaxCrd.DBFieldName = Nothing
        Me.txtSumTaxCrd.ErrorCode = Nothing
        Me.txtSumTaxCrd.ForeColor = System.Drawing.Color.Black
        Me.txtSumTaxCrd.InfoText = Nothing
        Me.txtSumTaxCrd.Limit = False
        Me.txtSumTaxCrd.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSumTaxCrd.LimitMaxEcode = Nothing
        Me.txtSumTaxCrd.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSumTaxCrd.LimitMinEcode = Nothing
        Me.txtSumTaxCrd.Location = New System.Drawing.Point(267, 64)
        Me.txtSumTaxCrd.MaxLength = 13
        Me.txtSumTaxCrd.Name = "txtSumTaxCrd"
        Me.txtSumTaxCrd.NegativeValueEnable = False
        Me.txtSumTaxCrd.NotifyCode = Nothing
        Me.txtSumTaxCrd.ReadOnly = True
        Me.txtSumTaxCrd.RemoveEnter = True
        Me.txtSumTaxCrd.Size = New System.Drawing.Size(100, 13)
        Me.txtSumTaxCrd.TabIndex = 21
        Me.txtSumTaxCrd.TagID = Nothing
        Me.txtSumTaxCrd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "รวมภาษีหัก ณ ที่จ่าย"
        '
        'txtTaxPay
        '
        Me.txtTaxPay.AutoCovtFormat = True
        Me.txtTaxPay.AutoFocus = False
        Me.txtTaxPay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTaxPay.BlockChr = "'"
        Me.txtTaxPay.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaxPay.ClearOnDisable = False
        Me.txtTaxPay.CustomInputCharSet = ""
        Me.txtTaxPay.DBFieldName = Nothing
        Me.txtTaxPay.ErrorCode = Nothing
        Me.txtTaxPay.ForeColor = System.Drawing.Color.Black
        Me.txtTaxPay.InfoText = Nothing
        Me.txtTaxPay.Limit = False
        Me.txtTaxPay.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxPay.LimitMaxEcode = Nothing
        Me.txtTaxPay.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaxPay.LimitMinEcode = Nothing
        Me.txtTaxPay.Location = New System.Drawing.Point(267, 41)
        Me.txtTaxPay.MaxLength = 13
        Me.txtTaxPay.Name = "txtTaxPay"
        Me.txtTaxPay.NegativeValueEnable = False
        Me.txtTaxPay.NotifyCode = Nothing
        Me.txtTaxPay.ReadOnly = True
        Me.txtTaxPay.RemoveEnter = True
        Me.txtTaxPay.Size = New System.Drawing.Size(100, 13)
        Me.txtTaxPay.TabIndex = 20
        Me.txtTaxPay.TagID = Nothing
        Me.txtTaxPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "รวมเครดิตภาษี :"
        '
        'txtSumDivd
        '
        Me.txtSumDivd.AutoCovtFormat = True
        Me.txtSumDivd.AutoFocus = False
        Me.txtSumDivd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSumDivd.BlockChr = "'"
        Me.txtSumDivd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSumDivd.ClearOnDisable = False
        Me.txtSumDivd.CustomInputCharSet = ""
        Me.txtSumDivd.DBFieldName = Nothing
        Me.txtSumDivd.ErrorCode = Nothing
        Me.txtSumDivd.ForeColor = System.Drawing.Color.Black
        Me.txtSumDivd.InfoText = Nothing
        Me.txtSumDivd.Limit = False
        Me.txtSumDivd.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSumDivd.LimitMaxEcode = Nothing
        Me.txtSumDivd.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSumDivd.LimitMinEcode = Nothing
        Me.txtSumDivd.Location = New System.Drawing.Point(267, 17)
        Me.txtSumDivd.MaxLength = 13
        Me.txtSumDivd.Name = "txtSumDivd"
        Me.txtSumDivd.NegativeValueEnable = False
        Me.txtSumDivd.NotifyCode = Nothing
        Me.txtSumDivd.ReadOnly = True
        Me.txtSumDivd.RemoveEnter = True
        Me.txtSumDivd.Size = New System.Drawing.Size(100, 13)
        Me.txtSumDivd.TabIndex = 19
        Me.txtSumDivd.TagID = Nothing
        Me.txtSumDivd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(218, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "รวมภาษีหัก ณ ที่จ่าย + รวมเครดิตภาษี :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox2.Location = New System.Drawing.Point(555, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(318, 60)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "!!!"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Crimson
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(286, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "* เงินปันผลที่เสียภาษีในอัตราร้อยละ 50 จะไม่ได้รับเครดิตภาษี"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Crimson
        Me.Label8.Location = New System.Drawing.Point(7, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(223, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "** บันทึกเงินปันผลสูงสุด ได้ไม่เกิน 100 บรรทัด"
        '
        'btDelete
        '
        Me.btDelete.DisableOnClick = False
        Me.btDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btDelete.Location = New System.Drawing.Point(554, 8)
        Me.btDelete.Name = "btDelete"
        Me.btDelete.Size = New System.Drawing.Size(75, 37)
        Me.btDelete.TabIndex = 17
        Me.btDelete.Text = "ลบ"
        Me.btDelete.UseVisualStyleBackColor = True
        '
        'btEdit
        '
        Me.btEdit.DisableOnClick = False
        Me.btEdit.Location = New System.Drawing.Point(635, 8)
        Me.btEdit.Name = "btEdit"
        Me.btEdit.Size = New System.Drawing.Size(75, 37)
        Me.btEdit.TabIndex = 18
        Me.btEdit.Text = "แก้ไข"
        Me.btEdit.UseVisualStyleBackColor = True
        '
        'btAdd
        '
        Me.btAdd.DisableOnClick = False
        Me.btAdd.Image = My.Resources.Resources.plus_16
        Me.btAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btAdd.Location = New System.Drawing.Point(715, 8)
        Me.btAdd.Name = "btAdd"
        Me.btAdd.Size = New System.Drawing.Size(75, 37)
        Me.btAdd.TabIndex = 0
        Me.btAdd.Text = "เพิ่ม"
        Me.btAdd.UseVisualStyleBackColor = True
        '
        'btExit
        '
        Me.btExit.DisableOnClick = False
        Me.btExit.Image = My.Resources.Resources.cross_16
        Me.btExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btExit.Location = New System.Drawing.Point(795, 8)
        Me.btExit.Name = "btExit"
        Me.btExit.Size = New System.Drawing.Size(75, 37)
        Me.btExit.TabIndex = 1
        Me.btExit.Text = "ออก"
        Me.btExit.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.AutoScroll = True
        Me.FlowLayoutPanel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FlowLayoutPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel3.Controls.Add(Me.IControlNaviUnder1)
        Me.FlowLayoutPanel3.Controls.Add(Me.FlowLayoutPanel1)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(79, 0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(886, 734)
        Me.FlowLayoutPanel3.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.LbInc)
        Me.Panel5.Controls.Add(Me.LbSpo)
        Me.Panel5.Controls.Add(Me.LbTaxSpo)
        Me.Panel5.Controls.Add(Me.LbTaxInc)
        Me.Panel5.Controls.Add(Me.LbIncome)
        Me.Panel5.Controls.Add(Me.LbIncomeSpo)
        Me.Panel5.Controls.Add(Me.Label37)
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(863, 55)
        Me.Panel5.TabIndex = 1
        '
        'LbInc
        '
        Me.LbInc.AutoSize = True
        Me.LbInc.BackColor = System.Drawing.Color.DodgerBlue
        Me.LbInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbInc.Location = New System.Drawing.Point(442, 25)
        Me.LbInc.Name = "LbInc"
        Me.LbInc.Size = New System.Drawing.Size(50, 16)
        Me.LbInc.TabIndex = 43
        Me.LbInc.Text = "ผู้มีเงินได้"
        '
        'LbSpo
        '
        Me.LbSpo.AutoSize = True
        Me.LbSpo.BackColor = System.Drawing.Color.DodgerBlue
        Me.LbSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbSpo.Location = New System.Drawing.Point(705, 25)
        Me.LbSpo.Name = "LbSpo"
        Me.LbSpo.Size = New System.Drawing.Size(42, 16)
        Me.LbSpo.TabIndex = 40
        Me.LbSpo.Text = "คู่สมรส"
        '
        'LbTaxSpo
        '
        Me.LbTaxSpo.AutoSize = True
        Me.LbTaxSpo.BackColor = System.Drawing.Color.DodgerBlue
        Me.LbTaxSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxSpo.Location = New System.Drawing.Point(756, 38)
        Me.LbTaxSpo.Name = "LbTaxSpo"
        Me.LbTaxSpo.Size = New System.Drawing.Size(81, 16)
        Me.LbTaxSpo.TabIndex = 41
        Me.LbTaxSpo.Tag = ""
        Me.LbTaxSpo.Text = "ภาษีหัก ณ ที่จ่าย"
        '
        'LbTaxInc
        '
        Me.LbTaxInc.AutoSize = True
        Me.LbTaxInc.BackColor = System.Drawing.Color.DodgerBlue
        Me.LbTaxInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbTaxInc.Location = New System.Drawing.Point(490, 38)
        Me.LbTaxInc.Name = "LbTaxInc"
        Me.LbTaxInc.Size = New System.Drawing.Size(81, 16)
        Me.LbTaxInc.TabIndex = 42
        Me.LbTaxInc.Tag = ""
        Me.LbTaxInc.Text = "ภาษีหัก ณ ที่จ่าย"
        '
        'LbIncome
        '
        Me.LbIncome.AutoSize = True
        Me.LbIncome.BackColor = System.Drawing.Color.DodgerBlue
        Me.LbIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbIncome.Location = New System.Drawing.Point(358, 38)
        Me.LbIncome.Name = "LbIncome"
        Me.LbIncome.Size = New System.Drawing.Size(86, 16)
        Me.LbIncome.TabIndex = 39
        Me.LbIncome.Tag = ""
        Me.LbIncome.Text = "เงินได้พึงประเมิน"
        '
        'LbIncomeSpo
        '
        Me.LbIncomeSpo.AutoSize = True
        Me.LbIncomeSpo.BackColor = System.Drawing.Color.DodgerBlue
        Me.LbIncomeSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LbIncomeSpo.Location = New System.Drawing.Point(618, 38)
        Me.LbIncomeSpo.Name = "LbIncomeSpo"
        Me.LbIncomeSpo.Size = New System.Drawing.Size(86, 16)
        Me.LbIncomeSpo.TabIndex = 38
        Me.LbIncomeSpo.Tag = ""
        Me.LbIncomeSpo.Text = "เงินได้พึงประเมิน"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(0, 1)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(862, 53)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "เงินปันผล จากบริษัทหรือห้างหุ้นส่วนนิติบุคคล ที่ตั้งขึ้นตามกฎหมายไทย (เฉพาะที่ไ" & _
    "ม่เลือกเสียภาษีในอัตราร้อยละ 10)"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label22)
        Me.Panel8.Controls.Add(Me.btAddEditInc)
        Me.Panel8.Controls.Add(Me.btClear)
        Me.Panel8.Controls.Add(Me.btAddEditSpo)
        Me.Panel8.Location = New System.Drawing.Point(3, 64)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(863, 27)
        Me.Panel8.TabIndex = 25
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(25, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(338, 16)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "เงินปันผลฯ จากบริษัทหรือห้างหุ้นส่วนนิติบุคคล ที่ตั้งขึ้นตามกฎหมายไทย "
        '
        'btAddEditInc
        '
        Me.btAddEditInc.BackColor = System.Drawing.SystemColors.Control
        Me.btAddEditInc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btAddEditInc.DisableOnClick = False
        Me.btAddEditInc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btAddEditInc.ForeColor = System.Drawing.Color.Black
        Me.btAddEditInc.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btAddEditInc.Location = New System.Drawing.Point(393, 0)
        Me.btAddEditInc.Name = "btAddEditInc"
        Me.btAddEditInc.Size = New System.Drawing.Size(122, 25)
        Me.btAddEditInc.TabIndex = 23
        Me.btAddEditInc.Text = "บันทึก/แก้ไข เงินปันผล"
        Me.btAddEditInc.UseVisualStyleBackColor = False
        '
        'btClear
        '
        Me.btClear.Location = New System.Drawing.Point(531, 0)
        Me.btClear.Name = "btClear"
        Me.btClear.Size = New System.Drawing.Size(111, 25)
        Me.btClear.TabIndex = 24
        Me.btClear.Text = "ล้างข้อมูล"
        Me.btClear.UseVisualStyleBackColor = True
        Me.btClear.Visible = False
        '
        'btAddEditSpo
        '
        Me.btAddEditSpo.BackColor = System.Drawing.SystemColors.Control
        Me.btAddEditSpo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btAddEditSpo.DisableOnClick = False
        Me.btAddEditSpo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btAddEditSpo.ForeColor = System.Drawing.Color.Black
        Me.btAddEditSpo.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btAddEditSpo.Location = New System.Drawing.Point(660, 0)
        Me.btAddEditSpo.Name = "btAddEditSpo"
        Me.btAddEditSpo.Size = New System.Drawing.Size(122, 25)
        Me.btAddEditSpo.TabIndex = 23
        Me.btAddEditSpo.Text = "บันทึก/แก้ไข เงินปันผล"
        Me.btAddEditSpo.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label60)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Controls.Add(Me.Label63)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.Label51)
        Me.Panel6.Controls.Add(Me.Label80)
        Me.Panel6.Controls.Add(Me.Label79)
        Me.Panel6.Controls.Add(Me.Label77)
        Me.Panel6.Controls.Add(Me.Label75)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Controls.Add(Me.Label50)
        Me.Panel6.Controls.Add(Me.Label32)
        Me.Panel6.Controls.Add(Me.Label49)
        Me.Panel6.Controls.Add(Me.txtDvd50Inc)
        Me.Panel6.Controls.Add(Me.Label48)
        Me.Panel6.Controls.Add(Me.txtTaxDvd50Inc)
        Me.Panel6.Controls.Add(Me.Label47)
        Me.Panel6.Controls.Add(Me.txtDvd50Spo)
        Me.Panel6.Controls.Add(Me.Label46)
        Me.Panel6.Controls.Add(Me.txtTaxDvd50Spo)
        Me.Panel6.Controls.Add(Me.Label45)
        Me.Panel6.Controls.Add(Me.txtDvd23Inc)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.txtDvd23Spo)
        Me.Panel6.Controls.Add(Me.Label43)
        Me.Panel6.Controls.Add(Me.txtTaxDvd23Inc)
        Me.Panel6.Controls.Add(Me.txtTaxDvd23Spo)
        Me.Panel6.Controls.Add(Me.txtDvdNoCrdInc)
        Me.Panel6.Controls.Add(Me.txtDvdNoCrdSpo)
        Me.Panel6.Controls.Add(Me.txtTaxDvdNoCrdInc)
        Me.Panel6.Controls.Add(Me.Label78)
        Me.Panel6.Controls.Add(Me.Label69)
        Me.Panel6.Controls.Add(Me.Label74)
        Me.Panel6.Controls.Add(Me.txtTaxDvdNoCrdSpo)
        Me.Panel6.Controls.Add(Me.Label68)
        Me.Panel6.Controls.Add(Me.txtDvd125Inc)
        Me.Panel6.Controls.Add(Me.Label67)
        Me.Panel6.Controls.Add(Me.txtDvd125Spo)
        Me.Panel6.Controls.Add(Me.Label66)
        Me.Panel6.Controls.Add(Me.txtTaxDvd125Inc)
        Me.Panel6.Controls.Add(Me.Label65)
        Me.Panel6.Controls.Add(Me.txtTaxDvd125Spo)
        Me.Panel6.Controls.Add(Me.Label64)
        Me.Panel6.Controls.Add(Me.txtDvd30Inc)
        Me.Panel6.Controls.Add(Me.txtDvd30Spo)
        Me.Panel6.Controls.Add(Me.Label62)
        Me.Panel6.Controls.Add(Me.txtTaxDvd30Inc)
        Me.Panel6.Controls.Add(Me.Label61)
        Me.Panel6.Controls.Add(Me.txtTaxDvd30Spo)
        Me.Panel6.Controls.Add(Me.txtDvd20Inc)
        Me.Panel6.Controls.Add(Me.txtDvd20Spo)
        Me.Panel6.Controls.Add(Me.txtTaxDvd20Inc)
        Me.Panel6.Controls.Add(Me.txtTaxDvd20Spo)
        Me.Panel6.Controls.Add(Me.txtDvd115Inc)
        Me.Panel6.Controls.Add(Me.txtDvd115Spo)
        Me.Panel6.Controls.Add(Me.txtTaxDvd115Inc)
        Me.Panel6.Controls.Add(Me.txtTaxDvd115Spo)
        Me.Panel6.Controls.Add(Me.txtTaxDvd1_5Spo)
        Me.Panel6.Controls.Add(Me.txtDvd25Inc)
        Me.Panel6.Controls.Add(Me.txtTaxDvd3Spo)
        Me.Panel6.Controls.Add(Me.txtDvd25Spo)
        Me.Panel6.Controls.Add(Me.txtTaxDvd1_5Inc)
        Me.Panel6.Controls.Add(Me.txtTaxDvd10Spo)
        Me.Panel6.Controls.Add(Me.txtTaxDvd3Inc)
        Me.Panel6.Controls.Add(Me.txtTaxDvd25Inc)
        Me.Panel6.Controls.Add(Me.txtDvd1_5Spo)
        Me.Panel6.Controls.Add(Me.txtTaxDvd10Inc)
        Me.Panel6.Controls.Add(Me.txtDvd3Spo)
        Me.Panel6.Controls.Add(Me.txtTaxDvd25Spo)
        Me.Panel6.Controls.Add(Me.txtDvd1_5Inc)
        Me.Panel6.Controls.Add(Me.txtDvd10Spo)
        Me.Panel6.Controls.Add(Me.txtDvd3Inc)
        Me.Panel6.Controls.Add(Me.txtDvd15Inc)
        Me.Panel6.Controls.Add(Me.txtDvd10Inc)
        Me.Panel6.Controls.Add(Me.txtDvd15Spo)
        Me.Panel6.Controls.Add(Me.txtTaxDvd15Inc)
        Me.Panel6.Controls.Add(Me.txtTaxDvd15Spo)
        Me.Panel6.Location = New System.Drawing.Point(3, 97)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(863, 326)
        Me.Panel6.TabIndex = 24
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(811, 6)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(36, 16)
        Me.Label60.TabIndex = 7
        Me.Label60.Text = "fld19"
        Me.Label60.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(426, 7)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(29, 16)
        Me.Label42.TabIndex = 7
        Me.Label42.Text = "fld0"
        Me.Label42.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(810, 87)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(36, 16)
        Me.Label63.TabIndex = 7
        Me.Label63.Text = "fld22"
        Me.Label63.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(25, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(144, 16)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "1. เงินปันผลฯ อัตราร้อยละ 50"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(25, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(144, 16)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "2. เงินปันผลฯ อัตราร้อยละ 30"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(25, 61)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(144, 16)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "3. เงินปันผลฯ อัตราร้อยละ 25"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(25, 88)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(144, 16)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "4. เงินปันผลฯ อัตราร้อยละ 23"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(25, 115)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(144, 16)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "5. เงินปันผลฯ อัตราร้อยละ 20"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(25, 141)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(144, 16)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "6. เงินปันผลฯ อัตราร้อยละ 15"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(25, 168)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(154, 16)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "7. เงินปันผลฯ อัตราร้อยละ 12.5"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(25, 195)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(154, 16)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "8. เงินปันผลฯ อัตราร้อยละ 11.5"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(426, 301)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(36, 16)
        Me.Label51.TabIndex = 7
        Me.Label51.Text = "fld11"
        Me.Label51.Visible = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(20, 275)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(154, 16)
        Me.Label80.TabIndex = 7
        Me.Label80.Text = "11. เงินปันผลฯ อัตราร้อยละ 1.5"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(425, 274)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(36, 16)
        Me.Label79.TabIndex = 7
        Me.Label79.Text = "fld10"
        Me.Label79.Visible = False
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(20, 249)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(144, 16)
        Me.Label77.TabIndex = 7
        Me.Label77.Text = "10. เงินปันผลฯ อัตราร้อยละ 3"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(426, 248)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(29, 16)
        Me.Label75.TabIndex = 7
        Me.Label75.Text = "fld9"
        Me.Label75.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(25, 221)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(144, 16)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "9. เงินปันผลฯ อัตราร้อยละ 10"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(426, 220)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(29, 16)
        Me.Label50.TabIndex = 7
        Me.Label50.Text = "fld8"
        Me.Label50.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(20, 302)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(166, 16)
    End Sub

End Class
