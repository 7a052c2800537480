''' <summary>
''' Runs the 7-Zip command-line program (7za) to pack the added files into an archive or to
''' extract one.
''' </summary>
Public Class i7z
    Private ReadOnly exePath As String
    Private ReadOnly files As New List(Of String)
    Public CompressType As String = "Zip"
    Public ExitValue As Integer = -1

    Public Sub New(ByVal exePath As String)
        Me.exePath = LocalPath(exePath)
    End Sub

    Private Shared Function LocalPath(ByVal path As String) As String
        Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

    Public Sub add(ByVal file As String)
        files.Add(LocalPath(file))
    End Sub

    Private Function Run(ByVal args As String) As Integer
        Dim info As New ProcessStartInfo(exePath, args) With {.UseShellExecute = False, .CreateNoWindow = True,
            .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p As Process = Process.Start(info)
            p.StandardOutput.ReadToEnd()
            p.StandardError.ReadToEnd()
            p.WaitForExit()
            ExitValue = p.ExitCode
        End Using
        Return ExitValue
    End Function

    ''' <summary>Packs the added files, without their folders, into folder\archiveName.</summary>
    Public Function compressByPass(ByVal archiveName As String, ByVal folder As String) As Integer
        Dim archive As String = IO.Path.Combine(LocalPath(folder), archiveName)
        Dim names As String = String.Join(" ", files.Select(Function(f) """" & f & """"))
        Return Run(String.Format("a -t{0} -y ""{1}"" {2}", CompressType.ToLower(), archive, names))
    End Function

    ''' <summary>Extracts the archive into folder, overwriting what is there.</summary>
    Public Function extractByPass(ByVal archive As String, ByVal folder As String) As Integer
        Return Run(String.Format("x -y ""-o{0}"" ""{1}""", LocalPath(folder), LocalPath(archive)))
    End Function
End Class
