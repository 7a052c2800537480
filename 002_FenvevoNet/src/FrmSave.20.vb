' Fills the over-65 report's formula slots with totals from PND405_DET, each as a quoted "name =
' 'value'" string. AgeOver405 runs three queries in a fixed order: income code 511, then every
' code except 511 and 540 grouped by pay flag, pay rate, expense rate and code, then code 540.
' Flag.IncAgeOver gates the taxpayer columns and Flag.SpoAgeOver gates the spouse columns. One
' running counter, Box, picks the next slot, so the order of sections and of the writes inside
' them decides which slot each field lands in.
Imports Material
Imports Material.DB
Imports System.Data.SQLite
Imports Newtonsoft.Json

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the database at Flag.DBPath and writes into AxRptOver65.Formulas; it returns nothing
    ''' and reads no arguments.
    ''' </summary>
    Private Sub AgeOver405()
        Dim db As SQLiteDatabase

        ' These arrays are parallel and indexed by FieldNum, one name per grouped row, so only the
        ' first two grouped rows have field names.
        Dim BoxF As String() = New String(1) {"f405_Etc_1", "f405_Etc_2"}
        Dim BoxChk401 As String() = New String(1) {"f405_ckb_3", "f405_ckb_5"}
        Dim BoxChk405 As String() = New String(1) {"f405_ckb_4", "f405_ckb_6"}
        Dim BoxInc511() As String = New String(1) {"f405_103", "f405_105"}
        Dim BoxTax517() As String = New String(1) {"f405_104", "f405_106"}
        Dim BoxInc540() As String = New String(1) {"f405_111", "f405_113"}
        Dim BoxTax540() As String = New String(1) {"f405_112", "f405_114"}
        Dim BoxReRate() As String = New String(1) {"f405_119", "f405_121"}
        Dim BoxRePaySPO() As String = New String(1) {"f405_120", "f405_122"}
        Dim decime As Decimal
        Dim FieldNum As Integer = 0
        ' The prefix ends in "Where " so each query appends its own condition. Without GROUP BY,
        ' the aggregate still returns one row when nothing matches, with every sum NULL.
        Dim SqlStr As String = " Select f405_IncCode, sum(f405_Inc) as inc, sum(f405_65Amt)as amt65, sum(f405_Tot)as tot, sum(f405_IncSpo)as incSpo, sum(f405_65AmtSpo)as amt65Spo, sum(f405_TotSpo)as totSpo From PND405_DET  Where "

        Dim dt As New DataTable
        Dim drr As DataRow
        Dim dtExp As New DataTable
        Dim drrExp As DataRow
        ' Box is incremented before each write, so the first slot used is 201.
        Dim Box As Integer = 200

        db = New SQLiteDatabase(Flag.DBPath)

        ' Because this query has no GROUP BY, it yields one row even for no matches, and this
        ' Rows.Count test then passes with NULL sums.
        dt = db.GetDataTable(SqlStr & " f405_IncCode = '511' ")

        If dt.Rows.Count > 0 Then

            If Flag.IncAgeOver Then
                ' ChkNTO gives the number to format, but whether a value or a blank is written is
                ' decided by ChkNull on the raw column.
                decime = ChkNTO(dt.Rows(0).Item("inc"))

                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("inc")) <> "" Then
                    ' The pattern adds thousands separators and two decimals, so 1234.5 becomes
                    ' "1,234.50".
                    AxRptOver65.Formulas(Box) = "f405_101 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_101 = ' '"
                End If

                decime = ChkNTO(dt.Rows(0).Item("amt65"))
                Box = Box + 1
                If ChkNull(dt.Rows(0).Item("amt65")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_109 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_109 = ' '"
                End If

                decime = ChkNTO(dt.Rows(0).Item("tot"))
                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("tot")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_117 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_117 = ' '"
                End If
                ' Box advances even though the check flag goes to the fixed slot 5555. With both
                ' flags on, this section fills 201–203 and 205–207 and leaves 204 and 208
                ' unwritten.
                Box = Box + 1
                If ChkNull(dt.Rows(0).Item("inc")) <> "" Or ChkNull(dt.Rows(0).Item("amt65")) <> "" Or ChkNull(dt.Rows(0).Item("tot")) <> "" Then
                    ' The flag is set if any of the three taxpayer sums is present; when all are
                    ' blank, slot 5555 is not touched.
                    AxRptOver65.Formulas(5555) = "f405_ckb_1 = '0'"
                End If

            End If

            If Flag.SpoAgeOver Then

                decime = ChkNTO(dt.Rows(0).Item("incSpo"))

                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("incSpo")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_102 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_102 = ' '"
                End If

                decime = ChkNTO(dt.Rows(0).Item("amt65Spo"))
                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_110 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_110 = ' '"

                End If

                decime = ChkNTO(dt.Rows(0).Item("totSpo"))
                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("totSpo")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_118 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_118 = ' '"
                End If
                Box = Box + 1
                If ChkNull(dt.Rows(0).Item("incSpo")) <> "" Or ChkNull(dt.Rows(0).Item("amt65Spo")) <> "" Or ChkNull(dt.Rows(0).Item("totSpo")) <> "" Then
                    ' This is the spouse counterpart of slot 5555 and follows the same any-present
                    ' rule.
                    AxRptOver65.Formulas(5556) = "f405_ckb_2 = '0'"
                End If

            End If
        End If

        FieldNum = 0
        ' Each result row is one distinct combination of pay flag, pay rate, expense rate and
        ' code. Row order is whatever SQLite returns, which decides which two groups fill the
        ' named fields.
        dt = db.GetDataTable(SqlStr & " f405_IncCode not in ( '511' , '540' ) group by  f405_PayFlag,f405_PayRate,f405_ExpRate , f405_IncCode ")

        For Each drr In dt.Rows

            ' Groups after the second are read but write nothing, and Box does not advance for
            ' them.
            If FieldNum < 2 Then
                ' Single quotes in the code are doubled before it goes into the SQL. Each matching
                ' exprate row takes its own slot, and no match writes nothing for BoxF.
                dtExp = db.GetDataTable("Select desc From exprate Where code = '" & Replace(ChkNull(drr("f405_IncCode")), "'", "''") & "'")
                For Each drrExp In dtExp.Rows
                    Box = Box + 1
                    If ChkNull(drrExp.Item("desc")) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxF(FieldNum) & " = '" & ChkNull(drrExp.Item("desc")) & "'"
                    Else
                        AxRptOver65.Formulas(Box) = BoxF(FieldNum) & " = ' '"

                    End If
                Next

                If Flag.IncAgeOver Then
                    Box = Box + 1
                    ' Columns are read by position: 1 is inc, 2 is amt65 and 3 is tot. So
                    ' BoxInc511 gets inc, BoxInc540 gets amt65 and BoxReRate gets tot.
                    If ChkNull(drr.Item(1)) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxInc511(FieldNum) & " = '" & Format(drr.Item(1), "##,##0.00") & "'"

                    Else
                        AxRptOver65.Formulas(Box) = BoxInc511(FieldNum) & " = ' '"

                    End If

                    Box = Box + 1
                    If ChkNull(drr.Item(2)) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxInc540(FieldNum) & " = '" & Format(drr.Item(2), "##,##0.00") & "'"

                    Else
                        AxRptOver65.Formulas(Box) = BoxInc540(FieldNum) & " = ' '"

                    End If

                    Box = Box + 1
                    If ChkNull(drr.Item(3)) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxReRate(FieldNum) & " = '" & Format(drr.Item(3), "##,##0.00") & "'"

                    Else
                        AxRptOver65.Formulas(Box) = BoxReRate(FieldNum) & " = ' '"

                    End If

                    ' Box advances whether or not the check flag below is written.
                    Box = Box + 1
                    If ChkNull(drr.Item(1)) <> "" Or ChkNull(drr.Item(2)) <> "" Or ChkNull(drr.Item(3)) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxChk401(FieldNum) & " = '0'"
                    End If
                End If

                If Flag.SpoAgeOver Then
                    Box = Box + 1
                    ' Positions 4 to 6 are incSpo, amt65Spo and totSpo, written to BoxTax517,
                    ' BoxTax540 and BoxRePaySPO.
                    If ChkNull(drr.Item(4)) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxTax517(FieldNum) & " = '" & Format(drr.Item(4), "##,##0.00") & "'"

                    Else
                        AxRptOver65.Formulas(Box) = BoxTax517(FieldNum) & " = ' '"

                    End If

                    Box = Box + 1
                    If ChkNull(drr.Item(5)) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxTax540(FieldNum) & " = '" & Format(drr.Item(5), "##,##0.00") & "'"

                    Else
                        AxRptOver65.Formulas(Box) = BoxTax540(FieldNum) & " = ' '"

                    End If
                    '120
                    Box = Box + 1
                    If ChkNull(drr.Item(6)) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxRePaySPO(FieldNum) & " = '" & Format(drr.Item(6), "##,##0.00") & "'"

                    Else
                        AxRptOver65.Formulas(Box) = BoxRePaySPO(FieldNum) & " = ' '"

                    End If
                    Box = Box + 1
                    If ChkNull(drr.Item(4)) <> "" Or ChkNull(drr.Item(5)) <> "" Or ChkNull(drr.Item(6)) <> "" Then
                        AxRptOver65.Formulas(Box) = BoxChk405(FieldNum) & " = '0'"
                    End If
                End If

            End If
            ' FieldNum counts every grouped row, including rows past the second that were skipped.
            FieldNum = FieldNum + 1

        Next

        ' Code 540 is queried after the grouped rows, so its slots depend on how many exprate rows
        ' and flags were processed above.
        dt = db.GetDataTable(SqlStr & " f405_IncCode = '540' ")

        If dt.Rows.Count > 0 Then

            If Flag.IncAgeOver Then
                decime = ChkNTO(dt.Rows(0).Item("inc"))

                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("inc")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_107 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_107 = ' '"
                End If

                decime = ChkNTO(dt.Rows(0).Item("amt65"))
                Box = Box + 1
                If ChkNull(dt.Rows(0).Item("amt65")) <> "" Then
                    ' A present value goes to slot Box + 25, and a blank goes to Box itself. For
                    ' example, with Box at 228 a value lands in 253.
                    AxRptOver65.Formulas(Box + 25) = "f405_115 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_115 = ' '"
                End If

                decime = ChkNTO(dt.Rows(0).Item("tot"))
                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("tot")) <> "" Then
                    ' A present total uses Box + 26 and a blank uses Box.
                    AxRptOver65.Formulas(Box + 26) = "f405_123 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_123 = ' '"
                End If
                ' Unlike the 511 section, Box advances here only when the flag is written.
                If ChkNull(dt.Rows(0).Item("inc")) <> "" Or ChkNull(dt.Rows(0).Item("amt65")) <> "" Or ChkNull(dt.Rows(0).Item("tot")) <> "" Then
                    Box = Box + 1
                    ' The taxpayer check flag for code 540 goes to Box + 27, not to a fixed slot.
                    AxRptOver65.Formulas(Box + 27) = "f405_ckb_7 = '0'"
                End If

            End If

            If Flag.SpoAgeOver Then
                ' The spouse fields for 540 use Box directly, with no offset, whether the value is
                ' present or blank.
                decime = ChkNTO(dt.Rows(0).Item("incSpo"))

                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("incSpo")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_108 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_108 = ' '"
                End If

                decime = ChkNTO(dt.Rows(0).Item("amt65Spo"))
                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_116 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_116 = ' '"
                End If

                decime = ChkNTO(dt.Rows(0).Item("totSpo"))
                Box = Box + 1

                If ChkNull(dt.Rows(0).Item("totSpo")) <> "" Then
                    AxRptOver65.Formulas(Box) = "f405_124 = '" & Format(decime, "##,##0.00") & "'"

                Else
                    AxRptOver65.Formulas(Box) = "f405_124 = ' '"
                End If
                If ChkNull(dt.Rows(0).Item("incSpo")) <> "" Or ChkNull(dt.Rows(0).Item("amt65Spo")) <> "" Or ChkNull(dt.Rows(0).Item("totSpo")) <> "" Then
                    Box = Box + 1
                    ' The spouse check flag takes the next plain slot rather than a fixed index
                    ' like 5556.
                    AxRptOver65.Formulas(Box) = "f405_ckb_8 = '0'"
                End If

            End If
        End If

    End Sub
End Class
