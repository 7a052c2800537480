' Code "8" variant: allows a null PIN and sets ExPage, otherwise starting at 0 of 8 incomes with
' iCList preloaded; Load builds components before resizing.
Partial Public Class FrmC8

    Sub New()

        FCode = "8"
        CodeID = "T800"
        AllowNullPin = True
        HeaderText = "40(8)"
        FName = "FrmC8"
        Name = "FrmC8"

        ExPage = True
        CountIncome = 0
        MaxIncome = 8
        iCList = IncomeInfo.GetIncomeDate("8", "")

    End Sub
    Private Sub MELoad(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeComponent()
        ResizeMe(Me, e)
    End Sub

End Class
