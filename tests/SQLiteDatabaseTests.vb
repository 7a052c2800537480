Imports Material.DB

Public Class SQLiteDatabaseTests
    Private lastPath As String

    Private Function NewDb() As SQLiteDatabase
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "sqlite-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(path)
        ' The object is first built on "Config.ini" and then given the real file through its
        ' SQLiteDatabase method, so every statement in the tests runs on the fresh Setting.db
        ' under the new folder.
        Dim db As New SQLiteDatabase("Config.ini")
        ' The path is turned into backslash form and the file name is appended: a temp folder
        ' "/tmp/sqlite-ab12" becomes "\tmp\sqlite-ab12\Setting.db". lastPath keeps that string so
        ' the worker threads in ThreeThreadsWriteAtOnce can open their own connections on the same
        ' file.
        lastPath = path.Replace("/", "\") & "\Setting.db"
        db.SQLiteDatabase(lastPath)
        ' pin is a TEXT column so that the leading zero of "0991234567890" comes back unchanged
        ' and the value is not read as a number.
        db.ExecuteNonQuery("create table person(pin TEXT, amount REAL)")
        Return db
    End Function

    <Fact>
    Public Sub InsertSelectDeleteKeepsTextAsText()
        Dim db = NewDb()
        Assert.True(db.Insert("person", New Dictionary(Of String, String) From {{"pin", "0991234567890"}, {"amount", "1500.5"}}))
        ' The single quote checks that Insert quotes its values. Only pin is given here, so amount
        ' stays null for this row.
        Assert.True(db.Insert("person", New Dictionary(Of String, String) From {{"pin", "x'y"}}))
        ' Ordering by pin makes the row order fixed: '0' sorts before 'x', so the numeric PIN is
        ' row 0 and "x'y" is row 1.
        Dim dt = db.GetDataTable("select pin, amount from person order by pin")
        Assert.Equal("0991234567890", dt.Rows(0)("pin"))
        Assert.Equal(1500.5, CDbl(dt.Rows(0)("amount")))
        Assert.Equal("x'y", dt.Rows(1)("pin"))
        ' Delete takes a raw where clause. Afterwards only the "x'y" row is left, and ClearTable
        ' then removes it.
        Assert.True(db.Delete("person", "pin = '0991234567890'"))
        Assert.Equal(1, db.GetDataTable("select * from person").Rows.Count)
        Assert.True(db.ClearTable("person"))
        Assert.Equal(0, db.GetDataTable("select * from person").Rows.Count)
    End Sub

    <Fact>
    Public Sub FailuresAreReportedNotThrown()
        Dim db = NewDb()
        ' Insert and Delete report a missing table by returning False, but GetDataTable throws.
        Assert.False(db.Insert("missing", New Dictionary(Of String, String) From {{"a", "1"}}))
        Assert.False(db.Delete("missing", "1=1"))
        Assert.ThrowsAny(Of Exception)(Function() db.GetDataTable("select * from missing"))
    End Sub

    <Fact>
    Public Sub ThreeThreadsWriteAtOnce()
        Dim db = NewDb()
        ' Fifty rows are added first, so the first ClearTable calls have rows to delete while the
        ' inserts are still running.
        For i = 1 To 50
            db.Insert("person", New Dictionary(Of String, String) From {{"pin", i.ToString()}})
        Next
        Dim results As New Concurrent.ConcurrentBag(Of Boolean)
        Dim workers = Enumerable.Range(0, 3).Select(Function(n) New Threading.Thread(Sub()
                                                                                    For k = 1 To 20
                                                                                        ' Each iteration opens its own SQLiteDatabase on the
                                                                                        ' shared file, so the three threads compete for
                                                                                        ' write access to one database rather than sharing
                                                                                        ' one object.
                                                                                        Dim own As New SQLiteDatabase(lastPath)
                                                                                        results.Add(own.Insert("person", New Dictionary(Of String, String) From {{"pin", k.ToString()}}))
                                                                                        results.Add(own.ClearTable("person"))
                                                                                    Next
                                                                                End Sub)).ToList()
        workers.ForEach(Sub(t) t.Start())
        workers.ForEach(Sub(t) t.Join())
        ' 3 threads × 20 iterations × 2 results (Insert and ClearTable) gives 120. Each result
        ' must be True, so no write may fail under contention.
        Assert.Equal(120, results.Count)
        Assert.All(results, Sub(r) Assert.True(r))
    End Sub
End Class
