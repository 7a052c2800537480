' Sets up code "7" like its siblings but leaves AllowNullPin unassigned; iCList is filled in the
' constructor, while components are built and resized only on Load.
Partial Public Class FrmC7

    Sub New()

        FCode = "7"
        CodeID = "T700"
        FName = "FrmC7"


        HeaderText = "40(7)"
        Name = "FrmC7"

        CountIncome = 0
        MaxIncome = 8
        iCList = IncomeInfo.GetIncomeDate("7", "")
    End Sub

    Private Sub MELoad(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitializeComponent()
        ResizeMe(Me, e)
    End Sub

End Class
