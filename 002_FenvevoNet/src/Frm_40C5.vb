''' <summary>
''' Form whose Load handler calls InitializeComponent when the form loads.
''' </summary>
Public Class Frm_40C5
    Private Sub Frm_40C5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitializeComponent()
    End Sub
End Class
