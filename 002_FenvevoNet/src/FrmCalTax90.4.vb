' Validates and recalculates the deduction section of a tax calculation form: a home-building
' amount and its allowed deduction for the income earner and for the spouse, plus donation, sport
' and billion-range amount checks. Leave, Enter and TextChanged handlers check each entry as the
' user moves between fields and then run the CalNo14, CalNo16 and CalNo18 chain so the totals
' further down the form stay current. The Enter handlers keep a snapshot of each building amount
' in tBuildAmtInc and tBuildAmtSpo, and the TextChanged handlers compare against it.
' ValueValidating repeats the checks in a fixed order before SaveData, so a form can only be saved
' once every branch passes.
Imports Material.Design
Partial Public Class FrmCalTax90
    Inherits System.Windows.Forms.Form

#Region "Function User Defined"


    ''' <summary>
    ''' Runs the final check on one building-amount box. If that box is enabled and empty, it
    ''' reports E0312 and focuses the box. If the box is filled but its paired deduction box
    ''' (ITextCalBld or ITextCalBldSpo) is empty, it reports E0317 and focuses the deduction box
    ''' instead. The label shown in the message comes from which box was passed in.
    ''' </summary>
    Private Function ValidateHouse(ByVal sender As Object) As Boolean
        Dim vStrErrMsg As String = ""
        Dim vSender As String = IIf(sender Is ITextBuildAmt, "ของผู้มีเงินได้", "คู่สมรส")
        Dim vControl As iTextCurrency = Nothing
        If sender Is ITextBuildAmt Then
            vControl = ITextCalBld
        End If

        If sender Is ITextBuildAmtSpo Then
            vControl = ITextCalBldSpo
        End If

        ' Sender is late-bound, so Enabled and TextLength resolve at run time against the passed
        ' control.
        If sender.Enabled Then
            If sender.TextLength = 0 Then
                vStrErrMsg = "E0312"
                vControl = sender
            Else
                If vControl.TextLength = 0 Then vStrErrMsg = "E0317"
            End If
        End If

        If vStrErrMsg.Length > 0 Then
            Msg.Show(vStrErrMsg, vSender, "ข้อความปฏิเสธ")
            vControl.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Checks a computed-deduction box (ITextCalBld or the spouse box) against its building amount.
    ''' The limit is the building amount times 0.1 / 5, which is 2%: a building amount of 1,000,000
    ''' gives 20,000.00. Errors clear and refocus the box and return False; when every check passes,
    ''' the totals are recomputed and it returns True.
    ''' </summary>
    Private Function ChkHouse(ByVal sender As Object, ByVal e As System.EventArgs) As Boolean
        Dim vSender As String = IIf(sender Is ITextCalBld, "ของผู้มีเงินได้", "คู่สมรส")
        Dim vStrErrMsg As String = ""
        Dim vCtrlBuildAmt As iTextCurrency
        Dim vBuildAmt As Decimal
        Dim vInputAmt As Decimal

        If sender Is ITextCalBld Then
            vCtrlBuildAmt = ITextBuildAmt
            vBuildAmt = Math.Round(System.Convert.ToDouble(vCtrlBuildAmt.ValueDec) * 0.1 / 5, 2)
        Else
            vCtrlBuildAmt = ITextBuildAmtSpo
            vBuildAmt = Math.Round(System.Convert.ToDouble(vCtrlBuildAmt.ValueDec) * 0.1 / 5, 2)
        End If

        vInputAmt = sender.ValueDec
        If sender.TextLength > 0 Then
            ' The checks run in this order: above the 2% limit, then above the flat 100,000 cap,
            ' then a positive value below the limit (warning only), then zero while a building
            ' amount exists.
            If sender.ValueDec > vBuildAmt Then
                vStrErrMsg = "E0120"
            ElseIf sender.ValueDec > 100000 Then
                vStrErrMsg = "E0120"
            ElseIf (sender.ValueDec < vBuildAmt) And (sender.ValueDec > 0) Then
                Dim vMsg As String = String.Format(Msg.MsgCode("W0017"), vbCr, vSender)
                ' If the user presses OK on the under-limit warning, the box is cleared and Exit
                ' Function returns the default False without recalculating. Cancel keeps the lower
                ' value and falls through to the recalculation below.
                If MsgBox("W0017: " & vMsg, MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน") = MsgBoxResult.Ok Then
                    sender.Clear()
                    sender.Focus()
                    Exit Function
                End If
            ElseIf sender.ValueDec = 0 Then
                If vCtrlBuildAmt.ValueDec > 0 Then vStrErrMsg = "E0316"
            End If
        End If

        If vStrErrMsg.Length > 0 Then
            Msg.Show(vStrErrMsg, vSender, "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
            Return False
        End If

        CalNo14()
        CalNo16()
        CalNo18()
        Return True
    End Function

    ''' <summary>
    ''' Does the same checks as ChkHouse for the earner's deduction box, but reads the values as
    ''' Double. When ITextBuildAmt is empty, CalBldAmt stays 0, so the first branch is skipped and a
    ''' positive entry of up to 100,000 reaches the E0312 branch, which sends focus back to the
    ''' building amount. An entry exactly equal to the limit passes every comparison and is
    ''' reformatted. For example, a building amount of 500,000 gives a limit of 10,000, and an entry
    ''' of 10,000 is accepted.
    ''' </summary>
    Private Sub ITextCalBld_Leave()
        Dim CalBldAmt As Decimal
        Dim InputAmt As Decimal

        If Not ITextBuildAmt.Text = "" Then
            CalBldAmt = Math.Round(ITextBuildAmt.ValueDbl * 0.1 / 5, 2)
        End If
        If Not ITextCalBld.Text = "" Then
            InputAmt = ITextCalBld.ValueDbl()
            If InputAmt > CalBldAmt And Not ITextBuildAmt.Text = "" Then
                Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextCalBld.Text = ""
                ITextCalBld.Focus()
            ElseIf InputAmt > 100000 Then
                Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextCalBld.Text = ""
                ITextCalBld.Focus()
            ElseIf InputAmt = 0 Then
                Msg.Show("E0316", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextCalBld.Clear()
                ITextCalBld.Focus()
            ElseIf InputAmt < CalBldAmt Then
                Dim strMsg = String.Format(Msg.MsgCode("W0017"), vbCr, "ของผู้มีเงินได้")
                Dim rMsg = MsgBox("W0017: " & strMsg, MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")
                If rMsg = MsgBoxResult.Ok Then
                    ITextCalBld.Clear()
                    ITextCalBld.Focus()
                End If
            ElseIf ITextBuildAmt.Text = "" Then
                Msg.Show("E0312", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextBuildAmt.Focus()
            Else
                ITextCalBld.Text = ITextCalBld.ValueDbl()
                ITextCalBld.SetFormat("#,##0.00")
                CalNo14()
            End If
        End If


        CalNo14()
        CalNo16()
        CalNo18()
    End Sub

    ''' <summary>
    ''' Writes the larger of ITextTotalNo8 and ITextCalNet into ITextPay10 and copies it to
    ''' ITextTotalPay. An empty box counts as 0. With 8,000 and 12,500, both fields show 12,500.00.
    ''' CalNo18 then reruns on the new total.
    ''' </summary>
    Private Sub CalNo10()
        Dim vAmt10 As Decimal
        Dim vAmt8 As Decimal

        If Not ITextTotalNo8.Text = "" Then vAmt8 = ITextTotalNo8.ValueDbl()
        If Not ITextCalNet.Text = "" Then vAmt10 = ITextCalNet.ValueDbl()

        If vAmt8 > vAmt10 Then
            ITextPay10.Text = vAmt8
        Else
            ITextPay10.Text = vAmt10
        End If

        ITextTotalPay.Text = ITextPay10.Text

        ITextPay10.SetFormat("#,##0.00")
        ITextTotalPay.SetFormat("#,##0.00")

        CalNo18()
    End Sub

    ''' <summary>
    ''' Spouse version of the building-deduction leave check. Its first comparison does not require
    ''' ITextBuildAmtSpo to be filled. With no spouse building amount the limit is 0, so any
    ''' positive entry is rejected with E0120 before the E0312 branch is reached.
    ''' </summary>
    Private Sub ITextCalBldSpo_Leave()
        Dim CalBldAmtSpo As Decimal
        Dim InputAmt As Decimal

        If Not ITextBuildAmtSpo.Text = "" Then
            CalBldAmtSpo = Math.Round(ITextBuildAmtSpo.ValueDbl * 0.1 / 5, 2)
        End If
        If Not ITextCalBldSpo.Text = "" Then
            InputAmt = ITextCalBldSpo.ValueDbl()
            If InputAmt > CalBldAmtSpo Then
                Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextCalBldSpo.Text = ""
                ITextCalBldSpo.Focus()
            ElseIf InputAmt > 100000 Then
                Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextCalBldSpo.Text = ""
                ITextCalBldSpo.Focus()
            ElseIf InputAmt = 0 Then
                Msg.Show("E0316", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextCalBldSpo.Clear()
                ITextCalBldSpo.Focus()
            ElseIf InputAmt < CalBldAmtSpo Then
                Dim strMsg = String.Format(Msg.MsgCode("W0017"), vbCr, "ของคู่สมรส")
                Dim rMsg = MsgBox("W0017: " & strMsg, MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")
                If rMsg = MsgBoxResult.Ok Then
                    ITextCalBldSpo.Clear()
                    ITextCalBldSpo.Focus()
                End If
            ElseIf InputAmt < CalBldAmtSpo Then
                Msg.Show("E0316", "คู่สมรส", "ข้อความปฏิเสธ")
            ElseIf ITextBuildAmtSpo.Text = "" Then
                Msg.Show("E0312", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextBuildAmtSpo.Focus()
            Else
                ITextCalBldSpo.Text = ITextCalBldSpo.ValueDbl()
                ITextCalBldSpo.SetFormat("#,##0.00")
                CalNo14()
            End If
        End If


        CalNo14()
        CalNo16()
        CalNo18()
    End Sub

    ''' <summary>
    ''' Puts the payable total left after the building deductions into ITextDiffBld: TotalPay -
    ''' (CalBld + CalBldSpo). A negative result is floored to 0.00 only when at least one deduction
    ''' box has text. For example, 30,000 - (20,000 + 5,000) shows 5,000.00, while 10,000 - 25,000
    ''' shows 0.00.
    ''' </summary>
    Private Sub CalNo14()
        Dim vCalBld As Decimal
        Dim vCalBldSpo As Decimal
        Dim vAmt12 As Decimal
        Dim vDiff As Decimal

        If Not ITextCalBld.Text = "" Then vCalBld = ITextCalBld.ValueDbl()
        If Not ITextCalBldSpo.Text = "" Then vCalBldSpo = ITextCalBldSpo.ValueDbl()
        If Not ITextTotalPay.Text = "" Then vAmt12 = ITextTotalPay.ValueDbl()

        vDiff = vAmt12 - (vCalBld + vCalBldSpo)

        If vDiff > 0 Then
            ITextDiffBld.Text = vDiff
            ITextDiffBld.SetFormat("#,##0.00")
        ElseIf vDiff <= 0 And (Not ITextCalBld.Text = "" Or Not ITextCalBldSpo.Text = "") Then
            ITextDiffBld.Text = "0.00"
        End If

        ' Forces 0.00 when both the total and the earner's deduction are zero, even if neither
        ' deduction box has text.
        If ITextTotalPay.ValueDbl() = 0 And ITextCalBld.ValueDbl() = 0 Then
            ITextDiffBld.Text = "0.00"
        End If

    End Sub

    Private Sub ITextCurrency8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITextCurrency8.TextChanged

    End Sub

    ''' <summary>
    ''' Makes the two checkboxes behave like a radio pair. Checking this one unchecks IChkBox91 and
    ''' enables ITextAdd. Clicking it while checked re-checks it, so it cannot be cleared directly.
    ''' </summary>
    Private Sub IChkBox90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IChkBox90.Click
        If IChkBox90.CheckState = CheckState.Checked Then
            IChkBox91.CheckState = CheckState.Unchecked
            ITextAdd.Enabled = True
        Else
            IChkBox90.CheckState = CheckState.Checked
        End If
    End Sub

    ''' <summary>
    ''' Stores the spouse building amount in DblBuilderSpo and passes it to CheckBuild. If the box
    ''' is empty, the spouse deduction is cleared instead. Either way the totals are recomputed.
    ''' </summary>
    Private Sub ITextBuildAmtSpo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITextBuildAmtSpo.Leave
        If Not ITextBuildAmtSpo.Text = "" Then
            DblBuilderSpo = ITextBuildAmtSpo.ValueDbl
            CheckBuild("ITextBuildAmtSpo")
        Else
            ITextCalBldSpo.Text = ""
        End If
        CalNo14()
        CalNo16()
        CalNo18()
    End Sub

    ''' <summary>
    ''' Runs before saving. When Flag.InSave is "1", it checks sport, donation, home and spouse-home
    ''' entries and the send-type choice, in that order, stopping at the first failure with False.
    ''' It then refreshes the derived values, runs ValidateHouse on each visible building box,
    ''' recalculates and saves. In any other save mode it saves with no checks.
    ''' </summary>
    Function ValueValidating() As Boolean
        Dim fIncomeSPHouse As Decimal
        Dim fIncomeMistHouse As Decimal
        Dim fIncomeSpoHouse As Decimal
        Dim fMaxSPHouse As Decimal
        Dim fMaxMistHouse As Decimal

        If Flag.InSave = "1" Then
            If Flag.ExSport Then
                If ITextCurrency8.Text = "" Then
                    Msg.Show("E0310", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
            End If
            If Flag.ExDonate Then
                If ITextDonate.Text = "" Then
                    Msg.Show("E0311", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                Else
                    If Not ITextTotalNo5.Text = "" Then fIncomeMistHouse = ITextTotalNo5.ValueDbl
                    If Not ITextDonate.Text = "" Then
                        fMaxMistHouse = ITextDonate.ValueDbl
                        ' The donation may be at most 10% of ITextTotalNo5, rounded to 2 places.
                        ' Adding 0.001 before rounding pushes a value lying exactly on a half-cent
                        ' upward, since Math.Round on a Double rounds halves to even by default.
                        ' For example, 12,345.65 gives 1,234.565, which becomes 1,234.57 rather
                        ' than 1,234.56.
                        If fMaxMistHouse > System.Math.Round(System.Convert.ToDouble(fIncomeMistHouse) * 0.1 + 0.001, 2) Then
                            Msg.Show("E0126", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            ITextDonate.Text = ""
                            ITextDonate.Focus()
                            Return False
                        End If
                    End If
                End If
            End If

            If Flag.ExHome Then
                If ITextBuildAmt.Text = "" And ITextBuildAmtSpo.Text = "" Then
                    Msg.Show("E0312", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                Else
                    ' A filled building amount with an empty deduction gives E0312 when the amount
                    ' is zero and E0317 otherwise.
                    If ITextCalBld.Text = "" And Not ITextBuildAmt.Text = "" Then
                        If ITextBuildAmt.ValueDec() = 0 Then
                            Msg.Show("E0312", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Else
                            Msg.Show("E0317", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        End If
                        Return False
                    Else
                        ' A deduction with a zero building amount is rejected, since its 2% limit
                        ' would be 0.
                        If ITextBuildAmt.ValueDbl() = 0 And ITextCalBld.ValueDbl() > 0 Then
                            Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                        If Not ITextBuildAmt.Text = "" Then fIncomeSPHouse = System.Math.Round(ITextBuildAmt.ValueDbl * 0.1 / 5, 2)
                        If Not ITextCalBld.Text = "" Then
                            fMaxSPHouse = ITextCalBld.ValueDbl
                            If fMaxSPHouse > fIncomeSPHouse And Not ITextBuildAmt.Text = "" Then
                                Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                ITextCalBld.Text = ""
                                ITextCalBld.Focus()
                                Return False
                            ElseIf fMaxSPHouse > 100000 Then
                                Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                ITextCalBld.Text = ""
                                ITextCalBld.Focus()
                                Return False
                            End If

                        End If
                    End If
                End If
                ' The spouse building checks apply only when Flag.SpoIncomeType is "1", "3" or
                ' "7"; for other types the spouse boxes are not checked here.
                If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                    If ITextCalBldSpo.Text = "" And Not ITextBuildAmtSpo.Text = "" Then
                        If ITextBuildAmtSpo.ValueDec() = 0 Then
                            Msg.Show("E0312", "คู่สมรส", "ข้อความปฏิเสธ")
                        Else
                            Msg.Show("E0317", "คู่สมรส", "ข้อความปฏิเสธ")
                        End If
                        Return False
                    Else
                        If ITextBuildAmtSpo.ValueDbl() = 0 And ITextCalBldSpo.ValueDbl() > 0 Then
                            Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                            Return False
                        End If
                        If Not ITextBuildAmtSpo.Text = "" Then fIncomeSpoHouse = System.Math.Round(ITextBuildAmtSpo.ValueDbl * 0.1 / 5, 2)
                        If Not ITextCalBldSpo.Text = "" Then
                            fMaxMistHouse = ITextCalBldSpo.ValueDbl
                            If fMaxMistHouse > fIncomeSpoHouse Then
                                Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                                ITextCalBldSpo.Text = ""
                                ITextCalBldSpo.Focus()
                                Return False
                            ElseIf fMaxMistHouse > 100000 Then
                                Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                                ITextCalBldSpo.Text = ""
                                ITextCalBldSpo.Focus()
                                Return False
                            End If
                            If ITextBuildAmtSpo.Text = "" Then
                                Msg.Show("E0312", "คู่สมรส", "ข้อความปฏิเสธ")
                                ITextBuildAmtSpo.Focus()
                                Return False
                            End If
                        End If
                    End If
                End If

            End If

            ' For send type "2", one of the two checkboxes must be checked and ITextAdd must be
            ' filled.
            If Flag.inc._sendType = "2" Then
                If IChkBox90.CheckState = CheckState.Unchecked And IChkBox91.CheckState = CheckState.Unchecked Then
                    Msg.Show("E0115", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
                If ITextAdd.Text = "" Then
                    Msg.Show("E0116", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
            End If

            Panel1.Top = 0
            ' Reruns the leave routines so the derived values reflect the current text before the
            ' final house checks and CalNet.
            ITextCurrency8_Leave()
            ITextDonate_Leave()
            If ITextBuildAmt.Visible Then
                If Not ValidateHouse(ITextBuildAmt) Then Return False
            End If
            If ITextBuildAmtSpo.Visible Then
                If Not ValidateHouse(ITextBuildAmtSpo) Then Return False
            End If

            IText9394_Leave()
            CalNet()
            SaveData()
        Else
            SaveData()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shared by the IText9394 TextChanged handler and ValueValidating to refresh the two totals
    ''' that depend on that box.
    ''' </summary>
    Private Sub IText9394_Leave()
        CalNo16()
        CalNo18()
    End Sub

#End Region

    ''' <summary>
    ''' Mirror of IChkBox90_Click: checking this box unchecks the other and enables ITextAdd, and it
    ''' cannot be unchecked by clicking it.
    ''' </summary>
    Private Sub IChkBox91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IChkBox91.Click
        If IChkBox91.CheckState = CheckState.Checked Then
            IChkBox90.CheckState = CheckState.Unchecked
            ITextAdd.Enabled = True
        Else
            IChkBox91.CheckState = CheckState.Checked
        End If
    End Sub

    Private Sub ITextAdd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITextAdd.Leave
        CalNet()
    End Sub
    ''' <summary>
    ''' Handles leaving ITextCurrency8. A value from 1,000,000,000 to 3,000,000,000 inclusive only
    ''' shows warning W0038. A value above 3,000,000,000 is rejected with E0550, and the box is
    ''' cleared and refocused.
    ''' </summary>
    Private Sub chkBillion(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITextCurrency8.Leave
        Dim vInvest = Microsoft.VisualBasic.Right(sender.Name, 3)
        If sender.Value >= 1000000000 And sender.Value <= 3000000000 Then
            Msg.Show("W0038", "ข้อความแจ้งเตือน", "ข้อความปฏิเสธ")
        End If
        If sender.Value > 3000000000 Then
            Msg.Show("E0550", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.text = ""
            sender.focus()
        End If
    End Sub

    ''' <summary>
    ''' Records each building amount as the field gains focus. The TextChanged handlers compare
    ''' against this snapshot to tell a real edit from the same value being re-entered.
    ''' </summary>
    Private Sub ITextBuildAmt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITextBuildAmt.Enter, ITextBuildAmtSpo.Enter
        If sender Is ITextBuildAmt Then
            tBuildAmtInc = sender.ValueDec
        End If
        If sender Is ITextBuildAmtSpo Then
            tBuildAmtSpo = sender.ValueDec
        End If
    End Sub

    ''' <summary>
    ''' Keeps the earner's deduction box read-only while the building amount is empty. It clears the
    ''' deduction whenever the amount is emptied or differs from the value captured on Enter, so a
    ''' 2% figure from an old amount cannot survive an edit.
    ''' </summary>
    Private Sub ITextBuildAmt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITextBuildAmt.TextChanged
        ITextCalBld.ReadOnly = IIf(ITextBuildAmt.Text = "", True, False)
        If ITextBuildAmt.Text = "" Then
            ITextCalBld.Clear()
        End If

        If tBuildAmtInc <> sender.ValueDec Then
            ITextCalBld.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Spouse version of the same rule: an empty or changed spouse building amount locks and clears
    ''' ITextCalBldSpo.
    ''' </summary>
    Private Sub ITextBuildAmtSpo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITextBuildAmtSpo.TextChanged
        ITextCalBldSpo.ReadOnly = IIf(ITextBuildAmtSpo.Text = "", True, False)
        If ITextBuildAmtSpo.Text = "" Then
            ITextCalBldSpo.Clear()
        End If

        If tBuildAmtSpo <> sender.ValueDec Then
            ITextCalBldSpo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Recalculates on every text change instead of waiting for focus to leave the box.
    ''' </summary>
    Private Sub IText9394_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IText9394.TextChanged
        IText9394_Leave()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Recomputes the flood-donation figure through CalFloodDonate when focus leaves its input box.
    ''' </summary>
    Private Sub txtInputFloodDonate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputFloodDonate.Leave
        CalFloodDonate()
    End Sub
End Class
