' A user control that edits one IncomeTrueA record, keyed by CodeID, through two panels of
' currency boxes (PanelInc and PanelSpo), each with its own total box. The constructor hooks every
' box so that typing refreshes its panel's total. LoadData fills the boxes from the matching row,
' Insert2DB replaces that row with the current entries, and RemoveInDB deletes it. CodeID must be
' set before any of these calls. SpoSite shows or hides the second panel and its total, and a
' hidden panel is left out of the save.
Imports Material.DB
Imports System.Math
Imports Newtonsoft.Json

Public Class iControlCharges
    Public CodeID As String
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The loop casts each child of each panel to iTextCurrency, so every panel child is
        ' expected to be one.
        For Each ctrl As Panel In Me.Controls.OfType(Of Panel)()
            For Each item As Material.Design.iTextCurrency In ctrl.Controls
                Select Case ctrl.Name
                    Case PanelInc.Name
                        AddHandler item.TextChanged, AddressOf SumInc
                    Case Else
                        ' SumSpo takes no parameters, and Visual Basic's relaxed delegate binding
                        ' still lets it handle TextChanged.
                        AddHandler item.TextChanged, AddressOf SumSpo
                End Select
            Next
        Next
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Shared Function SqlQuote(value As String) As String
        ' Nothing becomes an empty string, and each single quote is doubled so the value stays
        ' inside a SQL literal (O'Neil becomes O''Neil).
        Return If(value, "").Replace("'", "''")
    End Function

    Private Sub SumTotal(xPanel As Panel, txtTotal As Material.Design.iTextCurrency)
        Dim _value As Double
        Dim _str As String = ""
        For Each item As Material.Design.iTextCurrency In xPanel.Controls
            _value += item.ValueDbl
            _str += item.Text
        Next
        ' The joined text only tells whether every box is blank, in which case the total is
        ' cleared instead of showing zero; boxes "1,000" and "" give the formatted value of 1000.
        If _str = "" Then
            txtTotal.Clear()
        Else
            txtTotal.Text = CurFormat(_value)
        End If

    End Sub
    Private Sub SumInc(sender As Object, e As EventArgs)

        SumTotal(PanelInc, txtTotInc)

    End Sub
    Private Sub SumSpo()

        SumTotal(PanelSpo, txtTotSpo)
    End Sub

    Public Function LoadData() As Boolean
        Dim tbl As String = "IncomeTrueA"
        Dim query As String = "Select * from IncomeTrueA where CodeInc = '" & SqlQuote(CodeID) & "'"
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim dt = db.GetDataTable(query)
        If dt.Rows.Count > 0 Then
            For Each ctl As Material.Design.iTextCurrency In PanelInc.Controls.OfType(Of Material.Design.iTextCurrency)()
                ' Only visible boxes that have a DBFieldName are filled, and only from the first
                ' returned row.
                If ctl.DBFieldName IsNot Nothing And ctl.Visible = True Then
                    ctl.Text = CurFormat(dt.Rows(0).Item(ctl.DBFieldName).ToString)
                End If
            Next
            For Each ctl As Material.Design.iTextCurrency In PanelSpo.Controls.OfType(Of Material.Design.iTextCurrency)()
                If ctl.DBFieldName IsNot Nothing And ctl.Visible = True Then
                    ctl.Text = CurFormat(dt.Rows(0).Item(ctl.DBFieldName).ToString)
                End If
            Next

        End If
        ' With no matching row this returns False and leaves the boxes untouched.
        Return dt.Rows.Count > 0
    End Function
    Public Function RemoveInDB() As Boolean
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Return db.Delete("IncomeTrueA", "CodeInc = '" & SqlQuote(CodeID) & "'")
    End Function
    Public Function Insert2DB() As Boolean
        Dim tbl As String = "IncomeTrueA"
        Dim query As String = "Select * from IncomeTrueA where CodeInc = '" & SqlQuote(CodeID) & "'"

        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim data As New Dictionary(Of String, String)
        ' A panel is saved only when its total box has text; blank boxes are skipped, so their
        ' columns get no value in the new row.
        If txtTotInc.TextLength > 0 Then
            data.Add(txtTotInc.DBFieldName, txtTotInc.ValueDbl)
            For Each ctl As Material.Design.iTextCurrency In PanelInc.Controls.OfType(Of Material.Design.iTextCurrency)()
                ' Dictionary.Add throws ArgumentException if two boxes, or a box and the total,
                ' share a DBFieldName.
                If ctl.Text <> "" Then data.Add(ctl.DBFieldName, ctl.ValueDbl)
            Next
        End If
        If txtTotSpo.TextLength > 0 And PanelSpo.Visible = True Then
            data.Add(txtTotSpo.DBFieldName, txtTotSpo.ValueDbl)
            For Each ctl As Material.Design.iTextCurrency In PanelSpo.Controls.OfType(Of Material.Design.iTextCurrency)()
                If ctl.Text <> "" Then data.Add(ctl.DBFieldName, ctl.ValueDbl)
            Next
        End If
        Dim dt = db.GetDataTable(query)
        If dt.Rows.Count > 0 Then
            ' The existing row is deleted before the insert, so the pair acts as a replace for
            ' this CodeInc.
            Dim sqlRemove = db.ExecuteNonQuery("delete from IncomeTrueA where CodeInc = '" & SqlQuote(CodeID) & "'")
        End If
        data.Add("CodeInc", CodeID)
        If data.Count > 0 Then
            Return db.Insert(tbl, data)
        End If
        Return True
    End Function


    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        Insert2DB()
    End Sub

    Public Property SpoSite() As Boolean
        Get
            Return PanelSpo.Visible
        End Get
        Set(ByVal value As Boolean)
            PanelSpo.Visible = value
            txtTotSpo.Visible = value
        End Set
    End Property

    Public Property DescLabe As String
        Get
            Return lbDesc.Text
        End Get
        Set(value As String)
            lbDesc.Text = value
        End Set
    End Property

    Public Property SetNumberLable() As String
        Get
            Return lbDesc.Text
        End Get
        Set(ByVal value As String)
            ' The current label text is used as the format string, so "Person {0}" set to "2"
            ' becomes "Person 2"; after that the placeholder is gone, and later sets leave the
            ' text unchanged.
            lbDesc.Text = String.Format(lbDesc.Text, value)
        End Set
    End Property
    Public Sub Clear()
        For Each item As Material.Design.iText In PanelInc.Controls.OfType(Of Material.Design.iText)()
            item.Clear()
        Next
        For Each item As Material.Design.iText In PanelSpo.Controls.OfType(Of Material.Design.iText)()

            item.Clear()
        Next
        ' The total boxes are cleared separately from the two panel loops.
        txtTotInc.Clear()
        txtTotSpo.Clear()
    End Sub


End Class
