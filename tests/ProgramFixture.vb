Imports System.Reflection
Imports Fenvevo.Net

' The program keeps its state in modules (Flag, Msg): tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the program's own state on a fresh copy of the shipped database, and answers its message boxes.</summary>
Module ProgramFixture
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Points Flag at a fresh copy of Config/Setting.db and loads the messages and income codes, as FrmMain_Load does.</summary>
    Public Function UseFreshDatabase() As String
        Dim built As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..",
                                                                  "002_FenvevoNet", "src", "bin", "Debug", "net48", "Config", "Setting.db"))
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "fenvevo-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Config"))
        IO.File.Copy(built, IO.Path.Combine(folder, "Config", "Setting.db"))
        Flag.AppPath = folder
        Flag.DBPath = folder & "\Config\Setting.db"
        Assert.True(Msg.LoadMessage())
        IncomeInfo.LoadIncomeInfo()
        Flag.I65Dic = New Dictionary(Of String, IncomeClass.x65)
        Messages.Clear()
        Return folder
    End Function

    ''' <summary>The rows a query gives on the program's database.</summary>
    Public Function Rows(ByVal sql As String) As DataTable
        Return New Material.DB.SQLiteDatabase(Flag.DBPath).GetDataTable(sql)
    End Function

    ''' <summary>Runs action; every message box it shows is recorded in Messages and closed with answer.</summary>
    Public Sub Answering(ByVal answer As DialogResult, ByVal action As Action)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                                       box.DialogResult = answer
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
    End Sub

    ''' <summary>Calls a private member of the program's own classes.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Dim t As Type = target.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing AndAlso t IsNot Nothing
            m = t.GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly).FirstOrDefault(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
            t = t.BaseType
        End While
        Return m.Invoke(target, args)
    End Function
End Module
