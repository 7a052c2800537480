' Collects two real-estate amounts (one marked "Inc", one "Spo") and a matching expense amount for
' each, and copies each expense entry into the shared ExtenClass object. Leaving a real-amount box
' sets a per-person expense ceiling of 4% of that amount, which both the expense-box leave check
' and Validate read. Typing in a real-amount box enables its expense box. Each expense edit raises
' ValueChange.
Imports Material.Design

Public Class iControlExtenRealEstate

    Public ES As ExtenClass
#Region "Declare Event"
    Public Event ValueChange()
#End Region

    Public ERCode As String

    ''' <summary>
    ''' Expense ceilings; they stay 0 until a real-amount box is left with a positive value, so any
    ''' positive expense fails Validate until then.
    ''' </summary>
    Private thk20per_inc As Decimal
    Private thk20per_spo As Decimal


    Public Sub New(ByVal ESx As ExtenClass)

        ' This call is required by the designer.
        InitializeComponent()
        ES = ESx
        thk20per_inc = 0
        thk20per_spo = 0

        AddHandler txtExpP1.TextChanged, AddressOf ObjSet
        AddHandler txtExpP2.TextChanged, AddressOf ObjSet

        AddHandler txtExpP1.Leave, AddressOf RealAMTLeave
        AddHandler txtExpP2.Leave, AddressOf RealAMTLeave

        AddHandler txtRealP1.TextChanged, AddressOf RealValueChange
        AddHandler txtRealP2.TextChanged, AddressOf RealValueChange

        AddHandler txtRealP1.Leave, AddressOf RealELeave
        AddHandler txtRealP2.Leave, AddressOf RealELeave

    End Sub

    ''' <summary>
    ''' The getter is True only when both second-row boxes are visible; setting it also resizes the
    ''' control so the second row fits.
    ''' </summary>
    Public Property VisibleSpo As Boolean
        Get
            Return txtExpP2.Visible And txtRealP2.Visible
        End Get
        Set(ByVal value As Boolean)
            txtExpP2.Visible = value
            txtRealP2.Visible = value

            If value = True Then
                Me.Height = 72 'ยันค์ เพราะต้องการความละมัย
            Else
                Me.Height = 45
            End If
        End Set
    End Property

    Public Function SetFormat() As Boolean
        ' Only currency boxes that already hold text are reformatted, which leaves empty boxes
        ' blank.
        For Each textbox As iTextCurrency In Me.Controls.OfType(Of iTextCurrency)
            If textbox.TextLength > 0 Then textbox.SetFormat("#,##0.00")
        Next
        Return True
    End Function

    Public Sub Clear()
        ' Only iText controls placed directly on this control are cleared, not ones inside nested
        ' containers.
        For Each textbox As iText In Me.Controls.OfType(Of iText)
            textbox.Text = ""
        Next
    End Sub

    Public Function thinkPer() As Boolean
        thk20per_inc = txtRealP1.ValueDec * 0.04
        thk20per_spo = txtRealP2.ValueDec * 0.04
    End Function

    Private Sub RealELeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Amounts above 3,000,000 are rejected and the box is cleared before any ceiling is
        ' stored, so the old ceiling stays.
        If sender.Value > 3000000 Then
            Msg.Show("E1071", "ของ" & sender.InfoText, "ข้อความปฏิเสธ")
            sender.clear()
            sender.focus()
            GoTo exit1
        End If

        If sender.value > 0 Then
            ' For example, a real amount of 500,000 gives a ceiling of 20,000.
            If sender.tag = "Inc" Then thk20per_inc = sender.ValueDec * 0.04
            If sender.tag = "Spo" Then thk20per_spo = sender.ValueDec * 0.04

            Debug.Print(String.Format("thk20per_inc:{0}  thk20per_spo:{1}", thk20per_inc, thk20per_spo))


        Else
            If sender.tag = "Inc" Then thk20per_inc = 0
            If sender.tag = "Spo" Then thk20per_spo = 0
        End If

exit1:

    End Sub

    Private Sub RealAMTLeave(ByVal sender As Object, ByVal e As System.EventArgs)

        If sender.TextLength > 0 Then
            ' Text that evaluates to zero is treated as a bad entry, not as empty.
            If sender.Value = 0 Then
                Msg.Show("E1074", "ของ" & sender.InfoText, "ข้อความแจ้งเตือน")
                sender.clear()
                sender.focus()
                GoTo exit1
            End If

            If sender.Value > 0 Then
                ' A tag other than "Inc" uses the "Spo" ceiling. With a ceiling of 0 the range
                ' checks below are skipped and only Validate catches the amount.
                Dim ValueThk As Decimal = IIf(sender.tag = "Inc", thk20per_inc, thk20per_spo)

                If ValueThk > 0 Then
                    ' An amount under the ceiling only asks for confirmation, and choosing OK
                    ' clears the box for re-entry.
                    If sender.Value < ValueThk Then
                        Dim msgtext As String = String.Format(Msg.MsgCode("W1075"), Chr(13), sender.InfoText)
                        Dim msgmode = vbOKCancel
                        Dim msgtitle = "ข้อความแจ้งเตือน"
                        Dim msgResult = MsgBox("W1075: " & msgtext, msgmode, msgtitle)

                        If msgResult = vbOK Then sender.Clear() : sender.Focus()
                    End If

                    If sender.Value > ValueThk Then
                        Msg.Show("E1076", "ของ" & sender.InfoText, "ข้อความแจ้งเตือน")
                        sender.clear()
                        sender.focus()
                        GoTo exit1
                    End If
                End If
            End If

        End If

exit1:

    End Sub

    Private Sub ObjSet(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any tag other than "Inc" writes the "Spo" fields of ES.
        If sender.Tag = "Inc" Then
            ES.Inc1_Str = sender.Text
            ES.Inc1_Dbl = sender.ValueDec
        Else
            ES.Spo1_Str = sender.Text
            ES.Spo1_Dbl = sender.ValueDec
        End If
        RaiseEvent ValueChange()
    End Sub

    Private Sub RealValueChange(ByVal sender As Object, ByVal e As System.EventArgs)
        If sender.Tag = "Inc" Then
            ' An expense box is enabled only while its real-amount box has text.
            txtExpP1.Enabled = IIf(sender.TextLength > 0, True, False)
        Else
            txtExpP2.Enabled = IIf(sender.TextLength > 0, True, False)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The second row is revealed before validating so its boxes can receive focus if a check
        ' fails.
        If Not txtRealP2.Visible = True Then VisibleSpo = Not txtRealP2.Visible

        Validate()
    End Sub

    Public Function Validate() As Boolean
        ' Checks run in order and stop at the first failure, which focuses the box concerned.
        If txtRealP1.TextLength = 0 And txtRealP2.TextLength = 0 Then
            Msg.Show("E1072", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtRealP1.Focus()
            Return False
        End If

        If txtRealP1.TextLength > 0 And txtExpP1.TextLength = 0 Then
            Msg.Show("E1073", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtExpP1.Focus()
            Return False
        End If

        If txtRealP2.TextLength > 0 And txtExpP2.TextLength = 0 Then
            Msg.Show("E1073", "ของ" & txtRealP2.InfoText, "ข้อความปฏิเสธ")
            txtExpP2.Focus()
            Return False
        End If

        ' For example, a ceiling of 20,000 with an expense of 25,000 clears the expense box and
        ' returns False.
        If txtExpP1.Value > thk20per_inc Then
            Msg.Show("E1076", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtExpP1.Clear()
            txtExpP1.Focus()
            Return False
        End If

        If txtExpP2.Value > thk20per_spo Then
            Msg.Show("E1076", "ของคู่สมรส", "ข้อความปฏิเสธ")
            txtExpP2.Clear()
            txtExpP2.Focus()
            Return False
        End If
        Return True
    End Function

    Public Function ChkInputNotNull() As Boolean

        Dim Chktext As String = ""
        ' Trimmed texts are joined, so whitespace-only boxes count as empty.
        For Each obj As iText In Me.Controls.OfType(Of iText)
            Chktext &= obj.Text.Trim
        Next

        If Chktext.Length > 0 Then Return True

        ERCode = ""

        Return False

    End Function

    Public Function ChkInputData() As Boolean
        For Each obj As iText In Me.Controls.OfType(Of iText)

        Next
    End Function

    Private Sub iControlExtenRealEstate_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        ' Fields are cleared when the control is re-enabled, unless the change came from a dialog
        ' toggle.
        If Me.Enabled And Not Material.Design.ToggledByDialog() Then Me.Clear()

    End Sub
End Class
