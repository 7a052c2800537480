' Copies income figures from the SQLite database at Flag.DBPath into numbered formula slots of
' AxRptOver65, each slot getting text of the form field = 'value'. AgeOverC42 reads table
' IncomeC42 into slots from 701 upward, and AgeOverNo8 reads PND409_DET into slots from 601
' upward. In both, the Inc part is written only when Flag.IncAgeOver is set and the Spo part only
' when Flag.SpoAgeOver is set. Amounts use the pattern ##,##0.00, and a value that Util.ChkNull
' turns into an empty string is written as a single space. sum totals string amounts, and editing
' txtName clears Flag.Saved.
Imports Material
Imports Material.DB

Partial Public Class FrmSave
    Inherits Form

#Region "AgeOverC42"
    'ข้อมูล 4 หน้า 4/2
    Private Sub AgeOverC42()

        Dim SQL As String

        'ต้องอาย
        Dim chkA(2), chkB(2) As String
        Dim Inc(2), TolIncome(2) As String
        Dim Withhold(2) As String
        'ไม่ได้ต้องอาย
        Dim exclIncome(2), exTolIncome(2) As String
        Dim exWithhold(2) As String
        Dim oSql As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)
        Dim dt = New DataTable()
        Dim tmpDt = New DataTable()
        ' Each query is counted again at every Count() call below, so these stay live views of
        ' Flag.NaviMenu rather than a snapshot.
        Dim oC42Inc = From r In Flag.NaviMenu Where r.index = 14 And r.Status = True
        Dim oC42eInc = From r In Flag.NaviMenu Where r.index = 15 And r.Status = True
        'Step4
        'หน้า 4/2
        Dim index As Integer = 700
        Dim i As Integer = 0
        Dim tblname(1) As String
        Dim BaseSql As String

        chkA(0) = "fC42_Chk26_1"
        chkB(0) = "fC42_Chk26_2"
        chkA(1) = "fC42_Chk27_1"
        chkB(1) = "fC42_Chk27_2"
        chkA(2) = "fC42_Chk28_1"
        chkB(2) = "fC42_Chk28_2"

        Inc(0) = "fC42_26_1"
        exclIncome(0) = "fC42_26_4"
        Inc(1) = "fC42_27_1"
        exclIncome(1) = "fC42_27_4"
        Inc(2) = "fC42_28_1"
        exclIncome(2) = "fC42_28_4"

        TolIncome(0) = "fC42_26_2"
        exTolIncome(0) = "fC42_26_5"
        TolIncome(1) = "fC42_27_2"
        exTolIncome(1) = "fC42_27_5"
        TolIncome(2) = "fC42_28_2"
        exTolIncome(2) = "fC42_28_5"

        Withhold(0) = "fC42_26_3"
        exWithhold(0) = "fC42_26_6"
        Withhold(1) = "fC42_27_3"
        exWithhold(1) = "fC42_27_6"
        Withhold(2) = "fC42_28_3"
        exWithhold(2) = "fC42_28_6"



        tblname(0) = "Inc"
        tblname(1) = "Spo"

        ' This is a two-step template: the first String.Format puts column names that still
        ' contain {0}, and the second fills {0} with the table suffix.
        BaseSql = "Select {0},{1},{2} From IncomeC42 "

        Dim tblColumn As String = ""

        ' If neither menu entry is active exactly once, no query runs and no slot from 701 upward
        ' is touched.
        If (oC42Inc.Count() = 1 Or oC42eInc.Count() = 1) Then
            If (oC42Inc.Count() = 1) Then
                tblColumn = String.Format(BaseSql, "InclIncome{0}", "InclY65{0}", "InclTol{0}")
            End If

            ' When both entries are active, this assignment replaces the Incl columns, so the excl
            ' columns are the ones read.
            If (oC42eInc.Count() = 1) Then
                tblColumn = String.Format(BaseSql, "exclIncome{0}", "exclY65{0}", "exclTol{0}")
            End If

            For Each curtbl As String In tblname
                For i = 0 To 2
                    ' For example, curtbl "Inc" with i = 1 gives "Select
                    ' InclIncomeInc27,InclY65Inc27,InclTolInc27 From IncomeC42 " when the Incl
                    ' columns were chosen.
                    SQL = String.Format(tblColumn, curtbl & (26 + i))
                    dt = oSql.GetDataTable(SQL)
                    ' Only the first row is read. An empty result uses no slots, so the slot
                    ' numbers of every later field move down.
                    If (dt.Rows.Count > 0) Then

                        If (curtbl = "Inc") Then

                            If (Flag.IncAgeOver) Then
                                ' Index is raised before each write, so with both flags set and
                                ' every query returning a row, Inc26 fills 701 to 703, Inc28 ends
                                ' at 709 and Spo26 starts at 710. The last slot is 718.
                                index = index + 1
                                'ภง.ด.90
                                If (Util.ChkNull(dt(0).Item(0)) <> "") Then
                                    AxRptOver65.Formulas(index) = Inc(i) & " = '" & Format(dt(0).Item(0), "##,##0.00") & "'"
                                Else
                                    AxRptOver65.Formulas(index) = Inc(i) & " = ' '"
                                End If

                                index = index + 1
                                If (Util.ChkNull(dt(0).Item(1)) <> "") Then
                                    AxRptOver65.Formulas(index) = TolIncome(i) & " = '" & Format(dt(0).Item(1), "##,##0.00") & "'"
                                Else
                                    AxRptOver65.Formulas(index) = TolIncome(i) & " = ' '"
                                End If

                                index = index + 1
                                If (Util.ChkNull(dt(0).Item(2)) <> "") Then
                                    AxRptOver65.Formulas(index) = Withhold(i) & " = '" & Format(dt(0).Item(2), "##,##0.00") & "'"
                                Else
                                    AxRptOver65.Formulas(index) = Withhold(i) & " = ' '"
                                End If
                            End If

                        Else 'SPO
                            ' Spo rows write to the exclIncome, exTolIncome and exWithhold field
                            ' names, whichever column set tblColumn picked.
                            If (Flag.SpoAgeOver) Then

                                index = index + 1
                                'ภง.ด.90
                                If (Util.ChkNull(dt(0).Item(0)) <> "") Then
                                    AxRptOver65.Formulas(index) = exclIncome(i) & " = '" & Format(dt(0).Item(0), "##,##0.00") & "'"
                                Else
                                    AxRptOver65.Formulas(index) = exclIncome(i) & " = ' '"
                                End If
                                index = index + 1
                                If (Util.ChkNull(dt(0).Item(1)) <> "") Then
                                    AxRptOver65.Formulas(index) = exTolIncome(i) & " = '" & Format(dt(0).Item(1), "##,##0.00") & "'"
                                Else
                                    AxRptOver65.Formulas(index) = exTolIncome(i) & " = ' '"
                                End If

                                index = index + 1
                                If (Util.ChkNull(dt(0).Item(2)) <> "") Then
                                    AxRptOver65.Formulas(index) = exWithhold(i) & " = '" & Format(dt(0).Item(2), "##,##0.00") & "'"
                                Else
                                    AxRptOver65.Formulas(index) = exWithhold(i) & " = ' '"
                                End If
                            End If

                        End If

                    End If

                    ' dt is replaced by the next GetDataTable call, so this only empties the table
                    ' that was just read.
                    dt.Clear()
                Next
            Next
        End If
    End Sub

#End Region

#Region "AgeOverNo8"
    '409
    Private Sub AgeOverNo8()

        Dim chkA(), chkB() As String
        Dim Inc(), TolIncome(), Withhold() As String
        Dim exIncome(), exTolIncome(), exWithhold() As String
        Dim EtcFiled() As String

        Dim oSql As SQLiteDatabase
        Dim dt2, dt3 As DataTable
        Dim SQL As String


        'ต้องอาย
        ReDim EtcFiled(2)
        ReDim chkA(2), chkB(2)


        ' These fields get the 1-based row number, so the first three rows of PND409_DET are
        ' printed as items 1 to 3.
        EtcFiled(0) = "f409_Etc_1"
        EtcFiled(1) = "f409_Etc_2"
        EtcFiled(2) = "f409_Etc_3"

        chkA(0) = "No8_1"
        chkB(0) = "No8_2"

        chkA(1) = "No8_3"
        chkB(1) = "No8_4"

        chkA(2) = "No8_5"
        chkB(2) = "No8_6"
        'ต้องอาย


        ReDim Inc(2), TolIncome(2), Withhold(2)
        ReDim exIncome(2), exTolIncome(2), exWithhold(2)
        Inc(0) = "f408_501"
        exIncome(0) = "f408_502"

        Inc(1) = "f408_503"
        exIncome(1) = "f408_504"

        Inc(2) = "f408_505"
        exIncome(2) = "f408_506"
        'หน้า 3 เงินเดือน
        TolIncome(0) = "f408_507"
        exTolIncome(0) = "f408_508"
        TolIncome(1) = "f408_509"
        exTolIncome(1) = "f408_510"
        TolIncome(2) = "f408_511"
        exTolIncome(2) = "f408_512"
        'หน้า 4 ภาษี
        Withhold(0) = "f408_513"
        exWithhold(0) = "f408_514"
        Withhold(1) = "f408_515"
        exWithhold(1) = "f408_516"
        Withhold(2) = "f408_517"
        exWithhold(2) = "f408_518"

        oSql = New SQLiteDatabase(Flag.DBPath)
        dt2 = New DataTable()
        dt3 = New DataTable()
        ' Each row uses 1 slot, plus 4 when Flag.IncAgeOver is set and 4 when Flag.SpoAgeOver is
        ' set. With both set, row 0 uses 601 to 609 and row 2 ends at 627, below the 701 start of
        ' AgeOverC42.
        Dim index As Integer = 600
        Dim si As Integer = 0

        ' Values are read by position: r(1) to r(3) are the Inc amounts and r(4) to r(6) the Spo
        ' amounts. With no ORDER BY, the three rows used follow the order SQLite returns.
        SQL = " Select f409_IncCode, f409_Inc as inc, f409_65Amt as amt65, f409_Tot as tot, f409_IncSpo as incSpo, f409_65AmtSpo as amt65Spo, f409_TotSpo as totSpo From PND409_DET "

        dt2 = oSql.GetDataTable(SQL)

        For Each r As DataRow In dt2.Rows
            ' Rows after the third are skipped, but si still counts them, so they never reach the
            ' three-element name arrays.
            If si < 3 Then
                'H3
                index = index + 1
                AxRptOver65.Formulas(index) = EtcFiled(si) & " = '" & (si + 1) & "'"

                If (Flag.IncAgeOver) Then

                    ' This slot is used even when the check field is not written, so the slot
                    ' numbers of the amount fields do not depend on the data.
                    index = index + 1
                    ' The check field is set to '0' when any of the three Inc amounts is present.
                    ' It is left unset only when all three are empty.
                    If (Util.ChkNull(r(1)) <> "" Or Util.ChkNull(r(2)) <> "" Or Util.ChkNull(r(3)) <> "") Then
                        AxRptOver65.Formulas(index) = chkA(si) & " = '0'"
                    End If

                    'ภง.ด.90
                    index = index + 1
                    If (Util.ChkNull(r(1)) <> "") Then
                        AxRptOver65.Formulas(index) = Inc(si) & " = '" & Format(r(1), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(index) = Inc(si) & " = ' '"
                    End If
                    index = index + 1
                    If (Util.ChkNull(r(2)) <> "") Then
                        AxRptOver65.Formulas(index) = TolIncome(si) & " = '" & Format(r(2), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(index) = TolIncome(si) & " = ' '"
                    End If
                    index = index + 1
                    If (Util.ChkNull(r(3)) <> "") Then
                        AxRptOver65.Formulas(index) = Withhold(si) & " = '" & Format(r(3), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(index) = Withhold(si) & " = ' '"
                    End If
                End If
                'ภงด.91
                If (Flag.SpoAgeOver) Then

                    index = index + 1
                    ' This is the same rule as the Inc check, applied to the three Spo columns.
                    If (Util.ChkNull(r(4)) <> "" Or Util.ChkNull(r(5)) <> "" Or Util.ChkNull(r(6)) <> "") Then
                        AxRptOver65.Formulas(index) = chkB(si) & " = '0'"
                    End If

                    'ภง.ด.90
                    index = index + 1
                    If (Util.ChkNull(r(4)) <> "") Then
                        AxRptOver65.Formulas(index) = exIncome(si) & " = '" & Format(r(4), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(index) = exIncome(si) & " = ' '"
                    End If
                    index = index + 1
                    If (Util.ChkNull(r(5)) <> "") Then
                        AxRptOver65.Formulas(index) = exTolIncome(si) & " = '" & Format(r(5), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(index) = exTolIncome(si) & " = ' '"
                    End If
                    index = index + 1
                    If (Util.ChkNull(r(6)) <> "") Then
                        AxRptOver65.Formulas(index) = exWithhold(si) & " = '" & Format(r(6), "##,##0.00") & "'"
                    Else
                        AxRptOver65.Formulas(index) = exWithhold(si) & " = ' '"
                    End If
                End If
            End If

            si = si + 1

        Next

    End Sub
#End Region
    ''' <summary>
    ''' Adds each non-empty entry to a Decimal by implicit conversion from String. For example,
    ''' {"100.5", "", "20"} gives "120.5".
    ''' </summary>
    Function sum(ByVal val() As String) As String

        Dim i As Integer = 0
        Dim Total As Decimal

        For i = 0 To val.Length - 1

            If (Util.ChkNull(val(i)) <> "") Then
                ' A string that cannot convert to Decimal raises an exception from the conversion,
                ' and the partial total is lost.
                Total += val(i)
            End If
        Next

        ' A total of zero, whether from all-empty input, an empty array or amounts that cancel,
        ' returns "" instead of "0", matching the blank fields written elsewhere.
        If Total <> 0 Then
            sum = Total.ToString()
        Else
            sum = ""
        End If


    End Function
    ''' <summary>
    ''' Any edit to the name marks the form unsaved through the shared Flag.Saved.
    ''' </summary>
    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        Flag.Saved = False
    End Sub

End Class
