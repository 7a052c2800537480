Partial Class FrmSelect_Income
    Inherits System.Windows.Forms.Form

    Dim listOfChkBoxIncome As List(Of Material.Design.iChkBox)

    Friend WithEvents Label9 As Label
    Friend WithEvents ChkE6 As Material.Design.iChkBox
    Friend WithEvents ChkE5 As Material.Design.iChkBox
    Friend WithEvents ChkE8 As Material.Design.iChkBox
    Friend WithEvents ChkE7 As Material.Design.iChkBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents PanelIncome As Panel
    Friend WithEvents ChkE1 As Material.Design.iChkBox
    Friend WithEvents ChkE2 As Material.Design.iChkBox
    Friend WithEvents ChkE11 As Material.Design.iChkBox
    Friend WithEvents ChkE4 As Material.Design.iChkBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents PanelExp As Panel
    Friend WithEvents ChkE9 As Material.Design.iChkBox
    Friend WithEvents ChkE12 As Material.Design.iChkBox
    Friend WithEvents ChkE10 As Material.Design.iChkBox
    Friend WithEvents ChkF1 As Material.Design.iChkBox
    Friend WithEvents ChkF4A As Material.Design.iChkBox
    Friend WithEvents ChkF3 As Material.Design.iChkBox
    Friend WithEvents ChkF4B As Material.Design.iChkBox
    Friend WithEvents ChkF8B As Material.Design.iChkBox
    Friend WithEvents ChkFL As Material.Design.iChkBox
    Friend WithEvents ChkFR As Material.Design.iChkBox
    Friend WithEvents ChkF8A As Material.Design.iChkBox
    Friend WithEvents ChkF7 As Material.Design.iChkBox
    Friend WithEvents ChkF6 As Material.Design.iChkBox
    Friend WithEvents ChkF5 As Material.Design.iChkBox
    Friend WithEvents ChkF2 As Material.Design.iChkBox
    Friend WithEvents ChkFA As Material.Design.iChkBox
    Private components As ComponentModel.IContainer
    Friend WithEvents ChkC2 As Material.Design.iChkBox
    Friend WithEvents ChkC1 As Material.Design.iChkBox
    Friend WithEvents ChkC4 As Material.Design.iChkBox
    Friend WithEvents ChkC3 As Material.Design.iChkBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ChkC0 As Material.Design.iChkBox
    Friend WithEvents ChkE13 As Material.Design.iChkBox
    Friend WithEvents ChkE14 As Material.Design.iChkBox
    Friend WithEvents ChkE15 As Material.Design.iChkBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents IControlNaviUnder1 As iControlNaviUnder
    Friend ChkE16 As Material.Design.iChkBox
    Friend WithEvents ChkE17 As Material.Design.iChkBox
    Friend ChkC5 As Material.Design.iChkBox
    Friend ChkE18 As Material.Design.iChkBox
    Friend WithEvents ChkFOther1 As Material.Design.iChkBox
    Friend WithEvents ChkFOtherWithoutTax As Material.Design.iChkBox
    Friend WithEvents ChkFOther2 As Material.Design.iChkBox
    Friend WithEvents Label12 As Label
    Friend ChkE20 As Material.Design.iChkBox
    Friend ChkE19 As Material.Design.iChkBox
    Friend ChkE21 As Material.Design.iChkBox
    Friend ChkE23 As Material.Design.iChkBox
    Friend ChkE22 As Material.Design.iChkBox
    Friend ChkE24 As Material.Design.iChkBox
    Friend ChkE26 As Material.Design.iChkBox
    Friend ChkE25 As Material.Design.iChkBox
    Friend ChkE27 As Material.Design.iChkBox
    Friend ChkE6s As Material.Design.iChkBox
    Friend WithEvents MainPanel As Panel
End Class
