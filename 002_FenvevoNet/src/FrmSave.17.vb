' Fills numbered formula slots on the AxRptOver65 report control from the local SQLite database,
' so the report shows a taxpayer's and spouse's identity details and their over-65 income amounts.
' AgeOver65 reads every row of Firstpage and writes identity formulas from slot 0 upward.
' AgeOver4012 reads only the first row of PND4012 and writes amount and checkbox formulas from
' slot 11 upward. Both methods write into the same Formulas array, so their index ranges have to
' stay apart. Which amount blocks are written depends on Flag.IncAgeOver and Flag.SpoAgeOver.
Imports System.Data.SqlClient
Imports Material.DB
Imports Microsoft.VisualBasic.FileIO
Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Firstpage row writes six consecutive slots, so a single row fills slots 0 to 5. The
    ''' counter is not reset between rows, and the first assignment in the loop does not increment
    ''' it, so a second row would begin at slot 5.
    ''' </summary>
    Private Sub AgeOver65()
        Dim StrSql As String = "select * from Firstpage "
        Dim namefp1, nameLn, nameLnSpo As String
        ' The name strings start empty because they are built by appending parts.
        namefp1 = ""
        nameLnSpo = ""
        nameLn = ""
        Dim SpoTin As String = ""

        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim intF As Integer = 0
        If db.GetDataTable(StrSql).Rows.Count > 0 Then
            For Each R1 As DataRow In db.GetDataTable(StrSql).Rows
                ' Each formula has the form name = 'value'; the quotes make the report read the
                ' value as a string literal.
                AxRptOver65.Formulas(intF) = "100fp1_Pin   = '" & ChkNull(R1("fp1_Pin")) & "'"

                intF += 1
                AxRptOver65.Formulas(intF) = "101fp1_BirthDate   = '" & ChkNull(R1("fp1_BirthDate")) & "'"

                ' If fp1_Name is empty, namefp1 keeps its earlier value. Given name A, middle name
                ' B and surname C, the result is "A  B  C", with two spaces between parts.
                If ChkNull(R1("fp1_Name")) <> "" Then
                    namefp1 = ChkNull(R1("fp1_Name"))
                End If
                If ChkNull(R1("fp1_Mname")) <> "" Then
                    namefp1 += "  " & ChkNull(R1("fp1_Mname"))
                End If
                If ChkNull(R1("fp1_Sname")) <> "" Then
                    namefp1 += "  " & ChkNull(R1("fp1_sname"))
                End If
                intF += 1
                AxRptOver65.Formulas(intF) = "102NameLN = '" & namefp1 & "'"

                intF += 1
                AxRptOver65.Formulas(intF) = "fp1_SpoPin   = '" & ChkNull(R1("fp1_SpoPin")) & "'"
                intF += 1
                AxRptOver65.Formulas(intF) = "fp1_SpoBirthdate   = '" & ChkNull(R1("fp1_SpoBirthdate")) & "'"

                ' The title and the spouse's first name are joined with no separator. The middle
                ' name and surname are each prefixed by two spaces.
                If ChkNull(R1("fp1_SpoTitle")) <> "" Then
                    nameLnSpo = ChkNull(R1("fp1_SpoTitle"))
                End If
                If ChkNull(R1("fp1_SpoName")) <> "" Then
                    nameLnSpo += ChkNull(R1("fp1_SpoName"))
                End If
                If ChkNull(R1("fp1_SpoMname")) <> "" Then
                    nameLnSpo += "  " & ChkNull(R1("fp1_SpoMname"))
                End If
                If ChkNull(R1("fp1_SpoSname")) <> "" Then
                    nameLnSpo += "  " & ChkNull(R1("fp1_SpoSname"))
                End If
                intF += 1
                AxRptOver65.Formulas(intF) = "fp1_NameLNSpo = '" & nameLnSpo & "'"
            Next
        End If

    End Sub

    Private Sub AgeOver4012()
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim dt As New DataTable
        Dim StrSql As String
        Dim curr As Decimal
        ' The counter starts at 10 and is incremented before each write, so the first amount lands
        ' in slot 11, above the 0–5 range used by AgeOver65.
        Dim intF As Integer = 10
        StrSql = "Select * From PND4012 "
        dt = db.GetDataTable(StrSql)
        If dt.Rows.Count > 0 Then
            If Flag.IncAgeOver = True Then
                ' Only row 0 of PND4012 is read; any further rows are ignored.
                curr = ChkNTO(dt.Rows(0)("f401_Inc"))
                intF += 1
                If ChkNull(dt.Rows(0)("f401_Inc")) <> "" Then
                    ' The format "##,##0.00" adds thousands separators and two decimals, so 1234.5
                    ' becomes "1,234.50". A blank source field writes a single space instead.
                    AxRptOver65.Formulas(intF) = "f401_101 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_101 = ' '"
                End If
                curr = ChkNTO(dt.Rows(0)("f401_65Amt"))
                intF += 1
                If ChkNull(dt.Rows(0)("f401_65Amt")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_102 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_102 = ' '"
                End If
                curr = ChkNTO(dt.Rows(0)("f401_Total"))
                intF += 1
                If ChkNull(dt.Rows(0)("f401_Total")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_103 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_103 = ' '"
                End If
                ' Here the increment sits inside the If. When all three fields are blank, no slot
                ' is used and every later formula shifts down by one index.
                If ChkNull(dt.Rows(0)("f401_Inc")) <> "" Or ChkNull(dt.Rows(0)("f401_65Amt")) <> "" Or ChkNull(dt.Rows(0)("f401_Total")) <> "" Then
                    intF += 1
                    AxRptOver65.Formulas(intF) = "f4012_ckb_1 = '0'"
                End If

                ' The f402 taxpayer values feed report fields f401_107 to f401_109.
                curr = ChkNTO(dt.Rows(0)("f402_Inc"))
                intF += 1
                If ChkNull(dt.Rows(0)("f402_Inc")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_107 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_107 = ' '"
                End If
                curr = ChkNTO(dt.Rows(0)("f402_65Amt"))
                intF += 1
                If ChkNull(dt.Rows(0)("f402_65Amt")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_108 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_108 = ' '"
                End If
                curr = ChkNTO(dt.Rows(0)("f402_Total"))
                intF += 1
                If ChkNull(dt.Rows(0)("f402_Total")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_109 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_109 = ' '"
                End If
                ' Unlike the ckb_1 case, the increment comes before the If. The slot is therefore
                ' used up even when no checkbox formula is assigned.
                intF += 1
                If ChkNull(dt.Rows(0)("f402_Inc")) <> "" Or ChkNull(dt.Rows(0)("f402_65Amt")) <> "" Or ChkNull(dt.Rows(0)("f402_Total")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f4012_ckb_3 = '0'"
                End If
            End If

            ' The spouse block continues the same numbering. With both flags set and the ckb_1
            ' check true, slots 11–18 hold the taxpayer block and slots 19–26 hold the spouse
            ' block. With IncAgeOver off, the spouse block starts at slot 11.
            If Flag.SpoAgeOver = True Then
                curr = ChkNTO(dt.Rows(0)("f401_IncSpo"))
                intF += 1
                If ChkNull(dt.Rows(0)("f401_IncSpo")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_104 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_104 = ' '"
                End If
                curr = ChkNTO(dt.Rows(0)("f401_65AmtSpo"))
                intF += 1
                If ChkNull(dt.Rows(0)("f401_65AmtSpo")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_105 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_105 = ' '"
                End If
                curr = ChkNTO(dt.Rows(0)("f401_TotalSpo"))
                intF += 1
                If ChkNull(dt.Rows(0)("f401_TotalSpo")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_106 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_106 = ' '"
                End If
                intF += 1
                If ChkNull(dt.Rows(0)("f401_IncSpo")) <> "" Or ChkNull(dt.Rows(0)("f401_65AmtSpo")) <> "" Or ChkNull(dt.Rows(0)("f401_TotalSpo")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f4012_ckb_2 = '0'"
                End If

                ' The f402 spouse values feed report fields f401_110 to f401_112, after the
                ' spouse's f401 values in f401_104 to f401_106.
                curr = ChkNTO(dt.Rows(0)("f402_IncSpo"))
                intF += 1
                If ChkNull(dt.Rows(0)("f402_IncSpo")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_110 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_110 = ' '"
                End If
                curr = ChkNTO(dt.Rows(0)("f402_65AmtSpo"))
                intF += 1
                If ChkNull(dt.Rows(0)("f402_65AmtSpo")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_111 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_111 = ' '"
                End If
                curr = ChkNTO(dt.Rows(0)("f402_TotalSpo"))
                intF += 1
                If ChkNull(dt.Rows(0)("f402_TotalSpo")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f401_112 = '" & Format(curr, "##,##0.00") & "'"
                Else
                    AxRptOver65.Formulas(intF) = "f401_112 = ' '"
                End If
                intF += 1
                If ChkNull(dt.Rows(0)("f402_IncSpo")) <> "" Or ChkNull(dt.Rows(0)("f402_65AmtSpo")) <> "" Or ChkNull(dt.Rows(0)("f402_TotalSpo")) <> "" Then
                    AxRptOver65.Formulas(intF) = "f4012_ckb_4 = '0'"
                End If
            End If
        End If


    End Sub

End Class
