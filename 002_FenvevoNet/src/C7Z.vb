Imports Fenvevo.Net.i7z

Module C7Z

    Private x As i7z
    Private FileTarget As String()
    Public CompreesionFileName As String
    Public CompreesionFilePath As String
    Public ExtractedFilePath As String
    Private SevenZipExecPath As String
    Private WorkingDir As String


    ''' <summary>
    ''' LoadExec must run before DecompressionFile or CompressionFile, because both build the
    ''' archiver from SevenZipExecPath and use WorkingDir.
    ''' </summary>
    Public Sub LoadExec()
        WorkingDir = Flag.AppPath
        SevenZipExecPath = Flag.AppPath & "\7za.exe"
    End Sub

    ''' <summary>
    ''' Extracts the archive named FileName plus ".txt" into CompreesionFilePath, and returns True
    ''' only if FileName plus ".Json" exists there afterwards. ExtractedFilePath is set only in that
    ''' case.
    ''' </summary>
    Public Function DecompressionFile(ByVal FileName As String) As Boolean
        Dim FilePath As String = CompreesionFilePath & "\" & FileName & ".txt"
        Dim FilePathJson As String = CompreesionFilePath & "\" & FileName & ".Json"
        x = New i7z(SevenZipExecPath)
        x.CompressType = "Zip"
        x.extractByPass(FilePath, CompreesionFilePath)
        If IO.File.Exists(FilePathJson) Then
            ExtractedFilePath = FilePathJson
            Return True
        Else
            Return False
        End If
    End Function

    Public Function CompressionFile() As Boolean
        x = New i7z(SevenZipExecPath)
        Dim bl As Boolean = True
        ' If any target file is missing, the loop stops and the method returns False without
        ' compressing or deleting anything.
        For Each j As String In FileTarget
            If IO.File.Exists(j) Then
                x.add(j)
            Else
                bl = False
                Exit For
            End If
        Next
        If bl = True Then
            x.CompressType = "Zip"
            x.compressByPass(CompreesionFileName, CompreesionFilePath)
            ' Exit values 0 and 1 both count as success, and only then are the source files
            ' deleted and the archive moved.
            If x.ExitValue = 0 Or x.ExitValue = 1 Then

                For Each i As String In FileTarget
                    IO.File.Delete(i)
                    Debug.Print("File.Delete(i)=" & i)
                Next

                ' The archive is moved from WorkingDir into CompreesionFilePath and replaces any
                ' file of the same name already there, unless the two folders are one.
                If IO.File.Exists(WorkingDir & "\" & CompreesionFileName) AndAlso WorkingDir <> CompreesionFilePath Then
                    If IO.File.Exists(CompreesionFilePath & "\" & CompreesionFileName) Then
                        IO.File.Delete(CompreesionFilePath & "\" & CompreesionFileName)
                    End If
                    IO.File.Move(WorkingDir & "\" & CompreesionFileName, CompreesionFilePath & "\" & CompreesionFileName)
                End If
            Else
                bl = False
            End If

        End If
        Return bl
    End Function

    ''' <summary>
    ''' Call this before CompressionFile, because the same list is added to the archive and then
    ''' deleted.
    ''' </summary>
    Public Sub SetFileTarget(ByVal ParamArray xFileName As String())
        FileTarget = xFileName
    End Sub
End Module
