Partial Class FrmCalTax91
    Inherits System.Windows.Forms.Form

    Friend WithEvents ITextCalBld As Material.Design.iTextCurrency
    Friend WithEvents ITextDonate As Material.Design.iTextCurrency
    Friend WithEvents ITextCurrency8 As Material.Design.iTextCurrency
    Friend WithEvents ITextCalBldSpo As Material.Design.iTextCurrency
    Friend WithEvents ITextAdd As Material.Design.iTextCurrency
    Friend WithEvents ITextBuildAmt As Material.Design.iTextCurrency
    Friend WithEvents ITextBuildAmtSpo As Material.Design.iTextCurrency
    Friend WithEvents MainLayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtInputFloodDonate As Material.Design.iTextCurrency
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtThinkFloodDonate As Material.Design.iTextCurrency
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
