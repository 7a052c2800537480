''' <summary>
''' Once the designer setup has run, the form creates four custom input controls from the Design
''' namespace, each 150 pixels wide, and stacks them down the form before adding them.
''' </summary>
Public Class Form1

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim iTextCurrency1 As New Design.iTextCurrency()
        ' The first currency box is given no Top, so it keeps the default of 0 and sits above the
        ' others at 30, 60 and 90.
        iTextCurrency1.Width = 150
        iTextCurrency1.TextAlign = HorizontalAlignment.Right
        Dim iTextCurrency2 As New Design.iTextCurrency()
        iTextCurrency2.Width = 150
        iTextCurrency2.TextAlign = HorizontalAlignment.Right
        iTextCurrency2.Top = 30
        Dim iText1 As New Design.iText()
        iText1.Width = 150
        iText1.TextAlign = HorizontalAlignment.Right
        iText1.Top = 60
        Dim iComboBox1 As New Design.iComboBox()
        iComboBox1.Width = 150
        iComboBox1.Top = 90
        iComboBox1.LengthSize = 3
        iComboBox1.MaxValueFix = 100

        Me.Controls.Add(iTextCurrency1)
        Me.Controls.Add(iTextCurrency2)
        Me.Controls.Add(iText1)
        Me.Controls.Add(iComboBox1)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
    End Sub

End Class
