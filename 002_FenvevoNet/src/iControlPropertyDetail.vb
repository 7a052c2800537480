''' <summary>
''' A user control that keeps up to 20 property transaction records in the SQLite table
''' Property_Detail, shown in a grid beside an input panel, with a state checkbox that enables both
''' panels. The constructor opens the database, loads the rows ordered by ID, binds them to the grid
''' and checks the state box when rows already exist. Adding collects every iText in the input panel
''' into a map keyed by DBFieldName, validates it, inserts it, then reloads and rebinds the table.
''' Clicking a grid image cell deletes one record from both the database and iDataTable. The host
''' sets _SumTax as the ceiling that the withholding tax total is checked against, and while it
''' stays 0 any positive tax is rejected.
''' </summary>
Public Class iControlPropertyDetail

  ''' <summary>
  ''' Re-fetched after each insert, while deletes remove the matching DataRow in place so the grid's
  ''' binding stays live.
  ''' </summary>
  Private iDataTable As DataTable
  Private db As Material.DB.SQLiteDatabase

  ''' <summary>
  ''' A limit set from outside, unlike SumTax(), which returns the total already saved.
  ''' </summary>
  Public _SumTax As Decimal
  Event TaxWithLostFocs(ByVal t As Material.Design.iText)

  Public Sub New()
    InitializeComponent()

    AddHandler ChkBox1.MouseClick, AddressOf unChkBX
    AddHandler ChkBox2.MouseClick, AddressOf unChkBX
    ' Bound to MouseDown, so the handler runs before the click toggles the box and sees its old
    ' state.
    AddHandler ChkBoxState.MouseDown, AddressOf ChkBX_CheckedChanged
    AddHandler txtESTCost.Leave, AddressOf TextLostFocus
    AddHandler txtWthTax.Leave, AddressOf TextLostFocus

    AddHandler txtTranDate.Leave, AddressOf txtDate_
    AddHandler txtRecDate.Leave, AddressOf txtDate_

    db = New Material.DB.SQLiteDatabase("Config.ini")
    db.SQLiteDatabase(Flag.DBPath)
    iDataTable = db.GetDataTable("Select * From Property_Detail Order by ID")
    ' At least one saved row marks the section as in use, so a saved list reopens with its panels
    ' enabled.
    ChkBoxState.Checked = IIf(iDataTable.Rows.Count > 0, True, False)

    ConfixEnableInput()
    iDataGridView.DataSource = iDataTable
    ' Passing 1 adds the delete column without first removing one, since none exists yet.
    iDataGridViewConfig(1)

  End Sub
  Public Function SumTax() As Decimal
    ' The coalesce makes an empty table give 0 rather than null, so Rows(0)(0) is always a number.
    Dim dt As DataTable = db.GetDataTable("select coalesce(sum(wth_tax),0) from Property_Detail ")
    Return dt.Rows(0)(0)
  End Function
  Private Sub unChkBX(ByVal sender As Object, ByVal e As MouseEventArgs)
    ' Checking one box unchecks the other, while unchecking leaves both clear, so at most one is
    ' ever checked.
    If sender.Checked Then
      If sender Is ChkBox1 Then
        ChkBox2.CheckState = CheckState.Unchecked
      End If
      If sender Is ChkBox2 Then
        ChkBox1.CheckState = CheckState.Unchecked
      End If

    End If

  End Sub

  Private Sub btn_add_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_add.Click
    Dim d As New Dictionary(Of [String], [String])()
    Dim i As Integer = 0
    Dim ss As Boolean = False


    ' Tab order makes the first failing field in visual order the one that gets the message and
    ' focus, and removing commas turns "1,500,000.00" into "1500000.00".
    For Each x As Material.Design.iText In PanelInput.Controls.OfType(Of Material.Design.iText).OrderBy(Function(t) t.TabIndex)
      d.Add(x.DBFieldName, x.Text.Replace(",", ""))
      ' A field with an ErrorCode is treated as required, and the date check below is skipped once
      ' a field has failed.
      If x.Text = "" And x.ErrorCode IsNot "" Then
        Msg.Show(x.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
        ss = True
      End If
      If x.Tag = "date" And ss = False Then
        Try
          If Not Human.ChkDate(x.Text) Then
            Msg.Show(x.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            ss = True
          End If
        Catch ex As Exception
          ' Exceptions thrown by ChkDate also mark the field as failed; the listed messages show
          ' the field's NotifyCode, and any message longer than 10 characters shows E007.
          If ex.Message = "EL!8" Then Msg.Show(x.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
          If ex.Message = "EM" Then Msg.Show(x.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
          If ex.Message = "EF" Then Msg.Show(x.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
          If ex.Message = "EO" Then Msg.Show(x.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
          If ex.Message = "BB" Then Msg.Show(x.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
          If ex.Message.Length > 10 Then Msg.Show("E007", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
          ss = True
        End Try
      End If


      If ss Then
        x.Focus()
        Exit Sub
      End If
    Next
    ' Exactly one box must be chosen: ChkBox1 stores 1 in its field, while ChkBox2 stores 0 in its
    ' own.
    If ChkBox1.Checked = False And ChkBox2.Checked = False Then
      Msg.Show(ChkBox1.TagStr, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
      Exit Sub
    Else
      If ChkBox1.Checked Then d.Add(ChkBox1.DBFieldName, 1)
      If ChkBox1.Checked = False And ChkBox2.Checked = True Then d.Add(ChkBox2.DBFieldName, 0)
    End If

    ' The limit is checked after validation, so with 20 rows already saved (20 > 19) the insert is
    ' refused.
    If iDataTable.Rows.Count > 19 Then
      MsgBox("รับได้ไม่เกิน 20 รายการ")
      Exit Sub
    End If
    db.Insert("Property_Detail", d)
    iDataTable = db.GetDataTable("Select * From Property_Detail Order By ID")
    ' Clearing the DataSource first makes the grid rebuild its columns, so the default call below
    ' removes and re-adds the delete column.
    iDataGridView.DataSource = Nothing
    iDataGridView.DataSource = iDataTable

    iDataGridViewConfig()
    ClearInput()

  End Sub

  Public Sub ClearInput()
    For Each x As Material.Design.iText In PanelInput.Controls.OfType(Of Material.Design.iText)
      x.Clear()
    Next
    ChkBox1.CheckState = CheckState.Unchecked
    ChkBox2.CheckState = CheckState.Unchecked

  End Sub
  Public Sub ClearTable()
    db.ExecuteNonQuery("delete from Property_Detail")
    iDataTable.Clear()
  End Sub
  ''' <summary>
  ''' Any value other than 1 removes an existing "del" column first, so a column is needed before
  ''' this is called that way.
  ''' </summary>
  Private Sub iDataGridViewConfig(Optional ByVal time As Integer = 2)

    iDataGridView.Columns("ID").Visible = False
    iDataGridView.Columns("tran_date").Width = 72
    iDataGridView.Columns("rec_no").Width = 82
    iDataGridView.Columns("rec_date").Width = 82
    iDataGridView.Columns("deed_no").Width = 87
    iDataGridView.Columns("deed_pos").Width = 83
    iDataGridView.Columns("tran_datail").Width = 202
    iDataGridView.Columns("est_cost").Width = 92
    iDataGridView.Columns("wth_tax").Width = 86
    iDataGridView.Columns("pay_cond_fg").Width = 40


    Dim dgCol As New DataGridViewImageColumn
    dgCol.Name = "del"
    dgCol.Image = My.Resources.delImg1
    dgCol.ToolTipText = "ลบข้อมูลในระเบียนนี้"
    dgCol.Width = 32
    If time = 1 Then
      iDataGridView.Columns.Add(dgCol)
    Else
      iDataGridView.Columns.Remove("del")
      iDataGridView.Columns.Add(dgCol)
    End If

    Dim i As Integer = 0
    For Each row As DataRow In iDataTable.Rows
      Console.WriteLine(row("tran_datail").ToString)
      Console.WriteLine(row("pay_cond_fg").ToString)
      i += 1
    Next
    iDataGridView.Refresh()
  End Sub

  Private Sub iDataGridView_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles iDataGridView.CellMouseClick
    ' The delete column is recognised by its image cell type, and a RowIndex of -1 is the header
    ' row, which is ignored.
    If iDataGridView.Columns(e.ColumnIndex).CellType.ToString = "System.Windows.Forms.DataGridViewImageCell" And e.RowIndex > -1 Then
      Dim st As MsgBoxResult = MsgBox(Msg.MsgCode("W1138"), MsgBoxStyle.OkCancel, "W1138")
      If st = MsgBoxResult.Ok Then
        ' The row bound to the clicked grid row is used, so sorting the grid does not change which
        ' record is removed.
        Dim row As DataRow = CType(iDataGridView.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
        ' The record's ID is joined into the where clause.
        db.Delete("Property_Detail", "ID=" & row.Item("ID"))
        iDataTable.Rows.Remove(row)
      End If

    End If

  End Sub

  Private Sub ConfixEnableInput()
    PanelInput.Enabled = ChkBoxState.Checked
    PanelData.Enabled = ChkBoxState.Checked
  End Sub
  Private Sub ChkBX_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
    If iDataTable.Rows.Count > 0 Then
      Dim MStr As MsgBoxResult = MsgBox("W1140:" + Msg.MsgCode("W1140"), MsgBoxStyle.YesNo, "ข้อความแจ้งเตือน")
      If MStr = MsgBoxResult.Yes Then
        ClearTable()
        ChkBoxState.CheckState = CheckState.Unchecked
        PanelInput.Enabled = False
        PanelData.Enabled = False
      Else
        Exit Sub
      End If
    Else
      ' Because this runs before the toggle, the panels take the state the box is about to have.
      PanelInput.Enabled = Not ChkBoxState.Checked
      PanelData.Enabled = Not ChkBoxState.Checked
    End If
    ' Disabling the panels also empties the inputs.
    If Not PanelInput.Enabled Then ClearInput()
  End Sub

  Private Sub PanelData_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelData.Paint

  End Sub

  Private Sub btn_delInput_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_delInput.Click
    ClearInput()
  End Sub
  Private Sub TextLostFocus(ByVal sender As Object, ByVal e As EventArgs)
    If sender Is txtESTCost Then
      ' Above 3,000,000,000 is an error and focus returns, while from 1,000,000,000 up it is only
      ' a warning, so 1,500,000,000 gives W0037.
      If txtESTCost.ValueDec > 3000000000 Then
        Msg.Show("E0548", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
        txtESTCost.Focus()
      ElseIf txtESTCost.ValueDec >= 1000000000 Then
        Msg.Show("W0037", "ข้อความแจ้งเตือน", "ข้อความปฏิเสธ")
      End If
    ElseIf sender Is txtWthTax Then
      Dim dt As DataTable = db.GetDataTable("select coalesce(sum(wth_tax),0) from Property_Detail ")
      ' The typed value is not saved yet, so it is added to the saved total: saved 400 plus typed
      ' 200 against a _SumTax of 500 gives 600, which clears the field.
      Dim cc As Decimal = (CDec(dt.Rows(0)(0)) + txtWthTax.ValueDec)
      If cc > _SumTax Then
        Msg.Show("E1135", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
        txtWthTax.Clear()
        txtWthTax.Focus()
      End If


    End If


  End Sub
  Public Function ValueValidating() As Boolean


  End Function

  Private Sub txtDate_(ByVal sender As Object, ByVal e As EventArgs)
    Try
      ' Blank dates pass here, leaving the required check to btn_add_Click, and an invalid date is
      ' cleared and refocused.
      If sender.TextLength > 0 Then
        If Not Human.ChkDate(CStr(sender.Text)) Then
          Msg.Show(sender.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
          sender.clear
          sender.focus
        End If
      End If
    Catch ex As Exception
      If ex.Message = "EL!8" Then Msg.Show(sender.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
      If ex.Message = "EM" Then Msg.Show(sender.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
      If ex.Message = "EF" Then Msg.Show(sender.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
      If ex.Message = "EO" Then Msg.Show(sender.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
      If ex.Message = "BB" Then Msg.Show(sender.NotifyCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
      If ex.Message.Length > 10 Then Msg.Show("E007", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")

      sender.clear
      sender.focus
    End Try
  End Sub


End Class
