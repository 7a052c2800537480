Partial Class iControl1
    Inherits System.Windows.Forms.UserControl

End Class
