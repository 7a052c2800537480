' The user control collects text and amount fields from three sub-panels into a single row of the
' AccReport table in a local SQLite database. It reloads that row into every panel and checks the
' entries before they are saved. Fields tagged "dex" go through Cur2Dbl on save and through
' CurFormat or Cur2Str on load. Handlers attached in the constructor lock the cash field while the
' sum is not positive, and flag amounts of one billion or more.
Imports Material
Imports Material.Design


Public Class iControlAccReport

    ''' <summary>
    ''' Only fields with both a DBFieldName and some text are added, so empty fields leave their
    ''' column out of the insert. Any exception returns False instead of propagating, including the
    ''' one Dictionary.Add raises when two controls share a DBFieldName.
    ''' </summary>
    Public Function InsertData() As Boolean
        Dim db As New DB.SQLiteDatabase(DBPath)
        Dim dic As New Dictionary(Of String, String)

        Try
            For Each ctrl As iText In PanelSub1.Controls.OfType(Of iText)

                If ctrl.DBFieldName.Length > 0 And ctrl.TextLength > 0 Then
                    ' Fields tagged "dex" are stored as the result of Cur2Dbl; all other fields
                    ' are stored as their raw text.
                    If ctrl.Tag = "dex" Then
                        dic.Add(ctrl.DBFieldName, Cur2Dbl(ctrl.Text))
                    Else
                        dic.Add(ctrl.DBFieldName, ctrl.Text)
                    End If
                End If


            Next

            For Each ctrl As iText In PanelSub2.Controls.OfType(Of iText)

                If ctrl.DBFieldName.Length > 0 And ctrl.TextLength > 0 Then
                    If ctrl.Tag = "dex" Then
                        dic.Add(ctrl.DBFieldName, Cur2Dbl(ctrl.Text))
                    Else
                        dic.Add(ctrl.DBFieldName, ctrl.Text)
                    End If
                End If


            Next

            For Each ctrl As iText In PanelSub3.Controls.OfType(Of iText)

                If ctrl.DBFieldName.Length > 0 And ctrl.TextLength > 0 Then
                    If ctrl.Tag = "dex" Then
                        dic.Add(ctrl.DBFieldName, Cur2Dbl(ctrl.Text))
                    Else
                        dic.Add(ctrl.DBFieldName, ctrl.Text)
                    End If
                End If


            Next

            ' The table is emptied before each insert, so it holds at most the one row just built.
            ' If the insert throws after the delete, the earlier row is already gone.
            db.ExecuteNonQuery("delete from accreport")
            db.Insert("AccReport", dic)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Checks run in tab order and stop at the first failure, which shows its message and focuses
    ''' that control. A blank currency field in PanelSub1 counts as an error only when it has an
    ''' ErrorCode.
    ''' </summary>
    Public Function ValidateValue() As Boolean
        Dim isError As Boolean
        Dim NotifySum As Boolean
        Dim lstCurrency As IOrderedEnumerable(Of iTextCurrency) = PanelSub1.Controls.OfType(Of iTextCurrency).OrderBy(Function(k) k.TabIndex)
        Dim lstBank As IOrderedEnumerable(Of iText) = PanelSub2.Controls.OfType(Of iText).OrderBy(Function(k) k.TabIndex)
        For Each ctrl As iTextCurrency In lstCurrency

            If ctrl.Text.Trim.Length = 0 And ctrl.ErrorCode.Length > 0 Then
                isError = True
                Msg.Show(ctrl.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ctrl.Focus()
                Exit For
            End If


        Next

        If Not isError Then
            'เงินสด
            If txtSum.ValueDec > 0 Then
                ' Cash above the sum is rejected. Cash below the sum sets NotifySum, which makes
                ' the bank fields required. For example, a sum of 1000 with cash of 400 passes
                ' this step but then demands every bank field.
                If txtCash.ValueDec > txtSum.ValueDec Then
                    Msg.Show("E1064", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    isError = True
                    txtCash.Focus()

                ElseIf txtCash.ValueDec <> txtSum.ValueDec Then
                    NotifySum = True
                End If
            End If
            'เลขที่บัญชี

            Dim c As String = ""
            ' The trimmed texts are joined only to learn whether any bank field holds text. If any
            ' does, every bank field must then be filled.
            For Each ctrl As iText In lstBank
                c &= ctrl.Text.Trim
            Next


            If c.Length > 0 Or NotifySum Then
                For Each ctrl As iText In lstBank
                    If ctrl.Text.Trim.Length = 0 Then
                        Msg.Show(ctrl.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ctrl.Focus()
                        isError = True
                        Exit For
                    End If

                Next
            End If
        End If


        Return Not isError

    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.InsertData()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.ValidateValue()
    End Sub

    ''' <summary>
    ''' This runs on each KeyUp of txtSum, not on validation. A sum of zero or less makes cash
    ''' read-only and empties it.
    ''' </summary>
    Private Sub txtSum_Validated(sender As Object, e As System.EventArgs)
        If txtSum.ValueDec <= 0 Then
            txtCash.ReadOnly = True

            If txtCash.TextLength > 0 Then

                txtCash.Clear()
            End If
        Else
            txtCash.ReadOnly = False

        End If
    End Sub

    ''' <summary>
    ''' The sender is late-bound, so any control with TextLength, ValueDec, Clear and Focus works.
    ''' For example, 3,000,000,001 shows E1067 and is cleared. Exactly 3,000,000,000 or
    ''' 1,000,000,000 only shows W1066 and keeps the value.
    ''' </summary>
    Private Sub chkOverBillion(sender As Object, e As System.EventArgs)
        'handle cannot input over billion , warning code W1066 over 3 billion E1067
        If sender.TextLength > 0 Then
            If sender.ValueDec > 3000000000 Then
                Msg.Show("E1067", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                sender.clear()
                sender.focus()
            ElseIf sender.ValueDec >= 1000000000 Then
                Msg.Show("W1066", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            'handle E1064
            If sender Is txtCash Then
                If txtCash.ValueDec > txtSum.ValueDec Then
                    Msg.Show("E1064", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    sender.clear()
                    sender.focus()
                End If
            End If
        End If
    End Sub

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' These handlers are attached here in code rather than through Handles clauses.
        AddHandler txtSum.KeyUp, AddressOf txtSum_Validated
        AddHandler txtCash.Leave, AddressOf chkOverBillion

        For Each ctrl As iTextCurrency In PanelSub1.Controls.OfType(Of iTextCurrency)
            AddHandler ctrl.Leave, AddressOf chkOverBillion
        Next


        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Every iText in every Panel placed directly on the control is filled from the row. With
    ''' several rows, the last row's values are the ones left showing.
    ''' </summary>
    Public Function LoadData() As Boolean
        Dim db As New DB.SQLiteDatabase(DBPath)
        Dim d As DataTable = db.GetDataTable("select * from accReport")
        For Each dr As Object In d.Rows
            For Each pnl As Panel In Me.Controls.OfType(Of Panel)
                For Each ctrl As iText In pnl.Controls.OfType(Of iText)


                    If ctrl.Tag = "dex" Then
                        If dr(ctrl.DBFieldName) IsNot DBNull.Value Then
                            ctrl.Text = CurFormat(dr(ctrl.DBFieldName).ToString)
                            'handle balamce_bf_amt not display
                            If ctrl.DBFieldName = "Balance_Bf_Amt" Then
                                ' For Balance_Bf_Amt, the Cur2Str result replaces the CurFormat
                                ' text written just above it.
                                ctrl.Text = Cur2Str(dr(ctrl.DBFieldName).ToString)
                            End If
                        End If
                    Else
                        ctrl.Text = dr(ctrl.DBFieldName).ToString


                    End If


                Next
            Next
        Next
        'handle clear onwer money if value
        If txtSum.ValueDec = 0 Then
            txtCash.ReadOnly = True
            txtCash.Clear()
        End If
    End Function

    Public Sub Clear()
        For Each pnl As Panel In Me.Controls.OfType(Of Panel)
            For Each ctrl As iText In pnl.Controls.OfType(Of iText)
                ctrl.Clear()
            Next
        Next
    End Sub

    ''' <summary>
    ''' Re-enabling the control wipes its fields, except when ToggledByDialog reports that a dialog
    ''' caused the change.
    ''' </summary>
    Private Sub iControlAccReport_EnabledChanged(sender As System.Object, e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled And Not Material.Design.ToggledByDialog() Then
            Clear()
        End If
    End Sub
End Class
