' Fills the report control's numbered formula slots with figures read from the PND405_DET table,
' so the report can print them. Frm405 reads three groups of rows: income code '511', up to two
' grouped rows of other income codes (all but '511' and '540'), and code '540'. For each group it
' adds the base and "Spo" columns for tot, exp and net and writes each sum as a quoted, formatted
' string. It then sets checkbox flags and a grand net total. The shared counter iPage hands out
' one slot number per formula, so the order of the steps decides which slot each value lands in.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports Material.DB
Imports Fenvevo.Net.PrintReport

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    Private Sub Frm405()

        ' The helper gets Flag.DBPath before any query runs, and all the queries below go through
        ' this one instance.
        Dim db As New SQLiteDatabase("Config.ini")
        db.SQLiteDatabase(Flag.DBPath)

        Dim dta As New DataTable
        Dim Str_Sql As String
        Dim Ckb1 As String()
        Dim Ckb2 As String()
        Dim lblKb1 As String()
        Dim lblKb2 As String()
        Dim lblKb3 As String()
        Dim lblKk1 As String()
        ' Adds up only the net figures (net + netSpo) of each group for the grand total in
        ' f405_113. It stays 0 when a group has no data.
        Dim tot_Net As Decimal = 0.0
        Dim Page As Integer = 0

        Dim Ttl, tot, totSpo As Decimal
        Dim chkFlag As Boolean

        ' Every assignment first increments iPage, so this method's formulas fill slots 301, 302,
        ' … with no gaps.
        Dim iPage As Integer = 300

        dta = db.GetDataTable("Select * From PND405_DET")
        If dta.Rows.Count > 0 Then
            ' Takes the ID from the first row only: f405_Nid if it is set, otherwise f405_NidSpo,
            ' otherwise a blank. All three cases write the field name f405_Nid. Nothing is written
            ' if the table is empty.
            If Util.ChkNull(dta.Rows(0)("f405_Nid")) <> "" Then
                iPage += 1
                AxCryRep2.Formulas(iPage) = ("f405_Nid = '" + (Util.ChkNull(dta.Rows(0)("f405_Nid")) + "'"))
            ElseIf Util.ChkNull(dta.Rows(0)("f405_NidSpo")) <> "" Then
                iPage += 1
                AxCryRep2.Formulas(iPage) = ("f405_Nid = '" + (Util.ChkNull(dta.Rows(0)("f405_NidSpo")) + "'"))
            Else
                iPage += 1
                AxCryRep2.Formulas(iPage) = "f405_Nid = ' '"
            End If
        End If


        ' There is no GROUP BY, so SQLite returns exactly one row even when no '511' rows exist;
        ' the sums are then NULL. The bare f405_PayFlag column comes from one of the matched rows.
        Str_Sql = "Select sum(f405_Tot) as tot, sum(f405_TotSpo) as totSpo, sum(f405_Exp) as exp ,sum(f405_ExpSpo) as expSpo, sum(f405_Net) as net ,sum(f405_NetSpo) as netSpo, " & _
                    " f405_Nid,f405_PayFlag,f405_PayRate From PND405_DET where f405_IncCode = '511'"
        dta = db.GetDataTable(Str_Sql)


        If dta.Rows.Count > 0 Then

            tot = 0.0
            totSpo = 0.0
            ' If a sum is empty it stays 0. Example: tot 1000.50 and totSpo 200 give Ttl 1200.50,
            ' written as f405_101 = '1,200.50'.
            If Util.ChkNull(dta.Rows(0)("tot")) <> "" Then tot = dta.Rows(0)("tot")
            If Util.ChkNull(dta.Rows(0)("totSpo")) <> "" Then totSpo = dta.Rows(0)("totSpo")
            Ttl = tot + totSpo

            ' ถ้าไม่เป็นค่าว่าง
            iPage += 1
            ' If both sums are empty, the field is a blank rather than "0.00".
            If Util.ChkNull(dta.Rows(0)("tot")) <> "" Or Util.ChkNull(dta.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(iPage) = "f405_101 = '" + Format(Ttl, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(iPage) = "f405_101 = ' '"
            End If

            ' The two checkboxes are always set as a mutually exclusive pair: when ChkNTB is True,
            ' ckb_01 is '0' and ckb_02 is '1', and the reverse otherwise. They are skipped
            ' entirely when there is no '511' amount.
            If Util.ChkNull(dta.Rows(0)("tot")) <> "" Or Util.ChkNull(dta.Rows(0)("totSpo")) <> "" Then
                chkFlag = ChkNTB(dta.Rows(0)("f405_PayFlag"))
                If chkFlag = True Then
                    iPage += 1
                    AxCryRep2.Formulas(iPage) = "f405_ckb_01 ='0'"

                    iPage += 1
                    AxCryRep2.Formulas(iPage) = "f405_ckb_02 ='1'"
                Else

                    iPage += 1
                    AxCryRep2.Formulas(iPage) = "f405_ckb_01 ='1'"

                    iPage += 1
                    AxCryRep2.Formulas(iPage) = "f405_ckb_02 ='0'"
                End If
            End If

            ' Both parts are reset before each pair of columns, so an empty column never carries
            ' over the value of the previous pair.
            tot = 0.0
            totSpo = 0.0

            If Util.ChkNull(dta.Rows(0)("exp")) <> "" Then tot = dta.Rows(0)("exp")
            If Util.ChkNull(dta.Rows(0)("expSpo")) <> "" Then totSpo = dta.Rows(0)("expSpo")
            Ttl = tot + totSpo

            iPage += 1
            If Util.ChkNull(dta.Rows(0)("exp")) <> "" Or Util.ChkNull(dta.Rows(0)("expSpo")) <> "" Then
                AxCryRep2.Formulas(iPage) = "f405_102 = '" + Format(Ttl, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(iPage) = "f405_102 = ' '"
            End If


            tot = 0.0
            totSpo = 0.0
            If Util.ChkNull(dta.Rows(0)("net")) <> "" Then tot = dta.Rows(0)("net")
            If Util.ChkNull(dta.Rows(0)("netSpo")) <> "" Then totSpo = dta.Rows(0)("netSpo")
            Ttl = tot + totSpo

            iPage += 1
            If Util.ChkNull(dta.Rows(0)("net")) <> "" Or Util.ChkNull(dta.Rows(0)("netSpo")) <> "" Then
                AxCryRep2.Formulas(iPage) = "f405_103 = '" + Format(Ttl, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(iPage) = "f405_103 = ' '"
            End If

            ' At this point Ttl holds the net sum, because the net pair is computed last.
            tot_Net = tot_Net + (Ttl)
        End If

        ' Grouping gives one row per distinct mix of pay flag, pay rate, expense rate and income
        ' code. Only the first two rows reach the report.
        Str_Sql = "Select sum(f405_Tot) as tot, sum(f405_TotSpo) as totSpo, sum(f405_Exp) as exp ,sum(f405_ExpSpo) as expSpo, " & _
                    "sum(f405_Net) as net ,sum(f405_NetSpo) as netSpo, " & _
                    " f405_PayFlag,f405_PayRate,f405_IncCode,f405_ExpRate" & _
                    " From PND405_DET" & _
                    " where f405_IncCode not in ( '511' , '540' ) " & _
                    " group by  f405_PayFlag,f405_PayRate,f405_ExpRate , f405_IncCode "
        dta = db.GetDataTable(Str_Sql)

        ' Index 0 holds the field names for the first grouped row and index 1 for the second. Page
        ' chooses the column, which is why the loop stops at Page = 2.
        Ckb1 = New String() {"f405_ckb_03", "f405_ckb_05"}
        Ckb2 = New String() {"f405_ckb_04", "f405_ckb_06"}
        lblKb1 = New String() {"f405_104", "f405_107"}
        lblKb2 = New String() {"f405_105", "f405_108"}
        lblKb3 = New String() {"f405_106", "f405_109"}
        lblKk1 = New String() {"f405_Other_01", "f405_Other_02"}
        Dim Rate As String() = New String() {"f405_r01", "f405_r02"}

        Page = 0
        For Each rs As DataRow In dta.Rows
            ' Rows after the second still loop but write nothing. Page only advances inside this
            ' branch.
            If Page < 2 Then
                If Util.ChkNull(rs("tot")) <> "" Or Util.ChkNull(rs("totSpo")) <> "" Then
                    chkFlag = ChkNTB(rs("f405_PayFlag"))

                    ' A rate slot is used only on the True branch, so slot numbers after this
                    ' point shift by one depending on ChkNTB. The rate is formatted with "#0"; for
                    ' example, 40 prints as "40".
                    If chkFlag = True Then
                        iPage += 1
                        AxCryRep2.Formulas(iPage) = Ckb1(Page) + "='0'"

                        iPage += 1
                        AxCryRep2.Formulas(iPage) = Ckb2(Page) + "='1'"

                        iPage += 1
                        If Util.ChkNull(rs("f405_ExpRate")) <> "" Then
                            AxCryRep2.Formulas(iPage) = Rate(Page) & " = '" & Format(rs("f405_ExpRate"), "#0") & "'"
                        Else
                            AxCryRep2.Formulas(iPage) = Rate(Page) & " = ' '"
                        End If
                    Else

                        iPage += 1
                        AxCryRep2.Formulas(iPage) = Ckb1(Page) + "='1'"

                        iPage += 1
                        AxCryRep2.Formulas(iPage) = Ckb2(Page) + "='0'"
                    End If


                End If

                ' Same sum-and-blank pattern as the '511' block, but the field names are taken
                ' from the arrays at position Page.
                tot = 0.0
                totSpo = 0.0
                If Util.ChkNull(rs("tot")) <> "" Then tot = rs("tot")
                If Util.ChkNull(rs("totSpo")) <> "" Then totSpo = rs("totSpo")
                Ttl = tot + totSpo

                iPage += 1
                If Util.ChkNull(rs("tot")) <> "" Or Util.ChkNull(rs("totSpo")) <> "" Then
                    AxCryRep2.Formulas(iPage) = lblKb1(Page) & " = '" & Format(Ttl, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(iPage) = lblKb1(Page) & " = ' '"
                End If

                tot = 0.0
                totSpo = 0.0

                If Util.ChkNull(rs("exp")) <> "" Then tot = rs("exp")
                If Util.ChkNull(rs("expSpo")) <> "" Then totSpo = rs("expSpo")
                Ttl = tot + totSpo

                iPage += 1
                If Util.ChkNull(rs("exp")) <> "" Or Util.ChkNull(rs("expSpo")) <> "" Then
                    AxCryRep2.Formulas(iPage) = lblKb2(Page) & " = '" & Format(Ttl, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(iPage) = lblKb2(Page) & " = ' '"
                End If


                tot = 0.0
                totSpo = 0.0
                If Util.ChkNull(rs("net")) <> "" Then tot = rs("net")
                If Util.ChkNull(rs("netSpo")) <> "" Then totSpo = rs("netSpo")
                Ttl = tot + totSpo

                iPage += 1
                If Util.ChkNull(rs("net")) <> "" Or Util.ChkNull(rs("netSpo")) <> "" Then
                    AxCryRep2.Formulas(iPage) = lblKb3(Page) & " = '" & Format(Ttl, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(iPage) = lblKb3(Page) & " = ' '"
                End If

                ' Ttl is again the net sum here, so each of the two rows adds its own net amount
                ' to the grand total.
                tot_Net = tot_Net + (Ttl)

                ' Writes the lookup query to the console with the raw code. The real lookup on the
                ' next line doubles any single quotes in it.
                Console.WriteLine("Select desc From exprate Where code = '" + Util.ChkNull(rs("f405_IncCode")) + "'")


                'ดึงประกาศรายจ่าย
                Dim dtr As DataTable = db.GetDataTable("Select desc From exprate Where code = '" + Replace(Util.ChkNull(rs("f405_IncCode")), "'", "''") + "'")
                ' Each matching description row uses a new slot under the same field name. If
                ' there is no match, nothing is written for this row.
                For Each rst As DataRow In dtr.Rows

                    iPage += 1
                    If Util.ChkNull(rst("desc")) <> "" Then
                        AxCryRep2.Formulas(iPage) = lblKk1(Page) & " = '" & rst("desc") & "'"
                    Else
                        AxCryRep2.Formulas(iPage) = lblKk1(Page) + " = ' '"
                    End If
                Next rst

                ' Counts only the rows that were written. The same value picks the next set of
                ' field names.
                Page += 1
            End If
        Next rs

        ' This has the same one-row aggregate shape as the '511' query, but without bare columns,
        ' since no checkboxes are set for code '540'.
        Str_Sql = "Select sum(f405_Tot) as tot, sum(f405_TotSpo) as totSpo, sum(f405_Exp) as exp ,sum(f405_ExpSpo) as expSpo, sum(f405_Net) as net ,sum(f405_NetSpo) as netSpo " & _
                    " From PND405_DET where f405_IncCode = '540'"
        dta = db.GetDataTable(Str_Sql)


        If dta.Rows.Count > 0 Then

            tot = 0.0
            totSpo = 0.0
            If Util.ChkNull(dta.Rows(0)("tot")) <> "" Then tot = dta.Rows(0)("tot")
            If Util.ChkNull(dta.Rows(0)("totSpo")) <> "" Then totSpo = dta.Rows(0)("totSpo")
            Ttl = tot + totSpo

            ' ถ้าไม่เป็นค่าว่าง
            iPage += 1
            ' The '540' results go to fixed fields f405_110 through f405_112, after all the
            ' grouped-row slots.
            If Util.ChkNull(dta.Rows(0)("tot")) <> "" Or Util.ChkNull(dta.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(iPage) = "f405_110 = '" + Format(Ttl, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(iPage) = "f405_110 = ' '"
            End If

            tot = 0.0
            totSpo = 0.0

            If Util.ChkNull(dta.Rows(0)("exp")) <> "" Then tot = dta.Rows(0)("exp")
            If Util.ChkNull(dta.Rows(0)("expSpo")) <> "" Then totSpo = dta.Rows(0)("expSpo")
            Ttl = tot + totSpo

            iPage += 1
            If Util.ChkNull(dta.Rows(0)("exp")) <> "" Or Util.ChkNull(dta.Rows(0)("expSpo")) <> "" Then
                AxCryRep2.Formulas(iPage) = "f405_111 = '" + Format(Ttl, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(iPage) = "f405_111 = ' '"
            End If


            tot = 0.0
            totSpo = 0.0
            If Util.ChkNull(dta.Rows(0)("net")) <> "" Then tot = dta.Rows(0)("net")
            If Util.ChkNull(dta.Rows(0)("netSpo")) <> "" Then totSpo = dta.Rows(0)("netSpo")
            Ttl = tot + totSpo

            iPage += 1
            If Util.ChkNull(dta.Rows(0)("net")) <> "" Or Util.ChkNull(dta.Rows(0)("netSpo")) <> "" Then
                AxCryRep2.Formulas(iPage) = "f405_112 = '" + Format(Ttl, "##,##0.00") + "'"
            Else
                AxCryRep2.Formulas(iPage) = "f405_112 = ' '"
            End If
            ' This adds the third and last net figure to the grand total.
            tot_Net = tot_Net + Ttl
        End If

        ' The slot is reserved before the check, so f405_113 always takes the final slot whether
        ' or not there is data.
        iPage += 1
        dta = db.GetDataTable("Select * From PND405_DET")
        ' The table is read again only to see whether any detail rows exist. If it is empty, the
        ' total prints as a blank instead of "0.00".
        If dta.Rows.Count > 0 Then
            AxCryRep2.Formulas(iPage) = ("f405_113 = '" + (Format(tot_Net, "##,##0.00") + "'"))
        Else
            AxCryRep2.Formulas(iPage) = "f405_113 = ' '"
        End If

    End Sub

End Class
