' Builds the over-65 income section of a report by reading summed amounts from a local SQLite
' database and writing them as string formulas into the numbered Formulas slots of AxRptOver65.
' Control runs through fixed stages: up to four ordinary income codes from PND408_DET, then code
' 846, then code 841, then the 842_ family, then two passes over LTFRMF for its R and L columns.
' One running counter, iCnt, picks each slot, and every stage continues from where the previous
' one stopped. So the order of stages, and of the increments within them, fixes which slot each
' value lands in. The IncAgeOver and SpoAgeOver flags decide whether the taxpayer block, the
' spouse block or both are written for each stage.
Imports Material.DB
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is returned. Its only output is the formula text assigned to AxRptOver65 slots, each
    ''' in the form name = 'text'. Every amount is formatted with two decimals, and a missing amount
    ''' becomes a single space.
    ''' </summary>
    Private Sub AgeOver408()
        ' Each array maps a row position i (0 to 3) to a report field name. Taxpayer fields take
        ' odd suffixes and spouse fields take even ones, so row 0 maps to f408_101 for the
        ' taxpayer and f408_102 for the spouse.
        Dim arrChkIncAgeOver(3), arrChkSpoAgeOver(3) As String
        Dim arrNoOfPayIncAgeOver(3), arrNoOf65AmtIncAgeOver(3), arrTotIncAgeOver(3) As String
        Dim arrNoOfPaySpoAgeOver(3), arrNoOf65AmtSpoAgeOver(3), arrTotSpoAgeOver(3) As String
        Dim arrIncCode(3) As String

        ' The one database handle used for every query in this method.
        Dim myDB As New SQLiteDatabase(DBPath)
        Dim i, iCnt As Integer
        Dim dt, dt1 As New DataTable
        Dim SQL As String
        ' Each slot index is incremented before use, so the first formula written here goes into
        ' slot 509.
        iCnt = 508
        i = 0

        ' These are the names of the description fields that label each of the four income-code
        ' rows.
        arrIncCode(0) = "f408_Etc_1" : arrIncCode(1) = "f408_Etc_2" : arrIncCode(2) = "f408_Etc_3" : arrIncCode(3) = "f408_Etc_4"


        arrChkIncAgeOver(0) = "f408_ckb_1" : arrChkIncAgeOver(1) = "f408_ckb_3" : arrChkIncAgeOver(2) = "f408_ckb_5" : arrChkIncAgeOver(3) = "f408_ckb_7"
        arrChkSpoAgeOver(0) = "f408_ckb_2" : arrChkSpoAgeOver(1) = "f408_ckb_4" : arrChkSpoAgeOver(2) = "f408_ckb_6" : arrChkSpoAgeOver(3) = "f408_ckb_8"

        arrNoOfPayIncAgeOver(0) = "f408_101" : arrNoOfPaySpoAgeOver(0) = "f408_102" : arrNoOfPayIncAgeOver(1) = "f408_103" : arrNoOfPaySpoAgeOver(1) = "f408_104"
        arrNoOfPayIncAgeOver(2) = "f408_105" : arrNoOfPaySpoAgeOver(2) = "f408_106" : arrNoOfPayIncAgeOver(3) = "f408_107" : arrNoOfPaySpoAgeOver(3) = "f408_108"

        arrNoOf65AmtIncAgeOver(0) = "f408_111" : arrNoOf65AmtSpoAgeOver(0) = "f408_112" : arrNoOf65AmtIncAgeOver(1) = "f408_113" : arrNoOf65AmtSpoAgeOver(1) = "f408_114"
        arrNoOf65AmtIncAgeOver(2) = "f408_115" : arrNoOf65AmtSpoAgeOver(2) = "f408_116" : arrNoOf65AmtIncAgeOver(3) = "f408_117" : arrNoOf65AmtSpoAgeOver(3) = "f408_118"

        arrTotIncAgeOver(0) = "f408_121" : arrTotSpoAgeOver(0) = "f408_122" : arrTotIncAgeOver(1) = "f408_123" : arrTotSpoAgeOver(1) = "f408_124"
        arrTotIncAgeOver(2) = "f408_125" : arrTotSpoAgeOver(2) = "f408_126" : arrTotIncAgeOver(3) = "f408_127" : arrTotSpoAgeOver(3) = "f408_128"

        ' The statement is left open after "Where f408_IncCode" so each stage can append its own
        ' comparison. The later code reads the sums by position: row(1) to row(3) are the taxpayer
        ' values and row(4) to row(6) are the spouse values.
        SQL = " Select f408_IncCode, sum(f408_Inc) as inc, sum(f408_65Amt)as amt65, sum(f408_Tot)as tot, sum(f408_IncSpo)as incSpo, sum(f408_65AmtSpo)as amt65Spo, sum(f408_TotSpo)as totSpo From PND408_DET " &
              " Where f408_IncCode "
        ' Gives one grouped row per income code that is not handled elsewhere. In SQL LIKE,
        ' '842_%' matches codes that start with 842 and have at least one more character. Codes
        ' 847 and 848 are excluded here and are not read anywhere else in this method.
        dt = myDB.GetDataTable(SQL & " <> '841' and f408_IncCode <> '842' and f408_IncCode <> '846' and f408_IncCode <> '847' and f408_IncCode <> '848' and f408_IncCode not like '842_%' group by f408_IncCode ")
        For Each row As DataRow In dt.Rows
            ' The counter i grows for every row, including those past the limit, so only the first
            ' four codes reach the report and the rest are ignored.
            If i < 4 Then
                ' Doubling any apostrophe keeps the code inside the SQL string literal.
                dt1 = myDB.GetDataTable("Select desc From exprate Where code = '" & Replace(ChkNull(row("f408_IncCode")), "'", "''") & "'")
                ' One slot is used for each matching exprate row. If no row matches, no slot is
                ' used, and every later slot number for this code moves down by one.
                For Each row1 As DataRow In dt1.Rows
                    iCnt += 1
                    If ChkNull(row1("desc")) <> "" Then
                        Me.AxRptOver65.Formulas(iCnt) = arrIncCode(i) & " = '" & ChkNull(row1("desc")) & "'"
                    Else
                        Me.AxRptOver65.Formulas(iCnt) = arrIncCode(i) & " = ' '"
                    End If
                Next
                ' When enabled, the taxpayer block uses four slots in a row: payment amount,
                ' over-65 amount, total, then the checkbox.
                If IncAgeOver = True Then
                    iCnt += 1 'Inc AgeOver
                    If ChkNull(row(1)) <> "" Then
                        ' A value of 12345.5 becomes '12,345.50', and 0 becomes '0.00'.
                        Me.AxRptOver65.Formulas(iCnt) = arrNoOfPayIncAgeOver(i) & " = '" & Format(row(1), "##,##0.00") & "'"
                    Else
                        Me.AxRptOver65.Formulas(iCnt) = arrNoOfPayIncAgeOver(i) & " = ' '"
                    End If
                    iCnt += 1
                    If ChkNull(row(2)) <> "" Then
                        Me.AxRptOver65.Formulas(iCnt) = arrNoOf65AmtIncAgeOver(i) & " = '" & Format(row(2), "##,##0.00") & "'"
                    Else
                        Me.AxRptOver65.Formulas(iCnt) = arrNoOf65AmtIncAgeOver(i) & " = ' '"
                    End If
                    iCnt += 1
                    If ChkNull(row(3)) <> "" Then
                        Me.AxRptOver65.Formulas(iCnt) = arrTotIncAgeOver(i) & " = '" & Format(row(3), "##,##0.00") & "'"
                    Else
                        Me.AxRptOver65.Formulas(iCnt) = arrTotIncAgeOver(i) & " = ' '"
                    End If
                    ' The checkbox slot is counted even when nothing is assigned to it, so the
                    ' slots that follow keep fixed positions.
                    iCnt += 1
                    If ChkNull(row(1)) <> "" Or ChkNull(row(2)) <> "" Or ChkNull(row(3)) <> "" Then
                        Me.AxRptOver65.Formulas(iCnt) = arrChkIncAgeOver(i) & " = '" & "0" & "'"
                    End If
                End If
                ' The spouse block repeats the same four-slot pattern using columns 4 to 6 and the
                ' even-numbered field names.
                If SpoAgeOver = True Then
                    iCnt += 1 'Spo AgeOver
                    If ChkNull(row(4)) <> "" Then
                        Me.AxRptOver65.Formulas(iCnt) = arrNoOfPaySpoAgeOver(i) & " = '" & Format(row(4), "##,##0.00") & "'"
                    Else
                        Me.AxRptOver65.Formulas(iCnt) = arrNoOfPaySpoAgeOver(i) & " = ' '"
                    End If
                    iCnt += 1
                    If ChkNull(row(5)) <> "" Then
                        Me.AxRptOver65.Formulas(iCnt) = arrNoOf65AmtSpoAgeOver(i) & " = '" & Format(row(5), "##,##0.00") & "'"
                    Else
                        Me.AxRptOver65.Formulas(iCnt) = arrNoOf65AmtSpoAgeOver(i) & " = ' '"
                    End If
                    iCnt += 1
                    If ChkNull(row(6)) <> "" Then
                        Me.AxRptOver65.Formulas(iCnt) = arrTotSpoAgeOver(i) & " = '" & Format(row(6), "##,##0.00") & "'"
                    Else
                        Me.AxRptOver65.Formulas(iCnt) = arrTotSpoAgeOver(i) & " = ' '"
                    End If
                    iCnt += 1
                    If ChkNull(row(4)) <> "" Or ChkNull(row(5)) <> "" Or ChkNull(row(6)) <> "" Then
                        Me.AxRptOver65.Formulas(iCnt) = arrChkSpoAgeOver(i) & " = '" & "0" & "'"
                    End If
                End If
            End If
            i += 1
        Next

        'เงินได้มาตรา 240 (ม.40 (5)) = f408_109
        iCnt = 550
        ' Slot numbering restarts at 550 here, so this stage does not depend on how many slots the
        ' first stage used. An aggregate query with no GROUP BY returns exactly one row even when
        ' no detail rows match, so this loop body always runs once.
        dt = myDB.GetDataTable(SQL & " = '846'")
        For Each row As DataRow In dt.Rows
            If IncAgeOver = True Then
                iCnt += 1
                If ChkNull(row(1)) <> "" Or ChkNull(row(2)) <> "" Or ChkNull(row(3)) <> "" Then
                    iCnt += 1
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_9 = '" & "0" & "'"
                End If

                ' For code 846, the taxpayer amounts go to f408_109, f408_119 and f408_129.
                iCnt += 1
                If ChkNull(row(1)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_109 = '" & Format(row(1), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_109 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(2)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_119 = '" & Format(row(2), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_119 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(3)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_129 = '" & Format(row(3), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_129 = ' '"
                End If

            End If
            ' The spouse amounts for code 846 go to f408_110, f408_120 and f408_130, with
            ' f408_ckb_10 marked when any of them is present.
            If SpoAgeOver = True Then
                iCnt += 1
                If ChkNull(row(4)) <> "" Or ChkNull(row(5)) <> "" Or ChkNull(row(6)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_10 = '" & "0" & "'"
                End If
                iCnt += 1
                If ChkNull(row(4)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_110 = '" & Format(row(4), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_110 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(5)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_120 = '" & Format(row(5), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_120 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(6)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_130 = '" & Format(row(6), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_130 = ' '"
                End If
            End If
        Next

        'เงินได้ตามมาตรา 3 เตรส
        dt = myDB.GetDataTable(SQL & " = '841'")
        ' Numbering continues from the 846 stage. The taxpayer results go to f408_201, f408_301
        ' and f408_401, and the spouse results go to f408_202, f408_302 and f408_402.
        For Each row As DataRow In dt.Rows
            If IncAgeOver = True Then
                iCnt += 1
                ' The checkbox is marked as soon as any one of the three taxpayer sums is
                ' non-empty, even if the other two are not.
                If ChkNull(row(1)) <> "" Or ChkNull(row(2)) <> "" Or ChkNull(row(3)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_11 = '" & "0" & "'" 'No001
                End If
                iCnt += 1
                If ChkNull(row(1)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_201 = '" & Format(row(1), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_201 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(2)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_301 = '" & Format(row(2), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_301 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(3)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_401 = '" & Format(row(3), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_401 = ' '"
                End If
            End If
            If SpoAgeOver = True Then
                iCnt += 1
                If ChkNull(row(4)) <> "" Or ChkNull(row(5)) <> "" Or ChkNull(row(6)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_12 = '" & "0" & "'" 'No001
                End If
                iCnt += 1
                If ChkNull(row(4)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_202 = '" & Format(row(4), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_202 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(5)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_302 = '" & Format(row(5), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_302 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(6)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_402 = '" & Format(row(6), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_402 = ' '"
                End If
            End If
        Next

        'เงินได้มาตรา 3 ตรี
        dt = myDB.GetDataTable(SQL & " like '842_%'")
        ' Because there is no GROUP BY, every code matching 842_% is added into a single row. That
        ' one total feeds f408_203 to f408_404.
        For Each row As DataRow In dt.Rows
            If IncAgeOver = True Then
                iCnt += 1
                If ChkNull(row(1)) <> "" Or ChkNull(row(2)) <> "" Or ChkNull(row(3)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_13 = '" & "0" & "'"
                End If
                iCnt += 1
                If ChkNull(row(1)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_203 = '" & Format(row(1), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_203 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(2)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_303 = '" & Format(row(2), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_303 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(3)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_403 = '" & Format(row(3), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_403 = ' '"
                End If
            End If
            If SpoAgeOver = True Then
                iCnt += 1
                If ChkNull(row(4)) <> "" Or ChkNull(row(5)) <> "" Or ChkNull(row(6)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_14 = '" & "0" & "'"
                End If
                iCnt += 1
                If ChkNull(row(4)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_204 = '" & Format(row(4), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_204 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(5)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_304 = '" & Format(row(5), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_304 = ' '"
                End If
                iCnt += 1
                If ChkNull(row(6)) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_404 = '" & Format(row(6), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_404 = ' '" 'end No001
                End If
            End If
        Next
        ' LTFRMF holds paired R and L columns, each with a taxpayer and a spouse version. These
        ' are read by name rather than position because the column order differs from the
        ' PND408_DET queries.
        SQL = "Select f408R_NoExc,f408R_NoExcSpo,  f408R_65Amt, f408R_65AmtSpo,  f408R_Tot, f408R_TotSpo,  f408L_NoExc, f408L_NoExcSpo,  f408L_65Amt, f408L_65AmtSpo,  f408L_Tot, f408L_TotSpo  " 'p 8
        SQL &= " From LTFRMF "
        dt = myDB.GetDataTable(SQL)

        ' This first pass writes only the R columns. If LTFRMF has more than one row, each row
        ' uses another set of slots.
        For Each row As DataRow In dt.Rows
            If IncAgeOver = True Then
                iCnt += 1
                ' Unlike the detail stages, only the two parts decide the checkbox here; the total
                ' column is not tested.
                If ChkNull(row("f408R_NoExc")) <> "" Or ChkNull(row("f408R_65Amt")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_15 = '" & "0" & "'"
                End If
                iCnt += 1
                If ChkNull(row("f408R_NoExc")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_205 = '" & Format(row("f408R_NoExc"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_205 = ' '"
                End If
                iCnt += 1
                If ChkNull(row("f408R_65Amt")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_305 = '" & Format(row("f408R_65Amt"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_305 = ' '"
                End If
                iCnt += 1
                ' The total is shown only when at least one part is present and the stored total
                ' is itself non-empty. Otherwise the field is blanked.
                If (ChkNull(row("f408R_NoExc")) <> "" Or ChkNull(row("f408R_65Amt")) <> "") And ChkNull(row("f408R_Tot")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_405 = '" & Format(row("f408R_Tot"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_405 = ' '"
                End If
            End If
            If SpoAgeOver = True Then
                iCnt += 1
                If ChkNull(row("f408R_NoExcSpo")) <> "" Or ChkNull(row("f408R_65AmtSpo")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_16 = '" & "0" & "'"
                End If
                iCnt += 1
                If ChkNull(row("f408R_NoExcSpo")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_206 = '" & Format(row("f408R_NoExcSpo"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_206 = ' '"
                End If
                iCnt += 1
                If ChkNull(row("f408R_65AmtSpo")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_306 = '" & Format(row("f408R_65AmtSpo"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_306 = ' '"
                End If
                iCnt += 1
                ' This applies the same rule to the spouse total. For example, if NoExcSpo and
                ' 65AmtSpo are both empty, f408_406 is blank whatever f408R_TotSpo holds.
                If (ChkNull(row("f408R_NoExcSpo")) <> "" Or ChkNull(row("f408R_65AmtSpo")) <> "") And ChkNull(row("f408R_TotSpo")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_406 = '" & Format(row("f408R_TotSpo"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_406 = ' '"
                End If
            End If
        Next
        'p  8 ขอยกไป p 9 
        For Each row As DataRow In dt.Rows

            ' This second pass over the same table writes the L columns, so all of its slots come
            ' after every R slot.
            If IncAgeOver = True Then
                iCnt += 1
                If ChkNull(row("f408L_NoExc")) <> "" Or ChkNull(row("f408L_65Amt")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_17 = '" & "0" & "'"
                End If
                iCnt += 1
                If ChkNull(row("f408L_NoExc")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_207 = '" & Format(row("f408L_NoExc"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_207 = ' '"
                End If
                iCnt += 1
                If ChkNull(row("f408L_65Amt")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_307 = '" & Format(row("f408L_65Amt"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_307 = ' '"
                End If
                iCnt += 1
                ' This condition checks only the two part columns; the emptiness of f408L_Tot
                ' itself is not checked before it is formatted.
                If ChkNull(row("f408L_NoExc")) <> "" Or ChkNull(row("f408L_65Amt")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_407 = '" & Format(row("f408L_Tot"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_407 = ' '"
                End If
            End If
            If SpoAgeOver = True Then
                iCnt += 1
                ' The spouse L block fills f408_ckb_18 and f408_208 to f408_408 in the same
                ' four-slot order as the taxpayer block.
                If ChkNull(row("f408L_NoExcSpo")) <> "" Or ChkNull(row("f408L_65AmtSpo")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_ckb_18 = '" & "0" & "'"
                End If
                iCnt += 1
                If ChkNull(row("f408L_NoExcSpo")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_208 = '" & Format(row("f408L_NoExcSpo"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_208 = ' '"
                End If
                iCnt += 1
                If ChkNull(row("f408L_65AmtSpo")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_308 = '" & Format(row("f408L_65AmtSpo"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_308 = ' '"
                End If
                iCnt += 1
                ' As with the taxpayer L total, only the two part columns decide whether
                ' f408L_TotSpo is formatted into f408_408.
                If ChkNull(row("f408L_NoExcSpo")) <> "" Or ChkNull(row("f408L_65AmtSpo")) <> "" Then
                    Me.AxRptOver65.Formulas(iCnt) = "f408_408 = '" & Format(row("f408L_TotSpo"), "##,##0.00") & "'"
                Else
                    Me.AxRptOver65.Formulas(iCnt) = "f408_408 = ' '"
                End If
            End If
        Next

    End Sub

End Class
