<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControlChargesEX8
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
        Me.PanelSpo = New System.Windows.Forms.Panel()
        Me.txtExpA1Spo = New Material.Design.iTextCurrency()
        Me.txtExpA2Spo = New Material.Design.iTextCurrency()
        Me.txtExpBTSpo = New Material.Design.iTextCurrency()
        Me.txtExpB5Spo = New Material.Design.iTextCurrency()
        Me.txtExpB4Spo = New Material.Design.iTextCurrency()
        Me.txtExpB3Spo = New Material.Design.iTextCurrency()
        Me.txtExpB2Spo = New Material.Design.iTextCurrency()
        Me.txtExpB1Spo = New Material.Design.iTextCurrency()
        Me.txtExpASSpo = New Material.Design.iTextCurrency()
        Me.txtTotSpo = New Material.Design.iTextCurrency()
        Me.txtExpA3Spo = New Material.Design.iTextCurrency()
        Me.txtExpATSpo = New Material.Design.iTextCurrency()
        Me.PanelInc = New System.Windows.Forms.Panel()
        Me.txtExpA1Inc = New Material.Design.iTextCurrency()
        Me.txtExpA2Inc = New Material.Design.iTextCurrency()
        Me.txtExpBTInc = New Material.Design.iTextCurrency()
        Me.txtExpB5Inc = New Material.Design.iTextCurrency()
        Me.txtExpB4Inc = New Material.Design.iTextCurrency()
        Me.txtExpB3Inc = New Material.Design.iTextCurrency()
        Me.txtExpB2Inc = New Material.Design.iTextCurrency()
        Me.txtExpB1Inc = New Material.Design.iTextCurrency()
        Me.txtExpASInc = New Material.Design.iTextCurrency()
        Me.txtTotInc = New Material.Design.iTextCurrency()
        Me.txtExpA3Inc = New Material.Design.iTextCurrency()
        Me.txtExpATInc = New Material.Design.iTextCurrency()
        Me.lb65year = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PanelInfo = New System.Windows.Forms.Panel()
        Me.IText1 = New Material.Design.iText()
        Me.IText4 = New Material.Design.iText()
        Me.IText2 = New Material.Design.iText()
        Me.IText3 = New Material.Design.iText()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbDesc = New System.Windows.Forms.Label()
        Me.PanelSpo.SuspendLayout()
        Me.PanelInc.SuspendLayout()
        Me.PanelInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelSpo
        '
        Me.PanelSpo.Controls.Add(Me.txtExpA1Spo)
        Me.PanelSpo.Controls.Add(Me.txtExpA2Spo)
        Me.PanelSpo.Controls.Add(Me.txtExpBTSpo)
        Me.PanelSpo.Controls.Add(Me.txtExpB5Spo)
        Me.PanelSpo.Controls.Add(Me.txtExpB4Spo)
        Me.PanelSpo.Controls.Add(Me.txtExpB3Spo)
        Me.PanelSpo.Controls.Add(Me.txtExpB2Spo)
        Me.PanelSpo.Controls.Add(Me.txtExpB1Spo)
        Me.PanelSpo.Controls.Add(Me.txtExpASSpo)
        Me.PanelSpo.Controls.Add(Me.txtTotSpo)
        Me.PanelSpo.Controls.Add(Me.txtExpA3Spo)
        Me.PanelSpo.Controls.Add(Me.txtExpATSpo)
        Me.PanelSpo.Location = New System.Drawing.Point(669, 27)
        Me.PanelSpo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelSpo.Name = "PanelSpo"
        Me.PanelSpo.Size = New System.Drawing.Size(159, 320)
        Me.PanelSpo.TabIndex = 0
        '
        'txtExpA1Spo
        '
        Me.txtExpA1Spo.AutoCovtFormat = True
        Me.txtExpA1Spo.AutoFocus = False
        Me.txtExpA1Spo.BackColor = System.Drawing.Color.White
        Me.txtExpA1Spo.BlockChr = "'"
        Me.txtExpA1Spo.ClearOnDisable = False
        Me.txtExpA1Spo.CustomInputCharSet = ""
        Me.txtExpA1Spo.DBFieldName = "SpoA1"
        Me.txtExpA1Spo.ErrorCode = Nothing
        Me.txtExpA1Spo.InfoText = Nothing
        Me.txtExpA1Spo.Limit = False
        Me.txtExpA1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA1Spo.LimitMaxEcode = Nothing
        Me.txtExpA1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA1Spo.LimitMinEcode = Nothing
        Me.txtExpA1Spo.Location = New System.Drawing.Point(4, 21)
        Me.txtExpA1Spo.MaxLength = 13
        Me.txtExpA1Spo.Name = "txtExpA1Spo"
        Me.txtExpA1Spo.NegativeValueEnable = False
        Me.txtExpA1Spo.NotifyCode = Nothing
        Me.txtExpA1Spo.RemoveEnter = True
        Me.txtExpA1Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpA1Spo.TabIndex = 1
        Me.txtExpA1Spo.Tag = "A002"
        Me.txtExpA1Spo.TagID = Nothing
        Me.txtExpA1Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpA2Spo
        '
        Me.txtExpA2Spo.AutoCovtFormat = True
        Me.txtExpA2Spo.AutoFocus = False
        Me.txtExpA2Spo.BackColor = System.Drawing.Color.White
        Me.txtExpA2Spo.BlockChr = "'"
        Me.txtExpA2Spo.ClearOnDisable = False
        Me.txtExpA2Spo.CustomInputCharSet = ""
        Me.txtExpA2Spo.DBFieldName = "SpoA2"
        Me.txtExpA2Spo.ErrorCode = Nothing
        Me.txtExpA2Spo.InfoText = Nothing
        Me.txtExpA2Spo.Limit = False
        Me.txtExpA2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA2Spo.LimitMaxEcode = Nothing
        Me.txtExpA2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA2Spo.LimitMinEcode = Nothing
        Me.txtExpA2Spo.Location = New System.Drawing.Point(4, 44)
        Me.txtExpA2Spo.MaxLength = 13
        Me.txtExpA2Spo.Name = "txtExpA2Spo"
        Me.txtExpA2Spo.NegativeValueEnable = False
        Me.txtExpA2Spo.NotifyCode = Nothing
        Me.txtExpA2Spo.RemoveEnter = True
        Me.txtExpA2Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpA2Spo.TabIndex = 3
        Me.txtExpA2Spo.Tag = "A002"
        Me.txtExpA2Spo.TagID = Nothing
        Me.txtExpA2Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpBTSpo
        '
        Me.txtExpBTSpo.AutoCovtFormat = True
        Me.txtExpBTSpo.AutoFocus = False
        Me.txtExpBTSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpBTSpo.BlockChr = "'"
        Me.txtExpBTSpo.ClearOnDisable = False
        Me.txtExpBTSpo.CustomInputCharSet = ""
        Me.txtExpBTSpo.DBFieldName = "SpoBNet"
        Me.txtExpBTSpo.ErrorCode = Nothing
        Me.txtExpBTSpo.InfoText = Nothing
        Me.txtExpBTSpo.Limit = False
        Me.txtExpBTSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpBTSpo.LimitMaxEcode = Nothing
        Me.txtExpBTSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpBTSpo.LimitMinEcode = Nothing
        Me.txtExpBTSpo.Location = New System.Drawing.Point(4, 269)
        Me.txtExpBTSpo.MaxLength = 13
        Me.txtExpBTSpo.Name = "txtExpBTSpo"
        Me.txtExpBTSpo.NegativeValueEnable = False
        Me.txtExpBTSpo.NotifyCode = Nothing
        Me.txtExpBTSpo.ReadOnly = True
        Me.txtExpBTSpo.RemoveEnter = True
        Me.txtExpBTSpo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpBTSpo.TabIndex = 25
        Me.txtExpBTSpo.Tag = "A00B"
        Me.txtExpBTSpo.TagID = Nothing
        Me.txtExpBTSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpB5Spo
        '
        Me.txtExpB5Spo.AutoCovtFormat = True
        Me.txtExpB5Spo.AutoFocus = False
        Me.txtExpB5Spo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpB5Spo.BlockChr = "'"
        Me.txtExpB5Spo.ClearOnDisable = True
        Me.txtExpB5Spo.CustomInputCharSet = ""
        Me.txtExpB5Spo.DBFieldName = "SpoB5"
        Me.txtExpB5Spo.Enabled = False
        Me.txtExpB5Spo.ErrorCode = Nothing
        Me.txtExpB5Spo.InfoText = Nothing
        Me.txtExpB5Spo.Limit = False
        Me.txtExpB5Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB5Spo.LimitMaxEcode = Nothing
        Me.txtExpB5Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB5Spo.LimitMinEcode = Nothing
        Me.txtExpB5Spo.Location = New System.Drawing.Point(4, 246)
        Me.txtExpB5Spo.MaxLength = 13
        Me.txtExpB5Spo.Name = "txtExpB5Spo"
        Me.txtExpB5Spo.NegativeValueEnable = False
        Me.txtExpB5Spo.NotifyCode = Nothing
        Me.txtExpB5Spo.RemoveEnter = True
        Me.txtExpB5Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB5Spo.TabIndex = 23
        Me.txtExpB5Spo.Tag = "A006"
        Me.txtExpB5Spo.TagID = "D5"
        Me.txtExpB5Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtExpB5Spo.Visible = False
        '
        'txtExpB4Spo
        '
        Me.txtExpB4Spo.AutoCovtFormat = True
        Me.txtExpB4Spo.AutoFocus = False
        Me.txtExpB4Spo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpB4Spo.BlockChr = "'"
        Me.txtExpB4Spo.ClearOnDisable = True
        Me.txtExpB4Spo.CustomInputCharSet = ""
        Me.txtExpB4Spo.DBFieldName = "SpoB4"
        Me.txtExpB4Spo.Enabled = False
        Me.txtExpB4Spo.ErrorCode = Nothing
        Me.txtExpB4Spo.InfoText = Nothing
        Me.txtExpB4Spo.Limit = False
        Me.txtExpB4Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB4Spo.LimitMaxEcode = Nothing
        Me.txtExpB4Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB4Spo.LimitMinEcode = Nothing
        Me.txtExpB4Spo.Location = New System.Drawing.Point(4, 223)
        Me.txtExpB4Spo.MaxLength = 13
        Me.txtExpB4Spo.Name = "txtExpB4Spo"
        Me.txtExpB4Spo.NegativeValueEnable = False
        Me.txtExpB4Spo.NotifyCode = Nothing
        Me.txtExpB4Spo.RemoveEnter = True
        Me.txtExpB4Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB4Spo.TabIndex = 20
        Me.txtExpB4Spo.Tag = "A006"
        Me.txtExpB4Spo.TagID = "D4"
        Me.txtExpB4Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtExpB4Spo.Visible = False
        '
        'txtExpB3Spo
        '
        Me.txtExpB3Spo.AutoCovtFormat = True
        Me.txtExpB3Spo.AutoFocus = False
        Me.txtExpB3Spo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpB3Spo.BlockChr = "'"
        Me.txtExpB3Spo.ClearOnDisable = True
        Me.txtExpB3Spo.CustomInputCharSet = ""
        Me.txtExpB3Spo.DBFieldName = "SpoB3"
        Me.txtExpB3Spo.Enabled = False
        Me.txtExpB3Spo.ErrorCode = Nothing
        Me.txtExpB3Spo.InfoText = Nothing
        Me.txtExpB3Spo.Limit = False
        Me.txtExpB3Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB3Spo.LimitMaxEcode = Nothing
        Me.txtExpB3Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB3Spo.LimitMinEcode = Nothing
        Me.txtExpB3Spo.Location = New System.Drawing.Point(4, 202)
        Me.txtExpB3Spo.MaxLength = 13
        Me.txtExpB3Spo.Name = "txtExpB3Spo"
        Me.txtExpB3Spo.NegativeValueEnable = False
        Me.txtExpB3Spo.NotifyCode = Nothing
        Me.txtExpB3Spo.RemoveEnter = True
        Me.txtExpB3Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB3Spo.TabIndex = 17
        Me.txtExpB3Spo.Tag = "A006"
        Me.txtExpB3Spo.TagID = "D3"
        Me.txtExpB3Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpB2Spo
        '
        Me.txtExpB2Spo.AutoCovtFormat = True
        Me.txtExpB2Spo.AutoFocus = False
        Me.txtExpB2Spo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpB2Spo.BlockChr = "'"
        Me.txtExpB2Spo.ClearOnDisable = True
        Me.txtExpB2Spo.CustomInputCharSet = ""
        Me.txtExpB2Spo.DBFieldName = "SpoB2"
        Me.txtExpB2Spo.Enabled = False
        Me.txtExpB2Spo.ErrorCode = Nothing
        Me.txtExpB2Spo.InfoText = Nothing
        Me.txtExpB2Spo.Limit = False
        Me.txtExpB2Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB2Spo.LimitMaxEcode = Nothing
        Me.txtExpB2Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB2Spo.LimitMinEcode = Nothing
        Me.txtExpB2Spo.Location = New System.Drawing.Point(4, 179)
        Me.txtExpB2Spo.MaxLength = 13
        Me.txtExpB2Spo.Name = "txtExpB2Spo"
        Me.txtExpB2Spo.NegativeValueEnable = False
        Me.txtExpB2Spo.NotifyCode = Nothing
        Me.txtExpB2Spo.RemoveEnter = True
        Me.txtExpB2Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB2Spo.TabIndex = 14
        Me.txtExpB2Spo.Tag = "A006"
        Me.txtExpB2Spo.TagID = "D2"
        Me.txtExpB2Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpB1Spo
        '
        Me.txtExpB1Spo.AutoCovtFormat = True
        Me.txtExpB1Spo.AutoFocus = False
        Me.txtExpB1Spo.BackColor = System.Drawing.Color.White
        Me.txtExpB1Spo.BlockChr = "'"
        Me.txtExpB1Spo.ClearOnDisable = False
        Me.txtExpB1Spo.CustomInputCharSet = ""
        Me.txtExpB1Spo.DBFieldName = "SpoB1"
        Me.txtExpB1Spo.ErrorCode = Nothing
        Me.txtExpB1Spo.InfoText = Nothing
        Me.txtExpB1Spo.Limit = False
        Me.txtExpB1Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB1Spo.LimitMaxEcode = Nothing
        Me.txtExpB1Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB1Spo.LimitMinEcode = Nothing
        Me.txtExpB1Spo.Location = New System.Drawing.Point(4, 156)
        Me.txtExpB1Spo.MaxLength = 13
        Me.txtExpB1Spo.Name = "txtExpB1Spo"
        Me.txtExpB1Spo.NegativeValueEnable = False
        Me.txtExpB1Spo.NotifyCode = Nothing
        Me.txtExpB1Spo.RemoveEnter = True
        Me.txtExpB1Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB1Spo.TabIndex = 11
        Me.txtExpB1Spo.Tag = "A006"
        Me.txtExpB1Spo.TagID = Nothing
        Me.txtExpB1Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpASSpo
        '
        Me.txtExpASSpo.AutoCovtFormat = True
        Me.txtExpASSpo.AutoFocus = False
        Me.txtExpASSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpASSpo.BlockChr = "'"
        Me.txtExpASSpo.ClearOnDisable = False
        Me.txtExpASSpo.CustomInputCharSet = ""
        Me.txtExpASSpo.DBFieldName = "SpoANet"
        Me.txtExpASSpo.ErrorCode = Nothing
        Me.txtExpASSpo.InfoText = Nothing
        Me.txtExpASSpo.Limit = False
        Me.txtExpASSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpASSpo.LimitMaxEcode = Nothing
        Me.txtExpASSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpASSpo.LimitMinEcode = Nothing
        Me.txtExpASSpo.Location = New System.Drawing.Point(4, 116)
        Me.txtExpASSpo.MaxLength = 13
        Me.txtExpASSpo.Name = "txtExpASSpo"
        Me.txtExpASSpo.NegativeValueEnable = False
        Me.txtExpASSpo.NotifyCode = Nothing
        Me.txtExpASSpo.ReadOnly = True
        Me.txtExpASSpo.RemoveEnter = True
        Me.txtExpASSpo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpASSpo.TabIndex = 9
        Me.txtExpASSpo.Tag = "A00B"
        Me.txtExpASSpo.TagID = Nothing
        Me.txtExpASSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotSpo
        '
        Me.txtTotSpo.AutoCovtFormat = True
        Me.txtTotSpo.AutoFocus = False
        Me.txtTotSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotSpo.BlockChr = "'"
        Me.txtTotSpo.ClearOnDisable = False
        Me.txtTotSpo.CustomInputCharSet = ""
        Me.txtTotSpo.DBFieldName = "SpoABS"
        Me.txtTotSpo.ErrorCode = Nothing
        Me.txtTotSpo.InfoText = Nothing
        Me.txtTotSpo.Limit = False
        Me.txtTotSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotSpo.LimitMaxEcode = Nothing
        Me.txtTotSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotSpo.LimitMinEcode = Nothing
        Me.txtTotSpo.Location = New System.Drawing.Point(4, 292)
        Me.txtTotSpo.MaxLength = 13
        Me.txtTotSpo.Name = "txtTotSpo"
        Me.txtTotSpo.NegativeValueEnable = False
        Me.txtTotSpo.NotifyCode = Nothing
        Me.txtTotSpo.ReadOnly = True
        Me.txtTotSpo.RemoveEnter = True
        Me.txtTotSpo.Size = New System.Drawing.Size(149, 20)
        Me.txtTotSpo.TabIndex = 27
        Me.txtTotSpo.Tag = "Sum"
        Me.txtTotSpo.TagID = Nothing
        Me.txtTotSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpA3Spo
        '
        Me.txtExpA3Spo.AutoCovtFormat = True
        Me.txtExpA3Spo.AutoFocus = False
        Me.txtExpA3Spo.BackColor = System.Drawing.Color.White
        Me.txtExpA3Spo.BlockChr = "'"
        Me.txtExpA3Spo.ClearOnDisable = False
        Me.txtExpA3Spo.CustomInputCharSet = ""
        Me.txtExpA3Spo.DBFieldName = "SpoA3"
        Me.txtExpA3Spo.ErrorCode = Nothing
        Me.txtExpA3Spo.InfoText = Nothing
        Me.txtExpA3Spo.Limit = False
        Me.txtExpA3Spo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA3Spo.LimitMaxEcode = Nothing
        Me.txtExpA3Spo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA3Spo.LimitMinEcode = Nothing
        Me.txtExpA3Spo.Location = New System.Drawing.Point(4, 93)
        Me.txtExpA3Spo.MaxLength = 13
        Me.txtExpA3Spo.Name = "txtExpA3Spo"
        Me.txtExpA3Spo.NegativeValueEnable = False
        Me.txtExpA3Spo.NotifyCode = Nothing
        Me.txtExpA3Spo.RemoveEnter = True
        Me.txtExpA3Spo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpA3Spo.TabIndex = 7
        Me.txtExpA3Spo.Tag = "A004"
        Me.txtExpA3Spo.TagID = Nothing
        Me.txtExpA3Spo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpATSpo
        '
        Me.txtExpATSpo.AutoCovtFormat = True
        Me.txtExpATSpo.AutoFocus = False
        Me.txtExpATSpo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpATSpo.BlockChr = "'"
        Me.txtExpATSpo.ClearOnDisable = False
        Me.txtExpATSpo.CustomInputCharSet = ""
        Me.txtExpATSpo.DBFieldName = "SpoAS"
        Me.txtExpATSpo.ErrorCode = Nothing
        Me.txtExpATSpo.InfoText = Nothing
        Me.txtExpATSpo.Limit = False
        Me.txtExpATSpo.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpATSpo.LimitMaxEcode = Nothing
        Me.txtExpATSpo.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpATSpo.LimitMinEcode = Nothing
        Me.txtExpATSpo.Location = New System.Drawing.Point(4, 67)
        Me.txtExpATSpo.MaxLength = 13
        Me.txtExpATSpo.Name = "txtExpATSpo"
        Me.txtExpATSpo.NegativeValueEnable = False
        Me.txtExpATSpo.NotifyCode = Nothing
        Me.txtExpATSpo.ReadOnly = True
        Me.txtExpATSpo.RemoveEnter = True
        Me.txtExpATSpo.Size = New System.Drawing.Size(149, 20)
        Me.txtExpATSpo.TabIndex = 5
        Me.txtExpATSpo.Tag = "A004"
        Me.txtExpATSpo.TagID = Nothing
        Me.txtExpATSpo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelInc
        '
        Me.PanelInc.Controls.Add(Me.txtExpA1Inc)
        Me.PanelInc.Controls.Add(Me.txtExpA2Inc)
        Me.PanelInc.Controls.Add(Me.txtExpBTInc)
        Me.PanelInc.Controls.Add(Me.txtExpB5Inc)
        Me.PanelInc.Controls.Add(Me.txtExpB4Inc)
        Me.PanelInc.Controls.Add(Me.txtExpB3Inc)
        Me.PanelInc.Controls.Add(Me.txtExpB2Inc)
        Me.PanelInc.Controls.Add(Me.txtExpB1Inc)
        Me.PanelInc.Controls.Add(Me.txtExpASInc)
        Me.PanelInc.Controls.Add(Me.txtTotInc)
        Me.PanelInc.Controls.Add(Me.txtExpA3Inc)
        Me.PanelInc.Controls.Add(Me.txtExpATInc)
        Me.PanelInc.Location = New System.Drawing.Point(460, 27)
        Me.PanelInc.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelInc.Name = "PanelInc"
        Me.PanelInc.Size = New System.Drawing.Size(159, 320)
        Me.PanelInc.TabIndex = 0
        '
        'txtExpA1Inc
        '
        Me.txtExpA1Inc.AutoCovtFormat = True
        Me.txtExpA1Inc.AutoFocus = False
        Me.txtExpA1Inc.BackColor = System.Drawing.Color.White
        Me.txtExpA1Inc.BlockChr = "'"
        Me.txtExpA1Inc.ClearOnDisable = False
        Me.txtExpA1Inc.CustomInputCharSet = ""
        Me.txtExpA1Inc.DBFieldName = "IncA1"
        Me.txtExpA1Inc.ErrorCode = Nothing
        Me.txtExpA1Inc.InfoText = Nothing
        Me.txtExpA1Inc.Limit = False
        Me.txtExpA1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA1Inc.LimitMaxEcode = Nothing
        Me.txtExpA1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA1Inc.LimitMinEcode = Nothing
        Me.txtExpA1Inc.Location = New System.Drawing.Point(3, 21)
        Me.txtExpA1Inc.MaxLength = 13
        Me.txtExpA1Inc.Name = "txtExpA1Inc"
        Me.txtExpA1Inc.NegativeValueEnable = False
        Me.txtExpA1Inc.NotifyCode = Nothing
        Me.txtExpA1Inc.RemoveEnter = True
        Me.txtExpA1Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpA1Inc.TabIndex = 0
        Me.txtExpA1Inc.Tag = "A001"
        Me.txtExpA1Inc.TagID = Nothing
        Me.txtExpA1Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpA2Inc
        '
        Me.txtExpA2Inc.AutoCovtFormat = True
        Me.txtExpA2Inc.AutoFocus = False
        Me.txtExpA2Inc.BackColor = System.Drawing.Color.White
        Me.txtExpA2Inc.BlockChr = "'"
        Me.txtExpA2Inc.ClearOnDisable = False
        Me.txtExpA2Inc.CustomInputCharSet = ""
        Me.txtExpA2Inc.DBFieldName = "IncA2"
        Me.txtExpA2Inc.ErrorCode = Nothing
        Me.txtExpA2Inc.InfoText = Nothing
        Me.txtExpA2Inc.Limit = False
        Me.txtExpA2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA2Inc.LimitMaxEcode = Nothing
        Me.txtExpA2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA2Inc.LimitMinEcode = Nothing
        Me.txtExpA2Inc.Location = New System.Drawing.Point(3, 44)
        Me.txtExpA2Inc.MaxLength = 13
        Me.txtExpA2Inc.Name = "txtExpA2Inc"
        Me.txtExpA2Inc.NegativeValueEnable = False
        Me.txtExpA2Inc.NotifyCode = Nothing
        Me.txtExpA2Inc.RemoveEnter = True
        Me.txtExpA2Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpA2Inc.TabIndex = 2
        Me.txtExpA2Inc.Tag = "A001"
        Me.txtExpA2Inc.TagID = Nothing
        Me.txtExpA2Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpBTInc
        '
        Me.txtExpBTInc.AutoCovtFormat = True
        Me.txtExpBTInc.AutoFocus = False
        Me.txtExpBTInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpBTInc.BlockChr = "'"
        Me.txtExpBTInc.ClearOnDisable = False
        Me.txtExpBTInc.CustomInputCharSet = ""
        Me.txtExpBTInc.DBFieldName = "IncBNet"
        Me.txtExpBTInc.ErrorCode = Nothing
        Me.txtExpBTInc.InfoText = Nothing
        Me.txtExpBTInc.Limit = False
        Me.txtExpBTInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpBTInc.LimitMaxEcode = Nothing
        Me.txtExpBTInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpBTInc.LimitMinEcode = Nothing
        Me.txtExpBTInc.Location = New System.Drawing.Point(3, 269)
        Me.txtExpBTInc.MaxLength = 13
        Me.txtExpBTInc.Name = "txtExpBTInc"
        Me.txtExpBTInc.NegativeValueEnable = False
        Me.txtExpBTInc.NotifyCode = Nothing
        Me.txtExpBTInc.ReadOnly = True
        Me.txtExpBTInc.RemoveEnter = True
        Me.txtExpBTInc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpBTInc.TabIndex = 24
        Me.txtExpBTInc.Tag = "A00A"
        Me.txtExpBTInc.TagID = Nothing
        Me.txtExpBTInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpB5Inc
        '
        Me.txtExpB5Inc.AutoCovtFormat = True
        Me.txtExpB5Inc.AutoFocus = False
        Me.txtExpB5Inc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpB5Inc.BlockChr = "'"
        Me.txtExpB5Inc.ClearOnDisable = True
        Me.txtExpB5Inc.CustomInputCharSet = ""
        Me.txtExpB5Inc.DBFieldName = "IncB5"
        Me.txtExpB5Inc.Enabled = False
        Me.txtExpB5Inc.ErrorCode = Nothing
        Me.txtExpB5Inc.InfoText = Nothing
        Me.txtExpB5Inc.Limit = False
        Me.txtExpB5Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB5Inc.LimitMaxEcode = Nothing
        Me.txtExpB5Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB5Inc.LimitMinEcode = Nothing
        Me.txtExpB5Inc.Location = New System.Drawing.Point(3, 246)
        Me.txtExpB5Inc.MaxLength = 13
        Me.txtExpB5Inc.Name = "txtExpB5Inc"
        Me.txtExpB5Inc.NegativeValueEnable = False
        Me.txtExpB5Inc.NotifyCode = Nothing
        Me.txtExpB5Inc.RemoveEnter = True
        Me.txtExpB5Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB5Inc.TabIndex = 22
        Me.txtExpB5Inc.Tag = "A005"
        Me.txtExpB5Inc.TagID = "D5"
        Me.txtExpB5Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtExpB5Inc.Visible = False
        '
        'txtExpB4Inc
        '
        Me.txtExpB4Inc.AutoCovtFormat = True
        Me.txtExpB4Inc.AutoFocus = False
        Me.txtExpB4Inc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpB4Inc.BlockChr = "'"
        Me.txtExpB4Inc.ClearOnDisable = True
        Me.txtExpB4Inc.CustomInputCharSet = ""
        Me.txtExpB4Inc.DBFieldName = "IncB4"
        Me.txtExpB4Inc.Enabled = False
        Me.txtExpB4Inc.ErrorCode = Nothing
        Me.txtExpB4Inc.InfoText = Nothing
        Me.txtExpB4Inc.Limit = False
        Me.txtExpB4Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB4Inc.LimitMaxEcode = Nothing
        Me.txtExpB4Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB4Inc.LimitMinEcode = Nothing
        Me.txtExpB4Inc.Location = New System.Drawing.Point(3, 223)
        Me.txtExpB4Inc.MaxLength = 13
        Me.txtExpB4Inc.Name = "txtExpB4Inc"
        Me.txtExpB4Inc.NegativeValueEnable = False
        Me.txtExpB4Inc.NotifyCode = Nothing
        Me.txtExpB4Inc.RemoveEnter = True
        Me.txtExpB4Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB4Inc.TabIndex = 19
        Me.txtExpB4Inc.Tag = "A005"
        Me.txtExpB4Inc.TagID = "D4"
        Me.txtExpB4Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtExpB4Inc.Visible = False
        '
        'txtExpB3Inc
        '
        Me.txtExpB3Inc.AutoCovtFormat = True
        Me.txtExpB3Inc.AutoFocus = False
        Me.txtExpB3Inc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpB3Inc.BlockChr = "'"
        Me.txtExpB3Inc.ClearOnDisable = True
        Me.txtExpB3Inc.CustomInputCharSet = ""
        Me.txtExpB3Inc.DBFieldName = "IncB3"
        Me.txtExpB3Inc.Enabled = False
        Me.txtExpB3Inc.ErrorCode = Nothing
        Me.txtExpB3Inc.InfoText = Nothing
        Me.txtExpB3Inc.Limit = False
        Me.txtExpB3Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB3Inc.LimitMaxEcode = Nothing
        Me.txtExpB3Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB3Inc.LimitMinEcode = Nothing
        Me.txtExpB3Inc.Location = New System.Drawing.Point(3, 202)
        Me.txtExpB3Inc.MaxLength = 13
        Me.txtExpB3Inc.Name = "txtExpB3Inc"
        Me.txtExpB3Inc.NegativeValueEnable = False
        Me.txtExpB3Inc.NotifyCode = Nothing
        Me.txtExpB3Inc.RemoveEnter = True
        Me.txtExpB3Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB3Inc.TabIndex = 16
        Me.txtExpB3Inc.Tag = "A005"
        Me.txtExpB3Inc.TagID = "D3"
        Me.txtExpB3Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpB2Inc
        '
        Me.txtExpB2Inc.AutoCovtFormat = True
        Me.txtExpB2Inc.AutoFocus = False
        Me.txtExpB2Inc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpB2Inc.BlockChr = "'"
        Me.txtExpB2Inc.ClearOnDisable = True
        Me.txtExpB2Inc.CustomInputCharSet = ""
        Me.txtExpB2Inc.DBFieldName = "IncB2"
        Me.txtExpB2Inc.Enabled = False
        Me.txtExpB2Inc.ErrorCode = Nothing
        Me.txtExpB2Inc.InfoText = Nothing
        Me.txtExpB2Inc.Limit = False
        Me.txtExpB2Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB2Inc.LimitMaxEcode = Nothing
        Me.txtExpB2Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB2Inc.LimitMinEcode = Nothing
        Me.txtExpB2Inc.Location = New System.Drawing.Point(3, 179)
        Me.txtExpB2Inc.MaxLength = 13
        Me.txtExpB2Inc.Name = "txtExpB2Inc"
        Me.txtExpB2Inc.NegativeValueEnable = False
        Me.txtExpB2Inc.NotifyCode = Nothing
        Me.txtExpB2Inc.RemoveEnter = True
        Me.txtExpB2Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB2Inc.TabIndex = 13
        Me.txtExpB2Inc.Tag = "A005"
        Me.txtExpB2Inc.TagID = "D2"
        Me.txtExpB2Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpB1Inc
        '
        Me.txtExpB1Inc.AutoCovtFormat = True
        Me.txtExpB1Inc.AutoFocus = False
        Me.txtExpB1Inc.BackColor = System.Drawing.Color.White
        Me.txtExpB1Inc.BlockChr = "'"
        Me.txtExpB1Inc.ClearOnDisable = False
        Me.txtExpB1Inc.CustomInputCharSet = ""
        Me.txtExpB1Inc.DBFieldName = "IncB1"
        Me.txtExpB1Inc.ErrorCode = Nothing
        Me.txtExpB1Inc.InfoText = Nothing
        Me.txtExpB1Inc.Limit = False
        Me.txtExpB1Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB1Inc.LimitMaxEcode = Nothing
        Me.txtExpB1Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpB1Inc.LimitMinEcode = Nothing
        Me.txtExpB1Inc.Location = New System.Drawing.Point(3, 156)
        Me.txtExpB1Inc.MaxLength = 13
        Me.txtExpB1Inc.Name = "txtExpB1Inc"
        Me.txtExpB1Inc.NegativeValueEnable = False
        Me.txtExpB1Inc.NotifyCode = Nothing
        Me.txtExpB1Inc.RemoveEnter = True
        Me.txtExpB1Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpB1Inc.TabIndex = 10
        Me.txtExpB1Inc.Tag = "A005"
        Me.txtExpB1Inc.TagID = Nothing
        Me.txtExpB1Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpASInc
        '
        Me.txtExpASInc.AutoCovtFormat = True
        Me.txtExpASInc.AutoFocus = False
        Me.txtExpASInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpASInc.BlockChr = "'"
        Me.txtExpASInc.ClearOnDisable = False
        Me.txtExpASInc.CustomInputCharSet = ""
        Me.txtExpASInc.DBFieldName = "IncANet"
        Me.txtExpASInc.ErrorCode = Nothing
        Me.txtExpASInc.InfoText = Nothing
        Me.txtExpASInc.Limit = False
        Me.txtExpASInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpASInc.LimitMaxEcode = Nothing
        Me.txtExpASInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpASInc.LimitMinEcode = Nothing
        Me.txtExpASInc.Location = New System.Drawing.Point(3, 116)
        Me.txtExpASInc.MaxLength = 13
        Me.txtExpASInc.Name = "txtExpASInc"
        Me.txtExpASInc.NegativeValueEnable = False
        Me.txtExpASInc.NotifyCode = Nothing
        Me.txtExpASInc.ReadOnly = True
        Me.txtExpASInc.RemoveEnter = True
        Me.txtExpASInc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpASInc.TabIndex = 8
        Me.txtExpASInc.Tag = "A00A"
        Me.txtExpASInc.TagID = Nothing
        Me.txtExpASInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotInc
        '
        Me.txtTotInc.AutoCovtFormat = True
        Me.txtTotInc.AutoFocus = False
        Me.txtTotInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotInc.BlockChr = "'"
        Me.txtTotInc.ClearOnDisable = False
        Me.txtTotInc.CustomInputCharSet = ""
        Me.txtTotInc.DBFieldName = "IncABS"
        Me.txtTotInc.ErrorCode = Nothing
        Me.txtTotInc.InfoText = Nothing
        Me.txtTotInc.Limit = False
        Me.txtTotInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotInc.LimitMaxEcode = Nothing
        Me.txtTotInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotInc.LimitMinEcode = Nothing
        Me.txtTotInc.Location = New System.Drawing.Point(3, 292)
        Me.txtTotInc.MaxLength = 13
        Me.txtTotInc.Name = "txtTotInc"
        Me.txtTotInc.NegativeValueEnable = False
        Me.txtTotInc.NotifyCode = Nothing
        Me.txtTotInc.ReadOnly = True
        Me.txtTotInc.RemoveEnter = True
        Me.txtTotInc.Size = New System.Drawing.Size(149, 20)
        Me.txtTotInc.TabIndex = 26
        Me.txtTotInc.Tag = "Sum"
        Me.txtTotInc.TagID = Nothing
        Me.txtTotInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpA3Inc
        '
        Me.txtExpA3Inc.AutoCovtFormat = True
        Me.txtExpA3Inc.AutoFocus = False
        Me.txtExpA3Inc.BackColor = System.Drawing.Color.White
        Me.txtExpA3Inc.BlockChr = "'"
        Me.txtExpA3Inc.ClearOnDisable = False
        Me.txtExpA3Inc.CustomInputCharSet = ""
        Me.txtExpA3Inc.DBFieldName = "IncA3"
        Me.txtExpA3Inc.ErrorCode = Nothing
        Me.txtExpA3Inc.InfoText = Nothing
        Me.txtExpA3Inc.Limit = False
        Me.txtExpA3Inc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA3Inc.LimitMaxEcode = Nothing
        Me.txtExpA3Inc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpA3Inc.LimitMinEcode = Nothing
        Me.txtExpA3Inc.Location = New System.Drawing.Point(3, 93)
        Me.txtExpA3Inc.MaxLength = 13
        Me.txtExpA3Inc.Name = "txtExpA3Inc"
        Me.txtExpA3Inc.NegativeValueEnable = False
        Me.txtExpA3Inc.NotifyCode = Nothing
        Me.txtExpA3Inc.RemoveEnter = True
        Me.txtExpA3Inc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpA3Inc.TabIndex = 6
        Me.txtExpA3Inc.Tag = "A003"
        Me.txtExpA3Inc.TagID = Nothing
        Me.txtExpA3Inc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExpATInc
        '
        Me.txtExpATInc.AutoCovtFormat = True
        Me.txtExpATInc.AutoFocus = False
        Me.txtExpATInc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExpATInc.BlockChr = "'"
        Me.txtExpATInc.ClearOnDisable = False
        Me.txtExpATInc.CustomInputCharSet = ""
        Me.txtExpATInc.DBFieldName = "IncAS"
        Me.txtExpATInc.ErrorCode = Nothing
        Me.txtExpATInc.InfoText = Nothing
        Me.txtExpATInc.Limit = False
        Me.txtExpATInc.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpATInc.LimitMaxEcode = Nothing
        Me.txtExpATInc.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtExpATInc.LimitMinEcode = Nothing
        Me.txtExpATInc.Location = New System.Drawing.Point(3, 67)
        Me.txtExpATInc.MaxLength = 13
        Me.txtExpATInc.Name = "txtExpATInc"
        Me.txtExpATInc.NegativeValueEnable = False
        Me.txtExpATInc.NotifyCode = Nothing
        Me.txtExpATInc.ReadOnly = True
        Me.txtExpATInc.RemoveEnter = True
        Me.txtExpATInc.Size = New System.Drawing.Size(149, 20)
        Me.txtExpATInc.TabIndex = 4
        Me.txtExpATInc.Tag = "A003"
        Me.txtExpATInc.TagID = Nothing
        Me.txtExpATInc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb65year
        '
        Me.lb65year.AutoSize = True
        Me.lb65year.BackColor = System.Drawing.Color.RoyalBlue
        Me.lb65year.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lb65year.ForeColor = System.Drawing.Color.White
        Me.lb65year.Location = New System.Drawing.Point(1, 5)
        Me.lb65year.Name = "lb65year"
        Me.lb65year.Size = New System.Drawing.Size(140, 18)
        Me.lb65year.TabIndex = 19
        Me.lb65year.Text = "รายละเอียดค่าใช้จ่ายจริง"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Location = New System.Drawing.Point(-1, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(898, 2)
        Me.Label6.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(202, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "3. หัก สินค้าคงเหลือปลายปี"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(202, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 16)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "2. บวก ซื้อสินค้าระหว่างปี"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(202, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "1. สินค้าคงเหลือต้นปี"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label8.Location = New System.Drawing.Point(-1, 348)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(898, 8)
        Me.Label8.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label5.Location = New System.Drawing.Point(221, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "รวม"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label9.Location = New System.Drawing.Point(221, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "คงเหลือ"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(185, 162)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "ข. ค่าใช้จ่าย"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label11.Location = New System.Drawing.Point(200, 183)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(99, 16)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "1. เงินเดือน / ค่าจ้าง"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label12.Location = New System.Drawing.Point(200, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "2."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label13.Location = New System.Drawing.Point(221, 296)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 16)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "รวม"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(221, 320)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 16)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "รวม (ก+ข)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(185, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(155, 16)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "ก. ต้นทุนขายสินค้า / บริการ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label4.Location = New System.Drawing.Point(200, 231)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 16)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "3."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label16.Location = New System.Drawing.Point(200, 253)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 16)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "4."
        Me.Label16.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label17.Location = New System.Drawing.Point(200, 275)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 16)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "5."
        Me.Label17.Visible = False
        '
        'PanelInfo
        '
        Me.PanelInfo.Controls.Add(Me.IText1)
        Me.PanelInfo.Controls.Add(Me.IText4)
        Me.PanelInfo.Controls.Add(Me.IText2)
        Me.PanelInfo.Controls.Add(Me.IText3)
        Me.PanelInfo.Location = New System.Drawing.Point(215, 203)
        Me.PanelInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(244, 90)
        Me.PanelInfo.TabIndex = 26
        '
        'IText1
        '
        Me.IText1.AutoFocus = False
        Me.IText1.BlockChr = "'"
        Me.IText1.ClearOnDisable = False
        Me.IText1.DBFieldName = "info2"
        Me.IText1.ErrorCode = Nothing
        Me.IText1.InfoText = Nothing
        Me.IText1.Limit = False
        Me.IText1.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText1.LimitMaxEcode = Nothing
        Me.IText1.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText1.LimitMinEcode = Nothing
        Me.IText1.Location = New System.Drawing.Point(3, 2)
        Me.IText1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IText1.MaxLength = 50
        Me.IText1.Name = "IText1"
        Me.IText1.NotifyCode = Nothing
        Me.IText1.RemoveEnter = True
        Me.IText1.Size = New System.Drawing.Size(238, 20)
        Me.IText1.TabIndex = 12
        Me.IText1.TagID = "D2"
        '
        'IText4
        '
        Me.IText4.AutoFocus = False
        Me.IText4.BlockChr = "'"
        Me.IText4.ClearOnDisable = False
        Me.IText4.DBFieldName = "info4"
        Me.IText4.Enabled = False
        Me.IText4.ErrorCode = Nothing
        Me.IText4.InfoText = Nothing
        Me.IText4.Limit = False
        Me.IText4.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText4.LimitMaxEcode = Nothing
        Me.IText4.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText4.LimitMinEcode = Nothing
        Me.IText4.Location = New System.Drawing.Point(3, 47)
        Me.IText4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IText4.MaxLength = 50
        Me.IText4.Name = "IText4"
        Me.IText4.NotifyCode = Nothing
        Me.IText4.RemoveEnter = True
        Me.IText4.Size = New System.Drawing.Size(238, 20)
        Me.IText4.TabIndex = 18
        Me.IText4.TagID = "D4"
        Me.IText4.Visible = False
        '
        'IText2
        '
        Me.IText2.AutoFocus = False
        Me.IText2.BlockChr = "'"
        Me.IText2.ClearOnDisable = False
        Me.IText2.DBFieldName = "info3"
        Me.IText2.ErrorCode = Nothing
        Me.IText2.InfoText = Nothing
        Me.IText2.Limit = False
        Me.IText2.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText2.LimitMaxEcode = Nothing
        Me.IText2.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText2.LimitMinEcode = Nothing
        Me.IText2.Location = New System.Drawing.Point(3, 25)
        Me.IText2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IText2.MaxLength = 50
        Me.IText2.Name = "IText2"
        Me.IText2.NotifyCode = Nothing
        Me.IText2.RemoveEnter = True
        Me.IText2.Size = New System.Drawing.Size(238, 20)
        Me.IText2.TabIndex = 15
        Me.IText2.TagID = "D3"
        '
        'IText3
        '
        Me.IText3.AutoFocus = False
        Me.IText3.BlockChr = "'"
        Me.IText3.ClearOnDisable = False
        Me.IText3.DBFieldName = "info5"
        Me.IText3.Enabled = False
        Me.IText3.ErrorCode = Nothing
        Me.IText3.InfoText = Nothing
        Me.IText3.Limit = False
        Me.IText3.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText3.LimitMaxEcode = Nothing
        Me.IText3.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.IText3.LimitMinEcode = Nothing
        Me.IText3.Location = New System.Drawing.Point(3, 70)
        Me.IText3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.IText3.MaxLength = 50
        Me.IText3.Name = "IText3"
        Me.IText3.NotifyCode = Nothing
        Me.IText3.RemoveEnter = True
        Me.IText3.Size = New System.Drawing.Size(238, 20)
        Me.IText3.TabIndex = 21
        Me.IText3.TagID = "D5"
        Me.IText3.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(355, 162)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 19)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Test Insert"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label18.Location = New System.Drawing.Point(0, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(143, 24)
        Me.Label18.TabIndex = 28
        '
        'lbDesc
        '
        Me.lbDesc.AutoSize = True
        Me.lbDesc.BackColor = System.Drawing.Color.Transparent
        Me.lbDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbDesc.ForeColor = System.Drawing.Color.Black
        Me.lbDesc.Location = New System.Drawing.Point(145, 7)
        Me.lbDesc.Name = "lbDesc"
        Me.lbDesc.Size = New System.Drawing.Size(412, 15)
        Me.lbDesc.TabIndex = 29
        Me.lbDesc.Text = "รายการค่าใช้จ่ายจริงที่ขอหักตามความจำเป็นและสมควร สำหรับเงินได้ ตามมาตรา 40(8)"
        '
        'iControlChargesEX8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.lbDesc)
        Me.Controls.Add(Me.lb65year)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PanelInfo)
        Me.Controls.Add(Me.PanelSpo)
        Me.Controls.Add(Me.PanelInc)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "iControlChargesEX8"
        Me.Size = New System.Drawing.Size(895, 352)
        Me.PanelSpo.ResumeLayout(False)
        Me.PanelSpo.PerformLayout()
        Me.PanelInc.ResumeLayout(False)
        Me.PanelInc.PerformLayout()
        Me.PanelInfo.ResumeLayout(False)
        Me.PanelInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelSpo As System.Windows.Forms.Panel
    Friend WithEvents txtExpA1Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExpA2Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExpATSpo As Material.Design.iTextCurrency
    Friend WithEvents PanelInc As System.Windows.Forms.Panel
    Friend WithEvents txtExpA1Inc As Material.Design.iTextCurrency
    Friend WithEvents txtExpA2Inc As Material.Design.iTextCurrency
    Friend WithEvents txtExpATInc As Material.Design.iTextCurrency
    Friend WithEvents lb65year As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTotInc As Material.Design.iTextCurrency
    Friend WithEvents txtTotSpo As Material.Design.iTextCurrency
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtExpASSpo As Material.Design.iTextCurrency
    Friend WithEvents txtExpA3Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExpASInc As Material.Design.iTextCurrency
    Friend WithEvents txtExpA3Inc As Material.Design.iTextCurrency
    Friend WithEvents txtExpB2Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExpB1Spo As Material.Design.iTextCurrency
    Friend WithEvents txtExpB2Inc As Material.Design.iTextCurrency
    Friend WithEvents txtExpB1Inc As Material.Design.iTextCurrency
    Friend WithEvents txtExpBTSpo As Material.Design.iTextCurrency
    Friend WithEvents txtExpBTInc As Material.Design.iTextCurrency
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend txtExpB5Spo As Material.Design.iTextCurrency
    Friend txtExpB4Spo As Material.Design.iTextCurrency
    Friend txtExpB3Spo As Material.Design.iTextCurrency
    Friend txtExpB5Inc As Material.Design.iTextCurrency
    Friend txtExpB4Inc As Material.Design.iTextCurrency
    Friend txtExpB3Inc As Material.Design.iTextCurrency
    Friend WithEvents PanelInfo As Panel
    Friend WithEvents Button1 As Button
    Friend IText1 As Material.Design.iText
    Friend IText4 As Material.Design.iText
    Friend IText2 As Material.Design.iText
    Friend IText3 As Material.Design.iText
    Friend WithEvents Label18 As Label
    Friend WithEvents lbDesc As System.Windows.Forms.Label
End Class
