Imports System.Data.SQLite
Imports Fenvevo.Net.OrderJson
Imports Material.Design

Partial Public Class FrmCalTax90
    Inherits System.Windows.Forms.Form

    ' Set ตัวแปรเองเพื่อมาเรียกใช้ในอนาคต
    Private tBuildAmtInc As Decimal
    ''' <summary>
    ''' tBuildAmtSpo mirrors tBuildAmtInc. Both are Decimal and read 0 until assigned, so a read
    ''' before any assignment adds nothing to a sum instead of failing.
    ''' </summary>
    Private tBuildAmtSpo As Decimal

    ''' <summary>
    ''' Chk9091 reads False until some code sets it, so any test on it before then takes the False
    ''' branch.
    ''' </summary>
    Private Chk9091 As Boolean

    ''' <summary>
    ''' Despite the Dbl prefix, these totals are Decimal, so amounts add exactly without the binary
    ''' rounding a Double would bring.
    ''' </summary>
    Private DblTotalAmt65 As Decimal
    ''' <summary>
    ''' Decimal addition checks its range: a sum past about 7.9 x 10^28 throws OverflowException
    ''' instead of wrapping or turning into infinity as a Double would.
    ''' </summary>
    Private DblTotalExeAmt As Decimal
    Private DblTotalInc As Decimal
    ''' <summary>
    ''' DblDeduc also starts at 0, so subtracting it before it is assigned leaves the other operand
    ''' unchanged.
    ''' </summary>
    Private DblDeduc As Decimal

    ''' <summary>
    ''' These amounts are held as text rather than Decimal, so each must be parsed before it can
    ''' join the Decimal totals.
    ''' </summary>
    Private frmAmt65 As String         'เบี้ยประกันหน้า 1 
    ''' <summary>
    ''' These strings start as Nothing rather than as text. Decimal.Parse on Nothing throws
    ''' ArgumentNullException, while Decimal.TryParse returns False and sets its result to 0.
    ''' </summary>
    Private frmAmt65Spo As String         'เบี้ยประกันหน้า 1 
    ''' <summary>
    ''' Decimal.Parse reads these strings with the current culture, so the same text can give a
    ''' different number, or fail, when that culture uses a comma as the decimal separator.
    ''' </summary>
    Private frmSumDe As String         'เงินลงทุน
    Private frmSumDeSpo As String         'เงินลงทุน

    ''' <summary>
    ''' These are also text, unlike the Decimal totals, and need the same parsing before any
    ''' arithmetic.
    ''' </summary>
    Private f401ExeAmt As String
    ''' <summary>
    ''' The four strings form two base and Spo pairs. f401IncSPo differs from its neighbours'
    ''' pattern only in letter case, and Visual Basic identifiers ignore case, so f401IncSpo names
    ''' the same field.
    ''' </summary>
    Private f401ExeAmtSpo As String
    Private f401Inc As String
    Private f401IncSPo As String

    ''' <summary>
    ''' Math.Round on a Decimal rounds halves to the even neighbour by default, so Math.Round(2.5D)
    ''' gives 2 and Math.Round(3.5D) gives 4 unless MidpointRounding.AwayFromZero is passed.
    ''' </summary>
    Private DblCal40 As Decimal
    Private DblSub2 As Decimal
    ''' <summary>
    ''' Decimal keeps trailing zeros in its scale, so 1.50D + 1.50D displays as 3.00, while a format
    ''' such as N2 always shows exactly two places.
    ''' </summary>
    Private DblWthSum As Decimal
    Private DblNetSum As Decimal
    Private DblSubDec As Decimal

    ''' <summary>
    ''' DblBuilder and DblBuilderSpo are one more base and Spo pair of Decimal values, each 0 until
    ''' assigned.
    ''' </summary>
    Private DblBuilder As Decimal
    Private DblBuilderSpo As Decimal
    ''' <summary>
    ''' Decimal fields start at 0 even without an initializer, so this explicit 0 matches the
    ''' others.
    ''' </summary>
    Private DblPersonAll As Decimal = 0

    ''' <summary>
    ''' These Decimal fields are separate storage from the ITextKo6 and ITextKo7 controls below, so
    ''' setting a field does not change what a control shows, and the reverse.
    ''' </summary>
    Private DblKo6 As Decimal
    Private DblKo7 As Decimal
    Private DblKo9 As Decimal

    Private DblSumPerson As Decimal
    Private DblSumWife As Decimal

    ''' <summary>
    ''' WithEvents lets a control field appear in a Handles clause. Reassigning the field moves
    ''' those handlers to the new control.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls declared without WithEvents, like this one, cannot appear in a Handles clause.
    ''' Events on them can only be wired with AddHandler.
    ''' </summary>
    Friend ITextTotal1 As iTextCurrency
    Friend ITextExcept As iTextCurrency
    Friend ITextSalary As iTextCurrency
    Friend ITextEdu As iTextCurrency
    ''' <summary>
    ''' ITextCalBld is declared WithEvents, unlike the currency boxes declared just before it, so
    ''' among them it alone can be named in a Handles clause.
    ''' </summary>
    Friend WithEvents ITextCalBld As iTextCurrency
    Friend ITextTotalNo8 As iTextCurrency
    Friend ITextTotalNo7 As iTextCurrency
    Friend WithEvents ITextDonate As iTextCurrency
    Friend ITextTotalNo5 As iTextCurrency
    Friend WithEvents ITextCurrency8 As iTextCurrency
    Friend WithEvents ITextBuildAmt As iTextCurrency
    ''' <summary>
    ''' A FlowLayoutPanel places its children one after another in the order of its Controls
    ''' collection, wrapping when WrapContents is True, so reordering that collection moves controls
    ''' on screen.
    ''' </summary>
    Friend WithEvents MainLayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PanelWife As System.Windows.Forms.Panel
    ''' <summary>
    ''' Material.Design.iTextCurrency names the type through its namespace. The bare iTextCurrency
    ''' used elsewhere resolves through the Imports Material.Design line, so both spellings mean the
    ''' same type while no other imported namespace defines that name.
    ''' </summary>
    Friend WithEvents ITextBuildAmtSpo As Material.Design.iTextCurrency
    Friend WithEvents ITextCalBldSpo As Material.Design.iTextCurrency
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Over and Pay check boxes are declared in pairs numbered 24, 17, 22, 16 and 18. The numbers
    ''' 16, 17, 18 and 22 also appear on ITextTaxNo and ITextTax currency boxes.
    ''' </summary>
    Friend IChkBoxOver24 As iChkBox
    Friend IChkBoxPay24 As iChkBox
    Friend IChkBoxOver17 As iChkBox
    Friend IChkBoxPay17 As iChkBox
    Friend IChkBoxOver22 As iChkBox
    Friend IChkBoxPay22 As iChkBox
    Friend ITextTax22 As iTextCurrency
    Friend ITextMoneyAdd As iTextCurrency
    Friend ITextTax20 As iTextCurrency
    Friend WithEvents ITextAdd As iTextCurrency
    Friend ITextKo7 As iTextCurrency
    Friend ITextKo6 As iTextCurrency
    Friend ITextTaxNo17 As iTextCurrency
    Friend ITextWth As iTextCurrency
    Friend ITextDiffBld As iTextCurrency
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend ITextCalNet As iTextCurrency
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend ITextNet As iTextCurrency
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend ITextPay10 As iTextCurrency
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend ITextPay11 As iTextCurrency
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend ITextTotalPay As iTextCurrency
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend IChkBoxOver16 As iChkBox
    Friend IChkBoxPay16 As iChkBox
    Friend ITextTaxNo16 As iTextCurrency
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents IText9394 As Material.Design.iTextCurrency
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' IChkBox91 is declared before IChkBox90. Field order has no effect on tab order or layout,
    ''' which follow each control's TabIndex and its place in the parent's Controls collection.
    ''' </summary>
    Friend WithEvents IChkBox91 As Material.Design.iChkBox
    Friend WithEvents IChkBox90 As Material.Design.iChkBox
    Friend IChkBoxOver18 As iChkBox
    Friend IChkBoxPay18 As iChkBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend ITextTaxNo18 As iTextCurrency
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend txtSumOtherIncome As Material.Design.iTextCurrency
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' The three flood donation boxes are WithEvents, so renaming one, such as txtAfetFloodDonate,
    ''' also means renaming it in every Handles clause that names it.
    ''' </summary>
    Friend WithEvents txtAfetFloodDonate As iTextCurrency
    Friend WithEvents txtThinkFloodDonate As iTextCurrency
    Friend WithEvents txtInputFloodDonate As iTextCurrency
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting a Panel's Visible to False hides every child control with it, and disposing the
    ''' Panel disposes those children as well.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' This constructor body is empty, so it creates none of the controls declared above. Each
    ''' field stays Nothing until something else assigns it.
    ''' </summary>
    Public Sub New()
    End Sub

End Class
