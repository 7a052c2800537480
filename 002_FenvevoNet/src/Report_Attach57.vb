''' <summary>
''' Opens an attachment report when the config table marks AttachDetail as 1 and Flag.SpoIncomeType
''' is 1 or 3.
''' </summary>
Module Report_Attach57
    Public Sub Run()
        Dim db As New Material.DB.SQLiteDatabase("Config.ini")
        db.SQLiteDatabase(Flag.DBPath)
        Dim dt As DataTable = db.GetDataTable("select value from config where key ='AttachDetail' and value='1' ")
        Dim rp As FrmReport
        For Each r In dt.Rows
            If Flag.SpoIncomeType = 1 Or Flag.SpoIncomeType = 3 Then
                rp = New FrmReport With {
                    .FullName = "xx",
                    .ID = "xx",
                    .Year = "2560",
                    .Type = "attach"
                    }
                rp.Show()
                ' Stops after the first matching row, so at most one report opens.
                Exit Sub
            End If
        Next

    End Sub
End Module
