' A user control that saves its currency boxes as one IncomeTotal row for CodeID and shows or
' hides the txtTotalSpo pair by Flag.SpoIncomeType. Load sets that visibility, so boxes it hides
' are left out of a later Insert2DB.
Imports Material.DB
Imports Material.Design

Public Class iControlSum
    Public CodeID As String
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Size = Panel_Total.Size

    End Sub
    Public Event btnAddClick(sender As Object, e As EventArgs)

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

    End Sub

    Private Sub btnAdd_MouseUp(sender As Object, e As MouseEventArgs) Handles btnAdd.MouseUp
        ' btnAddClick is raised on MouseUp; the Click handler does nothing.
        RaiseEvent btnAddClick(sender, e)
    End Sub

    Public Function Insert2DB() As Boolean
        Dim tName As String = "IncomeTotal"
        Dim query As String = "Select * from IncomeTotal where CodeInc = '" & CodeID & "'"
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim val As New Dictionary(Of String, String)
        ' Each visible, non-empty box adds one field named by its DBFieldName, so two boxes
        ' sharing a name make Add throw.
        For Each btn As iTextCurrency In Panel_Total.Controls.OfType(Of iTextCurrency)()
            If btn.Text <> "" And btn.Visible Then
                val.Add(btn.DBFieldName, CStr(btn.ValueDbl()))
            End If
        Next

        ' Deleting first leaves one row per CodeInc.
        db.Delete("IncomeTotal", "CodeInc = '" & Replace(CodeID, "'", "''") & "'")
        val.Add("CodeInc", CodeID)
        db.Insert(tName, val)
        Return True

    End Function

    Public Property DisableSpoSite() As Boolean
        Get
            Return txtTotalSpo.Visible
        End Get
        Set(b As Boolean)
            txtTotalSpo.Visible = b
            txtTotalSpoWth.Visible = b
        End Set
    End Property

    Public Sub Clear()
        txtTotalInc.Clear()
        txtTotalIncWth.Clear()
        txtTotalSpo.Clear()
        txtTotalSpoWth.Clear()
    End Sub

    Private Sub iControlSum_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim b As Boolean = False
        Select Case Flag.SpoIncomeType
            ' Types 1, 3 and 7 show both boxes; any other value hides them.
            Case 1, 3, 7
                b = True
        End Select

        Me.DisableSpoSite = b
    End Sub
End Class
