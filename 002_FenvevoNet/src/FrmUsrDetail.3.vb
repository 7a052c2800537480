' Handles the user-detail form's checkbox groups, birthday boxes, PIN check and nationality
' choice, and turns them into the shared Flag state. Group checkboxes go through ChkboxClick and
' ChkboxSelect/ChkboxSelectX, which keep each group to one tick and then raise WhenUserSelect.
' SendFlag handles that event: it rebuilds Flag.inc and Flag.spo from the ticked boxes and text
' fields, and enables or clears the spouse controls. Birthday boxes pair BirthdaySave, which keeps
' the current text in bd, with BirthdayThink, which sets the age-over flags. While PagePass is
' True, changes that would void entered income ask for confirmation first; on OK they call
' FrmMain.ClearAllIncome and set PagePass to False.
Imports Fenvevo.Core
Imports Fenvevo.Net.HumanBuddhistYear
Imports Fenvevo.Net.SendValue
Partial Public Class FrmUsrDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when Human.ChkHumanID accepts the PIN against BlockPin and AllowPin. A
    ''' rejection shows E0180. When the check throws, its message code picks the message: EL gives
    ''' E0253, EB and EF give E0254, and EC gives E0180. Any other code shows nothing. In every one
    ''' of these cases the result is False.
    ''' </summary>
    Public Function ChkHumanPin(Pin As String) As Boolean
        Try
            If Human.ChkHumanID(Pin, BlockPin, AllowPin, Nothing) = True Then
                Return True
            End If
            Msg.Show("E0180", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            ' Exit Function returns the Boolean default, False.
            Exit Function
        Catch ex As Exception
            If Pin.Length = 13 Then
                If Pin.Substring(0, 4) = "0992" And ex.Message = "EF" Then
                End If
            End If
            If ex.Message = "EL" Then
                Msg.Show("E0253", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            If ex.Message = "EB" Then
                Msg.Show("E0254", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            If ex.Message = "EF" Then
                Msg.Show("E0254", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            If ex.Message = "EC" Then 'EC อยู่ในขั้วสอง แต่ยืน Key ต่ำ
                Msg.Show("E0180", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Turns on the first panel given and turns off the second, so both arguments must be non-null.
    ''' </summary>
    Private Sub _PanelStatusEnabledChange(ByVal epanel As Panel, ByVal dpanel As Panel) Handles Me.PanelStatusEnabledChange
        epanel.Enabled = True
        dpanel.Enabled = False
    End Sub

    ''' <summary>
    ''' Keeps the choices in iChkBox mutually exclusive within their group (TagStr, a "Sub" group
    ''' going with its main one). Checking one box unchecks every other checked box of the group
    ''' and any linked boxes in rChkBox. If the sender is itself a key in rChkBox, every other box
    ''' of the group is unchecked and its paired box is checked. Unchecking a box unchecks the
    ''' rChkBox keys that hang on it.

    ''' </summary>
    Private Sub ChkboxSelectX(ByVal sender As Object)
        If sender.CheckState = CheckState.Checked Then
            ' The warning only informs: the tick still stands and the group is cleared as for any
            ' other box.
            If sender Is ChkBoxInSubSpo5 Then
                Msg.Show("W1146", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            ' The group test strips "Sub" from both tags, so a box tagged "SpoIncomeSub" and one
            ' tagged "SpoIncome" fall in the same group and clear each other, while "IncStatus"
            ' boxes are left alone. The sender is left out by name.
            Dim iiChkBox = From c In Me.iChkBox Where CType(c.Key, System.Windows.Forms.CheckBox).Name <> sender.Name And c.Value.Replace("Sub", "") = sender.TagStr.Replace("Sub", "")
            For Each ChkBox As KeyValuePair(Of Material.Design.iChkBox, String) In iiChkBox
                If ChkBox.Key IsNot sender And CType(ChkBox.Key, System.Windows.Forms.CheckBox).CheckState = CheckState.Checked Then
                    CType(ChkBox.Key, System.Windows.Forms.CheckBox).CheckState = CheckState.Unchecked
                    Dim rChkBox = From c In Me.rChkBox Where c.Key Is ChkBox.Key
                    For Each rChk As KeyValuePair(Of Material.Design.iChkBox, Material.Design.iChkBox) In rChkBox
                        If CType(rChk.Key, System.Windows.Forms.CheckBox).CheckState = CheckState.Checked Then
                            CType(rChk.Key, System.Windows.Forms.CheckBox).CheckState = CheckState.Unchecked
                        End If
                    Next
                End If
            Next

            Dim SubChkBox = From c In rChkBox Where c.Key.name = sender.Name

            If SubChkBox.Count > 0 Then
                Dim SubChkBoxRemove = From c In Me.iChkBox Where CType(c.Key, System.Windows.Forms.CheckBox).Name <> sender.Name And c.Value.Replace("Sub", "") = sender.TagStr.Replace("Sub", "")
                For Each scb As KeyValuePair(Of Material.Design.iChkBox, String) In SubChkBoxRemove
                    CType(scb.Key, System.Windows.Forms.CheckBox).CheckState = CheckState.Unchecked
                Next
            End If

            For Each ChkBox As KeyValuePair(Of Material.Design.iChkBox, Material.Design.iChkBox) In SubChkBox
                If ChkBox.Key Is sender And CType(ChkBox.Key, System.Windows.Forms.CheckBox).CheckState = CheckState.Checked Then
                    CType(ChkBox.Value, System.Windows.Forms.CheckBox).CheckState = CheckState.Checked
                End If
            Next
        Else
            Dim rChkBoxList = From c In Me.rChkBox Where c.Value Is sender
            For Each rChk As KeyValuePair(Of Material.Design.iChkBox, Material.Design.iChkBox) In rChkBoxList
                If CType(rChk.Key, System.Windows.Forms.CheckBox).CheckState = CheckState.Checked Then
                    CType(rChk.Key, System.Windows.Forms.CheckBox).CheckState = CheckState.Unchecked
                End If
            Next
        End If
        ' Raised in both branches, so SendFlag rebuilds Flag after every tick or untick that
        ' passes through here.
        RaiseEvent WhenUserSelect()
    End Sub


    Private Sub ChkboxSelect(sender As Object, e As System.EventArgs)
        ' Of the keys only the space bar changes a tick (Tab raises KeyUp on the box it moves to).
        If TypeOf e Is KeyEventArgs AndAlso CType(e, KeyEventArgs).KeyCode <> Keys.Space Then Exit Sub
        ChkboxSelectX(sender)
    End Sub


    ''' <summary>
    ''' A box found unticked here is ticked again, so a click never leaves it empty. A box found
    ''' ticked while PagePass is set needs confirmation, because the change voids the incomes
    ''' already entered.
    ''' </summary>
    Private Sub ChkboxClick(sender As Object, e As System.EventArgs)
        'System.Windows.Forms.CheckBox
        If sender.CheckState = CheckState.Unchecked Then
            sender.CheckState = CheckState.Checked
        Else
            If PagePass = True Then
                Dim msgCode As String = "W0002"
                ' Spouse income groups get W0035 and any other box gets W0002.
                If sender.TagStr = "SpoIncome" Or sender.TagStr = "SpoIncomeSub" Then
                    msgCode = "W0035"
                End If
                Dim Result As MsgBoxResult = MsgBox(msgCode & ": " & Msg.MsgCode(msgCode),
                                                    MsgBoxStyle.OkCancel,
                                                    "ข้อความแจ้งเตือน")
                If Result = MsgBoxResult.Ok Then
                    FrmMain.ClearAllIncome()
                    txtPinSpo.ReadOnly = False
                    PagePass = False
                    ' For ChkBoxStatInc1 the panel states are left as they are.
                    If Not sender Is ChkBoxStatInc1 Then
                        ' Each "Panel…" panel ends enabled and keeps what it holds: only the
                        ' incomes are cleared, as the message says.
                        For Each ctl As Panel In (From p In MainPanel.Controls.OfType(Of Panel)() Where Mid(p.Name, 1, 5) = "Panel")
                            ctl.Enabled = True 'Panel Income
                        Next
                    End If

                Else
                    ' Cancel takes back the new tick, so the entered incomes stay.
                    sender.CheckState = CheckState.Unchecked
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the current Flag values in one message box, one value per line.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        MsgBox("Flag.IncType = " & Flag.IncType & vbCr &
               "Flag.SpoIncomeType = " & Flag.SpoIncomeType & vbCr &
               "Flag.SpoType = " & Flag.SpoType & vbCr &
               "Flag.FormType = " & Flag.FormType & vbCr &
               "Flag.SpoAlien = " & Flag.SpoAlien & vbCr &
               "Flag.SpoCountryCode = " & Flag.SpoCountryCode & vbCr &
               "Flag.IncAgeOver = " & Flag.IncAgeOver & vbCr &
               "Flag.SpoAgeOver = " & Flag.SpoAgeOver & vbCr &
               "Flag.IncName = " & Flag.inc._name & vbCr &
               "Flag.SpoName = " & Flag.spo._name)

    End Sub


    ''' <summary>
    ''' Each ticked box's TagStr picks the Flag field its TagDbl goes into. If several ticked boxes
    ''' share a tag, the last one in iChkBox order wins.
    ''' </summary>
    Private Sub SendFlag() Handles Me.WhenUserSelect
        Flag.inc.reset()
        Flag.spo.reset()
        Dim rECkInc = From Rec As KeyValuePair(Of Material.Design.iChkBox, String) In iChkBox
                      Where Rec.Key.checkstate = CheckState.Checked
        Dim SendValue As Double
        Dim SpoInCome As Double
        Dim Enabled As Boolean
        For Each RecInc As KeyValuePair(Of Material.Design.iChkBox, String) In rECkInc
            Select Case RecInc.Key.tagstr
                Case "IncStatus"
                    Flag.inc._status = RecInc.Key.TagDbl
                Case "IncSubStatus"
                    ' Sub-status and sub-income values are held aside here. Further down they
                    ' replace the main values only when above zero.
                    SendValue = RecInc.Key.TagDbl
                Case "SpoIncome"
                    Flag.spo._incomeType = RecInc.Key.TagDbl
                Case "SpoIncomeSub"
                    SpoInCome = RecInc.Key.TagDbl
                Case "SpoStatus"
                    Flag.spo._status = CInt(RecInc.Key.TagDbl)
                Case "SendType"
                    Flag.inc._sendType = CInt(RecInc.Key.TagDbl)
                Case "SpoAlien"
                    Flag.spo._alien = CBool(RecInc.Key.TagDbl)
            End Select
        Next
        ' The checkbox state overrides whatever a box tagged "SpoAlien" set in the loop above.
        Flag.spo._alien = ChkBoxAlien.Checked 'True = ต่างชาติ
        If ChkBoxAlien.Checked = False Then
            ComboNation.SelectedIndex = -1
            txtPassPort.Clear()
        End If
        Flag.spo._passPort = txtPassPort.Text
        ' Example: IncStatus ticked with TagDbl 1 and IncSubStatus ticked with 3 leaves _status at
        ' 3. With no sub box ticked, SendValue stays 0 and _status keeps 1.
        If SendValue > 0 Then
            Flag.inc._status = SendValue
        End If
        If SpoInCome > 0 Then
            Flag.spo._incomeType = SpoInCome
        End If
        ' The spouse panels are enabled only when IncType is exactly 2 or 1.2. Otherwise Enabled
        ' keeps its False default and the spouse PIN, passport, nationality and alien choice are
        ' cleared.
        If Flag.IncType = 2 Or Flag.IncType = 1.2 Then 'ไม่หักภาษี
            Enabled = True
        Else
            txtPassPort.Clear()
            txtPinSpo.Clear()
            ComboNation.SelectedIndex = -1
            ChkBoxAlien.Checked = False
            ChkBoxAlien.Enabled = False
        End If
        PanelSpo1.Enabled = Enabled
        ' After its panel: under Mono a filled box enabled inside a disabled panel clears itself.
        GAlien.Enabled = ChkBoxAlien.Checked
        PanelSpo2.Enabled = Enabled
        ' For IncType 2, a spouse status of 9 is put back to 0.
        If Flag.IncType = 2 And Flag.spo._status = 9 Then
            Flag.spo._status = 0
        End If
        PanelSpo3.Enabled = Enabled

        ' The earner's middle name, surname and date can be edited when IncType is below 3. They
        ' are locked for a 13-character PIN starting with "0992". Whenever they are locked, the
        ' age-over flag is forced to False.
        Enabled = IIf(Flag.IncType < 3, True, False)
        If txtPinInc.TextLength = 13 Then
            If txtPinInc.Text.Substring(0, 4) = "0992" Then Enabled = False
        End If
        txtMNameInc.Enabled = Enabled
        txtSNameInc.Enabled = Enabled
        txtDateInc.Enabled = Enabled
        If Not Enabled Then
            Flag.inc._ageOver = False
        End If

        ' These lines only ever set flags to True. An emptied box leaves its flag as the reset
        ' above left it.
        If txtNameInc.TextLength > 0 Then
            Flag.inc._name = True
        End If
        If txtSNameInc.TextLength > 0 Then
            Flag.inc._surname = True
        End If
        If txtNameSpo.TextLength > 0 Then
            Flag.spo._name = True
        End If
        If txtSNameSpo.TextLength > 0 Then
            Flag.spo._surname = True
        End If
        If txtPinInc.TextLength > 0 Then
            Flag.inc._id = txtPinInc.Text
        End If
        If txtPinSpo.TextLength > 0 Then
            Flag.spo._id = txtPinSpo.Text
        End If
        ' This is the same lookup as in ComboNation_SelectedIndexChanged. Here, though, an
        ' unmatched name leaves the earlier _nationId in place.
        If ComboNation.SelectedIndex >= 0 Then
            Dim CodeCountry = From r In _Country Where r._desc = ComboNation.Text
            If CodeCountry.Count > 0 Then
                Flag.spo._nationId = CodeCountry(0)._code
            End If
        End If
        ' An age-over flag turns True at 65 or more years by Human.BirthdayThinkYear, and a date
        ' it rejects gives False. The spouse date is evaluated only when the earner's date is
        ' filled.
        If txtDateInc.TextLength > 0 Then
            Try
                If Human.BirthdayThinkYear(txtDateInc.Text) >= 65 Then Flag.inc._ageOver = True
            Catch inc As Exception
                Flag.inc._ageOver = False
            End Try
            If txtDateSpo.TextLength > 0 Then
                Try
                    If Human.BirthdayThinkYear(txtDateSpo.Text) >= 65 Then Flag.spo._ageOver = True
                Catch spo As Exception
                    Flag.spo._ageOver = False
                End Try
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns True when the ByRef flag was changed to UpdateFlag. A change from False to True is
    ''' made silently. A change from True to False under confirmation W0016 clears all income and
    ''' drops PagePass on OK. An unchanged value returns False.
    ''' </summary>
    Private Function BirthdayChage(ByRef OldFlag As Boolean, ByVal UpdateFlag As Boolean, ByRef sender As Object) As Boolean
        Dim Update As Boolean = True
        If OldFlag <> UpdateFlag Then
            If OldFlag = True Then
                Dim Result As MsgBoxResult = MsgBox(Msg.MsgCode("W0016"),
                                    MsgBoxStyle.OkCancel,
                                    "ข้อความแจ้งเตือน")
                If Result = MsgBoxResult.Ok Then
                    PagePass = False
                    OldFlag = UpdateFlag
                    FrmMain.ClearAllIncome()
                    txtPinSpo.Enabled = True
                Else
                    ' Cancel puts back the text BirthdaySave stored in bd and reports that nothing
                    ' was updated.
                    sender.text = bd
                    Update = False
                End If
            Else
                OldFlag = UpdateFlag
            End If
        Else
            Update = False
        End If
        Return Update
    End Function

    ''' <summary>
    ''' Keeps the box's text in bd, so BirthdayChage can put it back when a change is cancelled.
    ''' </summary>
    Private Sub BirthdaySave(ByVal sender As Object, ByVal e As System.EventArgs)
        bd = sender.text
    End Sub


    ''' <summary>
    ''' Works out whether the entered birthday gives 65 or more years and stores that in the
    ''' earner's or the spouse's age flag. Error codes thrown by the date check each pick a
    ''' rejection message.
    ''' </summary>
    Private Sub BirthdayThink(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oa As Boolean

        Try
            If sender.TextLength > 0 Then
                If Human.BirthdayThinkYear(sender.value) >= 65 Then oa = True
            End If

        Catch ex As Exception
            If ex.Message = "EL!8" Then '/9/99
                Msg.Show("E0164", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            If ex.Message = "EF" Then 'F วันที่
                Msg.Show("E0039", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            If ex.Message = "EO" Then 'O วันที่
                Msg.Show("E0164", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            If ex.Message = "EM" Then 'M เดือน
                Msg.Show("E0164", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            If ex.Message = "BB" Then
                Msg.Show("E0164", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            ' Any code longer than four characters also gives E0164. "EL!8" has exactly four
            ' characters and is handled above.
            If ex.Message.Length > 4 Then
                Msg.Show("E0164", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
            ' After a rejected date the box is emptied and refocused, and oa stays False for the
            ' Finally block.
            sender.clear()
            sender.Focus()
        Finally
            ' The sender's name decides the side: a name containing "Inc" updates the earner's
            ' flag, any other name the spouse's. Under PagePass the change goes through
            ' BirthdayChage's confirmation, and its return value is not used.
            If InStr(sender.Name, "Inc") > 0 Then
                If PagePass Then
                    BirthdayChage(Flag.inc._ageOver, oa, sender)
                Else
                    Flag.inc._ageOver = oa
                End If
            Else
                If PagePass Then
                    BirthdayChage(Flag.spo._ageOver, oa, sender)
                Else
                    Flag.spo._ageOver = oa
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' _nationId is cleared first, so a deselection or an unmatched name leaves it empty. Otherwise
    ''' the first _Country entry whose _desc equals the shown text supplies the code.
    ''' </summary>
    Private Sub ComboNation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboNation.SelectedIndexChanged
        Flag.spo._nationId = ""
        If ComboNation.SelectedIndex >= 0 Then
            Dim CodeCountry = From r In _Country Where r._desc = ComboNation.Text
            If CodeCountry.Count > 0 Then
                Flag.spo._nationId = CodeCountry(0)._code
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets name boxes trigger SendFlag, which sets the name and surname flags from the text
    ''' lengths.
    ''' </summary>
    Private Sub ChkName(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent WhenUserSelect()
    End Sub
End Class
