' Fills the report control's numbered formula slots for an income summary, reading from the SQLite
' database named by Flag.DBPath. Frm404 takes the Nid value from the first row of PND404_DET, or
' from PND434_Det if the first table is empty. It then sums current and spouse amounts for each
' income-code group from PND404_DET and PND424, and writes each sum as a quoted, formatted string.
' A running counter starting after slot 200 gives each formula the next slot, so the order of the
' blocks decides which slot each field lands in. A grand total is written last and is filled only
' when an Nid row was found.
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports Newtonsoft.Json
Imports Material.DB


Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every formula block advances inc by one before it assigns, so removing or reordering a block
    ''' shifts the slot of every later field.
    ''' </summary>
    Private Sub Frm404()
        Dim sql As SQLiteDatabase = New SQLiteDatabase("Config.ini")
        sql.SQLiteDatabase(Flag.DBPath)

        Dim sSQL, clsChk As String
        Dim tot404, tot424, IncSpo, IncCr, IncOth, incpInvt As Decimal

        ' Slots start at 201 because inc is bumped before each assignment.
        Dim inc As Integer = 200
        clsChk = ""
        incpInvt = 0
        Dim dt404Nid As DataTable = New DataTable
        dt404Nid = sql.GetDataTable("Select * From PND404_DET")
        ' Only the first detail row supplies the Nid. f404_NidSpo is used when f404_Nid is empty,
        ' and a single space blanks the field when both are empty.
        If dt404Nid.Rows.Count > 0 Then
            If ChkNull(dt404Nid.Rows(0)("f404_Nid")) <> "" Then
                inc = inc + 1
                AxCryRep2.Formulas(inc) = "f404_Nid = '" & ChkNull(dt404Nid.Rows(0)("f404_Nid")) & "'"
            ElseIf ChkNull(dt404Nid.Rows(0)("f404_NidSpo")) <> "" Then
                inc = inc + 1
                AxCryRep2.Formulas(inc) = "f404_Nid = '" & ChkNull(dt404Nid.Rows(0)("f404_NidSpo")) & "'"
            Else
                inc = inc + 1
                AxCryRep2.Formulas(inc) = "f404_Nid = ' '"
            End If
            ' clsChk records that a detail row exists in either table; it later decides whether
            ' the grand total f404_107 is filled.
            clsChk = "x"
        Else
            ' PND434_Det is the fallback source, and its id is still written under the name
            ' f404_Nid.
            dt404Nid = sql.GetDataTable("Select * From PND434_Det")
            If dt404Nid.Rows.Count > 0 Then
                If ChkNull(dt404Nid.Rows(0)("f434_Nid")) <> "" Then
                    inc = inc + 1
                    AxCryRep2.Formulas(inc) = "f404_Nid = '" & ChkNull(dt404Nid.Rows(0)("f434_Nid")) & "'"
                Else
                    inc = inc + 1
                    AxCryRep2.Formulas(inc) = "f404_Nid = ' '"
                End If
                clsChk = "x"
            End If
        End If

        Dim dt404 As DataTable = New DataTable
        Dim dtTypeInc404 As DataTable = New DataTable
        Dim dtTypeInc404Input2 As DataTable = New DataTable

        ' sSQL ends in "where " so each query below appends its own code filter. Codes 401 and 407
        ' are summed together into f404_101.
        sSQL = "Select sum(f404_Tot) as tot, sum(f404_TotSpo)as totSpo From PND404_DET where "
        dt404 = sql.GetDataTable(sSQL & "f404_IncCode = '401' or f404_IncCode = '407'")
        ' An aggregate without GROUP BY yields one row even when no code matches, with NULL sums.
        ' This branch therefore normally runs and uses up its slot, and the field is blanked only
        ' when both sums are empty.
        If dt404.Rows.Count > 0 Then
            Dim _tot As Decimal = 0
            Dim _totSpo As Decimal = 0
            If ChkNull(dt404.Rows(0)("tot")) <> "" Then
                _tot = CDec(dt404.Rows(0)("tot"))
            End If
            If ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                _totSpo = CDec(dt404.Rows(0)("totSpo"))
            End If
            ' For example, a tot of 1500 and a totSpo of 500 give tot404 = 2000, and the formula
            ' reads f404_101 = '2,000.00'.
            tot404 = _tot + _totSpo
            inc = inc + 1
            If ChkNull(dt404.Rows(0)("tot")) <> "" Or ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(inc) = "f404_101 = '" & Format(tot404, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(inc) = "f404_101 = ' '"
            End If

        End If

        dt404 = sql.GetDataTable(sSQL & "f404_IncCode = '422'")
        If dt404.Rows.Count > 0 Then
            Dim _tot As Decimal = 0
            Dim _totSpo As Decimal = 0
            If ChkNull(dt404.Rows(0)("tot")) <> "" Then
                _tot = CDec(dt404.Rows(0)("tot"))
            End If
            If ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                _totSpo = CDec(dt404.Rows(0)("totSpo"))
            End If
            ' Code 422 goes into f404_102. Its sum is stored in tot424, which is separate from the
            ' PND424 sums further down.
            tot424 = _tot + _totSpo
            inc = inc + 1
            If ChkNull(dt404.Rows(0)("tot")) <> "" Or ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(inc) = "f404_102 = '" & Format(tot424, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(inc) = "f404_102 = ' '"
            End If

        End If

        dt404 = sql.GetDataTable(sSQL & "f404_IncCode = '423'")
        If dt404.Rows.Count > 0 Then
            Dim _tot As Decimal = 0
            Dim _totSpo As Decimal = 0
            If ChkNull(dt404.Rows(0)("tot")) <> "" Then
                _tot = CDec(dt404.Rows(0)("tot"))
            End If
            If ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                _totSpo = CDec(dt404.Rows(0)("totSpo"))
            End If
            ' Code 423 feeds incpInvt, which is also added into the grand total.
            incpInvt = _tot + _totSpo
            inc = inc + 1
            If ChkNull(dt404.Rows(0)("tot")) <> "" Or ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(inc) = "f404_103 = '" & Format(incpInvt, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(inc) = "f404_103 = ' '"
            End If

        End If

        ' PND424 is summed with no filter, current plus spouse, into f404_104.
        sSQL = "Select sum(f424_Tot)as tot, sum(f424_TotSpo) as totSpo From PND424"
        dt404 = sql.GetDataTable(sSQL)
        If dt404.Rows.Count > 0 Then
            Dim _tot As Decimal = 0
            Dim _totSpo As Decimal = 0
            If ChkNull(dt404.Rows(0)("tot")) <> "" Then
                _tot = CDec(dt404.Rows(0)("tot"))
            End If
            If ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                _totSpo = CDec(dt404.Rows(0)("totSpo"))
            End If
            IncSpo = _tot + _totSpo
            inc = inc + 1
            If ChkNull(dt404.Rows(0)("tot")) <> "" Or ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(inc) = "f404_104 = '" & Format(IncSpo, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(inc) = "f404_104 = ' '"
            End If

        End If

        ' The credit columns of PND424 are summed the same way into f404_105.
        sSQL = "Select sum(f424_TotCr) as IncCr, sum(f424_TotCrSpo) as IncCrSpo From PND424"
        dt404 = sql.GetDataTable(sSQL)
        If dt404.Rows.Count > 0 Then
            Dim _tot As Decimal = 0
            Dim _totSpo As Decimal = 0
            If ChkNull(dt404.Rows(0)("IncCr")) <> "" Then
                _tot = CDec(dt404.Rows(0)("IncCr"))
            End If
            If ChkNull(dt404.Rows(0)("IncCrSpo")) <> "" Then
                _totSpo = CDec(dt404.Rows(0)("IncCrSpo"))
            End If
            IncCr = _tot + _totSpo
            inc = inc + 1
            If ChkNull(dt404.Rows(0)("IncCr")) <> "" Or ChkNull(dt404.Rows(0)("IncCrSpo")) <> "" Then
                AxCryRep2.Formulas(inc) = "f404_105 = '" & Format(IncCr, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(inc) = "f404_105 = ' '"
            End If

        End If

        ' Codes 403 to 406 are pooled into one sum for f404_106.
        sSQL = "Select sum(f404_Tot)as tot, sum(f404_TotSpo)as totSpo,f404_IncCode From PND404_DET where f404_IncCode = '403' or f404_IncCode = '404' or f404_IncCode = '405' or f404_IncCode = '406'"
        dt404 = sql.GetDataTable(sSQL)

        ' Only the first matching row's code is looked up in exprate, with single quotes doubled.
        ' Each description row found takes its own slot under the name f404_Other_01, so the
        ' number of slots used here varies and moves the slots of f404_106 and f404_107.
        dtTypeInc404 = sql.GetDataTable("Select f404_IncCode From PND404_DET where f404_IncCode = '403' or f404_IncCode = '404' or f404_IncCode = '405' or f404_IncCode = '406'")
        If dtTypeInc404.Rows.Count > 0 Then
            dtTypeInc404Input2 = sql.GetDataTable("Select desc From exprate Where code = '" & ChkNull(dtTypeInc404.Rows(0)("f404_IncCode")).Replace("'", "''") & "'")
            For Each row As DataRow In dtTypeInc404Input2.Rows
                inc = inc + 1
                If ChkNull(row("desc")) <> "" Then
                    AxCryRep2.Formulas(inc) = "f404_Other_01 = '" & row("desc") & "'"
                Else
                    AxCryRep2.Formulas(inc) = "f404_Other_01 = ' '"
                End If
            Next
        End If
        If dt404.Rows.Count > 0 Then
            Dim _tot As Decimal = 0
            Dim _totSpo As Decimal = 0
            If ChkNull(dt404.Rows(0)("tot")) <> "" Then
                _tot = CDec(dt404.Rows(0)("tot"))
            End If
            If ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                _totSpo = CDec(dt404.Rows(0)("totSpo"))
            End If
            IncOth = _tot + _totSpo
            inc = inc + 1
            If ChkNull(dt404.Rows(0)("tot")) <> "" Or ChkNull(dt404.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(inc) = "f404_106 = '" & Format(IncOth, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(inc) = "f404_106 = ' '"
            End If
        End If
        ' The grand total adds all six group sums. A group whose block was skipped adds zero,
        ' since Decimal locals start at 0.
        Dim tot107 As Decimal = 0
        tot107 = tot404 + tot424 + incpInvt + IncSpo + IncCr + IncOth

        inc = inc + 1
        ' Even when the sums are nonzero, the total is blanked if neither detail table had a row.
        If clsChk <> "" Then
            AxCryRep2.Formulas(inc) = "f404_107 = '" & Format(tot107, "##,##0.00") & "'"
        Else
            AxCryRep2.Formulas(inc) = "f404_107 = ' '"
        End If


    End Sub

End Class
