' Holds the state of a Windows Forms window: a label, a component container, tables with a row
' index, untyped arrays, strings, flags, string-to-string dictionaries and eight currency text
' boxes.
Imports Material.Fields.iTextField
Imports Material.Animations
Imports Fenvevo.Net.Customermaster
Imports Fenvevo.Net.ClsC4SqlLite

Partial Public Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods bind to this label's events with a Handles clause.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
    Dim dT As DataTable
    ''' <summary>
    ''' Starts at 0, which is also a valid first row index, so the default can't mean "no row".
    ''' </summary>
    Dim RowIndex As Integer
    ''' <summary>
    ''' Declared without bounds, so it is Nothing until assigned, and indexing it before then
    ''' throws.
    ''' </summary>
    Dim Fld() As Object
    Dim taxPayerInc() As Object
    Dim taxPayerSpo() As Object
    Dim iFld() As Object
    Dim Tflag As String
    Dim PAY_TYPE As String
    Dim f434_StockType As String
    Dim f434_StockList As String
    Dim tmpNIDTIN As String
    Dim f434_shortName As String
    Dim uSpoHave As Boolean
    Dim own As String
    Dim getNid As String
    Dim getNidSpo As String
    Dim tbStock As DataTable
    Dim getSpoHave As Boolean
    Dim getIncType As Double
    Dim chkSheet As Boolean
    Dim chkSheetSpo As Boolean
    Dim cheet As Boolean
    Dim CurSelctRowIndex As Integer
    Dim getSpoType As Integer
    Dim getIncAgeOver As Boolean
    Dim getSpoAgeOver As Boolean
    Dim getSpoAlien As Boolean
    Dim getSpoIncomeType As Integer
    Dim getFormType As Integer
    Dim toolTipMain As ToolTip
    Dim fb As Collections.ArrayList
    Dim pageInput As Boolean
    Dim btAddEditIncSpo As String
    ''' <summary>
    ''' Reading a missing key throws KeyNotFoundException, and Add throws on a duplicate key.
    ''' </summary>
    Dim TbDes As Generic.Dictionary(Of String, String)
    Dim TbMas As Generic.Dictionary(Of String, String)
    ''' <summary>
    ''' Without WithEvents, Handles clauses can't bind to these boxes, so handlers must be attached
    ''' with AddHandler.
    ''' </summary>
    Friend txtTaxDvd1_5Spo As Material.Design.iTextCurrency
    Friend txtTaxDvd3Spo As Material.Design.iTextCurrency
    Friend txtTaxDvd1_5Inc As Material.Design.iTextCurrency
    Friend txtTaxDvd3Inc As Material.Design.iTextCurrency
    Friend txtDvd1_5Spo As Material.Design.iTextCurrency
    Friend txtDvd3Spo As Material.Design.iTextCurrency
    Friend txtDvd1_5Inc As Material.Design.iTextCurrency
    Friend txtDvd3Inc As Material.Design.iTextCurrency
    Dim Tb424 As Generic.Dictionary(Of String, String)
End Class
