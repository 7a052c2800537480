Partial Class FrmC1C2
    Inherits System.Windows.Forms.Form

    Public WithEvents txtTotalSpo As Material.Design.iTextCurrency
    Public WithEvents txtNID40_1Spo As Material.Design.iTextNumber
    Public WithEvents txtTotalInc As Material.Design.iTextCurrency
    Public WithEvents txtNID40_1Inc As Material.Design.iTextNumber
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Private Event tBalanceSpo_TextChange As tBalanceSpo_TextChangeEventHandler
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents txtExpSaveingSpo As Material.Design.iTextCurrency
    Public WithEvents txtExpSaveing As Material.Design.iTextCurrency
End Class
