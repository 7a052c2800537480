' Report launchers and a table-clearing helper that all work against the SQLite database at
' Flag.DBPath. Each Print method opens its own connection, checks that the report's source table
' has rows, and only then reads FirstPage and opens an FrmReport with a table name, title and
' identity fields. When a source table is empty, no form is shown. The person and spouse details
' always come from the first FirstPage row, so that table must hold a row whenever a report's
' source table has data.
Imports Material.DB
Module Controler


    Public Const C3 As Integer = 8
    Public Const C4 As Integer = 10
    Public Const C5 As Integer = 8
    Public Const C6 As Integer = 0
    Public Const C7 As Integer = 0
    Public Const C8 As Integer = 0

    ''' <summary>
    ''' The connection is opened once in the constructor, so one instance can run Sheet repeatedly.
    ''' Sheet empties the pnd434 detail table before its master table, then pnd424.
    ''' </summary>
    Class ClearData
        Private db As SQLiteDatabase
        Public Sub Sheet()
            db.ExecuteNonQuery("delete from pnd434_DET ")
            db.ExecuteNonQuery("delete from pnd434_MAS ")
            db.ExecuteNonQuery("delete from pnd424 ")
        End Sub
        Public Sub New()
            db = New SQLiteDatabase(Flag.DBPath)
        End Sub
    End Class

    ''' <summary>
    ''' The account report opens only when AccReport has rows and the fp1_Pin of the first FirstPage
    ''' row begins with "0992". In every other case nothing happens.
    ''' </summary>
    Public Sub PrintAccReport()
        Dim db As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)
        Dim Ds As DataTable = db.GetDataTable("Select * From FirstPage")
        Dim DsAccRp As DataTable = db.GetDataTable("Select * from AccReport")
        If DsAccRp.Rows.Count > 0 Then
            Dim ID As String = Ds.Rows(0)("fp1_Pin").ToString
            If ID.StartsWith("0992") Then
                Dim rp As New FrmReport With {.Type = "acc_report", .Title = "รายงานบัญชีรับ-จ่าย"}
                rp.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Up to two forms open, one for pay_cond_fg=1 rows (ID "1") and one for pay_cond_fg=0 rows (ID
    ''' "2"). TableName carries the same WHERE clause as the count, so each report reads exactly the
    ''' subset counted here. An exception from the first report goes to a message box and does not
    ''' stop the second.
    ''' </summary>
    Public Sub PrintPropertyReport()
        Dim db As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)
        Dim DetCount As DataTable = db.GetDataTable("Select * from Property_Detail Where pay_cond_fg=1")

        If DetCount.Rows.Count > 0 Then
            Try

                Dim rp As New FrmReport With {.Type = "property_report", .ID = "1", .Year = "2560", .TableName = "Property_Detail Where pay_cond_fg=1"}
                rp.Show()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        Dim DetCount2 As DataTable = db.GetDataTable("Select * from Property_Detail Where pay_cond_fg=0")
        If DetCount2.Rows.Count > 0 Then
            Try

                Dim rp As New FrmReport With {.Type = "property_report", .ID = "2", .Year = "2560", .TableName = "Property_Detail Where pay_cond_fg=0"}
                rp.Show()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    Public Sub PrintSheet()
        Dim db As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)
        Dim Ds As DataTable = db.GetDataTable("Select * From FirstPage")
        Dim DsSheet As DataTable = db.GetDataTable("Select * from StockPrint")
        If DsSheet.Rows.Count > 0 Then
            ' Name and surname are joined with one space, for example "A" and "B" give "A B".
            Dim FullName As String = Ds.Rows(0)("fp1_Name").ToString & " " & Ds.Rows(0)("fp1_Sname").ToString
            Dim ID As String = Ds.Rows(0)("fp1_Pin").ToString
            Dim rp As New FrmReport With {.FullName = FullName, .ID = ID, .Year = "2560", .TableName = "StockPrint", .Title = "ชื่อผู้มีเงินได้"}
            rp.Show()

        End If
    End Sub

    Public Sub PrintSheetSpo()
        Dim db As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)
        Dim Ds As DataTable = db.GetDataTable("Select * From FirstPage")
        Dim DsSheet As DataTable = db.GetDataTable("Select * from StockPrintSpo")
        If DsSheet.Rows.Count > 0 Then
            ' The title is joined to the first name with no space, and the middle name is added
            ' only when it is non-empty. For example, title "T", name "A", middle "" and surname
            ' "B" give "TA B".
            Dim MName As String = Ds.Rows(0)("fp1_SpoMname").ToString
            Dim FullName As String = Ds.Rows(0)("fp1_SpoTitle").ToString
            FullName += Ds.Rows(0)("fp1_SpoName").ToString
            If MName.Length > 0 Then
                FullName = FullName & " " & MName
            End If
            FullName = FullName & " " & Ds.Rows(0)("fp1_SpoSname").ToString
            Dim ID As String = Ds.Rows(0)("fp1_SpoPin").ToString
            Dim rp As New FrmReport With {.FullName = FullName, .ID = ID, .Year = "2560", .TableName = "StockPrintSpo", .Title = "ชื่อคู่สมรส"}
            rp.Show()
        End If
    End Sub
End Module
