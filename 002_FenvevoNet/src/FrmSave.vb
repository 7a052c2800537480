Imports System.IO
Imports Newtonsoft.Json

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Joined with "\" to build both the new file's path and the path of the .txt copy to delete.
    ''' </summary>
    Private TargetFolder As String

    ''' <summary>
    ''' Builds the save screen: a browse button, save, print and exit buttons, and several hosted
    ''' Crystal Reports controls, all inside a panel that is repositioned on every resize. Saving
    ''' joins TargetFolder with getFileName for the new file's path and derives a .txt name from
    ''' txtFileName. It deletes that .txt file from the same folder, then passes the new path,
    ''' txtDirPath and txtFileName to JSonSerialize.SerializeDS. JSonSerialize.DSClear is called
    ''' before either step, and Flag.Saved is the only outcome recorded.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btBrowse As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents btPrint As System.Windows.Forms.Button
    Friend WithEvents txtDirPath As Material.Design.iText
    Friend WithEvents txtFileName As Material.Design.iText
    Friend WithEvents PanelSave As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents AxCrystalReport1 As AxCrystal.AxCrystalReport
    Friend WithEvents AxCryRep2 As AxCrystal.AxCrystalReport
    Friend WithEvents AxCrystalLeave As AxCrystal.AxCrystalReport
    Friend WithEvents AxCrystalLeaveSpo As AxCrystal.AxCrystalReport
    Friend WithEvents AxPrintSheet As AxCrystal.AxCrystalReport
    Friend WithEvents AxPrintSheetSpo As AxCrystal.AxCrystalReport
    Friend WithEvents AxRptOver65 As AxCrystal.AxCrystalReport
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents AxRptA60 As AxCrystal.AxCrystalReport
    Friend WithEvents lbLinkDir As System.Windows.Forms.LinkLabel

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSave))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btBrowse = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btSave = New System.Windows.Forms.Button()
        Me.btPrint = New System.Windows.Forms.Button()
        Me.txtDirPath = New Material.Design.iText()
        Me.txtFileName = New Material.Design.iText()
        Me.lbLinkDir = New System.Windows.Forms.LinkLabel()
        Me.PanelSave = New System.Windows.Forms.Panel()
        Me.AxRptA60 = New AxCrystal.AxCrystalReport()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.AxRptOver65 = New AxCrystal.AxCrystalReport()
        Me.AxPrintSheetSpo = New AxCrystal.AxCrystalReport()
        Me.AxPrintSheet = New AxCrystal.AxCrystalReport()
        Me.AxCrystalLeave = New AxCrystal.AxCrystalReport()
        Me.AxCrystalLeaveSpo = New AxCrystal.AxCrystalReport()
        Me.AxCryRep2 = New AxCrystal.AxCrystalReport()
        Me.AxCrystalReport1 = New AxCrystal.AxCrystalReport()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelSave.SuspendLayout()
        CType(Me.AxRptA60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxRptOver65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxPrintSheetSpo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxPrintSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCrystalLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCrystalLeaveSpo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCryRep2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCrystalReport1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btBrowse
        '
        Me.btBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btBrowse.Location = New System.Drawing.Point(216, 5)
        Me.btBrowse.Name = "btBrowse"
        Me.btBrowse.Size = New System.Drawing.Size(88, 28)
        Me.btBrowse.TabIndex = 2
        Me.btBrowse.Text = "Browse..."
        Me.btBrowse.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 16)
        Me.Label6.TabIndex = 3
        '
        'btSave
        '
        Me.btSave.Enabled = False
        Me.btSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btSave.Location = New System.Drawing.Point(508, 142)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(108, 27)
        Me.btSave.TabIndex = 4
        Me.btSave.Text = "จัดเก็บข้อมูล"
        Me.btSave.UseVisualStyleBackColor = True
        '
        'btPrint
        '
        Me.btPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btPrint.Location = New System.Drawing.Point(622, 142)
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(108, 27)
        Me.btPrint.TabIndex = 5
        Me.btPrint.Text = "พิมพ์"
        Me.btPrint.UseVisualStyleBackColor = True
        '
        'txtDirPath
        '
        Me.txtDirPath.AutoFocus = False
        Me.txtDirPath.BlockChr = "'"
        Me.txtDirPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDirPath.ClearOnDisable = False
        Me.txtDirPath.DBFieldName = ""
        Me.txtDirPath.Enabled = False
        Me.txtDirPath.ErrorCode = ""
        Me.txtDirPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtDirPath.ForeColor = System.Drawing.Color.Red
        Me.txtDirPath.InfoText = Nothing
        Me.txtDirPath.Limit = False
        Me.txtDirPath.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDirPath.LimitMaxEcode = Nothing
        Me.txtDirPath.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDirPath.LimitMinEcode = Nothing
        Me.txtDirPath.Location = New System.Drawing.Point(220, 90)
        Me.txtDirPath.MaxLength = 200
        Me.txtDirPath.Name = "txtDirPath"
        Me.txtDirPath.NotifyCode = Nothing
        Me.txtDirPath.ReadOnly = True
        Me.txtDirPath.RemoveEnter = True
        Me.txtDirPath.Size = New System.Drawing.Size(467, 16)
        Me.txtDirPath.TabIndex = 3
        Me.txtDirPath.Tag = "Fix"
        Me.txtDirPath.TagID = Nothing
        Me.txtDirPath.Visible = False
        '
        'txtFileName
        '
        Me.txtFileName.AutoFocus = False
        Me.txtFileName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFileName.BlockChr = "'"
        Me.txtFileName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFileName.ClearOnDisable = False
        Me.txtFileName.DBFieldName = ""
        Me.txtFileName.Enabled = False
        Me.txtFileName.ErrorCode = ""
        Me.txtFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtFileName.ForeColor = System.Drawing.Color.Red
        Me.txtFileName.InfoText = Nothing
        Me.txtFileName.Limit = False
        Me.txtFileName.LimitMax = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFileName.LimitMaxEcode = Nothing
        Me.txtFileName.LimitMin = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFileName.LimitMinEcode = Nothing
        Me.txtFileName.Location = New System.Drawing.Point(230, 90)
        Me.txtFileName.MaxLength = 100
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.NotifyCode = Nothing
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.RemoveEnter = True
        Me.txtFileName.Size = New System.Drawing.Size(300, 16)
        Me.txtFileName.TabIndex = 3
        Me.txtFileName.Tag = "Fix"
        Me.txtFileName.TagID = Nothing
        Me.txtFileName.Visible = False
        '
        'lbLinkDir
        '
        Me.lbLinkDir.AutoSize = True
        Me.lbLinkDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbLinkDir.Location = New System.Drawing.Point(312, 12)
        Me.lbLinkDir.Name = "lbLinkDir"
        Me.lbLinkDir.Size = New System.Drawing.Size(0, 16)
        Me.lbLinkDir.TabIndex = 6
        '
        'PanelSave
        '
        Me.PanelSave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelSave.Controls.Add(Me.AxRptA60)
        Me.PanelSave.Controls.Add(Me.Label8)
        Me.PanelSave.Controls.Add(Me.btnExit)
        Me.PanelSave.Controls.Add(Me.txtName)
        Me.PanelSave.Controls.Add(Me.AxRptOver65)
        Me.PanelSave.Controls.Add(Me.AxPrintSheetSpo)
        Me.PanelSave.Controls.Add(Me.AxPrintSheet)
        Me.PanelSave.Controls.Add(Me.AxCrystalLeave)
        Me.PanelSave.Controls.Add(Me.AxCrystalLeaveSpo)
        Me.PanelSave.Controls.Add(Me.AxCryRep2)
        Me.PanelSave.Controls.Add(Me.AxCrystalReport1)
        Me.PanelSave.Controls.Add(Me.Label5)
        Me.PanelSave.Controls.Add(Me.Label7)
        Me.PanelSave.Controls.Add(Me.GroupBox1)
        Me.PanelSave.Controls.Add(Me.lbLinkDir)
        Me.PanelSave.Controls.Add(Me.txtFileName)
        Me.PanelSave.Controls.Add(Me.txtDirPath)
        Me.PanelSave.Controls.Add(Me.btPrint)
        Me.PanelSave.Controls.Add(Me.btBrowse)
        Me.PanelSave.Controls.Add(Me.btSave)
        Me.PanelSave.Controls.Add(Me.Label6)
        Me.PanelSave.Location = New System.Drawing.Point(3, 3)
        Me.PanelSave.Name = "PanelSave"
        Me.PanelSave.Size = New System.Drawing.Size(854, 328)
        Me.PanelSave.TabIndex = 7
        '
        'AxRptA60
        '
        Me.AxRptA60.Enabled = True
        Me.AxRptA60.Location = New System.Drawing.Point(590, 5)
        Me.AxRptA60.Name = "AxRptA60"
        Me.AxRptA60.OcxState = CType(resources.GetObject("AxRptA60.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxRptA60.Size = New System.Drawing.Size(28, 28)
        Me.AxRptA60.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(544, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(236, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "กำหนด Region และ Language ให้เป็น Thai" & vbCrLf
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Location = New System.Drawing.Point(736, 142)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(104, 27)
        Me.btnExit.TabIndex = 18
        Me.btnExit.Text = "ปิดโปรแกรม"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtName.Enabled = False
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtName.Location = New System.Drawing.Point(230, 65)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(300, 15)
        Me.txtName.TabIndex = 17
        '
        'AxRptOver65
        '
        Me.AxRptOver65.Enabled = True
        Me.AxRptOver65.Location = New System.Drawing.Point(624, 5)
        Me.AxRptOver65.Name = "AxRptOver65"
        Me.AxRptOver65.OcxState = CType(resources.GetObject("AxRptOver65.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxRptOver65.Size = New System.Drawing.Size(28, 28)
        Me.AxRptOver65.TabIndex = 16
        '
        'AxPrintSheetSpo
        '
        Me.AxPrintSheetSpo.Enabled = True
        Me.AxPrintSheetSpo.Location = New System.Drawing.Point(658, 5)
        Me.AxPrintSheetSpo.Name = "AxPrintSheetSpo"
        Me.AxPrintSheetSpo.OcxState = CType(resources.GetObject("AxPrintSheetSpo.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxPrintSheetSpo.Size = New System.Drawing.Size(28, 28)
        Me.AxPrintSheetSpo.TabIndex = 15
        '
        'AxPrintSheet
        '
        Me.AxPrintSheet.Enabled = True
        Me.AxPrintSheet.Location = New System.Drawing.Point(692, 5)
        Me.AxPrintSheet.Name = "AxPrintSheet"
        Me.AxPrintSheet.OcxState = CType(resources.GetObject("AxPrintSheet.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxPrintSheet.Size = New System.Drawing.Size(28, 28)
        Me.AxPrintSheet.TabIndex = 14
        '
        'AxCrystalLeave
        '
        Me.AxCrystalLeave.Enabled = True
        Me.AxCrystalLeave.Location = New System.Drawing.Point(726, 5)
        Me.AxCrystalLeave.Name = "AxCrystalLeave"
        Me.AxCrystalLeave.OcxState = CType(resources.GetObject("AxCrystalLeave.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCrystalLeave.Size = New System.Drawing.Size(28, 28)
        Me.AxCrystalLeave.TabIndex = 13
        '
        'AxCrystalLeaveSpo
        '
        Me.AxCrystalLeaveSpo.Enabled = True
        Me.AxCrystalLeaveSpo.Location = New System.Drawing.Point(760, 4)
        Me.AxCrystalLeaveSpo.Name = "AxCrystalLeaveSpo"
        Me.AxCrystalLeaveSpo.OcxState = CType(resources.GetObject("AxCrystalLeaveSpo.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCrystalLeaveSpo.Size = New System.Drawing.Size(28, 28)
        Me.AxCrystalLeaveSpo.TabIndex = 12
        '
        'AxCryRep2
        '
        Me.AxCryRep2.Enabled = True
        Me.AxCryRep2.Location = New System.Drawing.Point(794, 5)
        Me.AxCryRep2.Name = "AxCryRep2"
        Me.AxCryRep2.OcxState = CType(resources.GetObject("AxCryRep2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCryRep2.Size = New System.Drawing.Size(28, 28)
        Me.AxCryRep2.TabIndex = 11
        '
        'AxCrystalReport1
        '
        Me.AxCrystalReport1.Enabled = True
        Me.AxCrystalReport1.Location = New System.Drawing.Point(828, 5)
        Me.AxCrystalReport1.Name = "AxCrystalReport1"
        Me.AxCrystalReport1.OcxState = CType(resources.GetObject("AxCrystalReport1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCrystalReport1.Size = New System.Drawing.Size(28, 28)
        Me.AxCrystalReport1.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(185, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "เลือก Directory ที่ต้องการจัดเก็บข้อมูล :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(126, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "ชื่อไฟล์ที่จัดเก็บ :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 175)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(823, 116)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ความหมายชื่อไฟล์"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(49, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(302, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "1 หลักสุดท้าย คือประเภทการยื่นแบบ (0=ยื่นปกติ,1=ยื่นเพิ่มเติม)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(49, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(346, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "2 หลักต่อมา คือประเภทแบบแสดงรายการภาษี (90=ภ.ง.ด.90,91=ภ.ง.ด.91)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "8 หลักต่อมา คือปี (พ.ศ.) เดือน วันที่สร้างไฟล์"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(49, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "13 หลักแรก คือ เลขประจำตัวผู้เสียภาษี"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.PanelSave)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 12)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(862, 336)
        Me.FlowLayoutPanel1.TabIndex = 8
        '
        'FrmSave
        '
        Me.BackColor = System.Drawing.Color.FromArgb(220, 249, 255)
        Me.ClientSize = New System.Drawing.Size(928, 374)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "FrmSave"
        Me.PanelSave.ResumeLayout(False)
        Me.PanelSave.PerformLayout()
        CType(Me.AxRptA60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxRptOver65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxPrintSheetSpo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxPrintSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCrystalLeave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCrystalLeaveSpo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCryRep2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCrystalReport1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#Region "ปุ่มเลือกไดเรกทอรี"
    ''' <summary>
    ''' The browse button has no logic of its own; all folder handling is in SelectFolder.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBrowse.Click
        SelectFolder()
    End Sub

#End Region

#Region "ปุ่มจัดเก็บข้อมูล"

    ''' <summary>
    ''' Always returns True, so nothing here blocks a save.
    ''' </summary>
    Public Function ValueValidating() As Boolean
        Return True
    End Function

    Private Sub FrmSave_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitializeComponent()
    End Sub
    ''' <summary>
    ''' The save handler's result is the Flag.Saved side effect. If the delete or the serialize
    ''' throws, a message box shows the error and Flag.Saved keeps its previous value.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles btSave.Click
        ' The path and the DSClear call come before the Try. An exception from getFileName or
        ' DSClear therefore skips the message box and leaves the handler.
        Dim Newfilename = TargetFolder & "\" & getFileName()
        JSonSerialize.DSClear()
        Dim Position = InStr(txtFileName.Text, ".")
        Dim str As String = txtFileName.Text
        ' InStr is 1-based, so the substring keeps the dot: "ABC.json" gives position 4 and
        ' "ABC.", which becomes "ABC.txt". With no dot, position is 0 and only "txt" is removed.
        Dim deletefile As String = str.Substring(0, Position)
        ' Only the delete and the serialize are guarded, so a failed delete stops the save before
        ' anything is written.
        Try
            Dim removeFile = deletefile & "txt"

            ' The delete runs at least once and repeats until the file no longer exists;
            ' File.Delete does not throw when the file is already absent.
            Do
                IO.File.Delete(TargetFolder & "\" & removeFile)
            Loop While IO.File.Exists(TargetFolder & "\" & removeFile)

            ' Set only when the file was written and packed.
            If JSonSerialize.SerializeDS(Newfilename, txtDirPath.Text, txtFileName.Text) Then Flag.Saved = True


        Catch ex As Exception
            ' Chr(13) puts the exception text on its own line below the fixed message.
            MsgBox("ไม่สามารถจัดเก็บข้อมูลได้" & Chr(13) & ex.Message, MsgBoxStyle.Critical, "ข้อความปฏิเสธ")
        End Try

    End Sub

#End Region

#Region "Re-Size"
    Private Sub FrmSave_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The helper gets both the current form size and the panel size. CalculateLayoutX derives
        ' the panel's new location from them.
        Dim Intreface As Material.InterfaceControl = New Material.InterfaceControl With {.frmSize = Me.Size,
                                                                                         .ObjSize = Me.FlowLayoutPanel1.Size}
        With Me.FlowLayoutPanel1
            .Location = Intreface.CalculateLayoutX
        End With
        ' Every resize puts the window back to maximized after the panel is repositioned.
        WindowState = FormWindowState.Maximized

    End Sub
#End Region

End Class
