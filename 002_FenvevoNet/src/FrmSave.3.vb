' Fills the formula slots of the form's Crystal Reports control for a printed tax form, using data
' from a local SQLite database. SelectTaxCal91 reads four sources in order: the tax calculation
' table, the deduction table, and two age-65 summary tables. It writes each value as a formula
' string of the form name = 'text'. Amounts are formatted to two decimals, and a single space
' stands in for a missing value. A running total carries from the deduction rows into the age-65
' step, so the final grand total covers both. Any slot not assigned here keeps whatever it held
' before.
Imports Material
Imports Material.Animations
Imports Material.DB
Imports AxCrystal
Imports Newtonsoft.Json.Linq

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs its queries in a fixed order because TotPay, built from the pnd4012 rows, must be
    ''' complete before the age-65 totals are added and egg6 is written. Each For Each loop writes
    ''' the same formula slots on every row. When a table has more than one row, the last row's
    ''' values are the ones left on the report.
    ''' </summary>
    Private Sub SelectTaxCal91()
        Dim SqlTaxCal91 As String = "select * from taxcal91 "
        Dim localDBTaxCal91 As SQLiteDatabase = New SQLiteDatabase("Config.ini")
        Dim PropPrc, PropPrc2 As Decimal
        Dim drTaxCal91 As DataRow
        Dim indc As String
        PropPrc = 0
        PropPrc2 = 0
        ' The database path from Flag.DBPath is applied before the first GetDataTable call, so
        ' every query below reads that file.
        localDBTaxCal91.SQLiteDatabase(Flag.DBPath)
        ' When taxcal91 has no rows, this whole block is skipped and none of its formula slots,
        ' including AmtPay and AmtOver, are set by this call.
        If localDBTaxCal91.GetDataTable(SqlTaxCal91).Rows.Count > 0 Then
            For Each drTaxCal91 In localDBTaxCal91.GetDataTable(SqlTaxCal91).Rows

                ' A column counts as present when Util.ChkNull of it is not empty. Present values
                ' are formatted with "##,##0.00", so 1234.5 becomes '1,234.50' and 0 becomes
                ' '0.00'. A missing value becomes a single space so the field prints blank. The
                ' same rule repeats for each amount column below.
                If Util.ChkNull(drTaxCal91("TaxC_AssInc")) <> "" Then
                    AxCrystalReport1.Formulas(14) = "kai1 = '" & Format(drTaxCal91("TaxC_AssInc"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(14) = "kai1 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_ExcAmt")) <> "" Then
                    AxCrystalReport1.Formulas(15) = "kai2 = '" & Format(drTaxCal91("TaxC_ExcAmt"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(15) = "kai2 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_IncBfExp")) <> "" Then
                    AxCrystalReport1.Formulas(16) = "kai3 = '" & Format(drTaxCal91("TaxC_IncBfExp"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(16) = "kai3 = ' '"
                End If

                If Util.ChkNull(drTaxCal91("TaxC_ExpAmt")) <> "" Then
                    AxCrystalReport1.Formulas(17) = "kai4 = '" & Format(drTaxCal91("TaxC_ExpAmt"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(17) = "kai4 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_IncDedExp")) <> "" Then
                    AxCrystalReport1.Formulas(18) = "kai5 = '" & Format(drTaxCal91("TaxC_IncDedExp"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(18) = "kai5 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_TotPrnAllw")) <> "" Then
                    AxCrystalReport1.Formulas(19) = "kai6 = '" & Format(drTaxCal91("TaxC_TotPrnAllw"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(19) = "kai6 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_IncBfEdu")) <> "" Then
                    AxCrystalReport1.Formulas(20) = "kai7 = '" & Format(drTaxCal91("TaxC_IncBfEdu"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(20) = "kai7 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_EduAmt")) <> "" Then
                    AxCrystalReport1.Formulas(21) = "kai8 = '" & Format(drTaxCal91("TaxC_EduAmt"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(21) = "kai8 = ' '"
                End If

                If Util.ChkNull(drTaxCal91("TaxC_IncBfDon")) <> "" Then
                    AxCrystalReport1.Formulas(23) = "kai9 = '" & Format(drTaxCal91("TaxC_IncBfDon"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(23) = "kai9 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_DonAmt")) <> "" Then
                    AxCrystalReport1.Formulas(24) = "kai10 = '" & Format(drTaxCal91("TaxC_DonAmt"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(24) = "kai10 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_NetInc")) <> "" Then
                    AxCrystalReport1.Formulas(25) = "kai11 = '" & Format(drTaxCal91("TaxC_NetInc"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(25) = "kai11 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_NetIncTax")) <> "" Then
                    AxCrystalReport1.Formulas(26) = "kai12 = '" & Format(drTaxCal91("TaxC_NetIncTax"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(26) = "kai12 = ' '"
                End If

                ' Property price and property amount each combine a taxpayer column with a spouse
                ' column. With TaxC_PropPrc 1,000,000 and TaxC_PropPrcSpo 500,000, PropPrc becomes
                ' 1,500,000 and homeamt prints '1,500,000.00'. The spouse value is added to the
                ' Decimal through late binding on the Object column value.
                If Util.ChkNull(drTaxCal91("TaxC_PropPrc")) <> "" Then
                    PropPrc = drTaxCal91("TaxC_PropPrc")
                End If
                If Util.ChkNull(drTaxCal91("TaxC_PropPrcSpo")) <> "" Then
                    PropPrc = PropPrc + (drTaxCal91("TaxC_PropPrcSpo"))
                End If
                If Util.ChkNull(drTaxCal91("TaxC_PropAmt")) <> "" Then
                    PropPrc2 = (drTaxCal91("TaxC_PropAmt"))
                End If
                If Util.ChkNull(drTaxCal91("TaxC_PropAmtSpo")) <> "" Then
                    PropPrc2 = PropPrc2 + (drTaxCal91("TaxC_PropAmtSpo"))
                End If
                ' Unlike the single-column fields, these two print blank whenever the combined
                ' figure is zero or negative, not only when the columns are missing.
                If PropPrc > 0 Then
                    AxCrystalReport1.Formulas(27) = "homeamt = '" & Format(PropPrc, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(27) = "homeamt = ' '"
                End If
                If PropPrc2 > 0 Then
                    AxCrystalReport1.Formulas(28) = "taxhome = '" & Format(PropPrc2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(28) = "taxhome = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_PropTax")) <> "" Then
                    AxCrystalReport1.Formulas(29) = "d5 = '" & Format(drTaxCal91("TaxC_PropTax"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(29) = "d5 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_WthTax")) <> "" Then
                    AxCrystalReport1.Formulas(30) = "kai15 = '" & Format(drTaxCal91("TaxC_WthTax"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(30) = "kai15 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_NetTax")) <> "" Then
                    AxCrystalReport1.Formulas(31) = "kai18 = '" & Format(drTaxCal91("TaxC_NetTax"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(31) = "kai18 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_AssTax")) <> "" Then
                    AxCrystalReport1.Formulas(32) = "d6 = '" & Format(drTaxCal91("TaxC_AssTax"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(32) = "d6 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_OvrTax")) <> "" Then
                    AxCrystalReport1.Formulas(33) = "d7 = '" & Format(drTaxCal91("TaxC_OvrTax"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(33) = "d7 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_TaxPaid")) <> "" Then
                    AxCrystalReport1.Formulas(34) = "kai8_1 = '" & Format(drTaxCal91("TaxC_TaxPaid"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(34) = "kai8_1 = ' '"
                End If
                ' The two indicator columns are copied into chk11 and chk12 as they are, without
                ' number formatting.
                If Util.ChkNull(drTaxCal91("TaxC_IndcNetTax")) <> "" Then
                    AxCrystalReport1.Formulas(35) = "chk11 = '" & drTaxCal91("TaxC_IndcNetTax") & "'"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_IndcTotTax")) <> "" Then
                    AxCrystalReport1.Formulas(37) = "chk12 = '" & drTaxCal91("TaxC_IndcTotTax") & "'"
                Else
                    AxCrystalReport1.Formulas(37) = "chk12 = ' '"
                End If
                If Util.ChkNull(drTaxCal91("TaxC_TotTax")) <> "" Then
                    AxCrystalReport1.Formulas(38) = "kai8_2 = '" & Format(drTaxCal91("TaxC_TotTax"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(38) = "kai8_2 = ' '"
                End If
                ' The same TotTax amount goes to exactly one of AmtPay or AmtOver, depending on
                ' the indicator. "0" fills AmtPay and blanks AmtOver, and "1" does the reverse.
                ' Any other value, including a missing one, leaves both slots as they were.
                indc = Util.ChkNull(drTaxCal91("TaxC_IndcTotTax"))
                If indc = "0" Then
                    AxCrystalReport1.Formulas(381) = "AmtPay = '" & Format(drTaxCal91("TaxC_TotTax"), "##,##0.00") & "'"
                    AxCrystalReport1.Formulas(382) = "AmtOver = ' '"
                ElseIf indc = "1" Then
                    AxCrystalReport1.Formulas(382) = "AmtOver = '" & Format(drTaxCal91("TaxC_TotTax"), "##,##0.00") & "'"
                    AxCrystalReport1.Formulas(381) = "AmtPay = ' '"
                End If
            Next
        End If
        ' The deduction table supplies Nid_Pay, egg1, egg2, egg3 and egg5. Each amount pairs a
        ' taxpayer column with a spouse column and also feeds the running TotPay.
        SqlTaxCal91 = "select  * from pnd4012 "
        Dim TotPay91 As Decimal = 0
        Dim TotPay92 As Decimal = 0
        Dim TotPay93 As Decimal = 0
        Dim TotPay94 As Decimal = 0
        Dim TotPay As Decimal = 0

        ' When pnd4012 has no rows, TotPay stays 0 and the Nid_Pay and egg1 to egg5 slots other
        ' than egg4 are not set by this call.
        If localDBTaxCal91.GetDataTable(SqlTaxCal91).Rows.Count > 0 Then
            Dim dr4012 As DataRow
            For Each dr4012 In localDBTaxCal91.GetDataTable(SqlTaxCal91).Rows
                If Util.ChkNull(dr4012("f401_Nid")) <> "" Then
                    AxCrystalReport1.Formulas(144) = "Nid_Pay = '" & dr4012("f401_Nid") & "'"
                Else
                    AxCrystalReport1.Formulas(144) = "Nid_Pay = ' '"
                End If
                ' The taxpayer value is converted with CType and the spouse value is added on top.
                ' If only the spouse column is present on the first row, TotPay91 starts from its
                ' initial 0.
                If Util.ChkNull(dr4012("f401_ExpPd")) <> "" Then
                    TotPay91 = CType(dr4012("f401_ExpPd"), Decimal)
                End If
                If Util.ChkNull(dr4012("f401_ExpPdSpo")) <> "" Then
                    TotPay91 = TotPay91 + (dr4012("f401_ExpPdSpo"))
                End If
                TotPay = TotPay91
                ' egg1, egg2, egg3 and egg5 print when either the taxpayer or the spouse value is
                ' present.
                If Util.ChkNull(dr4012("f401_ExpPd")) <> "" Or Util.ChkNull(dr4012("f401_ExpPdSpo")) <> "" Then
                    AxCrystalReport1.Formulas(39) = "egg1 = '" & Format(TotPay91, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(39) = "egg1 = ' '"
                End If
                If Util.ChkNull(dr4012("f401_ExpPd1")) <> "" Then
                    TotPay92 = CType(dr4012("f401_ExpPd1"), Decimal)
                End If
                If Util.ChkNull(dr4012("f401_ExpPd1Spo")) <> "" Then
                    TotPay92 = TotPay92 + (dr4012("f401_ExpPd1Spo"))
                End If
                ' TotPay92 is added here even when both of its columns are missing, which is
                ' harmless on the first row because it starts at 0.
                TotPay = TotPay + TotPay92
                If Util.ChkNull(dr4012("f401_ExpPd1")) <> "" Or Util.ChkNull(dr4012("f401_ExpPd1Spo")) <> "" Then
                    AxCrystalReport1.Formulas(40) = "egg2 = '" & Format(TotPay92, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(40) = "egg2 = ' '"
                End If
                If Util.ChkNull(dr4012("f401_ExpPd2")) <> "" Then
                    TotPay93 = CType(dr4012("f401_ExpPd2"), Decimal)
                End If
                If Util.ChkNull(dr4012("f401_ExpPd2Spo")) <> "" Then
                    TotPay93 = TotPay93 + (dr4012("f401_ExpPd2Spo"))
                End If
                TotPay = TotPay + TotPay93
                If Util.ChkNull(dr4012("f401_ExpPd2")) <> "" Or Util.ChkNull(dr4012("f401_ExpPd2Spo")) <> "" Then
                    AxCrystalReport1.Formulas(41) = "egg3 = '" & Format(TotPay93, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(41) = "egg3 = ' '"
                End If
                If Util.ChkNull(dr4012("f401_QpdInc")) <> "" Then
                    TotPay94 = CType(dr4012("f401_QpdInc"), Decimal)
                End If
                If Util.ChkNull(dr4012("f401_QpdIncSpo")) <> "" Then
                    TotPay94 = TotPay94 + (dr4012("f401_QpdIncSpo"))
                End If
                TotPay = TotPay + TotPay94
                If Util.ChkNull(dr4012("f401_QpdInc")) <> "" Or Util.ChkNull(dr4012("f401_QpdIncSpo")) <> "" Then
                    AxCrystalReport1.Formulas(42) = "egg5 = '" & Format(TotPay94, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(42) = "egg5 = ' '"
                End If

            Next
        End If
        ' ToPriPay65 merges the totals from the two age-65 summary tables. It is declared outside
        ' both blocks so the wife total adds onto the person total.
        Dim ToPriPay65 As Decimal = 0

        SqlTaxCal91 = "select  total  from sum_person65_print "

        If localDBTaxCal91.GetDataTable(SqlTaxCal91).Rows.Count > 0 Then
            Dim dr65s As DataRow
            For Each dr65s In localDBTaxCal91.GetDataTable(SqlTaxCal91).Rows
                ' The value is assigned rather than added, so when sum_person65_print has several
                ' rows only the last total is kept. The wife loop below adds every row instead.
                ToPriPay65 = (dr65s("total"))
            Next
        End If
        SqlTaxCal91 = "select  total  from sum_wife65_print "
        If localDBTaxCal91.GetDataTable(SqlTaxCal91).Rows.Count > 0 Then
            Dim dr65w As DataRow
            For Each dr65w In localDBTaxCal91.GetDataTable(SqlTaxCal91).Rows
                ToPriPay65 = ToPriPay65 + (dr65w("total"))
            Next
        End If
        ' egg4 prints only a positive combined age-65 total. For example, 40,000 from the person
        ' table plus 20,000 from the wife table gives '60,000.00'.
        If ToPriPay65 > 0 Then
            AxCrystalReport1.Formulas(44) = "egg4 = '" & Format(ToPriPay65, "##,##0.00") & "'"
        Else
            AxCrystalReport1.Formulas(44) = "egg4 = ' '"
        End If
        ' Adding the age-65 total after the deduction loop gives the grand total for egg6.
        ' Continuing the example, 20,000 + 60,000 prints '80,000.00'. egg6 can still print when
        ' pnd4012 had no rows, because TotPay starts at 0 and takes the age-65 sum alone.
        TotPay = TotPay + ToPriPay65
        If TotPay > 0 Then
            AxCrystalReport1.Formulas(43) = "egg6 = '" & Format(TotPay, "##,##0.00") & "'"
        Else
            AxCrystalReport1.Formulas(43) = "egg6 = ' '"
        End If
    End Sub
End Class
