''' <summary>
''' Figures of one income row (iControl1) for the taxpayer (Inc) and the spouse (Spo).
''' </summary>
Public Class IncomeClass
    Public _objID As String
    Public _objID2 As String
    Public _code As String
    Public f_Charges As Boolean
    Public f_CgPer As Boolean
    Public f_CgTru As Boolean
    Public d_ch_rate As Double
    Public d_income As Double
    Public d_wth As Double
    Public d_CgTru As Double
    Public s_income As String
    Public s_wth As String
    Public s_CgTru As String
    Public Inc As New Income
    Public Spo As New Income

    ''' <summary>One side's amounts: income, withholding, 65+ exemption, total, expense and net.</summary>
    Public Class Income
        Public d_percent As Double
        Public d_income As Double
        Public d_wth As Double
        Public d_wth65 As Double
        Public d_tot1 As Double
        Public d_chrg As Double
        Public d_chnet As Double
        Public s_income As String
        Public s_wth As String
        Public s_wth65 As String
        Public s_tot1 As String
        Public s_chrg As String
        Public s_chnet As String
        Public s_pin As String
    End Class

    ''' <summary>The 65+ exemption of one row, by section code (_SFC).</summary>
    Public Class x65
        Public _objID As String
        Public _65Inc As Decimal
        Public _65Spo As Decimal
        Public _SFC As String
    End Class
End Class
