Partial Public Class FrmC4A

    Sub New()

        FCode = "4"
        CodeID = "T400"
        FName = "FrmC4A"

        ' AllowNullPin is False here but True on FrmC5; the page holds at most 8 rows, with income
        ' types from group "4".
        AllowNullPin = False

        HeaderText = "40(4)"
        Name = "FrmC4A"

        CountIncome = 0
        MaxIncome = 8
        iCList = IncomeInfo.GetIncomeDate("4", "")
    End Sub

    Private Sub MELoad(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeComponent()
        ResizeMe(Me, e)
    End Sub

End Class
