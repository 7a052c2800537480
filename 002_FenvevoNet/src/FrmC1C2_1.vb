' Recomputes the income and tax summary fields of the form from the numeric text boxes, both for
' the main filer's iFld array and for the spouse's "Spo"-tagged fields. Final_Summary runs when
' one of four spouse fields loses focus. It switches spouse fields between editable and read-only,
' checks the entered amounts, and hands totals to C2_Summary. sumVal works out the main columns,
' or only the spouse net for spouse income type 7, and then either formats the results or sets
' empty ones to zero.
Imports System.Data.SqlClient
Imports System.Windows.Forms.Control

Imports Material.Design

Partial Public Class FrmC1C2
    Inherits System.Windows.Forms.Form

    Private Sub sumVal()

        Dim tSum As Double

        ' The extra amount comes from txtExpSaveing when the field's Tag is "Inc", otherwise from
        ' txtExpSaveingSpo.
        iFld(8).Text = (iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl + iFld(7).ValueDbl) + (IIf(iFld(8).Tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec))
        SetNullValIsZero(iFld(8))

        ' The balance is clamped to 0.00 below, so iFld(16) and iFld(17) are never worked from a
        ' negative number.
        iFld(15).Text = iFld(3).ValueDbl - iFld(8).ValueDbl + iFld(13).ValueDbl

        If iFld(15).ValueDbl <= 0 Then
            iFld(15).Text = "0.00"
        End If

        tSum = 0.5
        Dim max As Double = 100000


        ' For spouse income type 7 with an empty Tag, only the spouse net is refreshed and
        ' iFld(16) to iFld(18) keep their old values.
        If iFld(8).Tag = "" And getSpoIncomeType = 7 Then

            txtNetSpo.Text = txtBalanceSpo.ValueDec - txtWthPaySpo.ValueDec
            txtNetSpo.SetFormat("#,##0.00")

        Else

            ' Half of iFld(15), capped at max: 300000 gives 150000, capped to 100000, so iFld(17)
            ' becomes 200000.
            iFld(16).Text = iFld(15).ValueDbl * tSum
            If iFld(16).ValueDbl > max Then
                iFld(16).Text = max
            End If
            iFld(17).Text = iFld(15).ValueDbl - iFld(16).ValueDbl

            iFld(18).Text = iFld(1).ValueDbl + iFld(11).ValueDbl

        End If


        ' If neither iFld(0) nor iFld(10) has text, the result fields are set to zero instead of
        ' being formatted.
        If iFld(0).Text <> "" Or iFld(10).Text <> "" Then
            iFld(15).SetFormat()
            iFld(16).SetFormat()
            iFld(17).SetFormat()
            iFld(18).SetFormat()
        Else
            SetNullValIsZero(iFld(15))
            SetNullValIsZero(iFld(16))
            SetNullValIsZero(iFld(17))
            SetNullValIsZero(iFld(18))
        End If
    End Sub

    ''' <summary>
    ''' Clears only the iText controls that sit directly in Obj and whose tag equals sideTag.
    ''' </summary>
    Private Sub ClrSideC2(ByVal Obj As Panel, ByVal sideTag As String)
        'เงินได้+ภาษี
        For Each iTxt As iText In Obj.Controls.OfType(Of iText)().Where(Function(x) x.tag = sideTag)
            iTxt.Clear()
        Next

    End Sub


    Private Sub C2_Summary(ByVal sender As Object, ByVal e As EventArgs)

        ' Only spouse-tagged senders are handled; any other sender leaves every field unchanged.
        If sender.tag = "Spo" Then
            If sender Is txtEtcIncomeSpo Or sender Is txtEtcWth65Spo Then

                Dim bal As Decimal = txtEtcIncomeSpo.ValueDec - txtEtcWth65Spo.ValueDec
                ' When both inputs are empty, only txtBalanceSpo is cleared, and
                ' txtEtcBalanceTaxSpo keeps its last value.
                If txtEtcIncomeSpo.TextLength = 0 And txtEtcWth65Spo.TextLength = 0 Then
                    txtBalanceSpo.Clear()
                Else

                    txtEtcBalanceTaxSpo.Text = bal
                    txtEtcBalanceTaxSpo.SetFormat("#,##0.00")

                    ' The spouse balance is the Sa balance plus this difference.
                    txtBalanceSpo.Text = txtSaBalanceTaxSpo.ValueDec + bal
                    txtBalanceSpo.SetFormat("#,##0.00")

                End If

            ElseIf sender Is txtBalanceSpo Then

                'แบบเพิ่มเติม
                txtBalanceSpo.Text = txtSaBalanceTaxSpo.ValueDec + txtEtcBalanceTaxSpo.ValueDec

            End If
        End If

    End Sub

    Private Sub Final_Summary(ByVal sender As Object, ByVal e As EventArgs) Handles txtEtcIncomeSpo.Leave, txtEtcWthSpo.Leave, txtEtcWth65Spo.Leave, txtWthPaySpo.Leave

        Dim chk65Spo As Boolean = True
        Dim tBalance As Double

        ' Only a spouse of income type 7 (40(2) alone); the other types get their totals from sumVal.
        If sender.tag = "Spo" And getSpoIncomeType = 7 Then

            If sender Is txtEtcIncomeSpo Then

                Dim bkIncome As Boolean = False
                Dim bkWth As Boolean = False

                ' The withholding fields become editable only once income is entered, and the
                ' age-65 field also needs Flag.SpoAgeOver.
                If txtEtcIncomeSpo.TextLength > 0 Then
                    bkIncome = chk65Spo And Flag.SpoAgeOver
                    bkWth = True
                End If


                txtEtcWth65Spo.ReadOnly = Not bkIncome
                txtEtcWthSpo.ReadOnly = Not bkWth
                txtNID40_2Spo.ReadOnly = Not bkWth

                If bkWth Then
                    C2_Summary(txtEtcIncomeSpo, e)
                Else
                    ' With no income, every spouse-tagged entry in both panels is cleared before
                    ' the net is recomputed.
                    ClrSideC2(Panel3, "Spo")
                    ClrSideC2(Panel4, "Spo")
                End If

                txtNetSpo.Text = txtBalanceSpo.ValueDec - txtWthPaySpo.ValueDec

                If txtBalanceSpo.TextLength = 0 And txtWthPaySpo.TextLength = 0 Then
                    txtNetSpo.Clear()
                Else
                    txtNetSpo.SetFormat("#,##0.00")
                End If

            ElseIf sender Is txtEtcWthSpo Then

                If txtEtcWthSpo.TextLength = 0 And txtSaWthSpo.TextLength = 0 Then
                    txtNetWthSpo.Clear()
                Else
                    txtNetWthSpo.Text = txtEtcWthSpo.ValueDec + txtSaWthSpo.ValueDec
                End If

            ElseIf sender Is txtEtcWth65Spo Then

                ' The age-65 amount is checked against the Sa and Etc totals combined, and a
                ' rejected entry is cleared and refocused.
                If Not ChkPerson65Amt(txtSaWth65Spo.ValueDbl + txtEtcWth65Spo.ValueDbl) Then
                    txtEtcWth65Spo.Clear
                    txtEtcWth65Spo.Focus
                Else
                    C2_Summary(txtEtcWth65Spo, e)
                End If


            ElseIf sender Is txtWthPaySpo Then

                ' With a balance of 80000, the limit is 40000, so a payment of 50000 is rejected.
                tBalance = txtBalanceSpo.ValueDbl * 0.5

                If ((sender.Valuedec > sender.LimitMax) Or (sender.ValueDbl > txtBalanceSpo.ValueDbl)) Then
                    Msg.Show("E1122", "", "ข้อความปฏิเสธ")
                    sender.Clear()
                    sender.Focus()
                ElseIf sender.ValueDbl > tBalance Then
                    Msg.Show("E1122", "", "ข้อความปฏิเสธ")
                    sender.Clear()
                    sender.Focus()
                End If

                ' The event is raised whether or not the value was cleared above.
                RaiseEvent tBalanceSpo_TextChange(sender, e)

            End If

        End If
    End Sub

End Class
