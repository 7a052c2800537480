' Drives the 40(1)/40(2) income page for the taxpayer and the spouse, kept as two parallel sets of
' text boxes (taxPayer and taxPayerSpo). On Load the field arrays are built, and in edit mode the
' boxes are filled from the saved PND4012 row. Each Activated event pulls the step 1 and 2 choices
' from Flag, clears the parts no longer ticked, sets up the 65-year saving boxes, and reloads the
' attachment totals before GoAttach runs. ToString reports whether the page passes
' ValueValidating.
Imports Material
Imports Material.Design
Imports Material.DB

Partial Public Class FrmC1C2
    Inherits System.Windows.Forms.Form

    ' เก็บค่าเงิน 65 ปี

    Private Function SettingExpSaving() As Boolean
        Dim Fbl As Boolean

        Fbl = IIf(Flag.spo._incomeType = 1, True, False)

        txtExpSaveing.Enabled = Flag.ExC5
        ' Enabled, ReadOnly and Visible use the same condition, so a spouse box is never visible
        ' and locked at once.
        txtExpSaveingSpo.Enabled = Flag.ExC5 And Fbl

        txtExpSaveing.ReadOnly = Not Flag.ExC5
        txtExpSaveingSpo.ReadOnly = Not (Flag.ExC5 And Fbl)

        txtExpSaveingSpo.Visible = Flag.ExC5 And Fbl

        ' A disabled box is emptied so that a hidden or locked field cannot carry a stale amount
        ' into later totals.
        If Not txtExpSaveing.Enabled Then txtExpSaveing.Clear()
        If Not txtExpSaveingSpo.Enabled Then txtExpSaveingSpo.Clear()
        Return True
    End Function

    ''' <summary>
    ''' Loads the employer attachment's net totals into DblSelect and DblSelectSpo. Only the first
    ''' row is read, and a null, empty or missing value becomes 0.
    ''' </summary>
    Private Sub SelectDataAttach()
        Dim db As New Material.DB.SQLiteDatabase("Config.ini")
        Dim sIns As String = ""
        Dim sIns1 As String = ""
        Dim sSQL As String

        sSQL = "SELECT TotNet , TotNetSpo FROM employer  "
        ' The query runs only after the object is pointed at Flag.DBPath, not at the ini name
        ' given to the constructor.
        db.SQLiteDatabase(Flag.DBPath)
        If db.GetDataTable(sSQL).Rows.Count > 0 Then
            sIns = Util.ChkNull(db.GetDataTable(sSQL).Rows(0)("TotNet"))
            sIns1 = Util.ChkNull(db.GetDataTable(sSQL).Rows(0)("TotNetSpo"))
            ' ChkNull turns a database null into text, so testing for "" keeps a null from being
            ' assigned to the number.
            If sIns <> "" Then
                DblSelect = db.GetDataTable(sSQL).Rows(0)("TotNet")
            Else
                DblSelect = 0
            End If
            If sIns1 <> "" Then
                DblSelectSpo = db.GetDataTable(sSQL).Rows(0)("TotNetSpo")
            Else
                DblSelectSpo = 0
            End If
        Else
            DblSelect = 0
            DblSelectSpo = 0
        End If

    End Sub

    Private Sub FrmC1C2_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ' Any change to the form's Enabled state restarts both 401 counters from zero.
        Count401 = 0
        Count401Spo = 0
    End Sub

    Private Sub FrmC1C2_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
    End Sub

    ''' <summary>
    ''' On leaving the page, focus goes to the first income box that is visible. The 40(1) box is
    ''' tried before the 40(2) box.
    ''' </summary>
    Private Sub FrmC1C2_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        If txtSaIncomeInc.Visible Then
            txtSaIncomeInc.Focus()
        Else
            If txtEtcIncomeInc.Visible Then
                txtEtcIncomeInc.Focus()
            End If
        End If
    End Sub

    Private Sub Frm_40C1C2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeComponent()
        fldToArr()

        ' Saved values are loaded only in edit mode, after fldToArr has built the field arrays
        ' that SetValueFld formats.
        If Flag.Edit Then SetValueFld()
    End Sub

    ''' <summary>
    ''' Each time the page comes to the front it takes the step 1 and 2 choices again: which of
    ''' 40(1)/40(2) is ticked, the spouse's income type, the exemptions, and the attachment's total.
    ''' </summary>
    Private Sub FrmC1C2_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        uC1 = Flag.Income_1
        uC2 = Flag.Income_2
        getSpoIncomeType = Flag.SpoIncomeType
        chkBasicInc()
        getUserDetail()
        ' A part no longer ticked on step 2 drops its figures, as emptying its income box does.
        For Each side As Object() In {taxPayer, taxPayerSpo}
            iFld = side
            If Not uC1 Then iFld(0).Text = "" : Clear(0)
            If Not uC2 Then iFld(10).Text = "" : Clear(10)
        Next
        ' Runs after Flag has been read, so the saving boxes follow the current ExC5 and spouse
        ' income type.
        SettingExpSaving()
        ' The totals are refreshed before GoAttach, so DblSelect and DblSelectSpo already hold the
        ' current values when it runs.
        SelectDataAttach()
        GoAttach(txtSaIncomeInc.Name)
        TimerAct.Enabled = True
    End Sub

    Private Sub FrmC1C2_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim _LayoutSize = New InterfaceControl With {
                               .frmSize = Me.Size,
                               .ObjSize = FlowLayoutPanel1.Size
                                   }
        ' Recentres the panel horizontally for the new form size.
        FlowLayoutPanel1.Location = _LayoutSize.CalculateLayoutX

        Me.WindowState = FormWindowState.Maximized
        With FrmMain
            If .Submenu_Outside.Visible Then
                ' Puts FrmMain's outside submenu just left of the panel, overlapping it by one
                ' pixel. For example, a panel at Left 300 with a 200-wide submenu gives Left 101.
                .Submenu_Outside.Left = FlowLayoutPanel1.Left - .Submenu_Outside.Width + 1
            End If
        End With
    End Sub

    ''' <summary>
    ''' Callers can check the page through ToString: "OK" means ValueValidating passed, and an empty
    ''' string means it failed.
    ''' </summary>
    Public Overrides Function ToString() As String

        If ValueValidating() Then
            Return "OK"
        Else
            Return ""
        End If

    End Function

    Private Sub SetValueFld()
        Dim _Find As ExtenStatus
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim sSQL As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim i As Integer

        sSQL = " select * from PND4012 "
        dt = db.GetDataTable(sSQL)

        ' Every row overwrites the boxes, so if PND4012 has more than one row, the last one wins.
        For Each dr In dt.Rows

            ' The age-over amounts are assigned only when the column holds something, so an empty
            ' column keeps the value already there.
            If Util.ChkNull(dr("f401_65Amt")) <> "" Then ageOverInc1 = Util.ChkNull(dr("f401_65Amt"))
            If Util.ChkNull(dr("f402_65Amt")) <> "" Then ageOverInc2 = Util.ChkNull(dr("f402_65Amt"))
            If Util.ChkNull(dr("f401_65AmtSpo")) <> "" Then ageOverSpo1 = Util.ChkNull(dr("f401_65AmtSpo"))
            If Util.ChkNull(dr("f402_65AmtSpo")) <> "" Then ageOverSpo2 = Util.ChkNull(dr("f402_65AmtSpo"))

            txtSaIncomeInc.Text = Util.ChkNull(dr("f401_Inc"))
            txtSaWthInc.Text = Util.ChkNull(dr("f401_Wth"))
            txtSaWth65Inc.Text = Util.ChkNull(dr("f401_65Amt"))

            txtSaBalanceTaxInc.Text = Util.ChkNull(dr("f401_Total"))

            txtExpSaveing.Text = Util.ChkNull(dr("f401_ExeSaving"))
            txtExpSaveingSpo.Text = Util.ChkNull(dr("f401_ExeSavingSpo"))

            txtPrvdFundInc.Text = Util.ChkNull(dr("f401_ExpPvd"))

            txtModuleInc.Text = Util.ChkNull(dr("f401_ExpPd"))
            txtGBKInc.Text = Util.ChkNull(dr("f401_ExpPd1"))
            txtTeachInc.Text = Util.ChkNull(dr("f401_ExpPd2"))

            txtLaborLawInc.Text = Util.ChkNull(dr("f401_QpdInc"))
            txtTotalInc.Text = Util.ChkNull(dr("f401_ExeAmt"))

            txtNID40_1Inc.Text = Util.ChkNull(dr("f401_Nid"))

            ' ของคู่สมรส
            txtSaIncomeSpo.Text = Util.ChkNull(dr("f401_IncSpo"))
            txtSaWthSpo.Text = Util.ChkNull(dr("f401_WthSpo"))
            txtSaWth65Spo.Text = Util.ChkNull(dr("f401_65AmtSpo"))

            txtSaBalanceTaxSpo.Text = Util.ChkNull(dr("f401_TotalSpo"))

            txtPrvdFundSpo.Text = Util.ChkNull(dr("f401_ExpPvdSpo"))

            txtModuleSpo.Text = Util.ChkNull(dr("f401_ExpPdSpo"))
            txtGBKSpo.Text = Util.ChkNull(dr("f401_ExpPd1Spo"))
            txtTeachSpo.Text = Util.ChkNull(dr("f401_ExpPd2Spo"))

            txtLaborLawSpo.Text = Util.ChkNull(dr("f401_QpdIncSpo"))
            txtTotalSpo.Text = Util.ChkNull(dr("f401_ExeAmtSpo"))

            txtNID40_1Spo.Text = Util.ChkNull(dr("f401_NidSpo"))

            ' ข้อ ๔๐ ฯ

            txtEtcIncomeInc.Text = Util.ChkNull(dr("f402_Inc"))
            txtEtcWthInc.Text = Util.ChkNull(dr("f402_Wth"))
            txtEtcWth65Inc.Text = Util.ChkNull(dr("f402_65Amt"))

            txtEtcBalanceTaxInc.Text = Util.ChkNull(dr("f402_Total"))

            txtNID40_2Inc.Text = Util.ChkNull(dr("f402_Nid"))

            txtEtcIncomeSpo.Text = Util.ChkNull(dr("f402_IncSpo"))
            txtEtcWthSpo.Text = Util.ChkNull(dr("f402_WthSpo"))
            txtEtcWth65Spo.Text = Util.ChkNull(dr("f402_65AmtSpo"))

            txtEtcBalanceTaxSpo.Text = Util.ChkNull(dr("f402_TotalSpo"))

            txtNID40_2Spo.Text = Util.ChkNull(dr("f402_NidSpo"))

            ' รวมเงินได้ทุกกรณี
            txtBalanceInc.Text = Util.ChkNull(dr("f4012_BfExp"))
            txtWthPayInc.Text = Util.ChkNull(dr("f4012_Exp"))

            txtNetInc.Text = Util.ChkNull(dr("f4012_TotNet"))
            txtNetWthInc.Text = Util.ChkNull(dr("f4012_TotWth"))

            txtBalanceSpo.Text = Util.ChkNull(dr("f4012_BfExpSpo"))
            txtWthPaySpo.Text = Util.ChkNull(dr("f4012_ExpSpo"))

            txtNetSpo.Text = Util.ChkNull(dr("f4012_TotNetSpo"))
            txtNetWthSpo.Text = Util.ChkNull(dr("f4012_TotWthSpo"))


        Next

        ' Values for the C2, C3 and C4 exemptions that are no longer ticked in Flag.ExListAll are
        ' dropped from both the taxpayer and spouse boxes.
        _Find = (From Ext In Flag.ExListAll Where Ext.ChkBoxNM = "ChkC2").FirstOrDefault
        If Not _Find.Status Then
            txtGBKInc.Text = ""
            txtGBKSpo.Text = ""
        End If

        _Find = (From Ext In Flag.ExListAll Where Ext.ChkBoxNM = "ChkC3").FirstOrDefault
        If Not _Find.Status Then
            txtTeachInc.Text = ""
            txtTeachSpo.Text = ""
        End If

        _Find = (From Ext In Flag.ExListAll Where Ext.ChkBoxNM = "ChkC4").FirstOrDefault
        If Not _Find.Status Then
            txtLaborLawInc.Text = ""
            txtLaborLawSpo.Text = ""
        End If

        delDBfld65()

        iFld = taxPayer

        For i = 0 To iFld.Length - 1
            ' Indexes 9 and 14 are skipped, so those two fields keep their raw text. Empty boxes
            ' are also left unformatted.
            If Not (i = 9 Or i = 14) Then
                If iFld(i).Text <> "" Then
                    iFld(i).SetFormat()
                End If
            End If
        Next

        iFld = taxPayerSpo

        For i = 0 To iFld.Length - 1
            If Not (i = 9 Or i = 14) Then
                If iFld(i).Text <> "" Then
                    iFld(i).SetFormat()
                End If
            End If
        Next

        ' The saving boxes get two decimals with thousands separators. For example, 12345.5 shows
        ' as 12,345.50.
        If txtExpSaveing.TextLength > 0 Then txtExpSaveing.SetFormat("#,##0.00")
        If txtExpSaveingSpo.TextLength > 0 Then txtExpSaveingSpo.SetFormat("#,##0.00")
    End Sub

End Class
