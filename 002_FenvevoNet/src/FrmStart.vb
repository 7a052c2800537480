' Start page of the tax-return program: it offers a new empty return, or loads a saved one from a
' compressed JSON data file into the SQLite database and then moves on to FrmUsrDetail. Each time
' the form is activated, ClearAllDB runs three threads that empty disjoint groups of tables, and
' it blocks until all three finish. Loading a file relies on that empty state: imported rows are
' added to whatever the tables hold. A failed import calls ClearAllDB again, so a half-loaded
' return does not stay in the database.
Imports Material.DB
Imports System.Data.SQLite
Imports Newtonsoft.Json
Imports System.IO.Compression
Imports System.IO
Imports Material.Design
Partial Public Class FrmStart
    Public Sub New()
        ' The handler is wired by hand rather than with Handles, so the database is wiped on every
        ' activation, not only the first.
        AddHandler Me.Activated, AddressOf FrmStart_Activated
    End Sub
    ''' <summary>
    ''' Starts three background threads to empty the tables and waits for them to finish before
    ''' returning. The in-memory income state is then reset on this thread.
    ''' </summary>
    Private Sub ClearAllDB()
        Dim C1thread As Threading.Thread
        Dim C2thread As Threading.Thread
        Dim C3thread As Threading.Thread
        C1thread = New Threading.Thread(AddressOf C1)
        C2thread = New Threading.Thread(AddressOf C2)
        C3thread = New Threading.Thread(AddressOf C3)
        ' Each worker gets an STA apartment, and as background threads they cannot keep the
        ' process alive if the main window closes while they run.
        C1thread.SetApartmentState(Threading.ApartmentState.STA)
        C2thread.SetApartmentState(Threading.ApartmentState.STA)
        C3thread.SetApartmentState(Threading.ApartmentState.STA)
        C1thread.IsBackground = True
        C2thread.IsBackground = True
        C3thread.IsBackground = True
        C1thread.Start()
        C2thread.Start()
        C3thread.Start()
        ' Joining all three blocks the UI thread until every delete has finished, so the caller
        ' can rely on empty tables when this returns.
        C1thread.Join()
        C2thread.Join()
        C3thread.Join()
        ' A fresh dictionary replaces the old one while IncList is cleared in place, so code still
        ' holding the old I65Dic object keeps its former contents.
        Flag.I65Dic = New Dictionary(Of String, IncomeClass.x65)
        Flag.IncList.Clear()
    End Sub
    ''' <summary>
    ''' The start page comes to the front at start-up and after "เริ่มใหม่": a new return starts
    ''' from an empty database.
    ''' </summary>
    Private Sub FrmStart_Activated(sender As Object, e As EventArgs)
        ClearAllDB()
    End Sub
    Private Sub FrmStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The designer's controls are created here in Load rather than in the constructor.
        Me.InitializeComponent()
        Dim ttx As String = Nothing
        ttx += "หน้า FrmC1C2 กรุณาแก้ไข Size ให้เท่า (3)-(8)ด้วย " & vbLf
        ttx += "เลือกสถานะเป็นรวมคำนวน (2)-(8) พอไป(2) ฝั่งคู่สมรส ก็ไม่ขึ้น กรุณาแก้ไขด้วย"
        FrmMain.SubMenuOpen(False)
    End Sub
    Private Sub C1()
        ' Each worker opens its own SQLiteDatabase on Flag.DBPath instead of sharing one with the
        ' other threads.
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        'C1
        DB.ExecuteNonQuery("delete from TaxCal91")
        DB.ExecuteNonQuery("delete from TaxDeduction")
        DB.ExecuteNonQuery("delete from incomeObj")
        DB.ExecuteNonQuery("delete from IncomeTotal")
        DB.ExecuteNonQuery("delete from pnd409_mas")
        DB.ExecuteNonQuery("delete from pnd409_det")
    End Sub
    Private Sub C2()
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        'C2
        DB.ExecuteNonQuery("delete from employer")
        DB.ExecuteNonQuery("delete from firstpage")
        DB.ExecuteNonQuery("delete from LTFRMF")
        DB.ExecuteNonQuery("delete from PND4012")
        DB.ExecuteNonQuery("delete from PND424")
        DB.ExecuteNonQuery("delete from IncomeSelect")
    End Sub
    Private Sub C3()
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        '90
        DB.ExecuteNonQuery("delete from PND434_MAS")
        DB.ExecuteNonQuery("delete from PND434_DET")
        DB.ExecuteNonQuery("delete from TaxCal90")
        DB.ExecuteNonQuery("delete from IncomeTrueA")
        DB.ExecuteNonQuery("delete from IncomeTrueB")

        'Report
        DB.ExecuteNonQuery("delete from AccReport")

        DB.ExecuteNonQuery("delete from IncomeC42")
        DB.ExecuteNonQuery("delete from IncomeC42Other")
        DB.ExecuteNonQuery("delete from Property_Detail")
    End Sub

    Private Sub IButton2_Click(sender As Object, e As EventArgs) Handles IButton2.Click
        Dim OpenFileMsg As Boolean = False
        ' Nothing happens if the user cancels the file dialog.
        If FileMGR.OpenFile() Then
            Dim XfileResult As String = Nothing
            Dim xFName As String = FileMGR.FileName
            ' The folder is whatever precedes the last match of the file name, e.g.
            ' "C:\data\a.zip" with "a.zip" gives "C:\data\".
            Dim xIndex As Integer = FileMGR.FullFilePath.LastIndexOf(xFName)
            Dim xPath As String = FileMGR.FullFilePath.Substring(0, xIndex)
            C7Z.CompreesionFilePath = xPath
            C7Z.LoadExec()
            ' XfileResult stays Nothing when extraction fails, and the check below then shows the
            ' format error.
            If C7Z.DecompressionFile(xFName) Then
                XfileResult = C7Z.ExtractedFilePath
            End If
            Dim x65T As String = Nothing
            Dim x65Max As String = Nothing
            Dim xTableName As String = Nothing
            If FileMGR.ChkFileFormat(xFName) And (Not XfileResult Is Nothing) Then

                Try
                    ' Tables are routed with InStr, which tests whether the table name is a
                    ' substring of these space-separated lists, and the first list that matches
                    ' wins; for example "incomce403_total" is not a substring of x65T, so it falls
                    ' through to x65Max.
                    x65T = "incomce403 incomce404 incomce405 incomce406 incomce407 incomce408"
                    x65Max = "incomce403_total incomce404_total incomce405_total incomce406_total incomce407_total incomce408_total"
                    xTableName = "FirstPage IncomeSelect TaxCal90 TaxCal91 TaxDeduction incomce409 incomce409_total incomce434 incomce434_total " &
                        "employer incomce408LTFRMF incomce424 AccReport " &
                        "IncomeC42 IncomeC42Other Property_Detail"

                    ' These three tables are merged into one PND4012 row rather than converted
                    ' table by table.
                    Dim xTableName40 As String = "incomce401 incomce402 incomce4012"
                    Dim xdic As New Dictionary(Of String, String)
                    Dim DB As New SQLiteDatabase(Flag.DBPath)
                    ' Every failure from here on, including a missing Info table or a non-numeric
                    ' ver, ends in the catch block below.
                    Dim ds As DataSet = JSonSerialize.DeserializeDS(XfileResult)
                    '====================
                    ''Check Version

                    Dim CheckVersion = ds.Tables("Info").AsEnumerable().Select(Function(fv) fv("ver"))
                    Console.WriteLine(CDbl(CheckVersion(0)))
                    ' A file saved with a ver below the program's tax_year resource is rejected,
                    ' and the catch block tells that case apart by matching the exact message "Old
                    ' Version".
                    If CDbl(CheckVersion(0)) < CDbl(My.Resources.tax_year) Then
                        Throw New Exception("Old Version")
                    End If


                    ''================================
                    For Each oTable As DataTable In ds.Tables
                        If InStr(x65T, oTable.TableName) > 0 Then
                            IncomeInfo.IncObjConvert(oTable)

                        ElseIf InStr(x65Max, oTable.TableName) > 0 Then
                            IncomeInfo.MasOTSConvert(oTable)

                        ElseIf InStr(xTableName, oTable.TableName) > 0 Then
                            IncomeInfo.DexOTSConvert(oTable)
                        ElseIf InStr(xTableName40, oTable.TableName) > 0 Then
                            ' Every column of every row goes into one dictionary, so a column name
                            ' repeated across rows or across the three tables makes Add throw, and
                            ' the whole import is reported as a bad format.
                            For Each x40Row As DataRow In oTable.Rows
                                For Each c40Con As DataColumn In oTable.Columns
                                    If x40Row(c40Con.ColumnName).ToString Is "" Then
                                    Else
                                        xdic.Add(c40Con.ColumnName, x40Row(c40Con.ColumnName))
                                    End If

                                Next
                            Next
                        End If
                    Next
                    Dim xTableName1 = DB.GetDataTable("Select fp1_Pin from FirstPage")
                    Dim xPin As String = xTableName1.Rows(0)(0).ToString
                    If xdic.Count > 0 Then
                        ' The row is inserted only if at least one value was collected.
                        DB.Insert("PND4012", xdic)
                    End If
                    ' Edit set to True tells the next page that it is working on a loaded return;
                    ' IButton1 sets it to False for a new one.
                    Flag.Edit = True
                    FrmMain.ActiveChildren(FrmUsrDetail)
                Catch ex As Exception
                    If ex.Message = "Old Version" Then
                        MsgBox("ไม่สามารถเปิดไฟล์ข้อมูลได้ เนื่องจากมิได้บันทึกด้วยโปรแกรมปีภาษีปัจจุบัน โปรดตรวจสอบ", MsgBoxStyle.Critical, "พบข้อผิดพลาด")
                    Else
                        MsgBox("ไฟล์ข้อมูลรูปแบบไม่ถูกต้อง โปรดตรวจสอบ", MsgBoxStyle.Critical, "พบข้อผิดพลาด")
                    End If
                    ' The database is wiped so that tables filled before the error do not mix with
                    ' the next return.
                    ClearAllDB()
                End Try
                ' Because this runs after the Try block, the extracted JSON file is deleted
                ' whether the import succeeded or failed.
                If File.Exists(XfileResult) Then
                    File.Delete(XfileResult)
                End If

            Else
                MsgBox("ไฟล์ข้อมูลรูปแบบไม่ถูกต้อง โปรดตรวจสอบ", MsgBoxStyle.Critical, "พบข้อผิดพลาด")
            End If

        End If
    End Sub
    Private Sub IButton1_Click(sender As Object, e As EventArgs) Handles IButton1.Click
        Flag.Edit = False
        FrmMain.ActiveChildren(FrmUsrDetail)
    End Sub
    Private Sub FrmStart_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The form is forced to stay maximized, and Panel3 is centred horizontally; for example a
        ' width of 1000 with a panel of 400 gives Left = 300.
        Me.WindowState = FormWindowState.Maximized
        Me.Panel3.Left = ((Me.Width / 2) - (Me.Panel3.Width / 2))
    End Sub
    ''' <summary>
    ''' This resets the shared navigation state and always returns True, so it never blocks leaving
    ''' the page.
    ''' </summary>
    Public Function ValueValidating() As Boolean
        If Flag.xtest IsNot Nothing Then
            Flag.xtest.Clear()
        End If

        Flag.NaviMenu.Clear()
        Flag.Saved = False
        Return True
    End Function

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        Dim xx1 As Double
        Dim xx2 As Double
        Try
            ' The text is converted to Double implicitly; if TextBox1 fails to convert, TextBox2
            ' is never read, so a bad entry leaves that value and any unread one at 0, and "2"
            ' with "abc" shows 0.
            xx1 = TextBox1.Text
            xx2 = TextBox2.Text
        Catch ex As Exception

        End Try
        Me.ITextCurrency1.Text = xx1 * xx2
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim f As New FrmC1x
        f.Show()
    End Sub
    Private Sub sss()
        Dim y As New FrmReport With {
          .FullName = "ทดสอบ นิดหน่อย",
          .ID = "1111111111119",
          .Year = "2560",
            .TableName = "StockPrint"
      }
        y.ShowDialog()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Saved is set before FrmMain.Close, so closing code that reads the flag sees the return
        ' as saved.
        Flag.Saved = True
        FrmMain.Close()
    End Sub

    Private Sub Panel3_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Panel3.MouseDoubleClick
        ' Only a double-click within 40 pixels of the panel's top-left corner shows the
        ' application and database paths.
        If e.X < 40 And e.Y < 40 Then
            Dim sx As String = ""
            sx += "Flag.AppPath " & Flag.AppPath & vbLf
            sx += "Flag.DBPath " & Flag.DBPath & vbLf
            MsgBox(sx, MsgBoxStyle.OkOnly, "O_o")
        End If
    End Sub

    Private Sub btnC42_Click(sender As Object, e As EventArgs) Handles btnC42.Click
        FrmC42.Show()
    End Sub


End Class
