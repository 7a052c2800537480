' Fills the over-65 report's formula slots from the PND406_DET and PND407_DET detail tables. Each
' method sums the income, over-65 amount and total columns for the taxpayer and the spouse, then
' writes them into AxRptOver65.Formulas as "name = 'value'" strings. Amounts are formatted as
' "##,##0.00". The spouse part is written only when SpoAgeOver is set, and the taxpayer part only
' when IncAgeOver is set. The 406 method counts its slots up from 300 and the 407 method from 400,
' so the two fill separate index ranges.
Imports Material.DB
Imports Newtonsoft.Json
Imports System.Data.SQLite

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the 406 totals for income code '602' into fixed fields, then the first two other
    ''' income groups into the per-row field names held in the arrays below.
    ''' </summary>
    Private Sub AgeOver406()


        ' Each array is indexed by iRow (0 or 1) and holds the report field name for the first or
        ' second grouped detail row.
        Dim strName(1) As String
        Dim strTy3(1) As String
        Dim strTy4(1) As String

        Dim strFromName(1) As String
        Dim strToName(1) As String
        Dim strMeName(1) As String
        Dim strExpName(1) As String

        Dim strSumInc(1) As String
        Dim strSumTax(1) As String

        strName(0) = "f406_Etc_1"
        strName(1) = "f406_Etc_2"

        strTy3(0) = "f406_ckb_3"
        strTy4(0) = "f406_ckb_4"
        strTy3(1) = "f406_ckb_5"
        strTy4(1) = "f406_ckb_6"

        ' The taxpayer income goes to the "From" names and the spouse income to the "To" names, so
        ' row 0 uses 103/104 and row 1 uses 105/106.
        strFromName(0) = "f406_103"
        strToName(0) = "f406_104"
        strFromName(1) = "f406_105"
        strToName(1) = "f406_106"

        strMeName(0) = "f406_109"
        strExpName(0) = "f406_110"
        strMeName(1) = "f406_111"
        strExpName(1) = "f406_112"


        strSumInc(0) = "f406_115"
        strSumTax(0) = "f406_116"
        strSumInc(1) = "f406_117"
        strSumTax(1) = "f406_118"

        Dim db As New SQLiteDatabase(DBPath)
        Dim dt As New DataTable
        Dim dtSub As New DataTable

        Dim a401 As Decimal
        ' This is the running formula slot index. It is pre-incremented before each write, so the
        ' first slot used is 301.
        Dim iA As Integer = 300
        Dim iRow As Integer = 0

        Dim strSql As String = ""

        ' The column order matters. The second loop reads dr(1)..dr(6) by position as inc, amt65,
        ' tot, incSpo, amt65Spo and totSpo.
        strSql = " Select f406_IncCode, sum(f406_Inc) as inc, " +
            "sum(f406_65Amt)as amt65, sum(f406_Tot)as tot, sum(f406_IncSpo)as incSpo, " +
            "sum(f406_65AmtSpo)as amt65Spo, sum(f406_TotSpo)as totSpo From PND406_DET " +
            " Where f406_IncCode  "


        ' This is an aggregate with no GROUP BY, so SQL yields a single row even when no detail
        ' matches '602'. In that case the sums come back NULL.
        dt = db.GetDataTable(strSql + " = '602' ")

        If dt.Rows.Count > 0 Then
            If IncAgeOver Then
                a401 = ChkNTO(dt.Rows(0)("inc"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("inc")) <> "" Then
                    ' Example: a sum of 1234.5 becomes "f406_101 = '1,234.50'".
                    AxRptOver65.Formulas(iA) = "f406_101 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f406_101 = ' '"
                End If

                a401 = ChkNTO(dt.Rows(0)("amt65"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("amt65")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f406_107 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f406_107 = ' '"
                End If

                a401 = ChkNTO(dt.Rows(0)("tot"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("tot")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f406_113 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f406_113 = ' '"
                End If

                ' The slot is consumed even when the checkbox formula is not written. With
                ' IncAgeOver set, the taxpayer block always takes slots 301 to 304.
                iA += 1
                If ChkNull(dt.Rows(0)("inc")) <> "" Or ChkNull(dt.Rows(0)("amt65")) <> "" Or ChkNull(dt.Rows(0)("tot")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f406_ckb_1 = '0'"
                End If
            End If

            ' The spouse slots shift with the flag above. They are 305 to 307 after a taxpayer
            ' block, or 301 to 303 without one.
            If SpoAgeOver Then
                a401 = ChkNTO(dt.Rows(0)("incSpo"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("incSpo")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f406_102 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f406_102 = ' '"
                End If

                a401 = ChkNTO(dt.Rows(0)("amt65Spo"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f406_108 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f406_108 = ' '"
                End If

                a401 = ChkNTO(dt.Rows(0)("totSpo"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("totSpo")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f406_114 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f406_114 = ' '"
                End If

                iA += 1

                If ChkNull(dt.Rows(0)("incSpo")) <> "" Or ChkNull(dt.Rows(0)("amt65Spo")) <> "" Or ChkNull(dt.Rows(0)("totSpo")) <> "" Then
                    ' The spouse checkbox uses the fixed index 6666 rather than iA, although iA is
                    ' still advanced for it.
                    AxRptOver65.Formulas(6666) = "f406_ckb_2 = '0'"
                End If

            End If
        End If

        ' Every code except '602' is summed per pay flag, pay rate, expense rate and income code,
        ' so one income code can yield several rows.
        dt = db.GetDataTable(strSql + " <> '602' group by  f406_PayFlag,f406_PayRate,f406_ExpRate , f406_IncCode")

        For Each dr As DataRow In dt.Rows
            ' Only the first two groups are printed, because the name arrays hold just two
            ' entries. Later rows are read but ignored.
            If iRow < 2 Then
                ' Single quotes in the code are doubled before it is embedded in the SQL literal.
                dtSub = db.GetDataTable("Select desc From exprate Where code = '" & Replace(ChkNull(dr("f406_IncCode")), "'", "''") & "'")
                ' Each matching exprate row takes its own slot and writes the same row label. With
                ' duplicate codes, the last one written wins in the report.
                For Each drSub As DataRow In dtSub.Rows
                    iA += 1
                    If ChkNull(drSub("desc")) <> "" Then
                        AxRptOver65.Formulas(iA) = strName(iRow) & " = '" & ChkNull(drSub("desc")) & "'"
                    Else
                        AxRptOver65.Formulas(iA) = strName(iRow) & " = ' '"
                    End If
                Next

                If IncAgeOver Then
                    iA += 1
                    ' In the income fields, blank is decided by ChkNull, and the raw value is
                    ' formatted directly without ChkNTO.
                    If ChkNull(dr(1)) <> "" Then
                        AxRptOver65.Formulas(iA) = strFromName(iRow) & " = '" & Format(dr(1), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(iA) = strFromName(iRow) & " = ' '"
                    End If

                    iA += 1
                    If ChkNull(dr(2)) <> "" Then
                        AxRptOver65.Formulas(iA) = strMeName(iRow) & " = '" & Format(dr(2), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(iA) = strMeName(iRow) & " = ' '"
                    End If

                    iA += 1
                    If ChkNull(dr(3)) <> "" Then
                        AxRptOver65.Formulas(iA) = strSumInc(iRow) & " = '" & Format(dr(3), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(iA) = strSumInc(iRow) & " = ' '"
                    End If

                    iA += 1
                    If ChkNull(dr(1)) <> "" Or ChkNull(dr(2)) <> "" Or ChkNull(dr(3)) <> "" Then
                        AxRptOver65.Formulas(iA) = strTy3(iRow) & " = '0'"
                    End If
                End If

                If SpoAgeOver Then

                    iA += 1
                    If ChkNull(dr(4)) <> "" Then
                        AxRptOver65.Formulas(iA) = strToName(iRow) & " = '" & Format(dr(4), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(iA) = strToName(iRow) & " = ' '"
                    End If

                    iA += 1
                    If ChkNull(dr(5)) <> "" Then
                        AxRptOver65.Formulas(iA) = strExpName(iRow) & " = '" & Format(dr(5), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(iA) = strExpName(iRow) & " = ' '"
                    End If

                    iA += 1
                    If ChkNull(dr(6)) <> "" Then
                        AxRptOver65.Formulas(iA) = strSumTax(iRow) & " = '" & Format(dr(6), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(iA) = strSumTax(iRow) & " = ' '"
                    End If
                    ' Two increments leave one slot unused before the spouse checkbox. For
                    ' example, row 0 after slots 301 to 308 uses 309 (label), 310 to 313, 314 to
                    ' 316, and then 318.
                    iA += 1
                    iA += 1
                    If ChkNull(dr(4)) <> "" Or ChkNull(dr(5)) <> "" Or ChkNull(dr(6)) <> "" Then
                        AxRptOver65.Formulas(iA) = strTy4(iRow) & " = '0'"
                    End If

                End If
            End If
            ' iRow advances for every grouped row, so rows beyond the second leave iA unchanged.
            iRow += 1

        Next

    End Sub


    ''' <summary>
    ''' Writes the 407 sums for income code '700' only, in the same taxpayer-then-spouse pattern,
    ''' into slots counted from 400.
    ''' </summary>
    Private Sub AgeOver407()

        Dim db As New SQLiteDatabase(DBPath)
        Dim dt As New DataTable
        Dim dtSub As New DataTable

        Dim a401 As Decimal
        ' Starting at 400 keeps these slots clear of those written by AgeOver406.
        Dim iA As Integer = 400
        Dim strSql As String = ""

        strSql = " Select f407_IncCode, sum(f407_Inc) as inc, " +
           "sum(f407_65Amt)as amt65, sum(f407_Tot)as tot, sum(f407_IncSpo)as incSpo, " +
           "sum(f407_65AmtSpo)as amt65Spo, sum(f407_TotSpo)as totSpo From PND407_DET " +
           " Where f407_IncCode = "

        ' As in the 406 query, the aggregate always returns one row, so the Rows.Count check does
        ' not filter out empty data.
        dt = db.GetDataTable(strSql + "'700' ")

        If dt.Rows.Count > 0 Then
            If IncAgeOver Then
                a401 = ChkNTO(dt.Rows(0)("inc"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("inc")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f407_101 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f407_101 = ' '"
                End If

                a401 = ChkNTO(dt.Rows(0)("amt65"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("amt65")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f407_103 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f407_103 = ' '"
                End If

                a401 = ChkNTO(dt.Rows(0)("tot"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("tot")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f407_105 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f407_105 = ' '"
                End If

                ' The taxpayer checkbox occupies slot 404 whether or not it is written, so the
                ' spouse values land in 405 to 407 when IncAgeOver is set.
                iA = iA + 1
                If ChkNull(dt.Rows(0)("inc")) <> "" Or ChkNull(dt.Rows(0)("amt65")) <> "" Or ChkNull(dt.Rows(0)("tot")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f407_ckb_1 = '0'"
                End If
            End If

            If SpoAgeOver Then
                a401 = ChkNTO(dt.Rows(0)("incSpo"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("incSpo")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f407_102 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f407_102 = ' '"
                End If

                a401 = ChkNTO(dt.Rows(0)("amt65Spo"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f407_104 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f407_104 = ' '"
                End If

                a401 = ChkNTO(dt.Rows(0)("totSpo"))
                iA = iA + 1
                If ChkNull(dt.Rows(0)("totSpo")) <> "" Then
                    AxRptOver65.Formulas(iA) = "f407_106 = '" & Format(a401, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(iA) = "f407_106 = ' '"
                End If

                ' This increment runs unconditionally, and the branch below adds another. The
                ' spouse checkbox therefore skips one slot, for example landing in 409 after
                ' spouse values in 405 to 407.
                iA = iA + 1

                If ChkNull(dt.Rows(0)("incSpo")) <> "" Or ChkNull(dt.Rows(0)("amt65Spo")) <> "" Or ChkNull(dt.Rows(0)("totSpo")) <> "" Then
                    ' iA moves here only when the checkbox is written, so the slot it uses depends
                    ' on whether any spouse value is present.
                    iA = iA + 1
                    AxRptOver65.Formulas(iA) = "f407_ckb_2 = '0'"
                End If

            End If
        End If
    End Sub


End Class
