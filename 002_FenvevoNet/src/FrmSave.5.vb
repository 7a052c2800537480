' Fills the text formulas of a Crystal report control with one person's personal and employer
' figures, read from a local SQLite database. One private method opens the database, reads the
' Firstpage table into formulas 0 and 1, then reads the employer table into formulas 3 to 40. A
' flag picks between two parallel column sets: the plain columns for flag "1" and the Spo-suffixed
' columns for flag "2". The formulas must be set before the report is printed, because the report
' reads each value as a quoted string.
Imports System.Data.SqlClient
Imports Material.Utility
Imports Material.DB
Imports Newtonsoft.Json
Imports System.Data.SQLite

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the formulas of ss with name, PIN, employer, year and amount values, then returns.
    ''' FlagSS must be exactly "1" or "2"; for any other value both loops still run but assign
    ''' nothing, so the control's formulas stay as they were. The method returns nothing and assigns
    ''' formula index 2 nowhere, so that slot keeps whatever the caller or the report design gave
    ''' it.
    ''' </summary>
    Private Sub SelectEmployer(ByVal ss As AxCrystal.AxCrystalReport, ByVal FlagSS As String)
        Dim db As SQLiteDatabase
        Dim Strsql As String
        Dim f1ss_Name As String = ""
        Dim f1ssSpo_Name As String = ""

        ' The object is built from the ini file name, and the path in Flag.DBPath is then handed
        ' to its SQLiteDatabase method. Every query below goes through this one object, so both
        ' steps must come first.
        db = New SQLiteDatabase("Config.ini")
        db.SQLiteDatabase(Flag.DBPath)

        ' Firstpage supplies the person's names and PIN. No WHERE clause is used, so every row is
        ' visited. When there are several rows, later rows overwrite formulas 0 and 1, and the
        ' last row decides what the report shows.
        Strsql = "select * from Firstpage "
        ' Set only inside the FlagSS branches of the employer loop and read right after in the
        ' same branch, so it never reaches formula 39 unassigned.
        Dim indcYear As String
        ' The same query text goes to GetDataTable twice: once to count rows and once to loop over
        ' them. With zero rows the loop is skipped and formulas 0 and 1 are left untouched.
        If db.GetDataTable(Strsql).Rows.Count > 0 Then
            For Each Row1 As DataRow In db.GetDataTable(Strsql).Rows
                If FlagSS = "1" Then
                    ' Builds the full name from the parts that are not empty, joined by single
                    ' spaces. For example, Name "Ravi", Mname "" and Sname "Kumar" give "Ravi
                    ' Kumar". If Name is empty but Mname is "K", the result starts with a space.
                    If ChkNull(Row1("fp1_Name")) <> "" Then
                        ' The name variable is declared outside the loop and not reset per row, so
                        ' a non-empty first name replaces the whole value and later parts are
                        ' appended to it.
                        f1ss_Name = ChkNull(Row1("fp1_Name"))
                    End If
                    If ChkNull(Row1("fp1_Mname")) <> "" Then
                        f1ss_Name = f1ss_Name & " " & ChkNull(Row1("fp1_Mname"))
                    End If
                    If ChkNull(Row1("fp1_Sname")) <> "" Then
                        ' The lowercase "fp1_sname" still reads the fp1_Sname column, because
                        ' DataRow lookup by name falls back to a case-insensitive match.
                        f1ss_Name = f1ss_Name & " " & ChkNull(Row1("fp1_sname"))
                    End If

                    ' Each formula is written as "formulaName = 'value'", so the report receives
                    ' the value as a string literal. Index 0 holds the joined name and index 1 the
                    ' PIN.
                    ss.Formulas(0) = "name = '" & f1ss_Name & "'"
                    ss.Formulas(1) = "pin   = '" & ChkNull(Row1("fp1_Pin")) & "'"

                ElseIf FlagSS = "2" Then
                    ' This branch mirrors the flag "1" branch but reads the Spo columns, which
                    ' fill the same formula slots and names.
                    If ChkNull(Row1("fp1_SpoName")) <> "" Then
                        f1ssSpo_Name = ChkNull(Row1("fp1_SpoName"))
                    End If
                    If ChkNull(Row1("fp1_SpoMname")) <> "" Then
                        f1ssSpo_Name = f1ssSpo_Name & " " & ChkNull(Row1("fp1_SpoMname"))
                    End If
                    If ChkNull(Row1("fp1_SpoSname")) <> "" Then
                        ' As above, "fp1_Sposname" resolves to the fp1_SpoSname column through the
                        ' case-insensitive column lookup.
                        f1ssSpo_Name = f1ssSpo_Name & " " & ChkNull(Row1("fp1_Sposname"))
                    End If

                    ' Uses the same slots 0 and 1 as flag "1", so the report layout does not
                    ' change with the flag. Only the data source differs.
                    ss.Formulas(0) = "name = '" & f1ssSpo_Name & "'"
                    ss.Formulas(1) = "pin   = '" & ChkNull(Row1("fp1_SpoPin")) & "'"
                End If
            Next
        End If


        ' The employer table supplies up to three employer names and years, the amount figures and
        ' the two indicator values. Like Firstpage, every row is read, and the last row's values
        ' win for each slot.
        Strsql = "select * from employer "
        ' With no employer rows, formulas 3 to 40 keep their previous values. That includes yr4
        ' and rr, which are only set inside the loop.
        If db.GetDataTable(Strsql).Rows.Count > 0 Then
            For Each Row1 As DataRow In db.GetDataTable(Strsql).Rows
                ' Slots 3 to 8 pair employer names (fld1 to fld3) with years (yr1 to yr3). Those
                ' text slots are written only when the column has a value, so an empty column
                ' leaves the slot's earlier content in place.
                If FlagSS = "1" Then
                    If ChkNull(Row1("EmpName1")) <> "" Then
                        ss.Formulas(3) = "fld1 = '" & ChkNull(Row1("EmpName1")) & "'"
                    End If
                    If ChkNull(Row1("Year1")) <> "" Then
                        ss.Formulas(4) = "yr1 = '" & ChkNull(Row1("Year1")) & "'"
                    End If

                    If ChkNull(Row1("EmpName2")) <> "" Then
                        ss.Formulas(5) = "fld2 = '" & ChkNull(Row1("EmpName2")) & "'"
                    End If
                    If ChkNull(Row1("Year2")) <> "" Then
                        ss.Formulas(6) = "yr2 = '" & ChkNull(Row1("Year2")) & "'"
                    End If

                    If ChkNull(Row1("EmpName3")) <> "" Then
                        ss.Formulas(7) = "fld3 = '" & ChkNull(Row1("EmpName3")) & "'"
                    End If
                    If ChkNull(Row1("Year3")) <> "" Then
                        ss.Formulas(8) = "yr3 = '" & ChkNull(Row1("Year3")) & "'"
                    End If

                    ' Amount slots differ from text slots: an empty column writes a single space
                    ' rather than skipping the slot. This blanks out any value a previous call
                    ' left in that amount formula.
                    If ChkNull(Row1("Grty")) <> "" Then
                        ' VB Format with "##,##0.00" groups thousands with commas and always shows
                        ' two decimals. For example, 1234567.5 becomes "1,234,567.50" and 0
                        ' becomes "0.00".
                        ss.Formulas(9) = "amt1 = '" & Format(Row1("Grty"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(9) = "amt1 = ' '"
                    End If

                    If ChkNull(Row1("IncPf")) <> "" Then
                        ss.Formulas(10) = "amt2 = '" & Format(Row1("IncPf"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(10) = "amt2 = ' '"
                    End If

                    If ChkNull(Row1("EmpLawAll")) <> "" Then
                        ss.Formulas(11) = "amt3 = '" & Format(Row1("EmpLawAll"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(11) = "amt3 = ' '"
                    End If

                    If ChkNull(Row1("TotRec")) <> "" Then
                        ss.Formulas(12) = "amt4 = '" & Format(Row1("TotRec"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(12) = "amt4 = ' '"
                    End If

                    If ChkNull(Row1("OtrGrty")) <> "" Then
                        ss.Formulas(13) = "amt5 = '" & Format(Row1("OtrGrty"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(13) = "amt5 = ' '"
                    End If

                    If ChkNull(Row1("TotNet")) <> "" Then
                        ss.Formulas(14) = "amt6 = '" & Format(Row1("TotNet"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(14) = "amt6 = ' '"
                    End If

                    If ChkNull(Row1("eXAge65")) <> "" Then
                        ss.Formulas(15) = "amt7 = '" & Format(Row1("eXAge65"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(15) = "amt7 = ' '"
                    End If

                    ' DedAmt feeds amt8 here and feeds amt9 again further down, so both report
                    ' fields always show the same figure.
                    If ChkNull(Row1("DedAmt")) <> "" Then
                        ss.Formulas(16) = "amt8 = '" & Format(Row1("DedAmt"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(16) = "amt8 = ' '"
                    End If

                    ' The chk1 and chk2 indicators are passed through as raw text without number
                    ' formatting. They are written only when present.
                    If ChkNull(Row1("IndcSal")) <> "" Then
                        ss.Formulas(17) = "chk1 = '" & ChkNull(Row1("IndcSal")) & "'"
                    End If

                    ' The indicator year is kept in a variable rather than written now. It is
                    ' placed into formula 39 after all the amounts in this row have been set.
                    indcYear = ChkNull(Row1("IndcYear"))
                    If ChkNull(Row1("Salary")) <> "" Then
                        ss.Formulas(18) = "amt17 = '" & Format(Row1("Salary"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(18) = "amt17 = ' '"
                    End If
                    If ChkNull(Row1("CalSalary")) <> "" Then
                        ss.Formulas(19) = "amt18 = '" & Format(Row1("CalSalary"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(19) = "amt18 = ' '"
                    End If
                    If ChkNull(Row1("TotSal")) <> "" Then
                        ss.Formulas(20) = "amt19 = '" & Format(Row1("TotSal"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(20) = "amt19 = ' '"
                    End If
                    If ChkNull(Row1("IndcExp")) <> "" Then
                        ss.Formulas(21) = "chk2 = '" & ChkNull(Row1("IndcExp")) & "'"
                    End If
                    If ChkNull(Row1("Exp1")) <> "" Then
                        ss.Formulas(22) = "amt20 = '" & Format(Row1("Exp1"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(22) = "amt20 = ' '"
                    End If

                    If ChkNull(Row1("DedExp1")) <> "" Then
                        ss.Formulas(23) = "amt21 = '" & Format(Row1("DedExp1"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(23) = "amt21 = ' '"
                    End If

                    If ChkNull(Row1("Exp2")) <> "" Then
                        ss.Formulas(24) = "amt22 = '" & Format(Row1("Exp2"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(24) = "amt22 = ' '"
                    End If

                    If ChkNull(Row1("TotExp")) <> "" Then
                        ss.Formulas(25) = "amt23 = '" & Format(Row1("TotExp"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(25) = "amt23 = ' '"
                    End If

                    ' Same DedAmt column as formula 16, printed in the amt9 slot.
                    If ChkNull(Row1("DedAmt")) <> "" Then
                        ss.Formulas(26) = "amt9 = '" & Format(Row1("DedAmt"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(26) = "amt9 = ' '"
                    End If

                    If ChkNull(Row1("ExpAmt")) <> "" Then
                        ss.Formulas(27) = "amt10 = '" & Format(Row1("ExpAmt"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(27) = "amt10 = ' '"
                    End If

                    If ChkNull(Row1("NetGrty")) <> "" Then
                        ss.Formulas(28) = "amt11 = '" & Format(Row1("NetGrty"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(28) = "amt11 = ' '"
                    End If

                    If ChkNull(Row1("TaxGrty")) <> "" Then
                        ss.Formulas(29) = "amt12 = '" & Format(Row1("TaxGrty"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(29) = "amt12 = ' '"
                    End If

                    If ChkNull(Row1("WthGrty")) <> "" Then
                        ss.Formulas(30) = "amt13 = '" & Format(Row1("WthGrty"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(30) = "amt13 = ' '"
                    End If

                    If ChkNull(Row1("AssGrty")) <> "" Then
                        ss.Formulas(31) = "amt14 = '" & Format(Row1("AssGrty"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(31) = "amt14 = ' '"
                    End If

                    If ChkNull(Row1("OvrGrty")) <> "" Then
                        ss.Formulas(32) = "amt15 = '" & Format(Row1("OvrGrty"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(32) = "amt15 = ' '"
                    End If

                    If ChkNull(Row1("TotRetirAmt")) <> "" Then
                        ss.Formulas(33) = "amt16 = '" & Format(Row1("TotRetirAmt"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(33) = "amt16 = ' '"
                    End If

                    If ChkNull(Row1("RetireAmt")) <> "" Then
                        ss.Formulas(34) = "amt24 = '" & Format(Row1("RetireAmt"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(34) = "amt24 = ' '"
                    End If

                    ' The two free-text "other" lines use fld4 and fld5 for their descriptions and
                    ' amt25 and amt26 for their amounts. The descriptions follow the text-slot
                    ' rule and the amounts follow the blank-space rule.
                    If ChkNull(Row1("OtherDet1")) <> "" Then
                        ss.Formulas(35) = "fld4 = '" & ChkNull(Row1("OtherDet1")) & "'"
                    End If

                    If ChkNull(Row1("OtherAmt1")) <> "" Then
                        ss.Formulas(36) = "amt25 = '" & Format(Row1("OtherAmt1"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(36) = "amt25 = ' '"
                    End If

                    If ChkNull(Row1("OtherDet2")) <> "" Then
                        ss.Formulas(37) = "fld5 = '" & ChkNull(Row1("OtherDet2")) & "'"
                    End If

                    If ChkNull(Row1("OtherAmt2")) <> "" Then
                        ss.Formulas(38) = "amt26 = '" & Format(Row1("OtherAmt2"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(38) = "amt26 = ' '"
                    End If

                    ' yr4 is always written, even when IndcYear is empty, so in that case the
                    ' report gets an empty quoted string.
                    ss.Formulas(39) = "yr4 = '" & indcYear & "'"
                    ' The rr formula passes the flag itself to the report, so the report can tell
                    ' which of the two column sets filled the other formulas.
                    ss.Formulas(40) = "rr = '" & FlagSS & "'"

                ElseIf FlagSS = "2" Then
                    ' The flag "2" branch fills the same slots 3 to 40 from the Spo-suffixed
                    ' columns. Each slot keeps the same formula name and the same empty-value
                    ' handling as in the flag "1" branch.
                    If ChkNull(Row1("EmpNameSpo1")) <> "" Then
                        ss.Formulas(3) = "fld1 = '" & ChkNull(Row1("EmpNameSpo1")) & "'"
                    End If
                    If ChkNull(Row1("YearSpo1")) <> "" Then
                        ss.Formulas(4) = "yr1 = '" & ChkNull(Row1("YearSpo1")) & "'"
                    End If

                    If ChkNull(Row1("EmpNameSpo2")) <> "" Then
                        ss.Formulas(5) = "fld2 = '" & ChkNull(Row1("EmpNameSpo2")) & "'"
                    End If
                    If ChkNull(Row1("YearSpo2")) <> "" Then
                        ss.Formulas(6) = "yr2 = '" & ChkNull(Row1("YearSpo2")) & "'"
                    End If

                    If ChkNull(Row1("EmpNameSpo3")) <> "" Then
                        ss.Formulas(7) = "fld3 = '" & ChkNull(Row1("EmpNameSpo3")) & "'"
                    End If
                    If ChkNull(Row1("YearSpo3")) <> "" Then
                        ss.Formulas(8) = "yr3 = '" & ChkNull(Row1("YearSpo3")) & "'"
                    End If

                    ' When an amount column is empty, the slot again gets a single space, which
                    ' clears any earlier value.
                    If ChkNull(Row1("GrtySpo")) <> "" Then
                        ss.Formulas(9) = "amt1 = '" & Format(Row1("GrtySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(9) = "amt1 = ' '"
                    End If

                    If ChkNull(Row1("IncPfSpo")) <> "" Then
                        ss.Formulas(10) = "amt2 = '" & Format(Row1("IncPfSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(10) = "amt2 = ' '"
                    End If

                    If ChkNull(Row1("EmpLawAllSpo")) <> "" Then
                        ss.Formulas(11) = "amt3 = '" & Format(Row1("EmpLawAllSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(11) = "amt3 = ' '"
                    End If

                    If ChkNull(Row1("TotRecSpo")) <> "" Then
                        ss.Formulas(12) = "amt4 = '" & Format(Row1("TotRecSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(12) = "amt4 = ' '"
                    End If

                    If ChkNull(Row1("OtrGrtySpo")) <> "" Then
                        ss.Formulas(13) = "amt5 = '" & Format(Row1("OtrGrtySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(13) = "amt5 = ' '"
                    End If

                    If ChkNull(Row1("TotNetSpo")) <> "" Then
                        ss.Formulas(14) = "amt6 = '" & Format(Row1("TotNetSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(14) = "amt6 = ' '"
                    End If

                    If ChkNull(Row1("eXAge65Spo")) <> "" Then
                        ss.Formulas(15) = "amt7 = '" & Format(Row1("eXAge65Spo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(15) = "amt7 = ' '"
                    End If

                    ' DedAmtSpo is used for both amt8 and amt9, matching the flag "1" branch's
                    ' reuse of DedAmt.
                    If ChkNull(Row1("DedAmtSpo")) <> "" Then
                        ss.Formulas(16) = "amt8 = '" & Format(Row1("DedAmtSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(16) = "amt8 = ' '"
                    End If

                    ' The indicator is copied unformatted, and only when it is not empty.
                    If ChkNull(Row1("IndcSalSpo")) <> "" Then
                        ss.Formulas(17) = "chk1 = '" & ChkNull(Row1("IndcSalSpo")) & "'"
                    End If

                    ' Read from IndcYearSpo here and written to yr4 only after the remaining
                    ' amounts are set.
                    indcYear = ChkNull(Row1("IndcYearSpo"))
                    If ChkNull(Row1("SalarySpo")) <> "" Then
                        ss.Formulas(18) = "amt17 = '" & Format(Row1("SalarySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(18) = "amt17 = ' '"
                    End If

                    If ChkNull(Row1("CalSalarySpo")) <> "" Then
                        ss.Formulas(19) = "amt18 = '" & Format(Row1("CalSalarySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(19) = "amt18 = ' '"
                    End If

                    If ChkNull(Row1("TotSalSpo")) <> "" Then
                        ss.Formulas(20) = "amt19 = '" & Format(Row1("TotSalSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(20) = "amt19 = ' '"
                    End If

                    If ChkNull(Row1("IndcExpSpo")) <> "" Then
                        ss.Formulas(21) = "chk2 = '" & ChkNull(Row1("IndcExpSpo")) & "'"
                    End If

                    If ChkNull(Row1("ExpSpo1")) <> "" Then
                        ss.Formulas(22) = "amt20 = '" & Format(Row1("ExpSpo1"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(22) = "amt20 = ' '"
                    End If

                    If ChkNull(Row1("DedExpSpo1")) <> "" Then
                        ss.Formulas(23) = "amt21 = '" & Format(Row1("DedExpSpo1"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(23) = "amt21 = ' '"
                    End If

                    If ChkNull(Row1("ExpSpo2")) <> "" Then
                        ss.Formulas(24) = "amt22 = '" & Format(Row1("ExpSpo2"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(24) = "amt22 = ' '"
                    End If

                    If ChkNull(Row1("TotExpSpo")) <> "" Then
                        ss.Formulas(25) = "amt23 = '" & Format(Row1("TotExpSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(25) = "amt23 = ' '"
                    End If

                    ' Second use of DedAmtSpo, in the amt9 slot.
                    If ChkNull(Row1("DedAmtSpo")) <> "" Then
                        ss.Formulas(26) = "amt9 = '" & Format(Row1("DedAmtSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(26) = "amt9 = ' '"
                    End If

                    If ChkNull(Row1("ExpAmtSpo")) <> "" Then
                        ss.Formulas(27) = "amt10 = '" & Format(Row1("ExpAmtSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(27) = "amt10 = ' '"
                    End If

                    If ChkNull(Row1("NetGrtySpo")) <> "" Then
                        ss.Formulas(28) = "amt11 = '" & Format(Row1("NetGrtySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(28) = "amt11 = ' '"
                    End If

                    If ChkNull(Row1("TaxGrtySpo")) <> "" Then
                        ss.Formulas(29) = "amt12 = '" & Format(Row1("TaxGrtySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(29) = "amt12 = ' '"
                    End If

                    If ChkNull(Row1("WthGrtySpo")) <> "" Then
                        ss.Formulas(30) = "amt13 = '" & Format(Row1("WthGrtySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(30) = "amt13 = ' '"
                    End If

                    If ChkNull(Row1("AssGrtySpo")) <> "" Then
                        ss.Formulas(31) = "amt14 = '" & Format(Row1("AssGrtySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(31) = "amt14 = ' '"
                    End If

                    If ChkNull(Row1("OvrGrtySpo")) <> "" Then
                        ss.Formulas(32) = "amt15 = '" & Format(Row1("OvrGrtySpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(32) = "amt15 = ' '"
                    End If

                    If ChkNull(Row1("TotRetirAmtSpo")) <> "" Then
                        ss.Formulas(33) = "amt16 = '" & Format(Row1("TotRetirAmtSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(33) = "amt16 = ' '"
                    End If

                    If ChkNull(Row1("RetireAmtSpo")) <> "" Then
                        ss.Formulas(34) = "amt24 = '" & Format(Row1("RetireAmtSpo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(34) = "amt24 = ' '"
                    End If

                    ' The Spo "other" description and amount columns map to the same fld4/amt25
                    ' and fld5/amt26 slots as in flag "1".
                    If ChkNull(Row1("OtherDet1Spo")) <> "" Then
                        ss.Formulas(35) = "fld4 = '" & ChkNull(Row1("OtherDet1Spo")) & "'"
                    End If

                    If ChkNull(Row1("OtherAmt1Spo")) <> "" Then
                        ss.Formulas(36) = "amt25 = '" & Format(Row1("OtherAmt1Spo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(36) = "amt25 = ' '"
                    End If

                    If ChkNull(Row1("OtherDet2Spo")) <> "" Then
                        ss.Formulas(37) = "fld5 = '" & ChkNull(Row1("OtherDet2Spo")) & "'"
                    End If

                    If ChkNull(Row1("OtherAmt2Spo")) <> "" Then
                        ss.Formulas(38) = "amt26 = '" & Format(Row1("OtherAmt2Spo"), "##,##0.00") & "'"
                    Else
                        ss.Formulas(38) = "amt26 = ' '"
                    End If

                    ' As in flag "1", yr4 and rr are set last and unconditionally, so rr here
                    ' always carries "2".
                    ss.Formulas(39) = "yr4 = '" & indcYear & "'"
                    ss.Formulas(40) = "rr = '" & FlagSS & "'"
                End If
            Next
        End If
    End Sub
End Class
