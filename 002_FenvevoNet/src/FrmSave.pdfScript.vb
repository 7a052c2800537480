' Fills a run of numbered report formula slots for the PND 403 form. Frm403 queries the SQLite
' tables PND403_DET, PND403_Mas, exprate, IncomeObj and IncomeTrueA, and turns each result into a
' formula string of the form name = 'value'. The shared counter i picks the slot, so the slot a
' field lands in depends on which earlier sections wrote anything. Amounts are usually the
' taxpayer column plus the matching Spo column, formatted with "##,##0.00". A field is written as
' ' ' when both source values are null.
Imports Material.DB

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

#Region "PND 403"
    '////// เครื่องหมายกาฯ 
    Private Sub Frm403()

        ' At first this query only supplies row 0 for the ID field. The variable is then reused
        ' for each later query.
        Dim SqlIncExp As String = " Select * From PND403_DET"
        Dim SqlOf403Exp As String
        Dim db As New SQLiteDatabase("Config.ini")
        db.SQLiteDatabase(Flag.DBPath)
        Dim DbDet403, dbExpRat As New DataTable
        Dim ArrFormulas, ArrDesField As String()
        ' Each array has three slots (0 to 2). k picks the pair of formula names used for each
        ' grouped row of the 3003 loop.
        ReDim ArrFormulas(2)
        ReDim ArrDesField(2)
        ArrFormulas(0) = "f403_101" : ArrFormulas(1) = "f403_102" : ArrFormulas(2) = "f403_103"
        ArrDesField(0) = "f403_Des_101" : ArrDesField(1) = "f403_Des_102" : ArrDesField(2) = "f403_Des_103"


        Dim Tot, Tot1, Tot2 As Decimal
        Tot = 0
        ' i is increased before each assignment, so the first formula goes to slot 151. With every
        ' section present and one exprate row, the slots run 151 (Nid), 152 (description), 153
        ' (f403_101), 154 (f403_105), 155 (f403_106), 156–159 (flags), 160 (f403_107), 161
        ' (f403_108) and 162–165 (xPay fields).
        Dim i As Integer = 150

        dbExpRat = db.GetDataTable(SqlIncExp)
        If dbExpRat.Rows.Count > 0 Then
            ' Uses f403_Nid from the first row. If that is blank it falls back to f403_NidSpo. If
            ' both are blank it writes a space, so slot 151 is always used whenever PND403_DET has
            ' any row.
            If Util.ChkNull(dbExpRat.Rows(0).Item("f403_Nid")) <> "" Then

                i += 1
                AxCryRep2.Formulas(i) = "f403_Nid = '" + Util.ChkNull(dbExpRat.Rows(0).Item("f403_Nid")) + "'"
            ElseIf Util.ChkNull(dbExpRat.Rows(0).Item("f403_NidSpo")) <> "" Then

                i += 1
                AxCryRep2.Formulas(i) = "f403_Nid = '" + Util.ChkNull(dbExpRat.Rows(0).Item("f403_NidSpo")) + "'"

            Else
                i += 1
                AxCryRep2.Formulas(i) = "f403_Nid = ' '"


            End If
        End If

        ' Because the query groups on the one filtered code, it returns at most one row. When no
        ' 3003 rows exist it returns none, so this loop writes nothing and uses no slots.
        SqlIncExp = "Select sum(f403_Tot) as tot,sum(f403_TotSpo) as totalSpo ,f403_IncCode From PND403_DET where f403_IncCode = '3003' group by f403_IncCode "
        Dim k As Integer = 0
        Dim TotIn As Decimal
        DbDet403 = db.GetDataTable(SqlIncExp)
        For Each row As DataRow In DbDet403.Rows
            Tot1 = 0
            Tot2 = 0
            ' Each matching exprate row takes a slot of its own. Zero matches adds no description
            ' formula, and several matches write the same description name more than once.
            dbExpRat = db.GetDataTable("Select desc From exprate Where code = '" + Util.ChkNull(row("f403_IncCode")).Replace("'", "''") + "'")
            For Each rowexp As DataRow In dbExpRat.Rows
                i += 1
                If Util.ChkNull(rowexp.Item("desc")) <> "" Then
                    AxCryRep2.Formulas(i) = ArrDesField(k) + " = '" + Util.ChkNull(rowexp.Item("desc")) + "'"
                Else
                    AxCryRep2.Formulas(i) = ArrDesField(k) + " = ' '"
                End If

            Next

            If Util.ChkNull(row("tot")) <> "" Then
                ' A null sum is left at 0 rather than assigned, so that it does not break the
                ' Decimal conversion.
                Tot1 = row("tot")
            End If
            If Util.ChkNull(row("totalSpo")) <> "" Then
                Tot2 = row("totalSpo")
            End If

            TotIn = Tot1 + Tot2

            i += 1
            ' The blank case is chosen only when both sums are null. One null side counts as 0,
            ' for example tot 1000 with a null totalSpo gives '1,000.00'.
            If Util.ChkNull(row("tot")) <> "" Or Util.ChkNull(row("totalSpo")) <> "" Then

                AxCryRep2.Formulas(i) = ArrFormulas(k) + " = '" + Format(TotIn, "##,##0.00") + "'"
            Else

                AxCryRep2.Formulas(i) = ArrFormulas(k) + " = ' '"
            End If

            k = k + 1

        Next

        SqlIncExp = "Select sum(f403_Tot) as tot,sum(f403_TotSpo) as totalSpo ,f403_IncCode From PND403_DET where f403_IncCode = "
        ' An aggregate with no GROUP BY still returns one row when nothing matches, with null
        ' sums. So f403_105 falls to ' ' instead of being skipped.
        dbExpRat = db.GetDataTable(SqlIncExp + "'301'")
        If dbExpRat.Rows.Count > 0 Then
            Tot1 = 0
            Tot2 = 0
            If Util.ChkNull(dbExpRat.Rows(0).Item("tot")) <> "" Then
                Tot1 = dbExpRat.Rows(0).Item("tot")
            End If
            If Util.ChkNull(dbExpRat.Rows(0).Item("totalSpo")) <> "" Then
                Tot2 = dbExpRat.Rows(0).Item("totalSpo")
            End If
            TotIn = Tot1 + Tot2
            i += 1
            If Util.ChkNull(dbExpRat.Rows(0).Item("tot")) <> "" Or Util.ChkNull(dbExpRat.Rows(0).Item("totalSpo")) <> "" Then

                AxCryRep2.Formulas(i) = "f403_105 = '" + Format(TotIn, "##,##0.00") + "'"
            Else

                AxCryRep2.Formulas(i) = "f403_105 = ' '"
            End If
        End If


        ' The inner query sums 3001 and 3002 separately and the outer query adds them. For
        ' example, 3001 totals 500+100 and 3002 totals 200+0 give f403_106 = '800.00'.
        SqlIncExp = "select sum(tot) as tot, sum(totalSpo) as totalSpo from ( Select sum(f403_Tot) as tot,sum(f403_TotSpo) as totalSpo ,f403_IncCode  From(PND403_DET) where f403_IncCode in ('3001','3002') group by f403_IncCode )"
        dbExpRat = db.GetDataTable(SqlIncExp)
        If dbExpRat.Rows.Count > 0 Then
            Tot1 = 0
            Tot2 = 0
            If Util.ChkNull(dbExpRat.Rows(0).Item("tot")) <> "" Then
                Tot1 = dbExpRat.Rows(0).Item("tot")
            End If
            If Util.ChkNull(dbExpRat.Rows(0).Item("totalSpo")) <> "" Then
                Tot2 = dbExpRat.Rows(0).Item("totalSpo")
            End If


            TotIn = Tot1 + Tot2
            i += 1
            If Util.ChkNull(dbExpRat.Rows(0).Item("tot")) <> "" Or Util.ChkNull(dbExpRat.Rows(0).Item("totalSpo")) <> "" Then

                AxCryRep2.Formulas(i) = "f403_106 = '" + Format(TotIn, "##,##0.00") + "'"
            Else

                AxCryRep2.Formulas(i) = "f403_106 = ' '"
            End If
        End If

        ' Tot1 here is IncExp plus SpoExp from the income code 300 settings. The same amount feeds
        ' both X1 and X2 below.
        SqlOf403Exp = "Select ExpChkPer, ExpChkTru, ExpTrue ,IncExp,SpoExp From IncomeObj where CodeInc = '300'"
        dbExpRat = db.GetDataTable(SqlOf403Exp)
        If dbExpRat.Rows.Count > 0 Then
            Tot1 = 0

            If Util.ChkNull(dbExpRat.Rows(0).Item("IncExp")) <> "" Then
                Tot1 = dbExpRat.Rows(0).Item("IncExp")
            End If
            If Util.ChkNull(dbExpRat.Rows(0).Item("SpoExp")) <> "" Then
                Tot1 = Tot1 + dbExpRat.Rows(0).Item("SpoExp")
            End If


            ' A true ExpChkPer sets the F flag to '0' and shows the amount in X1. Otherwise the
            ' flag is '1' and X1 is blank. Either branch uses two slots.
            If dbExpRat.Rows(0).Item("ExpChkPer") = True Then
                i += 1
                AxCryRep2.Formulas(i) = "f403_106F = '" + "0" + "'"
                i += 1

                AxCryRep2.Formulas(i) = "f403_106X1 = '" + Format(Tot1, "##,##0.00") + "'"
            Else
                i += 1
                AxCryRep2.Formulas(i) = "f403_106F = '" + "1" + "'"
                i += 1

                AxCryRep2.Formulas(i) = "f403_106X1 = " + "' '"
            End If


            ' ExpChkTru drives the T flag and X2 in the same way, again using two slots.
            If dbExpRat.Rows(0).Item("ExpChkTru") = True Then
                i += 1
                AxCryRep2.Formulas(i) = "f403_106T = '" + "0" + "'"
                i += 1

                AxCryRep2.Formulas(i) = "f403_106X2 = '" + Format(Tot1, "##,##0.00") + "'"

            Else
                i += 1
                AxCryRep2.Formulas(i) = "f403_106T = '" + "1" + "'"

                i += 1

                AxCryRep2.Formulas(i) = "f403_106X2 = " + "' '"

            End If

        End If


        ' Only the Net and NetSpo sums feed f403_107. The Exp and ExpSpo columns are fetched but
        ' not read.
        SqlIncExp = "Select sum(f403_Exp) as Exp,sum(f403_ExpSpo) as ExpSpo,sum(f403_Net) as Net, sum(f403_NetSpo)as NetSpo From PND403_DET where f403_IncCode = '300'"
        dbExpRat = db.GetDataTable(SqlIncExp)
        If dbExpRat.Rows.Count > 0 Then
            Tot1 = 0
            Tot2 = 0
            Tot1 = 0
            Tot2 = 0
            If Util.ChkNull(dbExpRat.Rows(0).Item("Net")) <> "" Then
                Tot1 = dbExpRat.Rows(0).Item("Net")
            End If
            If Util.ChkNull(dbExpRat.Rows(0).Item("NetSpo")) <> "" Then
                Tot2 = dbExpRat.Rows(0).Item("NetSpo")
            End If

            TotIn = Tot1 + Tot2
            i += 1
            If Util.ChkNull(dbExpRat.Rows(0).Item("Net")) <> "" Or Util.ChkNull(dbExpRat.Rows(0).Item("NetSpo")) <> "" Then

                AxCryRep2.Formulas(i) = "f403_107 = '" + Format(TotIn, "##,##0.00") + "'"
            Else

                AxCryRep2.Formulas(i) = "f403_107 = ' '"
            End If

        End If

        ' Sums the net totals over every PND403_Mas row, with no filter, to give f403_108.
        dbExpRat = db.GetDataTable("Select sum(f403_TotNet)as totNet, sum(f403_TotNetSpo)as totNetSpo From PND403_Mas")
        If dbExpRat.Rows.Count > 0 Then
            Tot1 = 0
            Tot2 = 0
            If Util.ChkNull(dbExpRat.Rows(0).Item("totNet")) <> "" Then
                Tot1 = dbExpRat.Rows(0).Item("totNet")
            End If
            If Util.ChkNull(dbExpRat.Rows(0).Item("totNetSpo")) <> "" Then
                Tot2 = dbExpRat.Rows(0).Item("totNetSpo")
            End If

            TotIn = Tot1 + Tot2
            i += 1
            If Util.ChkNull(dbExpRat.Rows(0).Item("totNet")) <> "" Or Util.ChkNull(dbExpRat.Rows(0).Item("totNetSpo")) <> "" Then

                AxCryRep2.Formulas(i) = "f403_108 = '" + Format(TotIn, "##,##0.00") + "'"
            Else

                AxCryRep2.Formulas(i) = "f403_108 = ' '"
            End If
        End If

        'หาเงิน ลดที่จ่าย
        SqlOf403Exp = "Select * from IncomeTrueA where CodeInc = 'T300'"
        dbExpRat = db.GetDataTable(SqlOf403Exp)
        If dbExpRat.Rows.Count > 0 Then

            ' Each pair is written only when both its columns are non-null. A skipped pair takes
            ' no slot, so later xPay fields shift down.
            If Not dbExpRat.Rows(0).Item("IncServ") Is DBNull.Value And Not dbExpRat.Rows(0).Item("SpoServ") Is DBNull.Value Then
                Dim numIncServ, numSpoServ, numf403_xPay101 As Double
                ' The values are converted through their string form into Double before adding,
                ' for example 1200 and 300.25 give '1,500.25'.
                numIncServ = dbExpRat.Rows(0).Item("IncServ").ToString
                numSpoServ = dbExpRat.Rows(0).Item("SpoServ").ToString
                numf403_xPay101 = numIncServ + numSpoServ
                i += 1
                AxCryRep2.Formulas(i) = "f403_xPay101 = '" + Format(numf403_xPay101, "##,##0.00") + "'"
            End If

            If Not dbExpRat.Rows(0).Item("IncSaly") Is DBNull.Value And Not dbExpRat.Rows(0).Item("SpoSaly") Is DBNull.Value Then
                Dim numIncSaly, numSpoSaly, numf403_xPay102 As Double
                numIncSaly = dbExpRat.Rows(0).Item("IncSaly").ToString
                numSpoSaly = dbExpRat.Rows(0).Item("SpoSaly").ToString
                numf403_xPay102 = numIncSaly + numSpoSaly
                i += 1
                AxCryRep2.Formulas(i) = "f403_xPay102 = '" + Format(numf403_xPay102, "##,##0.00") + "'"
            End If


            If Not dbExpRat.Rows(0).Item("IncOther") Is DBNull.Value And Not dbExpRat.Rows(0).Item("SpoOther") Is DBNull.Value Then
                Dim number As Double
                ' The other-income pair and the sum pair below are added with explicit CDbl
                ' conversions. Otherwise they follow the same both-non-null rule as the service
                ' and salary pairs.
                number = CDbl(dbExpRat.Rows(0).Item("IncOther").ToString) + CDbl(dbExpRat.Rows(0).Item("SpoOther").ToString)
                i += 1
                AxCryRep2.Formulas(i) = "f403_xPay103 = '" + Format(number, "##,##0.00") + "'"
            End If

            If Not dbExpRat.Rows(0).Item("IncSum") Is DBNull.Value And Not dbExpRat.Rows(0).Item("SpoSum") Is DBNull.Value Then
                Dim number As Double
                number = CDbl(dbExpRat.Rows(0).Item("IncSum").ToString) + CDbl(dbExpRat.Rows(0).Item("SpoSum").ToString)
                i += 1
                AxCryRep2.Formulas(i) = "f403_xPay104 = '" + Format(number, "##,##0.00") + "'"
            End If

        End If

    End Sub

#End Region


End Class
