' Builds and shows Crystal Reports previews for a filing when the print button is clicked, filling
' each report's formulas from an SQLite database found at Flag.DBPath. Flag.IncomeType91 picks
' between two paths: a single report filled by SelectFirstPage and two other Select methods, or a
' multi-section report plus an extra report when either age flag is set. After either path, two
' leave reports are shown only when a summed employer column is above zero, and then the Controler
' reports and the attachments run. SelectFirstPage also stores the joined person and spouse names
' in the class fields.
Imports Material.DB

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectFirstPage fills these with the joined name parts; when several rows are read, they
    ''' keep the last row's values.
    ''' </summary>
    Dim NamePerson, NamePersonSpo As String

    ''' <summary>
    ''' Every control is reset before its fill methods write formulas, so each fill must follow its
    ''' reset and come before the matching PrintReport or Action call.
    ''' </summary>
    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click

        Dim strpath As String = My.Application.Info.DirectoryPath

        If Flag.IncomeType91 = True Then

            ' Reset clears the control's earlier settings, so the three Select calls after it must
            ' run before PrintReport.
            AxCrystalReport1.Reset()
            SelectFirstPage()
            SelectTaxCal91()
            SelectTaxDeduction()

            ' The .rpt file is looked up in the application's own folder, so it must be shipped
            ' beside the executable.
            AxCrystalReport1.ReportFileName = strpath + "\Pnd91_61.rpt"
            AxCrystalReport1.WindowTitle = " "
            AxCrystalReport1.WindowState = Crystal.WindowStateConstants.crptMaximized
            AxCrystalReport1.Destination = Crystal.DestinationConstants.crptToWindow
            AxCrystalReport1.PrintReport()

        Else


            AxCryRep2.Reset()

            setFP()
            Frm4012()
            Frm403()
            Frm404()
            Frm405()
            Frm406()
            Frm407()
            Frm408()
            No8()
            No9()
            Other42()

            No10()
            AxCryRep2.ReportFileName = strpath + "\PND90_61.rpt"
            AxCryRep2.WindowTitle = " "

            AxCryRep2.WindowState = Crystal.WindowStateConstants.crptMaximized
            AxCryRep2.Destination = Crystal.DestinationConstants.crptToWindow
            AxCryRep2.PrintReport()

            ' The extra report is added when either the filer or the spouse flag is set, and it is
            ' filled by its own set of AgeOver methods.
            If Flag.IncAgeOver Or Flag.SpoAgeOver Then
                AxRptOver65.Reset()
                AgeOver65()
                AgeOver4012()
                AgeOver403()
                AgeOver404()
                AgeOver405()
                AgeOver406()
                AgeOver407()
                AgeOver408()
                AgeOverNo8()
                AgeOverC42()
                AxRptOver65.ReportFileName = strpath + "\PND90_65Y_61.rpt"
                AxRptOver65.WindowTitle = " "

                AxRptOver65.WindowState = Crystal.WindowStateConstants.crptMaximized
                AxRptOver65.Destination = Crystal.DestinationConstants.crptToWindow
                AxRptOver65.PrintReport()
            End If


        End If

        ' Both leave controls are reset on every click, even when their reports are later skipped.
        AxCrystalLeave.Reset()
        AxCrystalLeaveSpo.Reset()

        Dim db As New SQLiteDatabase("Config.ini")

        Dim strsqlsum As String
        Dim numSum As Decimal = 0.0

        Dim row As DataRow
        Dim rel As DataRow

        ' The object is built from the ini name first and then pointed at Flag.DBPath; queries run
        ' against that second path.
        db.SQLiteDatabase(Flag.DBPath)

        ''Report 1
        strsqlsum = "select coalesce(sum( TotNet ),0) as total from employer"
        ' The coalesce makes the sum return one row holding 0 even when the employer table is
        ' empty, so numSum ends as 0 rather than staying unset. The query runs once for the count
        ' and again for the loop.
        If db.GetDataTable(strsqlsum).Rows.Count > 0 Then
            For Each rel In db.GetDataTable(strsqlsum).Rows
                numSum = rel.Item("total")
            Next
        End If

        ' A total of 0 or below skips the first leave report completely.
        If numSum > 0 Then

            SelectEmployer(AxCrystalLeave, "1")
            AxCrystalLeave.ReportFileName = strpath + "\Leave.rpt"
            AxCrystalLeave.WindowTitle = " "

            AxCrystalLeave.WindowState = Crystal.WindowStateConstants.crptMaximized
            AxCrystalLeave.Destination = Crystal.DestinationConstants.crptToWindow

            ' Setting Action to 1 starts the report, as PrintReport does for the other controls.
            AxCrystalLeave.Action = 1

        End If


        ''Report 2
        numSum = 0.0
        ' numSum is set back to 0 just before this query, so a skipped second report does not
        ' reuse the first total.
        strsqlsum = "select coalesce(sum( TotNetSpo ),0) as total from employer"
        If db.GetDataTable(strsqlsum).Rows.Count > 0 Then
            For Each row In db.GetDataTable(strsqlsum).Rows
                numSum = row.Item("total")
            Next
        End If

        If numSum > 0 Then

            ' The same Leave.rpt file is used for both reports; only the second argument ("1" or
            ' "2") and the target control differ.
            SelectEmployer(AxCrystalLeaveSpo, "2")
            AxCrystalLeaveSpo.ReportFileName = strpath + "\Leave.rpt"
            AxCrystalLeaveSpo.WindowTitle = " "

            AxCrystalLeaveSpo.WindowState = Crystal.WindowStateConstants.crptMaximized
            AxCrystalLeaveSpo.Destination = Crystal.DestinationConstants.crptToWindow

            AxCrystalLeaveSpo.Action = 1

        End If

        ' These calls run on both income paths, after the leave reports.
        Controler.PrintAccReport()
        Controler.PrintPropertyReport()
        Controler.PrintSheet()
        Controler.PrintSheetSpo()
        Report_Attach57.Run()
        ' IIf turns the flag into the string "91" or "90" for the attachment call.
        Attach60(Me.AxRptA60, strpath, IIf(Flag.IncomeType91, "91", "90"))


    End Sub

    ''' <summary>
    ''' Reads the Firstpage rows and writes formula slots 0 to 13 of AxCrystalReport1 as "name =
    ''' 'value'" strings. With several rows, later rows overwrite the same slots.
    ''' </summary>
    Private Sub SelectFirstPage()

        Dim SQl As String
        Dim SQL92 As String
        SQl = "select * from Firstpage "

        SQL92 = ""
        Dim Row As DataRow
        Dim rel As DataRow


        Dim db As New SQLiteDatabase("Config.ini")
        ' These are declared outside the row loop. If a later row has an empty first name, its
        ' middle and last parts are appended to the earlier row's name.
        Dim name1 As String = ""
        Dim name2 As String = ""

        db.SQLiteDatabase(Flag.DBPath)


        If db.GetDataTable(SQl).Rows.Count > 0 Then

            For Each Row In db.GetDataTable(SQl).Rows
                ' Parts are joined with single spaces and empty parts are left out. For example,
                ' first "A", middle empty and last "C" give "A C".
                If Util.ChkNull(Row("fp1_Name")) <> "" Then
                    name1 = Util.ChkNull(Row("fp1_Name"))
                End If
                If Util.ChkNull(Row("fp1_Mname")) <> "" Then
                    name1 = name1 + " " + Util.ChkNull(Row("fp1_Mname"))
                End If
                If Util.ChkNull(Row("fp1_Sname")) <> "" Then
                    name1 = name1 + " " + Util.ChkNull(Row("fp1_sname"))
                End If
                'd2
                NamePerson = name1
                ' Several values carry a trailing space inside the quotes, for example "d2 = 'A C
                ' '".
                AxCrystalReport1.Formulas(0) = "d2 = '" + name1 + " '"

                If Util.ChkNull(Row("fp1_BirthDate")) <> "" Then
                    ' The birth date is written as read from the row, not through ChkNull, once it
                    ' is known to be non-empty.
                    AxCrystalReport1.Formulas(1) = "d20 = '" & Row("fp1_BirthDate") & "'"
                Else
                    AxCrystalReport1.Formulas(1) = "d20 = ' '"
                End If

                AxCrystalReport1.Formulas(2) = "fp1_TxpStatus   = '" + Util.ChkNull(Row("fp1_TxpStatus")) + "'"
                AxCrystalReport1.Formulas(3) = "d1   = '" + Util.ChkNull(Row("fp1_Pin")) + " '"
                AxCrystalReport1.Formulas(4) = "fp1_StatusCode   = '" + Util.ChkNull(Row("fp1_StatusCode")) + "'"
                AxCrystalReport1.Formulas(5) = "fp1_IndcForm   = '" + Util.ChkNull(Row("fp1_IndcForm")) + "'"

                If Util.ChkNull(Row("fp1_SpoName")) <> "" Then
                    name2 = Util.ChkNull(Row("fp1_SpoName"))
                End If
                If Util.ChkNull(Row("fp1_SpoMname")) <> "" Then
                    name2 = name2 + " " + Util.ChkNull(Row("fp1_SpoMname"))
                End If
                If Util.ChkNull(Row("fp1_SpoSname")) <> "" Then
                    name2 = name2 + " " + Util.ChkNull(Row("fp1_Sposname"))
                End If
                'd3
                NamePersonSpo = name2
                AxCrystalReport1.Formulas(6) = "fp1_MarryStatus   = '" + Util.ChkNull(Row("fp1_MarryStatus")) + "'"
                AxCrystalReport1.Formulas(7) = "fp1_SpoFrmStatus   = '" + Util.ChkNull(Row("fp1_SpoFrmStatus")) + "'"
                AxCrystalReport1.Formulas(8) = "d3 = '" + name2 + " ' "
                AxCrystalReport1.Formulas(9) = "d19   = '" + Util.ChkNull(Row("fp1_SpoPin")) + " '"


                If Util.ChkNull(Row("fp1_SpoBirthdate")) <> "" Then
                    AxCrystalReport1.Formulas(10) = "d18 = '" & Row("fp1_SpoBirthdate") & "'"
                Else
                    AxCrystalReport1.Formulas(10) = "d18 = ' '"
                End If

                ' A spouse country code leads to a lookup in the country table. Single quotes in
                ' the code are doubled, and the code is compared with a trailing space inside the
                ' quotes.
                If Util.ChkNull(Row("fp1_SpoForNo")) <> "" Then
                    SQL92 = "select thai_name, nation from country where code = '" + Util.ChkNull(Row("fp1_SpoForNo")).Replace("'", "''") + " ' "
                    If db.GetDataTable(SQL92).Rows.Count > 0 Then
                        For Each rel In db.GetDataTable(SQL92).Rows

                            If Util.ChkNull(rel("thai_name")) <> "" Then
                                ' If the lookup returns no rows, slots 11 and 12 are not set for
                                ' this row.
                                AxCrystalReport1.Formulas(11) = "countryname = '" + Util.ChkNull(rel("thai_name")) + "'"
                            Else
                                AxCrystalReport1.Formulas(11) = "countryname = ' '"
                            End If

                            If Util.ChkNull(rel("nation")) <> "" Then
                                AxCrystalReport1.Formulas(12) = "thainame = '" + Util.ChkNull(rel("nation")) + " '"
                            Else
                                AxCrystalReport1.Formulas(12) = "thainame = ' '"
                            End If
                        Next
                    End If
                Else
                    ' Without a country code, both country slots are blanked to a single space.
                    AxCrystalReport1.Formulas(11) = "countryname = ' '"
                    AxCrystalReport1.Formulas(12) = "thainame = ' '"
                End If

                ' Slot 13 takes the spouse passport number, again with a trailing space.
                AxCrystalReport1.Formulas(13) = "nation   = '" + Util.ChkNull(Row("fp1_SpoPassNo")) + " '"

            Next
        End If
    End Sub

End Class
