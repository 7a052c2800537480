Partial Class FrmC1C2
    Inherits System.Windows.Forms.Form

    Public WithEvents txtEtcWthInc As Material.Design.iTextCurrency
    Public WithEvents txtNID40_2Inc As Material.Design.iTextNumber
    Public WithEvents txtEtcIncomeInc As Material.Design.iTextCurrency
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents txtNetWthInc As Material.Design.iTextCurrency
    Public WithEvents txtNetInc As Material.Design.iTextCurrency
    Public WithEvents txtWthPayInc As Material.Design.iTextCurrency
    Public WithEvents txtBalanceInc As Material.Design.iTextCurrency
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents txtSaIncomeSpo As Material.Design.iTextCurrency
    Public WithEvents txtSaWthSpo As Material.Design.iTextCurrency
    Public WithEvents txtLaborLawSpo As Material.Design.iTextCurrency
    Public WithEvents txtSaWth65Spo As Material.Design.iTextCurrency
    Public WithEvents txtTeachSpo As Material.Design.iTextCurrency
    Public WithEvents txtSaBalanceTaxSpo As Material.Design.iTextCurrency
    Public WithEvents txtGBKSpo As Material.Design.iTextCurrency
    Public WithEvents txtPrvdFundSpo As Material.Design.iTextCurrency
    Public WithEvents txtEtcIncomeSpo As Material.Design.iTextCurrency
    Public WithEvents txtEtcBalanceTaxSpo As Material.Design.iTextCurrency
    Public WithEvents txtNID40_2Spo As Material.Design.iTextNumber
    Public WithEvents txtEtcWth65Spo As Material.Design.iTextCurrency
    Public WithEvents txtEtcWthSpo As Material.Design.iTextCurrency
    Public WithEvents txtBalanceSpo As Material.Design.iTextCurrency
    Public WithEvents txtNetWthSpo As Material.Design.iTextCurrency
    Public WithEvents txtWthPaySpo As Material.Design.iTextCurrency
    Public WithEvents txtNetSpo As Material.Design.iTextCurrency
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtModuleInc As Material.Design.iTextCurrency
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents txtModuleSpo As Material.Design.iTextCurrency
End Class
