''' <summary>
''' Caches code-and-message pairs from the message table in the shared list x and looks them up to
''' build dialog text. LoadMessage must fill x before MsgCode, MsgCode2 or Show run, because their
''' queries enumerate x and throw while it is Nothing. Clar drops the cache.
''' </summary>
Module Msg
    Private x As List(Of ms)

    Private Class ms
        Public _code As String
        Public _message As String
    End Class

    Function LoadMessage() As Boolean
        Dim sql As String = "select code,desc from message"
        Dim db As New Material.DB.SQLiteDatabase("Config.ini")
        Try

            db.SQLiteDatabase(Flag.DBPath)

            ' The old list is cleared first, so a reload that finds no rows leaves the cache empty
            ' rather than stale; any database error returns False.
            If Not x Is Nothing Then x.Clear()
            If db.GetDataTable(sql).Rows.Count > 0 Then
                x = New List(Of ms)

                For Each r As DataRow In db.GetDataTable(sql).Rows
                    Dim f As New ms()
                    f._code = r(0)
                    f._message = r(1)
                    x.Add(f)
                Next
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Sub Clar()
        If Not x Is Nothing Then x = Nothing
    End Sub
    Public Function MsgCode(code As String) As String
        Dim msx = From c In x
                  Where c._code = code
                  Select c._message

        Dim y As String = ""
        If msx.Count > 0 Then
            y = msx(0)
        End If

        Return y

    End Function

    ''' <summary>
    ''' Shows one box for each cached message whose code starts with E001, whatever code is passed,
    ''' and returns an empty string.
    ''' </summary>
    Public Function MsgCode2(code As String) As String
        Dim msx = From c In x
                  Where c._code Like "E001*"

        Dim y As String = ""
        If msx.Count > 0 Then
            For Each avb_ In msx
                MsgBox(avb_._code & " : " & avb_._message)
            Next
        End If

        Return y

    End Function

    Public Function Show(code As String, Optional own As String = "ของผู้มีเงินได้", Optional title As String = "ข้อความปฏิเสธ") As String

        Dim msx = From c In x
                  Where c._code = code
                  Select c._message
        Dim y As String = String.Format("Code {0} is no data", code)
        If msx.Count > 0 Then
            y = code & ":" & msx(0)
        End If
        ' The message text is used as a format string: {0} becomes a carriage return and {1}
        ' becomes own. The returned string is the text before formatting.
        MsgBox(String.Format(y, vbCr, own), MsgBoxStyle.OkOnly, title)
        Return y
    End Function

    Private Sub WriteFile()
        ' Create a file to write to.
        Using sw As IO.TextWriter = IO.File.CreateText("log.txt")
            sw.WriteLine("This is line one.")
            sw.WriteLine("This is line two.")

        End Using
    End Sub
    Private Sub ReadFile()
        ' Open the file to read from.
        Using sr As IO.TextReader = IO.File.OpenText("log.txt")
            Dim s As String = sr.ReadLine()
            Do While Not s Is Nothing
                Console.WriteLine(s)
                s = sr.ReadLine()
            Loop

        End Using
    End Sub
End Module
