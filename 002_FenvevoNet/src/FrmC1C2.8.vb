' Handles events on the income and deduction boxes of the form, where each field comes as a filer
' copy (suffix or Tag "Inc") and a spouse copy (anything else). Emptying an income box locks the
' deduction boxes that depend on it. A savings box is checked against income, its own limit and a
' group cap before the filer or spouse total is refreshed. A repeating timer keeps the over-65
' boxes and the spouse pay box editable as the age and income-type flags say. For spouse income
' type 7, the balance, pay and net boxes are kept consistent.
Partial Public Class FrmC1C2
    Inherits System.Windows.Forms.Form

    Private Sub txtSaIncomeInc_TextChanged(sender As Object, e As EventArgs) Handles txtEtcIncomeInc.TextChanged, txtSaIncomeInc.TextChanged, txtSaIncomeSpo.TextChanged, txtEtcIncomeSpo.TextChanged
        ' fId comes from getIndex on the control name. Only the results 0 and 10 lead to any
        ' action, and every other value is ignored.
        Dim fId As Integer = getIndex(sender.Name)
        ' The side is taken from the last three characters of the name: txtEtcIncomeSpo gives
        ' "Spo". Any suffix other than "Inc" takes the spouse branch.
        Dim tag As String = Strings.Right(sender.Name, 3)

        Select Case fId
            Case 0
                ' The double negative means the boxes are locked only when the income box is
                ' empty. Typing income back in does not unlock them here.
                If Not sender.text <> "" Then
                    If tag = "Inc" Then
                        txtSaWthInc.ReadOnly = True
                        txtSaWth65Inc.ReadOnly = True
                        txtPrvdFundInc.ReadOnly = True
                        txtGBKInc.ReadOnly = True
                        txtTeachInc.ReadOnly = True
                        txtLaborLawInc.ReadOnly = True
                        txtNID40_1Inc.ReadOnly = True
                        txtExpSaveing.ReadOnly = True
                    Else
                        txtSaWthSpo.ReadOnly = True
                        txtSaWth65Spo.ReadOnly = True
                        txtPrvdFundSpo.ReadOnly = True
                        txtGBKSpo.ReadOnly = True
                        txtTeachSpo.ReadOnly = True
                        txtLaborLawSpo.ReadOnly = True
                        txtNID40_1Spo.ReadOnly = True
                        txtExpSaveingSpo.ReadOnly = True
                    End If
                End If
            ' Unlike case 0, this case recalculates through sumVal on every change, whether or not
            ' the box is empty.
            Case 10
                If Not sender.text <> "" Then
                    If tag = "Inc" Then
                        txtEtcWthInc.ReadOnly = True
                        txtEtcWth65Inc.ReadOnly = True
                        txtNID40_2Inc.ReadOnly = True
                    Else
                        txtEtcWthSpo.ReadOnly = True
                        txtEtcWth65Spo.ReadOnly = True
                        txtNID40_2Spo.ReadOnly = True
                    End If
                End If
                Call sumVal()
            Case Else
        End Select
    End Sub

    Private Sub txtNID40_2Inc_TextChanged(sender As Object, e As EventArgs) Handles txtNID40_2Inc.TextChanged

    End Sub

    Private Sub txtNID40_1Inc_TextChanged(sender As Object, e As EventArgs) Handles txtNID40_1Inc.TextChanged

    End Sub

    Private Sub txtGBKInc_TextChanged(sender As Object, e As EventArgs) Handles txtGBKInc.TextChanged

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: not above the side's income, not above the control's own
    ''' LimitMax when Limit is set, and then the group sum. Each failure shows its message, clears
    ''' the box and returns focus before the total is touched.
    ''' </summary>
    Private Sub txtExpSaveing_Leave(sender As Object, e As EventArgs) Handles txtExpSaveing.Leave, txtExpSaveingSpo.Leave
        Dim count As Integer
        ' A Tag of "Inc" selects the filer's income box. Any other Tag compares against the
        ' spouse's.
        Dim txtIncome As Material.Design.iTextCurrency = CType(IIf(sender.tag = "Inc", txtSaIncomeInc, txtSaIncomeSpo), Material.Design.iTextCurrency)
        Dim tagStr As String = CStr(IIf(sender.tag = "Inc", "ผู้มีเงินได้", "คู่สมรส"))
        Dim txt1 As String
        Dim totalVal As Decimal = 0
        Dim txtTotal As Material.Design.iTextCurrency

        If (sender.ValueDec() > txtIncome.ValueDec()) Then
            Call Msg.Show("E0221", tagStr, "ข้อความปฏิเสธ")
            sender.Clear()
            sender.focus()
            Exit Sub
        End If
        If sender.Limit Then
            If sender.ValueDec() > sender.LimitMax Then
                Call Msg.Show(sender.LimitMaxEcode, tagStr, "ข้อความปฏิเสธ")
                sender.Clear()
                sender.focus()
                Exit Sub
            End If
        End If

        '== เงินออมอื่น
        txt1 = ""

        ' Every currency box in Panel2 with the same TagID counts, including the sender. For
        ' example, 300,000 in one box and 250,000 in another gives 550,000, which is over 500,000
        ' and is rejected.
        For Each txt2 As Material.Design.iTextCurrency In Me.Panel2.Controls.OfType(Of Material.Design.iTextCurrency)()
            If sender.TagID = txt2.TagID Then
                totalVal += txt2.ValueDec
                ' The texts are joined only so the code can tell later whether every box in the
                ' group was blank.
                txt1 = txt1 & txt2.Text
                If txt2.TextLength > 0 Then
                    count += 1
                End If
            End If
        Next
        If (totalVal > CDec(500000)) Then
            Call Msg.Show("E0084", tagStr, "ข้อความปฏิเสธ")
            sender.clear()
            sender.focus()
            Exit Sub
        End If
        ' Filling more than one box in the group is allowed but brings up a notice. This runs only
        ' after the cap check has passed.
        If count > 1 Then
            Call Msg.Show("I0005", "", "ข้อความแจ้งเตือน")
        End If

        '== รวม เงินได้
        txtTotal = CType(IIf(sender.tag = "Inc", txtTotalInc, txtTotalSpo), Material.Design.iTextCurrency)
        ' When every box in the group is blank, the total is cleared instead of showing 0.00.
        If txt1.Length = 0 Then
            txtTotal.Clear()
        Else
            txtTotal.Text = CStr(totalVal)
            txtTotal.SetFormat("#,##0.00")
        End If
    End Sub

    Private Sub txtExpSaveing_TextChanged(sender As Object, e As EventArgs) Handles txtExpSaveing.TextChanged

    End Sub

    Private Sub txtTeachInc_LocationChanged(sender As Object, e As EventArgs) Handles txtTeachInc.LocationChanged

    End Sub

    Private Sub txtTeachInc_TextChanged(sender As Object, e As EventArgs) Handles txtTeachInc.TextChanged

    End Sub

    Private Sub txtSaBalanceTaxInc_TextChanged(sender As Object, e As EventArgs) Handles txtSaBalanceTaxSpo.TextChanged, txtSaBalanceTaxInc.TextChanged
        ' Emptying a side's balance-tax box also empties that side's savings box.
        If sender.TextLength = 0 Then
            Dim txt As Material.Design.iTextCurrency = CType(IIf(sender.Tag = "Inc", txtExpSaveing, txtExpSaveingSpo), Material.Design.iTextCurrency)
            txt.Clear()
        End If
    End Sub

    Private Sub txtLaborLawInc_TextChanged(sender As Object, e As EventArgs) Handles txtLaborLawInc.TextChanged

    End Sub

    ''' <summary>
    ''' Each tick reapplies the age rule, but only for sides that have income entered. A read-only
    ''' over-65 box for an empty side is left as it is.
    ''' </summary>
    Private Sub TimerAct_Tick(sender As Object, e As EventArgs) Handles TimerAct.Tick
        If Panel2.Visible Then
            Debug.Print("Panel2.Visible - 40(1) run")
            If txtSaIncomeInc.TextLength > 0 Then
                txtSaWth65Inc.ReadOnly = Not Flag.IncAgeOver
            End If
            If txtSaIncomeSpo.TextLength > 0 Then
                txtSaWth65Spo.ReadOnly = Not Flag.SpoAgeOver
            End If
        End If

        If Panel3.Visible Then
            Debug.Print("Panel3.Visible - 40(2) run")
            If txtEtcIncomeInc.Text.Length > 0 Then
                txtEtcWth65Inc.ReadOnly = Not Flag.IncAgeOver
            End If

            If txtEtcIncomeSpo.Text.Length > 0 Then
                txtEtcWth65Spo.ReadOnly = Not Flag.SpoAgeOver
                ' Income type 7 opens the spouse pay box and gives it a white background.
                If Me.getSpoIncomeType = 7 Then '...set เงินหักคู่สมรส
                    txtWthPaySpo.ReadOnly = False
                    txtWthPaySpo.BackColor = Color.White
                End If
            End If
        End If
        ' The interval grows by 1 ms on each tick, so ticks slowly become less frequent while the
        ' form stays active.
        TimerAct.Interval += 1
        Debug.Print("TimerAct.Interval = " & TimerAct.Interval)

    End Sub

    Private Sub FrmC1C2_Validated(sender As Object, e As EventArgs) Handles Me.Validated
        ' Once the form validates, the timer stops, which freezes the read-only states it set.
        TimerAct.Enabled = False
    End Sub

    ''' <summary>
    ''' No Handles clause is attached here. An editable sender enables the pay box only when it
    ''' holds text, and a read-only sender always leaves it disabled.
    ''' </summary>
    Private Sub EnableWthPaySpo(sender As Object, e As EventArgs)
        Dim ModeEnable As Boolean = False
        With Me.txtWthPaySpo
            If sender.ReadOnly = False Then
                ModeEnable = IIf(sender.TextLength = 0, False, True)
            Else
                If .ReadOnly = True Then ModeEnable = False
            End If

            .ReadOnly = Not ModeEnable
            ' WhiteSmoke marks the disabled state, matching the White set by the timer when it
            ' enables the box.
            .BackColor = IIf(ModeEnable = True, Color.White, Color.WhiteSmoke)
        End With
    End Sub

    Private Sub CheckNew(sender As Object, e As EventArgs) Handles txtWthPaySpo.Leave

    End Sub

    Private Delegate Sub tBalanceSpo_TextChangeEventHandler(sender As Object, e As EventArgs)

    ''' <summary>
    ''' This applies only to spouse income type 7. With a balance of 10,000, a pay of 6,000 is over
    ''' half and is cleared, leaving net unchanged. A pay of 4,000 gives a net of 6,000.00.
    ''' </summary>
    Private Sub txtBalanceSpo_TextChanged(sender As Object, e As EventArgs) Handles Me.tBalanceSpo_TextChange, txtBalanceSpo.TextChanged
        If Me.getSpoIncomeType = 7 Then
            ' An empty balance clears both pay and net, so no stale net figure stays behind.
            If Me.txtBalanceSpo.Text = "" Then
                Me.txtWthPaySpo.Clear()
                Me.txtNetSpo.Clear()
            Else
                If CType(Me.txtWthPaySpo.ValueDec, Double) > CType(Me.txtBalanceSpo.ValueDec, Double) * 0.5 Then
                    Me.txtWthPaySpo.Clear()
                    Exit Sub
                End If
                Me.txtNetSpo.Text = Me.txtBalanceSpo.ValueDec - Me.txtWthPaySpo.ValueDec
                Me.txtNetSpo.SetFormat("#,##0.00")
            End If
        End If
    End Sub

    Private Sub txtEtcWthSpo_LostFocus(sender As Object, e As EventArgs) Handles txtEtcWthSpo.LostFocus
        ' Withholding may not exceed the spouse's other income while the box is visible. A
        ' rejected value also clears the net withholding box.
        If Flag.SpoIncomeType = 7.0 AndAlso Me.txtEtcWthSpo.Visible AndAlso Me.txtEtcWthSpo.ValueDec > Me.txtEtcIncomeSpo.ValueDec Then
            Call Msg.Show("E0055", "ของคู่สมรส", "ข้อความปฏิเสธ")
            Me.txtEtcWthSpo.Focus()
            Me.txtEtcWthSpo.Clear()
            Me.txtNetWthSpo.Clear()
        End If
    End Sub

    Private Sub txtEtcWthSpo_Enter(sender As Object, e As EventArgs) Handles txtWthPaySpo.Enter
        ' The warning appears on every entry into the spouse pay box while it is visible and
        ' editable under type 7.
        If Flag.SpoIncomeType = 7.0 AndAlso sender.Visible And Not sender.ReadOnly Then
            Call Msg.Show("W1148", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
        End If
    End Sub
End Class
