' Validates the two sides of this attachment page, "Inc" and "Spo", and stores their inputs as the
' single EMPLOYER row. ValueValidating is the entry point. It clears the page's NaviMenu Complete
' flag and checks that each filled "other" detail has an amount. It then uses chkPageInput and
' chkfld to decide whether the page is complete, and on success calls saveDb. saveDb rebuilds the
' form-level TbC4Sheet through AddcolTBSheet and inserts it. TbC4Sheet and iFld are form state
' shared by these methods, and TbC4Sheet is emptied and refilled on every save.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports Fenvevo.Net.FrmC1C2_Attach
Imports Material
Imports Material.DB

Partial Public Class FrmC1C2_Attach
    Inherits Form

    ''' <summary>
    ''' Builds the column-to-value set for the EMPLOYER insert from the form's controls. Only saveDb
    ''' calls it, right after the table is emptied.
    ''' </summary>
    Private Sub AddcolTBSheet()

        ' Clearing first keeps keys from an earlier save from being added a second time.
        TbC4Sheet.Clear()
        TbC4Sheet.Add("Nid", getNid)

        '*********เงินได้*********

        If txtNameEmpyr1Inc.Text <> "" Then TbC4Sheet.Add("EmpName1", txtNameEmpyr1Inc.Text)   ' เงินได้
        ' A box left empty adds no key at all, so its column gets no value in the insert. Amount
        ' boxes pass ValueDbl, while name, year and detail boxes pass their raw Text.
        If txtYEmpyr1Inc.Text <> "" Then TbC4Sheet.Add("Year1", txtYEmpyr1Inc.Text)
        If txtNameEmpyr2Inc.Text <> "" Then TbC4Sheet.Add("EmpName2", txtNameEmpyr2Inc.Text)
        If txtYEmpyr2Inc.Text <> "" Then TbC4Sheet.Add("Year2", txtYEmpyr2Inc.Text)
        If txtNameEmpyr3Inc.Text <> "" Then TbC4Sheet.Add("EmpName3", txtNameEmpyr3Inc.Text)
        If txtYEmpyr3Inc.Text <> "" Then TbC4Sheet.Add("Year3", txtYEmpyr3Inc.Text)
        If txtSalaryInc.Text <> "" Then TbC4Sheet.Add("Grty", txtSalaryInc.ValueDbl)
        If txtPFInc.Text <> "" Then TbC4Sheet.Add("IncPf", txtPFInc.ValueDbl)
        If txtLawInc.Text <> "" Then TbC4Sheet.Add("EmpLawAll", txtLawInc.ValueDbl)
        If txtTotalInc.Text <> "" Then TbC4Sheet.Add("TotRec", txtTotalInc.ValueDbl)
        If txtOterInc.Text <> "" Then TbC4Sheet.Add("OtrGrty", txtOterInc.ValueDbl)
        If txtTotalAInc.Text <> "" Then TbC4Sheet.Add("TotNet", txtTotalAInc.ValueDbl)
        If txtExpAge65Inc.Text <> "" Then TbC4Sheet.Add("eXAge65", txtExpAge65Inc.ValueDbl)
        If txtBalanceInc.Text <> "" Then TbC4Sheet.Add("DedAmt", txtBalanceInc.ValueDbl)

        ' The checks run in order, so the later box wins. With both salary boxes checked,
        ' IndcSalInc ends as "2". With neither checked, it keeps whatever value it already held.
        If ckbSaLastMInc.CheckState = CheckState.Checked Then IndcSalInc = "1"
        If ckbAverInc.CheckState = CheckState.Checked Then IndcSalInc = "2"
        If ckbPayFInc.CheckState = CheckState.Checked Then IndcExpInc = "1"
        If ckbAver2Inc.CheckState = CheckState.Checked Then IndcExpInc = "2"

        ' IndcSal is added even when no box is checked, unlike the text fields above.
        TbC4Sheet.Add("IndcSal", IndcSalInc)

        If txtSaInc.Text <> "" Then TbC4Sheet.Add("Salary", txtSaInc.ValueDbl)
        If txtSaYearInc.Text <> "" Then TbC4Sheet.Add("IndcYear", txtSaYearInc.Text)
        If txtSaTotalInc.Text <> "" Then TbC4Sheet.Add("CalSalary", txtSaTotalInc.ValueDbl)
        If txtSaBaseInc.Text <> "" Then TbC4Sheet.Add("TotSal", txtSaBaseInc.ValueDbl)

        TbC4Sheet.Add("IndcExp", IndcExpInc)
        If txtExp1Inc.Text <> "" Then TbC4Sheet.Add("Exp1", txtExp1Inc.ValueDbl)
        If txtBalancExp1Inc.Text <> "" Then TbC4Sheet.Add("DedExp1", txtBalancExp1Inc.ValueDbl)
        If txtExp2Inc.Text <> "" Then TbC4Sheet.Add("Exp2", txtExp2Inc.ValueDbl)
        If txtTotalExpInc.Text <> "" Then TbC4Sheet.Add("TotExp", txtTotalExpInc.ValueDbl)
        If txtIncomeInc.Text <> "" Then TbC4Sheet.Add("DedExp", txtIncomeInc.ValueDbl)

        If txtExpAmtInc.Text <> "" Then TbC4Sheet.Add("ExpAmt", txtExpAmtInc.ValueDbl)
        If txtNetInc.Text <> "" Then TbC4Sheet.Add("NetGrty", txtNetInc.ValueDbl)
        If txtTaxFrInc.Text <> "" Then TbC4Sheet.Add("TaxGrty", txtTaxFrInc.ValueDbl)
        If txtWthInc.Text <> "" Then TbC4Sheet.Add("WthGrty", txtWthInc.ValueDbl)

        If txtTaxAppdInc.Text <> "" Then TbC4Sheet.Add("AssGrty", txtTaxAppdInc.ValueDbl)
        If txtTaxOvrInc.Text <> "" Then TbC4Sheet.Add("OvrGrty", txtTaxOvrInc.ValueDbl)

        If txtTotRetAmtInc.Text <> "" Then TbC4Sheet.Add("TotRetirAmt", txtTotRetAmtInc.ValueDbl)
        If txtRetAmtInc.Text <> "" Then TbC4Sheet.Add("RetireAmt", txtRetAmtInc.ValueDbl)

        If txtOther1Inc.Text <> "" Then TbC4Sheet.Add("OtherDet1", txtOther1Inc.Text)
        If txtRet1Inc.Text <> "" Then TbC4Sheet.Add("OtherAmt1", txtRet1Inc.ValueDbl)

        ' The amount that goes with OtherDet2 is added at the end of the method, after the spouse
        ' fields.
        If txtOther2Inc.Text <> "" Then TbC4Sheet.Add("OtherDet2", txtOther2Inc.Text)

        '*********คูสมรส*********

        If txtNameEmpyr1Spo.Text <> "" Then TbC4Sheet.Add("EmpNameSpo1", txtNameEmpyr1Spo.Text)   ' คูสมรส 
        If txtYEmpyr1Spo.Text <> "" Then TbC4Sheet.Add("YearSpo1", txtYEmpyr1Spo.Text)
        If txtNameEmpyr2Spo.Text <> "" Then TbC4Sheet.Add("EmpNameSpo2", txtNameEmpyr2Spo.Text)
        If txtYEmpyr2Spo.Text <> "" Then TbC4Sheet.Add("YearSpo2", txtYEmpyr2Spo.Text)
        If txtNameEmpyr3Spo.Text <> "" Then TbC4Sheet.Add("EmpNameSpo3", txtNameEmpyr3Spo.Text)
        If txtYEmpyr3Spo.Text <> "" Then TbC4Sheet.Add("YearSpo3", txtYEmpyr3Spo.Text)
        If txtSalarySpo.Text <> "" Then TbC4Sheet.Add("GrtySpo", txtSalarySpo.ValueDbl)
        If txtPFSpo.Text <> "" Then TbC4Sheet.Add("IncPfSpo", txtPFSpo.ValueDbl)
        If txtLawSpo.Text <> "" Then TbC4Sheet.Add("EmpLawAllSpo", txtLawSpo.ValueDbl)
        If txtTotalSpo.Text <> "" Then TbC4Sheet.Add("TotRecSpo", txtTotalSpo.ValueDbl)
        If txtOterSpo.Text <> "" Then TbC4Sheet.Add("OtrGrtySpo", txtOterSpo.ValueDbl)
        If txtTotalASpo.Text <> "" Then TbC4Sheet.Add("TotNetSpo", txtTotalASpo.ValueDbl)
        If txtExpAge65Spo.Text <> "" Then TbC4Sheet.Add("eXAge65Spo", txtExpAge65Spo.ValueDbl)
        If txtBalanceSpo.Text <> "" Then TbC4Sheet.Add("DedAmtSpo", txtBalanceSpo.ValueDbl)

        ' Same precedence as the income side: "2" overrides "1" when both boxes of a pair are
        ' checked.
        If ckbSaLastMSpo.CheckState = CheckState.Checked Then IndcSalSpo = "1"
        If ckbAverSpo.CheckState = CheckState.Checked Then IndcSalSpo = "2"
        If ckbPayFSpo.CheckState = CheckState.Checked Then IndcExpSpo = "1"
        If ckbAver2Spo.CheckState = CheckState.Checked Then IndcExpSpo = "2"

        TbC4Sheet.Add("IndcSalSpo", IndcSalSpo)

        If txtSaSpo.Text <> "" Then TbC4Sheet.Add("SalarySpo", txtSaSpo.ValueDbl)
        If txtSaYearSpo.Text <> "" Then TbC4Sheet.Add("IndcYearSpo", txtSaYearSpo.Text)
        If txtSaTotalSpo.Text <> "" Then TbC4Sheet.Add("CalSalarySpo", txtSaTotalSpo.ValueDbl)
        If txtSaBaseSpo.Text <> "" Then TbC4Sheet.Add("TotSalSpo", txtSaBaseSpo.ValueDbl)
        ' IndcExpSpo is always added, with the value left by the checks above.
        TbC4Sheet.Add("IndcExpSpo", IndcExpSpo)
        If txtExp1Spo.Text <> "" Then TbC4Sheet.Add("ExpSpo1", txtExp1Spo.ValueDbl)
        If txtBalancExp1Spo.Text <> "" Then TbC4Sheet.Add("DedExpSpo1", txtBalancExp1Spo.ValueDbl)
        If txtExp2Spo.Text <> "" Then TbC4Sheet.Add("ExpSpo2", txtExp2Spo.ValueDbl)
        If txtTotalExpSpo.Text <> "" Then TbC4Sheet.Add("TotExpSpo", txtTotalExpSpo.ValueDbl)
        If txtIncomeSpo.Text <> "" Then TbC4Sheet.Add("DedExpSpo", txtIncomeSpo.ValueDbl)
        If txtExpAmtSpo.Text <> "" Then TbC4Sheet.Add("ExpAmtSpo", txtExpAmtSpo.ValueDbl)
        If txtNetSpo.Text <> "" Then TbC4Sheet.Add("NetGrtySpo", txtNetSpo.ValueDbl)
        If txtTaxFrSpo.Text <> "" Then TbC4Sheet.Add("TaxGrtySpo", txtTaxFrSpo.ValueDbl)
        If txtWthSpo.Text <> "" Then TbC4Sheet.Add("WthGrtySpo", txtWthSpo.ValueDbl)
        If txtTaxAppdSpo.Text <> "" Then TbC4Sheet.Add("AssGrtySpo", txtTaxAppdSpo.ValueDbl)
        If txtTaxOvrSpo.Text <> "" Then TbC4Sheet.Add("OvrGrtySpo", txtTaxOvrSpo.ValueDbl)

        If txtTotRetAmtSpo.Text <> "" Then TbC4Sheet.Add("TotRetirAmtSpo", txtTotRetAmtSpo.ValueDbl)
        If txtRetAmtSpo.Text <> "" Then TbC4Sheet.Add("RetireAmtSpo", txtRetAmtSpo.ValueDbl)

        If txtOther1Spo.Text <> "" Then TbC4Sheet.Add("OtherDet1Spo", txtOther1Spo.Text)
        If txtRet1Spo.Text <> "" Then TbC4Sheet.Add("OtherAmt1Spo", txtRet1Spo.ValueDbl)

        If txtOther2Spo.Text <> "" Then TbC4Sheet.Add("OtherDet2Spo", txtOther2Spo.Text)
        If txtRet2Spo.Text <> "" Then TbC4Sheet.Add("OtherAmt2Spo", txtRet2Spo.ValueDbl)

        ' Income-side second other amount, paired with OtherDet2 further up.
        If txtRet2Inc.Text <> "" Then TbC4Sheet.Add("OtherAmt2", txtRet2Inc.ValueDbl)

    End Sub


    ''' <summary>
    ''' Returns whether the page may be left. It also sets the NaviMenu Complete flag and saves only
    ''' when the page counts as complete.
    ''' </summary>
    Public Function ValueValidating() As Boolean

        ' The page's own NaviMenu entry (FormName "FrmC1C2_Attach").
        Dim nvp = Flag.NaviMenu.Where(Function(x) x.FormName = FormName)

        ' Row 0 of PND4012 is read below only on the Flag.InDisc = 1 path, which needs that table
        ' to hold at least one row.
        Dim db = New SQLiteDatabase(Flag.DBPath)
        Dim dtvl As DataTable = db.GetDataTable("select f401_Inc ,f401_IncSpo from PND4012")

        ' Both side flags are taken before any check. They let a page with input on both sides
        ' pass even when chkfld would fail.
        Dim InclT As Boolean = chkPageInput("Inc")
        Dim SpoT As Boolean = chkPageInput("Spo")

        ' Complete is reset before the checks, so every early False return leaves the page marked
        ' incomplete.
        If nvp.Count > 0 Then
            nvp(0).Complete = False
        End If

        ' Without a NaviMenu entry for the page, none of the checks below run and the function
        ' returns the default False.
        If nvp.Count > 0 Then

            'เงินได้
            If txtOther1Inc.TextLength > 0 Then
                ' A filled "other" detail needs its amount. Focus moves to the missing amount box
                ' so the user can fill it in.
                If txtRet1Inc.TextLength = 0 Then
                    Msg.Show("E0531", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    txtRet1Inc.Focus()
                    Return False
                End If

            End If
            If txtOther2Inc.TextLength > 0 Then
                If txtRet2Inc.TextLength = 0 Then
                    Msg.Show("E0531", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    txtRet2Inc.Focus()
                    Return False
                End If

            End If

            'คู่สมรส
            If txtOther1Spo.TextLength > 0 Then
                If txtRet1Spo.TextLength = 0 Then
                    Msg.Show("E0531", "คู่สมรส", "ข้อความปฏิเสธ")
                    txtRet1Spo.Focus()

                    Return False
                End If

            End If
            If txtOther2Spo.TextLength > 0 Then
                If txtRet2Spo.TextLength = 0 Then
                    Msg.Show("E0531", "คู่สมรส", "ข้อความปฏิเสธ")
                    txtRet2Spo.Focus()
                    Return False
                End If

            End If

            ' Path taken when Flag.InDisc is 1. It first requires a value in f401_Inc or
            ' f401_IncSpo of PND4012, and then relies on chkfld alone.
            If Flag.InDisc = 1 Then

                ' Util.ChkNull is compared with "" for both columns. Only when both are empty does
                ' the error show, and InDisc then drops back to 0.
                If Util.ChkNull(dtvl.Rows(0)("f401_Inc")) = "" And Util.ChkNull(dtvl.Rows(0)("f401_IncSpo")) = "" Then

                    Msg.Show("E03331", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Flag.InDisc = 0
                    Return False

                End If
                ' chkfld passing marks the page complete and writes EMPLOYER.
                If chkfld() Then
                    If nvp.Count > 0 Then nvp(0).Complete = True
                    saveDb()
                    Return True
                Else
                    ' On failure the page stays incomplete and OwnSite is set. It still returns
                    ' True when both sides have input, so the user can move on without a save.
                    If nvp.Count > 0 Then nvp(0).Complete = False
                    nvp(0).OwnSite = "ผู้มีเงินได้ "
                    If InclT And SpoT Then
                        Return True
                    Else : Return False
                    End If

                End If

            End If

            ' Example: input on both sides gives True here with no chkfld check. Input only on
            ' "Inc" falls through to chkfld, which must pass before the save.
            If InclT And SpoT Then
                If nvp.Count > 0 Then nvp(0).Complete = True
                saveDb()
                Return True
            Else
                ' chkfld shows its own E0133 message when it fails, so no message is needed here.
                If (chkfld()) Then
                    If nvp.Count > 0 Then nvp(0).Complete = True
                    saveDb()
                    Return True
                Else
                    If nvp.Count > 0 Then nvp(0).Complete = False

                    Return False
                End If

            End If
        End If

    End Function

    ''' <summary>
    ''' True when any text box of one side ("Inc" or "Spo") holds text.
    ''' </summary>
    Private Function chkPageInput(own As String) As Boolean
        ' Any value other than "Inc" selects taxPayerSpo. IIf evaluates both arrays before
        ' choosing one.
        Dim arr As Object() = IIf(own = "Inc", taxPayer, taxPayerSpo)
        ' OfType keeps only TextBox entries, so checked boxes alone do not count as input.
        Return arr.OfType(Of TextBox)().Any(Function(t) t.Text <> "")
    End Function

    ''' <summary>
    ''' Each side with input needs its first employer (name and years), the total of part (ก), the
    ''' salary base with its years and one box of each pair; a page without input fails too. A
    ''' failure shows the page's code E0133 for that side.
    ''' </summary>
    Private Function chkfld() As Boolean
        ' Tracks whether either side had input, so a page that is empty everywhere fails too.
        Dim anyInput As Boolean = False
        ' "Inc" is checked before "Spo". The first side that fails stops the loop, and the message
        ' names that side.
        For Each own As String In {"Inc", "Spo"}
            If chkPageInput(own) Then
                anyInput = True
                iFld = IIf(own = "Inc", taxPayer, taxPayerSpo)
                ' VB's Or does not short-circuit, so every index listed here is read. The arrays
                ' must therefore hold at least 23 entries.
                If iFld(0).Text = "" Or iFld(1).Text = "" Or iFld(11).Text = "" Or iFld(16).Text = "" Or iFld(17).Text = "" _
                    Or Not (iFld(14).Checked Or iFld(15).Checked) Or Not (iFld(20).Checked Or iFld(22).Checked) Then
                    Msg.Show("E0133", IIf(own = "Inc", "ของผู้มีเงินได้", "ของคู่สมรส"), "ข้อความปฏิเสธ")
                    Return False
                End If
            End If
        Next
        ' An empty page reports E0133 for the "Inc" side and returns False.
        If Not anyInput Then Msg.Show("E0133", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
        Return anyInput
    End Function

    ''' <summary>
    ''' Deletes and re-inserts the single EMPLOYER row from AddcolTBSheet, as FrmC1C2.saveDb does
    ''' for PND4012.
    ''' </summary>
    Private Sub saveDb()
        ' A new SQLiteDatabase on Flag.DBPath is opened for each save.
        Dim conn As New SQLiteDatabase(Flag.DBPath)
        ' Every EMPLOYER row is removed before the insert, so the table holds one row afterwards.
        ' If AddcolTBSheet throws after this line, the table is left empty.
        conn.ExecuteNonQuery("delete From EMPLOYER")
        AddcolTBSheet()
        ' The insert uses only the keys AddcolTBSheet added. Columns for empty boxes are not
        ' listed.
        conn.Insert("EMPLOYER", TbC4Sheet)
    End Sub

End Class
