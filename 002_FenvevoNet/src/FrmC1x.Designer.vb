Partial Class FrmC1x
    Inherits System.Windows.Forms.Form

    Public txtBalanceInc As Material.Design.iTextCurrency
    Public txtWthPayInc As Material.Design.iTextCurrency
    Public txtNetInc As Material.Design.iTextCurrency
    Public txtNetWthInc As Material.Design.iTextCurrency
    Public txtNetSpo As Material.Design.iTextCurrency
    Public txtWthPaySpo As Material.Design.iTextCurrency
    Public txtNetWthSpo As Material.Design.iTextCurrency
    Public txtBalanceSpo As Material.Design.iTextCurrency
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Public txtEtcIncomeInc As Material.Design.iTextCurrency
    Public txtNID40_2Inc As Material.Design.iTextNumber
    Public txtEtcWthInc As Material.Design.iTextCurrency
    Public txtEtcWth65Inc As Material.Design.iTextCurrency
    Public txtEtcBalanceTaxInc As Material.Design.iTextCurrency
    Public txtEtcWthSpo As Material.Design.iTextCurrency
    Public txtEtcWth65Spo As Material.Design.iTextCurrency
    Public txtNID40_2Spo As Material.Design.iTextNumber
    Public txtEtcBalanceTaxSpo As Material.Design.iTextCurrency
    Public txtEtcIncomeSpo As Material.Design.iTextCurrency
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Public txtSaIncomeInc As Material.Design.iTextCurrency
    Public txtSaWthInc As Material.Design.iTextCurrency
    Public txtSaWth65Inc As Material.Design.iTextCurrency
    Public txtSaBalanceTaxInc As Material.Design.iTextCurrency
    Public txtPrvdFundInc As Material.Design.iTextCurrency
    Public txtModuleInc As Material.Design.iTextCurrency
    Public txtModuleSpo As Material.Design.iTextCurrency
    Public txtNID40_1Inc As Material.Design.iTextNumber
    Public txtGBKInc As Material.Design.iTextCurrency
    Public txtTeachInc As Material.Design.iTextCurrency
    Public txtLaborLawInc As Material.Design.iTextCurrency
    Public txtTotalInc As Material.Design.iTextCurrency
    Public txtNID40_1Spo As Material.Design.iTextNumber
    Public txtPrvdFundSpo As Material.Design.iTextCurrency
    Public txtGBKSpo As Material.Design.iTextCurrency
    Public txtSaBalanceTaxSpo As Material.Design.iTextCurrency
    Public txtTeachSpo As Material.Design.iTextCurrency
    Public txtSaWth65Spo As Material.Design.iTextCurrency
    Public txtLaborLawSpo As Material.Design.iTextCurrency
    Public txtSaWthSpo As Material.Design.iTextCurrency
    Public txtTotalSpo As Material.Design.iTextCurrency
    Public txtSaIncomeSpo As Material.Design.iTextCurrency
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents btAttach As Button
    Friend WithEvents Label37 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label45 As Label
End Class
