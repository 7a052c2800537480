' Fills the over-65 report's formula slots from summed PND403_DET amounts held in the SQLite
' database at Flag.DBPath. AgeOver403 runs aggregate queries for income code 3003, then 301, then
' 3001 and 3002 combined. It writes each result into AxRptOver65.Formulas as a "name = 'value'"
' string. A local counter, InccodeLast, is advanced before every write, so the fields take
' consecutive slots. Flag.IncAgeOver and Flag.SpoAgeOver decide whether the taxpayer and spouse
' fields are written, and so shift the slot of every later field.
Imports System.Data.SQLite
Imports Material.DB
Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

#Region "old"
    ''' <summary>
    ''' Every assignment first increments InccodeLast, so formulas fill consecutive slots from 30
    ''' upward, and nothing below slot 30 is written here.
    ''' </summary>
    Private Sub AgeOver403()
        Dim AmtCol() As String
        Dim sql As String
        Dim db As New SQLiteDatabase(Flag.DBPath)
        ' InccodeLast is the last formula slot used, so starting at 29 makes the first write land
        ' in slot 30. With one description row and both flags set, the 3003 block uses slots 30 to
        ' 38.
        Dim dt, dtCase As New DataTable, InccodeLast As Integer = 29
        Dim index As Integer
        Dim Inc(), Total(), IncSpo(), Amt65Spo(), Spo() As String
        Dim FMLR65() As String, FMLSpo() As String, IncLast As Decimal
        Dim SpoName() As String
        ' Filtering to one code and grouping by it returns at most one row, so index stays 0 in
        ' the loop below. Later code reads the sums by ordinal (Inc 1, Amt65 2, Tot 3, IncSpo 4,
        ' Amt65Spo 5, TotSpo 6), so the column order here must not change.
        sql = " Select f403_IncCode, sum(f403_Inc)as Inc, sum(f403_65Amt) as Amt65, sum(f403_Tot) as Tot, sum(f403_IncSpo) as IncSpo, sum(f403_65AmtSpo) as Amt65Spo, sum(f403_TotSpo) as TotSpo " &
   " From PND403_DET " &
   " Where f403_IncCode = '3003' " &
   " group by f403_IncCode"
        ' Every name array is sized 0 to 2 and read with the same row counter, index, so one row's
        ' description, amount and checkbox names all come from the same position.
        ReDim Spo(2), AmtCol(2), Inc(2), FMLR65(2), Total(2), IncSpo(2), Amt65Spo(2), FMLSpo(2), SpoName(2)

        Spo(0) = "f403_ckb_1"       '//คนพิการมีเงินได้ (เงินสะสม QLTF,rmf.pvd)
        Spo(1) = "f403_ckb_3"       '//ไม่มีเงินได้(เงินสะสม QLTF,rmf.pvd)
        AmtCol(0) = "f403_ckb_2"     '// อื่น ๆ
        AmtCol(1) = "f403_ckb_4"      '// อื่น ๆ

        ' Arrays on the same line pair up by index: the left one names the taxpayer field and the
        ' right one the spouse field, so row 0 writes to f403_101 and f403_102.
        Inc(0) = "f403_101" : IncSpo(0) = "f403_102"
        Inc(1) = "f403_103" : IncSpo(1) = "f403_104"
        FMLR65(0) = "f403_111" : Amt65Spo(0) = "f403_112"
        FMLR65(1) = "f403_113" : Amt65Spo(1) = "f403_114"
        Total(0) = "f403_121" : FMLSpo(0) = "f403_122"
        Total(1) = "f403_123" : FMLSpo(1) = "f403_124"
        SpoName(0) = "f403_Other_1" : SpoName(1) = "f403_Other_2" : SpoName(2) = "f403_Other_3"

        '// วนลูป เพื่อหา INC Description
        index = 0
        ' For each row the description is written first, then the taxpayer sums, then the spouse
        ' sums, and that order fixes which slot each field takes.
        dt = db.GetDataTable(sql)
        For Each dr1 As DataRow In dt.Rows
            ' Single quotes in the code are doubled, so the value stays one SQL string literal
            ' inside the WHERE clause.
            dtCase = db.GetDataTable("Select desc From exprate Where code = '" & ChkNull(dr1("f403_IncCode")).Replace("'", "''") & "'")

            '//==Inccode Description==//
            For Each drDes As DataRow In dtCase.Rows
                ' Every description row uses a slot. When ChkNull gives an empty string, the field
                ' is set to a single space rather than left unassigned.
                InccodeLast += 1
                If ChkNull(drDes("desc")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = SpoName(index) & " = '" & ChkNull(drDes("desc")) & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = SpoName(index) & " = ' '"
                End If
            Next
            If Flag.IncAgeOver Then
                InccodeLast += 1
                If ChkNull(dr1("Inc")) <> "" Then
                    ' dr1(1) is the Inc sum read by ordinal. The format "##,##0.00" renders
                    ' 1234567.5 as 1,234,567.50.
                    AxRptOver65.Formulas(InccodeLast) = Inc(index) & " = '" & Format(dr1(1), "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = Inc(index) & " = ' '"
                End If

                InccodeLast += 1
                If ChkNull(dr1("Amt65")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = FMLR65(index) & " = '" & Format(dr1(2), "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = FMLR65(index) & " = ' '"
                End If

                InccodeLast += 1
                If ChkNull(dr1("Tot")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = Total(index) & " = '" & Format(dr1(3), "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = Total(index) & " = ' '"
                End If
                ' This slot is used even when the If below writes nothing, so in this block the
                ' spouse fields land in the same slots whether or not the checkbox formula is set.
                InccodeLast += 1 '///spaec
                ' The checkbox is set to '0' when at least one of the three sums is non-empty. If
                ' all three are empty, the slot stays unassigned.
                If ChkNull(dr1("Inc")) <> "" Or ChkNull(dr1("Amt65")) <> "" Or ChkNull(dr1("Tot")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = Spo(index) & " = '0'"
                End If
            End If
            ' Mirrors the taxpayer block, using ordinals 4 to 6, the right-hand names, and AmtCol
            ' for the checkbox.
            If Flag.SpoAgeOver Then
                InccodeLast += 1
                If ChkNull(dr1("IncSpo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = IncSpo(index) & " = '" & Format(dr1(4), "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = IncSpo(index) & " = ' '"
                End If

                InccodeLast += 1
                If ChkNull(dr1("Amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = Amt65Spo(index) & " = '" & Format(dr1(5), "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = Amt65Spo(index) & " = ' '"
                End If

                InccodeLast += 1
                If ChkNull(dr1("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = FMLSpo(index) & " = '" & Format(dr1(6), "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = FMLSpo(index) & " = ' '"
                End If
                InccodeLast += 1 '///spaec
                If ChkNull(dr1("IncSpo")) <> "" Or ChkNull(dr1("Amt65Spo")) <> "" Or ChkNull(dr1("TotSpo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = AmtCol(index) & " = '0'"
                End If
            End If

            ' Moves every name array to the next entry for the next grouped row.
            index += 1
        Next


        ' The WHERE clause is left open, and each use appends its own quoted code or condition.
        ' There is no GROUP BY, so SQLite returns one row even when nothing matches, with null
        ' sums in that case.
        sql = " Select f403_IncCode, sum(f403_Inc) as inc, sum(f403_65Amt)as amt65, sum(f403_Tot)as tot, sum(f403_IncSpo)as incSpo, sum(f403_65AmtSpo)as amt65Spo, sum(f403_TotSpo)as totSpo " &
 "From PND403_DET " &
 " Where f403_IncCode = "

        '//==คำอธิบาย 5==//
        dt = db.GetDataTable(sql & "'301'")
        ' Because the query aggregates without GROUP BY, this check passes whenever the query
        ' runs. Whether each field is empty is decided by ChkNull, field by field.
        If dt.Rows.Count > 0 Then
            If Flag.IncAgeOver Then
                ' IncLast holds ChkNTO's value for the column, and that value is what gets
                ' formatted. The emptiness test reads the raw column through ChkNull instead.
                ' IncLast is reused for all six fields of each block.
                IncLast = ChkNTO(dt.Rows(0).Item("inc"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("inc")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_105" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_105" & " = ' '"
                End If

                IncLast = ChkNTO(dt.Rows(0).Item("amt65"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("amt65")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_115" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_115" & " = ' '"
                End If

                IncLast = ChkNTO(dt.Rows(0).Item("tot"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("tot")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_125" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_125" & " = ' '"
                End If
                ' Unlike the 3003 block, the slot is advanced only inside this If. When all three
                ' sums are empty, no slot is used and the spouse fields move up by one. With both
                ' flags set and slot 38 used last, the taxpayer fields take 39 to 41, the checkbox
                ' takes 42 and the spouse fields take 43 to 45; without the checkbox, the spouse
                ' fields take 42 to 44.
                If ChkNull(dt.Rows(0).Item("inc")) <> "" Or ChkNull(dt.Rows(0).Item("amt65")) <> "" Or ChkNull(dt.Rows(0).Item("tot")) <> "" Then
                    InccodeLast += 1 '///spaec
                    AxRptOver65.Formulas(InccodeLast) = "f403_ckb_5" & " = '0'"
                End If
            End If
            ' Writes the spouse sums for code 301 to f403_106, f403_116 and f403_126, then
            ' f403_ckb_6, following the same conditional slot rule.
            If Flag.SpoAgeOver Then
                IncLast = ChkNTO(dt.Rows(0).Item("incSpo"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("incSpo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_106" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_106" & " = ' '"
                End If

                IncLast = ChkNTO(dt.Rows(0).Item("amt65Spo"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_116" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_116" & " = ' '"
                End If

                IncLast = ChkNTO(dt.Rows(0).Item("totSpo"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("totSpo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_126" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_126" & " = ' '"
                End If

                If ChkNull(dt.Rows(0).Item("incSpo")) <> "" Or ChkNull(dt.Rows(0).Item("amt65Spo")) <> "" Or ChkNull(dt.Rows(0).Item("totSpo")) <> "" Then
                    InccodeLast += 1 '///spaec
                    AxRptOver65.Formulas(InccodeLast) = "f403_ckb_6" & " = '0'"
                End If
            End If
        End If

        '//==คำอธิบาย6 และ 7==//
        dt = db.GetDataTable(sql & "'3001' or f403_IncCode='3002'")
        ' The appended text makes the condition f403_IncCode = '3001' or f403_IncCode='3002', so
        ' the sums cover both codes in one row and are written as a single set of fields.
        If dt.Rows.Count > 0 Then
            If Flag.IncAgeOver Then
                IncLast = ChkNTO(dt.Rows(0).Item("inc"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("inc")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_107" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_107" & " = ' '"
                End If

                IncLast = ChkNTO(dt.Rows(0).Item("amt65"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("amt65")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_117" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_117" & " = ' '"
                End If

                IncLast = ChkNTO(dt.Rows(0).Item("tot"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("tot")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_127" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_127" & " = ' '"
                End If
                If ChkNull(dt.Rows(0).Item("inc")) <> "" Or ChkNull(dt.Rows(0).Item("amt65")) <> "" Or ChkNull(dt.Rows(0).Item("tot")) <> "" Then
                    InccodeLast += 1 '///spaec
                    AxRptOver65.Formulas(InccodeLast) = "f403_ckb_7" & " = '0'"
                End If
            End If

            ' Spouse sums for the combined codes go to f403_108, f403_118 and f403_129, then
            ' f403_ckb_8.
            If Flag.SpoAgeOver Then

                IncLast = ChkNTO(dt.Rows(0).Item("incSpo"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("incSpo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_108" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_108" & " = ' '"
                End If

                IncLast = ChkNTO(dt.Rows(0).Item("amt65Spo"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("amt65Spo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_118" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_118" & " = ' '"
                End If

                IncLast = ChkNTO(dt.Rows(0).Item("totSpo"))
                InccodeLast += 1
                If ChkNull(dt.Rows(0).Item("totSpo")) <> "" Then
                    AxRptOver65.Formulas(InccodeLast) = "f403_129" & " = '" & Format(IncLast, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(InccodeLast) = "f403_129" & " = ' '"
                End If

                ' This is the last slot the routine can use. InccodeLast is local, so the count
                ' ends here and nothing after this routine continues the numbering.
                If ChkNull(dt.Rows(0).Item("incSpo")) <> "" Or ChkNull(dt.Rows(0).Item("amt65Spo")) <> "" Or ChkNull(dt.Rows(0).Item("totSpo")) <> "" Then
                    InccodeLast += 1 '///spaec
                    AxRptOver65.Formulas(InccodeLast) = "f403_ckb_8" & " = '0'"
                End If
            End If
        End If
    End Sub


#End Region
End Class
