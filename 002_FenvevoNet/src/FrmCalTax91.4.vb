' Checks and recalculates building-amount entries and the claims tied to them, once for the filer
' and once for the spouse. Each building amount is kept in DblBuilder or DblBuilderSpo and capped
' at 5,000,000. Each claim is tested against ten percent of its building amount divided by five,
' and against a ceiling of 100,000. After these checks, CalNo14 subtracts both claims from the
' item-12 total and CalNo16 runs. Option Strict Off is what lets the handlers make late-bound
' calls on sender, such as sender.Value, sender.Name and sender.TextLength.
Option Strict Off

Imports System.ComponentModel
Imports Material
Imports Fenvevo.Net.Flags
Imports Fenvevo.Net.Emum

Partial Public Class FrmCalTax91
    Inherits System.Windows.Forms.Form

#Region "Control & Logic"


#Region "ความเร่ง"

    ''' <summary>
    ''' When focus leaves the filer's amount, the value is stored and cap-checked; an empty amount
    ''' clears the claim. Either way the totals are then recomputed.
    ''' </summary>
    Private Sub ITextBuildAmt_Leave(sender As Object, e As EventArgs) Handles ITextBuildAmt.Leave

        If ITextBuildAmt.Text <> "" Then
            DblBuilder = ITextBuildAmt.ValueDbl
            CheckBuild("ITextBuildAmt")
        Else
            ITextCalBld.Text = ""
        End If
        CalNo14()
        CalNo16()
    End Sub

    '2 --> ITextBuildAmtSpo
    Private Sub ITextBuildAmtSpo_TextChanged(sender As Object, e As EventArgs) Handles ITextBuildAmtSpo.TextChanged

        ' The spouse claim field stays read-only while its building amount is empty, so no claim
        ' can exist without an amount.
        ITextCalBldSpo.ReadOnly = IIf(ITextBuildAmtSpo.Text = "", True, False)

        If ITextBuildAmtSpo.Text = "" Then
            ITextCalBldSpo.Clear()
        End If

        ' This runs on every keystroke, so the spouse cap check fires as soon as the typed value
        ' passes 5,000,000.
        If ITextBuildAmtSpo.Text <> "" Then
            DblBuilderSpo = ITextBuildAmtSpo.ValueDbl
            CheckBuild("ITextBuildAmtSpo")
        Else
            ITextCalBldSpo.Text = ""
        End If
        CalNo14()
        CalNo16()
    End Sub

    ''' <summary>
    ''' The sender argument is not used: both stored amounts are checked on every call. For example,
    ''' a stored DblBuilder of 6,000,000 is reset to 0 even when the spouse field triggered the
    ''' call.
    ''' </summary>
    Private Sub CheckBuild(sender As String)
        'ำของผู้มีเงินได้
        If DblBuilder > 5000000 Then
            Msg.Show("E0122", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            DblBuilder = 0
            ITextBuildAmt.Text = ""
            ITextBuildAmt.Focus()
        End If
        If DblBuilderSpo > 5000000 Then
            Msg.Show("E0122", "คู่สมรส", "ข้อความปฏิเสธ")
            DblBuilderSpo = 0
            ITextBuildAmtSpo.Text = ""
            ITextBuildAmtSpo.Focus()
        End If

    End Sub

    '1 --> ITextCalBld
    Private Sub ITextCalBld_Leave()
        Dim DecBuilder As Decimal
        If ITextBuildAmt.Text <> "" Then
            ' The limit is two percent of the building amount: 3,000,000 * 0.1 / 5 = 60,000. With
            ' no amount the limit stays 0.
            DecBuilder = (ITextBuildAmt.ValueDbl * 0.1) / 5
        End If

        If ITextCalBld.Text <> "" Then

            Dim amt As Decimal = ITextCalBld.ValueDbl

            ' VB's And evaluates both operands. The limit test comes before the 100,000 ceiling,
            ' so with a 60,000 limit a claim of 70,000 fails here first.
            If amt > DecBuilder And ITextBuildAmt.Text <> "" Then
                Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextCalBld.Text = ""
                ITextCalBld.Focus()
            ElseIf amt > 100000 Then
                Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextCalBld.Text = ""
                ITextCalBld.Focus()
            ElseIf amt < DecBuilder Then

                ' A claim below the limit only shows E0316. The value is kept and this branch does
                ' not recompute before the shared calls at the end.
                Msg.Show("E0316", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")

            ElseIf ITextBuildAmt.Text = "" Then
                Msg.Show("E0121", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextBuildAmt.Focus()
            Else

                ITextCalBld.Text = ITextCalBld.ValueDbl()
                ITextCalBld.SetFormat("#,##0.00")

                CalNo14()

            End If
        Else
            ' An empty claim is rejected with E0312 only when a building amount is present.
            If ITextBuildAmt.Text <> "" Then
                Msg.Show("E0312", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextCalBld.Text = ""
                ITextCalBld.Focus()
            End If
        End If

        CalNo14()
        CalNo16()
    End Sub

    '2 --> ITextCalBldSpo
    Private Sub ITextCalBldSpo_Leave()
        Dim DecBuilder As Decimal

        If ITextBuildAmtSpo.Text <> "" Then
            ' This mirrors the filer's logic, using the spouse amount and the spouse label.
            DecBuilder = (ITextBuildAmtSpo.ValueDbl * 0.1) / 5
        End If

        If ITextCalBldSpo.Text <> "" Then

            Dim amt As Decimal = ITextCalBldSpo.ValueDbl

            If amt > DecBuilder And ITextBuildAmtSpo.Text <> "" Then
                Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextCalBldSpo.Text = ""
                ITextCalBldSpo.Focus()
            ElseIf amt > 100000 Then
                Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextCalBldSpo.Text = ""
                ITextCalBldSpo.Focus()
            ElseIf amt < DecBuilder Then

                Msg.Show("E0316", "คู่สมรส", "ข้อความปฏิเสธ")

            ElseIf ITextBuildAmtSpo.Text = "" Then
                Msg.Show("E0121", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextBuildAmtSpo.Focus()
            Else

                ITextCalBldSpo.Text = ITextCalBldSpo.ValueDbl()
                ITextCalBldSpo.SetFormat("#,##0.00")

                CalNo14()

            End If

        Else
            If ITextBuildAmtSpo.Text <> "" Then
                Msg.Show("E0312", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextCalBldSpo.Text = ""
                ITextCalBldSpo.Focus()
            End If
        End If

        CalNo14()
        CalNo16()
    End Sub
#End Region

    '14 --> ITextDiffBld
    Private Sub CalNo14()
        Dim DecCalBld As Decimal = 0
        Dim DecCalBldSpo As Decimal = 0
        Dim DecCal As Decimal = 0
        Dim DecNO12 As Decimal = 0

        If ITextCalBld.Text <> "" Then
            DecCalBld = ITextCalBld.ValueDbl
        End If

        If ITextCalBldSpo.Text <> "" Then
            DecCalBldSpo = ITextCalBldSpo.ValueDbl
        End If

        If ITextTotalNo12.Text <> "" Then
            DecNO12 = ITextTotalNo12.ValueDbl
        End If

        ' Empty fields count as zero and the result is floored at zero. For example, 100,000 −
        ' (60,000 + 20,000) gives "20,000.00", while claims of 120,000 give "0.00".
        DecCal = DecNO12 - (DecCalBld + DecCalBldSpo)

        If DecCal > 0 Then
            ITextDiffBld.Text = DecCal
            ITextDiffBld.SetFormat("#,##0.00")
        ElseIf DecCal <= 0 Then
            ITextDiffBld.Text = "0.00"
        End If
    End Sub

    Private Sub ITextAdd_Leave(sender As Object, e As EventArgs) Handles ITextAdd.Leave
        CalNet()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        SaveData()
    End Sub

    ''' <summary>
    ''' The filer's TextChanged only toggles read-only and clears the claim; its cap check waits for
    ''' Leave, unlike the spouse field.
    ''' </summary>
    Private Sub ITextBuildAmt_TextChanged(sender As Object, e As EventArgs) Handles ITextBuildAmt.TextChanged

        ITextCalBld.ReadOnly = IIf(ITextBuildAmt.Text = "", True, False)
        If ITextBuildAmt.Text = "" Then
            ITextCalBld.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Only ITextCurrency8 is wired here. Values from 1,000,000,000 to 2,000,000,000 inclusive get
    ''' the W0038 warning and are kept. Anything larger gets E0550 and the field is cleared.
    ''' </summary>
    Private Sub chkBillion(sender As Object, e As EventArgs) Handles ITextCurrency8.Leave

        Dim sFFG = Strings.Right(sender.Name, 3)

        If (sender.Value >= 1000000000 And sender.Value <= 2000000000) Then
            Msg.Show("W0038", "ข้อความแจ้งเตือน", "ข้อความปฏิเสธ")
        End If

        If sender.Value > 2000000000 Then
            Msg.Show("E0550", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.text = ""
            sender.focus()
        End If

    End Sub

    ''' <summary>
    ''' A disabled sender always passes. An empty building amount yields E0312 and focuses the
    ''' amount itself; an empty claim yields E0317 and focuses the claim.
    ''' </summary>
    Private Function ValidateHouse(sender As Object) As Boolean
        Dim err As String = ""
        ' Any sender other than ITextBuildAmt is labelled as the spouse.
        Dim var As String = IIf(sender Is ITextBuildAmt, "ของผู้มีเงินได้", "คู่สมรส")
        Dim Field As Material.Design.iTextCurrency = Nothing

        If sender Is ITextBuildAmt Then Field = ITextCalBld
        If sender Is ITextBuildAmtSpo Then Field = ITextCalBldSpo

        If sender.Enabled Then
            If sender.TextLength = 0 Then
                err = "E0312" : Field = sender
            ElseIf Field.TextLength = 0 Then
                err = "E0317"
            End If
        End If

        If err.Length > 0 Then
            Msg.Show(err, var, "ข้อความปฏิเสธ")
            Field.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' This handles Leave for both claim fields, and the Boolean result is discarded by the event.
    ''' The limit is rounded to two decimals: 1,234,567 * 0.1 / 5 = 24,691.34.
    ''' </summary>
    Private Function ChkHouse(ByVal sender As Object, ByVal e As EventArgs) As Boolean Handles ITextCalBld.Leave, ITextCalBldSpo.Leave
        Dim var As String = IIf(sender Is ITextCalBld, "ของผู้มีเงินได้", "คู่สมรส")
        Dim err As String = ""

        Dim DecBuilder As Decimal

        Dim DecCalBld As Material.Design.iTextCurrency

        If sender Is ITextCalBld Then
            DecCalBld = ITextBuildAmt
            DecBuilder = Math.Round((Convert.ToDouble(DecCalBld.ValueDec()) * 0.1) / 5, 2)
        Else
            DecCalBld = ITextBuildAmtSpo
            DecBuilder = Math.Round((Convert.ToDouble(DecCalBld.ValueDec()) * 0.1) / 5, 2)
        End If

        Dim DecCalCurrent As Decimal = sender.ValueDec

        If sender.TextLength > 0 Then
            If sender.ValueDec > DecBuilder Then
                err = "E0120"
            ElseIf sender.ValueDec > 100000 Then
                err = "E0120"
            ElseIf sender.ValueDec < DecBuilder And sender.ValueDec > 0 Then
                Dim msgw = String.Format(Msg.MsgCode("W0017"), ControlChars.Cr, var)
                If MsgBox("W0017: " & msgw, vbOKCancel, "ข้อความแจ้งเตือน") = MsgBoxResult.Ok Then
                    sender.Clear()
                    sender.Focus()
                    Exit Function
                End If

            ElseIf sender.ValueDec = 0 Then
                If DecCalBld.ValueDec > 0 Then
                    err = "E0316"
                End If
            End If
        End If

        If err.Length > 0 Then
            Msg.Show(err, var, "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
            Return False
        Else
            ' Only an accepted claim triggers recomputation of items 14 and 16.
            CalNo14()
            CalNo16()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Leaving the donation input recomputes through CalFloodDonate.
    ''' </summary>
    Private Sub txtInputFloodDonate_Leave(sender As Object, e As EventArgs) Handles txtInputFloodDonate.Leave
        CalFloodDonate()
    End Sub

#End Region

End Class
