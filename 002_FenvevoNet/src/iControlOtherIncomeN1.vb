''' <summary>
''' A two-column entry control for other income, with one column for the income earner (boxes tagged
''' "Inc") and one for the spouse; each column has an income box, an over-65 exemption box, a net
''' total, a tax box and a withholding box. Shared handlers pick the column from the sender's Tag,
''' check input when focus leaves or a key is released, and write income minus exemption into the
''' total. A change to the total then recomputes tax at TaxPercen. Over-65 amounts are also kept in
''' Flag.I65Dic under ObjId, so the sum across every control with the same SFCode can be checked;
''' ObjectIDCode must therefore be set before the exemption boxes are edited. The host hears about
''' changes through the six P1/P2 events, and the layout properties move, hide and resize rows.
''' </summary>
Public Class iControlOtherIncomeN1

    Public Event P1Change(sender As Object, e As EventArgs)
    Public Event P2Change(sender As Object, e As EventArgs)
    Public Event P1TaxChange(sender As Object, e As EventArgs)
    Public Event P2TaxChange(sender As Object, e As EventArgs)
    Public Event P1WithChange(sender As Object, e As EventArgs)
    Public Event P2WithChange(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Key of this control's entry in Flag.I65Dic; Y65KeyUp leaves this entry out when it sums the
    ''' other controls' amounts.
    ''' </summary>
    Public ObjId As String
    Public CodeID As String
    ''' <summary>
    ''' Group code: Y65KeyUp only sums Flag.I65Dic entries whose _SFC equals this value.
    ''' </summary>
    Public SFCode As String
    Public Property ObjectIDCode As String
        Get
            Return ObjId
        End Get
        Set(value As String)
            ObjId = value
            SFCode = "C42"
            ' The record starts from whatever the exemption boxes hold now, so it stays in step
            ' with the screen when the key is assigned after values are loaded.
            Dim x65 As New IncomeClass.x65
            With x65
                ._objID = ObjectIDCode
                ._65Inc = txtP1Y65.ValueDec
                ._65Spo = txtP2Y65.ValueDec
                ._SFC = SFCode
            End With
            ' Removing before adding replaces any earlier record under the same key, so assigning
            ' the same ID twice does not add a second entry.
            Flag.I65Dic.Remove(ObjId)
            Flag.I65Dic.Add(ObjId, x65)
        End Set
    End Property
    Public Property TextLine1 As String
        Get
            Return lbLine1.Text
        End Get
        Set(value As String)
            lbLine1.Text = value
            If value = "" Or value Is Nothing Then
                lbLine1.Visible = False
            Else
                lbLine1.Visible = True
            End If
        End Set
    End Property
    Public Property TextLine1B As String
        Get
            Return lbLine1B.Text
        End Get
        Set(value As String)
            lbLine1B.Text = value
            If value = "" Or value Is Nothing Then
                lbLine1B.Visible = False
            Else
                lbLine1B.Visible = True
            End If
        End Set
    End Property
    Public Property TextLine2 As String
        Get
            Return lbLine2.Text
        End Get
        Set(value As String)
            lbLine2.Text = value
            If value = "" Or value Is Nothing Then
                lbLine2.Visible = False
            Else
                ' A visible second line needs more height, so each row of boxes moves down to the
                ' Top of its lbMark label, which acts as a layout anchor.
                lbLine2.Visible = True
                txtP1.Top = lbMark1.Top
                txtP2.Top = lbMark1.Top
                lb65year.Top = lbMark2.Top
                txtP1Y65.Top = lbMark2.Top
                txtP2Y65.Top = lbMark2.Top
                lbSum1.Top = lbMark3.Top
                lbSum2.Top = lbMark3.Top
                txtP1Total.Top = lbMark3.Top
                txtP2Total.Top = lbMark3.Top
                txtP1Tax.Top = lbMark4.Top
                txtP2Tax.Top = lbMark4.Top
            End If
        End Set
    End Property
    Public Property TextLine2B As String
        Get
            Return lbLine2B.Text
        End Get
        Set(value As String)
            lbLine2B.Text = value
            If value = "" Or value Is Nothing Then
                lbLine2B.Visible = False
            Else
                lbLine2B.Visible = True
            End If
        End Set
    End Property

    Public Property TextLine3 As String
        Get
            Return lbLine3.Text
        End Get
        Set(value As String)
            lbLine3.Text = value
            If value = "" Or value Is Nothing Then
                lbLine3.Visible = False
            Else
                lbLine3.Visible = True
            End If
        End Set
    End Property
    Public Property TextLine3B As String
        Get
            Return lbLine3B.Text
        End Get
        Set(value As String)
            lbLine3B.Text = value
            If value = "" Or value Is Nothing Then
                lbLine3B.Visible = False
            Else
                lbLine3B.Visible = True
            End If
        End Set
    End Property

    Public Property TextTaxDisable As Boolean
        Get
            Return Not txtP1Tax.Visible
        End Get
        Set(value As Boolean)
            txtP1Tax.Visible = Not value
            txtP2Tax.Visible = Not value
            If value Then
                ' With the tax row hidden, the control is cut off at the top of that row.
                Me.Height = txtP1Tax.Top
            End If
        End Set
    End Property
    Public Property ShowUpperText As Boolean
        Get
            Return txtP1Tax.Visible
        End Get
        Set(value As Boolean)
            ' The tax boxes are made display-only in both branches; the flag only decides
            ' visibility and height, and false gives a fixed height of 893.
            txtP1Tax.Enabled = False
            txtP1Tax.Visible = value
            txtP2Tax.Enabled = False
            txtP2Tax.Visible = value
            If value Then
                Me.Height = txtP1.Bottom + 2
            Else
                Me.Height = 893
            End If
        End Set
    End Property
    Private ReadOnlyAll As Boolean
    ''' <summary>
    ''' Disable ค่าให้ทั้งหมด
    ''' </summary>
    Public Property DisableAllInput As Boolean
        Get
            Return ReadOnlyAll
        End Get
        Set(value As Boolean)

            ReadOnlyAll = value
            ' Only iTextCurrency boxes that are direct children of this control are affected; the
            ' background is changed only when locking, and unlocking leaves the colour as it is.
            For Each i In Me.Controls.OfType(Of Material.Design.iTextCurrency)()
                i.ReadOnly = value
                If value Then
                    i.BackColor = Color.WhiteSmoke
                End If
            Next
        End Set
    End Property
    Public Property DisableUpperInput As Boolean
        Get
            Return txtP1.ReadOnly
        End Get
        Set(value As Boolean)
            txtP1.ReadOnly = value
            txtP2.ReadOnly = value
        End Set
    End Property
    Private Sub IncomeLostFocus(sender As Material.Design.iTextCurrency, e As EventArgs)
        ' Each "Inc"-tagged box belongs to the income earner's column and any other Tag to the
        ' spouse's, and all four related boxes are picked from the same column.
        Dim keepTax As Material.Design.iTextCurrency = IIf(sender.Tag = "Inc", txtP1Tax, txtP2Tax)
        Dim keepWith As Material.Design.iTextCurrency = IIf(sender.Tag = "Inc", txtP1With, txtP2With)
        Dim y65 As Material.Design.iTextCurrency = IIf(sender.Tag = "Inc", txtP1Y65, txtP2Y65)
        Dim target As Material.Design.iTextCurrency = IIf(sender.Tag = "Inc", txtP1Total, txtP2Total)
        ' Amounts from 1,000,000,000 to 3,000,000,000 only raise a warning; anything larger is
        ' refused and the box is emptied.
        If sender.Value >= 1000000000 And sender.Value <= 3000000000 Then
            Msg.Show("W0037", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
        End If
        If sender.Value > 3000000000 Then
            Msg.Show("E0548", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.Text = ""
            sender.Focus()
        End If

        ' An exemption larger than the income is dropped: with income 100,000 and an exemption of
        ' 150,000 the exemption box is cleared and the total becomes 100,000.00.
        If sender.ValueDec < y65.ValueDec Then
            y65.Clear()
        End If

        If sender.Text <> "" Then
            ' Net total is income minus exemption, e.g. 500,000 − 190,000 gives "310,000.00";
            ' writing it fires TotalChange, which recomputes the tax.
            target.Text = (sender.ValueDec - y65.ValueDec).ToString("#,##0.00")
        Else
            target.Clear()
        End If
        ' Text that parses to zero is refused, and both the income box and its total are emptied.
        If sender.TextLength > 0 And sender.ValueDec = 0 Then
            Msg.Show("E0172", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            target.Clear()
            sender.Text = ""
            sender.Focus()
        End If

        If sender.Text <> "" Then
            If keepWith.Visible And ReadOnlyAll = False Then
                keepWith.ReadOnly = False
            End If
        Else
            ' With no income, the withholding box is locked and emptied unless DisableAllInput has
            ' locked everything already.
            If keepWith.Visible And ReadOnlyAll = False Then
                keepWith.ReadOnly = False
            End If
            If ReadOnlyAll = False Then
                keepWith.ReadOnly = True
            End If
            keepWith.Clear()
        End If

        ' The age flags are applied again, so an exemption box whose age flag is off is locked and
        ' emptied after every income edit.
        Y65Setting()
    End Sub
    Private Sub TotalChange(sender As Material.Design.iTextCurrency, e As EventArgs)
        Dim keepTax As Material.Design.iTextCurrency = IIf(sender.Tag = "Inc", txtP1Tax, txtP2Tax)
        ' Tax is only computed when TaxNotThink is false and the tax box is shown; e.g. a total of
        ' 310,000 with TaxPercen 5 gives 15,500.00.
        If iTaxThink And keepTax.Visible Then

            If sender.TextLength > 0 Then
                keepTax.Text = (sender.ValueDec * (iTax / 100)).ToString("#,##0.00")
            Else
                keepTax.Clear()
            End If
        End If
    End Sub
    Private Sub Y65KeyUp(sender As Material.Design.iTextCurrency, e As EventArgs)
        Dim incomeBox As Material.Design.iTextCurrency = IIf(sender.Tag = "Inc", txtP1, txtP2)
        Dim total As Material.Design.iTextCurrency = IIf(sender.Tag = "Inc", txtP1Total, txtP2Total)
        Dim mess As String = IIf(incomeBox.Tag = "Inc", "ผู้มีเงินได้", "คู่สมรส")
        ' Locked boxes are skipped entirely, including the total update and the write-back below.
        If sender.ReadOnly = True Then
            Exit Sub
        End If

        ' The exemption may not exceed the same person's income.
        If sender.ValueDec > incomeBox.ValueDec Then
            Msg.Show(sender.ErrorCode, mess, "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
        ElseIf sender.ValueDec > 190000 Then
            Msg.Show("E0052", mess, "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
        Else
            ' otherInclude holds the amounts of every other control in the same SFCode group;
            ' currinclude is this control's own record, which exists only after ObjectIDCode has
            ' been set.
            Dim otherInclude = From f In Flag.I65Dic Where f.Key <> ObjectIDCode And f.Value._SFC = SFCode Select f.Value
            Dim currinclude = From f In Flag.I65Dic Where f.Key = ObjectIDCode And f.Value._SFC = SFCode Select f.Value
            Dim otherIncomeSum As Decimal
            Dim otherSpouseSum As Decimal
            Dim inc As IncomeClass.x65
            For Each inc In otherInclude
                otherIncomeSum += inc._65Inc
                otherSpouseSum += inc._65Spo
            Next
            Dim Conn As New Material.DB.SQLiteDatabase(Flag.DBPath)
            ' The stored over-65 sum columns are nulled on every row of IncomeC42 whenever an
            ' amount reaches the combined check.
            Conn.ExecuteNonQuery("Update IncomeC42 Set exclY65IncSum=Null,exclY65SpoSum=Null,InclY65IncSum=Null,InclY65SpoSum=Null")

            If sender Is txtP1Y65 Then
                ' The combined figure is checked, e.g. 60,000 typed here plus 100,000 held by
                ' other controls checks 160,000; if it fails the box is emptied.
                If Not Util.ChkPerson65Amt(sender.ValueDbl + CDbl(otherIncomeSum)) Then
                    sender.Clear()
                    sender.Focus()
                Else
                    currinclude(0)._65Inc = sender.ValueDbl()
                End If
            Else
                If Not Util.ChkWife65Amt(sender.ValueDbl + CDbl(otherSpouseSum)) Then
                    sender.Clear()
                    sender.Focus()
                Else
                    currinclude(0)._65Spo = sender.ValueDbl()
                End If
            End If
        End If
        If Not (sender.Text = "" And incomeBox.Text = "") Then
            If Not sender.ReadOnly Then
                ' The total is recomputed from the box values even after a refusal above has
                ' emptied the exemption, e.g. 400,000 − 50,000 gives "350,000.00".
                total.Text = (incomeBox.ValueDec - sender.ValueDec).ToString("#,##0.00")
            End If
        End If


        ' Both boxes are copied back to this control's record whether or not the checks passed, so
        ' refused (cleared) amounts are stored as they now stand on screen.
        Flag.I65Dic(ObjId)._65Inc = txtP1Y65.ValueDec
        Flag.I65Dic(ObjId)._65Spo = txtP2Y65.ValueDec
    End Sub
    Private Sub WithLostFocus(sender As Material.Design.iTextCurrency, e As EventArgs)
        Dim Source As Material.Design.iTextCurrency = IIf(sender.Tag = "Inc", txtP1, txtP2)
        ' Withholding may not be larger than the same person's income; the error code comes from
        ' the box itself.
        If sender.ValueDec > Source.ValueDec Then
            Dim mess As String = IIf(Source.Tag = "Inc", "ผู้มีเงินได้", "คู่สมรส")
            Msg.Show(sender.ErrorCode, mess, "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
        End If
        ' The event is raised even after the box was cleared, so the host always sees the final
        ' value.
        If Source.Tag = "Inc" Then
            RaiseEvent P1WithChange(sender, e)
        Else
            RaiseEvent P2WithChange(sender, e)
        End If
    End Sub

    Private Sub TextChange(sender As Material.Design.iTextCurrency, e As EventArgs)
        ' While everything is locked, text changes neither unlock withholding nor reach the host.
        If ReadOnlyAll Then
            Exit Sub
        End If
        ' TagID "income" marks the income boxes; the other boxes wired to this handler are the tax
        ' boxes, which raise the tax events instead.
        If sender.TagID = "income" Then
            If sender.Tag = "Inc" Then
                If txtP1With.Visible Then
                    ' Withholding can only be entered while the same column has income text.
                    txtP1With.ReadOnly = IIf(sender.TextLength > 0, False, True)
                End If
                RaiseEvent P1Change(sender, e)
            Else
                If txtP2With.Visible Then
                    txtP2With.ReadOnly = IIf(sender.TextLength > 0, False, True)
                End If
                RaiseEvent P2Change(sender, e)
            End If

        Else
            If sender.Tag = "Inc" Then
                RaiseEvent P1TaxChange(sender, e)
            Else
                RaiseEvent P2TaxChange(sender, e)
            End If

        End If
    End Sub

    Private Function Y65Setting() As Boolean
        ' The exemption boxes are editable only when the matching age flag is set; yellow marks
        ' editable and gainsboro marks locked.
        txtP1Y65.ReadOnly = IIf(Flag.IncAgeOver, False, True)
        txtP2Y65.ReadOnly = IIf(Flag.SpoAgeOver, False, True)
        txtP1Y65.BackColor = IIf(txtP1Y65.ReadOnly, Color.Gainsboro, Color.Yellow)
        txtP2Y65.BackColor = IIf(txtP2Y65.ReadOnly, Color.Gainsboro, Color.Yellow)
        ' Amounts left in a box that has just been locked are cleared so they cannot carry into
        ' the totals.
        If txtP1Y65.ReadOnly And txtP1Y65.TextLength > 0 Then
            txtP1Y65.Clear()
        End If
        If txtP2Y65.ReadOnly And txtP2Y65.TextLength > 0 Then
            txtP2Y65.Clear()
        End If
        Return True
    End Function

    Public Function Clear() As Boolean
        ' Only visible boxes that hold text are cleared; hidden boxes keep their values.
        For Each c In Me.Controls.OfType(Of Material.Design.iTextCurrency)().Where(Function(s) s.Visible = True And s.Text <> "")
            c.Clear()
        Next

    End Function
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        For Each i In Me.Controls.OfType(Of Label)
            i.BackColor = Color.Transparent
        Next
        Me.BackColor = Color.WhiteSmoke
        AddHandler txtP1.LostFocus, AddressOf IncomeLostFocus
        AddHandler txtP2.LostFocus, AddressOf IncomeLostFocus
        AddHandler txtP1.TextChanged, AddressOf TextChange
        AddHandler txtP2.TextChanged, AddressOf TextChange
        AddHandler txtP1Tax.TextChanged, AddressOf TextChange
        AddHandler txtP2Tax.TextChanged, AddressOf TextChange
        AddHandler txtP1With.LostFocus, AddressOf WithLostFocus
        AddHandler txtP2With.LostFocus, AddressOf WithLostFocus
        ' The limit checks and the total update run on every key release, not only when focus leaves.
        AddHandler txtP1Y65.KeyUp, AddressOf Y65KeyUp
        AddHandler txtP2Y65.KeyUp, AddressOf Y65KeyUp
        ' Applied once at construction so the exemption boxes start in the state given by the age
        ' flags.
        Y65Setting()
        AddHandler txtP1Total.TextChanged, AddressOf TotalChange
        AddHandler txtP2Total.TextChanged, AddressOf TotalChange

    End Sub
    Private iTax As Double
    ''' <summary>
    ''' Rate in percent: 5 means the total is multiplied by 0.05.
    ''' </summary>
    Public Property TaxPercen As Double
        Get
            TaxPercen = iTax
        End Get
        Set(value As Double)
            iTax = value
        End Set
    End Property

    Private iTaxThink As Boolean
    ''' <summary>
    ''' Stored inverted: since iTaxThink starts false, TaxNotThink starts true and no tax is
    ''' computed until the host sets it to false.
    ''' </summary>
    Public Property TaxNotThink As Boolean
        Get
            TaxNotThink = Not iTaxThink
        End Get
        Set(value As Boolean)
            iTaxThink = Not value
        End Set
    End Property
    Public Property DisableY65 As Boolean
        Get
            DisableY65 = Not txtP1Y65.Visible
        End Get
        Set(value As Boolean)
            ' Hidden exemption boxes keep their old values, and Y65KeyUp cannot fire for them
            ' while they are disabled.
            txtP1Y65.Enabled = Not value
            txtP2Y65.Enabled = Not value
            txtP1Y65.Visible = Not value
            txtP2Y65.Visible = Not value
            lb65year.Visible = Not value
        End Set
    End Property
    Private autoH As Boolean
    Public Property AutoHight As Boolean
        Get
            AutoHight = autoH
        End Get
        Set(value As Boolean)
            autoH = value
            If autoH Then
                ' When both rows are visible the tax row is tested last, so its bottom sets the
                ' height.
                If txtP1With.Visible Then
                    Me.Height = txtP1With.Bottom + 2
                End If
                If txtP1Tax.Visible Then
                    Me.Height = txtP1Tax.Bottom + 2
                End If
            End If
        End Set
    End Property
    Private iWithBox As Boolean
    Public Property UseWithBox As Boolean
        Get
            UseWithBox = iWithBox
        End Get
        Set(value As Boolean)
            iWithBox = value
            ' Each time this is set to true the withholding and tax rows trade places in both
            ' columns and the caption moves down a line, so setting it true twice moves them back.
            If iWithBox Then
                ''Flip
                txtP1With.Top = txtP2Tax.Top
                txtP1Tax.Top = txtP2With.Top
                txtP2With.Top = txtP1With.Top
                txtP2Tax.Top = txtP1Tax.Top
                txtP1With.Visible = True
                txtP2With.Visible = txtP1With.Visible
                lbLine3B.Text = lbLine2B.Text
                lbLine2B.Text = "หัก ณ ที่จ่าย       "
                ' The height stops below the tax row when it is shown, or at its top when it is
                ' hidden.
                Me.Height = IIf(txtP1Tax.Visible, txtP1Tax.Bottom, txtP1Tax.Top)
            Else
                Me.Height = txtP1With.Top
            End If
        End Set
    End Property
    Private iTaxBox As Boolean
    Public Property UseTaxBox As Boolean
        Get
            UseTaxBox = iTaxBox
        End Get
        Set(value As Boolean)
            iTaxBox = value
            txtP1Tax.Visible = value
            txtP2Tax.Visible = value
            ' The second-line caption follows the tax row, wherever UseWithBox has placed it.
            lbLine2B.Top = txtP1Tax.Top
            If Not value Then
                Me.Height = txtP1Tax.Top
            End If
        End Set
    End Property

    ''' <summary>
    ''' Empty; all set-up happens in the constructor.
    ''' </summary>
    Private Sub iControlOtherIncomeN1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
