Partial Class FrmC8LTFRMF
    Inherits System.Windows.Forms.Form

    Private TextChg As Boolean
    Private TextChgSpo As Boolean
    Private TxtXChg As Boolean
    Private TxtXChgSpo As Boolean
    Private fb As ArrayList
    Private TextChgLTF As Boolean
    Private TextChgSpoLTF As Boolean
    Private TxtXChgLTF As Boolean
    Private TxtXChgSpoLTF As Boolean
    Private CountMsgLTF As Integer
    Private CountMsgRMF As Integer
    Private CountMsgLTFSpo As Integer
    Private CountMsgRMFSpo As Integer
    Private ErrPage As Boolean
    Private ChkPinLTF As Boolean
    Private ChkPinRMF As Boolean

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ITextCurrency2 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency1 As Material.Design.iTextCurrency
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ITextCurrency3 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency8 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency7 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency6 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency5 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency4 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency9 As Material.Design.iTextCurrency
    Friend WithEvents ITextPinRMFSpo As Material.Design.iTextPin
    Friend WithEvents ITextPinRMF As Material.Design.iTextPin
    Friend WithEvents iTextAf65Spo As Material.Design.iTextCurrency
    Friend WithEvents iTextAf65 As Material.Design.iTextCurrency
    Friend WithEvents iText65Spo As Material.Design.iTextCurrency
    Friend WithEvents iText65 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency10 As Material.Design.iTextCurrency
    Friend WithEvents ITextPinLTFSpo As Material.Design.iTextPin
    Friend WithEvents ITextPinLTF As Material.Design.iTextPin
    Friend WithEvents iTextAf65LSpo As Material.Design.iTextCurrency
    Friend WithEvents iTextAf65L As Material.Design.iTextCurrency
    Friend WithEvents iText65SpoL As Material.Design.iTextCurrency
    Friend WithEvents iText65L As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency19 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency20 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency21 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency22 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency23 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency24 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency25 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency26 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency27 As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency28 As Material.Design.iTextCurrency
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ITextTax1Spo As Material.Design.iTextCurrency
    Friend WithEvents ITextTax2 As Material.Design.iTextCurrency
    Friend WithEvents ITextTax1 As Material.Design.iTextCurrency
    Friend WithEvents ITextTax2Spo As Material.Design.iTextCurrency
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ITextSumTaxSpo As Material.Design.iTextCurrency
    Friend WithEvents ITextSumTax As Material.Design.iTextCurrency
    Friend WithEvents ITextSumAmtSpo As Material.Design.iTextCurrency
    Friend WithEvents ITextSumAmt As Material.Design.iTextCurrency
    Friend WithEvents PanelLTF As System.Windows.Forms.Panel
    Friend WithEvents PanelSum As System.Windows.Forms.Panel
    Friend WithEvents LabelOne As System.Windows.Forms.Label
    Friend WithEvents IHeadControl1 As Fenvevo.Net.iHeadControl
    Friend WithEvents IControlNaviUnder1 As Fenvevo.Net.iControlNaviUnder
    Friend WithEvents Label22 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents PanelRMF As Panel
End Class
