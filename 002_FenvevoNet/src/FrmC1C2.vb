' Windows Forms form that holds the controls and working state for a C1/C2 page: currency inputs
' and their labels laid out in panels, navigation and attach buttons, a timer, and fields copied
' from Flag. Every WithEvents field can have handlers bound through Handles clauses in other parts
' of this partial class. All field initializers, including the reads from Flag, run when an
' instance is constructed.
Partial Public Class FrmC1C2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared Public WithEvents, so code outside the form can reach these controls, and event
    ''' handlers stay attached when a field is given a new control.
    ''' </summary>
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each currency input is a Material.Design.iTextCurrency, and its field name follows the
    ''' txt...Inc pattern.
    ''' </summary>
    Public WithEvents txtLaborLawInc As Material.Design.iTextCurrency
    Public WithEvents txtTeachInc As Material.Design.iTextCurrency
    Public WithEvents txtGBKInc As Material.Design.iTextCurrency
    Public WithEvents txtPrvdFundInc As Material.Design.iTextCurrency
    Public WithEvents txtSaBalanceTaxInc As Material.Design.iTextCurrency
    Public WithEvents txtSaWth65Inc As Material.Design.iTextCurrency
    Public WithEvents txtSaWthInc As Material.Design.iTextCurrency
    Public WithEvents txtSaIncomeInc As Material.Design.iTextCurrency
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents txtEtcBalanceTaxInc As Material.Design.iTextCurrency
    Public WithEvents txtEtcWth65Inc As Material.Design.iTextCurrency
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents btAttach As System.Windows.Forms.Button
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label

    Dim tmpFld8 As Decimal
    ''' <summary>
    ''' An upper bound of 19 gives each array 20 slots, indices 0 through 19, all starting as
    ''' Nothing.
    ''' </summary>
    Dim taxPayer(19), taxPayerSpo(19) As Object

    Private count, iCount As Integer
    ''' <summary>
    ''' There is no As clause, so this is a 20-element Object array.
    ''' </summary>
    Dim iFld(19)
    Private ChkErr As Boolean = False
    Private Count401, Count401Spo As Integer
    Private DblSelect As Decimal = 0, DblSelectSpo As Decimal = 0
    ''' <summary>
    ''' These values are copied from Flag once, when the form is constructed. A later change to Flag
    ''' is not seen by a form that already exists.
    ''' </summary>
    Private getNid As String = Flag.Nid
    Private getNidSpo As String = Flag.NidSpo
    Private getSpoHave As Boolean = Flag.SpoHave
    Private getIncType As Decimal = Flag.IncType
    Private getSpoType As Integer = Flag.SpoType
    Private getIncAgeOver As Boolean = Flag.IncAgeOver
    Private getSpoAgeOver As Boolean = Flag.SpoAgeOver
    Private getSpoAlien As Boolean = Flag.SpoAlien
    Private getSpoIncomeType As Integer = Flag.SpoIncomeType
    Private getFormType As Integer = Flag.FormType
    ''' <summary>
    ''' Each form starts with its own empty dictionary. It uses the default case-sensitive string
    ''' comparison, and Add throws if the key already exists.
    ''' </summary>
    Dim Tb4012 As New Dictionary(Of String, String)
    ''' <summary>
    ''' A single As clause types every name in the list, so all four fields are Decimal and start at
    ''' 0.
    ''' </summary>
    Dim ageOverInc1, ageOverInc2, ageOverSpo1, ageOverSpo2 As Decimal
    Dim getExC1, getExC2, getExC3, getExC4 As Boolean
    Dim pageInput As Boolean = False
    Dim Tflag As String
    Dim chkFlagC1 As Boolean
    Dim chkFlagC2 As Boolean
    Dim chkFlagC1Spo As Boolean
    Dim chkFlagC2Spo As Boolean
    Dim PAY_TYPE As String
    Dim f434_StockType, f434_StockList, tmpNIDTIN As String
    Dim uC1, uC2 As Boolean
    ''' <summary>
    ''' c1 and c2 start True, while the chkFlag and getEx Boolean fields default to False.
    ''' </summary>
    Dim c1 As Boolean = True
    Dim c2 As Boolean = True

    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents IControlNaviUnder1 As iControlNaviUnder
    Public WithEvents Label49 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer is disabled until it is started. It raises Tick on the UI thread.
    ''' </summary>
    Public WithEvents TimerAct As System.Windows.Forms.Timer
    ''' <summary>
    ''' Stays Nothing unless something assigns a container to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The base Form constructor runs first, then the field initializers above run. Flag is read at
    ''' that point, before this body executes.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
