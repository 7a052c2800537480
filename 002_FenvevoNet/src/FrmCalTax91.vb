' Declares a Windows Forms form that keeps its working state in class-level fields: Double running
' totals, String values and controls for labels, panels, currency inputs and checkboxes. Because
' every field lives at class level, any method of the class can read and change the same totals
' and controls. The only code is a constructor with no statements.
Partial Public Class FrmCalTax91
    Inherits System.Windows.Forms.Form

    'Form สำหรับคำนวณภาษี ภงด.91

    Dim DblTotalAmt65, DblTotalExeAmt, DblTotalInc, DblDeduc As Double
    ''' <summary>
    ''' These String fields hold Nothing until something assigns them, so any code that reads them
    ''' must allow for that value.
    ''' </summary>
    Dim frmAmt65, frmAmt65Spo, frmSumDe, frmSumDeSpo As String
    Dim f401ExeAmt, f401ExeAmtSpo As String
    Dim f401Inc, f401IncSPo As String
    ''' <summary>
    ''' Double fields start at 0 and keep their values between calls, so a total built up by one
    ''' calculation stays until it is reset.
    ''' </summary>
    Dim DblCal40, DblSub2 As Double
    Dim DblWthSum As Double
    Dim DblNetSum As Double
    Dim DblSubDec As Double
    ''' <summary>
    ''' Each name ending in Spo pairs with the same name without that ending, and the two are kept
    ''' as separate values.
    ''' </summary>
    Dim DblBuilder, DblBuilderSpo As Double
    Dim DblKo6, DblKo7 As Double

    ''' <summary>
    ''' WithEvents lets a method bind these controls' events through a Handles clause.
    ''' </summary>
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents PanelWife As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label42 As Label
    ''' <summary>
    ''' These currency fields are declared without WithEvents, so their events cannot be bound with
    ''' Handles and need AddHandler instead.
    ''' </summary>
    Friend ITextTotal3 As Material.Design.iTextCurrency
    Friend ITextDecAmt As Material.Design.iTextCurrency
    Friend ITextTotal2 As Material.Design.iTextCurrency
    Friend ITextTotAfPay As Material.Design.iTextCurrency
    Friend ITextTotal1 As Material.Design.iTextCurrency
    Friend ITextExcept As Material.Design.iTextCurrency
    Friend ITextSalary As Material.Design.iTextCurrency
    Friend ITextEdu As Material.Design.iTextCurrency
    Friend ITextTotalNo12 As Material.Design.iTextCurrency
    Friend ITextTotalNo11 As Material.Design.iTextCurrency
    Friend ITextTotalNo9 As Material.Design.iTextCurrency
    Friend ITextTax22 As Material.Design.iTextCurrency
    Friend ITextMoneyAdd As Material.Design.iTextCurrency
    Friend ITextTax20 As Material.Design.iTextCurrency
    Friend ITextKo7 As Material.Design.iTextCurrency
    Friend ITextKo6 As Material.Design.iTextCurrency
    Friend ITextSumAfWth As Material.Design.iTextCurrency
    Friend ITextWth As Material.Design.iTextCurrency
    Friend ITextDiffBld As Material.Design.iTextCurrency
    ''' <summary>
    ''' Like the currency fields, these checkbox fields hold Nothing until a control instance is
    ''' assigned to them.
    ''' </summary>
    Friend IChkBoxOver22 As Material.Design.iChkBox
    Friend IChkBoxPay22 As Material.Design.iChkBox
    Friend IChkBoxOver15 As Material.Design.iChkBox
    Friend IChkBoxPay15 As Material.Design.iChkBox
    Friend IChkBoxOver20 As Material.Design.iChkBox
    Friend IChkBoxPay20 As Material.Design.iChkBox
    Friend txtAfetFloodDonate As Material.Design.iTextCurrency

    ''' <summary>
    ''' The constructor has no statements, so after New every control field is still Nothing and
    ''' every total is still 0.
    ''' </summary>
    Public Sub New()
    End Sub

End Class
