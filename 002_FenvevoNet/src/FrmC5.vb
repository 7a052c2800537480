' Sets up the 40(5) income page, with code "5", at most eight income rows and that code's income
' list, and builds its controls on Load.
Partial Public Class FrmC5

    Sub New()

        FCode = "5"
        CodeID = "T500"
        FName = "FrmC5"

        AllowNullPin = True

        HeaderText = "40(5)"
        Name = "FrmC5"

        CountIncome = 0
        MaxIncome = 8
        iCList = IncomeInfo.GetIncomeDate("5", "")
    End Sub

    Private Sub MELoad(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeComponent()
        ' Runs after InitializeComponent, so the controls it resizes already exist.
        ResizeMe(Me, e)
    End Sub

End Class
