' A WinForms user control that edits one income entry split across Inc and Spo columns, identified
' by a random ID that keys its entries in the shared Flag.I65Dic and Flag.IncList registries. The
' constructor builds the text-box reference map, registers the ID and wires key, timer, focus and
' rate handlers whose choice depends on SFCode. DestroyEvent and DisposeObj undo parts of that
' when the control is discarded. AddItemList fills iTemsList and the income-type combo, which
' SetIncomeClass needs before it can reload a saved IncomeObj row and switch the control to that
' row's ID. SumMode collapses the layout to a totals row, optionally with an expense rate.
#Region "Imports"

Imports System.Data.SQLite
Imports Material.Design

#End Region

Partial Public Class iControl1
    Inherits UserControl

    ''' <summary>
    ''' SF becomes SFCode, which picks the rate handlers below and the message code in
    ''' NidNull_Alert; AllowNull is only stored in AllowNullPin here.
    ''' </summary>
    Public Sub New(Optional SF As String = "", Optional AllowNull As Boolean = False)

        InitializeComponent()

        Me.Size = LayoutPanel.Size
        Abs = False
        AllowNullPin = AllowNull

        ' Pairs each box with its reference box: the Inc and Spo income boxes point to txtIncome,
        ' and the 65 and total boxes point to the income box of their own column.
        TextRefer = New Dictionary(Of iTextCurrency, iTextCurrency)
        TextRefer.Add(txtIncomeInc, txtIncome)
        TextRefer.Add(txtIncomeSpo, txtIncome)
        TextRefer.Add(txt65Inc, txtIncomeInc)
        TextRefer.Add(txt65Spo, txtIncomeSpo)
        TextRefer.Add(txtTotalInc, txtIncomeInc)
        TextRefer.Add(txtTotalSpo, txtIncomeSpo)

        SFCode = SF
        iTemsList = New List(Of IncItem)

        Randomize()
        Dim Obj65 As IncomeClass.x65
        ' Rnd returns a value from 0 up to but not including 1, so the ID runs from 1 to 99999;
        ' for example, Rnd = 0.5 gives Int(50000.5) = 50000.
        Dim RandomID As Integer = CInt(Int(99999 * Rnd() + 1))
        ObjectID.Tag = RandomID
        ' The designer text of ObjectID is used as the format template, so it must contain {0}.
        ' SetIncomeClass later overwrites it with a fixed pattern.
        ObjectID.Text = String.Format(ObjectID.Text, RandomID)

        CurrentSet = New IncItem
        Data = New IncomeClass
        Data._objID = CStr(RandomID)

        ' Registers a snapshot of the two 65 boxes under the new ID. SetIncomeClass removes this
        ' entry and adds it again under the loaded ID.
        Obj65 = New IncomeClass.x65 With {._objID = Data._objID, ._65Inc = txt65Inc.ValueDec, ._65Spo = txt65Spo.ValueDec, ._SFC = SF}
        Flag.I65Dic.Add(Data._objID, Obj65)

        Transform()

        ' Code "8" takes typed rates, so a key press stops the rate timers and leaving a box
        ' applies a rate not yet applied. "Non" wires no rate handlers, and other codes react to
        ' list selection.
        If SFCode = "8" Then
            AddHandler ComboRateInc.KeyPress, AddressOf TimerRate1.Stop
            AddHandler ComboRateSpo.KeyPress, AddressOf TimerRate2.Stop
            AddHandler ComboRateInc.KeyUp, AddressOf Rate_KeyUp
            AddHandler ComboRateSpo.KeyUp, AddressOf Rate_KeyUp
            AddHandler ComboRateInc.Leave, Sub() If ComboRateInc.ToDbl <> Data.Inc.d_percent Then TimerRate1_Tick(Nothing, Nothing)
            AddHandler ComboRateSpo.Leave, Sub() If ComboRateSpo.ToDbl <> Data.Spo.d_percent Then TimerRate2_Tick(Nothing, Nothing)
        ElseIf SFCode = "Non" Then
            Console.WriteLine("SFCode Is Non")
        Else
            AddHandler ComboRateInc.SelectedIndexChanged, AddressOf ThinkAverageComboRate_1
            AddHandler ComboRateSpo.SelectedIndexChanged, AddressOf ThinkAverageComboRate_2
        End If

        AddHandler ChkBoxIndc1.MouseUp, AddressOf ChkBoxExpMouseup
        AddHandler ChkBoxIndc2.MouseUp, AddressOf ChkBoxExpMouseup
        AddHandler ChkBoxIndc1.CheckedChanged, AddressOf ChkBoxExpChanged
        AddHandler ChkBoxIndc2.CheckedChanged, AddressOf ChkBoxExpChanged
        AddHandler txt65Inc.GotFocus, AddressOf Update65
        AddHandler txt65Spo.GotFocus, AddressOf Update65
        AddHandler txtIncome.TextChanged, AddressOf incomeChaged

        ' A key press stops the box's timer. The timers' Tick handlers and the Leave handlers at
        ' the end of this method both run the averaging, so a typed value is still applied when
        ' focus moves away before a tick.
        AddHandler txtIncome.KeyDown, AddressOf TimerIncome.Stop
        AddHandler txtIncome.KeyUp, AddressOf Txt_KeyUp
        AddHandler txtWth.KeyDown, AddressOf TimerWth.Stop
        AddHandler txtWth.KeyUp, AddressOf Txt_KeyUp
        AddHandler txtExp.KeyDown, AddressOf TimerExp.Stop
        AddHandler txtExp.KeyUp, AddressOf Txt_KeyUp

        AddHandler TimerIncome.Tick, AddressOf ThinkAverageIncome
        AddHandler TimerWth.Tick, AddressOf ThinkAveragWth
        AddHandler ComboIncom.SelectedIndexChanged, AddressOf ComboIncomeWhenUsrSelect

        AddHandler txt65Inc.KeyUp, AddressOf Txt65_KeyUp
        AddHandler txt65Spo.KeyUp, AddressOf Txt65_KeyUp
        AddHandler txt65Inc.Leave, AddressOf ChkOver190K
        AddHandler txt65Spo.Leave, AddressOf ChkOver190K
        AddHandler txt65Inc.TextChanged, AddressOf Wth65TextChange
        AddHandler txt65Spo.TextChanged, AddressOf Wth65TextChange
        AddHandler txtIncomeInc.TextChanged, AddressOf ThinkTolalOne
        AddHandler txtIncomeSpo.TextChanged, AddressOf ThinkTolalOne
        AddHandler txtWth.Leave, AddressOf ThinkAveragWth
        AddHandler txtIncome.Leave, AddressOf ThinkAverageIncome
    End Sub


    ''' <summary>
    ''' Removes only the handlers listed here. The SFCode "8" rate handlers, the 65 key, leave and
    ''' text handlers, and the txtExp handlers stay attached.
    ''' </summary>
    Public Sub DestroyEvent()

        ' When SFCode is "8" or "Non", these handlers were never added, and RemoveHandler then
        ' does nothing.
        RemoveHandler ComboRateInc.SelectedIndexChanged, AddressOf ThinkAverageComboRate_1
        RemoveHandler ComboRateSpo.SelectedIndexChanged, AddressOf ThinkAverageComboRate_2
        RemoveHandler ChkBoxIndc1.CheckedChanged, AddressOf ChkBoxExpChanged
        RemoveHandler ChkBoxIndc2.CheckedChanged, AddressOf ChkBoxExpChanged
        RemoveHandler txt65Inc.GotFocus, AddressOf Update65
        RemoveHandler txt65Spo.GotFocus, AddressOf Update65
        RemoveHandler txtIncome.TextChanged, AddressOf incomeChaged

        RemoveHandler txtIncome.KeyDown, AddressOf TimerIncome.Stop
        RemoveHandler txtIncome.KeyUp, AddressOf Txt_KeyUp
        RemoveHandler txtWth.KeyDown, AddressOf TimerWth.Stop
        RemoveHandler txtWth.KeyUp, AddressOf Txt_KeyUp

        RemoveHandler TimerIncome.Tick, AddressOf ThinkAverageIncome
        RemoveHandler TimerWth.Tick, AddressOf ThinkAveragWth
        RemoveHandler ComboIncom.SelectedIndexChanged, AddressOf ComboIncomeWhenUsrSelect

    End Sub

    ''' <summary>
    ''' Turns the control into a one-row totals view. Mode 1 drops the expense-rate panel, Mode 2
    ''' keeps it and shows Percent in it, and any other Mode leaves LayoutPanel's height unchanged.
    ''' </summary>
    Public Sub SumMode(Percent As Double, Optional Mode As Integer = 1)

        ComboIncom.Visible = False
        ComboRateInc.Enabled = False
        ' The rate combos are disabled and moved down to Me.Bottom instead of being hidden.
        ComboRateInc.Top = Me.Bottom
        ComboRateSpo.Enabled = False
        ComboRateSpo.Top = Me.Bottom

        LayoutPanel.Controls.Remove(PanelNid)

        Dim TopPos As Integer

        ' A Tag of 999 marks the iText boxes and labels that stay visible; any other Tag,
        ' including none, hides them.
        For Each Txt As iText In PanelIncom.Controls.OfType(Of iText)()
            If Not Txt.Tag = 999 Then
                Txt.Visible = False
            End If
        Next

        For Each Lbl As Label In PanelIncom.Controls.OfType(Of Label)()
            If Not Lbl.Tag = 999 Then
                Lbl.Visible = False
            End If
        Next

        TopPos = 0
        Label1.Top = TopPos
        Label1.Left = 56
        Label2.Top = TopPos
        Label2.Left = 125
        txtTotalInc.Top = TopPos
        txtTotalSpo.Top = TopPos

        ' Two pixels taller than one text box, because only the totals row remains.
        PanelIncom.Height = txtTotalInc.Height + 2

        If Mode = 1 Then
            LayoutPanel.Controls.Remove(Panel_Exprate)
            LayoutPanel.Height = PanelIncom.Bottom + 2
        ElseIf Mode = 2 Then
            txtExprate.Text = CStr(Percent)
            LayoutPanel.Height = Panel_Exprate.Bottom + 1
        End If

    End Sub

    ''' <summary>
    ''' Clears both registries under Data._objID, so it must run while Data still holds the current
    ''' ID. Once iTemsList is Nothing, AddItemList throws, so the control cannot be refilled
    ''' afterwards.
    ''' </summary>
    Public Sub DisposeObj()

        Flag.I65Dic.Remove(Data._objID)
        Flag.IncList.Remove(Data._objID)
        tmpIncSelected = Nothing
        CurrentSet = Nothing
        iTemsList = Nothing

    End Sub

    ''' <summary>
    ''' For example, SFCode "5" gives "E0305", while "", "Non" or any code outside 3 to 8 keeps the
    ''' default "E0080".
    ''' </summary>
    Public Function NidNull_Alert() As String

        Dim MsgCode As String = "E0080"

        Select Case SFCode
            Case "3"
                MsgCode = "E0303"
            Case "4"
                MsgCode = "E0304"
            Case "5"
                MsgCode = "E0305"
            Case "6"
                MsgCode = "E0306"
            Case "7"
                MsgCode = "E0307"
            Case "8"
                MsgCode = "E0308"
        End Select

        Return MsgCode

    End Function

    ''' <summary>
    ''' Only code "843" is computed; every other code returns 0. Above 300,000 the result is 180,000
    ''' plus 40% of the excess, so 500,000 gives 180,000 + 200,000 × 0.4 = 260,000.
    ''' </summary>
    Public Function ThinkIncomeSP(Income As Decimal, IncomeCode As String) As Decimal

        Dim Result As Decimal
        Result = 0

        Select Case IncomeCode
            Case "843"
                Result = Income - 300000
                If Result > 0 Then
                    Result = CDec(180000 + CDbl(Income - 300000) * 0.4)
                End If
                ' This is reached when Income is 300,000 or less, so 300,000 gives 180,000 and
                ' matches the upper rule at the boundary. A negative income gives a negative
                ' result.
                If Result <= 0 Then
                    Result = CDec(CDbl(Income) * 0.6)
                End If
        End Select

        Return Result

    End Function

    ''' <summary>
    ''' Does nothing unless IncomeObj has a row for IncCs._objID. It returns True whether or not a
    ''' row is found.
    ''' </summary>
    Public Function SetIncomeClass(IncCs As IncomeClass) As Boolean

        Dim db As New Material.DB.SQLiteDatabase(Flag.DBPath)
        Dim dt As DataTable
        Dim sql As String
        Dim TableName As String = "IncomeObj"
        Dim SelItem As IEnumerable(Of IncItem)
        Dim Obj65 As IncomeClass.x65
        Dim RateInc As String
        Dim ItemInc As Object
        Dim RateSpo As String
        Dim ItemSpo As Object
        Dim NewRate As Double
        Dim Pnl As Panel
        Dim Txt As iText
        Dim NoFormatFields As String

        sql = "select * from " & TableName & " where ObjID='" & Replace(IncCs._objID, "'", "''") & "'"
        dt = db.GetDataTable(sql)

        If dt.Rows.Count > 0 Then

            ' The match is by code and the selection is by text, so this works even when the combo
            ' order differs from iTemsList.
            SelItem = iTemsList.Where(Function(x) x.incCode = IncCs._code)
            ComboIncom.SelectedItem = SelItem.ElementAtOrDefault(0).incText
            txtIncome.Text = IncCs.s_income

            ' Built before the row is loaded. Its 65 values are overwritten further down, once the
            ' boxes have been filled.
            Obj65 = New IncomeClass.x65 With {._objID = Data._objID, ._65Inc = txt65Inc.ValueDec, ._65Spo = txt65Spo.ValueDec}

            ' Removes the entries under the old random ID before Data takes the loaded ID.
            ' Otherwise the old entries would stay in the registries with nothing left to remove
            ' them.
            Flag.IncList.Remove(Data._objID)
            Flag.I65Dic.Remove(Data._objID)

            Data._objID = IncCs._objID
            ObjectID.Tag = IncCs._objID
            ObjectID.Text = String.Format("Object ID : {0}", IncCs._objID)

            PanelExprateVisible = CBool(dt.Rows(0)("ExpVis"))
            ' The checkbox states are restored only when the saved row marks the expense panel as
            ' visible.
            If PanelExprateVisible Then
                ChkBoxIndc1.Checked = CBool(dt.Rows(0)("ExpChkPer"))
                ChkBoxIndc2.Checked = CBool(dt.Rows(0)("ExpChkTru"))
            End If

            If ComboRateInc.DropDownStyle = ComboBoxStyle.DropDownList Then

                ' Stored and listed rates are compared after CurFormat on both sides. An empty
                ' stored value selects nothing and leaves the current item.
                RateInc = Conversion.CurFormat(dt.Rows(0)(ComboRateInc.DBFieldName).ToString)
                For Each ItemInc In ComboRateInc.Items
                    If RateInc <> "" AndAlso Conversion.CurFormat(ItemInc) = RateInc Then
                        ComboRateInc.SelectedItem = ItemInc
                        Exit For
                    End If
                Next

                If ComboRateSpo.Visible Then
                    RateSpo = Conversion.CurFormat(dt.Rows(0)(ComboRateSpo.DBFieldName).ToString)
                    For Each ItemSpo In ComboRateSpo.Items
                        If RateSpo <> "" AndAlso Conversion.CurFormat(ItemSpo) = RateSpo Then
                            ComboRateSpo.SelectedItem = ItemSpo
                            Exit For
                        End If
                    Next
                End If

            Else

                If ComboRateInc.Visible Then
                    ComboRateInc.Text = dt.Rows(0)(ComboRateInc.DBFieldName).ToString
                End If

                If ComboRateSpo.Visible Then
                    ComboRateSpo.Text = dt.Rows(0)(ComboRateSpo.DBFieldName).ToString
                    ' Free-typed rates are capped so that the two columns never total more than
                    ' 100. For example, Inc 70 and a stored Spo 40 give Spo 30.00.
                    If ComboRateInc.ToDbl + ComboRateSpo.ToDbl > 100 Then
                        NewRate = 100 - ComboRateInc.ToDbl
                        ComboRateSpo.SelectedItem = Nothing
                        ComboRateSpo.SelectedIndex = -1
                        ComboRateSpo.Text = NewRate.ToString("0.00")
                    End If
                End If

            End If

            Data.Inc.d_percent = ComboRateInc.ToDbl
            Data.Spo.d_percent = ComboRateSpo.ToDbl

            ' Only panels placed directly in LayoutPanel are scanned. Each visible iText that has
            ' a DBFieldName must name an IncomeObj column, because the row is indexed by that
            ' name.
            For Each Pnl In LayoutPanel.Controls.OfType(Of Panel)()
                For Each Txt In Pnl.Controls.OfType(Of iText)()
                    NoFormatFields = "IncNid SpoNid ExpRate"
                    If Not Txt.DBFieldName Is Nothing And Txt.Visible Then
                        ' InStr is a substring test against this space-separated list. Matching
                        ' names are copied raw and all others are passed through CurFormat.
                        If InStr(NoFormatFields, Txt.DBFieldName) > 0 Then
                            Txt.Text = dt.Rows(0)(Txt.DBFieldName).ToString
                        Else
                            Txt.Text = Conversion.CurFormat(dt.Rows(0)(Txt.DBFieldName).ToString)
                        End If
                    End If
                Next
            Next

            Obj65._objID = IncCs._objID
            Obj65._65Inc = txt65Inc.ValueDec
            Obj65._65Spo = txt65Spo.ValueDec
            Obj65._SFC = SFCode
            Flag.I65Dic.Add(IncCs._objID, Obj65)

            ' The item is added to Flag.IncList only when the income item has a group, so grouped
            ' items are tracked with both rates.
            If SelItem.ElementAtOrDefault(0).incGroup IsNot Nothing Then
                tmpIncSelected = New Inclist With {.ObjId = Data._objID,
                                                   .IncCode = SelItem.ElementAtOrDefault(0).incCode,
                                                   .Group = SelItem.ElementAtOrDefault(0).incGroup,
                                                   .RateInc = Data.Inc.d_percent,
                                                   .RateSpo = Data.Spo.d_percent}
                Flag.IncList.Add(Data._objID, tmpIncSelected)
            End If

            _65Setting(False)

        End If

        Return True

    End Function

    ''' <summary>
    ''' Keeps iTemsList and the combo in step by adding the item to the list and its text to the
    ''' combo together.
    ''' </summary>
    Public Function AddItemList(IncomeCode As String, IncomeText As String, Optional ExpEnable As Boolean = False, Optional ExpRate As Integer = 0, Optional ExpMax As Integer = 0, Optional InputRate As Boolean = True) As Boolean

        Dim Result As Boolean
        Dim NewItem As IncItem

        NewItem = New IncItem With {.incCode = IncomeCode,
                                    .incText = IncomeText,
                                    .incExp = ExpEnable,
                                    .incInputRate = InputRate,
                                    .incExpRate = ExpRate,
                                    .incExpMax = ExpMax}

        iTemsList.Add(NewItem)
        ComboIncom.Items.Add(IncomeText)

        Return Result

    End Function

    Public Function AddItemList(xincItem As List(Of IncItem)) As Boolean

        ' Takes the caller's list itself rather than a copy. Items without text go into iTemsList
        ' but never appear in the combo.
        iTemsList = xincItem

        Dim Result As Boolean

        For Each Item As IncItem In xincItem
            If Item.incText IsNot Nothing Then
                ComboIncom.Items.Add(Item.incText)
            End If
        Next

        Return Result

    End Function

    Public ReadOnly Property ObjID As String
        Get
            ' This value changes when SetIncomeClass loads a saved row.
            Return Data._objID
        End Get
    End Property

    Public Property PanelForRemove As FlowLayoutPanel
        Get
            ' Returns TmpPanel cast back to FlowLayoutPanel, the type the setter stores.
            Return CType(TmpPanel, FlowLayoutPanel)
        End Get
        Set(value As FlowLayoutPanel)
            TmpPanel = value
        End Set
    End Property

    Protected Overrides Sub OnTabIndexChanged(e As EventArgs)
        MyBase.OnTabIndexChanged(e)
    End Sub

    Private Sub ChkIncomeOverFlow(sender As Object, e As EventArgs) Handles txtIncome.LostFocus

        ' Both bounds are inclusive. The check runs each time txtIncome loses focus, so the
        ' warning can show again on every exit.
        If txtIncome.ValueDbl >= 1000000000 And txtIncome.ValueDbl <= 3000000000 Then
            Msg.Show("W0037", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
        End If
        '1,000,000,000 - 3,000,000,000

    End Sub

    Private Sub MeLoad(sender As Object, e As EventArgs) Handles Me.Load

        Dim MyText As String = ""

        ' Repeats the constructor's sizing so the control picks up any change to LayoutPanel's
        ' height made before it loads, such as by SumMode.
        Me.Size = LayoutPanel.Size

    End Sub

    Private Sub ComboIncom_DropDown(sender As Object, e As EventArgs) Handles ComboIncom.DropDown

        ' Sets the combo's own width through late binding on sender each time its list opens.
        sender.Width = 368

    End Sub
End Class
