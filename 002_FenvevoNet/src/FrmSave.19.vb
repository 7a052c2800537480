' Fills the formula slots of the AxRptOver65 report with amounts read from a SQLite database, so
' the report prints them as formatted text. AgeOver404 runs its queries in a fixed order: summed
' PND404_DET figures for code groups 401/407, 422, 423 and 403–406, then the first PND424 row for
' its totals and its Cr columns. For each source, Flag.IncAgeOver gates the plain columns and
' Flag.SpoAgeOver gates the Spo columns. Each set writes three amount formulas and a checkbox
' formula. A counter starting at 100 supplies the Formulas indices, so where a field lands depends
' on which flags are on and which queries return rows.
Imports Material.DB
Partial Public Class FrmSave
    Inherits Form

#Region "Age Over 404_3_4_5_6"

    ''' <summary>
    ''' Opens the database at Flag.DBPath and fills the report's formulas source by source. The
    ''' block order matters: every field advances i, so moving a block shifts the slot index of
    ''' every field written after it.
    ''' </summary>
    Private Sub AgeOver404()
        Dim da As New SQLiteDatabase(Flag.DBPath)
        Dim dt, dt2, dt3 As New DataTable
        Dim sql As String
        ' Holds the value ChkNTO derives from the current column before Format turns it into
        ' report text; it is reused for every field.
        Dim amt As Decimal
        ' Next Formulas index. With both flags on and every query returning a row, the 401/407
        ' block uses 100–103 for Inc, Amt65, Tot and the checkbox, then 104–107 for the Spo
        ' columns, and the 422 block starts at 108.
        Dim i As Integer = 100
        ' The WHERE clause is left open so each query can append its own code list. Because sum()
        ' is used without GROUP BY, SQLite returns one row even when no detail row matches, and
        ' every sum in that row is NULL.
        sql = " Select f404_IncCode, sum(f404_Inc)as Inc, sum(f404_65Amt) as Amt65, sum(f404_Tot) as Tot, sum(f404_IncSpo) as IncSpo, sum(f404_65AmtSpo) as Amt65Spo, sum(f404_TotSpo) as TotSpo  From PND404_DET  Where f404_IncCode ="
        ' Sums all detail rows coded 401 or 407 into a single set of figures, which feed fields
        ' 101/113/126 and the Spo fields 102/114/127.
        dt = da.GetDataTable(sql & "'401' or f404_IncCode ='407' ")
        ' For the aggregate query this check passes whenever the query itself succeeds, since an
        ' aggregate without grouping always yields one row.
        If dt.Rows.Count > 0 Then
            If Flag.IncAgeOver = True Then
                ' The amount is computed before the null test. When the column turns out empty,
                ' the formatted value is never used and the field gets a blank instead.
                amt = ChkNTO(dt.Rows(0).Item("Inc"))
                If Util.ChkNull(dt.Rows(0).Item("Inc")) <> "" Then
                    ' The value is wrapped in single quotes so the report receives a string
                    ' literal. For example, 1234567.5 becomes '1,234,567.50' and 0 becomes '0.00'.
                    AxRptOver65.Formulas(i) = "f404_101 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    ' A single space inside the quotes keeps the formula a valid string literal
                    ' while printing nothing visible.
                    AxRptOver65.Formulas(i) = "f404_101 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Amt65"))
                ' Every field after the very first pre-increments i, so the first formula written
                ' lands on slot 100 and each later one on the next free index.
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Amt65")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_113 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_113 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Tot"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_126 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_126 = ' '"
                End If

                ' The checkbox slot is consumed even when none of the three columns has a value.
                ' The slot then stays unassigned, but later fields keep the same indices they
                ' would otherwise have.
                i += 1
                ' The checkbox formula is set only when at least one of Inc, Amt65 or Tot is
                ' non-empty; otherwise the slot is left as it was.
                If Util.ChkNull(dt.Rows(0).Item("Inc")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Amt65")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_1 = '0'"
                End If
            End If


            ' The Spo fields continue from wherever i stopped. If IncAgeOver is off, i is still
            ' 100 here, so IncSpo is written to slot 101 and slot 100 is left unused.
            If Flag.SpoAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("IncSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("IncSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_102 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_102 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Amt65Spo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_114 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_114 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("TotSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_127 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_127 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("IncSpo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Amt65Spo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_2 = '0'"
                End If
            End If
        End If

        ' Code 422 alone supplies fields 103/115/128 and, for the Spo columns, 104/116/129.
        dt = da.GetDataTable(sql & "'422'")
        If dt.Rows.Count > 0 Then

            ' Same pattern as the 401/407 block: three formatted amounts followed by one checkbox
            ' slot.
            If Flag.IncAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("Inc"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Inc")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_103 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_103 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Amt65"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Amt65")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_115 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_115 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Tot"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_128 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_128 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Inc")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Amt65")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_3 = '0'"
                End If

            End If

            ' Spo columns for code 422, again gated only by Flag.SpoAgeOver and independent of the
            ' plain-column block above.
            If Flag.SpoAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("IncSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("IncSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_104 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_104 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Amt65Spo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_116 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_116 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("TotSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_129 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_129 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("IncSpo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Amt65Spo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(3000) = "f404_ckb_4 = '0'"
                End If
            End If
        End If

        ' Code 423 alone supplies fields 105/118/130 and, for the Spo columns, 106/119/131.
        dt = da.GetDataTable(sql & "'423'")
        If dt.Rows.Count > 0 Then
            If Flag.IncAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("Inc"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Inc")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_105 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_105 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Amt65"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Amt65")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_118 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_118 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Tot"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_130 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_130 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Inc")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Amt65")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_5 = '0'"
                End If
            End If


            ' Spo columns for code 423. Each of the four writes here still advances i, whatever
            ' the column values are.
            If Flag.SpoAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("IncSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("IncSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_106 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_106 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Amt65Spo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_119 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_119 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("TotSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_131 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_131 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("IncSpo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Amt65Spo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_6 = '0'"
                End If
            End If
        End If

        ' PND424 is read without aggregation, so only its first row feeds fields 107/120/132 and
        ' 108/121/133; any further rows are ignored. An empty table skips both sets and consumes
        ' no indices.
        dt = da.GetDataTable(" select f424_TotInc ,f424_TotIncSpo,  f424_65Amt ,f424_65AmtSpo, f424_Tot,f424_TotSpo from pnd424")
        If dt.Rows.Count > 0 Then


            ' The f424_ column names are read directly from the row. DataRow.Item throws if a
            ' named column is absent from the result.
            If Flag.IncAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("f424_TotInc"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_TotInc")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_107 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_107 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("f424_65Amt"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_65Amt")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_120 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_120 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("f424_Tot"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_132 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_132 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_TotInc")) <> "" Or Util.ChkNull(dt.Rows(0).Item("f424_65Amt")) <> "" Or Util.ChkNull(dt.Rows(0).Item("f424_Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_7 = '0'"
                End If
            End If

            ' Spo totals from the same first PND424 row, added after the plain totals so their
            ' indices follow them.
            If Flag.SpoAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("f424_TotIncSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_TotIncSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_108 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_108 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("f424_65AmtSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_65AmtSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_121 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_121 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("f424_TotSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_133 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_133 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_TotIncSpo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("f424_65AmtSpo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("f424_TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_8 = '0'"
                End If
            End If
        End If

        ' Re-reads PND424 with all columns to reach the Cr fields. Again only the first row is
        ' used, filling 109/122/134 and 110/123/135.
        dt = da.GetDataTable("Select * From PND424 ")
        If dt.Rows.Count > 0 Then
            If Flag.IncAgeOver = True Then
                ' The Cr columns are handled the same way as the totals: a formatted value when
                ' present, and a blank otherwise.
                amt = ChkNTO(dt.Rows(0).Item("f424_IncCr"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_IncCr")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_109 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_109 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("f424_65AmtCr"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_65AmtCr")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_122 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_122 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("f424_TotCr"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_TotCr")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_134 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_134 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_IncCr")) <> "" Or Util.ChkNull(dt.Rows(0).Item("f424_65AmtCr")) <> "" Or Util.ChkNull(dt.Rows(0).Item("f424_TotCr")) <> "" Then
                    AxRptOver65.Formulas(4444) = "f404_ckb_5x1 = '0'"
                End If
            End If

            ' Spo Cr columns from the same first row, gated by Flag.SpoAgeOver.
            If Flag.SpoAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("f424_IncCrSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_IncCrSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_110 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_110 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("f424_65AmtCrSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_65AmtCrSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_123 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_123 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("f424_TotCrSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_TotCrSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_135 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_135 = ' '"
                End If

                i += 1
                If Util.ChkNull(dt.Rows(0).Item("f424_IncCrSpo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("f424_65AmtCrSpo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("f424_TotCrSpo")) <> "" Then
                    AxRptOver65.Formulas(4445) = "f404_ckb_5x2 = '0'"
                End If
            End If
        End If

        sql = " Select f404_IncCode, sum(f404_Inc)as Inc, sum(f404_65Amt) as Amt65, sum(f404_Tot) as Tot, sum(f404_IncSpo) as IncSpo, sum(f404_65AmtSpo) as Amt65Spo, sum(f404_TotSpo) as TotSpo  From PND404_DET  Where f404_IncCode ="
        ' Codes 403 through 406 are summed together into one set of figures. The result is not
        ' used until after the description lookup below, so these amount fields take indices after
        ' any description slots.
        dt = da.GetDataTable(sql & " '403' or f404_IncCode = '404' or f404_IncCode = '405' or f404_IncCode = '406' ")
        ' Reads the code column of every detail row, but only the first row's code drives the
        ' description lookup.
        dt3 = da.GetDataTable("Select f404_IncCode From PND404_DET ")
        If dt3.Rows.Count > 0 Then
            ' Doubling any single quote keeps the code inside one SQL string literal when it is
            ' spliced into the exprate query.
            dt2 = da.GetDataTable("Select desc From exprate Where code = '" & Replace(Util.ChkNull(dt3.Rows(0).Item("f404_IncCode")), "'", "''") & "'")
            ' Each exprate row with that code consumes one index and writes f404_Etc_1. If there
            ' are no matching rows, nothing is written and i does not move; if there are several,
            ' each one writes the same formula name at a higher slot.
            For Each drr As DataRow In dt2.Rows
                i += 1
                If Util.ChkNull(drr("desc")) <> "" Then
                    ' The description is placed between single quotes exactly as stored, with no
                    ' doubling of quotes inside it.
                    AxRptOver65.Formulas(i) = "f404_Etc_1 = '" & Util.ChkNull(drr("desc")) & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_Etc_1  = ' '"
                End If
            Next
        End If

        ' Uses the 403–406 sums queried earlier, filling 111/124/136 and the Spo fields
        ' 112/125/137.
        If dt.Rows.Count > 0 Then
            If Flag.IncAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("Inc"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Inc")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_111 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_111 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Amt65"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Amt65")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_124 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_124 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Tot"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_136 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_136 = ' '"
                End If

                i += 1
                ' The checkbox for the combined 403–406 group is set whenever any of its three
                ' summed columns is non-empty.
                If Util.ChkNull(dt.Rows(0).Item("Inc")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Amt65")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Tot")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_11 = '0'"
                End If
            End If

            ' The last Spo block. After it, i points at the final slot used, and that value
            ' depends on every earlier flag, row count and description row.
            If Flag.SpoAgeOver = True Then
                amt = ChkNTO(dt.Rows(0).Item("IncSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("IncSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_112 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_112 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("Amt65Spo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("Amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_125 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_125 = ' '"
                End If

                amt = ChkNTO(dt.Rows(0).Item("TotSpo"))
                i += 1
                If Util.ChkNull(dt.Rows(0).Item("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_137 = '" & Format(amt, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(i) = "f404_137 = ' '"
                End If

                i += 1
                ' As in the other blocks, the checkbox formula is written only when at least one
                ' Spo column has a value.
                If Util.ChkNull(dt.Rows(0).Item("IncSpo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("Amt65Spo")) <> "" Or Util.ChkNull(dt.Rows(0).Item("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(i) = "f404_ckb_12 = '0'"
                End If
            End If
        End If
    End Sub

#End Region
End Class
