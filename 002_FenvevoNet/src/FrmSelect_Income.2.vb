' Event handlers for the income selection form. Each checkbox mirrors its state into shared `Flag`
' fields, and clearing a box deletes or nulls that income's stored rows in the SQLite database.
' Every handler that touches data builds a new `SQLiteDatabase` from `Config.ini` and then points
' it at `Flag.DBPath` before running any statement, so that order must stay. Several boxes are
' linked so that setting one raises another's handler in turn: ChkFA with ChkC4 and ChkF1, ChkE12
' with ChkE17, and ChkFOther1 with ChkFOther2. Activation re-runs the E5 and E6 handlers to resync
' the boxes that follow them.
Imports System.Data.SQLite
Imports Material.DB

Partial Public Class FrmSelect_Income
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clearing this box removes the R side of the LTFRMF data but keeps the L side when it holds a
    ''' total. The loop keeps the last row's two totals. If both come back from `ChkNull` as "",
    ''' every row is deleted. Otherwise only the R and R-spouse columns are nulled.
    ''' `UpdateLTFRMF_With` runs on every uncheck, even when the table has no rows.
    ''' </summary>
    Private Sub ChkFR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFR.CheckedChanged
        Flag.RMF = ChkFR.Checked
        Dim f408R_Tot As String = "", f408L_Tot As String = ""

        If Not ChkFR.Checked Then
            Dim Sql As String = "select f408R_Tot , f408L_Tot from LTFRMF  "
            Dim Sql2 As String = "update LTFRMF set f408R_Inc = null ,  f408R_Wth = null ,  f408R_ExpWth = null ,   f408R_Diff = null ,f408R_Exc= null , f408R_NoExc= null , f408R_65Amt= null , f408R_Tot= null , f408R_Nid= null , f408R_IncSpo= null , f408R_WthSpo= null , f408R_ExpWthSpo= null , f408R_DiffSpo= null , f408R_ExcSpo= null , f408R_NoExcSpo= null , f408R_65AmtSpo= null , f408R_TotSpo= null , f408R_NidSpo= null  "

            Dim Db As New SQLiteDatabase("Config.ini")
            Dim checked As Boolean = False
            Db.SQLiteDatabase(Flag.DBPath)

            If Db.GetDataTable(Sql).Rows.Count > 0 Then
                For Each row As DataRow In Db.GetDataTable(Sql).Rows
                    f408R_Tot = ChkNull(row.Item("f408R_Tot"))
                    f408L_Tot = ChkNull(row.Item("f408L_Tot"))
                Next
                If f408R_Tot = "" And f408L_Tot = "" Then
                    Db.ExecuteNonQuery("delete from LTFRMF ")
                Else
                    Db.ExecuteNonQuery(Sql2)
                End If
            End If
            UpdateLTFRMF_With()
        End If

    End Sub

    ''' <summary>
    ''' ChkC1 to ChkC4 are usable only while this income is selected.
    ''' </summary>
    Private Sub ChkF1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF1.CheckedChanged
        Flag.Income_1 = ChkF1.Checked
        Me.ChkC1.Enabled = Flag.Income_1
        Me.ChkC2.Enabled = Flag.Income_1
        Me.ChkC3.Enabled = Flag.Income_1
        Me.ChkC4.Enabled = Flag.Income_1
        If Not ChkF1.Checked Then
            Dim sql As String = "select f401_Inc , f402_Inc from pnd4012  "
            Dim sql2 As String = " update PND4012  set f401_Inc = null, " & _
                                 " f401_Wth = null, " & _
                                 " f401_65Amt = null, " & _
                                 " f401_Total = null, " & _
                                 " f401_ExpPvd = null, " & _
                                 " f401_ExpPd = null, " & _
                                 " f401_ExpPd1 = null, " & _
                                 " f401_ExpPd2 = null, " & _
                                 " f401_QpdInc = null, " & _
                                 " f401_ExeAmt = null, " & _
                                 " f401_Nid = null, " & _
                                 " f401_IncSpo = null, " & _
                                 " f401_WthSpo = null, " & _
                                 " f401_65AmtSpo = null, " & _
                                 " f401_TotalSpo = null, " & _
                                 " f401_ExpPvdSpo = null, " & _
                                 " f401_ExpPdSpo = null, " & _
                                 " f401_ExpPd1Spo = null, " & _
                                 " f401_ExpPd2Spo = null, " & _
                                 " f401_QpdIncSpo = null, " & _
                                 " f401_ExeAmtSpo = null, " & _
                                 " f401_NidSpo = null "
            ' Forcing ChkFA off raises its handler, which deletes all employer rows.
            Me.ChkFA.CheckState = CheckState.Unchecked
            Dim Db As New SQLiteDatabase("Config.ini")
            Dim checked As Boolean = False
            Db.SQLiteDatabase(Flag.DBPath)
            ' PND4012 holds the 401 and 402 data side by side. If any row has an empty `f402_Inc`,
            ' nothing worth keeping remains and the whole table is deleted. Otherwise only the 401
            ' columns are nulled, so the 402 figures survive.
            If Db.GetDataTable(sql).Rows.Count > 0 Then
                For Each row As DataRow In Db.GetDataTable(sql).Rows
                    If ChkNull(row.Item("f402_Inc")) = "" Then
                        checked = True
                    End If
                Next
                If checked = True Then
                    Db.ExecuteNonQuery("delete from pnd4012 ")
                Else
                    Db.ExecuteNonQuery(sql2)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Mirrors ChkF1's cleanup. The table is deleted when a row has an empty `f401_Inc`; otherwise
    ''' only the 402 columns are nulled. The decision rests on the stored data, not on ChkF1's
    ''' state.
    ''' </summary>
    Private Sub ChkF2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF2.CheckedChanged
        Flag.Income_2 = ChkF2.Checked
        If Not ChkF2.Checked Then
            Dim sql As String = "select f401_Inc , f402_Inc from pnd4012  "
            Dim sql2 As String = " update PND4012  set f402_Inc = null, " & _
                                 " f402_Wth  = null, " & _
                                 " f402_65Amt  = null, " & _
                                 " f402_Total  = null, " & _
                                 " f402_Nid  = null, " & _
                                 " f402_IncSpo  = null, " & _
                                 " f402_WthSpo  = null, " & _
                                 " f402_65AmtSpo  = null, " & _
                                 " f402_TotalSpo  = null, " & _
                                 " f402_NidSpo = null"


            Dim Db As New SQLiteDatabase("Config.ini")
            Dim checked As Boolean = False
            Db.SQLiteDatabase(Flag.DBPath)
            If Db.GetDataTable(sql).Rows.Count > 0 Then
                For Each row As DataRow In Db.GetDataTable(sql).Rows
                    If ChkNull(row.Item("f401_Inc")) = "" Then
                        checked = True
                    End If
                Next
                If checked = True Then
                    Db.ExecuteNonQuery("delete from pnd4012 ")
                Else
                    Db.ExecuteNonQuery(sql2)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only raises `Flag.ReChangeOn_SelectIncome_Ex`; nothing in this class lowers it again.
    ''' </summary>
    Private Sub ReCheckClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Flag.ReChangeOn_SelectIncome_Ex = True
    End Sub

    Private Sub ChkE5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkE5.CheckedChanged
        ' E13 always copies E5's state. E14 copies it only when Flag.spo._status is 9 and
        ' Flag.SpoIncomeType is 6, and is off otherwise.
        ChkE13.CheckState = sender.CheckState
        ' `And` does not short-circuit, so both flag fields are read every time.
        If ((Flag.spo._status = 9) And (Flag.SpoIncomeType = 6)) Then
            ChkE14.CheckState = sender.CheckState
        Else
            ChkE14.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' When the page comes back, the hidden boxes that go with step 1 follow its current state.
    ''' </summary>
    Private Sub FrmSelect_Income_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' ChkE15 is recomputed from `Flag.SpoIncomeType` on every activation.
        ChkE15.Checked = (Flag.SpoIncomeType = 6)
        ' The sender must be the box itself, because these handlers read `sender.CheckState`
        ' through late binding.
        ChkE5_CheckedChanged(ChkE5, e)
        ChkE6_CheckedChanged(ChkE6, e)
    End Sub


    ''' <summary>
    ''' LIKE '3%' removes every `codeinc` starting with 3, for example '3' and '31'. The totals
    ''' table uses the same codes with a 'T' prefix. SQLite's LIKE ignores ASCII case, so 't3…'
    ''' codes go as well.
    ''' </summary>
    Private Sub ChkF3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF3.CheckedChanged
        If Not ChkF3.Checked Then
            Dim sql As String = "delete from incomeobj where codeinc like '3%' "
            Dim sql2 As String = "delete from incomeTotal where codeinc like 'T3%' "

            Dim Db As New SQLiteDatabase("Config.ini")

            Db.SQLiteDatabase(Flag.DBPath)

            Db.ExecuteNonQuery(sql)
            Db.ExecuteNonQuery(sql2)

        End If
    End Sub

    ''' <summary>
    ''' Same prefix cleanup as ChkF3, for codes starting with 4 or T4.
    ''' </summary>
    Private Sub ChkF4A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF4A.CheckedChanged
        If Not ChkF4A.Checked Then
            Dim sql As String = "delete from incomeobj where codeinc like '4%' "
            Dim sql2 As String = "delete from incomeTotal where codeinc like 'T4%' "

            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery(sql)
            Db.ExecuteNonQuery(sql2)
        End If
    End Sub

    ''' <summary>
    ''' Same prefix cleanup, for codes starting with 5 or T5.
    ''' </summary>
    Private Sub ChkF5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF5.CheckedChanged
        If Not ChkF5.Checked Then
            Dim sql As String = "delete from incomeobj where codeinc like '5%' "
            Dim sql2 As String = "delete from incomeTotal where codeinc like 'T5%' "

            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery(sql)
            Db.ExecuteNonQuery(sql2)
        End If
    End Sub

    ''' <summary>
    ''' Same prefix cleanup, for codes starting with 6 or T6.
    ''' </summary>
    Private Sub ChkF6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF6.CheckedChanged
        If Not ChkF6.Checked Then
            Dim sql As String = "delete from incomeobj where codeinc like '6%' "
            Dim sql2 As String = "delete from incomeTotal where codeinc like 'T6%' "

            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery(sql)
            Db.ExecuteNonQuery(sql2)
        End If
    End Sub

    ''' <summary>
    ''' Same prefix cleanup, for codes starting with 7 or T7.
    ''' </summary>
    Private Sub ChkF7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF7.CheckedChanged
        If Not ChkF7.Checked Then
            Dim sql As String = "delete from incomeobj where codeinc like '7%' "
            Dim sql2 As String = "delete from incomeTotal where codeinc like 'T7%' "

            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery(sql)
            Db.ExecuteNonQuery(sql2)
        End If
    End Sub
    ''' <summary>
    ''' Same prefix cleanup, for codes starting with 8 or T8.
    ''' </summary>
    Private Sub ChkF8A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF8A.CheckedChanged
        If Not ChkF8A.Checked Then
            Dim sql As String = "delete from incomeobj where codeinc like '8%' "
            Dim sql2 As String = "delete from incomeTotal where codeinc like 'T8%' "

            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery(sql)
            Db.ExecuteNonQuery(sql2)
        End If
    End Sub
    Private Sub ChkF8B_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF8B.CheckedChanged
        If Not ChkF8B.Checked Then

            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            ' The detail rows are cleared before the master rows.
            Db.ExecuteNonQuery("delete from pnd409_DET ")
            Db.ExecuteNonQuery("delete from pnd409_MAS ")
        End If
    End Sub

    ''' <summary>
    ''' ChkFA and ChkC4 exclude each other. Checking FA forces ChkF1 on, which raises ChkF1's
    ''' handler and enables C1 to C4. FA then unchecks C4, whose handler re-enables FA.
    ''' </summary>
    Private Sub ChkFA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFA.CheckedChanged
        If Not ChkFA.Checked Then
            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery("delete from employer ")
        Else
            ChkF1.CheckState = CheckState.Checked
            Flag.Income_1 = ChkF1.Checked
            ChkC4.Checked = False
        End If
        ' When ChkF1 is off, its own handler has already disabled ChkC4, so the state is left
        ' alone here.
        If ChkF1.Checked Then
            ChkC4.Enabled = Not ChkFA.Checked
        End If

    End Sub

    ''' <summary>
    ''' Checking C4 unchecks FA, which deletes the employer rows through FA's handler. FA stays
    ''' disabled while C4 is checked.
    ''' </summary>
    Private Sub ChkC4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkC4.CheckedChanged
        If ChkC4.Checked Then
            ChkFA.Checked = False
        End If
        ChkFA.Enabled = Not ChkC4.Checked
    End Sub

    Private Sub ChkF4B_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkF4B.CheckedChanged
        If sender.Checked = False Then
            ' `Clear.Sheet` runs on its own STA thread and the handler returns without waiting.
            ' `IsBackground` lets the process exit while that thread is still running.
            Dim Clear As New Controler.ClearData
            Dim t1 As New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf Clear.Sheet))
            t1.SetApartmentState(Threading.ApartmentState.STA)
            t1.IsBackground = True
            t1.Start()
        End If
    End Sub

    Private Sub ChkE12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
 ChkE12.CheckedChanged, ChkE17.CheckedChanged
        ' Each box maps to its partner, so one handler serves both. Checking one while the other
        ' is not Unchecked (CheckState value 0) shows message E1087 and clears the partner. An
        ' Indeterminate partner also counts as set.
        Dim chk2 As New Dictionary(Of CheckBox, CheckBox)
        chk2.Add(ChkE12, ChkE17)
        chk2.Add(ChkE17, ChkE12)

        If sender.Checked = True Then
            If chk2(sender).CheckState <> 0 Then
                Msg.Show("E1087", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                chk2(sender).CheckState = CheckState.Unchecked
            End If
        End If
    End Sub

    ''' <summary>
    ''' ChkE26 and ChkE27 are enabled when at least one checked box in `listOfChkBoxIncome` has a
    ''' TabIndex of 6 to 9. A checked box at TabIndex 5 or 10 does not count.
    ''' </summary>
    Private Sub UserSelectIncome_5to8()

        Dim ChkGroup = From kb As Material.Design.iChkBox
            In listOfChkBoxIncome Where (kb.CheckState = CheckState.Checked And _
                                       kb.TabIndex > 5 And kb.TabIndex < 10)
        If ChkGroup.Count > 0 Then
            ChkE26.Enabled = True
            ChkE27.Enabled = True
        Else
            ChkE26.Enabled = False
            ChkE27.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only for controls whose events are attached
    ''' to it.
    ''' </summary>
    Private Sub EnOrDisNewIncome(ByVal sender As Object, ByVal e As System.EventArgs)

        ' ChkFOther1 and ChkFOther2 exclude each other. Unchecking the partner raises its handler,
        ' and both handlers delete all of Property_Detail, so switching between them discards the
        ' stored details.
        If (sender Is ChkFOther1) Or (sender Is ChkFOther2) Then

            If sender.CheckState = CheckState.Checked Then
                If sender Is ChkFOther1 Then
                    ChkFOther2.CheckState = CheckState.Unchecked
                End If
                If sender Is ChkFOther2 Then
                    ChkFOther1.CheckState = CheckState.Unchecked
                End If
            End If
            UserSelectIncome_5to8()

        Else
            ' At `Flag.inc._status` of 3 or more, the enabled state of ChkFOtherWithoutTax is left
            ' as it was.
            If Flag.inc._status < 3 Then
                Dim ChkGroup = From x As Material.Design.iChkBox
                    In listOfChkBoxIncome Where (x.CheckState = CheckState.Checked)
                If ChkGroup.Count > 0 Then
                    ' Label12 would follow anyway through ChkFOtherWithoutTax's EnabledChanged
                    ' handler.
                    Me.Label12.Enabled = True
                    Me.ChkFOtherWithoutTax.Enabled = True
                Else
                    Me.Label12.Enabled = False
                    Me.ChkFOtherWithoutTax.Enabled = False
                End If
            End If

            UserSelectIncome_5to8()

        End If
    End Sub

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Keeps Label12 in step with ChkFOtherWithoutTax however its Enabled value changes.
    ''' </summary>
    Private Sub ChkFOtherWithoutTax_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ChkFOtherWithoutTax.EnabledChanged
        Me.Label12.Enabled = Me.ChkFOtherWithoutTax.Enabled
    End Sub

    ''' <summary>
    ''' ChkE6s copies ChkE6 only when `Flag.SpoIncomeType` is 6. Otherwise it is forced off, and
    ''' left untouched if it is already off.
    ''' </summary>
    Private Sub ChkE6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ChkE6.CheckedChanged
        If Flag.SpoIncomeType = 6 Then
            Me.ChkE6s.CheckState = Me.ChkE6.CheckState
        Else
            If ChkE6s.CheckState = CheckState.Checked Then
                Me.ChkE6s.CheckState = CheckState.Unchecked
            End If
        End If

    End Sub


    ''' <summary>
    ''' Unchecking empties the whole Property_Detail table, the same table ChkFOther2 clears.
    ''' </summary>
    Private Sub ChkFOther1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFOther1.CheckedChanged
        If Not ChkFOther1.Checked Then
            Dim Sql As String = "delete from Property_Detail"
            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery(Sql)
        End If
    End Sub

    ''' <summary>
    ''' Clears the same Property_Detail table as ChkFOther1, with no filter.
    ''' </summary>
    Private Sub ChkFOther2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFOther2.CheckedChanged
        If Not ChkFOther2.Checked Then
            Dim Sql As String = "delete from Property_Detail"
            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery(Sql)
        End If
    End Sub

    ''' <summary>
    ''' Unchecking deletes every row of IncomeC42Other.
    ''' </summary>
    Private Sub ChkFOtherWithoutTax_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkFOtherWithoutTax.CheckedChanged
        If Not ChkFOtherWithoutTax.Checked Then
            Dim Sql = "delete from IncomeC42Other"
            Dim Db As New SQLiteDatabase("Config.ini")
            Db.SQLiteDatabase(Flag.DBPath)
            Db.ExecuteNonQuery(Sql)
        End If
    End Sub
End Class
