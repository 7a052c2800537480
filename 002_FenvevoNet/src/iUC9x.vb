' Implements an income-entry control whose amounts are split between an "Inc" side and a "Spo"
' side by the percentages picked in ComboRateInc and ComboRateSpo. For each side it derives a
' total after the 65 exemption, a tax and a net figure, and it stores the row in the SQLite table
' PND409_DET keyed by ObjId. The constructor registers ObjId in the shared Flag.I65Dic and wires
' handlers by each field's Tag or TagID. ValueTotChg splits the amounts when a field is left or a
' combo changes, and ValueSubChg recomputes each stage on TextChanged. ChkExp65 checks 65 amounts
' against the sum held by all instances with the same SFCode in Flag.I65Dic, and Sync65 keeps this
' instance's entry current.
Option Explicit On
Imports Material.Design
Imports Material.DB

Public Class iUC9x
    ''' <summary>
    ''' Set to "9" in the constructor; ChkExp65 sums only the Flag.I65Dic entries carrying this same
    ''' code.
    ''' </summary>
    Dim SFCode As String
    ''' <summary>
    ''' Starts as a random key and is replaced by f409_No in LoadData; it is both the Flag.I65Dic
    ''' key (as a string) and the PND409_DET row key.
    ''' </summary>
    Dim ObjId As Integer
    Dim CFlag As Boolean


    Public Sub New()
        ' This call is required by the Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Randomize()
        ' Int(9999 * Rnd()) ranges over 0..9998, so r ranges over 1..9999; for example, Rnd = 0.5
        ' gives Int(4999.5) + 1 = 5000. The Add below needs this key to be absent from
        ' Flag.I65Dic.
        Dim r As Integer = CInt(Int((9999 * Rnd()) + 1))
        SFCode = "9"
        ObjId = r
        ObjectID.Tag = r
        ' The designer text of ObjectID is used as a format pattern, and any {0} in it receives r.
        ObjectID.Text = String.Format(ObjectID.Text, r)
        ' Seeds this instance's 65 entry so that other instances' ChkExp65 calls can include it in
        ' their sums.
        Dim y65 = New IncomeClass.x65 With {._objID = CStr(ObjId), ._65Inc = txt65Inc.ValueDec, ._65Spo = txt65Spo.ValueDec, ._SFC = SFCode}
        Flag.I65Dic.Add(CStr(ObjId), y65)
        ' Entering either 65 field nulls its own database column for this row through Update65.
        AddHandler txt65Inc.GotFocus, AddressOf Update65
        AddHandler txt65Spo.GotFocus, AddressOf Update65

        ' KeyUp validates the typed amount, while TextChanged mirrors both 65 values into
        ' Flag.I65Dic; the mirroring happens before KeyUp fires.
        AddHandler txt65Inc.KeyUp, AddressOf ChkExp65
        AddHandler txt65Spo.KeyUp, AddressOf ChkExp65
        AddHandler txt65Inc.TextChanged, AddressOf Sync65
        AddHandler txt65Spo.TextChanged, AddressOf Sync65

        AddHandler ComboRateInc.SelectedIndexChanged, AddressOf ValueTotChg
        AddHandler ComboRateSpo.SelectedIndexChanged, AddressOf ValueTotChg
        ' iText fields are walked in tab order; Tag routes Leave to ValueTotChg, and TagID routes
        ' TextChanged to the stage recalculation or the final-total relay.
        Dim x = From v In Me.Controls.OfType(Of iText)() Order By v.TabIndex
        For Each d As iText In x
            If d.Tag = "Income" Then AddHandler d.Leave, AddressOf ValueTotChg
            If d.Tag = "ExpTot" Then AddHandler d.Leave, AddressOf ValueTotChg
            If d.Tag = "WthTot" Then AddHandler d.Leave, AddressOf ValueTotChg
            ' Fields with TagID "Tax" also get txtYear_LostFocus, which rejects a non-empty value
            ' equal to zero.
            If d.TagID = "Tax" Then AddHandler d.TextChanged, AddressOf ValueSubChg : AddHandler d.LostFocus, AddressOf txtYear_LostFocus
            If d.TagID = "Incm" Then AddHandler d.TextChanged, AddressOf ValueSubChg
            If d.TagID = "Net" Then AddHandler d.TextChanged, AddressOf ValueSubChg
            If d.TagID = "Final" Then AddHandler d.TextChanged, AddressOf ValueSendTotal

        Next
        Transform()
    End Sub

    Public Event FinalTotal()
    Public Event Input65(ByVal sender As Object)
    Public Event RemovedButton_Click(ByVal sender As Object)

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' Returns "" when the amount is empty or the rate is zero, which blanks the target field;
    ''' otherwise it returns the formatted product. For example, "200000" with r = 0.5 gives
    ''' CurFormat(100000).
    ''' </summary>
    Private Function IncomePerRate(ByVal s As String, ByVal r As Double) As String
        Dim v As Double = 0.0
        If s = "" Or r = 0 Then Return ""
        Return CurFormat(CDbx(s) * CDbx(r))
    End Function

    ''' <summary>
    ''' The sender is either an iText (from Leave) or a combo (from SelectedIndexChanged) and is
    ''' used late-bound; its Tag selects which derived fields are recomputed.
    ''' </summary>
    Private Sub ValueTotChg(ByVal sender As Object, ByVal e As EventArgs)
        If sender.Tag = "Income" Then
            Dim flag As Boolean
            Dim Ret As String = ""


            ' A non-empty entry that parses to zero, or any value above 3,000,000,000, is
            ' rejected. The input field and the dependent 65, expense and withheld fields are then
            ' cleared, and the remaining steps are skipped.
            If sender.TextLength > 0 And sender.ValueDec = 0 Then
                flag = True : Ret = "E0172"
            End If
            If sender.ValueDbl > 3000000000 Then
                flag = True : Ret = "E0548"
            End If

            If flag Then
                txt65Inc.Clear()
                txt65Spo.Clear()
                txtExpInc.Clear()
                txtWth.Clear()
                sender.Clear()
                Msg.Show(Ret, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                sender.Focus()
                Exit Sub
            End If

            ' This range is inclusive, so exactly 3,000,000,000 passes the rejection above but
            ' still shows the warning.
            If sender.ValueDbl >= 1000000000 And sender.ValueDbl <= 3000000000 Then
                Msg.Show("W0037", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
            End If
            ' Emptying the income field resets every field and both combos through ClearAll.
            If sender.text = "" Then ClearAll()

        End If
        ' This check runs for every sender. On a single-line If, all colon-joined statements are
        ' conditional, so the clear and the focus run only when the withheld amount exceeds the
        ' income.
        If txtWth.ValueDbl > txtIncome.ValueDbl Then Msg.Show("E0055", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : txtWth.Clear() : txtWth.Focus()
        If sender.tag = "ExpTot" And txtExp.ValueDbl > txtIncome.ValueDbl Then Msg.Show("I0003", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
        ' The combo percentage is turned into a fraction, so "60" becomes 0.6.
        Dim PerIncInc As Double = ComboRateInc.ToDbl / 100.0
        Dim PerIncSpo As Double = ComboRateSpo.ToDbl / 100.0
        ' Each derived field is refreshed only when its source field or that side's combo
        ' triggered the call. For example, an income of 1,000,000 with Inc at 60 and Spo at 40
        ' gives 600,000 and 400,000.
        If sender.Tag = "ComInc" Or sender.tag = "Income" Then txtIncomeInc.Text = IncomePerRate(txtIncome.Text, PerIncInc)
        If sender.Tag = "ComInc" Or sender.tag = "ExpTot" Then txtExpInc.Text = IncomePerRate(txtExp.Text, PerIncInc)
        If sender.Tag = "ComInc" Or sender.tag = "WthTot" Then txtWthInc.Text = IncomePerRate(txtWth.Text, PerIncInc)
        'ComSpo
        If sender.Tag = "ComSpo" Or sender.tag = "Income" Then txtIncomeSpo.Text = IncomePerRate(txtIncome.Text, PerIncSpo)
        If sender.Tag = "ComSpo" Or sender.tag = "ExpTot" Then txtExpSpo.Text = IncomePerRate(txtExp.Text, PerIncSpo)
        If sender.Tag = "ComSpo" Or sender.tag = "WthTot" Then txtWthSpo.Text = IncomePerRate(txtWth.Text, PerIncSpo)

        If sender.Tag = "ComInc" Then

            With ComboRateInc
                ' Deselecting the Inc share to index 0 clears its year field, and it also clears
                ' the Spo side if that side has a selection.
                If .SelectedIndex = 0 Then
                    txtYearInc.Clear() : If ComboRateSpo.SelectedIndex > 0 Then ClearBySite("Spo")
                End If
                ' The 65 exemption is editable only when this side has a share and Flag.inc._ageOver is
                ' set.
                If .ToDbl > 0.0 Then
                    txt65Inc.ReadOnly = Not Flag.inc._ageOver
                    txtYearInc.ReadOnly = False
                Else
                    txtYearInc.ReadOnly = True
                    txt65Inc.ReadOnly = True
                End If
                txt65Inc.BackColor = IIf(CBool(txt65Inc.ReadOnly), Color.Gainsboro, Color.White)

                ' Because this is a single-line If, both txt65Spo.Clear and the nested ClearBySite
                ' run only when index 1 is selected.
                If .SelectedIndex = 1 Then txt65Spo.Clear() : If ComboRateSpo.Visible Then ClearBySite("Spo")
            End With

        End If

        If sender.Tag = "ComSpo" Then

            With ComboRateSpo
                ' Mirrors the ComInc branch with the sides swapped; at index 1 both statements
                ' after Then are conditional.
                If ComboRateSpo.SelectedIndex = 0 Then
                    txtYearSpo.Clear() : If ComboRateInc.SelectedIndex > 0 Then ClearBySite("Inc")
                End If
                If .ToDbl > 0.0 Then
                    txt65Spo.ReadOnly = Not Flag.spo._ageOver
                    txtYearSpo.ReadOnly = False
                Else
                    txtYearSpo.ReadOnly = True
                    txt65Spo.ReadOnly = True
                End If
                txt65Spo.BackColor = IIf(CBool(txt65Spo.ReadOnly), Color.Gainsboro, Color.White)

                If .SelectedIndex = 1 Then txt65Inc.Clear() : ClearBySite("Inc")
            End With
        End If
    End Sub
    ''' <summary>
    ''' A sender Tag of "Inc" selects the Inc fields, and any other Tag selects the Spo fields;
    ''' TagID picks the stage (Incm, Tax or Net).
    ''' </summary>
    Private Sub ValueSubChg(ByVal sender As Object, ByVal e As EventArgs)

        If sender.Tag = "Inc" Then

            If sender.TagID = "Incm" Then
                ' Only a Nothing text clears the 65 field here; an empty string falls through to
                ' the comparison and to Think.
                If txtIncomeInc.Text Is Nothing Then
                    txt65Inc.Clear()
                Else
                    ' A 65 amount larger than the side's income is cleared. The total is income
                    ' minus the 65 amount, floored at zero; for example, 500,000 - 190,000 =
                    ' 310,000.
                    If txt65Inc.ValueDec > txtIncomeInc.ValueDec Then
                        txt65Inc.Clear()
                        Msg.Show("E0053", "ผู้มีเงินได้", "ข้อความปฏิเสธ")
                    End If
                    txtTotalInc.Text = Think(txtIncomeInc.Text, txt65Inc.Text, -1, False)
                End If
            End If

            If sender.TagID = "Tax" Then
                txtTaxInc.Text = ThinkTax(txtTotalInc.Text, txtExpInc.Text, txtYearInc.Text)
            End If
            If sender.TagID = "Net" Then
                ' Net is tax minus withheld, computed with n = True so that it may go negative.
                txtNetInc.Text = Think(txtTaxInc.Text, txtWthInc.Text, -1, True)
            End If
        Else

            If sender.TagID = "Incm" Then
                If txtIncomeSpo.Text Is Nothing Then
                    txt65Spo.Clear()
                Else
                    If txt65Spo.ValueDec > txtIncomeSpo.ValueDec Then
                        txt65Spo.Clear()
                        Msg.Show("E0053", "คู่สมรส", "ข้อความปฏิเสธ")
                    End If
                    txtTotalISpo.Text = Think(txtIncomeSpo.Text, txt65Spo.Text, -1, False)
                End If
            End If

            If sender.TagID = "Tax" Then
                txtTaxSpo.Text = ThinkTax(txtTotalISpo.Text, txtExpSpo.Text, txtYearSpo.Text)
            End If
            If sender.TagID = "Net" Then
                txtNetSpo.Text = Think(txtTaxSpo.Text, txtWthSpo.Text, -1, True)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Returns "" only when both inputs are empty, and a single empty input counts as 0. The result
    ''' is a + b * oper, clamped at zero unless n is True; for example, Think("100", "250", -1,
    ''' True) gives -150.
    ''' </summary>
    Private Function Think(ByVal at As String, ByVal bt As String, Optional ByVal oper As Integer = 1, Optional ByVal n As Boolean = False) As String
        If at = "" And bt = "" Then Return ""
        Dim a As Double = CDbx(at)
        Dim b As Double = CDbx(bt)
        Dim c As Double = 0
        c = a + (b * oper)
        If Not n Then
            If c < 0.0 Then c = 0.0
        End If
        Return CurFormat(c)

    End Function
    ''' <summary>
    ''' Requires a total and a non-zero year value. The taxable amount (a - b, floored at 0) is
    ''' averaged over the years (capped at 10), run through the brackets, multiplied back by the
    ''' years, and capped at 20% of a.
    ''' </summary>
    Private Function ThinkTax(ByVal Ax As String, ByVal Bx As String, ByVal yx As String) As String
        If Ax = "" Or yx = "" Then Return ""

        Dim a, b, c As Decimal
        c = 0 : a = CDbx(Ax) : b = CDbx(Bx)
        Dim y As Decimal = CDbx(yx)
        If y = 0 Then
            Return ""
        End If
        c = a - b


        If c <= 0 Then c = 0

        If y > 10 Then y = 10
        c = c / y
        ' The first matching Case wins, so a shared bound such as 150000 takes the lower bracket.
        ' Each added constant is the tax on all lower brackets: 7500 = 150000*0.05, 15000 = 7500 +
        ' 150000*0.05, 35000 = 15000 + 200000*0.1, and so on up to 972500.
        Select Case c
            Case 0 To 150000
                c = c * 0.05
            Case 150000 To 300000
                c = c - 150000 : c = c * 0.05 : c = c + 7500
            Case 300000 To 500000
                c = c - 300000 : c = c * 0.1 : c = c + 15000
            Case 500000 To 750000
                c = c - 500000 : c = c * 0.15 : c = c + 35000
            Case 750000 To 1000000
                c = c - 750000 : c = c * 0.2 : c = c + 72500
            Case 1000000 To 2000000
                c = c - 1000000 : c = c * 0.25 : c = c + 122500
            Case 2000000 To 4000000
                c = c - 2000000 : c = c * 0.3 : c = c + 372500
            Case Else
                c = c - 4000000 : c = c * 0.35 : c = c + 972500
        End Select
        ' For example, a = 1,000,000, b = 200,000 and y = 2 give 400,000 per year. That yields
        ' 15,000 + 100,000*0.1 = 25,000, times 2 = 50,000, which is below the cap of 200,000.
        c = c * y

        If c > a * 0.2 Then c = a * 0.2

        Return CurFormat(c)

    End Function
    ''' <summary>
    ''' Any value CDec cannot convert, including "", becomes 0, so the callers treat blank fields as
    ''' zero.
    ''' </summary>
    Private Function CDbx(ByVal Obj As Object) As Decimal
        Try
            Return CDec(Obj)
        Catch ex As Exception
            Return 0.0
        End Try
    End Function
    Private Sub ValueSendTotal()
        RaiseEvent FinalTotal()
    End Sub
    ''' <summary>
    ''' Get and Set map directly to btnRemove.Visible, so True shows the remove button.
    ''' </summary>
    Public Property btnRemoveDisable() As Boolean
        Get
            Return Me.btnRemove.Visible
        End Get
        Set(ByVal Value As Boolean)
            btnRemove.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' Set wraps the value in a fixed pattern such as "3. …", and Get returns the whole label, so a
    ''' value does not round-trip unchanged.
    ''' </summary>
    Public Property NoLable() As String
        Get
            Return lblNo.Text
        End Get
        Set(ByVal Value As String)
            Dim s As String = String.Format("{0}. เงินได้จาก การขายอสังหาริมทรัพย์", Value)
            lblNo.Text = s
        End Set
    End Property
    Public Function ValidateValue() As Boolean

        ' Joins the eight derived and year fields and logs the result. The check below compares it
        ' with "" using Is (a reference test) and throws rather than returning False.
        Dim ByPass As String = ""
        If txtIncomeInc.Text IsNot Nothing Then ByPass &= txtIncomeInc.Text
        If txtExpInc.Text IsNot Nothing Then ByPass &= txtExpInc.Text
        If txtWthInc.Text IsNot Nothing Then ByPass &= txtWthInc.Text
        If txtYearInc.Text IsNot Nothing Then ByPass &= txtYearInc.Text
        If txtIncomeSpo.Text IsNot Nothing Then ByPass &= txtIncomeSpo.Text
        If txtExpSpo.Text IsNot Nothing Then ByPass &= txtExpSpo.Text
        If txtWthSpo.Text IsNot Nothing Then ByPass &= txtWthSpo.Text
        If txtYearSpo.Text IsNot Nothing Then ByPass &= txtYearSpo.Text
        Console.WriteLine("byPass = " & ByPass)
        If ByPass Is "" Then Throw New Exception("byPass")

        Dim IncFlag, SpoFlag As Boolean
        ' A side counts as active when its combo percentage is above zero, and at least one side
        ' must be active.
        IncFlag = IIf(ComboRateInc.ToDbl <= 0.0, False, True)
        SpoFlag = IIf(ComboRateSpo.ToDbl <= 0.0, False, True)

        If Not IncFlag And Not SpoFlag Then Msg.Show("E0333", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : Return False

        ' The checks run in order; the first failure shows its message, focuses the field and
        ' returns False.
        If txtIncome.Text = "" Then Msg.Show("E0121", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : txtIncome.Focus() : Return False
        If txtExp.Text = "" Then Msg.Show("E0079", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : txtExp.Focus() : Return False
        If IncFlag Then
            If txtYearInc.Text = "" Then Msg.Show("E0071", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : txtYearInc.Focus() : Return False
            If txtYearInc.ValueDbl = 0.0 Then Msg.Show("E0071", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : txtYearInc.Focus() : Return False
        End If
        If SpoFlag Then
            If txtYearSpo.Text = "" Then Msg.Show("E0071", "คู่สมรส", "ข้อความปฏิเสธ") : txtYearSpo.Focus() : Return False
            If txtYearSpo.ValueDbl = 0.0 Then Msg.Show("E0071", "คู่สมรส", "ข้อความปฏิเสธ") : txtYearSpo.Focus() : Return False
        End If
        If txtWth.Text = "" Then Msg.Show("E0054", "", "ข้อความปฏิเสธ") : txtWth.Focus() : Return False

        Return True
    End Function

    ''' <summary>
    ''' After confirmation, the method resets the combos, deletes this row from PND409_DET, drops
    ''' the shared entries and raises RemovedButton_Click so the container can react.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
        Dim YN As MsgBoxResult = MsgBox("W0028: " & Msg.MsgCode("W0028"), vbYesNo, "ข้อความแจ้งเตือน")
        If YN = vbYes Then
            Clear() : Dim dbx As New SQLiteDatabase(Flag.DBPath)
            dbx.Delete("PND409_DET", "f409_No=" & ObjId)
            DisposeObj()
            RaiseEvent RemovedButton_Click(Me)
        End If

    End Sub
    ''' <summary>
    ''' Ignores zero or blank input and rejects any single amount above 190,000. An amount above the
    ''' side's income only triggers a message and keeps its value.
    ''' </summary>
    Private Sub ChkExp65(ByVal sender As Object, ByVal e As EventArgs)
        If sender.ValueDec > 0 Then

            If sender.ValueDec > 190000 Then
                sender.Clear()
                Msg.Show("E0052", IIf(sender.name = "txt65Inc", "ผู้มีเงินได้", "คู่สมรส"), "ข้อความปฏิเสธ")
                sender.Focus()
                Exit Sub
            End If
            If sender.name = "txt65Inc" Then
                If txt65Inc.ValueDec > txtIncomeInc.ValueDec Then
                    Msg.Show("E0053", "ผู้มีเงินได้", "ข้อความปฏิเสธ")
                End If
            Else
                If txt65Spo.ValueDec > txtIncomeSpo.ValueDec Then
                    Msg.Show("E0053", "คู่สมรส", "ข้อความปฏิเสธ")
                End If
            End If
            Dim SumI65inc As Decimal = 0.0, SumI65spo As Decimal = 0.0

            ' ListObj excludes this instance's own key, so the current typed value is added
            ' separately below. Both queries run only when enumerated or indexed.
            Dim ListObj = (From f In Flag.I65Dic Where f.Key <> ObjId.ToString And f.Value._SFC = SFCode Select f.Value)
            Dim Obj65Current = (From f In Flag.I65Dic Where f.Key = ObjId.ToString And f.Value._SFC = SFCode Select f.Value)

            For Each f In ListObj
                SumI65inc = ((SumI65inc + f._65Inc))
                SumI65spo = ((SumI65spo + f._65Spo))
            Next
            Dim db As New SQLiteDatabase(Flag.DBPath)
            ' Nulls both 65 columns in every PND409_DET row, not only this row.
            db.ExecuteNonQuery("Update PND409_DET Set f409_65Amt=Null,f409_65AmtSpo=Null")

            If sender.name = "txt65Inc" Then
                ' For example, a typed 95,000 with 100,000 held by the other entries passes
                ' 195,000 to ChkPerson65Amt; on failure the field is cleared.
                If Not ChkPerson65Amt(sender.ValueDbl + SumI65inc) Then
                    sender.Clear()
                    sender.Focus()
                Else
                    Obj65Current(0)._65Inc = sender.ValueDbl
                End If
            Else
                If Not ChkWife65Amt(sender.ValueDbl + SumI65spo) Then
                    sender.Clear()
                    sender.Focus()
                Else
                    Obj65Current(0)._65Spo = sender.ValueDbl
                End If
            End If


            ' Both events fire whether the amount was accepted or cleared.
            ValueSendTotal()
            RaiseEvent Input65(sender)
        End If


    End Sub
    Private Sub Sync65(ByVal sender As Object, ByVal e As EventArgs)
        ' The key can be missing after DisposeObj or while LoadData re-keys the entry, so the
        ' lookup is guarded.
        If Flag.I65Dic.ContainsKey(CStr(ObjId)) Then
            Flag.I65Dic(CStr(ObjId))._65Inc = txt65Inc.ValueDec
            Flag.I65Dic(CStr(ObjId))._65Spo = txt65Spo.ValueDec
        End If
    End Sub
    Private Sub ClearAll()
        ' Clears the fields in reverse tab order, then resets the combos and reapplies the layout
        ' through Transform.
        Dim x = From v In Me.Controls.OfType(Of iText)() Order By v.TabIndex Descending
        For Each d As iText In x
            Debug.Print(d.TabIndex)
            d.Clear()
        Next
        Clear()
        Transform()
    End Sub
    Private Function Clear() As Boolean
        ' Setting index -1 leaves both combos without a selection; the function always returns
        ' False.
        ComboRateInc.SelectedIndex = -1
        ComboRateSpo.SelectedIndex = -1
        Return False

    End Function
    Private Sub btnValidate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnValidate.Click
        ValidateValue()
    End Sub
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        InsertIncome2DB()
    End Sub
    ''' <summary>
    ''' Visible fields with a DBFieldName are filled from the row's matching column, with currency
    ''' fields formatted through CurFormat. The combos get their text from the row as well.
    ''' </summary>
    Public Function LoadData(ByVal r As DataRow) As Boolean
        Dim Ret As Boolean
        For Each c As iTextCurrency In Me.Controls.OfType(Of iTextCurrency).OrderBy(Function(x) x.TabIndex)
            If Not c.DBFieldName Is Nothing And c.Visible Then
                c.Text = CurFormat(r(c.DBFieldName).ToString)
            End If
        Next

        For Each n As iTextNumber In Me.Controls.OfType(Of iTextNumber)
            If Not n.DBFieldName Is Nothing And n.Visible Then
                n.Text = r(n.DBFieldName).ToString
            End If
        Next
        If ComboRateInc.Visible Then ComboRateInc.Text = r(ComboRateInc.DBFieldName).ToString
        If ComboRateSpo.Visible Then ComboRateSpo.Text = r(ComboRateSpo.DBFieldName).ToString

        ' Re-keys the existing x65 object from the random id to f409_No. The old key must exist
        ' and the new one must be absent, or the indexer or Add throws.
        Dim y65 As IncomeClass.x65 = Flag.I65Dic(CStr(ObjId))
        Flag.I65Dic.Remove(CStr(ObjId))
        ObjId = r("f409_No")
        y65._objID = CStr(ObjId)
        Flag.I65Dic.Add(CStr(ObjId), y65)
        ObjectID.Tag = ObjId
        ' Unlike the constructor, this uses a fixed pattern instead of the designer text.
        ObjectID.Text = String.Format("Object ID : {0}", ObjId)

        Return True
    End Function
    ''' <summary>
    ''' Nulls the column named by the sender's DBFieldName for this row only.
    ''' </summary>
    Public Function Update65(sender As Object, e As EventArgs)
        Dim Dbx As New SQLiteDatabase(Flag.DBPath)
        Dbx.ExecuteNonQuery("Update PND409_DET Set " & sender.DBFieldName & "=Null Where f409_No='" & ObjId & "'")
        Exit Function

    End Function
    Public Function InsertIncome2DB() As Boolean
        Dim bOK As Boolean
        Dim DBx As New SQLiteDatabase(Flag.DBPath)
        Dim Dic As New Dictionary(Of String, String)


        ' Builds a column-to-value map from the visible, non-empty fields that have a DBFieldName;
        ' two fields sharing a DBFieldName would make Add throw.
        For Each c As iTextCurrency In Me.Controls.OfType(Of iTextCurrency)
            If Not c.DBFieldName = "" And Not c.Text = "" And c.Visible Then

                Dic.Add(c.DBFieldName, c.ValueDbl.ToString)

            End If
        Next

        For Each n As iTextNumber In Me.Controls.OfType(Of iTextNumber)
            If Not n.DBFieldName = "" And Not n.Text = "" And n.Visible Then
                Dic.Add(n.DBFieldName, n.Value)
            End If
        Next
        ' Nothing is written when no field qualifies. Otherwise the old row is deleted first, so
        ' the insert replaces it under the same f409_No.
        If Dic.Count > 0 Then
            If ComboRateInc.ToDbl > 0.0 Then Dic.Add("f409_RateInc", ComboRateInc.Text.Trim)
            If ComboRateSpo.ToDbl > 0.0 And ComboRateSpo.Visible Then Dic.Add("f409_RateIncSpo", ComboRateSpo.Text.Trim)
            DBx.Delete("PND409_DET", "f409_No=" & ObjId)
            Dic.Add("f409_No", ObjId)
            Dic.Add("f409_IncCode", "9001")
            DBx.Insert("PND409_DET", Dic)
        End If
        Return bOK
    End Function

    ''' <summary>
    ''' Inside this method, the parameter Flag hides the shared Flag object. When it is False, the
    ''' Inc combo is reduced to the single item "100" and selected, which sends the full amount to
    ''' the Inc side; changing the selections raises SelectedIndexChanged into ValueTotChg.
    ''' </summary>
    Public Function SpoSiteDisable(ByVal Flag As Boolean) As Boolean
        ComboRateInc.Visible = Flag
        ComboRateSpo.Visible = Flag
        LbSpoRate1.Visible = Flag
        LbSpoRate2.Visible = Flag
        If Not Flag Then
            ComboRateInc.Items.Clear()
            ComboRateInc.Items.Add("100")
            ComboRateSpo.SelectedIndex = 0
            ComboRateInc.SelectedIndex = 0
        End If

        Dim x = From v In Me.Controls.OfType(Of Material.Design.iText)() Order By v.TabIndex

        For Each d As Material.Design.iText In x
            If d.Tag = "Spo" Then
                d.Visible = Flag
            End If
        Next

        Return ComboRateSpo.Visible

    End Function
    ''' <summary>
    ''' SpoIncomeType values 1, 3 and 7 show the Spo side and LbIncRate2, and 0, 2, 4, 5 and 6 hide
    ''' them. Any other value leaves the layout unchanged.
    ''' </summary>
    Public Function Transform() As Integer
        Select Case SpoIncomeType
            Case 0, 5, 6 'Owner, Rent A
                LbIncRate2.Visible = False : SpoSiteDisable(False)
            Case 1, 3, 7 'OwnerSpo, Owner RentA, RentA RentA
                LbIncRate2.Visible = True : SpoSiteDisable(True)
            Case 2, 4 'Rent A, RentA Owner
                LbIncRate2.Visible = False : SpoSiteDisable(False)
        End Select


        Return SpoIncomeType

    End Function
    ''' <summary>
    ''' Removes this instance's entries from the shared collections, so other instances stop
    ''' counting it.
    ''' </summary>
    Public Sub DisposeObj()
        Flag.I65Dic.Remove(ObjId)
        Flag.IncList.Remove(ObjId)
    End Sub
    ''' <summary>
    ''' Clears the iText fields whose Tag equals Site, and clears the matching combo only for "Inc"
    ''' or "Spo".
    ''' </summary>
    Public Sub ClearBySite(ByVal Site As String)
        Dim siteFields = From nx In Me.Controls.OfType(Of iText)() Where nx.Tag = Site
        For Each za As iText In siteFields
            za.Clear()
        Next
        If Site = "Inc" Then ComboRateInc.ClearValue()
        If Site = "Spo" Then ComboRateSpo.ClearValue()
    End Sub

    Private Sub txtYear_LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        ' A non-empty value that evaluates to zero is cleared, and focus is returned to the field
        ' with a message.
        If sender.TextLength > 0 And sender.ValueDbl = 0 Then

            sender.clear() : Msg.Show("E0072", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : sender.focus()
        End If
    End Sub
End Class
