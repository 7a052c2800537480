' Reads every row of the PND4012 table from a SQLite database and writes, for each row, a run of
' Crystal Reports formula strings into the AxCryRep2 control. Each row yields one identifier
' formula and eleven money formulas, twelve in all. Each money formula adds a main column to its
' "Spo" counterpart and formats the total with a thousands separator and two decimals. When both
' source columns are empty, the formula is set to a single space instead. Formula slots keep
' rising across rows, so each row writes to its own block of indexes.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports AxCrystal
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.IO.Compression
Imports System.Runtime.CompilerServices
Imports Material.DB
Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    Private Sub Frm4012()
        Dim SSQL As String = "select * from PND4012 "
        Dim Dt As DataTable
        Dim dr As DataRow
        Dim sdb = New SQLiteDatabase("Config.ini")
        Dim gSumMny As Decimal
        ' The counter is incremented before every assignment, so the first formula lands in slot
        ' 101. Each row takes 12 slots: row 1 uses 101–112 and row 2 uses 113–124.
        Dim ct = 100
        ' The database path from Flag.DBPath is set on sdb before the query runs, in that order.
        sdb.SQLiteDatabase(Flag.DBPath)
        Dt = sdb.GetDataTable(SSQL)
        ' With an empty table, no formulas are written at all.
        If Dt.Rows.Count > 0 Then
            For Each dr In Dt.Rows
                ' The identifier is the first non-empty value among f401_Nid, f401_NidSpo,
                ' f402_Nid and f402_NidSpo, and it is always written to the formula named
                ' f401_Nid. For example, an empty f401_Nid with f401_NidSpo = "123" gives
                ' "f401_Nid = '123'".
                If Util.ChkNull(dr("f401_Nid")) <> "" Then
                    ct += 1
                    AxCryRep2.Formulas(ct) = "f401_Nid = '" & Util.ChkNull(dr("f401_Nid")) & "'"
                ElseIf Util.ChkNull(dr("f401_NidSpo")) <> "" Then
                    ct += 1
                    AxCryRep2.Formulas(ct) = "f401_Nid = '" & Util.ChkNull(dr("f401_NidSpo")) & "'"
                ElseIf Util.ChkNull(dr("f402_Nid")) <> "" Then
                    ct += 1
                    AxCryRep2.Formulas(ct) = "f401_Nid = '" & Util.ChkNull(dr("f402_Nid")) & "'"
                ElseIf Util.ChkNull(dr("f402_NidSpo")) <> "" Then
                    ct += 1
                    AxCryRep2.Formulas(ct) = "f401_Nid = '" & Util.ChkNull(dr("f402_NidSpo")) & "'"
                Else
                    ct += 1
                    AxCryRep2.Formulas(ct) = "f401_Nid = ' '"
                End If
                ' For example, 1500 and 250.5 sum to 1750.5, which the format below renders as
                ' "1,750.50".
                gSumMny = ChkNTO(dr("f401_Total")) + ChkNTO(dr("f401_TotalSpo"))
                ' The counter advances whichever branch runs, so each field keeps the same offset
                ' within its row's block.
                ct += 1
                ' The summed total is shown when at least one column of the pair is non-empty;
                ' otherwise the field gets a single space.
                If Util.ChkNull(dr("f401_Total")) <> "" Or Util.ChkNull(dr("f401_TotalSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_101 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_101 = ' '"
                End If


                gSumMny = ChkNTO(dr("f401_ExpPd")) + ChkNTO(dr("f401_ExpPdSpo"))
                ct += 1
                If Util.ChkNull(dr("f401_ExpPd")) <> "" Or Util.ChkNull(dr("f401_ExpPdSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_102 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_102 = ' '"
                End If


                gSumMny = ChkNTO(dr("f401_ExpPd1")) + ChkNTO(dr("f401_ExpPd1Spo"))
                ct += 1
                If Util.ChkNull(dr("f401_ExpPd1")) <> "" Or Util.ChkNull(dr("f401_ExpPd1Spo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_103 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_103 = ' '"
                End If


                gSumMny = ChkNTO(dr("f401_ExpPd2")) + ChkNTO(dr("f401_ExpPd2Spo"))
                ct += 1
                If Util.ChkNull(dr("f401_ExpPd2")) <> "" Or Util.ChkNull(dr("f401_ExpPd2Spo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_104 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_104 = ' '"
                End If


                gSumMny = ChkNTO(dr("f401_QpdInc")) + ChkNTO(dr("f401_QpdIncSpo"))
                ct += 1
                If Util.ChkNull(dr("f401_QpdInc")) <> "" Or Util.ChkNull(dr("f401_QpdIncSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_105 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_105 = ' '"
                End If


                ' The savings pair is written under the name f401_Saving and takes the slot
                ' between f401_105 and f401_106, at offset 7 of the row.
                gSumMny = ChkNTO(dr("f401_ExeSaving")) + ChkNTO(dr("f401_ExeSavingSpo"))
                ct += 1
                If Util.ChkNull(dr("f401_ExeSaving")) <> "" Or Util.ChkNull(dr("f401_ExeSavingSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_Saving = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_Saving = ' '"
                End If


                gSumMny = ChkNTO(dr("f401_ExeAmt")) + ChkNTO(dr("f401_ExeAmtSpo"))
                ct += 1
                If Util.ChkNull(dr("f401_ExeAmt")) <> "" Or Util.ChkNull(dr("f401_ExeAmtSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_106 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_106 = ' '"
                End If


                ' The f402 total pair feeds the formula named f401_107, so formula names do not
                ' follow source column prefixes.
                gSumMny = ChkNTO(dr("f402_Total")) + ChkNTO(dr("f402_TotalSpo"))
                ct += 1
                If Util.ChkNull(dr("f402_Total")) <> "" Or Util.ChkNull(dr("f402_TotalSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_107 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_107 = ' '"
                End If

                ' The three f4012 pairs map to f401_108 through f401_110, the last three slots of
                ' each row.
                gSumMny = ChkNTO(dr("f4012_BfExp")) + ChkNTO(dr("f4012_BfExpSpo"))
                ct += 1
                If Util.ChkNull(dr("f4012_BfExp")) <> "" Or Util.ChkNull(dr("f4012_BfExpSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_108 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_108 = ' '"
                End If


                gSumMny = ChkNTO(dr("f4012_Exp")) + ChkNTO(dr("f4012_ExpSpo"))
                ct += 1
                If Util.ChkNull(dr("f4012_Exp")) <> "" Or Util.ChkNull(dr("f4012_ExpSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_109 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_109 = ' '"
                End If


                ' This is the row's twelfth and final formula; the next row's identifier goes into
                ' the following slot.
                gSumMny = ChkNTO(dr("f4012_TotNet")) + ChkNTO(dr("f4012_TotNetSpo"))
                ct += 1
                If Util.ChkNull(dr("f4012_TotNet")) <> "" Or Util.ChkNull(dr("f4012_TotNetSpo")) <> "" Then
                    AxCryRep2.Formulas(ct) = "f401_110 = '" & Format(gSumMny, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(ct) = "f401_110 = ' '"
                End If

            Next
        End If
    End Sub

End Class
