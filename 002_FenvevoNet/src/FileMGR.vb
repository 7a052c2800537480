' Holds the module-wide state for one data file: the selected file's full path, name and folder,
' plus the master record kept as an array of pipe-separated values. All file text is read and
' written with the windows-874 code page. OpenFile or SelectFolder sets the folder, and OpenFile
' or the FileName setter sets the base name, before ReadTextMaster builds its path from them.
' ReadTextMaster fills MasterDetail from the first line of a "M.txt" file, and WriteMasterFile
' writes MasterDetail back as one pipe-terminated line. The Inc and Spo structures hold per-person
' flags and IDs, each with a partial and a full reset.
Imports System.Text
Imports Material
Imports Material.DB
Imports System.IO
''' <summary>
''' reset clears only the name, surname, ID, send type and status fields and leaves _married and
''' _ageOver as they were. resetAll clears those two as well.
''' </summary>
Public Structure Inc
    Public _name As Boolean
    Public _surname As Boolean
    Public _married As Boolean
    Public _ageOver As Boolean
    Public _id As String
    Public _sendType As Integer
    Public _status As Double
    Public Sub reset()
        _name = False
        _surname = False
        _id = ""
        _sendType = 0
        _status = 0
    End Sub
    Public Sub resetAll()
        _name = False
        _surname = False
        _ageOver = False
        _married = False
        _id = ""
        _sendType = 0
        _status = 0
    End Sub

End Structure

''' <summary>
''' reset leaves _ageOver, _alien and _nationId untouched. resetAll clears them too, but neither
''' method touches _passPort.
''' </summary>
Public Structure Spo
    Public _name As Boolean
    Public _surname As Boolean
    Public _ageOver As Boolean
    Public _alien As Boolean
    Public _id As String
    Public _nationId As String
    Public _passPort As String
    Public _incomeType As Double
    Public _status As Integer
    Public Sub reset()
        _name = False
        _surname = False
        _id = ""
        _incomeType = 0
        _status = 0
    End Sub
    Public Sub resetAll()
        _name = False
        _surname = False
        _ageOver = False
        _alien = False
        _id = ""
        _nationId = ""
        _incomeType = 0
        _status = 0
    End Sub

End Structure
Module FileMGR

    Public ListFileSet As ArrayList
    Public FilePath As String
    Public TargetFullPath As String
    Private TargetNameSur As String
    Private TargetNameOnly As String
    Private TargetFolder As String
    Private MasterDetailValue As String()
    Private DetailFileName As String
    Private MasterFileName As String

    Private Encode As Encoding = Encoding.GetEncoding("windows-874")
    Private ProcessChk As Boolean

    ''' <summary>
    ''' The path is relative to the current directory. Blank lines and lines whose trimmed text
    ''' starts with "#" are skipped. For every other line, the trimmed text between the first and
    ''' second "=" is kept, so "a = b" adds "b" and "a=b=c" adds "b". A line with no "=" makes xs(1)
    ''' throw, and the function then returns False.
    ''' </summary>
    Public Function LoadDetailConfig()
        Dim vPath As String = "Setting\FileDetailConfig.inf"
        Dim objReader As StreamReader = New StreamReader(vPath, Encode)
        Try
            ListFileSet = New ArrayList
            Dim vLine As String
            Dim xs() As String
            Do While objReader.Peek() > 0
                vLine = objReader.ReadLine()

                If InStr(vLine.Trim, "#") = 1 Or vLine.Trim = "" Then
                Else
                    xs = vLine.Split("=")
                    ListFileSet.Add(xs(1).Trim)
                End If

            Loop
            objReader.Close()
            Return True
        Catch ex As Exception
            objReader.Close()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' A valid name is exactly 24 characters. The first 13 must pass Human.ChkNID, and characters
    ''' 13 to 20 go to Human.BirthdayThinkYear. An exception whose message is longer than 4
    ''' characters rejects the name, while a shorter message is ignored and the name is accepted.
    ''' </summary>
    Public Function ChkFileFormat(ByVal fName As String) As Boolean

        If fName.Length = 24 Then

            Dim YY As String = fName.Substring(21, 2)

            Dim NID As String = fName.Substring(0, 13)
            Dim loop_ As Integer = 0

            If Human.ChkNID(NID) = False Then Return False

            Try

                Human.BirthdayThinkYear(fName.Substring(13, 8))

            Catch ex As Exception
                If ex.Message.Length > 4 Then
                    Return False
                End If
            End Try

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' On OK the selection is split into four parts. For "C:\d\abc.txt" these are the full path,
    ''' "abc.txt", "abc" (text before the last dot) and "C:\d\" (the full path with the file name
    ''' replaced by "").
    ''' </summary>
    Public Function OpenFile() As Boolean
        Dim objReader As New OpenFileDialog()
        With objReader
            .Multiselect = False
            .Filter = "Text Files(*.txt)|*.txt"
            .FilterIndex = 1
            .Tag = 0
        End With

        If objReader.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            TargetFullPath = objReader.FileName
            TargetNameSur = objReader.SafeFileName
            TargetNameOnly = objReader.SafeFileName.Substring(0, InStrRev(objReader.SafeFileName, ".") - 1)
            TargetFolder = objReader.FileName.Replace(objReader.SafeFileName, "")
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only TargetFolder changes, set to the chosen path as the dialog returns it. The base name
    ''' from an earlier OpenFile is kept.
    ''' </summary>
    Public Function SelectFolder() As Boolean
        Dim FBD As New FolderBrowserDialog
        Dim xv As DialogResult
        With FBD
            .RootFolder = Environment.SpecialFolder.Desktop
            .Description = "กําหนดไดเร็กทอรี่สําหรับจัดเก็บแฟ้มข้อมูล"
        End With
        xv = FBD.ShowDialog()
        If xv = DialogResult.OK Then
            TargetFolder = FBD.SelectedPath
            Return True
        Else
            Return False
        End If
    End Function

    Public Function WriteTextFile() As Boolean

    End Function

    Public Function WriteDetailFile() As Object

    End Function

    ''' <summary>
    ''' Any existing file is deleted first, then one line is written with "|" after each
    ''' MasterDetail value, so values a and b give "a|b|". Only an EvaluateException is caught, in
    ''' which case the partly written file is removed and False is returned.
    ''' </summary>
    Public Function WriteMasterFile()

        If IO.File.Exists(MasterFileName) Then
            IO.File.Delete(MasterFileName)
        End If

        Dim objWriter As New StreamWriter(MasterFileName, False, Encode)
        Try
            Dim srtMaster As String = ""
            Dim valToString As Object
            For Each valToString In MasterDetail
                srtMaster &= valToString.ToString & "|"
            Next
            objWriter.WriteLine(srtMaster)
            Debug.Print(srtMaster)
            objWriter.Flush()
            objWriter.Close()
            Return True

        Catch ex As EvaluateException
            objWriter.Flush()
            objWriter.Close()
            IO.File.Delete(MasterFileName)
            Return False
        End Try

    End Function

    Public Function ReadTextFile() As Boolean

    End Function

    Public Function ReadTextDetail() As Boolean

    End Function

    Public Function ReadTextMaster() As Boolean
        ' The path is <TargetFolder>\<TargetNameOnly>M.txt, so both values must be set before this
        ' call.
        Dim vPath As String = TargetFolder & "\" & TargetNameOnly & "M.txt"
        Dim objReader As StreamReader = New StreamReader(vPath, Encode)
        Try
            Dim vLine As String
            ' Only the first line is split on "|". A line written by WriteMasterFile ends with
            ' "|", so the last array element is empty.
            Do While objReader.Peek() > 0
                vLine = objReader.ReadLine()
                MasterDetailValue = vLine.Split("|")
                Exit Do
            Loop
            Return True
        Catch ex As Exception
            Return False
        Finally
            objReader.Close()
            File.Delete(vPath)
        End Try

    End Function

    Public Property MasterDetail()
        Get
            Return MasterDetailValue
        End Get
        Set(ByVal value)
            MasterDetailValue = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the value as the base name and also deletes any file at that path,
    ''' resolved against the current directory.
    ''' </summary>
    Public Property FileName()
        Get
            Return TargetNameOnly
        End Get
        Set(value)
            TargetNameOnly = value
            If IO.File.Exists(value) Then
                IO.File.Delete(value)
            End If
        End Set
    End Property

    Public Property FullFilePath() As String
        Get
            Return TargetFullPath
        End Get
        Set(ByVal value As String)
            TargetFullPath = value
        End Set
    End Property

    Public ReadOnly Property LastProcessCHK()
        Get
            Return ProcessChk
        End Get
    End Property

End Module
