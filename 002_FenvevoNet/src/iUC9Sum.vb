Imports Material.DB

Public Class iUC9Sum
    ''' <summary>
    ''' Event btnAddClick
    ''' </summary>
    Public Shadows Event btnAddClick(sender As Object, e As EventArgs)

    Public Sub New()
        InitializeComponent()
        AddHandler txtTotalInc.TextChanged, AddressOf ChagChkboxWith
        AddHandler txtTotalSpo.TextChanged, AddressOf ChagChkboxWith
    End Sub

    ''' <summary>
    ''' Handles btnAdd.MouseUp
    ''' </summary>
    Private Sub btnAdd_MouseUp(sender As Object, e As MouseEventArgs) Handles btnAdd.MouseUp
        ' Raised on MouseUp, so pressing the button from the keyboard does not raise it.
        RaiseEvent btnAddClick(sender, e)
    End Sub
    Public T1 As Double, T2 As Double, C1F As Boolean, C2F As Boolean
    ''' <summary>
    ''' Set Value checkbox and Text Field
    ''' </summary>
    ''' <remarks>
    ''' Chk Scheme Flag
    '''     if [c1f=false] automatic set Second Flag CheckBox
    '''     if [c1f=true] automatic set First Flag CheckBox
    ''' </remarks>
    Public Function SetFlag() As Boolean
        If C1F = True Then
            ChkBoxInc1.CheckState = CheckState.Checked
            ChkBoxInc2.CheckState = CheckState.Unchecked
        Else
            ChkBoxInc2.CheckState = CheckState.Checked
            ChkBoxInc1.CheckState = CheckState.Unchecked
        End If

        If C2F = True Then
            ChkBoxSpo1.CheckState = CheckState.Checked
            ChkBoxSpo2.CheckState = CheckState.Unchecked
        Else
            ChkBoxSpo2.CheckState = CheckState.Checked
            ChkBoxSpo1.CheckState = CheckState.Unchecked
        End If
        ' Runs after the flags so that an empty total clears both boxes whatever C1F and C2F say.
        If Me.txtTotalInc.Text = "" Then
            Me.ChkBoxInc1.CheckState = CheckState.Unchecked
            Me.ChkBoxInc2.CheckState = CheckState.Unchecked
        End If
        If Me.txtTotalSpo.Text = "" Then
            Me.ChkBoxSpo1.CheckState = CheckState.Unchecked
            Me.ChkBoxSpo2.CheckState = CheckState.Unchecked
        End If
    End Function

    ''' <summary>
    ''' IF TextBox Has Value in then Automatic set CheckBox
    ''' </summary>
    ''' <remarks>
    ''' Check tag in object sender Tag in [code unicode Letter - English]
    ''' IF [Inc] is TextBox Income
    '''     Flag Group Checkbox same Scheme Flag C1F
    ''' Else is TextBox Spo
    '''     Flag Group Checkbox same Scheme Flag C2F
    ''' [unicode]
    ''' Inc = i+n+c
    ''' Spo = s+p+o
    ''' </remarks>
    Private Function ChagChkboxWith(sender As Object, e As EventArgs) As Boolean
        ' Tag is set in the designer; any sender whose tag is not "Inc" is treated as the spouse
        ' box.
        If sender.tag = "Inc" Then
            If Me.txtTotalInc.TextLength > 0 Then
                If C1F = True Then
                    ChkBoxInc1.CheckState = CheckState.Checked
                    ChkBoxInc2.CheckState = CheckState.Unchecked
                Else
                    ChkBoxInc2.CheckState = CheckState.Checked
                    ChkBoxInc1.CheckState = CheckState.Unchecked
                End If
            End If
            If Me.txtTotalInc.Text = "" Then
                Me.ChkBoxInc1.CheckState = CheckState.Unchecked
                Me.ChkBoxInc2.CheckState = CheckState.Unchecked
            End If
        Else
            If Me.txtTotalSpo.TextLength > 0 Then
                If C2F = True Then
                    ChkBoxSpo1.CheckState = CheckState.Checked
                    ChkBoxSpo2.CheckState = CheckState.Unchecked
                Else
                    ChkBoxSpo2.CheckState = CheckState.Checked
                    ChkBoxSpo1.CheckState = CheckState.Unchecked
                End If
            End If
            If Me.txtTotalSpo.Text = "" Then
                Me.ChkBoxSpo1.CheckState = CheckState.Unchecked
                Me.ChkBoxSpo2.CheckState = CheckState.Unchecked
            End If
        End If
    End Function
    ''' <remarks>
    '''  Check Flag Of Checkbox 
    ''' </remarks>
    Public Function InsertIncome2DB() As Boolean
        Dim SQLiteDB As New SQLiteDatabase(Flag.DBPath)
        Dim SQLType As String
        Dim TabName As String
        Dim DBData As New Dictionary(Of String, String)

        ' The text only decides whether to save; the stored figure is T1, which the caller must
        ' set first.
        If Me.txtTotalInc.TextLength > 0 Then DBData.Add(Me.txtTotalInc.DBFieldName, T1.ToString)
        ' A hidden spouse column is never saved.
        If Me.txtTotalSpo.TextLength > 0 And Me.txtTotalSpo.Visible = True Then DBData.Add(Me.txtTotalSpo.DBFieldName, T2.ToString)

        ' Both boxes of a group share one DBFieldName, so at most one per group may be checked or
        ' Add throws on the duplicate key. SetFlag and ChagChkboxWith keep it that way. TagStr
        ' stores "0" for extra payment and "1" for overpaid.
        For Each ChkBox As Material.Design.iChkBox In Me.Controls.OfType(Of Material.Design.iChkBox)()
            If ChkBox.Checked = True And ChkBox.Visible = True Then
                DBData.Add(ChkBox.DBFieldName, ChkBox.TagStr)
            End If
        Next

        If DBData.Count > 0 Then
            TabName = "PND409_MAS"
            ' Deletes every row in PND409_MAS, so after a save the table holds only this one row.
            ' It runs only when there is something to save; with nothing filled in, the old row
            ' stays.
            SQLType = "Delete From PND409_MAS"

            DBData.Add("f409_No", "T900")
            SQLiteDB.ExecuteNonQuery(SQLType)
            SQLiteDB.Insert(TabName, DBData)
        End If
        ' Returns True even when nothing was written.
        Return True
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.InsertIncome2DB()
    End Sub
    ''' <summary>
    ''' [get/set] GET DisableSpoSite / SET DisableSpoSite
    ''' </summary>
    Public Property DisableSpoSite As Boolean
        Set(value As Boolean)
            Me.txtTotalSpo.Visible = value
            Me.ChkBoxSpo1.Visible = value
            Me.ChkBoxSpo2.Visible = value
        End Set
        Get
            Return Me.txtTotalSpo.Visible
        End Get
    End Property


    Private Sub iUC9Sum_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Hide As Boolean = False
        Select Case Flag.SpoIncomeType
            Case 1, 3
                Hide = True
            Case Else
        End Select
        ' The value goes straight to Visible, so types 1 and 3 show the spouse column.
        Me.DisableSpoSite = Hide
    End Sub

    ''' <summary>
    ''' Clear Data In iContril Tab Page Working
    ''' $clear
    ''' </summary>
    Private Sub IButton1_Click(sender As Object, e As EventArgs) Handles IButton1.Click
        FrmMain.NaviRemoveCur_MenuClick(sender, "")
    End Sub
End Class
