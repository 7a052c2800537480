Imports System.Reflection
Imports Fenvevo.Net

' The program keeps its state in modules (Flag, Msg): tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the program's own state on a fresh copy of the shipped database, and answers its message boxes.</summary>
Module ProgramFixture
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>The program's own pages, the default form instances its code reaches them by.</summary>
    Public ReadOnly Property Pages As Fenvevo.Net.My.MyProject.MyForms
        Get
            Return Fenvevo.Net.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Puts a fresh copy of the built Config/Setting.db and the 7za.exe link in the program's folder,
    ''' points Flag at them and loads the messages and income codes, as FrmMain_Load does.
    ''' </summary>
    Public Function UseFreshDatabase() As String
        CloseProgram()
        Dim built As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..",
                                                                  "002_FenvevoNet", "src", "bin", "Debug", "net48"))
        Dim folder As String = Fenvevo.Net.My.MyProject.Application.Info.DirectoryPath
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Config"))
        IO.File.Copy(IO.Path.Combine(built, "Config", "Setting.db"), IO.Path.Combine(folder, "Config", "Setting.db"), True)
        If Not IO.File.Exists(IO.Path.Combine(folder, "7za.exe")) Then
            Process.Start("ln", "-sf """ & IO.Path.Combine(built, "7za.exe") & """ """ & IO.Path.Combine(folder, "7za.exe") & """").WaitForExit()
        End If
        Flag.AppPath = folder
        Flag.DBPath = folder & "\Config\Setting.db"
        Assert.True(Msg.LoadMessage())
        IncomeInfo.LoadIncomeInfo()
        Flag.I65Dic = New Dictionary(Of String, IncomeClass.x65)
        Messages.Clear()
        Return folder
    End Function

    ''' <summary>Disposes every page of an earlier start, so that none of them writes to the next test's database.</summary>
    Private Sub CloseProgram()
        For Each field In GetType(Fenvevo.Net.My.MyProject.MyForms).GetFields()
            Dim page = CType(field.GetValue(Pages), Form)
            If page IsNot Nothing Then page.Dispose()
            field.SetValue(Pages, Nothing)
        Next
        Flag.NaviMenu = Nothing
        Flag.Edit = False
    End Sub

    ''' <summary>Starts the program as its users do, on a fresh database: FrmMain is shown and opens the start page as its MDI child.</summary>
    Public Function StartMain() As FrmMain
        UseFreshDatabase()
        Pages.FrmMain.Show()
        Settle()
        Return Pages.FrmMain
    End Function

    ''' <summary>Lets queued window messages (activation) and the pages' clearing threads run.</summary>
    Public Sub Settle()
        For i = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(25)
        Next
    End Sub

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
