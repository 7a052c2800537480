Partial Class FrmC8LTFRMF
    Inherits System.Windows.Forms.Form

End Class
