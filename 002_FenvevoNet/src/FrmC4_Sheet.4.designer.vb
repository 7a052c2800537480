Partial Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtFirstPinSpo As TextBox
    Friend WithEvents Label83 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents txtSecPinInc As TextBox
    Friend WithEvents txtSecPinSpo As TextBox
End Class
