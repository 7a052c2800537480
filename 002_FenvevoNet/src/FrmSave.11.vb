' Fills numbered formula slots of AxCryRep2 with values read through SQLiteDatabase from the
' tables PND408_DET, exprate, LTFRMF and IncomeC42, then calls Frm408_2. Frm408 runs a fixed
' sequence of queries: a taxpayer ID, up to four grouped income codes, the codes 846, 841 and the
' 842-suffixed codes, two column sets of LTFRMF, and finally a grand total. Every value is written
' as a string of the form name = 'value', with ' ' standing for an absent amount. Each write first
' raises TLength by one, so slots are used one after another from 601 upward. Net amounts from
' several sections build up in TSumTotal, which is written only at the end.
Imports Material.DB

Partial Public Class FrmSave
    Inherits Form

    ''' <summary>
    ''' Builds every formula for this part of the report. The order of the blocks decides which slot
    ''' number each formula gets, so moving a block renumbers all later slots.
    ''' </summary>
    Private Sub Frm408()
        Dim Db As New SQLiteDatabase(DBPath)
        Dim Sql, TIncCode As String

        Dim I As Integer
        Dim dtH, dtH2, dtH3, dtJ As New DataTable
        ' Running grand total. The grouped nets, the 846 amount, the 841 and 842-suffixed nets,
        ' the two LTFRMF tot sums and the two IncomeC42 sums are added here, and the total is
        ' written as f408_505.
        Dim TSumTotal As Decimal = 0
        Dim ChkNumber As String

        Dim ChkForeign As Boolean
        Dim TTot2, TTotalSpo2, TTot, TTotal, TTotal2 As Decimal
        ' Slot counter. It is always raised before use, so the first formula lands in slot 601,
        ' the second in 602, and so on.
        Dim TLength As Integer = 600


        ' Counts the grouped income rows in the loop below. It picks which of the four name sets a
        ' row writes to.
        I = 0
        Dim Ckb_101(), Ckb_102(), Inc_101(), Inc_102(), Inc_103(), Other(), TInc_101(), TInc_102(), Rate() As String
        ' Upper bound 3 gives four elements, indices 0 to 3, one per grouped income row that the
        ' report can show.
        ReDim Ckb_101(3), Ckb_102(3), Inc_101(3), Inc_102(3), Inc_103(3), Other(3), TInc_101(3), TInc_102(3), Rate(3)
        Ckb_101(0) = "f408_ckb_101"
        Ckb_102(0) = "f408_ckb_102"
        Ckb_101(1) = "f408_ckb_103"
        Ckb_102(1) = "f408_ckb_104"
        Ckb_101(2) = "f408_ckb_105"
        Ckb_102(2) = "f408_ckb_106"
        Ckb_101(3) = "f408_ckb_107"
        Ckb_102(3) = "f408_ckb_108"

        ' For row I, Inc_101, Inc_102 and Inc_103 name the total, expense and net fields. Row 0
        ' maps to f408_101, 102 and 103, row 1 to 104, 105 and 106, and row 3 to 110, 111 and 112.
        Inc_101(0) = "f408_101"
        Inc_101(1) = "f408_104"
        Inc_102(0) = "f408_102"
        Inc_102(1) = "f408_105"
        Inc_103(0) = "f408_103"
        Inc_103(1) = "f408_106"

        Inc_101(2) = "f408_107"
        Inc_101(3) = "f408_110"
        Inc_102(2) = "f408_108"
        Inc_102(3) = "f408_111"
        Inc_103(2) = "f408_109"
        Inc_103(3) = "f408_112"

        ' Other(I) receives the description looked up in exprate for row I's income code.
        Other(0) = "f408_Other_01"
        Other(1) = "f408_Other_02"
        Other(2) = "f408_Other_03"

        Other(3) = "f408_Other_04"

        ' TInc_101 and TInc_102 receive row I's f408_RateInc and f408_RateIncSpo values. Rate
        ' receives f408_ExpRate.
        TInc_101(0) = "fR408_101"
        TInc_101(1) = "fR408_102"
        TInc_101(2) = "fR408_103"
        TInc_101(3) = "fR408_104"

        TInc_102(0) = "fR408_101s"
        TInc_102(1) = "fR408_102s"
        TInc_102(2) = "fR408_103s"
        TInc_102(3) = "fR408_104s"

        Rate(0) = "f408_ckb_r1"
        Rate(1) = "f408_ckb_r2"
        Rate(2) = "f408_ckb_r3"
        Rate(3) = "f408_ckb_r4"


        ' The ID is taken from the first row of PND408_DET. If the table is empty, no f408_Nid
        ' formula is written and no slot is used.
        dtH = Db.GetDataTable("Select * From PND408_DET")
        If dtH.Rows.Count > 0 Then
            ' f408_Nid wins over f408_NidSpo. The spouse ID is used only when the first is empty,
            ' and ' ' is written when both are empty.
            If ChkNull(dtH.Rows(0).Item("f408_Nid")) <> "" Then
                TLength = TLength + 1
                AxCryRep2.Formulas(TLength) = "f408_Nid = '" + ChkNull(dtH.Rows(0).Item("f408_Nid")) + "'"
            ElseIf ChkNull(dtH.Rows(0).Item("f408_NidSpo")) <> "" Then
                TLength = TLength + 1
                AxCryRep2.Formulas(TLength) = "f408_Nid = '" + ChkNull(dtH.Rows(0).Item("f408_NidSpo")) + "'"
            Else
                TLength = TLength + 1
                AxCryRep2.Formulas(TLength) = "f408_Nid = ' '"
            End If
        End If

        ' Sums amounts per income code, excluding 841, 842, 846, 847 and 848. It also excludes any
        ' code that starts with 842 and has at least one more character, because in LIKE the _
        ' matches exactly one character. For example, 8421 is excluded by the pattern and 842 by
        ' its own test. The unsummed columns such as f408_PayFlag and f408_RateInc are not
        ' aggregated, so each group reports the value from one of its rows.
        Sql = "Select sum(f408_Tot) as tot, sum(f408_TotSpo) as totSpo, sum(f408_Exp) as exp ,sum(f408_ExpSpo) as expSpo, sum(f408_Net) as net ,sum(f408_NetSpo) as netSpo, " _
              & " f408_IncCode,f408_Nid,f408_PayFlag,f408_PayRate,f408_RateInc,f408_RateIncSpo,f408_ExpRate " _
              & " From PND408_DET" _
              & " where f408_IncCode <> '841' and f408_IncCode <> '842' and f408_IncCode <> '846' and f408_IncCode <> '847' and f408_IncCode <> '848'" _
              & " and f408_IncCode not like '842_%' group by f408_IncCode "
        Console.WriteLine(Sql)
        dtH = Db.GetDataTable(Sql)

        ' Row order follows the GROUP BY result. The first group fills row-0 names, the second
        ' group fills row-1 names, and so on.
        For Each DtRow As DataRow In dtH.Rows
            TIncCode = ChkNull(DtRow.Item("f408_IncCode"))

            If I < 4 Then
                ' Single quotes in the code are doubled so that the value stays inside the SQL
                ' string literal.
                dtH2 = Db.GetDataTable("Select desc From exprate Where code = '" + Replace(TIncCode, "'", "''") + "'")
                If dtH2.Rows.Count > 0 Then
                    For Each DtRow2 As DataRow In dtH2.Rows
                        ' One slot is used per matching exprate row. If the code has several
                        ' descriptions, the same Other(I) name is written more than once. If it
                        ' has none, no slot is used.
                        TLength = TLength + 1
                        If ChkNull(DtRow2.Item("desc")) <> "" Then
                            ' The description is followed by "..." inside the quotes.
                            AxCryRep2.Formulas(TLength) = Other(I) + " = '" & DtRow2.Item("desc") & "...'"
                        Else
                            AxCryRep2.Formulas(TLength) = Other(I) + " = ' '"
                        End If
                    Next
                End If

                ' Both parts are reset before each pair of columns, so an empty column counts as 0
                ' and never carries over a previous value.
                TTot2 = 0
                TTotalSpo2 = 0
                If ChkNull(DtRow.Item("tot")) <> "" Then
                    TTot2 = DtRow.Item("tot")
                Else
                    TTot2 = 0
                End If

                If ChkNull(DtRow.Item("totSpo")) <> "" Then
                    TTotalSpo2 = DtRow.Item("totSpo")
                Else
                    TTotalSpo2 = 0
                End If

                ' The combined amount is shown when the taxpayer's or the spouse's total is present.
                TTotal = TTot2 + TTotalSpo2
                ' The slot is reserved before the branch, so exactly one slot is used whether an
                ' amount or a blank is written.
                TLength = TLength + 1
                ' A blank is written only when both sums are empty. For example, tot 1500 with
                ' totSpo empty gives 1500 + 0 and writes '1,500.00', while tot 1500 with totSpo
                ' 250.5 writes '1,750.50'.
                If ChkNull(DtRow.Item("tot")) <> "" Or ChkNull(DtRow.Item("totSpo")) <> "" Then
                    AxCryRep2.Formulas(TLength) = Inc_101(I) + " = '" + Format(TTotal, "##,##0.00") + "'"
                Else
                    AxCryRep2.Formulas(TLength) = Inc_101(I) + " = ' '"
                End If


                TTot2 = 0
                TTotalSpo2 = 0
                If ChkNull(DtRow.Item("exp")) <> "" Then
                    TTot2 = DtRow.Item("exp")
                Else
                    TTot2 = 0
                End If

                If ChkNull(DtRow.Item("expSpo")) <> "" Then
                    TTotalSpo2 = DtRow.Item("expSpo")
                Else
                    TTotalSpo2 = 0
                End If

                ' TTotal is reused for the expense pair. The earlier total has already been
                ' written, so overwriting it is harmless.
                TTotal = TTot2 + TTotalSpo2
                TLength = TLength + 1
                If ChkNull(DtRow.Item("exp")) <> "" Or ChkNull(DtRow.Item("expSpo")) <> "" Then
                    AxCryRep2.Formulas(TLength) = Inc_102(I) + " = '" + Format(TTotal, "##,##0.00") + "'"
                Else
                    AxCryRep2.Formulas(TLength) = Inc_102(I) + " = ' '"
                End If


                TTot2 = 0
                TTotalSpo2 = 0
                If ChkNull(DtRow.Item("net")) <> "" Then
                    TTot2 = DtRow.Item("net")
                Else
                    TTot2 = 0
                End If

                If ChkNull(DtRow.Item("netSpo")) <> "" Then
                    TTotalSpo2 = DtRow.Item("netSpo")
                Else
                    TTotalSpo2 = 0
                End If

                ' The net sum goes into TTotal2 because it is also added to the grand total below.
                TTotal2 = TTot2 + TTotalSpo2
                TLength = TLength + 1
                If ChkNull(DtRow.Item("net")) <> "" Or ChkNull(DtRow.Item("netSpo")) <> "" Then
                    AxCryRep2.Formulas(TLength) = Inc_103(I) + " = '" + Format(TTotal2, "##,##0.00") + "'"
                Else
                    AxCryRep2.Formulas(TLength) = Inc_103(I) + " = ' '"
                End If
                ' An empty net adds 0, because both parts were reset above.
                TSumTotal = TSumTotal + TTotal2

                ' Check boxes and rate fields are written only when the taxpayer's own total sum
                ' is present. An empty tot leaves them unwritten even if totSpo has a value.
                If ChkNull(DtRow.Item("tot")) <> "" Then

                    ' True selects the second check box of the pair and also writes a rate. Any
                    ' other result selects the first box and writes no rate slot, so that path
                    ' uses one slot fewer.
                    ChkForeign = ChkNTB(DtRow.Item("f408_PayFlag"))
                    If ChkForeign = True Then
                        TLength = TLength + 1
                        AxCryRep2.Formulas(TLength) = Ckb_101(I) + "='0'"
                        TLength = TLength + 1
                        AxCryRep2.Formulas(TLength) = Ckb_102(I) + "='1'"
                        TLength = TLength + 1
                        ' A rate of 0 or an empty rate is written as blank. Otherwise the raw
                        ' column text is written, without number formatting.
                        If ChkNTO(DtRow.Item("f408_ExpRate")) <> 0 Then
                            AxCryRep2.Formulas(TLength) = Rate(I) + " = '" + ChkNull(DtRow.Item("f408_ExpRate")) + "'"
                        Else
                            AxCryRep2.Formulas(TLength) = Rate(I) + " = ' '"
                        End If
                        Console.WriteLine(ChkNull(DtRow.Item("f408_ExpRate")))
                    Else
                        TLength = TLength + 1
                        AxCryRep2.Formulas(TLength) = Ckb_101(I) + "='1'"
                        TLength = TLength + 1
                        AxCryRep2.Formulas(TLength) = Ckb_102(I) + "='0'"
                    End If

                    ' For code 843 the rate incomes are summed over all 843 rows by a separate
                    ' query, instead of taking the group's single value. The sums are written with
                    ' ToString, not with the ##,##0.00 format. A NULL sum becomes an empty string
                    ' inside the quotes.
                    If TIncCode = "843" Then
                        Dim Sql2 As String = "Select sum(f408_RateInc) as f408_RateInc, sum(f408_RateIncSpo) as f408_RateIncSpo From(PND408_DET) where f408_IncCode = '843'"
                        Dim dtF As DataTable = Db.GetDataTable(Sql2)
                        If dtF.Rows.Count > 0 Then
                            Dim f408_RateInc = dtF.Rows(0)("f408_RateInc").ToString
                            Dim f408_RateIncSpo = dtF.Rows(0)("f408_RateIncSpo").ToString
                            TLength = TLength + 1
                            AxCryRep2.Formulas(TLength) = TInc_101(I) + " = '" + f408_RateInc + "'"
                            TLength = TLength + 1
                            AxCryRep2.Formulas(TLength) = TInc_102(I) + " = '" + f408_RateIncSpo + "'"
                        End If

                    Else

                        ' For other codes the group's single f408_RateInc value is formatted with
                        ' thousands separators and two decimals.
                        TLength = TLength + 1
                        If ChkNull(DtRow.Item("f408_RateInc")) <> "" Then
                            AxCryRep2.Formulas(TLength) = TInc_101(I) + " = '" + Format(DtRow.Item("f408_RateInc"), "##,##0.00") + "'"
                        Else
                            AxCryRep2.Formulas(TLength) = TInc_101(I) + " = ' '"
                        End If

                        TLength = TLength + 1
                        If ChkNull(DtRow.Item("f408_RateIncSpo")) <> "" Then
                            AxCryRep2.Formulas(TLength) = TInc_102(I) + " = '" + Format(DtRow.Item("f408_RateIncSpo"), "##,##0.00") + "'"
                        Else
                            AxCryRep2.Formulas(TLength) = TInc_102(I) + " = ' '"
                        End If
                    End If

                End If
            End If

            I = I + 1
        Next

        ' An aggregate query without GROUP BY returns exactly one row even when no 846 row exists.
        ' In that case tot is NULL and the blank branch runs.
        Sql = "Select sum(f408_BfInc)as tot, f408_IncCode,f408_Nid,f408_PayFlag,f408_PayRate,f408_RateInc,f408_RateIncSpo " _
              & " From PND408_DET" _
              & " where f408_IncCode = '846' "
        dtH = Db.GetDataTable(Sql)
        If dtH.Rows.Count > 0 Then
            TTot = 0
            If ChkNull(dtH.Rows(0).Item("tot")) <> "" Then
                TTot = dtH.Rows(0).Item("tot")
            Else
                TTot = 0
            End If
            TTotal = TTot
            TLength = TLength + 1

            If ChkNull(dtH.Rows(0).Item("tot")) <> "" Then
                ' Item(0) is the first selected column, which is the same tot sum.
                AxCryRep2.Formulas(TLength) = "f408_201 = '" + Format(dtH.Rows(0).Item(0), "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_201 = ' '"
            End If
            ' An empty 846 sum adds 0 to the grand total.
            TSumTotal = TSumTotal + TTotal
        End If

        ' Code 841 uses f408_BfInc for its total, as 846 does, but it also carries expense and net
        ' pairs into f408_302 and f408_303.
        Sql = "Select sum(f408_BfInc) as tot, sum(f408_Exp) as exp ,sum(f408_ExpSpo) as expSpo, sum(f408_Net) as net ,sum(f408_NetSpo) as netSpo, " _
              & " f408_IncCode,f408_Nid,f408_PayFlag,f408_PayRate,f408_RateInc,f408_RateIncSpo " _
              & " From PND408_DET" _
              & " where f408_IncCode = '841' "
        dtH = Db.GetDataTable(Sql)
        If dtH.Rows.Count > 0 Then
            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(dtH.Rows(0).Item("tot")) <> "" Then
                TTot2 = dtH.Rows(0).Item("tot")
            Else
                TTot2 = 0
            End If

            ' f408_301 has no spouse part. Only the f408_BfInc sum is shown.
            TTotal = TTot2
            TLength = TLength + 1
            If ChkNull(dtH.Rows(0).Item("tot")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_301 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_301 = ' '"
            End If


            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(dtH.Rows(0).Item("exp")) <> "" Then
                TTot2 = dtH.Rows(0).Item("exp")
            Else
                TTot2 = 0
            End If

            If ChkNull(dtH.Rows(0).Item("expSpo")) <> "" Then
                TTotalSpo2 = dtH.Rows(0).Item("expSpo")
            Else
                TTotalSpo2 = 0
            End If

            TTotal = TTot2 + TTotalSpo2
            TLength = TLength + 1
            If ChkNull(dtH.Rows(0).Item("exp")) <> "" Or ChkNull(dtH.Rows(0).Item("expSpo")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_302 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_302 = ' '"
            End If


            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(dtH.Rows(0).Item("net")) <> "" Then
                TTot2 = dtH.Rows(0).Item("net")
            Else
                TTot2 = 0
            End If

            If ChkNull(dtH.Rows(0).Item("netSpo")) <> "" Then
                TTotalSpo2 = dtH.Rows(0).Item("netSpo")
            Else
                TTotalSpo2 = 0
            End If

            TTotal = TTot2 + TTotalSpo2
            TLength = TLength + 1
            If ChkNull(dtH.Rows(0).Item("net")) <> "" Or ChkNull(dtH.Rows(0).Item("netSpo")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_303 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_303 = ' '"
            End If
            ' Only the 841 net pair is added to the grand total. Its total and expense are not.
            TSumTotal = TSumTotal + TTotal
        End If

        ' The LIKE condition is appended when the query runs, so the console line shows the query
        ' without it.
        Sql = "Select sum(f408_BfInc) as tot, sum(f408_Exp) as exp ,sum(f408_ExpSpo) as expSpo, sum(f408_Net) as net ,sum(f408_NetSpo) as netSpo, " _
              & " f408_IncCode,f408_Nid,f408_PayFlag,f408_PayRate,f408_RateInc,f408_RateIncSpo,f408_ExpRate " _
              & " From PND408_DET" _
              & " where f408_IncCode "
        Console.WriteLine(Sql)
        ' There is no GROUP BY, so all codes that start with 842 and have at least one more
        ' character are summed together into one row. The loop below therefore runs exactly once.
        dtH = Db.GetDataTable(Sql + " like '842_%'")

        For Each DtRow As DataRow In dtH.Rows
            ' The last character of one matching row's code is shown as f408_year. For example,
            ' code 8423 gives '3'. When no row matches, the code column is NULL and a blank is
            ' written.
            ChkNumber = ChkNull(Microsoft.VisualBasic.Right(ChkNull(DtRow.Item("f408_IncCode")), 1))
            TLength = TLength + 1
            If ChkNumber <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_year = '" + ChkNumber + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_year = ' '"
            End If

            TLength = TLength + 1
            ' Rows(0) is the same row as DtRow, since the query returns one row. The ##0 format
            ' shows the rate with no decimal places.
            If ChkNTO(DtRow.Item("f408_ExpRate")) <> 0 Then
                AxCryRep2.Formulas(TLength) = "f408_ckb_r5 = '" + Format(dtH.Rows(0).Item("f408_ExpRate"), "##0") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_ckb_r5 = ' '"
            End If

            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(DtRow.Item("tot")) <> "" Then
                TTot2 = DtRow.Item("tot")
            Else
                TTot2 = 0
            End If

            ' f408_304 shows only the f408_BfInc sum, with no spouse part.
            TTotal = TTot2
            TLength = TLength + 1
            If ChkNull(DtRow.Item("tot")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_304 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_304 = ' '"
            End If


            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(DtRow.Item("exp")) <> "" Then
                TTot2 = DtRow.Item("exp")
            Else
                TTot2 = 0
            End If

            If ChkNull(DtRow.Item("expSpo")) <> "" Then
                TTotalSpo2 = DtRow.Item("expSpo")
            Else
                TTotalSpo2 = 0
            End If

            TTotal = TTot2 + TTotalSpo2
            TLength = TLength + 1
            If ChkNull(DtRow.Item("exp")) <> "" Or ChkNull(DtRow.Item("expSpo")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_305 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_305 = ' '"
            End If


            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(DtRow.Item("net")) <> "" Then
                TTot2 = DtRow.Item("net")
            Else
                TTot2 = 0
            End If

            If ChkNull(DtRow.Item("netSpo")) <> "" Then
                TTotalSpo2 = DtRow.Item("netSpo")
            Else
                TTotalSpo2 = 0
            End If

            TTotal = TTot2 + TTotalSpo2
            TLength = TLength + 1
            If ChkNull(DtRow.Item("net")) <> "" Or ChkNull(DtRow.Item("netSpo")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_306 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_306 = ' '"
            End If
            ' Only the net of the 842-suffixed codes enters the grand total.
            TSumTotal = TSumTotal + TTotal


            ' The 109/110 pair follows the same rule as the grouped rows: it is written only when
            ' tot is present, and the ChkNTB result picks which box gets '1'.
            If ChkNull(DtRow.Item("tot")) <> "" Then

                ChkForeign = ChkNTB(DtRow.Item("f408_PayFlag"))
                If ChkForeign = True Then
                    TLength = TLength + 1
                    AxCryRep2.Formulas(TLength) = "f408_ckb_109 ='0'"
                    TLength = TLength + 1
                    AxCryRep2.Formulas(TLength) = "f408_ckb_110 ='1'"
                Else
                    TLength = TLength + 1
                    AxCryRep2.Formulas(TLength) = "f408_ckb_109 ='1'"
                    TLength = TLength + 1
                    AxCryRep2.Formulas(TLength) = "f408_ckb_110 ='0'"
                End If

            End If

        Next

        ' Sums the f408R_ columns over all LTFRMF rows. Being an aggregate without GROUP BY, it
        ' yields one row, and empty sums come back as NULL. Only the inc, ExpWth, Exc and tot
        ' pairs are written below.
        Sql = " Select sum(f408R_Inc)as inc, sum(f408R_IncSpo)as incSpo, " _
              & " sum(f408R_ExpWth)as ExpWth, sum(f408R_ExpWthSpo)as ExpWthSpo, " _
              & " sum(f408R_Diff) as Diff, sum(f408R_DiffSpo)as DiffSpo, " _
              & " sum(f408R_Exc)as Exc, sum(f408R_ExcSpo)as ExcSpo, " _
              & " sum(f408R_NoExc)as NoExc ,sum(f408R_NoExcSpo) as NoExcSpo, " _
              & " sum(f408R_Tot)as tot ,sum(f408R_TotSpo) as totSpo " _
              & " From LTFRMF "
        dtH = Db.GetDataTable(Sql)
        If dtH.Rows.Count > 0 Then
            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(dtH.Rows(0).Item("inc")) <> "" Then
                TTot2 = dtH.Rows(0).Item("inc")
            Else
                TTot2 = 0
            End If
            If ChkNull(dtH.Rows(0).Item("incSpo")) <> "" Then
                TTotalSpo2 = dtH.Rows(0).Item("incSpo")
            Else
                TTotalSpo2 = 0
            End If
            ' Income and ExpWth are always written, as an amount or a blank, so they always use
            ' two slots.
            TTotal = TTot2 + TTotalSpo2
            TLength = TLength + 1
            If ChkNull(dtH.Rows(0).Item("inc")) <> "" Or ChkNull(dtH.Rows(0).Item("incSpo")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_401 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_401 = ' '"
            End If


            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(dtH.Rows(0).Item("ExpWth")) <> "" Then
                TTot2 = dtH.Rows(0).Item("ExpWth")
            Else
                TTot2 = 0
            End If
            If ChkNull(dtH.Rows(0).Item("ExpWthSpo")) <> "" Then
                TTotalSpo2 = dtH.Rows(0).Item("ExpWthSpo")
            Else
                TTotalSpo2 = 0
            End If
            TTotal = TTot2 + TTotalSpo2
            TLength = TLength + 1
            If ChkNull(dtH.Rows(0).Item("ExpWth")) <> "" Or ChkNull(dtH.Rows(0).Item("ExpWthSpo")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_402 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_402 = ' '"
            End If


            ' The Exc block, with its check box set to '0' and the f408_403 amount, is written
            ' only when at least one Exc sum is present. When both are empty, neither slot is
            ' used. The inner test repeats this condition, so the amount branch is the one that
            ' runs.
            If ChkNull(dtH.Rows(0).Item("Exc")) <> "" Or ChkNull(dtH.Rows(0).Item("ExcSpo")) <> "" Then
                TLength = TLength + 1
                AxCryRep2.Formulas(TLength) = "f408_ckb_111 ='0'"
                TTot2 = 0
                TTotalSpo2 = 0
                If ChkNull(dtH.Rows(0).Item("Exc")) <> "" Then
                    TTot2 = dtH.Rows(0).Item("Exc")
                Else
                    TTot2 = 0
                End If
                If ChkNull(dtH.Rows(0).Item("ExcSpo")) <> "" Then
                    TTotalSpo2 = dtH.Rows(0).Item("ExcSpo")
                Else
                    TTotalSpo2 = 0
                End If
                TTotal = TTot2 + TTotalSpo2
                TLength = TLength + 1
                If ChkNull(dtH.Rows(0).Item("Exc")) <> "" Or ChkNull(dtH.Rows(0).Item("ExcSpo")) <> "" Then
                    AxCryRep2.Formulas(TLength) = "f408_403 = '" + Format(TTotal, "##,##0.00") + "'"
                Else
                    AxCryRep2.Formulas(TLength) = "f408_403 = ' '"
                End If
            End If

            ' The tot block works like the Exc block. Its amount is also the only part of LTFRMF
            ' added to the grand total.
            If ChkNull(dtH.Rows(0).Item("tot")) <> "" Or ChkNull(dtH.Rows(0).Item("totSpo")) <> "" Then
                TLength = TLength + 1
                AxCryRep2.Formulas(TLength) = "f408_ckb_112 ='0'"
                TTot2 = 0
                TTotalSpo2 = 0
                If ChkNull(dtH.Rows(0).Item("tot")) <> "" Then
                    TTot2 = dtH.Rows(0).Item("tot")
                Else
                    TTot2 = 0
                End If
                If ChkNull(dtH.Rows(0).Item("totSpo")) <> "" Then
                    TTotalSpo2 = dtH.Rows(0).Item("totSpo")
                Else
                    TTotalSpo2 = 0
                End If
                TTotal = TTot2 + TTotalSpo2
                TLength = TLength + 1
                If ChkNull(dtH.Rows(0).Item("tot")) <> "" Or ChkNull(dtH.Rows(0).Item("totSpo")) <> "" Then
                    AxCryRep2.Formulas(TLength) = "f408_404 = '" + Format(TTotal, "##,##0.00") + "'"
                Else
                    AxCryRep2.Formulas(TLength) = "f408_404 = ' '"
                End If
                TSumTotal = TSumTotal + TTotal
            End If
        End If

        ' Repeats the previous block on the f408L_ columns of LTFRMF. It writes the 5xx fields and
        ' the 113/114 check boxes instead.
        Sql = " Select sum(f408L_Inc)as inc, sum(f408L_IncSpo)as incSpo, " _
              & " sum(f408L_ExpWth)as ExpWth, sum(f408L_ExpWthSpo)as ExpWthSpo, " _
              & " sum(f408L_Diff) as Diff, sum(f408L_DiffSpo)as DiffSpo, " _
              & " sum(f408L_Exc)as Exc, sum(f408L_ExcSpo)as ExcSpo, " _
              & " sum(f408L_NoExc)as NoExc ,sum(f408L_NoExcSpo) as NoExcSpo, " _
              & " sum(f408L_Tot)as tot ,sum(f408L_TotSpo) as totSpo " _
              & " From LTFRMF"
        dtH = Db.GetDataTable(Sql)
        If dtH.Rows.Count > 0 Then
            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(dtH.Rows(0).Item("inc")) <> "" Then
                TTot2 = dtH.Rows(0).Item("inc")
            Else
                TTot2 = 0
            End If
            If ChkNull(dtH.Rows(0).Item("incSpo")) <> "" Then
                TTotalSpo2 = dtH.Rows(0).Item("incSpo")
            Else
                TTotalSpo2 = 0
            End If
            TTotal = TTot2 + TTotalSpo2
            TLength = TLength + 1
            If ChkNull(dtH.Rows(0).Item("inc")) <> "" Or ChkNull(dtH.Rows(0).Item("incSpo")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_501 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_501 = ' '"
            End If


            TTot2 = 0
            TTotalSpo2 = 0
            If ChkNull(dtH.Rows(0).Item("ExpWth")) <> "" Then
                TTot2 = dtH.Rows(0).Item("ExpWth")
            Else
                TTot2 = 0
            End If
            If ChkNull(dtH.Rows(0).Item("ExpWthSpo")) <> "" Then
                TTotalSpo2 = dtH.Rows(0).Item("ExpWthSpo")
            Else
                TTotalSpo2 = 0
            End If
            TTotal = TTot2 + TTotalSpo2
            TLength = TLength + 1
            If ChkNull(dtH.Rows(0).Item("ExpWth")) <> "" Or ChkNull(dtH.Rows(0).Item("ExpWthSpo")) <> "" Then
                AxCryRep2.Formulas(TLength) = "f408_502 = '" + Format(TTotal, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(TLength) = "f408_502 = ' '"
            End If


            If ChkNull(dtH.Rows(0).Item("Exc")) <> "" Or ChkNull(dtH.Rows(0).Item("ExcSpo")) <> "" Then
                TLength = TLength + 1
                AxCryRep2.Formulas(TLength) = "f408_ckb_113 ='0'"
                TTot2 = 0
                TTotalSpo2 = 0
                If ChkNull(dtH.Rows(0).Item("Exc")) <> "" Then
                    TTot2 = dtH.Rows(0).Item("Exc")
                Else
                    TTot2 = 0
                End If
                If ChkNull(dtH.Rows(0).Item("ExcSpo")) <> "" Then
                    TTotalSpo2 = dtH.Rows(0).Item("ExcSpo")
                Else
                    TTotalSpo2 = 0
                End If
                TTotal = TTot2 + TTotalSpo2
                TLength = TLength + 1
                If ChkNull(dtH.Rows(0).Item("Exc")) <> "" Or ChkNull(dtH.Rows(0).Item("ExcSpo")) <> "" Then
                    AxCryRep2.Formulas(TLength) = "f408_503 = '" + Format(TTotal, "##,##0.00") + "'"
                Else
                    AxCryRep2.Formulas(TLength) = "f408_503 = ' '"
                End If
            End If

            If ChkNull(dtH.Rows(0).Item("tot")) <> "" Or ChkNull(dtH.Rows(0).Item("totSpo")) <> "" Then
                TLength = TLength + 1
                AxCryRep2.Formulas(TLength) = "f408_ckb_114 ='0'"
                TTot2 = 0
                TTotalSpo2 = 0
                If ChkNull(dtH.Rows(0).Item("tot")) <> "" Then
                    TTot2 = dtH.Rows(0).Item("tot")
                Else
                    TTot2 = 0
                End If
                If ChkNull(dtH.Rows(0).Item("totSpo")) <> "" Then
                    TTotalSpo2 = dtH.Rows(0).Item("totSpo")
                Else
                    TTotalSpo2 = 0
                End If
                ' TTotal2 holds this sum because it is added to the grand total, matching the
                ' earlier net sections.
                TTotal2 = TTot2 + TTotalSpo2
                TLength = TLength + 1
                If ChkNull(dtH.Rows(0).Item("tot")) <> "" Or ChkNull(dtH.Rows(0).Item("totSpo")) <> "" Then
                    AxCryRep2.Formulas(TLength) = "f408_504 = '" + Format(TTotal2, "##,##0.00") + "'"
                Else
                    AxCryRep2.Formulas(TLength) = "f408_504 = ' '"
                End If
                TSumTotal = TSumTotal + TTotal2
            End If

        End If

        ' The two IncomeC42 totals from the first row are added through ChkNTO. No formula is
        ' written for them on their own.
        dtH = Db.GetDataTable("Select * from IncomeC42")
        If dtH.Rows.Count > 0 Then
            TSumTotal = TSumTotal + ChkNTO(dtH.Rows(0).Item("InclTolIncSum"))
            TSumTotal = TSumTotal + ChkNTO(dtH.Rows(0).Item("InclTolSpoSum"))
        End If
        ' A grand total of exactly 0 writes no f408_505 slot at all, instead of a blank. For
        ' example, grouped nets of 10,000 and 5,000 plus an 841 net of 2,000 write '17,000.00'.
        If TSumTotal <> 0 Then
            TLength = TLength + 1
            AxCryRep2.Formulas(TLength) = "f408_505 = '" + Format(TSumTotal, "##,##0.00") + "'"
        End If

        ' TLength is a local variable and is not passed on, so Frm408_2 cannot continue this slot
        ' numbering from where it stopped.
        Frm408_2()

    End Sub

End Class
