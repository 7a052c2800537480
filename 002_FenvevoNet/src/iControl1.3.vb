' Manages one income-item row: total income and withholding, their split between the Inc and Spo
' sides through the rate combos, the age-65 amounts, and removing the row. Validation runs when
' TimerIncome or TimerWth fires, or when a box changes. Each accepted value is copied into Data,
' and for the 65 amounts into the shared Flag.I65Dic. Events (FinalWithChange, FinalTotal,
' Input65, RemovedButton_Click) let the owner recompute totals. The public properties set up
' layout, visibility and the rate lists before the row is used.
Imports System.Security.Cryptography
Imports Material.DB
Imports Fenvevo.Net.IncomeClass
Imports Fenvevo.Net.IncomeClass.Income

Partial Public Class iControl1
    Inherits UserControl

    ''' <summary>
    ''' Stops the timer so the check runs once. Income is rejected above 3,000,000,000, or when text
    ''' is present but parses to zero. If income is below withholding, the withholding box is
    ''' cleared instead. Otherwise each side whose rate is above zero is re-split. Data is written
    ''' at the end even after a rejection, so it then holds the cleared box's values.
    ''' </summary>
    Private Function ThinkAverageIncome()
        TimerIncome.Stop()
        With txtIncome
            If .ValueDbl > 3000000000.0 Then
                txtIncome.Clear()
                Msg.Show("E0548", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtIncome.Focus()
            End If

            ' A rejection above has already cleared the box, so this check and the next branch see
            ' empty text and clear both split boxes.
            If .Text.Length > 0 And .ValueDbl = 0.0 Then
                txtIncome.Clear() : Msg.Show("E0172", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtIncome.Focus()
            End If

            If .Text.Length > 0 Then
                If .ValueDbl < txtWth.ValueDbl Then
                    Msg.Show("E0055", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    txtWth.Clear()
                Else
                    If ComboRateInc.ToDbl > 0 Then Me.ThinkAverageComboRate_1()
                    If ComboRateSpo.ToDbl > 0 Then Me.ThinkAverageComboRate_2()
                End If
            Else : txtIncomeInc.Clear() : txtIncomeSpo.Clear()
            End If
        End With
        Data.d_income = txtIncome.ValueDbl
        Data.s_income = txtIncome.Text
    End Function

    ''' <summary>
    ''' Mirrors the income check from the withholding side: withholding above income is cleared with
    ''' the same E0055 notice. FinalWithChange is raised after Data is updated, whether or not the
    ''' value was accepted.
    ''' </summary>
    Private Function ThinkAveragWth()
        TimerWth.Stop()
        With txtWth
            If .Text.Length > 0 Then
                If .ValueDbl > txtIncome.ValueDbl Then
                    txtWth.Focus()
                    Msg.Show("E0055", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    txtWth.Clear()
                Else
                    If ComboRateInc.ToDbl > 0 Then Me.ThinkAverageComboRate_1()
                    If ComboRateSpo.ToDbl > 0 Then Me.ThinkAverageComboRate_2()
                End If
            Else : txtWthInc.Clear() : txtWthSpo.Clear()
            End If
        End With

        Data.d_wth = txtWth.ValueDbl
        Data.s_wth = txtWth.Text

        RaiseEvent FinalWithChange(Me.Tag, CurrentSet.incCode, Me.ObjID)
    End Function

    ''' <summary>
    ''' One handler serves both boxes and copies both sides every time, so FinalTotal always sees
    ''' current Inc and Spo figures.
    ''' </summary>
    Private Sub txtWthInc_TextChanged(sender As Object, e As EventArgs) Handles txtWthInc.TextChanged, txtWthSpo.TextChanged
        IncFinalWth = txtWthInc.ValueDbl : IncFiWthStr = txtWthInc.Text
        SpoFinalWth = txtWthSpo.ValueDbl : SpoFiWthStr = txtWthSpo.Text
        RaiseEvent FinalTotal()
    End Sub

    ''' <summary>
    ''' Runs only after a Yes. The row is moved back into TmpPanel, its label reset to the unfilled
    ''' template that NoLable formats, and its inputs cleared. Its database row is deleted by ObjID
    ''' with quotes doubled. DisposeObj and the event run last, after Data._objID has been used.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Dim re As MsgBoxResult = MsgBox("W0028: " & Msg.MsgCode("W0028"), MsgBoxStyle.YesNo, "ข้อความแจ้งเตือน")

        If re = MsgBoxResult.Yes Then
            Dim cDb As New SQLiteDatabase(Flag.DBPath)
            If TmpPanel IsNot Nothing Then TmpPanel.Controls.Add(Me)
            lblNo.Text = "{0}.เงินได้จาก"
            Clear() : btnRemove.Visible = True
            cDb.Delete("IncomeObj", "ObjID='" & Replace(Data._objID, "'", "''") & "'")
            DisposeObj()
            RaiseEvent RemovedButton_Click(Me)
        End If
    End Sub

    ''' <summary>
    ''' Inc share = income × rate / 100, for example 100,000 × 50 / 100 = 50,000, shown as
    ''' "50,000.00". The string-by-number product depends on VB's implicit conversion of
    ''' txtIncome.Text.
    ''' </summary>
    Private Function Cal() As Boolean
        If txtIncome.Text.Length > 0 And ComboRateInc.Text.Length > 0 Then
            txtIncomeInc.Text = (txtIncome.Text * (ComboRateInc.ToDbl / 100))
            txtIncomeInc.SetFormat("#,##0.00")
        End If

        If txtIncome.Text.Length > 0 And ComboRateSpo.Enabled = False Then

        End If
    End Function

    ''' <summary>
    ''' Returns a control's counterpart, found by Name through late binding. The checkboxes and rate
    ''' combos map across sides, but an NID box maps to the rate combo of its own side. An unknown
    ''' name gives Nothing.
    ''' </summary>
    Private Function ReverseObject(xObj) As Object
        Select Case xObj.name
            Case ChkBoxIndc1.Name : Return ChkBoxIndc2
            Case ChkBoxIndc2.Name : Return ChkBoxIndc1
            Case ComboRateInc.Name : Return ComboRateSpo
            Case ComboRateSpo.Name : Return ComboRateInc
            Case txtNidInc.Name : Return ComboRateInc
            Case txtNidSpo.Name : Return ComboRateSpo
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Leaves the box editable while empty and locks it once it has text; the result says whether
    ''' it is locked.
    ''' </summary>
    Private Function expRateSet() As Boolean
        If txtExprate.Text = "" Then
            txtExprate.ReadOnly = False
            Return False
        Else : txtExprate.ReadOnly = True
            Return True
        End If
    End Function

    ''' <summary>
    ''' Controls are matched by runtime type name, so only those four exact names are reset.
    ''' ComboIncom.ClearValue runs once for each iComboBox found. Errors are shown in a message box,
    ''' not rethrown.
    ''' </summary>
    Private Function Clear() As Boolean

        Try
            Dim panlist() As Panel = New Panel(2) {PanelIncom, PanelNid, Panel_Exprate}
            Dim ctrl As Object
            For Each p As Panel In panlist
                For Each ctrl In p.Controls
                    If ctrl.GetType.Name = "iTextCurrency" Then ctrl.text = ""
                    If ctrl.GetType.Name = "iTextNumber" Then ctrl.text = ""
                    If ctrl.GetType.Name = "iChkBox" Then ctrl.CheckState = CheckState.Unchecked
                    If ctrl.GetType.Name = "iComboBox" Then ctrl.text = "" : ComboIncom.ClearValue()
                Next
            Next

        Catch ex As Exception
            MsgBox("Clear on UserCon1 : " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Equal amounts pass; only withholding strictly above income fails.
    ''' </summary>
    Private Function ChkIncomeWth() As Boolean
        If txtWth.ValueDbl > txtIncome.ValueDbl Then Return False Else Return True
    End Function


    ''' <summary>
    ''' Reads and writes Enabled directly, so True leaves the box enabled.
    ''' </summary>
    Public Property txtExprateLock As Boolean
        Get
            Return txtExprate.Enabled
        End Get
        Set(value As Boolean)
            txtExprate.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' True makes the second checkbox visible.
    ''' </summary>
    Public Property ChkBoxIndc2Disable As Boolean
        Get
            Return ChkBoxIndc2.Visible
        End Get
        Set(value As Boolean)
            ChkBoxIndc2.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Hiding the panel first empties its currency and number boxes and unchecks its checkboxes;
    ''' combos are not touched. Height always follows PanelNid.Bottom + 2, and the control takes the
    ''' layout panel's size.
    ''' </summary>
    Public Property PanelExprateVisible As Boolean
        Get
            Return Panel_Exprate.Visible
        End Get
        Set(value As Boolean)
            If value = False Then
                For Each c In Panel_Exprate.Controls
                    If c.GetType.Name = "iTextCurrency" Then c.text = ""
                    If c.GetType.Name = "iTextNumber" Then c.text = ""
                    If c.GetType.Name = "iChkBox" Then c.CheckState = CheckState.Unchecked
                Next
            End If

            Panel_Exprate.Visible = value
            LayoutPanel.Height = PanelNid.Bottom + 2
            Me.Size = LayoutPanel.Size
        End Set
    End Property

    Public Property LayoutBGColor As Color
        Get
            Return LayoutPanel.BackColor
        End Get
        Set(value As Color)
            LayoutPanel.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns a new copy, or Nothing when empty. The setter gives both combos the same
    ''' items, and Nothing leaves the existing items as they are.
    ''' </summary>
    Public Property RateInComboList As Collections.ArrayList
        Get
            If ComboRateInc.Items.Count = 0 Then
                Return Nothing
            Else : Return New Collections.ArrayList(ComboRateInc.Items)
            End If
        End Get
        Set(value As Collections.ArrayList)
            If value IsNot Nothing Then
                ComboRateInc.Items.Clear() : ComboRateSpo.Items.Clear()
                ComboRateInc.Items.AddRange(value.ToArray)
                ComboRateSpo.Items.AddRange(value.ToArray)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads True only when both combos are Simple. Setting True also limits input to numbers.
    ''' Setting False does not undo InputNumOnly.
    ''' </summary>
    Public Property RateOpen As Boolean
        Get
            If ComboRateInc.DropDownStyle = ComboBoxStyle.Simple And ComboRateSpo.DropDownStyle = ComboBoxStyle.Simple Then Return True
            Return False
        End Get
        Set(value As Boolean)
            If value Then
                ComboRateInc.DropDownStyle = ComboBoxStyle.Simple
                ComboRateSpo.DropDownStyle = ComboBoxStyle.Simple
                ComboRateInc.InputNumOnly = True
                ComboRateSpo.InputNumOnly = True
            Else
                ComboRateInc.DropDownStyle = ComboBoxStyle.DropDownList
                ComboRateSpo.DropDownStyle = ComboBoxStyle.DropDownList
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter keeps the dictionary and loads its keys into ComboRateInc only. ComboRateSpo is
    ''' unchanged, and Nothing is ignored.
    ''' </summary>
    Public Property RateInInc As Dictionary(Of String, String)
        Get
            If RateInc Is Nothing Then Return Nothing Else Return RateInc
        End Get
        Set(value As Dictionary(Of String, String))
            If value IsNot Nothing Then
                RateInc = value
                ComboRateInc.Items.Clear()
                ComboRateInc.Items.AddRange(value.Keys.ToArray)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the whole label: setting "3" reads back as "3.เงินได้จาก", not "3".
    ''' </summary>
    Public Property NoLable As String
        Get
            Return lblNo.Text
        End Get
        Set(value As String)
            Dim lb As String = String.Format("{0}.เงินได้จาก", value)
            lblNo.Text = lb
        End Set
    End Property

    Public Property btnRemoveDisable As Boolean
        Get
            Return btnRemove.Visible
        End Get
        Set(value As Boolean)
            btnRemove.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' With close set, both boxes are locked. Otherwise a side is editable only when its rate is
    ''' above zero and its Flag age flag is set. Read-only boxes turn WhiteSmoke and are emptied, so
    ''' locking discards any amount already entered.
    ''' </summary>
    Public Sub _65Setting(Optional close As Boolean = False)
        If close Then
            txt65Inc.ReadOnly = close : txt65Spo.ReadOnly = close
        Else
            If ComboRateInc.ToDbl > 0 Then
                txt65Inc.ReadOnly = IIf(Flag.IncAgeOver, False, True)
            Else : txt65Inc.ReadOnly = True
            End If

            If ComboRateSpo.ToDbl > 0 Then
                txt65Spo.ReadOnly = IIf(Flag.SpoAgeOver, False, True)
            Else : txt65Spo.ReadOnly = True
            End If
        End If

        txt65Inc.BackColor = IIf(txt65Inc.ReadOnly, Color.WhiteSmoke, Color.White)
        txt65Spo.BackColor = IIf(txt65Spo.ReadOnly, Color.WhiteSmoke, Color.White)
        If txt65Inc.ReadOnly Then txt65Inc.Clear()
        If txt65Spo.ReadOnly Then txt65Spo.Clear()
    End Sub

    ''' <summary>
    ''' Three checks in order: the box must not exceed 190,000, must not exceed its paired box from
    ''' TextRefer, and its total across the group must pass the Util check.
    ''' </summary>
    Private Function ChkOver190K(sender As Object, e As EventArgs) As Double
        If sender.ValueDbl > 190000 Then
            sender.Clear() : sender.Focus()
            If sender.Focused = False Then sender.Focus()
            Msg.Show("E0052", IIf(sender.name = "txt65Inc", "ผู้มีเงินได้", "คู่สมรส"), "ข้อความปฏิเสธ")
        ElseIf sender.TextLength > 0 Then
            ' x(0) is the sender's own TextRefer pair and must exist.
            Dim x = From xs In TextRefer Where xs.Key Is sender
            Dim Spo = From xs In TextRefer Where xs.Key IsNot sender
            If sender.ValueDbl > x(0).Value.ValueDbl Then
                sender.Clear() : sender.Focus()
                Msg.Show("E0053", IIf(sender.name = "txt65Inc", "ผู้มีเงินได้", "คู่สมรส"), "ข้อความปฏิเสธ")
            Else
                ' IncList is every other item of this page (the rows of other pages are in the stored
                ' totals), so this item's earlier amount is left out of the sums; SpoList(0) is this
                ' item's own entry and must exist.
                Dim IncList = From xs In Flag.I65Dic
                              Where xs.Value._objID <> Data._objID And xs.Value._SFC = SFCode
                              Select xs.Value
                Dim SpoList = From xs In Flag.I65Dic
                              Where xs.Value._objID = Data._objID
                              Select xs.Value
                Dim InALL As Decimal = 0 : Dim SPAll As Decimal = 0

                For Each ob In IncList
                    InALL += ob._65Inc : SPAll += ob._65Spo
                Next

                Dim cDb As New SQLiteDatabase(Flag.DBPath)
                ' Blanks Inc65 and Spo65 for every row whose CodeInc starts with SFCode. The new
                ' amount below is written only to Flag.I65Dic.
                cDb.ExecuteNonQuery("Update IncomeObj Set Inc65=Null,Spo65=Null Where CodeInc Like '" & Replace(Me.SFCode, "'", "''") & "%'")
                If sender.name = "txt65Inc" Then
                    ' Example: entering 50,000 while other items sum to 120,000 checks 170,000. On
                    ' failure the box is cleared and this item's entry keeps its old amount.
                    If Util.ChkPerson65Amt(sender.ValueDbl + InALL) Then
                        SpoList(0)._65Inc = sender.ValueDbl
                    Else : sender.Clear() : sender.Focus()
                    End If
                Else
                    If Util.ChkWife65Amt(sender.ValueDbl + SPAll) Then
                        SpoList(0)._65Spo = sender.ValueDbl
                    Else : sender.Clear() : sender.Focus()
                    End If
                End If
                ' The paired total is recomputed even after a failed group check.
                Me.ThinkTolalOne(x(0).Value, e)
                RaiseEvent Input65(sender)
            End If
        Else
            ' An emptied box copies both sides' current amounts back into this item's dictionary
            ' entry.
            Flag.I65Dic(Data._objID)._65Inc = txt65Inc.ValueDec
            Flag.I65Dic(Data._objID)._65Spo = txt65Spo.ValueDec
        End If
    End Function

    ''' <summary>
    ''' Total = side income − its 65 amount, floored at zero: 100,000 − 190,000 gives 0. A side with
    ''' an empty income share keeps its previous total. The 65 values are then stored in Data for
    ''' both sides.
    ''' </summary>
    Private Sub Wth65TextChange()
        If txtIncomeInc.Text <> "" Then
            Dim tmp As Double = txtIncomeInc.ValueDbl - txt65Inc.ValueDbl : If tmp < 0 Then tmp = 0
            txtTotalInc.Text = CurFormat(tmp)
        End If

        If txtIncomeSpo.Text <> "" Then
            Dim tmp As Double = txtIncomeSpo.ValueDbl - txt65Spo.ValueDbl : If tmp < 0 Then tmp = 0
            txtTotalSpo.Text = CurFormat(tmp)
        End If

        Data.Inc.d_wth65 = txt65Inc.ValueDbl : Data.Inc.s_wth65 = txt65Inc.Text
        Data.Spo.d_wth65 = txt65Spo.ValueDbl : Data.Spo.s_wth65 = txt65Spo.Text
    End Sub

End Class
