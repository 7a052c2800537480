Imports Mono.Data.Sqlite

Namespace DB
    ''' <summary>
    ''' Small access class over one SQLite file. The constructor only keeps the path; every call
    ''' opens its own connection, so several instances may work on one file from several threads.
    ''' </summary>
    Public Class SQLiteDatabase
        ''' <summary>
        ''' Holds a connection string rather than an open connection. It is set by the
        ''' SQLiteDatabase method and read by Open on every call, so instances share no connection.
        ''' </summary>
        Private dbConnection As String

        Public Sub New(ByVal inputFile As String)
            ' The constructor hands the path to the public SQLiteDatabase method, so the same
            ' normalising applies when an instance is pointed at another file later.
            SQLiteDatabase(inputFile)
        End Sub

        ''' <summary>Points this object at another database file.</summary>
        Public Sub SQLiteDatabase(ByVal inputFile As String)
            ' Both slash kinds become the platform's separator; for example, a path written with
            ' backslashes opens unchanged on Windows and with forward slashes elsewhere.
            Dim path As String = inputFile.Replace("\"c, IO.Path.DirectorySeparatorChar).Replace("/"c, IO.Path.DirectorySeparatorChar)
            dbConnection = "Data Source=" & path & ";Version=3;"
        End Sub

        Private Function Open() As SqliteConnection
            Dim cnn As New SqliteConnection(dbConnection)
            cnn.Open()
            ' SQLite waits up to 10000 ms for a lock held by another connection before reporting
            ' busy. This matters because each call here opens a connection of its own.
            Using cmd As New SqliteCommand("PRAGMA busy_timeout = 10000;", cnn)
                cmd.ExecuteNonQuery()
            End Using
            ' The caller owns the open connection and must dispose it; every method below wraps it
            ' in a Using block.
            Return cnn
        End Function

        Public Function GetDataTable(ByVal sql As String) As DataTable
            Dim dt As New DataTable()
            Using cnn As SqliteConnection = Open(), cmd As New SqliteCommand(sql, cnn)
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    ' Load reads every row before the Using blocks close the reader and the
                    ' connection, so the returned table no longer depends on the database.
                    dt.Load(reader)
                End Using
            End Using
            Return dt
        End Function

        Public Function ExecuteNonQuery(ByVal sql As String, ByVal ParamArray args() As Object) As Integer
            Using cnn As SqliteConnection = Open(), cmd As New SqliteCommand(sql, cnn)
                ' Arguments bind by position as @p0, @p1 and so on, so the SQL must use those
                ' names. The result is the count of rows affected.
                For i As Integer = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("@p" & i, args(i)) : Next
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function Insert(ByVal tableName As String, ByVal data As Dictionary(Of String, String)) As Boolean
            Dim columns As New List(Of String)
            Dim values As New List(Of String)
            Try
                Using cnn As SqliteConnection = Open(), cmd As New SqliteCommand(cnn)
                    For Each val As KeyValuePair(Of String, String) In data
                        ' Column names are double-quoted and each value goes in as a parameter,
                        ' numbered in dictionary order so columns and values line up. The table
                        ' name is inserted as given.
                        columns.Add("""" & val.Key & """")
                        values.Add("@p" & values.Count)
                        cmd.Parameters.AddWithValue(values(values.Count - 1), val.Value)
                    Next
                    cmd.CommandText = String.Format("insert into {0}({1}) values({2});", tableName, String.Join(",", columns), String.Join(",", values))
                    cmd.ExecuteNonQuery()
                End Using
                ' Any failure is printed to Debug and turned into False, so callers of Insert,
                ' Delete and ClearTable see no exception.
                Return True
            Catch ex As Exception
                Debug.Print("Insert " & tableName & ": " & ex.Message)
                Return False
            End Try
        End Function

        Public Function Delete(ByVal tableName As String, ByVal where As String) As Boolean
            Try
                ' The where text is spliced into the statement as given and runs through
                ' ExecuteNonQuery with no arguments.
                ExecuteNonQuery(String.Format("delete from {0} where {1};", tableName, where))
                Return True
            Catch ex As Exception
                Debug.Print("Delete " & tableName & ": " & ex.Message)
                Return False
            End Try
        End Function

        Public Function ClearTable(ByVal table As String) As Boolean
            Try
                ' With no where clause, every row of the table is removed.
                ExecuteNonQuery(String.Format("delete from {0};", table))
                Return True
            Catch ex As Exception
                Debug.Print("ClearTable " & table & ": " & ex.Message)
                Return False
            End Try
        End Function
    End Class
End Namespace
