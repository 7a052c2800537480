<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iControl1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelIncom As System.Windows.Forms.Panel
    Friend WithEvents ComboIncom As Material.Design.iComboBox
    Friend WithEvents txt65Inc As Material.Design.iTextCurrency
    Friend WithEvents lb65year As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtIncomeInc As Material.Design.iTextCurrency
    Friend WithEvents txt65Spo As Material.Design.iTextCurrency
    Friend WithEvents txtWth As Material.Design.iTextCurrency
    Friend WithEvents txtIncome As Material.Design.iTextCurrency
    Friend WithEvents txtWthInc As Material.Design.iTextCurrency
    Friend WithEvents txtIncomeSpo As Material.Design.iTextCurrency
    Friend WithEvents txtWthSpo As Material.Design.iTextCurrency
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel_Exprate As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanelNid As System.Windows.Forms.Panel
    Friend WithEvents txtNidInc As Material.Design.iTextNumber
    Friend WithEvents btnRemove As Material.Design.iButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ChkBoxIndc1 As Material.Design.iChkBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotalSpo As Material.Design.iTextCurrency
    Friend WithEvents txtTotalInc As Material.Design.iTextCurrency
    Friend WithEvents LbSpoRate1 As System.Windows.Forms.Label
    Friend WithEvents LbIncRate1 As System.Windows.Forms.Label
    Friend WithEvents ComboRateSpo As Material.Design.iComboBox
    Friend WithEvents ComboRateInc As Material.Design.iComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtExpSpo As Material.Design.iTextCurrency
    Friend WithEvents txtNetSpo As Material.Design.iTextCurrency
    Friend WithEvents txtNetInc As Material.Design.iTextCurrency
    Friend WithEvents txtExpInc As Material.Design.iTextCurrency
    Friend WithEvents ChkBoxIndc2 As Material.Design.iChkBox
    Friend WithEvents txtExprate As Material.Design.iTextNumber
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents txtNidSpo As Material.Design.iTextNumber
    Friend WithEvents txtExp As Material.Design.iTextCurrency
    Friend WithEvents LbSpoRate2 As System.Windows.Forms.Label
    Friend WithEvents LbIncRate2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ObjectID As System.Windows.Forms.Label
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents TimerRate1 As System.Windows.Forms.Timer
    Friend WithEvents TimerRate2 As System.Windows.Forms.Timer
    Friend WithEvents TimerExp As System.Windows.Forms.Timer
    Friend WithEvents TimerIncome As System.Windows.Forms.Timer
    Friend WithEvents TimerWth As System.Windows.Forms.Timer

    Public Data As IncomeClass
    Private Abs As Boolean
    Private tmpIncSelected As Inclist
    Private CurrentSet As IncItem
    Private iTemsList As List(Of IncItem)
    Public SFCode As String
    Public IncFinalIncome As Double
    Public IncFinalWth As Double
    Public SpoFinalIncome As Double
    Public SpoFinalWth As Double
    Public IncFinalIncStr As String
    Public IncFiWthStr As String
    Public SpoFinalIncStr As String
    Public SpoFiWthStr As String
    Private TmpPanel As System.Windows.Forms.Panel
    Private AllowNullPin As Boolean
    Private RateInc As Dictionary(Of String, String)
    Private RateSpo As Dictionary(Of String, String)
    Private TextRefer As Dictionary(Of Material.Design.iTextCurrency, Material.Design.iTextCurrency)

    Public Event FinalTotal As FinalTotalEventHandler
    Public Event ChkIncomeOver As ChkIncomeOverEventHandler
    Public Event Input65 As Input65EventHandler
    Public Event ExpTrueStory As ExpTrueStoryEventHandler
    Public Event RemovedButton_Click As RemovedButton_ClickEventHandler
    Public Event ResizePanel As ResizePanelEventHandler
    Public Event ChkBoxExpChk As ChkBoxExpChkEventHandler
    Public Event EventSelectIncome As EventSelectIncomeEventHandler
    Public Event FinalTotalChange As FinalTotalChangeEventHandler
    Public Event FinalWithChange As FinalWithChangeEventHandler

End Class
