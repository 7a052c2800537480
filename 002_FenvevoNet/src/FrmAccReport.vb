' Collects an account report: currency inputs in the first panel recompute a net total as they
' change, each is checked for size when it loses focus, and accepting runs validation and then a
' SQLite save. Saving replaces the whole accreport table with one row built from the iText
' controls of three panels. Loading writes saved rows back into the iText controls of panels
' inside Panel1. Complete records whether the last save or accept succeeded, and the name, PIN and
' pay-all amount are refreshed from other tables each time the form is activated.
Imports Material
Imports Material.Design

Public Class FrmAccReport
    Public Status As Boolean
    Public Complete As Boolean
    ''' <summary>
    ''' Set after the first edit-mode load so that later Load events do not overwrite what the user
    ''' has typed.
    ''' </summary>
    Dim NotFirstLoad As Boolean
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Handlers are attached after InitializeComponent because the controls do not exist before
        ' it; only currency boxes tagged "input" drive the total and the overflow check.
        For Each f As iTextCurrency In PanelSub1.Controls.OfType(Of iTextCurrency).Where(Function(k) k.TagID = "input")
            AddHandler f.TextChanged, AddressOf Sum
            AddHandler f.Leave, AddressOf ChkIncomeOverFlow
        Next
    End Sub
    ''' <summary>
    ''' The input texts are joined only to see whether every box is blank; if so the total is
    ''' cleared instead of showing zero.
    ''' </summary>
    Function Sum() As Boolean
        Dim txtBoxs As IEnumerable(Of iTextCurrency) = PanelSub1.Controls.OfType(Of iTextCurrency).Where(Function(k) k.TagID = "input")
        Dim s As String = ""

        For Each f As TextBox In txtBoxs
            s += f.Text
        Next
        If s.Length = 0 Then
            txtSum.Clear()
            Exit Function
        End If
        ' Example: income 500 plus pay-all 100 minus expenses 200 minus profit 50 gives 350.
        Dim total = (txtIncome.ValueDec() + txtIncomePayAll.ValueDec()) - txtPayExp.ValueDec() - txtProfit.ValueDec()

        txtSum.Text = total
        txtSum.SetFormat()
        If total < 0 Then
            ' A negative total is shown in parentheses without its sign, so -250 becomes "(250)";
            ' this uses the raw number, not txtSum's formatted text.
            lbSum.Text = "(" & (total.ToString.Replace("-", "")) & ")"
        Else
            lbSum.Text = txtSum.Text
        End If

        ' At zero or below, cash is disabled and cleared, so the cash-versus-total checks in
        ' ValidateValue only apply to a positive total.
        If total <= 0 Then
            txtCash.Enabled = False
            txtCash.Clear()
        Else
            txtCash.Enabled = True
        End If
    End Function

    ''' <summary>
    ''' Stops at the first problem, shows its message code, focuses that control and returns False.
    ''' The order is: empty currency boxes in tab order, then cash against total, then bank fields,
    ''' then signature.
    ''' </summary>
    Function ValidateValue() As Boolean
        Dim err As Boolean
        Dim needBank As Boolean
        Dim bankBoxes As IOrderedEnumerable(Of iText) = PanelSub2.Controls.OfType(Of iText)().OrderBy(Function(k) k.TabIndex)

        ' Every currency box in PanelSub1 must be filled here, not only those tagged "input".
        For Each f As iTextCurrency In PanelSub1.Controls.OfType(Of iTextCurrency).OrderBy(Function(k) k.TabIndex)
            If f.Text.Trim.Length = 0 Then
                err = True
                Msg.Show(f.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                f.Focus()
                Exit For
            End If
        Next

        If Not err Then
            If txtSum.ValueDec() > 0 Then
                ' Example: total 1000 with cash 1200 is rejected; cash 600 sets needBank, and cash
                ' 1000 needs no bank fields.
                If txtCash.ValueDec > txtSum.ValueDec Then
                    Msg.Show("E1064", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    err = True
                    txtCash.Focus()
                ElseIf txtCash.ValueDec <> txtSum.ValueDec Then
                    needBank = True
                End If

            End If

            Dim s As String = ""
            For Each f As iText In bankBoxes
                s += f.Text.Trim
            Next

            ' Bank fields are all-or-nothing: once any has text, or cash differs from the total,
            ' each one must be filled.
            If s.Length > 0 Or needBank Then
                For Each f As iText In bankBoxes
                    If f.Text.Trim.Length = 0 Then
                        Msg.Show(f.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        f.Focus()
                        err = True
                        Exit For
                    End If
                Next
            End If

            ' The signature is checked only when nothing earlier has failed, so one message
            ' appears at a time.
            If txtSignature.Text.Trim.Length = 0 And Not err Then
                Msg.Show(txtSignature.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                err = True
                txtSignature.Focus()
            End If
        End If

        Return Not err
    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ValidateValue()
    End Sub

    Private Sub ChkIncomeOverFlow(sender As Object, e As EventArgs)
        ' Sender is used late-bound. From one to three billion inclusive only warns and keeps the
        ' value; above that, the value is rejected, cleared and refocused.
        If sender.ValueDbl >= 1000000000 And sender.ValueDbl <= 3000000000 Then
            Msg.Show("W0037", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
        ElseIf sender.ValueDbl > 3000000000 Then '3,000,000,000
            Msg.Show("E0548", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.clear()
            sender.focus()
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        InsertData()
    End Sub

    Function InsertData() As Boolean
        Dim db As New DB.SQLiteDatabase(Flag.DBPath)
        Dim dic As New Dictionary(Of String, String)

        ' A duplicate DBFieldName makes dic.Add throw, which lands in the Catch below and leaves
        ' Complete False.
        Try
            'insert PanelSub1  
            For Each txt In PanelSub1.Controls.OfType(Of iText)()
                If txt.DBFieldName.Length > 0 Then

                    ' Boxes tagged "dex" are stored as numbers through Cur2Dbl; all others are
                    ' stored as their text.
                    If txt.Tag = "dex" Then
                        dic.Add(txt.DBFieldName, Conversion.Cur2Dbl(txt.Text))
                    Else
                        dic.Add(txt.DBFieldName, txt.Text)
                    End If
                End If
            Next

            'insert PanelSub2

            For Each txt In PanelSub2.Controls.OfType(Of iText)()
                If txt.DBFieldName.Length > 0 Then

                    If txt.Tag = "dex" Then
                        dic.Add(txt.DBFieldName, Conversion.Cur2Dbl(txt.Text))
                    Else
                        dic.Add(txt.DBFieldName, txt.Text)
                    End If
                End If
            Next

            'insert PanelSub3
            For Each txt In PanelSub3.Controls.OfType(Of iText)()
                If txt.DBFieldName.Length > 0 Then

                    If txt.Tag = "dex" Then
                        dic.Add(txt.DBFieldName, Conversion.Cur2Dbl(txt.Text))
                    Else
                        dic.Add(txt.DBFieldName, txt.Text)
                    End If
                End If
            Next

            ' Deleting first keeps the table at a single saved report.
            db.ExecuteNonQuery("delete from accreport")
            db.Insert("AccReport", dic)

            Complete = True
            Return True

        Catch ex As Exception
            Complete = False
            MessageBox.Show(ex.Message, "ข้อความปฏิเสธ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try


    End Function

    Function LoadData() As Boolean
        Dim db As New DB.SQLiteDatabase(Flag.DBPath)
        Dim dtPnd As DataTable = db.GetDataTable("select * from accReport")

        ' Null "dex" values leave the box unchanged; other fields take the text of the stored
        ' value.
        For Each item In dtPnd.Rows
            For Each f In Panel1.Controls.OfType(Of Panel)
                For Each e As iText In f.Controls.OfType(Of iText)
                    If e.Tag = "dex" Then
                        If item(e.DBFieldName) IsNot DBNull.Value Then
                            e.Text = Conversion.CurFormat(item(e.DBFieldName).ToString)
                        End If
                    Else
                        e.Text = item(e.DBFieldName).ToString
                    End If
                Next
            Next
        Next
    End Function
    ''' <summary>
    ''' Runs on every activation, not only the first, so PIN, name and the pay-all amount are
    ''' refreshed whenever the form regains focus. With several rows, the last one wins.
    ''' </summary>
    Private Function LoadFirstPageData() As Boolean Handles Me.Activated
        Dim db As New DB.SQLiteDatabase(Flag.DBPath)
        Dim dtPnd As DataTable
        dtPnd = db.GetDataTable("select * from firstpage")
        txtPin.Text = Flag.inc._id
        For Each f In dtPnd.Rows
            txtName.Text = f("fp1_Name").ToString
        Next

        dtPnd = db.GetDataTable("select * from PayPersonAll")
        For Each f In dtPnd.Rows
            txtIncomePayAll.Text = f(0).ToString
            txtIncomePayAll.SetFormat()
        Next

        Return True
    End Function


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        LoadData()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Complete = False
        Me.Hide()
        My.Forms.FrmMain.Show()
    End Sub

    Private Sub btnAccepted_Click(sender As Object, e As EventArgs) Handles btnAccepted.Click
        ' AndAlso makes sure nothing is saved unless validation passes.
        If ValidateValue() AndAlso InsertData() Then
            Complete = True
            Me.Hide()
            My.Forms.FrmMain.Show()
        End If
    End Sub

    Private Sub FrmAccReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Saved data is loaded only in edit mode and only once per form instance.
        If Flag.Edit And Not NotFirstLoad Then
            LoadData()
            LoadFirstPageData()
            NotFirstLoad = True
        End If

    End Sub

    ''' <summary>
    ''' It warns and refocuses but keeps the entered amount.
    ''' </summary>
    Private Sub txtCash_Leave(sender As Object, e As EventArgs) Handles txtCash.Leave
        ' ValidateValue applies the same cash-over-total rule again on accept.
        If txtCash.ValueDec() > txtSum.ValueDec Then
            Msg.Show("E1064", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtCash.Focus()
        End If
    End Sub
End Class
