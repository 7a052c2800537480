' Keeps the two sides of an income form, Inc and Spo, consistent: totals, deductible expenses, net
' amounts and ID numbers, each mirrored into Data.Inc, Data.Spo or Data. A change to a total runs
' ThinkTotal, which either makes the totals the final incomes or computes each side's expense. An
' expense is either a percentage of the total (checkbox 1, rate in txtExprate) or a share of one
' entered amount txtExp split by each side's ComboRate percentage (checkbox 2). Writing an expense
' box fires its TextChanged, which derives net = total − expense; that fires ThinkTotalFinal,
' which raises the final-income events.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Data
Imports Newtonsoft.Json
Partial Public Class iControl1
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads index 0 and 1 of the TextRefer entries whose Value equals sender, so at least two must
    ''' match, in that order. For sender 100 with the first key at 30, the second key becomes 70 via
    ''' CurFormat. Then both sides' totals are copied into Data.
    ''' </summary>
    Private Function ThinkTolalOne(ByVal sender As Object, e As EventArgs) As Double 'handles props.tag "TOTAL"
        Dim objName = sender
        Dim ItemRefer = TextRefer.Where(Function(x) x.Value.Equals(objName))
        Dim diff As Double
        ' The first key becomes read-only while the sender is empty, except when its Tag is "65".
        If Not ItemRefer(0).Key.Tag = "65" Then ItemRefer(0).Key.ReadOnly = IIf(objName.text = "", True, False)
        If ItemRefer(0).Key.ValueDbl > objName.ValueDbl Then ' ข้อมูล 37+42>43 ให้เคลียด้าน 42
            ItemRefer(0).Key.Clear()
        End If
        ItemRefer(1).Key.Text = Conversion.CurFormat(objName.ValueDbl - ItemRefer(0).Key.ValueDbl)
        ' Runs after the subtraction, so an empty sender always leaves the second key empty.
        If objName.text = "" Then ItemRefer(1).Key.Clear()
        '-----------------------------------------------------
        Data.Inc.d_tot1 = txtTotalInc.ValueDbl
        Data.Inc.s_tot1 = txtTotalInc.Text
        Data.Spo.d_tot1 = txtTotalSpo.ValueDbl
        Data.Spo.s_tot1 = txtTotalSpo.Text
        Return diff
    End Function
    ''' <summary>
    ''' Side 0 clears both sides, 1 only Inc, 2 only Spo, and any other value clears nothing. Each
    ''' cleared ID box is also locked.
    ''' </summary>
    Public Function ClearSide(Optional ByVal Side As Integer = 0) As Boolean ' 0 = Reset All items, 1 = Inc, 2 = Spo
        If Side = 1 Or Side = 0 Then ' Reset All items
            txtIncomeInc.Clear()
            txtWthInc.Clear()
            txt65Inc.Clear()
            txtTotalInc.Clear()
            txtNidInc.Clear()
            txtNidInc.ReadOnly = True
        End If

        If Side = 2 Or Side = 0 Then ' Reset All items
            txtIncomeSpo.Clear()
            txtWthSpo.Clear()
            txt65Spo.Clear()
            txtTotalSpo.Clear()
            txtNidSpo.Clear()
            txtNidSpo.ReadOnly = True
        End If
    End Function
    Private Sub ThinkTotal(ByVal sender As Object, e As EventArgs) Handles txtTotalSpo.TextChanged, txtTotalInc.TextChanged
        ' With the expense panel hidden, the totals themselves are the final incomes and no
        ' expense is computed.
        If Not PanelExprateVisible Then
            IncFinalIncome = txtTotalInc.ValueDbl
            SpoFinalIncome = txtTotalSpo.ValueDbl
            ' A non-empty Tag selects FinalTotalChange with the tag, income code and ObjID;
            ' otherwise the parameterless FinalTotal is raised.
            If Not Me.Tag = "" Then
                RaiseEvent FinalTotalChange(Me.Tag, CurrentSet.incCode, ObjID)
            Else
                RaiseEvent FinalTotal()
            End If
            Exit Sub
        End If

        Dim txtExpInc_temp As Double 'กรณีไม่กำหนด, จำเป็นต้องคำนวณ (คท.5%)
        Dim txtExpSpo_temp As Double 'กรณีไม่กำหนด, จำเป็นต้องคำนวณ (คท.5%)
        If ChkBoxIndc1.CheckState = CheckState.Checked Then
            ' A side takes part only when its rate combo reads above zero; otherwise its expense
            ' is cleared.
            If ComboRateInc.ToDbl > 0 Then
                Dim txtTotalInc_temp As String = txtTotalInc.Text
                ' Example: total 200,000 at rate 50 gives 100,000. With incExpMax 60,000, the cap
                ' on the next lines lowers it to 60,000.
                txtExpInc_temp = txtTotalInc.ValueDbl * txtExprate.ValueDbl / 100

                ' For income code "843", ThinkIncomeSP's result replaces the percentage figure,
                ' but the cap still applies.
                If CurrentSet.incCode = "843" Then txtExpInc_temp = ThinkIncomeSP(txtTotalInc.ValueDec, CurrentSet.incCode)
                ' A cap of zero or less means no cap.
                If CurrentSet.incExpMax > 0 AndAlso txtExpInc_temp > CurrentSet.incExpMax Then txtExpInc_temp = CurrentSet.incExpMax

                txtExpInc.Text = txtExpInc_temp.ToString
                txtExpInc.SetFormat("#,##0.00")
                ' The total text was captured before the expense was written, so an empty total
                ' clears the expense and net boxes again.
                If txtTotalInc_temp = "" Then
                    txtExpInc.Clear() : txtNetInc.Clear()
                End If
            Else
                txtExpInc.Clear()
            End If
            If ComboRateSpo.ToDbl > 0 Then
                Dim txtTotalSpo_temp As String = txtTotalSpo.Text
                txtExpSpo_temp = txtTotalSpo.ValueDbl * txtExprate.ValueDbl / 100
                If CurrentSet.incCode = "843" Then txtExpSpo_temp = ThinkIncomeSP(txtTotalSpo.ValueDec, CurrentSet.incCode)
                If CurrentSet.incExpMax > 0 AndAlso txtExpSpo_temp > CurrentSet.incExpMax Then txtExpSpo_temp = CurrentSet.incExpMax

                txtExpSpo.Text = txtExpSpo_temp.ToString
                txtExpSpo.SetFormat("#,##0.00")
                If txtTotalSpo_temp = "" Then
                    txtExpSpo.Clear() : txtNetSpo.Clear()
                End If
            Else
                txtExpSpo.Clear()
            End If
        End If
        ' Runs whenever txtExp is positive, whatever the checkbox state. If the percentage block
        ' also ran, these values are written last and stand.
        If txtExp.ValueDbl > 0 Then
            If ComboRateInc.ToDbl > 0 Then
                Dim txtTotalInc_temp As String = txtTotalInc.Text
                ' Example: txtExp 30,000 with the Inc rate at 50 gives 15,000.00.
                txtExpInc.Text = txtExp.ValueDbl * ComboRateInc.ToDbl / 100
                txtExpInc.SetFormat("#,##0.00")
                If txtTotalInc_temp = "" Then
                    txtExpInc.Clear() : txtNetInc.Clear()
                End If
            Else
                txtExpInc.Clear()
            End If
            If ComboRateSpo.ToDbl > 0 Then
                Dim txtTotalSpo_temp As String = txtTotalSpo.Text
                txtExpSpo.Text = txtExp.ValueDbl * ComboRateSpo.ToDbl / 100
                txtExpSpo.SetFormat("#,##0.00")
                If txtTotalSpo_temp = "" Then
                    txtExpSpo.Clear() : txtNetSpo.Clear()
                End If
            Else
                txtExpSpo.Clear()
            End If
        End If
    End Sub
    Private Sub ThinkTotalFinal(ByVal sender As Object, e As EventArgs) Handles txtNetSpo.TextChanged, txtNetInc.TextChanged
        ' Mirror of ThinkTotal's early exit: net amounts are final only while the expense panel is
        ' visible.
        If PanelExprateVisible = False Then Exit Sub
        IncFinalIncome = txtNetInc.ValueDbl
        SpoFinalIncome = txtNetSpo.ValueDbl
        If Not Me.Tag = "" Then
            RaiseEvent FinalTotalChange(Me.Tag, CurrentSet.incCode, ObjID)
        Else
            RaiseEvent FinalTotal()
        End If
    End Sub
    Private Sub txtExp_Changed()
        ' Mirrors the entered amount into Data before splitting it between the sides.
        Data.d_CgTru = txtExp.ValueDbl : Data.s_CgTru = txtExp.Text
        If txtExp.TextLength > 0 Then
            ' Both a positive rate and non-empty combo text are required before a side gets its
            ' share.
            If ComboRateInc.ToDbl > 0 And ComboRateInc.Text.Length > 0 Then
                txtExpInc.Text = txtExp.ValueDbl * ComboRateInc.ToDbl / 100
                txtExpInc.SetFormat("#,##0.00")
            End If
            If ComboRateSpo.ToDbl > 0 And ComboRateSpo.Text.Length > 0 Then
                txtExpSpo.Text = txtExp.ValueDbl * ComboRateSpo.ToDbl / 100
                txtExpSpo.SetFormat("#,##0.00")
            End If
            ' Only warns, and the split amounts are still kept.
            If txtExp.ValueDbl > txtIncome.ValueDbl Then
                Msg.Show("I0003", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
            End If
            RaiseEvent ExpTrueStory(True)
        Else
            txtExpInc.Clear() : txtExpSpo.Clear()
        End If
    End Sub

    Private Sub txtExpInc_TextChanged(sender As Object, e As EventArgs) Handles txtExpInc.TextChanged
        If ComboRateInc.ToDbl > 0 Then
            ' Only when both total and expense are empty does net become empty.
            If txtTotalInc.Text = "" And txtExpInc.Text = "" Then
                txtNetInc.Text = ""
            Else
                ' Example: total 50,000 minus expense 60,000 gives a negative value, which the
                ' next check turns into "0.00".
                txtNetInc.Text = txtTotalInc.ValueDbl - txtExpInc.ValueDbl
                If txtNetInc.ValueDbl < 0 Then
                    txtNetInc.Text = "0.00"
                Else
                    txtNetInc.SetFormat("#,##0.00")
                End If
            End If
        Else
            txtNetInc.Clear()
            With sender
                ' The side is taken from the last three letters of the sender's name: "Inc" gives
                ' ClearSide(1), anything else ClearSide(2).
                Dim modADD As String = .Name.Substring(.Name.Length - 3, 3)
                ClearSide(IIf(modADD = "Inc", 1, 2))
            End With
        End If
        ' Written after net is settled, so Data holds the same expense and net as the boxes.
        Data.Inc.d_chrg = txtExpInc.ValueDbl : Data.Inc.s_chrg = txtExpInc.Text
        Data.Inc.d_chnet = txtNetInc.ValueDbl : Data.Inc.s_chnet = txtNetInc.Text
    End Sub
    Private Sub txtExpSpo_TextChanged(sender As Object, e As EventArgs) Handles txtExpSpo.TextChanged
        If ComboRateSpo.ToDbl > 0 Then
            If txtTotalSpo.Text = "" And txtExpSpo.Text = "" Then
                txtNetSpo.Text = ""
            Else
                txtNetSpo.Text = txtTotalSpo.ValueDbl - txtExpSpo.ValueDbl
                If txtNetSpo.ValueDbl < 0 Then
                    txtNetSpo.Text = "0.00"
                Else
                    txtNetSpo.SetFormat("#,##0.00")
                End If
            End If
        Else
            txtNetSpo.Clear()
            With sender
                Dim modADD As String = .Name.Substring(.Name.Length - 3, 3)
                ClearSide(IIf(modADD = "Inc", 1, 2))
            End With
        End If
        Data.Spo.d_chrg = txtExpSpo.ValueDbl : Data.Spo.s_chrg = txtExpSpo.Text
        Data.Spo.d_chnet = txtNetSpo.ValueDbl : Data.Spo.s_chnet = txtNetSpo.Text
    End Sub
    ''' <summary>
    ''' Runs on a mouse click of checkbox 1 and on each edit of the rate, so a new rate recalculates
    ''' both sides.
    ''' </summary>
    Private Sub ChkBoxIndc_1_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxIndc1.MouseClick, txtExprate.TextChanged
        ChkBoxIncExp_1_Select()
    End Sub
    ''' <summary>
    ''' Makes checkbox 1 the only mode: checkbox 2 is unchecked and the entered amount cleared
    ''' before the percentage expenses are recomputed with the same rate, "843" and cap rules as
    ''' ThinkTotal.
    ''' </summary>
    Sub ChkBoxIncExp_1_Select()
        If ChkBoxIndc1.CheckState = CheckState.Checked Then
            If ChkBoxIndc2.Checked Then ChkBoxIndc2.CheckState = CheckState.Unchecked
            txtExp.Clear()
            RaiseEvent ExpTrueStory(False)
            If txtTotalInc.Text = "" And txtTotalSpo.Text = "" Then
                txtExpInc.Text = ""
                txtExpSpo.Text = ""
            Else
                If ComboRateInc.ToDbl > 0 Then
                    Dim txtExpInc_temp As Double = txtTotalInc.ValueDbl * txtExprate.ValueDbl / 100
                    If CurrentSet.incCode = "843" Then txtExpInc_temp = ThinkIncomeSP(txtTotalInc.ValueDbl, CurrentSet.incCode)
                    If CurrentSet.incExpMax > 0 AndAlso txtExpInc_temp > CurrentSet.incExpMax Then txtExpInc_temp = CurrentSet.incExpMax

                    txtExpInc.Text = txtExpInc_temp
                    txtExpInc.SetFormat("#,##0.00")
                End If
                If ComboRateSpo.ToDbl > 0 Then
                    Dim txtExpSpo_temp As Double = txtTotalSpo.ValueDbl * txtExprate.ValueDbl / 100
                    If CurrentSet.incCode = "843" Then txtExpSpo_temp = ThinkIncomeSP(txtTotalSpo.ValueDbl, CurrentSet.incCode)
                    If CurrentSet.incExpMax > 0 AndAlso txtExpSpo_temp > CurrentSet.incExpMax Then txtExpSpo_temp = CurrentSet.incExpMax

                    txtExpSpo.Text = txtExpSpo_temp
                    txtExpSpo.SetFormat("#,##0.00")
                End If
            End If
        ElseIf ChkBoxIndc2.CheckState = CheckState.Unchecked Then
            ClearExpText()
            RaiseEvent ExpTrueStory(False)
        End If
    End Sub

    Private Sub ClearExpText()
        txtExp.Clear() : txtExpInc.Clear() : txtExpSpo.Clear()
    End Sub

    Private Sub txtExp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtExp.KeyPress
        ' Typing an amount switches the control into the fixed-amount mode.
        If ChkBoxIndc2.CheckState = CheckState.Unchecked Then
            ChkBoxIndc1.CheckState = CheckState.Unchecked
            ChkBoxIndc2.CheckState = CheckState.Checked
        End If
    End Sub


    Private Sub ChkBoxCheckStateChanged(sender As Object, e As EventArgs) Handles ChkBoxIndc1.CheckStateChanged, ChkBoxIndc2.CheckStateChanged, ChkBoxIndc1.CheckedChanged, ChkBoxIndc2.CheckedChanged
        ' Data mirrors both mode checkboxes on every state change (setting Checked raises only
        ' CheckedChanged under Mono).
        Data.f_CgPer = ChkBoxIndc1.Checked : Data.f_CgTru = ChkBoxIndc2.Checked
    End Sub
    ''' <summary>
    ''' Also runs when focus leaves txtExp, so the split is applied once typing ends.
    ''' </summary>
    Private Sub ChkBoxIndc_2_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxIndc2.MouseClick, txtExp.Leave
        ChkBoxIncExp_2_Select()
    End Sub
    Sub ChkBoxIncExp_2_Select()
        If ChkBoxIndc2.CheckState = CheckState.Checked Then
            RaiseEvent ExpTrueStory(True)
            ChkBoxIndc1.CheckState = CheckState.Unchecked
            If txtExp.TextLength > 0 Then
                ' Uses the combo's selected index rather than its numeric rate to decide whether a
                ' side takes a share.
                If ComboRateInc.SelectedIndex > 0 Then
                    txtExpInc.Text = txtExp.ValueDbl * ComboRateInc.ToDbl / 100
                    txtExpInc.SetFormat("#,##0.00")
                End If
                If ComboRateSpo.SelectedIndex > 0 Then
                    txtExpSpo.Text = txtExp.ValueDbl * ComboRateSpo.ToDbl / 100
                    txtExpSpo.SetFormat("#,##0.00")
                End If
            Else
                txtExpInc.Clear() : txtExpSpo.Clear()
            End If
        Else
            RaiseEvent ExpTrueStory(False)
            If ChkBoxIndc1.CheckState = CheckState.Unchecked Then
                ClearExpText()
            End If
        End If
    End Sub
    Private Sub txtNidInc_TextChanged(sender As Object, e As EventArgs) Handles txtNidInc.TextChanged
        ' Reset first, so s_pin stays empty unless the current text passes NidChk.
        Data.Inc.s_pin = ""
        ' A 13-character ID is checked by NidChk, which signals rejection by throwing.
        If sender.TextLength = 13 Then ' บุคคลธรรมดา หรือ นิติบุคคล
            Try
                NidChk(sender.text, Flag.inc._id)
                Data.Inc.s_pin = sender.Text
                ' The Inc ID is copied to the visible Spo box only when the Spo rate combo is at
                ' index 1.
                If ComboRateSpo.SelectedIndex = 1 And txtNidSpo.Visible Then
                    txtNidSpo.Text = txtNidInc.Text
                End If
            Catch ex As Exception
                ' A message longer than five characters is split at ':' into a message key and a
                ' detail for Msg.Show.
                If ex.Message.Length > 5 Then
                    Dim errTemp() = ex.Message.Split(":")
                    Msg.Show(errTemp(0), errTemp(1), "ข้อความปฏิเสธ")
                Else
                    Msg.Show(ex.Message, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                End If
                ' Clearing re-fires this handler with length 0, which leaves s_pin empty.
                sender.Text = "" : sender.Focus()
            End Try
        ElseIf sender.TextLength = 10 Then ' นิติบุคคล
            Try
                NidChk(sender.text, Flag.inc._id)
                Data.Inc.s_pin = sender.Text
            Catch ex As Exception
            End Try
        End If

    End Sub

End Class
