' Declares the state and the controls of a Windows Forms form, as one part of a partial class. It
' holds lists and dictionaries that group the form's check boxes, two pin lists, several flags and
' private events, along with the labels, panels, text fields and check boxes the form shows.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Material.Design

Partial Public Class FrmUsrDetail
    Inherits System.Windows.Forms.Form

    Private _Country As List(Of CountryCode)
    Private ChkBoxIncStatus_List As List(Of Material.Design.iChkBox)
    Private ChkBoxIncSub_Status_List As List(Of Material.Design.iChkBox)
    ''' <summary>
    ''' The keys are check box instances, so each box maps to at most one string.
    ''' </summary>
    Private iChkBox As Dictionary(Of Material.Design.iChkBox, String)
    ''' <summary>
    ''' Pairs one check box with another, and each key box has at most one partner.
    ''' </summary>
    Private rChkBox As Dictionary(Of Material.Design.iChkBox, Material.Design.iChkBox)
    ''' <summary>
    ''' ArrayList is untyped, so items come back as Object and must be cast when read.
    ''' </summary>
    Private AllowPin As ArrayList
    Private BlockPin As ArrayList
    Private PagePass As Boolean
    Private bd As String
    Private Activated_Flag As Boolean

    ''' <summary>
    ''' Because these events are private, only code inside this class can raise or handle them.
    ''' </summary>
    Private Event PanelStatusEnabledChange As PanelStatusEnabledChangeEventHandler
    Private Event WhenUserSelect As WhenUserSelectEventHandler
    Private Event ChkBoxReselect As ChkBoxReselectEventHandler

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents PanelSpo1 As Panel
    Friend WithEvents txtDateSpo As iTextDate
    Friend WithEvents txtNameSpo As iText
    Friend WithEvents txtMNameSpo As iText
    Friend WithEvents txtPinSpo As iTextNumber
    Friend WithEvents PanelInc2 As Panel
    Friend WithEvents ChkBoxStatInc6 As Material.Design.iChkBox
    Friend WithEvents ChkBoxStatInc5 As Material.Design.iChkBox
    Friend WithEvents ChkBoxStatInc4 As Material.Design.iChkBox
    Friend WithEvents ChkBoxStatInc3 As Material.Design.iChkBox
    Friend WithEvents ChkBoxStatInc2 As Material.Design.iChkBox
    Friend WithEvents ChkBoxSubStatInc1 As Material.Design.iChkBox
    Friend WithEvents ChkBoxStatInc1 As Material.Design.iChkBox
    Friend WithEvents ChkBoxSubStatInc2 As Material.Design.iChkBox
    Friend WithEvents ChkBoxSubStatInc3 As Material.Design.iChkBox
    Friend WithEvents MainPanel As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents PanelInc1 As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    ''' <summary>
    ''' These two fields are declared without WithEvents, so their event handlers must be attached
    ''' with AddHandler instead of Handles.
    ''' </summary>
    Friend txtTitleSpo As Material.Design.iText
    Friend ChkBoxInSubSpo5 As Material.Design.iChkBox
End Class
