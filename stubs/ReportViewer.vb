' Stand-in for Microsoft ReportViewer for WinForms (namespace Microsoft.Reporting.WinForms).
' It is a renderer and is not rebuilt: RefreshReport shows, in the viewer, the report path,
' the parameters and the rows of each data source as plain text.
Namespace Microsoft.Reporting.WinForms
    Public Enum ProcessingMode
        Local = 0
        Remote = 1
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public Property Values As New List(Of String)
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
        Public Sub New(ByVal name As String, ByVal dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class LocalReport
        Public Property DisplayName As String = ""
        Public Property ReportPath As String = ""
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public ReadOnly Property Parameters As New List(Of ReportParameter)
        ''' <summary>
        ''' Any name is stored, replacing an earlier parameter of that name, with no check against a
        ''' report definition; the real LocalReport throws for a parameter the report does not
        ''' declare.
        ''' </summary>
        Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
            For Each p In parameters
                Me.Parameters.RemoveAll(Function(x) x.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl
        Private ReadOnly box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Public Property ProcessingMode As ProcessingMode
        Public Property DocumentMapCollapsed As Boolean
        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub New()
            Controls.Add(box)
        End Sub

        Public Sub RefreshReport()
            Dim text As New System.Text.StringBuilder
            text.AppendLine(LocalReport.DisplayName)
            text.AppendLine("Report: " & LocalReport.ReportPath)
            For Each p In LocalReport.Parameters
                text.AppendLine(p.Name & " = " & String.Join(", ", p.Values))
            Next
            For Each source In LocalReport.DataSources
                text.AppendLine("[" & source.Name & "]")
                ' A source that is not a DataTable prints only its name here, whereas the real
                ' viewer also renders other enumerable sources.
                Dim table As DataTable = TryCast(source.Value, DataTable)
                If table Is Nothing Then Continue For
                For Each row As DataRow In table.Rows
                    Dim cells As New List(Of String)
                    For Each col As DataColumn In table.Columns
                        cells.Add(col.ColumnName & "=" & row(col).ToString())
                    Next
                    text.AppendLine(String.Join("; ", cells))
                Next
            Next
            box.Text = text.ToString()
        End Sub
    End Class
End Namespace
