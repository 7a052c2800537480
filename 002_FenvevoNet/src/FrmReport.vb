' Shows one of the program's printed reports in a maximized report viewer, and picks the layout
' from the public Type field when the form loads. Callers set the public fields before the form is
' shown, because the view methods read them while the form is loading. Each view method points the
' viewer at an RDLC file in the Config folder under Flag.AppPath, binds SQLite query results as
' named data sources, and then passes values as report parameters. For the attachment layout,
' helper functions C3 through C9 read summary rows and append parameters to one shared list under
' fixed slot numbers. They fill empty slots with blank strings, so each slot's names are still
' added when no data exists.
Imports Microsoft.Reporting.WinForms
Imports Material.DB


Public Class FrmReport
    ''' <summary>
    ''' The caller sets these fields before the form loads. Only ViewReport reads Title and
    ''' FullName; the other views ignore them.
    ''' </summary>
    Public Title As String = ""
    Public FullName As String = ""
    Public ID As String = ""
    ''' <summary>
    ''' Sent to the report as the "Year" parameter by ViewReport and as "TaxYear" by
    ''' ViewPropertyReport.
    ''' </summary>
    Public Year As String = ""
    ''' <summary>
    ''' Name of the table that ViewReport and ViewPropertyReport select every row from. It is joined
    ''' into the SQL text without escaping, so it must be a table name the database already has.
    ''' </summary>
    Public TableName As String = ""
    ''' <summary>
    ''' Selects the view in FrmReport_Load. Any value other than the three listed cases, including
    ''' the default empty string, falls through to ViewReport.
    ''' </summary>
    Public Type As String = ""

    ''' <summary>
    ''' Maximizes the window first, then builds exactly one report for the chosen Type. The viewer
    ''' is configured and refreshed inside the chosen method.
    ''' </summary>
    Private Sub FrmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Select Case Type
            Case "attach"
                ' The literal "90" only ends up in the display name. The layout file is chosen
                ' from Flag.IncomeType91, not from this argument.
                Attach57ViewReport("90")

            Case "acc_report"
                ViewAccReport()
            Case "property_report"
                ViewPropertyReport()
            Case Else
                ViewReport()
        End Select

    End Sub

    ''' <summary>
    ''' Builds the property report from the caller's table and the FirstPage table. It sends two
    ''' parameters: ID goes out under the name "Title", and Year goes out under the name "TaxYear".
    ''' </summary>
    Public Sub ViewPropertyReport()
        Dim DB As SQLiteDatabase
        Dim pFullName As ReportParameter
        Dim pID As ReportParameter
        DB = New SQLiteDatabase(Flag.DBPath)


        ReportViewer1.ProcessingMode = ProcessingMode.Local

        ReportViewer1.LocalReport.DisplayName = "ใบแสดงกรรมสิทธิ์หรือสิทธิครอบครองในอสังหา ฯ"
        ReportViewer1.LocalReport.ReportPath = Flag.AppPath & "\Config\Property_Report.rdlc"

        ReportViewer1.LocalReport.DataSources.Clear()
        ' The data source names must match the dataset names inside the RDLC. Clearing the sources
        ' first keeps sources from any earlier build out of this render.
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_Property_Detail", DB.GetDataTable("Select * from " & TableName)))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_FirstPage", DB.GetDataTable("Select * from FirstPage")))
        ReportViewer1.DocumentMapCollapsed = True

        pFullName = New ReportParameter("Title", ID)
        pID = New ReportParameter("TaxYear", Year)

        ReportViewer1.LocalReport.SetParameters(New ReportParameter() {pFullName, pID})
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Builds the working-paper report. Every row of TableName is bound as DSetZero_PND434_DET, and
    ''' the four public text fields are passed as parameters with matching names.
    ''' </summary>
    Public Sub ViewReport()
        Dim DB As SQLiteDatabase
        Dim DTx As DataTable = Nothing
        Dim sSQL As String = "Select * from {0}"
        Dim pFullName As ReportParameter
        Dim pID As ReportParameter
        Dim pTitle As ReportParameter
        Dim pYear As ReportParameter

        DB = New SQLiteDatabase(Flag.DBPath)


        ReportViewer1.ProcessingMode = ProcessingMode.Local

        ReportViewer1.LocalReport.DisplayName = "กระดาษทำการ"
        ReportViewer1.LocalReport.ReportPath = Flag.AppPath & "\Config\ReportStock2.rdlc"

        ReportViewer1.LocalReport.DataSources.Clear()
        ' String.Format swaps the table name into the {0} placeholder. For example, TableName
        ' "PND434_DET" gives "Select * from PND434_DET".
        sSQL = String.Format(sSQL, TableName)
        DTx = DB.GetDataTable(sSQL)
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_PND434_DET", DTx))
        ReportViewer1.DocumentMapCollapsed = True

        pFullName = New ReportParameter("FullName", FullName)
        pID = New ReportParameter("ID", ID)
        pTitle = New ReportParameter("Title", Title)
        pYear = New ReportParameter("Year", Year)

        ReportViewer1.LocalReport.SetParameters(New ReportParameter() {pFullName, pID, pTitle, pYear})
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Builds the income and expense account report from parameters alone. No data source is added,
    ''' so every value the layout shows comes from AccReportParameter.
    ''' </summary>
    Public Sub ViewAccReport()

        ReportViewer1.ProcessingMode = ProcessingMode.Local

        ReportViewer1.LocalReport.DisplayName = "รายงานบัญชีรับ-จ่าย"
        ReportViewer1.LocalReport.ReportPath = Flag.AppPath & "\Config\ReportAcc.rdlc"

        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.DocumentMapCollapsed = True

        ' AccReportParameter fills the list in place. SetParameters has to come after it and
        ' before RefreshReport, or the report renders without the values.
        Dim ListPara As New List(Of ReportParameter)
        AccReportParameter(ListPara)

        ReportViewer1.LocalReport.SetParameters(ListPara)
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Builds the combined-calculation attachment. Eleven tables are always bound. When
    ''' Flag.IncomeType90 is set, six more tables are bound and the C3–C9 parameter set is built.
    ''' The Type argument hides the class field of the same name, so the display name uses the
    ''' argument.
    ''' </summary>
    Public Sub Attach57ViewReport(Optional Type As String = "90")
        Dim DB As SQLiteDatabase

        DB = New SQLiteDatabase(Flag.DBPath)


        ReportViewer1.ProcessingMode = ProcessingMode.Local
        ' Flag.IncomeType91 picks Report91.rdlc; anything else gets Report90.rdlc. The data
        ' sources and parameters added below are the same for both layouts, apart from the
        ' IncomeType90 branch.
        If (Flag.IncomeType91) Then
            ReportViewer1.LocalReport.ReportPath = Flag.AppPath & "\Config\Report91.rdlc"

        Else
            ReportViewer1.LocalReport.ReportPath = Flag.AppPath & "\Config\Report90.rdlc"

        End If
        ' The data sources are cleared before the report path's sources are added, so each load
        ' binds a fresh set of tables read from the database at this moment.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_IncomeObj", DB.GetDataTable("Select * from IncomeObj")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_TaxCal91", DB.GetDataTable("Select * from TaxCal91")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_sum_Person65", DB.GetDataTable("Select * from sum_Person65")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_sum_wife65", DB.GetDataTable("Select * from sum_wife65")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_sum_Person65_print", DB.GetDataTable("Select * from sum_Person65_print")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_sum_wife65_print", DB.GetDataTable("Select * from sum_wife65_print")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_TaxDeduction", DB.GetDataTable("Select * from TaxDeduction")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_FirstPage", DB.GetDataTable("Select * from FirstPage")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_PND4012", DB.GetDataTable("Select * from PND4012")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_IncomeC42", DB.GetDataTable("Select * from IncomeC42")))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_IncomeC42Other", DB.GetDataTable("Select * from IncomeC42Other")))

        ' Parameters are set only inside this branch. When IncomeType90 is false, the report
        ' renders with its own default parameter values.
        If (Flag.IncomeType90) Then
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_PND403_DET", DB.GetDataTable("Select * from PND403_DET")))
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_PND405_MAS", DB.GetDataTable("Select * from PND405_MAS")))
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_PND406_MAS", DB.GetDataTable("Select * from PND406_MAS")))
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_PND407_MAS", DB.GetDataTable("Select * from PND407_MAS")))
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_PND408_MAS", DB.GetDataTable("Select * from PND408_MAS")))
            ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DSetZero_TaxCal90", DB.GetDataTable("Select * from TaxCal90")))

            ' One list is shared by all seven helpers, and each one appends to it. Every parameter
            ' name should be added only once before SetParameters receives the list.
            Dim ListPara As New List(Of ReportParameter)

            C3ReportParameter(ListPara)
            C4ReportParameter(ListPara)
            C5ReportParameter(ListPara)
            C6ReportParameter(ListPara)
            C7ReportParameter(ListPara)
            C8ReportParameter(ListPara)
            C9ReportParameter(ListPara)


            ReportViewer1.LocalReport.SetParameters(ListPara)
        End If



        ReportViewer1.DocumentMapCollapsed = True
        ' With the call from FrmReport_Load, the display name ends in "90" followed by the fixed
        ' suffix text.
        ReportViewer1.LocalReport.DisplayName = "รายละเอียดใบแนบ ภ.ง.ด." & Type & " กรณีรวมคำนวณภาษี"
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Adds the section 3 parameters in a fixed order. First come the 3001/3002 totals, then the
    ''' code 300 row with its expense flags, then the code 301 totals, then the PND403_MAS expense
    ''' fields. After those come up to four named 3003 items padded to four slots, and last the ID
    ''' fields from PND403_DET. The counter i is shared and reset between stages.
    ''' </summary>
    Private Function C3ReportParameter(ByRef ParaListRef As List(Of ReportParameter)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim sSQL As String
        Dim DTx As DataTable
        Dim DicX As DataTable = DB.GetDataTable("select * from dic where key like 'C3_301_%'")

        ' The SUMs have no GROUP BY, so SQLite always returns one row. When no code 301 rows
        ' exist, every column in that row is NULL and the matching value stays an empty string.
        DTx = DB.GetDataTable("select sum(IncTot) as IncIncome , sum(SpoTot) as SpoIncome, " _
              & "sum(IncExp) as IncExp, sum(SpoExp) as SpoExp , " _
              & "sum(IncNet) as IncNet , sum(SpoNet) as SpoNet " _
              & "from IncomeObj where codeInc = '301'")

        ' The order of these names matches aData indexes 0–5: income, spouse income, expense,
        ' spouse expense, net, spouse net.
        Dim Para3() As String = ({"C3_301_IncomeS1", "C3_301_IncomeS2", "C3_301_EXP40S1", "C3_301_EXP40S2", "C3_301_AmtS1", "C3_301_AmtS2"})

        Dim DTx_300 As DataTable = DB.GetDataTable("select sum(IncTot) as IncIncome , sum(SpoTot) as SpoIncome, " _
              & "sum(IncExp) as IncExp, sum(SpoExp) as SpoExp , " _
              & "sum(IncNet) as IncNet , sum(SpoNet) as SpoNet " _
              & "from IncomeObj where codeInc in ('3001','3002')")

        Dim Para300() As String = ({"C3_300_IncomeS1", "C3_300_IncomeS2", "C3_300_EXP40S1", "C3_300_EXP40S2", "C3_300_AmtS1", "C3_300_AmtS2"})

        ' Sized from Para3.Count, which gives seven elements for six names. The loops below read
        ' only indexes 0–5. The same array is reused later for the code 301 values.
        Dim aData(0 To Para3.Count) As String
        For Index = 0 To aData.Count - 1
            aData(Index) = ""
        Next
        Dim i = 0

        ' The raw sums are assigned to the string array with no number formatting, unlike the
        ' FormatNumber calls used further down. A NULL sum leaves the slot as "".
        If (DTx_300.Rows.Count > 0) Then
            If (DTx_300.Rows(0).Item("IncIncome") IsNot DBNull.Value) Then
                aData(0) = DTx_300.Rows(0).Item("IncIncome")
            End If
            If (DTx_300.Rows(0).Item("SpoIncome") IsNot DBNull.Value) Then
                aData(1) = DTx_300.Rows(0).Item("SpoIncome")
            End If
            If (DTx_300.Rows(0).Item("IncExp") IsNot DBNull.Value) Then
                aData(2) = DTx_300.Rows(0).Item("IncExp")
            End If
            If (DTx_300.Rows(0).Item("SpoExp") IsNot DBNull.Value) Then
                aData(3) = DTx_300.Rows(0).Item("SpoExp")
            End If
            If (DTx_300.Rows(0).Item("IncNet") IsNot DBNull.Value) Then
                aData(4) = DTx_300.Rows(0).Item("IncNet")
            End If
            If (DTx_300.Rows(0).Item("SpoNet") IsNot DBNull.Value) Then
                aData(5) = DTx_300.Rows(0).Item("SpoNet")
            End If

        End If


        ' Adds C3_300_* parameters in Para300 order, using i as the shared index into aData. i is
        ' reset to 0 straight after this loop.
        For Each xPara In Para300
            ParaListRef.Add(New ReportParameter(xPara, aData(i)))
            i = i + 1
        Next

        i = 0
        Dim Para3_300() As String = ({"C3_30X_IncomeS1", "C3_30X_IncomeS2", "C3_30X_EXP40S1", "C3_30X_EXP40S2", "C3_30X_AmtS1", "C3_30X_AmtS2", "C3_30X_EXP_PER", "C3_30X_EXP_TRUE"})

        ' This query has no aggregate, so it can return several rows for code 300. Only the first
        ' row is read. ExpChkPer and ExpChkTru become the EXP_PER and EXP_TRUE values.
        Dim DTx_30X As DataTable = DB.GetDataTable("select IncTot as IncIncome , SpoTot as SpoIncome, " _
                                                   & "IncExp as IncExp, SpoExp as SpoExp ," _
                                                   & "IncNet as IncNet , SpoNet as SpoNet , ExpChkPer as  EXP_PER ,  " _
                                                   & " ExpChkTru as EXP_TRUE from IncomeObj where codeInc in ('300')")

        ' Nine elements for eight names. Indexes 6 and 7 hold the two expense-method flags.
        Dim News_3_300(0 To Para3_300.Count) As String
        For Index = 0 To News_3_300.Count - 1
            News_3_300(Index) = ""
        Next

        If (DTx_30X.Rows.Count > 0) Then
            If (DTx_30X.Rows(0).Item("IncIncome") IsNot DBNull.Value) Then
                News_3_300(0) = DTx_30X.Rows(0).Item("IncIncome")
            End If
            If (DTx_30X.Rows(0).Item("SpoIncome") IsNot DBNull.Value) Then
                News_3_300(1) = DTx_30X.Rows(0).Item("SpoIncome")
            End If
            If (DTx_30X.Rows(0).Item("IncExp") IsNot DBNull.Value) Then
                News_3_300(2) = DTx_30X.Rows(0).Item("IncExp")
            End If
            If (DTx_30X.Rows(0).Item("SpoExp") IsNot DBNull.Value) Then
                News_3_300(3) = DTx_30X.Rows(0).Item("SpoExp")
            End If
            If (DTx_30X.Rows(0).Item("IncNet") IsNot DBNull.Value) Then
                News_3_300(4) = DTx_30X.Rows(0).Item("IncNet")
            End If
            If (DTx_30X.Rows(0).Item("SpoNet") IsNot DBNull.Value) Then
                News_3_300(5) = DTx_30X.Rows(0).Item("SpoNet")
            End If

            If (DTx_30X.Rows(0).Item("EXP_PER") IsNot DBNull.Value) Then
                News_3_300(6) = DTx_30X.Rows(0).Item("EXP_PER")
            End If
            If (DTx_30X.Rows(0).Item("EXP_TRUE") IsNot DBNull.Value) Then
                News_3_300(7) = DTx_30X.Rows(0).Item("EXP_TRUE")
            End If

        End If

        For Each xPara In Para3_300
            ' A missing flag is sent as the text "false" instead of an empty string. For example,
            ' when no code 300 row exists, C3_30X_EXP_PER and C3_30X_EXP_TRUE are both "false" and
            ' the six amount values are "".
            If (xPara = "C3_30X_EXP_PER" Or xPara = "C3_30X_EXP_TRUE") And News_3_300(i) = "" Then
                News_3_300(i) = "false"
            End If


            ParaListRef.Add(New ReportParameter(xPara, News_3_300(i)))
            i = i + 1
        Next

        i = 0

        ' aData is blanked before the code 301 values are copied in. Without this, values from the
        ' 3001/3002 stage would carry over into the C3_301 parameters wherever the 301 sum is
        ' NULL.
        For Index = 0 To aData.Count - 1
            aData(Index) = ""
        Next

        If (DTx.Rows.Count > 0) Then
            If (DTx.Rows(0).Item("IncIncome") IsNot DBNull.Value) Then
                aData(0) = DTx.Rows(0).Item("IncIncome")
            End If
            If (DTx.Rows(0).Item("SpoIncome") IsNot DBNull.Value) Then
                aData(1) = DTx.Rows(0).Item("SpoIncome")
            End If
            If (DTx.Rows(0).Item("IncExp") IsNot DBNull.Value) Then
                aData(2) = DTx.Rows(0).Item("IncExp")
            End If
            If (DTx.Rows(0).Item("SpoExp") IsNot DBNull.Value) Then
                aData(3) = DTx.Rows(0).Item("SpoExp")
            End If
            If (DTx.Rows(0).Item("IncNet") IsNot DBNull.Value) Then
                aData(4) = DTx.Rows(0).Item("IncNet")
            End If
            If (DTx.Rows(0).Item("SpoNet") IsNot DBNull.Value) Then
                aData(5) = DTx.Rows(0).Item("SpoNet")
            End If

        End If

        For Each xPara In Para3
            ParaListRef.Add(New ReportParameter(xPara, aData(i)))
            i = i + 1
        Next

        ' PND403_MAS supplies eight expense fields. These are formatted with "#,##0.00", so 1234.5
        ' becomes "1,234.50", and a NULL becomes "".
        DTx = DB.GetDataTable("select * from PND403_MAS")

        Dim xxx() As String = ({"f403_ServiceExp", "f403_ServiceExpSpo", "f403_SalaryExp", "f403_SalaryExpSpo",
                                "f403_ExpOther", "f403_ExpOtherSpo", "f403_TotExp", "f403_TotExpSpo"})


        Dim NewxxxData(0 To xxx.Count) As String

        i = 0
        For Index = 0 To NewxxxData.Count - 1
            NewxxxData(Index) = ""
        Next

        ' One row fills indexes 0–7 in the order of the names in xxx. When the table is empty, all
        ' eight parameters go out as "".
        If (DTx.Rows.Count > 0) Then
            For Each Row As DataRow In DTx.Rows
                For Each Key As String In xxx
                    If Row.Item(Key) Is DBNull.Value Then
                        NewxxxData(i) = ""
                    Else
                        NewxxxData(i) = Format(Row.Item(Key), "#,##0.00")
                    End If

                    i = i + 1
                Next
            Next
        End If

        i = 0

        For Each xPara In xxx
            ParaListRef.Add(New ReportParameter(xPara, NewxxxData(i)))
            i = i + 1
        Next

        Dim DicY As DataTable = DB.GetDataTable("select * from dic where key like 'C3_300%' order by key ")

        ' The 3003 rows are grouped by codeinc. The row count xCount tells the while loop how many
        ' code rows to consume. String.Format finds no placeholder here and leaves the text
        ' unchanged.
        sSQL = "select codeinc, sum(IncTot) as IncIncome , sum(SpoTot) as SpoIncome from incomeObj where codeinc in ('3003') group by codeinc"
        Dim TableX = DB.GetDataTable(String.Format(sSQL, ""))

        ' The three name patterns take a running item number. For example, item 1 gives
        ' C3_3001_Name, C3_3001_IncomeS1 and C3_3001_IncomeS2.
        Dim xCount As Integer = TableX.Rows.Count
        Dim aaaName As String = "C3_300{0}_Name"
        Dim aaaS1 As String = "C3_300{0}_IncomeS1"
        Dim aaaS2 As String = "C3_300{0}_IncomeS2"


        ' itemNo numbers the report lines, ReadData counts the code rows consumed so far, and
        ' ReadSQL advances the LIKE prefix on each pass.
        Dim itemNo As Integer = 1
        Dim ReadData As Integer = 0
        Dim ReadSQL As Integer = 0

        ' The loop stops once at least xCount grouped rows have been turned into parameters. When
        ' xCount is 0 the body never runs.
        While (ReadData < xCount)

            sSQL = "select codeinc, sum(IncTot) as IncIncome , sum(SpoTot) as SpoIncome from incomeObj where codeinc like '300{0}%' group by codeinc"
            ' ReadSQL + 3 builds the prefix. The first pass queries codeinc LIKE '3003%', the next
            ' '3004%', and so on, until enough rows have been read.
            Dim aaa2 = String.Format(sSQL, ReadSQL + 3)
            Dim tbl = DB.GetDataTable(aaa2)
            ReadSQL += 1
            For Each Row As DataRow In tbl.Rows

                ReadData += 1
                ' Each code's printed name is the desc column of the first exprate row with the
                ' same code. Single quotes in the code are doubled so the SQL literal stays
                ' closed.
                Dim Name = DB.GetDataTable("select desc from exprate where code='" & Row.Item("codeinc").ToString.Replace("'", "''") & "'").Rows(0).Item(0).ToString
                Dim aData1 = ""
                Dim aData2 = ""
                If (Row.Item("IncIncome") IsNot DBNull.Value) Then
                    aData1 = FormatNumber(Row.Item("IncIncome"), 2)
                End If

                If (Row.Item("SpoIncome") IsNot DBNull.Value) Then
                    aData2 = FormatNumber(Row.Item("SpoIncome"), 2)
                End If

                ' Each code row adds a name and two incomes, which are formatted to two decimals
                ' or left "" when NULL, and then the item number moves up by one.
                ParaListRef.Add(New ReportParameter(String.Format(aaaName, itemNo), (Name)))
                ParaListRef.Add(New ReportParameter(String.Format(aaaS1, itemNo), aData1))
                ParaListRef.Add(New ReportParameter(String.Format(aaaS2, itemNo), aData2))
                itemNo += 1
            Next

        End While

        ' Pads the remaining slots up to 4 with empty names and amounts. For example, xCount 1
        ' adds blanks for slots 2, 3 and 4, and xCount 0 adds blanks for slots 1 to 4.
        For i = xCount + 1 To 4
            ParaListRef.Add(New ReportParameter(String.Format(aaaName, i), ""))
            ParaListRef.Add(New ReportParameter(String.Format(aaaS1, i), ""))
            ParaListRef.Add(New ReportParameter(String.Format(aaaS2, i), ""))
        Next
        'C3_NidS1
        Dim dDic As New Dictionary(Of String, String)
        ' Each key is a column in PND403_DET and each value is the report parameter that gets the
        ' first non-NULL value from that column.
        dDic.Add("f403_Nid", "C3_NidS1")
        dDic.Add("f403_NidSpo", "C3_NidS2")
        SetNidPay("PND403_DET", ParaListRef, dDic)


        Return True

    End Function

    ''' <summary>
    ''' Adds section 4 amounts in six fixed slots. Each slot's query is a SUM with no GROUP BY, so
    ''' it always returns exactly one row, and each slot gets exactly one income pair. Sums that
    ''' come out NULL are sent as "".
    ''' </summary>
    Private Function C4ReportParameter(ByRef ParaListRef As List(Of ReportParameter)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim DTx As DataTable
        Dim Para4() As String = ({"C4_400{0}_IncomeS1", "C4_400{0}_IncomeS2"})
        ' The {0} placeholder takes a WHERE condition. The parentheses around incomeObj are just a
        ' table reference in SQLite.
        Dim dataSql As String = "Select sum(IncTot) as IncIncome, sum(SpoTot)as SpoIncome From(incomeObj) where {0}"
        DTx = DB.GetDataTable(String.Format(dataSql, "codeinc = '401' or codeinc = '407'"))

        ' Slot 1 combines codes 401 and 407 into one total, so C4_4001_IncomeS1 holds their summed
        ' taxpayer income.
        For Each Row As DataRow In DTx.Rows
            Dim aData1 = ""
            Dim aData2 = ""
            If (Row.Item("IncIncome") IsNot DBNull.Value) Then
                aData1 = FormatNumber(Row.Item("IncIncome"), 2)
            End If
            If (Row.Item("SpoIncome") IsNot DBNull.Value) Then
                aData2 = FormatNumber(Row.Item("SpoIncome"), 2)
            End If

            ParaListRef.Add(New ReportParameter(String.Format(Para4(0), 1), aData1))
            ParaListRef.Add(New ReportParameter(String.Format(Para4(1), 1), aData2))
        Next

        DTx = DB.GetDataTable(String.Format(dataSql, "codeinc = '422'"))
        For Each Row As DataRow In DTx.Rows
            Dim aData1 = ""
            Dim aData2 = ""
            If (Row.Item("IncIncome") IsNot DBNull.Value) Then
                aData1 = FormatNumber(Row.Item("IncIncome"), 2)
            End If

            If (Row.Item("SpoIncome") IsNot DBNull.Value) Then
                aData2 = FormatNumber(Row.Item("SpoIncome"), 2)
            End If

            ParaListRef.Add(New ReportParameter(String.Format(Para4(0), 2), aData1))
            ParaListRef.Add(New ReportParameter(String.Format(Para4(1), 2), aData2))
        Next

        DTx = DB.GetDataTable(String.Format(dataSql, "codeinc = '423'"))
        For Each Row As DataRow In DTx.Rows
            Dim aData1 = ""
            Dim aData2 = ""
            If (Row.Item("IncIncome") IsNot DBNull.Value) Then
                aData1 = FormatNumber(Row.Item("IncIncome"), 2)
            End If

            If (Row.Item("SpoIncome") IsNot DBNull.Value) Then
                aData2 = FormatNumber(Row.Item("SpoIncome"), 2)
            End If

            ParaListRef.Add(New ReportParameter(String.Format(Para4(0), 3), aData1))
            ParaListRef.Add(New ReportParameter(String.Format(Para4(1), 3), aData2))

        Next

        ' Slots 4 and 5 come from PND424 instead of incomeObj. Slot 4 uses the f424_Tot columns
        ' and slot 5 the f424_TotCr columns.
        DTx = DB.GetDataTable("Select Sum(f424_Tot)as IncIncome,  Sum(f424_TotSpo) as SpoIncome From PND424")
        For Each Row As DataRow In DTx.Rows
            Dim aData1 = ""
            Dim aData2 = ""
            If (Row.Item("IncIncome") IsNot DBNull.Value) Then
                aData1 = FormatNumber(Row.Item("IncIncome"), 2)
            End If

            If (Row.Item("SpoIncome") IsNot DBNull.Value) Then
                aData2 = FormatNumber(Row.Item("SpoIncome"), 2)
            End If

            ParaListRef.Add(New ReportParameter(String.Format(Para4(0), 4), aData1))
            ParaListRef.Add(New ReportParameter(String.Format(Para4(1), 4), aData2))
        Next
        DTx = DB.GetDataTable("Select sum(f424_TotCr) as IncIncome,  sum(f424_TotCrSpo) as SpoIncome From PND424")
        For Each Row As DataRow In DTx.Rows
            Dim aData1 = ""
            Dim aData2 = ""
            If (Row.Item("IncIncome") IsNot DBNull.Value) Then
                aData1 = FormatNumber(Row.Item("IncIncome"), 2)
            End If

            If (Row.Item("SpoIncome") IsNot DBNull.Value) Then
                aData2 = FormatNumber(Row.Item("SpoIncome"), 2)
            End If

            ParaListRef.Add(New ReportParameter(String.Format(Para4(0), 5), aData1))
            ParaListRef.Add(New ReportParameter(String.Format(Para4(1), 5), aData2))

        Next

        ' Slot 6 sums the PND404_DET rows for codes 403 to 406. The bare f404_IncCode column does
        ' not change the single aggregate row that SQLite returns.
        DTx = DB.GetDataTable("Select f404_IncCode, sum(f404_Tot)as IncIncome,  sum(f404_TotSpo)as SpoIncome From PND404_DET where f404_IncCode = '403' " &
                          " or f404_IncCode = '404' or f404_IncCode = '405' or f404_IncCode = '406'")
        For Each Row As DataRow In DTx.Rows
            Dim aData1 = ""
            Dim aData2 = ""
            If (Row.Item("IncIncome") IsNot DBNull.Value) Then
                aData1 = FormatNumber(Row.Item("IncIncome"), 2)
            End If

            If (Row.Item("SpoIncome") IsNot DBNull.Value) Then
                aData2 = FormatNumber(Row.Item("SpoIncome"), 2)
            End If

            ParaListRef.Add(New ReportParameter(String.Format(Para4(0), 6), aData1))
            ParaListRef.Add(New ReportParameter(String.Format(Para4(1), 6), aData2))

        Next

        ' The ID values for section 4 come from the first non-NULL f404_Nid and f404_NidSpo in
        ' PND404_DET.
        Dim d4Dic As New Dictionary(Of String, String)
        d4Dic.Add("f404_Nid", "C4_NidS1")
        d4Dic.Add("f404_NidSpo", "C4_NidS2")
        SetNidPay("PND404_DET", ParaListRef, d4Dic)

        Return True

    End Function

    ''' <summary>
    ''' Section 5 slots: slot 1 is code 511, slots 2–3 are grouped rows for the other codes, and
    ''' slot 4 is code 540. Each slot gets ten parameters through C5SetParameter.
    ''' </summary>
    Private Function C5ReportParameter(ByRef ParaListRef As List(Of ReportParameter)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim DTx As DataTable
        ' The order of these names matches the DataRX indexes in C5SetParameter. Income, expense
        ' and net pairs come first, then the two pay flags, the expense rate and the name.
        Dim Para5() As String = ({"C5_500{0}_IncomeS1", "C5_500{0}_IncomeS2", "C5_500{0}_ExpS1", "C5_500{0}_ExpS2",
                                  "C5_500{0}_NetS1", "C5_500{0}_NetS2", "C5_500{0}_Chk1", "C5_500{0}_Chk2", "C5_500{0}_Rate", "C5_500{0}_Name"})
        Dim dataSql As String = "SELECT sum(f405_Tot) as IncIncome, sum(f405_TotSpo) as SpoIncome,sum(f405_Exp) as incEXP ,sum(f405_ExpSpo) as spoEXP,sum(f405_Net) as IncNet ,sum(f405_NetSpo) as SpoNet, f405_Nid, f405_PayFlag as Chk1, f405_PayRate as Chk2 , f405_ExpRate as ExpRate, f405_IncCode as IncCode FROM PND405_DET where {0}"

        Dim StrSQL = String.Format(dataSql, "IncCode = '511'")

        ' This query aggregates with no GROUP BY, so it returns one row. The bare Chk1, Chk2,
        ' ExpRate and IncCode columns then come from one of the matching rows, or are NULL when
        ' none match.
        DTx = DB.GetDataTable(StrSQL)
        C5SetParameter(ParaListRef, DTx, Para5, 1)

        ' Grouping by flags, rate and code gives one row per distinct combination. C5SetParameter
        ' numbers these rows from slot 2 upward.
        StrSQL = String.Format(dataSql, "IncCode not in ( '511' , '540' )  group by  Chk1, Chk2,ExpRate , IncCode ")

        DTx = DB.GetDataTable(StrSQL)
        Dim DataCount As Integer = DTx.Rows.Count
        Dim MaxCount As Integer = 2
        If (DTx.Rows.Count > 0) Then

            C5SetParameter(ParaListRef, DTx, Para5, MaxCount)
        End If

        ' Blank slots fill in after the grouped rows up to slot 3. For example, DataCount 0 blanks
        ' slots 2 and 3, DataCount 1 blanks slot 3, and DataCount 2 or more blanks nothing.
        If (MaxCount - DataCount) > 0 Then
            For Index = 2 + DataCount To 3
                C5SetParameter(ParaListRef, Nothing, Para5, Index)
            Next
        End If

        ' Slot 4 always comes from code 540, whatever number of grouped rows came before it.
        StrSQL = String.Format(dataSql, "f405_IncCode = '540'")
        DTx = DB.GetDataTable(StrSQL)
        C5SetParameter(ParaListRef, DTx, Para5, 4)

        Dim d5Dic As New Dictionary(Of String, String)
        d5Dic.Add("f405_Nid", "C5_NidS1")
        d5Dic.Add("f405_NidSpo", "C5_NidS2")
        SetNidPay("PND405_DET", ParaListRef, d5Dic)

        Return True

    End Function

    ''' <summary>
    ''' Works like C5ReportParameter on PND406_DET. Code 602 fills slot 1 and the other codes,
    ''' grouped, fill from slot 2, with blanks up to slot 3. There is no separate fourth slot.
    ''' </summary>
    Private Function C6ReportParameter(ByRef ParaListRef As List(Of ReportParameter)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim PRef As String = "C6_600"

        Dim Para5() As String = ({PRef & "{0}_IncomeS1", PRef & "{0}_IncomeS2", PRef & "{0}_ExpS1", PRef & "{0}_ExpS2", PRef & "{0}_NetS1",
                                  PRef & "{0}_NetS2", PRef & "{0}_Chk1", PRef & "{0}_Chk2", PRef & "{0}_Rate", PRef & "{0}_Name"})

        Dim dataSql As String = "Select sum(f406_Tot) as IncIncome, sum(f406_TotSpo) as SpoIncome, sum(f406_Exp) as incEXP ,sum(f406_ExpSpo) as spoEXP, sum(f406_Net) as IncNet ,sum(f406_NetSpo) as SpoNet,  f406_Nid,f406_PayFlag as Chk1,f406_PayRate as Chk2,f406_ExpRate as ExpRate,  f406_IncCode as IncCode From PND406_DET where {0}"
        Dim DTx As DataTable
        Dim StrSQL = String.Format(dataSql, "IncCode = '602'")
        DTx = DB.GetDataTable(StrSQL)
        C5SetParameter(ParaListRef, DTx, Para5, 1)

        StrSQL = String.Format(dataSql, "IncCode <> '602' group by  Chk1,Chk2,ExpRate , IncCode ")
        DTx = DB.GetDataTable(StrSQL)
        Dim ReadData = DTx.Rows.Count
        If (DTx.Rows.Count > 0) Then
            C5SetParameter(ParaListRef, DTx, Para5, 2)
        End If
        Dim GroupSlots As Integer = 2
        ' The ReadData value decides the first blank slot in the same way as in section 5. For
        ' example, one grouped row leaves only slot 3 to blank.
        If (GroupSlots - ReadData) > 0 Then
            For index = 2 + ReadData To 3
                C5SetParameter(ParaListRef, Nothing, Para5, index)
            Next
        End If
        Dim d6Dic As New Dictionary(Of String, String)
        d6Dic.Add("f406_Nid", "C6_NidS1")
        d6Dic.Add("f406_NidSpo", "C6_NidS2")
        SetNidPay("PND406_DET", ParaListRef, d6Dic)

        Return True
    End Function

    ''' <summary>
    ''' Section 7 has one slot, filled by the code 700 aggregate, plus the two ID parameters from
    ''' PND407_DET.
    ''' </summary>
    Private Function C7ReportParameter(ByRef ParaListRef As List(Of ReportParameter)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim PRef As String = "C7_700"
        Dim Para5() As String = ({PRef & "{0}_IncomeS1", PRef & "{0}_IncomeS2", PRef & "{0}_ExpS1", PRef & "{0}_ExpS2", PRef & "{0}_NetS1",
                                  PRef & "{0}_NetS2", PRef & "{0}_Chk1", PRef & "{0}_Chk2", PRef & "{0}_Rate", PRef & "{0}_Name"})

        Dim dataSql As String = "Select sum(f407_Tot) as IncIncome, sum(f407_TotSpo) as SpoIncome, sum(f407_Exp) as incEXP ,sum(f407_ExpSpo) as spoEXP, sum(f407_Net) as IncNet ,sum(f407_NetSpo) as SpoNet,  f407_Nid,f407_PayFlag as Chk1,f407_PayRate as Chk2,f407_ExpRate as ExpRate, f407_Nid as IncNid,f407_NidSpo as SpoNid,  f407_IncCode as IncCode From PND407_DET where {0}"
        Dim DTx As DataTable
        Dim StrSQL = String.Format(dataSql, "IncCode = '700'")
        DTx = DB.GetDataTable(StrSQL)
        C5SetParameter(ParaListRef, DTx, Para5, 1)

        Dim d7Dic As New Dictionary(Of String, String)
        d7Dic.Add("f407_Nid", "C7_NidS1")
        d7Dic.Add("f407_NidSpo", "C7_NidS2")
        SetNidPay("PND407_DET", ParaListRef, d7Dic)

        Return True

    End Function


    ''' <summary>
    ''' Section 8 slots: grouped ordinary codes fill from slot 1 with blanks up to 4, code 846 is
    ''' slot 5, code 841 is slot 6, and codes matching 842_% are slot 7. Slots 8 and 9 come from the
    ''' R and L columns of LTFRMF.
    ''' </summary>
    Private Function C8ReportParameter(ByRef ParaListRef As List(Of ReportParameter)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim PRef As String = "C8_800"
        Dim Para5() As String = ({PRef & "{0}_IncomeS1", PRef & "{0}_IncomeS2", PRef & "{0}_ExpS1", PRef & "{0}_ExpS2", PRef & "{0}_NetS1",
                                  PRef & "{0}_NetS2", PRef & "{0}_Chk1", PRef & "{0}_Chk2", PRef & "{0}_Rate", PRef & "{0}_Name"})
        Dim dataSql As String = "Select sum(f408_Tot) as IncIncome, sum(f408_TotSpo) as SpoIncome, sum(f408_Exp) as incEXP ,sum(f408_ExpSpo) as spoEXP, sum(f408_Net) as IncNet ,sum(f408_NetSpo) as SpoNet,  f408_PayFlag as Chk1, f408_PayRate as Chk2, f408_ExpRate as ExpRate,  f408_IncCode as IncCode ,f408_Nid as IncNid ,f408_NidSpo as SpoNid  From PND408_DET where {0}"
        ' Every special code that gets its own slot below is left out here, so those amounts are
        ' not counted twice in slots 1–4.
        Dim StrSQL = String.Format(dataSql, "IncCode <> '841' and IncCode <> '842' and IncCode <> '846' " & _
                                    " and IncCode <> '847' and IncCode <> '848' and IncCode not like '842_%' group by IncCode ")
        Dim DTx As DataTable

        DTx = DB.GetDataTable(StrSQL)
        Dim ReadData As Integer = DTx.Rows.Count
        If (DTx.Rows.Count > 0) Then
            C5SetParameter(ParaListRef, DTx, Para5, 1)
        End If
        ' For example, three grouped rows fill slots 1–3 and the loop blanks only slot 4.
        Dim GroupSlots As Integer = 4
        If (GroupSlots - ReadData) > 0 Then
            For index = 1 + ReadData To 4
                C5SetParameter(ParaListRef, Nothing, Para5, index)
            Next
        End If

        StrSQL = String.Format(dataSql, "IncCode = '846'")
        DTx = DB.GetDataTable(StrSQL)
        C5SetParameter(ParaListRef, DTx, Para5, 5)

        '841
        StrSQL = String.Format(dataSql, "IncCode = '841'")
        DTx = DB.GetDataTable(StrSQL)
        C5SetParameter(ParaListRef, DTx, Para5, 6)


        ' In LIKE, the underscore matches any single character, so this pattern needs at least one
        ' character after "842".
        StrSQL = String.Format(dataSql, "IncCode like '842_%'")
        DTx = DB.GetDataTable(StrSQL)
        C5SetParameter(ParaListRef, DTx, Para5, 7)
        ' The part after the first underscore in the code becomes the year number. For example,
        ' "842_5" gives "5". A NULL code gives length 0, so the parameter is added as "".
        If (DTx.Rows.Count > 0) Then
            If (DTx.Rows(0).Item("IncCode").ToString.Length > 0) Then
                Dim aa = DTx.Rows(0).Item("IncCode").ToString
                Dim TmpA() As String = aa.Split("_"c)
                ParaListRef.Add(New ReportParameter(PRef & "7_YearNumber", TmpA(1)))
            Else
                ParaListRef.Add(New ReportParameter(PRef & "7_YearNumber", ""))
            End If
        End If

        ' {0} is replaced with R or L, which selects column families such as f408R_Inc or
        ' f408L_Inc. Chk1, Chk2 and ExpRate repeat the Tot sums, and IncCode is '' so that no name
        ' lookup takes place.
        dataSql = " Select sum(f408{0}_Inc)as IncIncome, sum(f408{0}_IncSpo)as SpoIncome, " & _
                    " sum(f408{0}_ExpWth)as incEXP, sum(f408{0}_ExpWthSpo)as spoEXP, " & _
                    " sum(f408{0}_Diff) as Diff, sum(f408{0}_DiffSpo)as DiffSpo, " & _
                     " sum(f408{0}_Exc)as IncDiff, sum(f408{0}_ExcSpo)as SpoDiff, " & _
                     " sum(f408{0}_Tot)as IncNet ,sum(f408{0}_TotSpo) as SpoNet, " & _
                     " sum(f408{0}_Tot)as Chk1 ,sum(f408{0}_TotSpo) as Chk2 ," & _
                     " sum(f408{0}_tot) as ExpRate , '' as IncCode  From LTFRMF "
        ' Twelve names, two more than Para5. That gives C5SetParameter a 13-element DataRX, which
        ' is the size that turns on its Diff handling.
        Dim Para8() As String = ({PRef & "{0}_IncomeS1", PRef & "{0}_IncomeS2", PRef & "{0}_ExpS1", PRef & "{0}_ExpS2", PRef & "{0}_NetS1", PRef & "{0}_NetS2",
                                  PRef & "{0}_Chk1", PRef & "{0}_Chk2", PRef & "{0}_Rate", PRef & "{0}_Name", PRef & "{0}_DiffS1", PRef & "{0}_DiffS2"})
        Dim T_SQL = String.Format(dataSql, "R")
        Debug.Print(T_SQL)
        DTx = DB.GetDataTable(String.Format(dataSql, "R"))
        C5SetParameter(ParaListRef, DTx, Para8, 8)
        DTx = DB.GetDataTable(String.Format(dataSql, "L"))
        C5SetParameter(ParaListRef, DTx, Para8, 9)

        Dim d8Dic As New Dictionary(Of String, String)
        d8Dic.Add("f408_Nid", "C8_NidS1")
        d8Dic.Add("f408_NidSpo", "C8_NidS2")

        SetNidPay("PND408_DET", ParaListRef, d8Dic)
        Return True
    End Function


    ''' <summary>
    ''' Fills three record slots for each spouse from PND409_DET, then the two status values from
    ''' PND409_MAS. The function has no Return, so in Visual Basic it returns the default False; the
    ''' caller ignores the result.
    ''' </summary>
    Private Function C9ReportParameter(ByRef ParaListRef As List(Of ReportParameter)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim PRef As String = "C9_900"

        Dim ListNow As New List(Of Dictionary(Of String, String))
        Dim ListNowSpo As New List(Of Dictionary(Of String, String))

        ' Two placeholders: {0} is the record number 1–3 and {1} is 1 for the taxpayer or 2 for
        ' the spouse. For example, rec 2 and spouse give C9_9002_IncomeS2.
        Dim Para() As String = ({PRef & "{0}_NumS{1}",
                                 PRef & "{0}_IncomeS{1}",
                                 PRef & "{0}_ExpS{1}",
                                  PRef & "{0}_OwnNumS{1}",
                                  PRef & "{0}_VatS{1}",
                                    PRef & "{0}_WthS{1}",
                                 PRef & "{0}_NetS{1}"})

        ' Every one of the 21 names per person is seeded with "" first, so all of them are added
        ' even when PND409_DET has no rows. No query writes the NumS names, so they stay "".
        For rec = 1 To 3
            Dim rNow As New Dictionary(Of String, String)
            Dim rNowSpo As New Dictionary(Of String, String)
            For Each Name As String In Para

                rNow.Add(String.Format(Name, rec, 1), "")
                rNowSpo.Add(String.Format(Name, rec, 2), "")

            Next

            ListNow.Add(rNow)
            ListNowSpo.Add(rNowSpo)
        Next

        ' rec1 and rec2 start at 0 and move forward separately. A row can fill the taxpayer's next
        ' slot, the spouse's next slot, or both.
        Dim rec1 As Integer
        Dim rec2 As Integer
        Dim sql = " Select f409_Tot As IncomeS1,f409_TotSpo as IncomeS2, f409_Exp as ExpS1,f409_ExpSpo as ExpS2, " &
                  " f409_Yr as OwnNumS1, f409_YrSpo as OwnNumS2, " &
                  " f409_Tax as VatS1 ,f409_TaxSpo as VatS2, " &
                  " f409_Wth as WthS1 ,f409_WthSpo as WthS2, " &
                  " f409_NetTax as NetS1, f409_NetTaxSpo as NetS2  From PND409_DET  "

        Dim DTx As DataTable = DB.GetDataTable(sql)

        For Each Row As DataRow In DTx.Rows


            ' A row takes a taxpayer slot only if its income is non-NULL, and its other taxpayer
            ' fields are filled only in that case. For example, if the first row has only spouse
            ' income, it fills spouse slot 1 and leaves taxpayer slot 1 for the next row.
            If (Row.Item("IncomeS1") IsNot DBNull.Value) Then

                ListNow(rec1)(String.Format(Para(1), rec1 + 1, 1)) = FormatNumber(Row.Item("IncomeS1"), 2)
                If (Row.Item("ExpS1") IsNot DBNull.Value) Then
                    ListNow(rec1)(String.Format(Para(2), rec1 + 1, 1)) = FormatNumber(Row.Item("ExpS1"), 2)
                End If
                If (Row.Item("OwnNumS1") IsNot DBNull.Value) Then
                    ' The year count is passed as plain text. All other amounts are formatted to
                    ' two decimals.
                    ListNow(rec1)(String.Format(Para(3), rec1 + 1, 1)) = Row.Item("OwnNumS1").ToString
                End If

                If (Row.Item("VatS1") IsNot DBNull.Value) Then
                    ListNow(rec1)(String.Format(Para(4), rec1 + 1, 1)) = FormatNumber(Row.Item("VatS1"), 2)
                End If

                If (Row.Item("WthS1") IsNot DBNull.Value) Then
                    ListNow(rec1)(String.Format(Para(5), rec1 + 1, 1)) = (FormatNumber(Row.Item("WthS1"), 2))
                End If

                If (Row.Item("NetS1") IsNot DBNull.Value) Then
                    ListNow(rec1)(String.Format(Para(6), rec1 + 1, 1)) = FormatNumber(Row.Item("NetS1"), 2)
                End If

                rec1 = rec1 + 1

            End If


            If (Row.Item("IncomeS2") IsNot DBNull.Value) Then

                ListNowSpo(rec2)(String.Format(Para(1), rec2 + 1, 2)) = FormatNumber(Row.Item("IncomeS2"), 2)

                If (Row.Item("ExpS2") IsNot DBNull.Value) Then
                    ListNowSpo(rec2)(String.Format(Para(2), rec2 + 1, 2)) = FormatNumber(Row.Item("ExpS2"), 2)
                End If

                If (Row.Item("OwnNumS2") IsNot DBNull.Value) Then
                    ListNowSpo(rec2)(String.Format(Para(3), rec2 + 1, 2)) = Row.Item("OwnNumS2").ToString
                End If

                If (Row.Item("VatS2") IsNot DBNull.Value) Then
                    ListNowSpo(rec2)(String.Format(Para(4), rec2 + 1, 2)) = FormatNumber(Row.Item("VatS2"), 2)
                End If

                If (Row.Item("WthS2") IsNot DBNull.Value) Then
                    ListNowSpo(rec2)(String.Format(Para(5), rec2 + 1, 2)) = FormatNumber(Row.Item("WthS2"), 2)
                End If

                If (Row.Item("NetS2") IsNot DBNull.Value) Then
                    ListNowSpo(rec2)(String.Format(Para(6), rec2 + 1, 2)) = FormatNumber(Row.Item("NetS2"), 2)
                End If
                rec2 = rec2 + 1
            End If

        Next

        ' All taxpayer records are added before any spouse records. Within each record the names
        ' follow the order of the Para array.
        For Each aDic As Dictionary(Of String, String) In ListNow
            For Each key As KeyValuePair(Of String, String) In aDic
                ParaListRef.Add(New ReportParameter(key.Key, key.Value))
            Next
        Next

        For Each aDic As Dictionary(Of String, String) In ListNowSpo
            For Each key As KeyValuePair(Of String, String) In aDic
                ParaListRef.Add(New ReportParameter(key.Key, key.Value))
            Next
        Next

        sql = "Select f409_StatusNet as StatusS1,f409_StatusNetSpo as StatusS2 from PND409_MAS"
        DTx = DB.GetDataTable(sql)
        Dim dicData As New Dictionary(Of String, String)
        dicData.Add("C9_9000_StatusS1", "")
        dicData.Add("C9_9000_StatusS2", "")

        ' Only the first PND409_MAS row is read. A NULL status stays "".
        If (DTx.Rows.Count > 0) Then

            If DTx.Rows(0).Item("StatusS1") IsNot DBNull.Value Then
                dicData("C9_9000_StatusS1") = DTx.Rows(0).Item("StatusS1")
            End If
            If DTx.Rows(0).Item("StatusS2") IsNot DBNull.Value Then
                dicData("C9_9000_StatusS2") = DTx.Rows(0).Item("StatusS2")
            End If
        End If


        For Each key As KeyValuePair(Of String, String) In dicData
            ParaListRef.Add(New ReportParameter(key.Key, key.Value))
        Next

    End Function


    ''' <summary>
    ''' For each column-to-parameter pair in d, sends the first non-NULL value found across the
    ''' table's rows. A column with no non-NULL value, or a table with no rows, gives "". Each
    ''' mapped parameter is added exactly once.
    ''' </summary>
    Private Function SetNidPay(ByVal TableName As String, ByRef ParaListRef As List(Of ReportParameter), d As Dictionary(Of String, String)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim dataSQl As String = "select * from " & TableName
        Dim DTx = DB.GetDataTable(dataSQl)
        Dim rec As Integer
        For Each key As KeyValuePair(Of String, String) In d
            rec = 0
            For Each Row As DataRow In DTx.Rows
                ' Exit For stops at the first non-NULL value, and rec records that a value was
                ' found so the blank fallback below is skipped.
                If Row.Item(key.Key) IsNot DBNull.Value Then
                    ParaListRef.Add(New ReportParameter(key.Value, Row.Item(key.Key).ToString))
                    rec += 1
                    Exit For
                End If
            Next
            If rec = 0 Then
                ParaListRef.Add(New ReportParameter(key.Value, ""))
            End If

        Next

        Return True
    End Function


    ''' <summary>
    ''' Adds one set of slot-numbered parameters for each row of DTx, starting at rec. When DTx is
    ''' Nothing, it adds one blank set at rec. rec is passed ByVal, so the caller's slot counter
    ''' does not change.
    ''' </summary>
    Private Function C5SetParameter(ByRef ParaListRef As List(Of ReportParameter), DTx As DataTable, ByVal ParaSet As String(), rec As Integer) As Boolean
        ' Sized as ParaSet.Count + 1. For example, 10 names give 11 elements and 12 names give 13
        ' elements, which is what the size test below relies on.
        Dim DataRX(0 To ParaSet.Count) As String
        If DTx Is Nothing Then
            For index = 0 To DataRX.Count - 1
                DataRX(index) = ""
            Next

            Dim j = 0
            For Each PX In ParaSet
                ParaListRef.Add(New ReportParameter(String.Format(PX, rec), DataRX(j)))
                j += 1
            Next

        Else
            ' DataRX is blanked for every row so that one row's values do not leak into the next
            ' slot. The six amounts are formatted to two decimals, or left "" when NULL.
            For Each Row As DataRow In DTx.Rows
                For index = 0 To DataRX.Count - 1
                    DataRX(index) = ""
                Next
                If (Row.Item("IncIncome") IsNot DBNull.Value) Then
                    DataRX(0) = FormatNumber(Row.Item("IncIncome"), 2)
                End If

                If (Row.Item("SpoIncome") IsNot DBNull.Value) Then
                    DataRX(1) = FormatNumber(Row.Item("SpoIncome"), 2)
                End If

                If (Row.Item("IncEXP") IsNot DBNull.Value) Then
                    DataRX(2) = FormatNumber(Row.Item("IncEXP"), 2)
                End If

                If (Row.Item("SpoEXP") IsNot DBNull.Value) Then
                    DataRX(3) = FormatNumber(Row.Item("SpoEXP"), 2)
                End If

                If (Row.Item("IncNet") IsNot DBNull.Value) Then
                    DataRX(4) = FormatNumber(Row.Item("IncNet"), 2)
                End If

                If (Row.Item("SpoNet") IsNot DBNull.Value) Then
                    DataRX(5) = FormatNumber(Row.Item("SpoNet"), 2)
                End If

                ' ToString turns NULL flags and rates into "". Other values pass through
                ' unchanged, without number formatting.
                DataRX(6) = Row.Item("Chk1").ToString

                DataRX(7) = Row.Item("Chk2").ToString
                DataRX(8) = Row.Item("ExpRate").ToString

                ' A name is looked up only for codes longer than one character. The empty IncCode
                ' from the LTFRMF query skips the lookup and keeps the name "".
                If Row.Item("IncCode").ToString.Length > 1 Then
                    Dim DB2 As New SQLiteDatabase(Flag.DBPath)
                    Dim Name = DB2.GetDataTable("Select desc from exprate where code='" & Row.Item("IncCode").ToString.Replace("'", "''") & "'")
                    DataRX(9) = Name.Rows(0).Item(0).ToString
                End If

                ' True only for 12-name sets such as Para8. Those sets also send the IncDiff and
                ' SpoDiff sums, formatted to two decimals when not empty.
                If (DataRX.Count = 13) Then
                    If (Row.Item("IncDiff").ToString <> "") Then
                        DataRX(10) = FormatNumber(Row.Item("IncDiff"), 2)
                    End If

                    If (Row.Item("SpoDiff").ToString <> "") Then
                        DataRX(11) = FormatNumber(Row.Item("SpoDiff"), 2)
                    End If

                End If

                Dim i = 0
                For Each PX In ParaSet
                    ParaListRef.Add(New ReportParameter(String.Format(PX, rec), DataRX(i)))
                    i += 1
                Next
                ' Each extra row takes the next slot. For example, three grouped rows starting at
                ' 2 fill slots 2, 3 and 4.
                rec += 1

            Next
        End If


        Return True
    End Function

    ''' <summary>
    ''' Adds the account report parameters from every AccReport row, then the company name and Pin
    ''' from the first FirstPage row.
    ''' </summary>
    Private Function AccReportParameter(ByRef ParaListRef As List(Of ReportParameter)) As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim DTx = DB.GetDataTable("select * from AccReport")

        Dim aListString As ArrayList = New ArrayList
        ' These columns are sent as plain text, and a NULL becomes "".
        aListString.AddRange(New String() {"Balance_Bf_Amt_Rem", "Tot_Inc_Amt_Rem", "Tot_Exp_Amt_Rem", "Share_Amt_Rem", "Balance_Af_Amt_Rem", "Bank_Name", "Bank_Brance", "Acc_Name", "Acc_No", "Manager_Name"})

        Dim aListNum As ArrayList = New ArrayList
        ' These amounts are formatted with "#,##0.00" when not empty. For example, 1234.5 becomes
        ' "1,234.50", while a NULL becomes "".
        aListNum.AddRange(New String() {"Balance_Bf_Amt", "Tot_Inc_Amt", "Tot_Exp_Amt", "Share_Amt", "Balance_Af_Amt", "Cash_Amt"})

        For Each Row As DataRow In DTx.Rows
            For Each Item In aListString
                Debug.Print(Item & " = " & Row.Item(Item))
                ParaListRef.Add(New ReportParameter(Item, Row.Item(Item).ToString))
            Next

            For Each Item In aListNum
                Debug.Print(Item & " = " & Row(Item))
                Dim aData = Row.Item(Item).ToString
                If aData <> "" Then
                    aData = Format(Row.Item(Item), "#,##0.00")
                End If
                ParaListRef.Add(New ReportParameter(Item, aData))
            Next

        Next

        'Company_Name
        Dim DTy = DB.GetDataTable("select fp1_Pin,fp1_Name from FirstPage")
        ' Reads the first FirstPage row for the Company_Name and Pin parameters.
        Dim rowPIN As DataRow = DTy.Rows(0)

        ParaListRef.Add(New ReportParameter("Company_Name", rowPIN.Item("fp1_Name").ToString))
        ParaListRef.Add(New ReportParameter("Pin", rowPIN.Item("fp1_Pin").ToString))


        Return True

    End Function

End Class
