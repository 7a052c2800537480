' Reads the filing tables from the SQLite database into one module-level DataSet, writes that
' DataSet to disk as indented JSON, and then compresses the file through C7Z. SerializeDS drives
' the run: it loads fixed tables, then the tables of each enabled navigation form, then fixed
' summary tables and a one-row Info table. Each table passes through TB2DS, which copies every
' value as a string and appends the copy to the shared DTS. DTS is not reset by SerializeDS, so
' DSClear must run before a second serialization, because a DataSet rejects a second table with
' the same name. DeserializeDS reads such a JSON file back into a separate DataSet, and getExList
' fills the fp2_Mod flags from Flag settings.
Imports Newtonsoft.Json
Imports System.IO
Imports System.Text

Module JSonSerialize

    Private db As New Material.DB.SQLiteDatabase("Config.ini")

    ''' <summary>
    ''' Shared DataSet that every TB2DS call appends to; it is what SerializeDS writes out and what
    ''' DSClear replaces.
    ''' </summary>
    Dim DTS As New DataSet
    Dim DTBx As New DataTable
    Dim DTB As New DataTable
    ''' <summary>
    ''' Sixteen slots, indexes 0 to 15, written only by getExList as "1" or "0"; slot 0 is never
    ''' assigned here.
    ''' </summary>
    Private fp2_Mod(15) As String

    Public Function SerializeDS(DirPathName As String, DirPath As String, fileName As String) As Boolean

        ' The JSON is written to DirPathName, but compression targets DirPath plus fileName, so
        ' the JSON reaches the archive only when both name the same file.
        Dim FilePath As String = DirPathName
        Dim FileNameNew As String
        db.SQLiteDatabase(Flag.DBPath)
        Dim Nid As String = Flag.Nid
        Dim DTInfo As DataTable
        'FIRST PAGE
        Dim b As New StringBuilder
        DTB = db.GetDataTable("select * from FirstPage")
        TB2DS(DTB, "FirstPage")

        ' Income Select
        DTB = db.GetDataTable("select * from IncomeSelect")
        TB2DS(DTB, "IncomeSelect")


        ' Only enabled menu entries, in index order; the query is deferred and is enumerated again
        ' by Count, by the array size and by the loop.
        Dim NaviMenuChk = From m In Flag.NaviMenu
                          Where m.Status = True
                          Order By m.index

        Dim NaviCnt = NaviMenuChk.Count
        Dim idx = 1
        ' With no enabled entries the upper bound is -1, which gives an empty array, and no form
        ' tables are loaded.
        Dim fm(NaviMenuChk.Count - 1) As String

        Dim FNChk As String = Nothing
        Dim cnt = 0
        ' Adjacent entries with the same trimmed FormName keep only the first; the later slots
        ' stay Nothing and match no Case. Example: forms A, A, B give fm = {A, Nothing, B}. A name
        ' that comes back after a different one is stored again.
        For Each c In NaviMenuChk
            ' FNChk starts as Nothing, which VB compares as equal to an empty string, so a blank
            ' first FormName is not stored.
            If Trim(c.FormName) <> FNChk Then
                fm(cnt) = c.FormName
            End If
            FNChk = Trim(c.FormName)
            cnt = cnt + 1
        Next
        For Each ff In fm
            Dim fn As String = ff
            ' Each enabled form adds its own tables; the second argument of TB2DS becomes the
            ' table's JSON property name, so renaming one changes the file format.
            Select Case fn

                'Attach 57 
                Case "FrmC1C2"

                    ' PND4012 is read three times, each with a different column group, to give
                    ' separate 401, 402 and 4012 tables.
                    DTB = db.GetDataTable("select  f401_Inc,f401_Wth,f401_65Amt ,f401_Total , " &
                        "f401_ExpPvd,f401_ExpPd ,f401_ExpPd1 ,f401_ExpPd2 , f401_QpdInc,  " &
                        "f401_ExeAmt ,f401_Nid,f401_IncSpo ,f401_WthSpo , f401_65AmtSpo, " &
                        "f401_TotalSpo, f401_ExpPvdSpo, f401_ExpPdSpo, f401_ExpPd1Spo,  " &
                        "f401_ExpPd2Spo,f401_QpdIncSpo ,f401_ExeAmtSpo ,f401_NidSpo ,f401_ExeSaving,f401_ExeSavingSpo from PND4012")
                    TB2DS(DTB, "incomce401")
                    DTB = db.GetDataTable("select  f402_Inc,f402_Wth,f402_65Amt ,f402_Total ,f402_Nid , " &
                        "f402_IncSpo,f402_WthSpo ,f402_65AmtSpo ,f402_TotalSpo , f402_NidSpo  from PND4012")
                    TB2DS(DTB, "incomce402")
                    DTB = db.GetDataTable("select  f4012_BfExp,f4012_Exp,f4012_TotNet ,f4012_TotWth ,f4012_BfExpSpo , " &
                        "f4012_ExpSpo,f4012_TotNetSpo , f4012_TotWthSpo  from PND4012")
                    TB2DS(DTB, "incomce4012")

                Case "FrmC1C2_Attach"

                    DTB = db.GetDataTable("SELECT * FROM EMPLOYER")
                    TB2DS(DTB, "employer")

                Case "FrmC3"

                    DTB = db.GetDataTable("SELECT * FROM PND403_DET")
                    TB2DS(DTB, "incomce403")
                    DTB = db.GetDataTable("SELECT * FROM PND403_MAS")
                    TB2DS(DTB, "incomce403_total")

                Case "FrmC4A"

                    DTB = db.GetDataTable("SELECT * FROM PND404_DET")
                    TB2DS(DTB, "incomce404")
                    DTB = db.GetDataTable("SELECT * FROM PND404_MAS")
                    TB2DS(DTB, "incomce404_total")

                Case "FrmC4_Sheet"

                    DTB = db.GetDataTable(" SELECT * FROM PND424 ")
                    TB2DS(DTB, "incomce424")
                    DTB = db.GetDataTable("SELECT * FROM PND434_DET")
                    TB2DS(DTB, "incomce434")
                    DTB = db.GetDataTable("SELECT * FROM PND434_MAS")
                    TB2DS(DTB, "incomce434_total")

                Case "FrmC5"

                    DTB = db.GetDataTable("SELECT * FROM PND405_DET")
                    TB2DS(DTB, "incomce405")
                    DTB = db.GetDataTable("SELECT * FROM PND405_MAS")
                    TB2DS(DTB, "incomce405_total")

                Case "FrmC6"

                    DTB = db.GetDataTable("SELECT * FROM PND406_DET")
                    TB2DS(DTB, "incomce406")
                    DTB = db.GetDataTable("SELECT * FROM PND406_MAS")
                    TB2DS(DTB, "incomce406_total")

                Case "FrmC7"

                    DTB = db.GetDataTable("SELECT * FROM PND407_DET")
                    TB2DS(DTB, "incomce407")
                    DTB = db.GetDataTable("SELECT * FROM PND407_MAS")
                    TB2DS(DTB, "incomce407_total")

                Case "FrmC8"

                    DTB = db.GetDataTable("SELECT * FROM PND408_DET")
                    TB2DS(DTB, "incomce408")

                    DTB = db.GetDataTable("SELECT * FROM PND408_MAS")
                    TB2DS(DTB, "incomce408_total")

                Case "FrmC8LTFRMF"

                    DTB = db.GetDataTable("SELECT * FROM LTFRMF")
                    TB2DS(DTB, "incomce408LTFRMF")

                Case "FrmC9"

                    DTB = db.GetDataTable("SELECT * FROM PND409_DET")
                    TB2DS(DTB, "incomce409")

                    DTB = db.GetDataTable("SELECT * FROM PND409_MAS")
                    TB2DS(DTB, "incomce409_total")

            End Select

            idx = idx + 1
        Next

        'C42 
        DTB = db.GetDataTable("SELECT * FROM IncomeC42")
        TB2DS(DTB, "IncomeC42")

        'C42 other
        DTB = db.GetDataTable("SELECT * FROM IncomeC42Other")
        TB2DS(DTB, "IncomeC42Other")

        'Deduction
        DTB = db.GetDataTable("SELECT * FROM TaxDeduction")
        TB2DS(DTB, "TaxDeduction")

        ' Cal
        DTB = db.GetDataTable("SELECT * FROM TaxCal90")
        TB2DS(DTB, "TaxCal90")

        ' Cal
        DTB = db.GetDataTable("SELECT * FROM TaxCal91")
        TB2DS(DTB, "TaxCal91")

        DTB = db.GetDataTable("SELECT * FROM AccReport")
        TB2DS(DTB, "AccReport")

        'Property_Detail
        DTB = db.GetDataTable("SELECT * FROM Property_Detail")
        TB2DS(DTB, "Property_Detail")

        ' The Info table has one row with version, type, client and the client version from
        ' resources; its columns default to String.
        Dim type As String = Flag.type
        DTInfo = New DataTable With {
            .TableName = "Info"
        }

        DTInfo.Columns.Add("ver")
        DTInfo.Columns.Add("type")
        DTInfo.Columns.Add("client")
        DTInfo.Columns.Add("clientVersion")
        Dim row = DTInfo.NewRow()
        row(0) = Flag.version
        row(1) = type
        row(2) = Flag.client
        row(3) = My.Resources.SlientVersion

        DTInfo.Rows.Add(row)
        DTB = DTInfo
        TB2DS(DTB, "Info")

        'End function part
        Dim result As String
        Try
            ' Every table becomes a JSON array of row objects whose values are all strings,
            ' because TB2DS converted them.
            result = JsonConvert.SerializeObject(DTS, Formatting.Indented)
            ' StreamWriter replaces any file already at FilePath.
            Using sw As New StreamWriter(FilePath)
                sw.Write(result)
                sw.Flush()
                sw.Close()
            End Using
            ' Keeps the first 24 characters of fileName and appends ".txt"; a 30-character name
            ' loses its last 6. A name shorter than 24 characters makes Substring throw, and the
            ' Catch below reports it.
            FileNameNew = fileName.Substring(0, 24) + ".txt"
            C7Z.CompreesionFileName = FileNameNew
            C7Z.CompreesionFilePath = DirPath
            C7Z.SetFileTarget(New String() {DirPath + "\" + fileName})
            C7Z.LoadExec()
            ' A False result from compression is turned into an exception so that it takes the
            ' same failure path as write errors.
            If Not C7Z.CompressionFile() Then Throw New Exception("7-Zip")


            ' The second argument fills the {1} placeholder of the I0001 message text.
            Msg.Show("I0001", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
            Return True
        Catch ex As Exception
            Console.WriteLine(ex)
            MsgBox("ไม่สามารถจัดเก็บข้อมูลได้" & vbCr & ex.Message, MsgBoxStyle.Critical, "ข้อความปฏิเสธ")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses a local DataSet, so the module-level DTS is not touched. Any read or parse failure is
    ''' replaced by an exception with the message "JSonE".
    ''' </summary>
    Public Function DeserializeDS(FilePath As String) As DataSet
        Dim DTS As New DataSet
        Try
            Dim contents As String
            Dim sr As TextReader = New StreamReader(FilePath)
            contents = sr.ReadToEnd()
            DTS = JsonConvert.DeserializeObject(contents, GetType(DataSet))
            sr.Close()
        Catch ex As Exception
            Throw New Exception("JSonE")
        End Try

        Return DTS

    End Function
    ''' <summary>
    ''' Copies tb into a new string-typed table named tbName and adds it to DTS. Columns are created
    ''' only while row 0 is processed, so an empty source gives a named table with no columns and no
    ''' rows.
    ''' </summary>
    Sub TB2DS(tb As DataTable, tbName As String)
        Dim DT1 As New DataTable
        DT1.TableName = tbName
        For i As Integer = 0 To tb.Rows.Count - 1 Step 1
            DT1.Rows.Add()

            For j As Integer = 0 To tb.Columns.Count - 1 Step 1

                If i <> 0 Then
                    ' ToString turns each value into text, for example 1500 becomes "1500", and
                    ' DBNull becomes an empty string.
                    DT1.Rows(i).Item(j) = tb.Rows(i)(j).ToString()
                Else
                    DT1.Columns.Add(tb.Columns(j).ToString(), GetType(String))
                    DT1.Rows(i).Item(j) = tb.Rows(i)(j).ToString()
                End If
            Next j
        Next
        ' Only the 424 table gets the extra column f424_NidSpo, filled from PND434_DET.
        If tbName = "incomce424" Then
            Dim db As New Material.DB.SQLiteDatabase(Flag.DBPath)
            Dim tq As New DataTable
            Dim CodeNid = ""
            ' CodeNid takes f434_Nid from the first row with PAY_TYPE '1' when Util.ChkNull finds
            ' it non-empty; otherwise it stays "".
            tq = db.GetDataTable("select * from PND434_DET Where PAY_TYPE='1'")
            If tq.Rows.Count > 0 Then
                If Util.ChkNull(tq.Rows(0)("f434_Nid")) <> "" Then
                    CodeNid = tq.Rows(0)("f434_Nid")
                End If
            End If
            DT1.Columns.Add("f424_NidSpo", GetType(String))
            ' Only the last row gets the value; with 3 rows, row index 2 is set and the others
            ' stay DBNull. An empty table gets the column with no value.
            If tb.Rows.Count > 0 Then DT1.Rows(tb.Rows.Count - 1).Item("f424_NidSpo") = CodeNid


        End If

        ' Adding a name that DTS already holds throws.
        DTS.Tables.Add(DT1)
    End Sub

    ''' <summary>
    ''' Translates the extension settings into fp2_Mod slots: each CodeID has a fixed slot set to
    ''' "1" when EFlag is on and "0" when it is off.
    ''' </summary>
    Public Function getExList() As Boolean

        ' When several entries share a CodeID, the last one wins; codes not listed below leave
        ' their slots unchanged.
        For Each ex As ExtenClass In Flag.ExList

            ' An empty CodeID maps to slot 1.
            If ex.CodeID = "" Then
                If ex.EFlag Then
                    fp2_Mod(1) = "1"
                Else
                    fp2_Mod(1) = "0"
                End If
            End If
            If ex.CodeID = "son" Then
                If ex.EFlag Then
                    fp2_Mod(5) = "1"
                Else
                    fp2_Mod(5) = "0"
                End If
            End If
            If ex.CodeID = "65y" Then
                If ex.EFlag Then
                    fp2_Mod(6) = "1"
                Else
                    fp2_Mod(6) = "0"
                End If
            End If
            If ex.CodeID = "ParentIns" Then
                If ex.EFlag Then
                    fp2_Mod(7) = "1"
                Else
                    fp2_Mod(7) = "0"
                End If
            End If
            If ex.CodeID = "Bamnan" Then
                If ex.EFlag Then
                    fp2_Mod(8) = "1"
                Else
                    fp2_Mod(8) = "0"
                End If
            End If
            If ex.CodeID = "SocialInsurance" Then
                If ex.EFlag Then
                    fp2_Mod(9) = "1"
                Else
                    fp2_Mod(9) = "0"
                End If
            End If
            If ex.CodeID = "RMF" Then
                If ex.EFlag Then
                    fp2_Mod(10) = "1"
                Else
                    fp2_Mod(10) = "0"
                End If
            End If

            If ex.CodeID = "LTF" Then
                If ex.EFlag Then
                    fp2_Mod(11) = "1"
                Else
                    fp2_Mod(11) = "0"
                End If
            End If
            If ex.CodeID = "HomeLoan" Then
                If ex.EFlag Then
                    fp2_Mod(12) = "1"
                Else
                    fp2_Mod(12) = "0"
                End If
            End If
            If ex.CodeID = "sport" Then
                If ex.EFlag Then
                    fp2_Mod(13) = "1"
                Else
                    fp2_Mod(13) = "0"
                End If
            End If
            If ex.CodeID = "donate" Then
                If ex.EFlag Then
                    fp2_Mod(14) = "1"
                Else
                    fp2_Mod(14) = "0"
                End If
            End If
            If ex.CodeID = "home" Then
                If ex.EFlag Then
                    fp2_Mod(15) = "1"
                Else
                    fp2_Mod(15) = "0"
                End If
            End If

        Next
        ' Slots 2 to 4 come from Flag.ExC2 to ExC4, independent of ExList.
        If Flag.ExC2 Then fp2_Mod(2) = "1" Else fp2_Mod(2) = "0"
        If Flag.ExC3 Then fp2_Mod(3) = "1" Else fp2_Mod(3) = "0"
        If Flag.ExC4 Then fp2_Mod(4) = "1" Else fp2_Mod(4) = "0"


    End Function
    ''' <summary>
    ''' Required before another SerializeDS, so that repeated table names do not collide with the
    ''' previous run.
    ''' </summary>
    Public Sub DSClear()
        DTS = New DataSet
    End Sub
End Module
