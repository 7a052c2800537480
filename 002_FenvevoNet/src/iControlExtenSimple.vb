''' <summary>
''' A two-field amount entry: boxes tagged "Inc" and "Spo" write their text and numeric value into a
''' shared ExtenClass object and raise ValueChange on every edit. When a box loses focus, its value
''' is checked against the ExtenClass limits, and a rejected entry is reported through Msg.Show,
''' then cleared and refocused. An ExtenClass passed to the constructor replaces the default one, so
''' the caller reads back what the boxes write. Properties switch the second box's visibility,
''' read-only state and boundary rejection, and show a navigation bar that resizes the control.
''' </summary>
Public Class iControlExtenSimple
    Public fixValue As Boolean = False
    Public Flag_Menu As Boolean
    Public ES As New ExtenClass
    Private FixMaxMin As Boolean
    Private FieldReadOnly As Boolean
    Public Event ValueChange()
    Public Sub New(Optional ExtenSimp As ExtenClass = Nothing)
        If ExtenSimp IsNot Nothing Then ES = ExtenSimp
        InitializeComponent()
        Me.LbText.Text = ES.Text
        AddHandler txtExpInc.TextChanged, AddressOf ObjSet
        AddHandler txtExpSpo.TextChanged, AddressOf ObjSet
        AddHandler txtExpInc.Leave, AddressOf Lost_Focus
        AddHandler txtExpSpo.Leave, AddressOf Lost_Focus
    End Sub
    Public Sub TextDefault(value As String)
        txtExpInc.Text = value
        txtExpSpo.Text = value
        ' Setting each Text already raises ValueChange through ObjSet when the text really
        ' changes, so this extra raise makes sure listeners hear of it even when both boxes
        ' already held the value.
        RaiseEvent ValueChange()
    End Sub
    Private Sub ObjSet(sender As Object, e As EventArgs)
        ' Any Tag other than "Inc" is written to the Spo pair, so both the string and the parsed
        ' double of one side change together.
        If sender.Tag = "Inc" Then
            ES.Inc1_Str = sender.Text
            ES.Inc1_Dbl = sender.ValueDbl
        Else
            ES.Spo1_Str = sender.Text
            ES.Spo1_Dbl = sender.ValueDbl
        End If
        RaiseEvent ValueChange()
    End Sub
    Private Sub Lost_Focus(sender As Object, e As EventArgs)
        Dim Chk As Boolean
        Dim txtName As String
        txtName = IIf(sender.tag = "Inc", "ผู้มีเงินได้", "คู่สมรส")

        ' A limit of zero or less turns its check off. For example, with LimitMax 100 an entry of
        ' 150 is rejected, and with LimitMin 10 an entry of 5 is rejected, but an empty box passes
        ' the minimum check.
        If sender.ValueDbl > ES.LimitMax And (ES.LimitMax > 0) Then
            Msg.Show(ES.ECodeMax, txtName, "ข้อความปฏิเสธ")
            Chk = True

        ElseIf sender.ValueDbl < ES.LimitMin And (ES.LimitMin > 0) And sender.text <> "" Then
            Msg.Show(ES.ECodeMin, txtName, "ข้อความปฏิเสธ")
            Chk = True

        End If
        ' In this mode a value exactly equal to either limit is also refused, always with the
        ' minimum's code, and the Chk test stops a second message for an entry already rejected
        ' above.
        If FixMaxMin Then
            If (sender.ValueDbl = ES.LimitMax Or sender.valueDbl = ES.LimitMin) And sender.text <> "" Then
                If sender.text <> "" AndAlso Chk = False Then
                    Msg.Show(ES.ECodeMin, txtName, "ข้อความปฏิเสธ")
                    sender.Clear()
                    sender.Focus()
                End If
            End If
        End If

        If Chk Then
            sender.Clear()
            sender.Focus()
        End If
    End Sub
    Public Sub Clear()
        ' A fixed control keeps its amounts, which both Clear and the re-enable handler depend on.
        If Not fixValue Then
            txtExpInc.Text = ""
            txtExpSpo.Text = ""
        End If

    End Sub
    Private Sub iControlExtenSimple_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled And Not fixValue And Not Material.Design.ToggledByDialog() Then Clear()
    End Sub
    Public Property VisibleAllTxtF3() As Boolean
        Get
            Return txtExpSpo.Visible
        End Get
        Set(ByVal value As Boolean)
            txtExpSpo.Visible = value
            ' Whatever value is set, the first box is also filled with this amount and made
            ' read-only.
            txtExpInc.Text = "60,000.00"
            txtExpInc.ReadOnly = True
        End Set
    End Property
    Public Property VisibleAllTxtF2() As Boolean
        Get
            Return txtExpSpo.Visible
        End Get
        Set(ByVal value As Boolean)
            txtExpSpo.Visible = value

        End Set
    End Property
    Public Property DescText() As String
        Get
            Return LbText.Text
        End Get
        Set(ByVal value As String)
            LbText.Text = value
        End Set
    End Property
    Public Property TextReadOnly() As Boolean
        Get
            Return FieldReadOnly
        End Get
        Set(ByVal value As Boolean)
            FieldReadOnly = value
            txtExpInc.ReadOnly = value
            txtExpSpo.ReadOnly = value
        End Set
    End Property
    Public Property FixMaxorMin() As Boolean
        Get
            Return FixMaxMin
        End Get
        Set(ByVal value As Boolean)
            FixMaxMin = value
        End Set
    End Property
    Public Property VisibleMenu As Boolean
        Get
            Return Flag_Menu
        End Get
        Set(value As Boolean)
            Flag_Menu = value
            IControlNaviUnder1.Visible = value
            ' The navigation bar holds its buttons, which are as high as the font makes them, and the
            ' row ends below the bar; 21 shows only the amount row.
            IControlNaviUnder1.Height = IControlNaviUnder1.btnNext.Bottom + IControlNaviUnder1.btnNext.Top
            ' The control grows to just below the bar when the menu shows and shrinks back when it
            ' hides.
            If value Then Me.Height = IControlNaviUnder1.Bottom + 1 Else Me.Height = 21
        End Set
    End Property
End Class
