Partial Class FrmSelect_Income
    Inherits System.Windows.Forms.Form

End Class
