' Handles one income entry row: it checks the earner's and spouse's ID numbers as they are typed
' or left, shows or hides the spouse and rate fields according to SpoIncomeType, validates the
' entered values and writes the row to the IncomeObj table in a SQLite database. An accepted
' spouse ID is kept in Data.Spo.s_pin. ValidateValue reads an empty pin field while its box still
' holds text as an ID that failed the check. ValidateValue must pass all its checks before it
' calls InsertIncome2DB, which replaces any stored row for Data._objID by deleting it and then
' inserting. The checkbox handlers raise ChkBoxExpChk so the host can coordinate expense options
' across rows.
Imports System.ComponentModel
Imports Material.Convert
Imports System.Windows.Forms
Imports Material.DB
Imports Material.Design
Imports Material.Function._String
Imports Material.Pub.Flag
Imports Material.Function
Imports Fenvevo.Class
Imports System.Data.DataTableExtensions
Imports Material.Human
Imports ICollection = System.Collections.ICollection
Imports System.Linq


Partial Public Class iControl1
    Inherits UserControl

    Private Sub txtNidSpo_TextChanged(sender As Object, e As EventArgs) Handles txtNidSpo.TextChanged
        ' The pin is reset on every keystroke, so it holds a value only while the box contains an
        ' ID that NidChk accepted.
        Data.Spo.s_pin = ""
        ' Thirteen characters is a full ID. It is checked against the spouse's own flag ID, and a
        ' rejection clears the box and shows a message.
        If sender.TextLength = 13 Then
            Try
                NidChk(sender.text, Flag.spo._id)
                Data.Spo.s_pin = sender.Text
                ' When the earner's rate is above zero and the earner's box is editable, the
                ' accepted spouse ID is mirrored into the earner's box.
                If ComboRateInc.ToDbl > 0 And txtNidInc.ReadOnly = False Then txtNidInc.Text = txtNidSpo.Text
            Catch ex As Exception
                ' A message longer than five characters carries a code and a suffix joined by a
                ' colon. For example, "E0081:ของคู่สมรส" splits into the code "E0081" and the
                ' suffix shown with it. A bare five-character code such as "E0300" takes the Else
                ' branch.
                If ex.Message.Length > 5 Then
                    Dim errtmp() As String = ex.Message.Split(":"c)
                    Msg.Show(errtmp(0), errtmp(1), "ข้อความปฏิเสธ")
                Else
                    Msg.Show(ex.Message, "ของคู่สมรส", "ข้อความปฏิเสธ")
                End If
                ' Clearing the text raises TextChanged again with length 0, which only resets the
                ' pin.
                sender.Text = ""
                sender.Focus()
            End Try
        ElseIf sender.TextLength = 10 Then
            Try
                NidChk(sender.text, Flag.spo._id)
                Data.Spo.s_pin = sender.Text
            Catch exp As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs when either ID box loses focus. Both boxes are checked against the earner's flag ID as
    ''' ownPin.
    ''' </summary>
    Private Sub txtNidInc_LostFocus(sender As Object, e As EventArgs) Handles txtNidInc.Leave, txtNidSpo.Leave
        If sender.TextLength > 0 Then
            Try
                NidChk(sender.text, Flag.inc._id)
                If ReverseObject(ReverseObject(sender)).ToDbl > 0 Then
                    ' After a valid entry, the ID is copied to the other box if that box is
                    ' visible, so both boxes end up holding the same ID.
                    If sender Is txtNidInc And txtNidSpo.Visible Then txtNidSpo.Text = txtNidInc.Text
                    If sender Is txtNidSpo And txtNidInc.Visible Then txtNidInc.Text = txtNidSpo.Text
                End If
            Catch ex As Exception
                Msg.Show(ex.Message, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                sender.Clear()
                sender.Focus()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Returns True or throws; it never returns False. The message of the thrown exception is a
    ''' code that the handlers pass to Msg.Show.
    ''' </summary>
    Private Function NidChk(pin As String, ownPin As String) As Boolean
        Try
            If ChkHumanID(pin) Then
                ' When either share is 100 percent, the same person may stand as earner and
                ' spouse. In that case only the box's own flag ID is refused. Otherwise both flag
                ' IDs are refused, each with its own suffix.
                Dim AllowSameId As Boolean = (Data.Inc.d_percent = 100) Or (Data.Spo.d_percent = 100)
                If AllowSameId Then '1= ผู้มีเงินได้และคู่สมรสเป็นคนๆเดียวกัน ยกเว้นให้ว่างได้
                    If pin = ownPin Then Throw New Exception("E0081")
                Else
                    If pin = Flag.inc._id Then Throw New Exception("E0081" & ":ของผู้มีเงินได้")
                    If pin = Flag.spo._id Then Throw New Exception("E0081" & ":ของคู่สมรส")
                End If
                Return True
            Else
                Throw New Exception("E0300")
            End If

        Catch exp As Exception
            ' Short codes coming out of ChkHumanID are mapped to message codes: "EL" becomes
            ' "E0253", and "EC", "EB" and "EF" all become "E0299". Any other message, including
            ' the codes thrown above, is rethrown unchanged.
            If exp.Message = "EL" Then
                Throw New Exception("E0253")
            ElseIf exp.Message = "EC" Then
                Throw New Exception("E0299")
            ElseIf exp.Message = "EB" Then
                Throw New Exception("E0299")
            ElseIf exp.Message = "EF" Then
                Throw New Exception("E0299")
            Else
                Throw New Exception(exp.Message)
            End If
        End Try
    End Function


    ''' <summary>
    ''' True shows the spouse boxes and False hides them, despite the parameter name.
    ''' </summary>
    Private Sub SpoHide(Optional ByVal HideFlag As Boolean = True)
        Dim hideItem() As TextBox = {txtIncomeSpo, txtWthSpo, txt65Spo, txtTotalSpo, txtExpSpo, txtNetSpo, txtNidSpo}
        For Each child As TextBox In hideItem
            child.Visible = HideFlag
        Next
    End Sub

    ''' <summary>
    ''' 0 hides every rate label and combo, and 1 shows them all. 2 shows only the earner's combo
    ''' and LbIncRate2. Any other value leaves HideFlag_ False and behaves like 0.
    ''' </summary>
    Private Sub ComboHide(Optional ByVal HideFlag As Integer = 0)
        Dim HideFlag_ As Boolean
        Dim hideItem() As Label = {LbIncRate2, LbSpoRate1, LbSpoRate2}
        Select Case HideFlag
            Case 0, 2
                HideFlag_ = False
            Case 1
                HideFlag_ = True
        End Select
        For Each child As Label In hideItem
            child.Visible = HideFlag_
        Next
        ComboRateInc.Visible = HideFlag_
        ComboRateSpo.Visible = HideFlag_
        If HideFlag = 2 Then
            ComboRateInc.Visible = True
            LbIncRate2.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Chooses the layout from SpoIncomeType. Types 0, 5 and 6 fix the earner's rate at index 2 and
    ''' hide all spouse and rate fields. Types 1, 3 and 7 show everything. Types 2 and 4 hide the
    ''' spouse fields but keep the earner's rate. Other values leave the layout unchanged. The
    ''' income and withholding boxes are cleared in every case.
    ''' </summary>
    Public Function Transform() As Integer
        Select Case SpoIncomeType
            Case 0, 5, 6
                ComboRateInc.SelectedIndex = 2
                ComboHide(0)
                SpoHide(False)
            Case 1, 3, 7
                ComboHide(1)

                SpoHide()
            Case 2, 4
                SpoHide(False)
                ComboHide(2)
        End Select
        txtIncomeInc.Clear()
        txtWthInc.Clear()
        txtIncomeSpo.Clear()
        txtWthSpo.Clear()
        Return CInt(SpoIncomeType)
    End Function

    Private Sub Panel_Exprate_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Exprate.VisibleChanged
        ' Passes the panel's new visibility so the host can resize around it.
        RaiseEvent ResizePanel(sender, Me.Panel_Exprate.Visible)
    End Sub

    Public Function ValidateValue() As Boolean
        ' Joins the text of every visible amount and ID box. If all are empty, a "byPass"
        ' exception is thrown instead of showing a message, so callers must be ready to catch it.
        Dim byPass As String = ""
        For Each child As iTextCurrency In PanelIncom.Controls.OfType(Of iTextCurrency)
            If child.Visible Then byPass &= child.Text
        Next

        If Panel_Exprate.Visible Then
            For Each child As iTextCurrency In Panel_Exprate.Controls.OfType(Of iTextCurrency)
                If child.Visible Then byPass &= child.Text
            Next
        End If
        For Each child As iTextNumber In PanelNid.Controls.OfType(Of iTextNumber)
            If child.Visible Then byPass &= child.Text
        Next
        Console.WriteLine("byPass = " & byPass)
        If byPass Is "" Then Throw New Exception("byPass")


        With Data
            If ._code = "" Then
                Msg.Show("E0048", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Me.ComboIncom.DroppedDown = True
                Return False
            End If
            ' Codes "300" and "3000" skip the income, withholding and rate checks. InsertIncome2DB
            ' writes their amount fields unconditionally instead.
            If Not ._code = "3000" And Not ._code = "300" Then
                If Me.txtIncome.Text = "" Then
                    Msg.Show("E0027", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.txtIncome.Focus()
                    Return False
                End If
                If Me.txtWth.Text = "" Then
                    Msg.Show("E0054", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.txtWth.Focus()
                    Return False
                End If
                If .Inc.d_percent = 0 And .Spo.d_percent = 0 Then
                    Msg.Show("E0028", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.ComboRateInc.Focus()
                    Return False
                End If
                ' A zero earner rate is accepted only while the spouse rate combo is visible.
                If .Inc.d_percent = 0 AndAlso (ComboRateSpo.Visible = False) Then
                    Msg.Show("E0028", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.ComboRateInc.Focus()
                    Return False
                End If
            End If
            If .f_Charges Then
                ' With charges on, one expense option must be chosen. Focus goes to the first
                ' visible checkbox. If neither checkbox is visible, validation continues.
                If .f_CgPer = False And .f_CgTru = False Then
                    If ChkBoxIndc1.Visible Then
                        ChkBoxIndc1.Focus()
                        Msg.Show("E0087", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : Return False
                    End If
                    If ChkBoxIndc2.Visible Then
                        ChkBoxIndc2.Focus()
                        Msg.Show("E0087", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : Return False
                    End If
                End If
                If .f_CgTru And Me.txtExp.Text = "" Then
                    Me.txtExp.Focus()
                    Msg.Show("E0065", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
            End If

            If .Inc.s_pin = Nid Then
                Msg.Show("E0081", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Me.txtNidInc.Focus()
                Return False
            End If
            ' With AllowNullPin or code "602" and zero withholding, an ID may be left blank. Only
            ' an ID that was typed but rejected, meaning text is present while the pin is empty,
            ' stops the save.
            If (AllowNullPin Or Me.Data._code = "602") And Me.txtWth.ValueDec = 0 Then
                If txtNidInc.TextLength > 0 AndAlso .Inc.s_pin = "" Then
                    Msg.Show("E0080", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.txtNidInc.Focus()
                    Return False
                End If
                If txtNidSpo.TextLength > 0 Then
                    If .Spo.s_pin = "" Then
                        Msg.Show("E0080", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Me.txtNidSpo.Focus()
                        Return False
                    End If
                End If
            Else
                ' Otherwise, any entered income needs an accepted ID. A rejected ID gives E0253,
                ' and a blank one gives the message from NidNull_Alert. The spouse side is checked
                ' only while its income box is visible.
                If txtIncomeInc.TextLength > 0 Then
                    If txtNidInc.TextLength > 0 AndAlso .Inc.s_pin = "" Then
                        Msg.Show("E0253", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Me.txtNidInc.Focus()
                        Return False
                    End If
                    If .Inc.s_pin = "" Then
                        Msg.Show(NidNull_Alert(), "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Me.txtNidInc.Focus()
                        Return False
                    End If
                End If
                If txtIncomeSpo.TextLength > 0 And txtIncomeSpo.Visible Then
                    If txtNidSpo.TextLength > 0 AndAlso .Spo.s_pin = "" Then
                        Msg.Show("E0253", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Me.txtNidSpo.Focus()
                        Return False
                    End If
                    If .Spo.s_pin = "" Then
                        Msg.Show(NidNull_Alert(), "ของคู่สมรส", "ข้อความปฏิเสธ")
                        Me.txtNidSpo.Focus()
                        Return False
                    End If
                End If
            End If

            ' If the insert reports False, execution falls off the end and the function returns
            ' Boolean's default, False.
            If InsertIncome2DB() Then
                Return True
            End If

        End With

    End Function

    ''' <summary>
    ''' The sender must expose DBFieldName. That column is set to Null on this object's row, with
    ''' single quotes in the ID doubled. It always returns 0.
    ''' </summary>
    Function Update65(sender As Object, e As EventArgs)
        Dim db As New SQLiteDatabase(DBPath)
        db.ExecuteNonQuery("Update IncomeObj Set " & sender.DBFieldName & "=Null Where ObjId='" & Replace(Data._objID, "'", "''") & "'")
        Return 0
    End Function

    Function RemoveInDB() As Boolean
        Dim db As New SQLiteDatabase(DBPath)
        ' The ObjID property is placed in the condition without quotes, unlike the quoted
        ' Data._objID used by the other methods.
        RemoveInDB = db.Delete("IncomeObj", "ObjId=" & ObjID)
    End Function

    ''' <summary>
    ''' Builds a map from column name to value out of every visible, non-empty iText that has a
    ''' DBFieldName, taken from the panels in LayoutPanel. Two such boxes with the same field name
    ''' would make Dictionary.Add throw. The method always returns True.
    ''' </summary>
    Function InsertIncome2DB() As Boolean
        Dim db As New SQLiteDatabase(DBPath)
        Dim DicKeyValue As New Dictionary(Of String, String)
        For Each child As Panel In LayoutPanel.Controls.OfType(Of Panel)
            For Each Iist As iText In child.Controls.OfType(Of iText)
                If Not Iist.DBFieldName = "" And Iist.TextLength > 0 And Iist.Visible Then _
                    DicKeyValue.Add(Iist.DBFieldName, Cur2Str(Iist.Text))
            Next
        Next
        ' For codes "300" and "3000", the six earner and spouse amount columns are written whether
        ' or not their boxes are visible or filled, overwriting any value collected above.
        If Data._code = "300" Or Data._code = "3000" Then
            If DicKeyValue.ContainsKey(Me.txtIncome.DBFieldName) = False Then
                DicKeyValue.Add(Me.txtIncome.DBFieldName, Cur2Str(Me.txtIncome.Text))
            Else
                DicKeyValue(Me.txtIncome.DBFieldName) = Cur2Str(Me.txtIncome.Text)
            End If
            If DicKeyValue.ContainsKey(Me.txtWth.DBFieldName) = False Then
                DicKeyValue.Add(Me.txtWth.DBFieldName, Cur2Str(Me.txtWth.Text))
            Else
                DicKeyValue(Me.txtWth.DBFieldName) = Cur2Str(Me.txtWth.Text)
            End If
            If DicKeyValue.ContainsKey(Me.txtIncomeInc.DBFieldName) = False Then
                DicKeyValue.Add(Me.txtIncomeInc.DBFieldName, Cur2Str(Me.txtIncomeInc.Text))
            Else
                DicKeyValue(Me.txtIncomeInc.DBFieldName) = Cur2Str(Me.txtIncomeInc.Text)
            End If
            If DicKeyValue.ContainsKey(Me.txtWthInc.DBFieldName) = False Then
                DicKeyValue.Add(Me.txtWthInc.DBFieldName, Cur2Str(Me.txtWthInc.Text))
            Else
                DicKeyValue(Me.txtWthInc.DBFieldName) = Cur2Str(Me.txtWthInc.Text)
            End If

            If DicKeyValue.ContainsKey(Me.txtIncomeSpo.DBFieldName) = False Then
                DicKeyValue.Add(Me.txtIncomeSpo.DBFieldName, Cur2Str(Me.txtIncomeSpo.Text))
            Else
                DicKeyValue(Me.txtIncomeSpo.DBFieldName) = Cur2Str(Me.txtIncomeSpo.Text)
            End If
            If DicKeyValue.ContainsKey(Me.txtWthSpo.DBFieldName) = False Then
                DicKeyValue.Add(Me.txtWthSpo.DBFieldName, Cur2Str(Me.txtWthSpo.Text))
            Else
                DicKeyValue(Me.txtWthSpo.DBFieldName) = Cur2Str(Me.txtWthSpo.Text)
            End If
        End If

        ' Nothing is written when no field was collected, which leaves any stored row untouched.
        If DicKeyValue.Count > 0 Then
            Dim tb As String = "IncomeObj"

            DicKeyValue.Add("ExpVis", Data.f_Charges)
            ' Without charges there are no expenses, so each net column takes its total.
            If Not Data.f_Charges Then
                DicKeyValue.Add(txtNetInc.DBFieldName, txtTotalInc.ValueDec)
                DicKeyValue.Add(txtNetSpo.DBFieldName, txtTotalSpo.ValueDec)
            End If
            DicKeyValue.Add(ChkBoxIndc1.DBFieldName, IIf(ChkBoxIndc1.Checked, 1, 0))
            DicKeyValue.Add(ChkBoxIndc2.DBFieldName, IIf(ChkBoxIndc2.Checked, 1, 0))
            DicKeyValue.Add("ObjID", Data._objID)
            DicKeyValue.Add("CodeInc", Data._code)
            Console.WriteLine(ComboRateInc.SelectedItem)
            Console.WriteLine(ComboRateSpo.SelectedItem)
            ' A list-style combo stores its selected item. An editable combo stores the parsed
            ' percentage from Data, and only when text was typed.
            If ComboRateInc.DropDownStyle = ComboBoxStyle.DropDownList Then
                DicKeyValue.Add(ComboRateInc.DBFieldName, ComboRateInc.SelectedItem)
                If ComboRateSpo.Visible Then DicKeyValue.Add(ComboRateSpo.DBFieldName, ComboRateSpo.SelectedItem)
            Else
                If ComboRateInc.Text.Length > 0 Then DicKeyValue.Add(ComboRateInc.DBFieldName, Data.Inc.d_percent)
                If ComboRateSpo.Text.Length > 0 Then If ComboRateSpo.Visible Then DicKeyValue.Add(ComboRateSpo.DBFieldName, Data.Spo.d_percent)
            End If
            ' Deleting first and then inserting makes the save a replace, keyed on ObjID.
            db.Delete(tb, "ObjID='" & Replace(Data._objID, "'", "''") & "'")
            db.Insert("IncomeObj", DicKeyValue)
        End If
        Return True
    End Function

    Private Sub ObjectID_Click(sender As Object, e As EventArgs) Handles ObjectID.Click
        ValidateValue()
    End Sub

    Private Sub ChkBoxExpMouseup(sender As Object, e As EventArgs)
        ' Finds the rows in xtest whose code is "300". If any exist, the message E0523 is shown
        ' and the same expense checkbox as the sender's, matched by name, is forced checked on
        ' each of those rows, with its selection routine run.
        Dim linqmode = From x In xtest Where x.Value.Data._code = "300" Select x.value
        Dim c As Integer = linqmode.Count()
        If c > 0 Then
            Msg.Show("E0523", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            If sender.name = "ChkBoxIndc1" Then
                For Each dd As iControl1 In linqmode
                    dd.ChkBoxIndc1.CheckState = CheckState.Checked
                    dd.ChkBoxIncExp_1_Select()
                Next
            Else
                For Each dd As iControl1 In linqmode
                    dd.ChkBoxIndc2.CheckState = CheckState.Checked
                    dd.ChkBoxIncExp_2_Select()
                Next
            End If
        End If

    End Sub

    Private Sub ChkBoxExpChanged(sender As Object, e As EventArgs)
        ' Only checking raises ChkBoxExpChk, carrying this row's code and object ID. Unchecking
        ' ChkBoxIndc2 clears the three expense boxes.
        If sender.Checked Then
            RaiseEvent ChkBoxExpChk(sender, Data._code, Data._objID)
        End If
        If sender Is ChkBoxIndc2 Then
            If ChkBoxIndc2.CheckState = CheckState.Unchecked Then
                txtExp.Clear()
                txtExpInc.Clear()
                txtExpSpo.Clear()
            End If
        End If
    End Sub

    Public Sub ChkBoxExpSelect(sender As Object)
        ' Any sender whose name differs from ChkBoxIndc1's runs the second option's routine.
        If sender.name = ChkBoxIndc1.Name Then ChkBoxIncExp_1_Select() Else ChkBoxIncExp_2_Select()
    End Sub

End Class
