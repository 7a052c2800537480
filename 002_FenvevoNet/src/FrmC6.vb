' Constructor sets code "6" values, forbids a null PIN, starts the income count at 0 of a maximum
' 8 and fills iCList; Load then builds components and resizes.
Partial Public Class FrmC6

    Sub New()

        FCode = "6"
        CodeID = "T600"
        FName = "FrmC6"

        AllowNullPin = False

        HeaderText = "40(6)"
        Name = "FrmC6"

        CountIncome = 0
        MaxIncome = 8
        iCList = IncomeInfo.GetIncomeDate("6", "")
    End Sub

    Private Sub MELoad(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeComponent()
        ResizeMe(Me, e)
    End Sub

End Class
