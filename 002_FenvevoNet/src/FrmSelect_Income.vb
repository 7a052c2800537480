' Lets the user tick income types and expense or deduction boxes, stores the ticks in the
' IncomeSelect table, and turns them into the shared Flag state that the main form uses for its
' navigation menu and extension lists. On load the box events are hooked, and in edit mode the
' saved ticks are restored and Flag.NaviMenu is rebuilt from them. ValueValidating is the exit
' path. It refreshes the menu and the expense lists through SettingObject, checks the spouse
' income rules, rewrites the stored selection, closes the pages of unticked income types and
' removes their data, then clears the C42 columns of unticked Other boxes. Unticking ChkFL
' separately clears the left-hand LTFRMF figures and recomputes the combined withholding.
Imports System.Linq.Enumerable
Imports Material
Imports Material.DB
Imports System.Data.SQLite
Imports System.IO.File
Imports Material.Design

Partial Public Class FrmSelect_Income
    Inherits System.Windows.Forms.Form


    Private Sub FrmSelect_Income_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeComponent()
        ' The controls only exist after InitializeComponent, so every handler is attached after
        ' it; the shared menu list is emptied here so that LoadData and later SettingObject fill
        ' it from this form's boxes alone.
        Flag.NaviMenu = New List(Of iControlNavi.Navi)

        For Each iCheckBox In (From iChk In PanelIncome.Controls.OfType(Of iChkBox)() Where iChk.Name Like "ChkF*")
            AddHandler iCheckBox.MouseClick, AddressOf ReCheckClick
        Next

        '// Set Event Chk changed
        ' The income boxes, without the gifts boxes (joined below) and the box the rule enables.
        listOfChkBoxIncome = (From iChk In PanelIncome.Controls.OfType(Of iChkBox)() Where iChk.Name Like "ChkF[!O]*").ToList()
        ' The pattern ChkF[!O]* keeps names whose fifth character is not O, so ChkFOther1 and
        ' ChkFOther2 are left out of this loop and are hooked on CheckedChanged just below
        ' instead.
        For Each iCheckBox In listOfChkBoxIncome
            AddHandler iCheckBox.CheckStateChanged, AddressOf EnOrDisNewIncome
        Next
        AddHandler ChkFOther1.CheckedChanged, AddressOf EnOrDisNewIncome
        AddHandler ChkFOther2.CheckedChanged, AddressOf EnOrDisNewIncome
        ' Outside edit mode the boxes keep the states InitializeComponent gave them and the menu
        ' stays empty until SettingObject runs.
        If Flag.Edit Then
            LoadData()
        End If
    End Sub
    Private Sub FrmSelect_Income_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim MyInterface As New InterfaceControl

        MyInterface.frmSize = Me.Size

        MyInterface.ObjSize = MainPanel.Size

        ' CalculateLayoutX gives the new panel location from the form and panel sizes; the panel
        ' is then moved down by the Y offset that ScrollToControl returns, and any failure there
        ' is swallowed so a resize never throws.
        Dim New_Control_Info = MyInterface.CalculateLayoutX

        MainPanel.Location = New_Control_Info

        Try
            Dim scrollPoint = Me.ScrollToControl(MainPanel)
            MainPanel.Top = MainPanel.Top + scrollPoint.Y
            MainPanel.Focus()
        Catch ex As Exception
        End Try

    End Sub
    Private Function LoadData()
        Dim iDB As New SQLiteDatabase(Flag.DBPath)
        ' Only the first row of IncomeSelect is used; each box with a DBFieldName takes its
        ' CheckState from the column of that name, which holds 0, 1 or 2 as written by
        ' ValueValidating, and a column missing from the table makes the lookup throw.
        Dim dta = iDB.GetDataTable("Select * from IncomeSelect [1];")
        If dta.Rows.Count > 0 Then
            For Each iPanel As Panel In MainPanel.Controls.OfType(Of Panel)()
                For Each iChk As iChkBox In iPanel.Controls.OfType(Of iChkBox)()
                    If iChk.DBFieldName IsNot Nothing Then

                        iChk.CheckState = CInt(dta.Rows(0)(iChk.DBFieldName))
                    End If
                Next
            Next
        End If
        ' Menu entries are built in TabIndex order for every income box with a non-empty TagStr,
        ' ticked or not; they are marked Complete because the data was saved before, while Status
        ' carries the tick.
        If dta.Rows.Count > 0 Then
            Dim OrderControl = From iChk In PanelIncome.Controls.OfType(Of iChkBox)
                               Where iChk.Name Like "Chk*" _
                               Order By iChk.TabIndex

            For Each iChk As iChkBox In OrderControl

                If iChk.TagStr <> "" Then
                    Dim listNavi As New iControlNavi.Navi

                    listNavi.CodeID = iChk.CodeID
                    listNavi.ChkText = iChk.Text

                    listNavi.index = iChk.TabIndex
                    listNavi.FormName = iChk.Tag
                    listNavi.MenuText = iChk.TagStr
                    listNavi.ToolTipStr = iChk.TipStr
                    listNavi.Complete = True
                    listNavi.Status = iChk.Checked
                    Flag.NaviMenu.Add(listNavi)
                End If
            Next

        End If

        Return True
    End Function



    Public Function ValueValidating() As Boolean
        Flag.Income_1 = ChkF1.Checked : Flag.Income_2 = ChkF2.Checked
        Flag.ExList = New List(Of ExtenClass)

        Dim DB As New SQLiteDatabase("Config.ini")
        DB.SQLiteDatabase(Flag.DBPath)

        If ChkFOther1.CheckState = CheckState.Checked Or ChkFOther2.CheckState = CheckState.Checked Then


            If ChkFOther1.CheckState = CheckState.Unchecked Then
            End If

            If ChkFOther1.CheckState = CheckState.Unchecked Then
            End If


        End If

        ' The hidden spouse-allowance box goes with a spouse without income.
        ChkE15.Checked = (Flag.SpoIncomeType = 6)
        ' SettingObject must run before the checks below, since they read the Status and index
        ' values it writes into Flag.NaviMenu.
        SettingObject()


        Dim qry = From ii In Flag.NaviMenu Where ii.Status

        ' When no menu entry is ticked, the else branch hides the income menu and returns True
        ' without rewriting IncomeSelect or deleting any income data.
        If qry.Count > 0 Then

            ' Spouse income type 1 requires ChkF1, and type 3 requires a ticked entry other than
            ' the one at tab index 1; either failure shows its message and returns False before
            ' anything is written.
            If Flag.spo._incomeType = 1 AndAlso ChkF1.Checked = False Then
                Msg.Show("E0537", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Return False
            End If


            If Flag.spo._incomeType = 3 Then
                Dim qInc = From ii In Flag.NaviMenu Where ii.Status And ii.index <> 1
                If qInc.Count = 0 Then
                    Msg.Show("E0539", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
            End If

            '---------------------------------------------------------------------------------------------------------
            Dim iDB As New SQLiteDatabase(Flag.DBPath)


            Dim dic As New Dictionary(Of String, String)
            ' The old selection is deleted here, and dic is inserted as its replacement only after
            ' the clean-up below; dic.Add throws if two boxes share one DBFieldName.
            iDB.ExecuteNonQuery("Delete From IncomeSelect;")


            For Each iPanel As Panel In MainPanel.Controls.OfType(Of Panel)()
                Dim iRow As Integer = 0
                Dim iCol As Integer = 0

                For Each iChk As iChkBox In iPanel.Controls.OfType(Of iChkBox)()
                    If iChk.DBFieldName IsNot Nothing Then
                        ' The state is stored as integer text, e.g. Indeterminate becomes "2",
                        ' which LoadData turns back into a CheckState.
                        dic.Add(iChk.DBFieldName, CStr(CInt(iChk.CheckState)))
                    End If

                Next
            Next


            'Need Special Handle Case
            Dim fPanel = From iPanel In MainPanel.Controls.OfType(Of Panel)() Where iPanel Is PanelIncome
            If fPanel.Count > 0 Then

                Dim c1c2 As Integer = 0
                Dim FL As Integer = 0
                Dim c42 As Integer = 0

                ' The unticked boxes of the income panel have their pages closed and their data
                ' removed.

                Dim uncheckedBoxes = From iCheck In fPanel.ElementAtOrDefault(0).Controls.OfType(Of iChkBox)() Where iCheck.CheckState = CheckState.Unchecked

                ' Boxes can share the tags FrmC1C2, FrmC8LTFRMF and FrmC42, so the first unticked
                ' box with each of these tags is skipped; the page is closed and its data deleted
                ' only from the second unticked box with that tag on, which keeps a shared page
                ' while one of its boxes is still ticked.
                For Each chk In uncheckedBoxes
                    If chk.Tag = "FrmC1C2" Then
                        c1c2 = c1c2 + 1
                        If c1c2 < 2 Then
                            Continue For
                        End If
                    End If

                    If chk.Tag = "FrmC8LTFRMF" Then
                        FL = FL + 1
                        If FL < 2 Then
                            Continue For
                        End If
                    End If

                    If chk.Tag = "FrmC42" Then
                        c42 = c42 + 1
                        If c42 < 2 Then
                            Continue For
                        End If
                    End If

                    ' An open MDI child whose class name equals the box Tag is validated before it
                    ' is closed, so its Validating handlers run before its rows are removed below.
                    Dim mn = From formM In FrmMain.MdiChildren Where formM.GetType().Name = chk.Tag

                    If mn.Count > 0 Then
                        mn.ElementAtOrDefault(0).ValidateChildren()
                        mn.ElementAtOrDefault(0).Close()
                    End If

                    '// Delete Incomes and True not selected.
                    If chk.TagDbl > 0 Then
                        'Clear Inc 

                        iDB.Delete("IncomeObj", "CodeInc like '" & chk.TagDbl & "%'")

                        ' Stored codes begin with the box's TagDbl: for example, 8 removes
                        ' IncomeObj codes starting with 8 and IncomeTrueB codes starting with T8,
                        ' while any other value uses IncomeTrueA.
                        If chk.TagDbl = 8 Then
                            iDB.Delete("IncomeTrueB", "CodeInc like 'T" & chk.TagDbl & "%'")
                        Else
                            iDB.Delete("IncomeTrueA", "CodeInc like 'T" & chk.TagDbl & "%'")
                        End If

                    End If

                Next

            End If

            ' Entries are removed from Flag.IncList for every unticked income box, but only when
            ' ChkF3 or ChkF8A is among the unticked ones.
            If ChkF3.CheckState = CheckState.Unchecked Or ChkF8A.CheckState = CheckState.Unchecked Then


                For Each iCheck In (From iChk In PanelIncome.Controls.OfType(Of iChkBox)() Where iChk.CheckState = CheckState.Unchecked)

                    Dim KeyRemoved = From inc In Flag.IncList Where inc.Value.IncCode.StartsWith(iCheck.CodeID)

                    ' Keys are copied out first because removing from the dictionary while the
                    ' lazy query is still enumerating it would throw.
                    Dim arkeyRev As New ArrayList
                    Dim kSelectKey = (From IinIcDic In KeyRemoved Select IinIcDic.Key)
                    For Each key In kSelectKey
                        arkeyRev.Add(key)
                    Next
                    For Each key In arkeyRev
                        Flag.IncList.Remove(key)
                    Next


                Next

            End If

            iDB.Insert("IncomeSelect", dic)

            ' This runs after the selection is saved and clears the C42 columns of whichever Other
            ' box is unticked.
            Me.UpdateC42()

            Return True
        Else
            FrmMain.IncomeMenuVisible(False, 0)
            Return True
        End If




    End Function

    Private Sub SettingObject()

        ' The limits of ChkC0 follow Flag.inc._status: 3 or lower gives 0 to 60000, and anything
        ' higher gives 60000 to 120000.
        If Flag.inc._status <= 3 Then
            ChkC0.LimitMax = 60000
            ChkC0.LimitMin = 0
        Else
            ChkC0.LimitMax = 120000
            ChkC0.LimitMin = 60000
        End If

        ' Entries are matched to boxes by TabIndex, and boxes without TagStr get no entry; an
        ' unticked box at tab index 14 or 15 also loses its Complete mark, so ticking it later
        ' starts it as not complete.
        For Each iChk In (From ix In PanelIncome.Controls.OfType(Of iChkBox) Order By ix.TabIndex)
            If iChk.TagStr <> "" Then
                Dim listNavi As iControlNavi.Navi

                Dim ch = iChk

                ' Entries are matched by their box (FrmMain relabels the menu text) and updated in
                ' place, so a Complete value set earlier survives unless the rule below resets it.
                Dim q = From i In Flag.NaviMenu Where i.index = ch.TabIndex

                ' A new entry leaves Complete at its default, unlike the entries LoadData builds.
                If q.Count = 0 Then
                    listNavi = New iControlNavi.Navi

                    listNavi.CodeID = iChk.CodeID
                    listNavi.ChkText = iChk.Text

                    listNavi.index = iChk.TabIndex
                    listNavi.FormName = iChk.Tag
                    listNavi.MenuText = iChk.TagStr
                    listNavi.ToolTipStr = iChk.TipStr
                    listNavi.Status = iChk.Checked
                    Flag.NaviMenu.Add(listNavi)

                Else
                    q.ElementAtOrDefault(0).CodeID = iChk.CodeID
                    q.ElementAtOrDefault(0).ChkText = iChk.Text
                    q.ElementAtOrDefault(0).index = iChk.TabIndex
                    q.ElementAtOrDefault(0).FormName = iChk.Tag
                    q.ElementAtOrDefault(0).MenuText = iChk.TagStr
                    q.ElementAtOrDefault(0).ToolTipStr = iChk.TipStr
                    q.ElementAtOrDefault(0).Status = iChk.Checked

                    If iChk.Checked = False And (iChk.TabIndex = 14 Or iChk.TabIndex = 15) Then
                        q.ElementAtOrDefault(0).Complete = False
                    End If

                End If



            End If

        Next

        ' Every expense box adds an ExtenStatus to Flag.ExListAll, but only boxes with a non-empty
        ' Tag add an ExtenClass to Flag.ExList, which ValueValidating empties before calling here.
        Dim _expe = From iChk In PanelExp.Controls.OfType(Of iChkBox)() Order By iChk.TabIndex
        Flag.ExListAll = New List(Of ExtenStatus)


        For Each iChk In _expe
            If Not iChk.Tag = "" Then
                Dim _exten As New ExtenClass

                _exten.Type = iChk.Tag
                _exten.Text = iChk.TagStr
                _exten.Index = iChk.TabIndex
                _exten.LimitMax = iChk.LimitMax
                _exten.LimitMin = iChk.LimitMin
                _exten.ECodeMax = iChk.ECodeMax
                _exten.ECodeMin = iChk.ECodeMin
                _exten.CodeID = iChk.CodeID
                _exten.DbField = iChk.DBFieldName
                _exten.EFlag = iChk.Checked
                _exten.TypeII = iChk.TagStrII
                Flag.ExList.Add(_exten)
            End If

            'Create new ExtenStatus for CheckExtension
            Dim _exten_status As New ExtenStatus
            _exten_status.ChkBoxNM = iChk.Name
            _exten_status.Text = iChk.Text
            _exten_status.Status = iChk.Checked
            _exten_status.TabIndex = iChk.TabIndex
            Flag.ExListAll.Add(_exten_status)
        Next


        ' CBool of a CheckState is False only for Unchecked (0); both Checked (1) and
        ' Indeterminate (2) give True.
        Flag.ExC1 = CBool(ChkC1.CheckState)
        Flag.ExC2 = CBool(ChkC2.CheckState)
        Flag.ExC3 = CBool(ChkC3.CheckState)
        Flag.ExC4 = CBool(ChkC4.CheckState)
        Flag.ExC5 = CBool(ChkC5.CheckState)

    End Sub

    Private Function UpdateC42() As Boolean

        Dim q = "Select * From IncomeC42"
        Dim iDB As New SQLiteDatabase("Config.ini")
        iDB.SQLiteDatabase(Flag.DBPath)
        Dim dTa As DataTable = iDB.GetDataTable(q)
        ' Nothing is cleared when IncomeC42 has no rows.
        If dTa.Rows.Count > 0 Then
            ' Filled with a year from 26 to 28 and a prefix, e.g. Incl and 26 give
            ' InclIncomeInc26=Null, InclIncomeSpo26=Null and so on; each part ends in a comma,
            ' which the fixed column list appended after the loop closes off.
            Dim qPatt = "{1}IncomeInc{0}=Null,{1}IncomeSpo{0}=Null,{1}Y65Inc{0}=Null,{1}Y65Spo{0}=Null,{1}TolInc{0}=Null,{1}TolSpo{0}=Null,"
            If ChkFOther1.CheckState = CheckState.Unchecked Then

                q = "UPDATE IncomeC42 SET "
                For iy = 26 To 28
                    q = q & String.Format(qPatt, iy, "Incl")
                Next
                q = q & "InclIncomeIncSum=Null,InclIncomeSpoSum=Null,InclWithInc26=Null,InclWithSpo26=Null,InclWithIncSum=Null,InclWithSpoSum=Null,InclY65IncSum=Null,InclY65SpoSum=Null,InclTolIncSum=Null,InclTolSpoSum=Null"

                iDB.ExecuteNonQuery(q)

                ' The in-memory I65Dic entries C42N0 to C42N2 are zeroed when present, so they
                ' agree with the cleared Incl columns; C42I0 to C42I2 do the same for the excl
                ' side.
                For idic = 0 To 2
                    Dim keyidic = "C42N" & idic
                    If Flag.I65Dic.ContainsKey(keyidic) Then
                        Flag.I65Dic(keyidic)._65Inc = 0
                        Flag.I65Dic(keyidic)._65Spo = 0
                    End If
                Next
            End If

            If ChkFOther2.CheckState = CheckState.Unchecked Then

                q = "UPDATE IncomeC42 SET "
                For iy = 26 To 28
                    ' The excl side also clears the exclTaxInc and exclTaxSpo columns of each
                    ' year.
                    q = q & String.Format(qPatt, iy, "excl")
                    q = q & String.Format("exclTaxInc{0}=Null,exclTaxSpo{0}=Null,", iy)
                Next
                q = q & "exclIncomeIncSum=Null,exclIncomeSpoSum=Null,exclWithInc26=Null,exclWithSpo26=Null,exclWithIncSum=Null,exclWithSpoSum=Null,exclY65IncSum=Null,exclY65SpoSum=Null,exclTolIncSum=Null,exclTolSpoSum=Null,exclTaxIncSum=Null,exclTaxSpoSum=Null"

                iDB.ExecuteNonQuery(q)

                For idic As Integer = 0 To 2

                    Dim keyidic As String = "C42I" & idic
                    If Flag.I65Dic.ContainsKey(keyidic) Then
                        Flag.I65Dic(keyidic)._65Inc = 0
                        Flag.I65Dic(keyidic)._65Spo = 0
                    End If
                Next

            End If
        End If

    End Function

    ''' <summary>
    ''' Adds the left and right withholding amounts of the first LTFRMF row into f408RL_Wth and
    ''' f408RL_WthSpo; the update has no WHERE clause, so every row gets these sums.
    ''' </summary>
    Private Function UpdateLTFRMF_With() As Boolean
        Dim q = "Select f408L_Wth, f408L_WthSpo, f408R_Wth, f408R_WthSpo From LTFRMF"
        Dim iDB As New SQLiteDatabase("Config.ini")
        iDB.SQLiteDatabase(Flag.DBPath)
        Dim dTa As DataTable = iDB.GetDataTable(q)

        If dTa.Rows.Count > 0 Then

            ' Prefixing "0" turns an empty value into "0", e.g. "" gives 0 and "150.50" becomes
            ' "0150.50", which is 150.50.
            Dim with1 As Decimal = CDec("0" & dTa(0)("f408L_Wth").ToString)
            Dim with2 As Decimal = CDec("0" & dTa(0)("f408R_Wth").ToString)
            Dim withSpo1 As Decimal = CDec("0" & dTa(0)("f408L_WthSpo").ToString)
            Dim withSpo2 As Decimal = CDec("0" & dTa(0)("f408R_WthSpo").ToString)

            Dim qUP = "Update LTFRMF set f408RL_Wth = {0}, f408RL_WthSpo = {1}"


            iDB.ExecuteNonQuery(String.Format(qUP, with1 + with2, withSpo1 + withSpo2))
        End If

    End Function
    ''' <summary>
    ''' Ticking only sets Flag.LTF; unticking clears the f408L columns, or deletes the whole LTFRMF
    ''' table when both totals are empty.
    ''' </summary>
    Private Sub ChkFL_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFL.CheckedChanged
        Flag.LTF = ChkFL.Checked
        Dim totInc As String = ""
        Dim totInc_Except As String = ""
        If ChkFL.Checked Then

        Else

            Dim _qChk As String = "select f408R_Tot , f408L_Tot from LTFRMF  "
            Dim q_XXX_LTF As String = "update LTFRMF set f408L_Inc = null ,  f408L_Wth = null ,  f408L_ExpWth = null ,   f408L_Diff = null ,f408L_Exc= null , f408L_NoExc= null , f408L_65Amt= null , f408L_Tot= null , f408L_Nid= null , f408L_IncSpo= null , f408L_WthSpo= null , f408L_ExpWthSpo= null , f408L_DiffSpo= null , f408L_ExcSpo= null , f408L_NoExcSpo= null , f408L_65AmtSpo= null , f408L_TotSpo= null , f408L_NidSpo= null  "

            Dim iDB As New SQLiteDatabase("Config.ini")
            Dim cStatus As Boolean = False

            iDB.SQLiteDatabase(Flag.DBPath)
            If iDB.GetDataTable(_qChk).Rows.Count > 0 Then
                ' The query runs again here, and with several rows the totals of the last row
                ' decide.
                For Each iRow As DataRow In iDB.GetDataTable(_qChk).Rows
                    totInc = Util.ChkNull(iRow("f408R_Tot"))
                    totInc_Except = Util.ChkNull(iRow("f408L_Tot"))
                Next
                If totInc = "" And totInc_Except = "" Then
                    iDB.ExecuteNonQuery("delete from LTFRMF ")

                Else
                    iDB.ExecuteNonQuery(q_XXX_LTF)
                End If
            End If
            ' The combined withholding is then recomputed: after the f408L columns are cleared it
            ' equals the f408R amounts, and it does nothing once the table has been deleted.
            UpdateLTFRMF_With()
        End If
    End Sub


End Class
