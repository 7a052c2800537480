' Loads and saves the single row of the FirstPage SQLite table behind this detail form, and keeps
' the spouse and income checkboxes consistent with each other. LoadData copies the row into text
' boxes matched by DBFieldName and into checkboxes matched by TagDbl. It mirrors the codes into
' Flag.inc and Flag.spo, then calls SendFlag and BlockEdit. Insert2DB reverses that mapping from
' the same flags and replaces the stored row. ClearAll resets the shared flags whenever the form
' is re-enabled outside a dialog toggle.
Imports Material.Design
Partial Public Class FrmUsrDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pairs a country code with its display text; LoadData finds the entry in _Country whose _code
    ''' equals the stored nationality code and selects its _desc in ComboNation.
    ''' </summary>
    Private Class CountryCode
        Public _code As String
        Public _desc As String
    End Class

    Private Delegate Sub ChkBoxReselectEventHandler()
    Private Delegate Sub PanelStatusEnabledChangeEventHandler(ObjE As Panel, ObjD As Panel)
    Private Delegate Sub WhenUserSelectEventHandler()


    ''' <summary>
    ''' Only the first row is read, and with an empty table nothing on the form changes. The status,
    ''' tax-pay status and send type are kept as strings because the later steps compare them as
    ''' text.
    ''' </summary>
    Private Function LoadData() As Boolean
        Dim con As New Material.DB.SQLiteDatabase(Flag.DBPath)
        Dim dt As DataTable
        dt = con.GetDataTable("Select * from FirstPage [1]")
        If dt.Rows.Count > 0 Then
            Dim FIRST_OF_STATUS As String = dt.Rows(0)("fp1_StatusCode").ToString
            Dim FIRST_OF_TAXPAY_STATUS As String = dt.Rows(0)("fp1_TxpStatus").ToString
            Flag.spo._alien = CBool(dt.Rows(0)("fp1_InterCode"))
            Dim SENDTYPE As String = dt.Rows(0)("fp1_IndcForm").ToString
            '======================================================
            '== Select 1 ช่อง
            '======================================================
            For Each i As Panel In MainPanel.Controls.OfType(Of Panel)()
                ' Each iText on a sub-panel of MainPanel must name an existing column in
                ' DBFieldName, otherwise the row lookup throws.
                For Each k As iText In i.Controls.OfType(Of iText)()
                    Console.WriteLine(k.DBFieldName & " := " & dt.Rows(0)(k.DBFieldName).ToString)
                    CType(k, TextBox).Text = dt.Rows(0)(k.DBFieldName).ToString
                Next
            Next
            For Each i As Panel In PanelInc2.Controls.OfType(Of Panel)()
                Console.WriteLine(i.Name)
                For Each j As iChkBox In i.Controls.OfType(Of iChkBox)()
                    Console.WriteLine(j.Name)
                    Dim StatusTag As Double = j.TagDbl
                    ' Matching is by text, so a tag of 2.0 prints as "2" and matches a stored "2".
                    If StatusTag.ToString = FIRST_OF_STATUS Then j.CheckState = CheckState.Checked
                Next
            Next

            If Flag.spo._alien Then
                Flag.spo._nationId = dt.Rows(0)("fp1_SpoForNo").ToString
                Flag.spo._passPort = dt.Rows(0)("fp1_SpoPassNo").ToString
                ChkBoxAlien.Checked = Flag.spo._alien
                txtPassPort.Text = Flag.spo._passPort
                Dim filterd = _Country.Where(Function(s) s._code = Flag.spo._nationId)
                If filterd.Count > 0 Then ComboNation.SelectedItem = filterd(0)._desc
            End If

            ' The plain status code is overwritten by a sub-status when the tax-pay column holds
            ' 0, 1 or 2; for example "1" gives 1.2 and ticks the second sub-status box, while any
            ' other value leaves the code as read.
            Flag.inc._status = FIRST_OF_STATUS
            Select Case FIRST_OF_TAXPAY_STATUS
                Case "0" : ChkBoxSubStatInc1.Checked = True : Flag.inc._status = 1.1
                Case "1" : ChkBoxSubStatInc2.Checked = True : Flag.inc._status = 1.2
                Case "2" : ChkBoxSubStatInc3.Checked = True : Flag.inc._status = 1.3
            End Select


            If SENDTYPE.Length > 0 Then
                ' Stored send type "0" or "1" becomes 1 or 2 in Flag.inc, and Insert2DB subtracts
                ' one to store it back.
                If SENDTYPE = "0" Then ChkBoxSend1.Checked = True : Flag.inc._sendType = 1
                If SENDTYPE = "1" Then ChkBoxSend2.Checked = True : Flag.inc._sendType = 2
            End If

            Flag.spo._status = CInt(dt.Rows(0)("fp1_MarryStatus"))
            Flag.spo._incomeType = CDbl(dt.Rows(0)("fp1_SpoFrmStatus"))

            For Each i As iChkBox In PanelSpo2.Controls.OfType(Of iChkBox)()
                ' The income-type box is found by its tag; tags 1 to 2 also tick the first spouse
                ' income group box and tags 3 to 4 the second, and the loop stops at the first
                ' match.
                If i.TagDbl = Flag.spo._incomeType Then
                    Select Case i.TagDbl
                        Case 1.0 To 2.0 : ChkBoxIncmSpo1.Checked = True
                        Case 3.0 To 4.0 : ChkBoxIncmSpo2.Checked = True
                    End Select
                    CType(i, CheckBox).Checked = True : Exit For
                End If
            Next

            For Each i As iChkBox In PanelSpo3.Controls.OfType(Of iChkBox)()
                If i.TagDbl = Flag.spo._status Then
                    CType(i, CheckBox).Checked = True : Exit For
                End If
            Next
            ' SendFlag runs only after every flag is set so that it sees the loaded values;
            ' PagePass is set only when a row existed.
            SendFlag()
            BlockEdit(False, True)
            PagePass = True
        End If

    End Function

    Private Function Insert2DB() As Boolean
        Dim con As New Material.DB.SQLiteDatabase(Flag.DBPath)
        Dim Dic As New Dictionary(Of String, String)

        For Each h As Panel In MainPanel.Controls.OfType(Of Panel)()
            For Each j As iText In h.Controls.OfType(Of iText)()
                ' Blank fields are left out, so their columns get no value in the new row;
                ' Dictionary.Add throws if two boxes share a DBFieldName.
                If j.DBFieldName <> "" And CType(j, TextBox).Text <> "" Then Dic.Add(j.DBFieldName, CType(j, TextBox).Text.Trim())
            Next
        Next

        Dic.Add("fp1_IndcForm", Flag.inc._sendType - 1)
        ' CInt drops the sub-status, so 1.1, 1.2 and 1.3 all store 1, while the Select below
        ' stores the digit 0, 1 or 2 that LoadData turns back into the sub-status.
        Dic.Add("fp1_StatusCode", CInt(Flag.inc._status))

        Select Case Flag.inc._status
            Case 1.1 : Dic.Add("fp1_TxpStatus", "0")
            Case 1.2 : Dic.Add("fp1_TxpStatus", "1")
            Case 1.3 : Dic.Add("fp1_TxpStatus", "2")
        End Select

        Dic.Add("fp1_MarryStatus", Flag.spo._status)
        Dic.Add("fp1_SpoFrmStatus", Flag.spo._incomeType)
        Dic.Add("fp1_InterCode", IIf(Flag.spo._alien, 1, 0))
        ' Passport and nationality are written only while the alien box is checked, so an
        ' unchecked box leaves those columns unset in the new row.
        If ChkBoxAlien.CheckState = CheckState.Checked Then
            Dic.Add("fp1_SpoPassNo", txtPassPort.Text)
            Dic.Add("fp1_SpoForNo", Flag.spo._nationId)
        End If
        ' Deleting every row before inserting keeps the table at one row, which is the row
        ' LoadData reads back.
        con.ExecuteNonQuery("Delete From FirstPage")
        con.Insert("FirstPage", Dic)
        Return True
    End Function

#Region "Main Control Event"

#Region "Starting Form"

    ''' <summary>
    ''' The alien box is usable only while this spouse income option is checked; when it becomes
    ''' checked again during editing, the stored alien flag is put back on the box.
    ''' </summary>
    Private Sub ChkBoxIncmSpo4_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxIncmSpo4.CheckedChanged
        If ChkBoxAlien.Enabled Then
            If Not ChkBoxIncmSpo4.Checked Then
                ChkBoxAlien.Enabled = False
            End If
        Else
            If ChkBoxIncmSpo4.Checked Then ChkBoxAlien.Enabled = True
            If Flag.Edit Then
                If Flag.spo._alien Then ChkBoxAlien.Checked = Flag.spo._alien
            End If
        End If

    End Sub

#End Region

#Region "Spouse Panel"
    ''' <summary>
    ''' Setting Checked in code, as LoadData does, does not switch the PIN and nationality fields.
    ''' </summary>
    Private Sub ChkBoxAlien_MouseClick(sender As Object, e As EventArgs) Handles ChkBoxAlien.MouseClick
        ' Runs after the click has toggled Checked, so a checked box disables the PIN field and
        ' enables the nationality combo and GAlien.
        txtPinSpo.Enabled = Not ChkBoxAlien.Checked


        If ChkBoxAlien.Checked Then

            ComboNation.Enabled = True
            GAlien.Enabled = True
        Else
            ComboNation.Enabled = False
            GAlien.Enabled = False
        End If
    End Sub
    Private Sub BoxAlienEnable(sender As Object, e As EventArgs)
        ' When the sender has been disabled outside a dialog toggle, the PIN field is re-enabled
        ' and keeps its text only if it is 13 characters long; any other text is cleared.
        If sender.Enabled = False And Not Material.Design.ToggledByDialog() Then
            Dim tmpstr As String = ""
            If txtPinSpo.TextLength = 13 Then tmpstr = txtPinSpo.Text
            txtPinSpo.Enabled = True
            txtPinSpo.Text = tmpstr
        End If
    End Sub
#End Region

#Region "Income"

    'ChkBoxStatInc2
    Private Sub ChkBoxStatInc2_CheckStateChanged(sender As Object, e As EventArgs) Handles ChkBoxStatInc2.CheckStateChanged
        ' Spouse status option 1 stays unavailable for as long as income status 2 is checked.
        ChkBoxStatSpo1.Enabled = Not ChkBoxStatInc2.Checked
    End Sub

#End Region
#End Region

    Private Sub btnUnlock_Click(sender As Object, e As EventArgs) Handles btnUnlock.Click
        ' Unlike ClearAll, this only reopens editing and leaves the flags and field contents in
        ' place.
        BlockEdit(False, True)
        txtPinInc.ReadOnly = False
        txtPinSpo.ReadOnly = False
    End Sub

    Public Sub New()

    End Sub


    Private Sub MainPanel_MouseDoubleClick(sender As Object, e As MouseEventArgs)
        ' Only a double-click within the 50 by 50 pixel top-left corner prompts for input; the
        ' entry is compared case-insensitively and a match shows btnUnlock.
        If e.Location.X < 50 And e.Location.Y < 50 Then
            Dim str As String = InputBox("Secret Code:", "O_o")
            If str.ToLower = "sqa" Then btnUnlock.Visible = True
        End If
    End Sub

#Region "FormAction"

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        FrmMain.ClearAllIncome()
    End Sub

    Private Sub MainPanel_MouseMove(sender As Object, e As MouseEventArgs) Handles MainPanel.MouseMove

    End Sub

    Sub ClearAll() Handles Me.EnabledChanged
        ' Acts only when the form becomes enabled and not through a dialog toggle, so disabling
        ' the form or returning from a dialog keeps entered data. SendFlag runs after both flag
        ' resets so it sees the cleared values.
        If Me.Enabled And Not Material.Design.ToggledByDialog() Then
            Flag.inc.reset()
            Flag.spo.reset()
            SendFlag()
            txtPinInc.ReadOnly = False
            txtPinSpo.ReadOnly = False
            PagePass = False
            FrmMain.ClearAllIncome()
        End If
    End Sub

#End Region

End Class
