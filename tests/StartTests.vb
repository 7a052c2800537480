Imports System.Text.RegularExpressions
Imports Fenvevo.Net

''' <summary>The start: FrmMain_Load reads the messages and the income codes of the built database and shows the start page.</summary>
Public Class StartTests
    <Fact>
    Public Sub StartLoadsMessagesAndIncomeCodes()
        ' The start page must be the active MDI child of FrmMain once the window messages have
        ' settled.
        Assert.IsType(Of FrmStart)(StartMain().ActiveMdiChild)
        ' A non-empty text for E0315 shows that the message table was loaded from the fresh
        ' database.
        Assert.NotEqual("", Msg.MsgCode("E0315"))
        Assert.NotEmpty(IncomeInfo.GetIncomeDate("5", ""))
    End Sub

    <Fact>
    Public Sub EveryMessageCodeTheSourcesPassOnHasItsRow()
        UseFreshDatabase()
        Dim src As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "002_FenvevoNet", "src"))
        Dim uses As New Regex("(?:Msg\.Show|MsgCode)\(""([EWI]\d{3,})""|(?:CodeID|ECodeMax|ECodeMin|ErrorCode) = ""([EWI]\d{3,})""")
        Dim codes = IO.Directory.GetFiles(src, "*.vb").SelectMany(Function(f) uses.Matches(IO.File.ReadAllText(f)).Cast(Of Match)()).
            Select(Function(m) If(m.Groups(1).Success, m.Groups(1).Value, m.Groups(2).Value)).Distinct().ToList()
        ' A floor on the count keeps the test from passing with an empty list, for example if the
        ' source folder or the pattern found nothing, since Except would then trivially be empty.
        Assert.True(codes.Count > 200)
        Dim known = Rows("select code from message").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        Assert.Empty(codes.Except(known))
    End Sub
End Class
