' Stand-in for the Crystal Reports ActiveX control (interop namespaces AxCrystal and Crystal).
' It is a renderer and is not rebuilt: PrintReport writes the report file name and every formula
' that was set, in slot order, to a text file beside the program named after the report
' (e.g. PND90_61.txt), and shows that text in a plain window when the destination is the window.
Namespace Crystal
    Public Enum DestinationConstants
        crptToWindow = 0
        crptToPrinter = 1
        crptToFile = 2
    End Enum

    Public Enum WindowStateConstants
        crptNormal = 0
        crptMinimized = 1
        crptMaximized = 2
    End Enum
End Namespace

Namespace AxCrystal
    Public Class AxCrystalReport
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly slots As New SortedDictionary(Of Integer, String)
        Public Property ReportFileName As String = ""
        Public Property WindowTitle As String = ""
        Public Property WindowState As Crystal.WindowStateConstants
        Public Property Destination As Crystal.DestinationConstants
        Public Property OcxState As AxHost.State
        ''' <summary>The path of the text file written by the last PrintReport.</summary>
        Public Property LastOutput As String

        Public ReadOnly Property Formulas As FormulaSlots
            Get
                Return New FormulaSlots(Me)
            End Get
        End Property

        Public Sub set_Formulas(ByVal index As Integer, ByVal value As String)
            slots(index) = value
        End Sub


        Public Sub Reset()
            slots.Clear()
            ReportFileName = ""
            WindowTitle = ""
        End Sub

        ''' <summary>Setting Action to 1 prints the report, as on the control.</summary>
        Public Property Action As Integer
            Get
                Return 0
            End Get
            Set(ByVal value As Integer)
                If value = 1 Then PrintReport()
            End Set
        End Property

        Public Function PrintReport() As Short
            Dim text As New System.Text.StringBuilder
            text.AppendLine("Report: " & ReportFileName)
            text.AppendLine("Title: " & WindowTitle)
            For Each slot In slots
                text.AppendLine(slot.Key & ": " & slot.Value)
            Next
            Dim name As String = IO.Path.GetFileNameWithoutExtension(ReportFileName.Replace("\"c, "/"c))
            If name = "" Then name = "report"
            LastOutput = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name & ".txt")
            IO.File.WriteAllText(LastOutput, text.ToString())
            If Destination = Crystal.DestinationConstants.crptToWindow Then
                Dim frm As New Form With {.Text = If(WindowTitle = "", name, WindowTitle), .Width = 700, .Height = 600}
                If WindowState = Crystal.WindowStateConstants.crptMaximized Then frm.WindowState = FormWindowState.Maximized
                frm.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Text = text.ToString()})
                frm.Show()
            End If
            Return 0
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Class FormulaSlots
            Private ReadOnly owner As AxCrystalReport
            Friend Sub New(ByVal owner As AxCrystalReport)
                Me.owner = owner
            End Sub
            Default Public Property Item(ByVal index As Integer) As String
                Get
                    Dim text As String = Nothing
                    owner.slots.TryGetValue(index, text)
                    Return text
                End Get
                Set(ByVal value As String)
                    owner.set_Formulas(index, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
