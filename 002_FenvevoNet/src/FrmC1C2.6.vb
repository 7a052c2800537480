' Handles the 40(1)/40(2) income page of FrmC1C2. Leave handlers on the deduction boxes warn when
' more than one of a side's four fields holds a positive amount. Leave handlers on the ID boxes
' reject bad or duplicate IDs. ValueValidating runs the page rules and, only if they pass, calls
' saveDb, which empties PND4012, rebuilds Tb4012 from the boxes through AddColTBPND4012, adds Nid
' and inserts it. The counter iCount is shared between chk and chkExcept, which resets it after
' each call.
Imports Newtonsoft.Json
Imports Material.Design
Imports Material.DB

Partial Public Class FrmC1C2
    Inherits Form

    ''' <summary>
    ''' ValueValidating matches this against each NaviMenu entry's FormName, so renaming the form
    ''' changes which entries it updates.
    ''' </summary>
    Public ReadOnly Property FormName As String
        Get
            Return Me.Name
        End Get
    End Property

    ''' <summary>
    ''' Counts, for the side named by name ("Inc" for the taxpayer, anything else for the spouse),
    ''' the boxes 4 to 7 of taxPayer or taxPayerSpo that hold text and a value above zero, adding to
    ''' the shared iCount. Two or more such boxes while InDisc is below 1 show message I0005. For
    ''' example, 5,000 in one box and 1,200 in another bring iCount to 2 and show the message. If
    ''' iCount already exceeds 1 on entry, it is only reset to 0 and nothing is counted.
    ''' </summary>
    Private Sub chk(name As String)
        If iCount > 1 Then
            iCount = 0
        Else
            If name = "Inc" Then
                For c = 4 To 7
                    If taxPayer(c).Text <> "" And taxPayer(c).ValueDbl > 0 Then
                        iCount = iCount + 1
                    End If
                Next

                If iCount > 1 And InDisc < 1 Then
                    Msg.Show("I0005", "", "ข้อความแจ้งเตือน")
                End If
            Else
                For c = 4 To 7
                    If taxPayerSpo(c).Text <> "" And taxPayerSpo(c).ValueDbl > 0 Then
                        iCount = iCount + 1
                    End If
                Next

                If iCount > 1 And InDisc < 1 Then
                    Msg.Show("I0005", "", "ข้อความแจ้งเตือน")
                End If
            End If
        End If
    End Sub

    Private Sub chkExcept(sender As Object, e As EventArgs) Handles txtLaborLawInc.Leave, txtTeachInc.Leave, txtGBKInc.Leave, txtPrvdFundInc.Leave, txtLaborLawSpo.Leave, txtTeachSpo.Leave, txtGBKSpo.Leave, txtPrvdFundSpo.Leave
        ' The last three characters of the control name, Inc or Spo, pick the side, and chk treats
        ' any suffix other than Inc as the spouse side.
        Dim s As String = Microsoft.VisualBasic.Right(sender.Name, 3)
        chk(s)
        ' Resetting here makes each leave count from zero; without it, a count left above 1 would
        ' send the next call into the reset branch of chk and skip its check.
        iCount = 0
    End Sub

    Private Sub NIDTIN_Leave(sender As Object, e As EventArgs) Handles txtNID40_2Inc.Leave, txtNID40_2Spo.Leave, txtNID40_1Spo.Leave, txtNID40_1Inc.Leave
        ' getIndex maps the control name to a position in iFld; only positions 9 and 14 are
        ' checked below, and any other position does nothing.
        Dim i = getIndex(sender.Name)
        Dim n = Microsoft.VisualBasic.Right(sender.Name, 3)
        Dim s As String = ""

        ' The label passed to the ID check names the taxpayer for Inc and the spouse otherwise.
        If n = "Inc" Then
            s = "ผู้มีเงินได้"
        Else
            s = "คู่สมรส"
        End If

        Select Case i
            Case 9
                ' Position 9 is checked only when iFld(0) has text; an empty box ends with no
                ' action whether or not iFld(1) is filled.
                If iFld(0).Text <> "" Then
                    If iFld(i).Text = "" Then
                        If iFld(1).Text <> "" Then
                            Exit Sub
                        End If
                    Else
                        ' An ID that fails the check or is found to be a duplicate is cleared and
                        ' focus is returned, so the user cannot leave the box holding it.
                        If Human.ChkHumanID_Income_Alert(iFld(i).text, s, True, "", Nothing) = False And iFld(i).Text <> "" Then
                            sender.text = ""
                            sender.focus
                        Else
                            If Util.ChkNidTinDuplicate(iFld(i)) = False Then
                                sender.text = ""
                                sender.focus
                            End If
                        End If
                    End If
                Else
                    Exit Sub
                End If


            Case 14

                ' Position 14 is checked only when both iFld(10) and iFld(11) are filled; an empty
                ' box passes.
                If iFld(10).Text <> "" And iFld(11).Text <> "" Then
                    If iFld(i).Text = "" Then
                    Else
                        If Human.ChkHumanID_Income_Alert(iFld(i).text, s, True, "", Nothing) = False Then
                            sender.text = ""
                            sender.focus
                        Else
                            If Util.ChkNidTinDuplicate(iFld(i)) = False Then
                                iFld(i).Text = ""
                                iFld(i).Focus
                            End If
                        End If
                    End If
                End If

        End Select
    End Sub

    Private Sub saveDb()
        ' SQLiteDatabase(DBPath) is called on the connection before any statement runs.
        Dim conn As New SQLiteDatabase("Config.ini")
        Dim sql As String

        sql = "SELECT NID FROM PND4012 "
        conn.SQLiteDatabase(DBPath)

        ' Every PND4012 row is deleted before the insert, so each save replaces the stored page
        ' rather than adding another row.
        conn.ExecuteNonQuery("delete From PND4012")
        AddColTBPND4012()
        ' Nid is added after AddColTBPND4012, because that method clears Tb4012 and would drop
        ' anything added earlier.
        Tb4012.Add("NID", Nid)
        conn.Insert("PND4012", Tb4012)

    End Sub

    ''' <summary>
    ''' Called by FrmMain when the page is left: the chkExc/chkExc402 rules, then saveDb. The
    ''' page's NaviMenu entries (40(1) and 40(2)) are Complete only when something was entered.
    ''' </summary>
    Public Function ValueValidating() As Boolean
        ' The query is lazy, so it is evaluated again at each For Each below, picking the NaviMenu
        ' entries for this form whose Status is set.
        Dim nvp = Flag.NaviMenu.Where(Function(x) x.FormName = FormName And x.Status)
        ' chkPageInput runs before the checks; pageInput is read only after saving, to set the
        ' Complete flags.
        chkPageInput()
        ' AndAlso skips chkExc402 when chkExc fails; on failure nothing is saved and the matching
        ' entries are marked incomplete.
        If Not (chkExc() AndAlso chkExc402()) Then
            For Each n In nvp : n.Complete = False : Next
            Return False
        End If
        saveDb()
        For Each n In nvp : n.Complete = pageInput : Next
        Return True
    End Function

    ''' <summary>
    ''' Joins the trimmed text of every element, each cast to TextBox, and returns True when any
    ''' non-blank text remains. Otherwise the function falls through and returns the default False,
    ''' so an all-blank or empty array gives False.
    ''' </summary>
    Private Function ObjectNotNull(x As Object()) As Boolean
        Dim RtnStr As String = ""
        For Each a As TextBox In x
            RtnStr = RtnStr & a.Text.Trim
        Next
        If RtnStr.Length > 0 Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' The implicit return value starts at zero and each ValueDec is added to it, so an empty array
    ''' gives 0.
    ''' </summary>
    Private Function ObjectSumVal(x As Object()) As Decimal
        For Each a As iTextCurrency In x
            ObjectSumVal = ObjectSumVal + (a.ValueDec)
        Next
    End Function

    Private Sub AddColTBPND4012()
        ' Tb4012 is cleared first so keys from an earlier save are neither carried over nor added
        ' twice.
        Tb4012.Clear()

        Dim data() As Object = {txtModuleInc, txtGBKInc, txtTeachInc, txtLaborLawInc, txtExpSaveing}
        Dim data2() As Object = {txtModuleSpo, txtGBKSpo, txtTeachSpo, txtLaborLawSpo, txtExpSaveingSpo}

        ' Totals are recalculated only when at least one of the five boxes has text. Otherwise the
        ' total box is cleared. For example, 10,000 and 2,500.50 with the other
        ' three at zero show 12,502.50.
        If ObjectNotNull(data) = True Then
            txtTotalInc.Text = ObjectSumVal(data)
            txtTotalInc.SetFormat("#,##0.00")
        Else
            txtTotalInc.Text = ""
        End If

        If ObjectNotNull(data2) = True Then
            txtTotalSpo.Text = ObjectSumVal(data2)
            txtTotalSpo.SetFormat("#,##0.00")
        Else
            txtTotalSpo.Text = ""
        End If

        ' Each key is added only when its box has text, so a blank box leaves its column out of
        ' the insert rather than storing zero. f401_ExeAmt and f401_ExeAmtSpo read the totals
        ' recalculated just above.
        If txtSaIncomeInc.Text <> "" Then Tb4012.Add("f401_Inc", txtSaIncomeInc.ValueDbl)
        If txtSaWthInc.Text <> "" Then Tb4012.Add("f401_Wth", txtSaWthInc.ValueDbl)
        If txtSaWth65Inc.Text <> "" Then Tb4012.Add("f401_65Amt", txtSaWth65Inc.ValueDbl)
        If txtSaBalanceTaxInc.Text <> "" Then Tb4012.Add("f401_Total", txtSaBalanceTaxInc.ValueDbl)
        If txtPrvdFundInc.Text <> "" Then Tb4012.Add("f401_ExpPvd", txtPrvdFundInc.ValueDbl)
        If txtModuleInc.Text <> "" Then Tb4012.Add("f401_ExpPd", txtModuleInc.ValueDbl)
        If txtGBKInc.Text <> "" Then Tb4012.Add("f401_ExpPd1", txtGBKInc.ValueDbl)
        If txtTeachInc.Text <> "" Then Tb4012.Add("f401_ExpPd2", txtTeachInc.ValueDbl)
        If txtLaborLawInc.Text <> "" Then Tb4012.Add("f401_QpdInc", txtLaborLawInc.ValueDbl)
        If txtTotalInc.Text <> "" Then Tb4012.Add("f401_ExeAmt", txtTotalInc.ValueDbl)
        ' IDs are stored as the entered text, not as numbers.
        If txtNID40_1Inc.Text <> "" Then Tb4012.Add("f401_Nid", txtNID40_1Inc.Text)

        ' The savings boxes test TextLength and store ValueDec, unlike the other boxes, which test
        ' Text and store ValueDbl.
        If txtExpSaveing.TextLength > 0 Then Tb4012.Add("f401_ExeSaving", txtExpSaveing.ValueDec)
        If txtExpSaveingSpo.TextLength > 0 Then Tb4012.Add("f401_ExeSavingSpo", txtExpSaveingSpo.ValueDec)

        If txtSaIncomeSpo.Text <> "" Then Tb4012.Add("f401_IncSpo", txtSaIncomeSpo.ValueDbl)
        If txtSaWthSpo.Text <> "" Then Tb4012.Add("f401_WthSpo", txtSaWthSpo.ValueDbl)
        If txtSaWth65Spo.Text <> "" Then Tb4012.Add("f401_65AmtSpo", txtSaWth65Spo.ValueDbl)
        If txtSaBalanceTaxSpo.Text <> "" Then Tb4012.Add("f401_TotalSpo", txtSaBalanceTaxSpo.ValueDbl)
        If txtPrvdFundSpo.Text <> "" Then Tb4012.Add("f401_ExpPvdSpo", txtPrvdFundSpo.ValueDbl)
        If txtModuleSpo.Text <> "" Then Tb4012.Add("f401_ExpPdSpo", txtModuleSpo.ValueDbl)
        If txtGBKSpo.Text <> "" Then Tb4012.Add("f401_ExpPd1Spo", txtGBKSpo.ValueDbl)
        If txtTeachSpo.Text <> "" Then Tb4012.Add("f401_ExpPd2Spo", txtTeachSpo.ValueDbl)
        If txtLaborLawSpo.Text <> "" Then Tb4012.Add("f401_QpdIncSpo", txtLaborLawSpo.ValueDbl)
        If txtTotalSpo.Text <> "" Then Tb4012.Add("f401_ExeAmtSpo", txtTotalSpo.ValueDbl)
        If txtNID40_1Spo.Text <> "" Then Tb4012.Add("f401_NidSpo", txtNID40_1Spo.Text)

        ' The 40(2) fields follow the same rule of skipping blank boxes, with the spouse keys
        ' ending in Spo.
        If txtEtcIncomeInc.Text <> "" Then Tb4012.Add("f402_Inc", txtEtcIncomeInc.ValueDbl)
        If txtEtcWthInc.Text <> "" Then Tb4012.Add("f402_Wth", txtEtcWthInc.ValueDbl)
        If txtEtcWth65Inc.Text <> "" Then Tb4012.Add("f402_65Amt", txtEtcWth65Inc.ValueDbl)
        If txtEtcBalanceTaxInc.Text <> "" Then Tb4012.Add("f402_Total", txtEtcBalanceTaxInc.ValueDbl)
        If txtNID40_2Inc.Text <> "" Then Tb4012.Add("f402_Nid", txtNID40_2Inc.Text)

        If txtEtcIncomeSpo.Text <> "" Then Tb4012.Add("f402_IncSpo", txtEtcIncomeSpo.ValueDbl)
        If txtEtcWthSpo.Text <> "" Then Tb4012.Add("f402_WthSpo", txtEtcWthSpo.ValueDbl)
        If txtEtcWth65Spo.Text <> "" Then Tb4012.Add("f402_65AmtSpo", txtEtcWth65Spo.ValueDbl)
        If txtEtcBalanceTaxSpo.Text <> "" Then Tb4012.Add("f402_TotalSpo", txtEtcBalanceTaxSpo.ValueDbl)
        If txtNID40_2Spo.Text <> "" Then Tb4012.Add("f402_NidSpo", txtNID40_2Spo.Text)

        ' The combined f4012 figures come last; these boxes are only read here and are not
        ' recalculated in this method.
        If txtBalanceInc.Text <> "" Then Tb4012.Add("f4012_BfExp", txtBalanceInc.ValueDbl)
        If txtWthPayInc.Text <> "" Then Tb4012.Add("f4012_Exp", txtWthPayInc.ValueDbl)
        If txtNetInc.Text <> "" Then Tb4012.Add("f4012_TotNet", txtNetInc.ValueDbl)
        If txtNetWthInc.Text <> "" Then Tb4012.Add("f4012_TotWth", txtNetWthInc.ValueDbl)

        If txtBalanceSpo.Text <> "" Then Tb4012.Add("f4012_BfExpSpo", txtBalanceSpo.ValueDbl)
        If txtWthPaySpo.Text <> "" Then Tb4012.Add("f4012_ExpSpo", txtWthPaySpo.ValueDbl)
        If txtNetSpo.Text <> "" Then Tb4012.Add("f4012_TotNetSpo", txtNetSpo.ValueDbl)
        If txtNetWthSpo.Text <> "" Then Tb4012.Add("f4012_TotWthSpo", txtNetWthSpo.ValueDbl)
    End Sub

End Class
