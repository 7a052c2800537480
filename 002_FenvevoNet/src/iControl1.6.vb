' Defers recalculation while the user types. Key-up handlers start a one-shot timer per input box,
' and each tick stops its timer before running the matching recalculation. Keys pressed while a
' timer is already running add no extra tick. Each rate timer also recomputes the other rate once
' that rate is above zero. The inject properties read and write CurrentSet fields as strings.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Threading
Imports System.Data.Common
Imports System.Runtime.CompilerServices

Partial Public Class iControl1
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub ChkBoxExpChkEventHandler(sender As Object, InCode As String, ObjId As String)
    Public Delegate Sub ChkIncomeOverEventHandler(sender As Object)
    Public Delegate Sub EventSelectIncomeEventHandler(sender As Object, InCode As String, ObjId As String)
    Public Delegate Sub ExpTrueStoryEventHandler(HaveTrue As Boolean)
    Public Delegate Sub FinalTotalChangeEventHandler(sender As String, InCode As String, ObjId As String)
    Public Delegate Sub FinalTotalEventHandler()
    Public Delegate Sub FinalWithChangeEventHandler(sender As String, InCode As String, ObjId As String)
    Public Delegate Sub Input65EventHandler(sender As Object)
    Public Delegate Sub RemovedButton_ClickEventHandler(sender As Object)
    Public Delegate Sub ResizePanelEventHandler(sender As Object, Flag As Boolean)

    Public Class IncItem
        Public incCode As String = ""
        Public incText As String
        Public incExp As Boolean
        Public incExpRate As Integer
        Public incExpMax As Double
        Public incInputRate As Boolean
        Public incPageFlag As String
        Public incTrueFlag As Boolean
        Public incGroup As String
        Public incMaxChoose As Integer
        Public EcWhenMax As String
        Public incMaxObj As Integer = 0
        Public P100Fix As Boolean
    End Class

    Private Sub incomeChaged()
        ' True when income is not above zero, e.g. 0 or -5. Withholding then becomes read-only,
        ' and the expense, withholding, deduction and net boxes are cleared.
        Dim localVar As Boolean = IIf(txtIncome.ValueDec > 0, False, True)
        txtWth.ReadOnly = localVar
        _65Setting(False)
        If localVar Then
            txtExp.Text = ""
            txtExpInc.Text = ""
            txtExpSpo.Text = ""
            txtWth.Clear()
            ' Runs after txtWth.Clear(), so it sees the emptied withholding box.
            ThinkAveragWth()
            txtNidInc.Clear()
            txtNidSpo.Clear()
            txtNetInc.Clear()
            txtNetSpo.Clear()
        End If

    End Sub

    Private Sub TimerRate1_Tick(sender As Object, e As EventArgs) Handles TimerRate1.Tick
        ' Stopping first means the recalculation runs once per Start, not again on every interval.
        TimerRate1.Stop()
        ThinkAverageComboRate_1()

        ' The spouse rate is recomputed too, but only when it holds a value above zero.
        If ComboRateSpo.ToDbl > 0 Then ThinkAverageComboRate_2()
    End Sub

    Private Sub TimerRate2_Tick(sender As Object, e As EventArgs) Handles TimerRate2.Tick
        TimerRate2.Stop()
        ThinkAverageComboRate_2()

        If ComboRateInc.ToDbl > 0 Then ThinkAverageComboRate_1()
    End Sub

    Private Sub TimerExp_Tick(sender As Object, e As EventArgs) Handles TimerExp.Tick
        TimerExp.Stop()
        txtExp_Changed()
    End Sub

    Private Sub Rate_KeyUp(sender As Object, e As KeyEventArgs)
        ' Code 48 is the 0 key; it and all higher codes, or Backspace, count as edits, so arrows,
        ' Shift and Ctrl start no timer.
        If e.KeyCode >= 48 Or e.KeyCode = Keys.Back Then
            If sender Is ComboRateInc Then TimerRate1.Start()
            If sender Is ComboRateSpo Then TimerRate2.Start()
        End If
    End Sub

    ''' <summary>An over-65 exemption above 190,000 is refused as it is typed.</summary>
    Private Sub Txt65_KeyUp(sender As Object, e As KeyEventArgs)
        If sender.ValueDbl > 190000 Then ChkOver190K(sender, e)
    End Sub

    Private Sub Txt_KeyUp(sender As Object, e As KeyEventArgs)

        If e.KeyCode >= 48 Or e.KeyCode = Keys.Back Then
            If sender Is txtIncome Then TimerIncome.Start()
            If sender Is txtWth Then TimerWth.Start()
            If sender Is txtExp Then TimerExp.Start()
        End If
    End Sub

    Friend Property injectIncCode As String
        Get
            Return CurrentSet.incCode
        End Get
        Set(value As String)
            CurrentSet.incCode = value
        End Set
    End Property

    ''' <summary>
    ''' The setter converts the string to Double here and to Integer in InjectExpRate, so text that
    ''' is not a number fails at that conversion.
    ''' </summary>
    Friend Property injectExpMax As String
        Get
            Return CurrentSet.incExpMax
        End Get
        Set(value As String)
            CurrentSet.incExpMax = value
        End Set
    End Property

    Friend Property InjectExpRate As String
        Get
            Return CurrentSet.incExpRate
        End Get
        Set(value As String)
            CurrentSet.incExpRate = value
        End Set
    End Property

End Class
