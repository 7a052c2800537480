Imports System.ComponentModel
Imports Material.Design
Partial Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each array holds 40 elements, indexes 0 to 39. txtNull reads fixed positions in them.
    ''' </summary>
    Dim taxPayer(39)
    Dim taxPayerSpo(39)
    Dim iFld(39)
    ''' <summary>
    ''' These values are read from Flag once, when the form is created. Later changes to Flag are
    ''' not seen by this form.
    ''' </summary>
    Dim getNid As String = Flag.Nid
    Dim getNidSpo As String = Flag.NidSpo
    Dim getSpoHave As Boolean = Flag.SpoHave
    Dim getIncType As Decimal = Flag.IncType
    Dim getSpoType As Integer = Flag.SpoType
    Dim getIncAgeOver As Boolean = Flag.IncAgeOver
    Dim getSpoAgeOver As Boolean = Flag.SpoAgeOver
    Dim getSpoAlien As Boolean = Flag.SpoAlien
    Dim getSpoIncomeType As Decimal = Flag.SpoIncomeType
    Dim getFormType As Integer = Flag.FormType

    Dim TbC4Sheet As New Dictionary(Of String, String)
    Dim pageInput As Boolean = False


    ''' <summary>
    ''' Points iFld at the taxpayer array when own is "Inc" and at the spouse array for any other
    ''' value, then clears each derived field whose inputs are all empty. The order matters: 9 is
    ''' cleared before it is tested for 11, 11 before 13, and 13 before 19. So emptying 6, 7 and 8
    ''' ripples down the whole chain in one call.
    ''' </summary>
    Private Sub txtNull(own As String)
        If own = "Inc" Then
            ' Arrays are reference types, so iFld shares the taxpayer's array here. Clearing
            ' through iFld empties the objects held in taxPayer itself.
            iFld = taxPayer
        Else
            iFld = taxPayerSpo
        End If

        If iFld(6).Text = "" And iFld(7).Text = "" And iFld(8).Text = "" Then
            iFld(9).Text = ""
        End If
        If iFld(9).Text = "" And iFld(10).Text = "" Then
            iFld(11).Text = ""
        End If
        If iFld(11).Text = "" And iFld(12).Text = "" Then
            iFld(13).Text = ""
        End If

        If iFld(16).Text = "" And iFld(17).Text = "" Then
            iFld(18).Text = ""
            For i = 23 To 30
                iFld(i).text = ""
            Next
        End If
        If iFld(13).Text = "" Then
            iFld(19).Text = ""
        End If

        ' Index 30 may have been emptied by the 23 to 30 loop just above, so emptying 16 and 17
        ' can also clear 32 and 33 when 31 is empty.
        If iFld(31).Text = "" And iFld(30).Text = "" Then
            iFld(32).Text = ""
            iFld(33).Text = ""
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Members on sender are late bound. The control must expose Value, clear and focus, or the
    ''' call fails at run time.
    ''' </summary>
    Private Sub chkBillion(sender As Object, e As EventArgs)
        Dim idx = getIndex(sender.name)
        Dim nameCtrl = Strings.Right(sender.Name, 3)


        ' Both bounds are inclusive. Exactly 3,000,000,000 only warns and keeps the value, while
        ' 3,000,000,000.01 is refused.
        If sender.Value >= 1000000000 And sender.Value <= 3000000000 Then
            Msg.Show("W0037", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")

        End If
        ' A refused amount is cleared and focus returns to the same field, so the user must
        ' re-enter it before moving on.
        If sender.Value > 3000000000 Then
            Msg.Show("E0548", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.clear()
            sender.focus()
        End If
    End Sub

    ''' <summary>
    ''' Fields unlock only while both entries 0 and 1 of iFld hold text. Tag "inc" picks the
    ''' taxpayer's controls and any other tag picks the spouse's. Locking again sets ReadOnly and
    ''' disables the boxes but keeps any values already typed.
    ''' </summary>
    Private Sub txtNameEmpyr1Inc_TextChanged(sender As Object, e As EventArgs) Handles txtNameEmpyr1Inc.TextChanged, txtYEmpyr1Inc.TextChanged, txtYEmpyr1Spo.TextChanged, txtNameEmpyr1Spo.TextChanged
        Dim idx = getIndex(sender.name)
        Dim nameCtrl As String = sender.Tag

        Select Case idx
            Case 0, 1
                If iFld(0).text <> "" And iFld(1).text <> "" Then
                    If nameCtrl = "inc" Then
                        txtSalaryInc.ReadOnly = False
                        txtPFInc.ReadOnly = False
                        txtLawInc.ReadOnly = False
                        txtOterInc.ReadOnly = False
                        txtExpAge65Inc.ReadOnly = False
                        txtSaInc.ReadOnly = False
                        txtSaYearInc.ReadOnly = False
                        txtWthInc.ReadOnly = False
                        txtRetAmtInc.ReadOnly = False
                        txtOther1Inc.ReadOnly = False
                        txtRet1Inc.ReadOnly = False
                        txtOther2Inc.ReadOnly = False
                        txtRet2Inc.ReadOnly = False

                        ckbSaLastMInc.Enabled = True
                        ckbAverInc.Enabled = True
                    Else
                        txtSalarySpo.ReadOnly = False
                        txtPFSpo.ReadOnly = False
                        txtLawSpo.ReadOnly = False
                        txtOterSpo.ReadOnly = False
                        txtExpAge65Spo.ReadOnly = False
                        txtSaSpo.ReadOnly = False
                        txtSaYearSpo.ReadOnly = False
                        txtWthSpo.ReadOnly = False
                        txtRetAmtSpo.ReadOnly = False
                        txtOther1Spo.ReadOnly = False
                        txtRet1Spo.ReadOnly = False
                        txtOther2Spo.ReadOnly = False
                        txtRet2Spo.ReadOnly = False

                        ckbSaLastMSpo.Enabled = True
                        ckbAverSpo.Enabled = True
                    End If
                Else
                    If nameCtrl = "inc" Then
                        txtSalaryInc.ReadOnly = True
                        txtPFInc.ReadOnly = True
                        txtLawInc.ReadOnly = True
                        txtOterInc.ReadOnly = True
                        txtExpAge65Inc.ReadOnly = True
                        txtSaInc.ReadOnly = True
                        txtSaYearInc.ReadOnly = True
                        txtWthInc.ReadOnly = True
                        txtRetAmtInc.ReadOnly = True
                        txtOther1Inc.ReadOnly = True
                        txtRet1Inc.ReadOnly = True
                        txtOther2Inc.ReadOnly = True
                        txtRet2Inc.ReadOnly = True

                        ckbSaLastMInc.Enabled = False
                        ckbAverInc.Enabled = False
                    Else
                        txtSalarySpo.ReadOnly = True
                        txtPFSpo.ReadOnly = True
                        txtLawSpo.ReadOnly = True
                        txtOterSpo.ReadOnly = True
                        txtExpAge65Spo.ReadOnly = True
                        txtSaSpo.ReadOnly = True
                        txtSaYearSpo.ReadOnly = True
                        txtWthSpo.ReadOnly = True
                        txtRetAmtSpo.ReadOnly = True
                        txtOther1Spo.ReadOnly = True
                        txtRet1Spo.ReadOnly = True
                        txtOther2Spo.ReadOnly = True
                        txtRet2Spo.ReadOnly = True

                        ckbSaLastMSpo.Enabled = False
                        ckbAverSpo.Enabled = False
                    End If
                End If
        End Select
    End Sub

    Private Sub txtTotalAInc_TextChanged(sender As Object, e As EventArgs) Handles txtTotalAInc.TextChanged
        If txtTotalAInc.Text = "" Then
            ' Only direct children of Panel1 are visited. An iText placed inside another container
            ' on the panel is not cleared. The loop runs from the highest TabIndex down.
            For Each txt In (From c In Panel1.Controls.OfType(Of iText)() Where c.Tag = "inc" Order By c.TabIndex Descending)
                txt.Clear()
            Next
        End If
    End Sub

    Private Sub txtTotalASpo_TextChanged(sender As Object, e As EventArgs) Handles txtTotalASpo.TextChanged
        If txtTotalASpo.Text = "" Then
            ' Same as the taxpayer version, but for controls tagged "spox".
            For Each txt In (From c In Panel1.Controls.OfType(Of iText)() Where c.Tag = "spox" Order By c.TabIndex Descending)
                txt.Clear()
            Next
        End If
    End Sub

    Private Sub txtOther1Inc_TextChanged(sender As Object, e As EventArgs) Handles txtOther2Inc.TextChanged, txtOther1Inc.TextChanged, txtOther1Spo.TextChanged, txtOther2Spo.TextChanged

        ' The If lines below set the final pairing. Each Other field controls only its own Ret
        ' field: 1 with 1 and 2 with 2, for the same owner.
        Dim txtRet1 As Material.Design.iText = IIf(sender Is txtOther1Inc, txtRet1Inc, txtRet2Inc)
        If sender Is txtOther1Inc Then txtRet1 = txtRet1Inc
        If sender Is txtOther2Inc Then txtRet1 = txtRet2Inc
        If sender Is txtOther1Spo Then txtRet1 = txtRet1Spo
        If sender Is txtOther2Spo Then txtRet1 = txtRet2Spo

        If sender.TextLength > 0 Then
            txtRet1.ReadOnly = False
            txtRet1.BackColor = Color.White
        Else
            ' Emptying the description locks and greys its amount and clears it, then recomputes
            ' the owner's total so the removed amount drops out.
            txtRet1.ReadOnly = True
            txtRet1.BackColor = Color.WhiteSmoke
            txtRet1.Clear()
            ' The owner is chosen by "Inc" appearing in the control name. Any other name updates
            ' the spouse's totals.
            If InStr(sender.name, "Inc") > 0 Then
                If txtRetAmtInc.text = "" And txtRet1Inc.text = "" And txtRet2Inc.text = "" Then
                    txtTotRetAmtInc.Clear()
                Else
                    ' Example: 1,000 + 250.5 + 0 gives 1250.5, which SetFormat then shows as
                    ' "1,250.50". The total is cleared only when all three fields are empty, so
                    ' zeros still show "0.00".
                    txtTotRetAmtInc.Text = CStr(txtRetAmtInc.ValueDec + txtRet1Inc.ValueDec + txtRet2Inc.ValueDec)
                    txtTotRetAmtInc.SetFormat("#,##0.00")
                End If
            Else
                If txtRetAmtSpo.text = "" And txtRet1Spo.text = "" And txtRet2Spo.text = "" Then
                    txtTotRetAmtSpo.Clear()
                Else
                    txtTotRetAmtSpo.Text = CStr(txtRetAmtSpo.ValueDec + txtRet1Spo.ValueDec + txtRet2Spo.ValueDec)
                    txtTotRetAmtSpo.SetFormat("#,##0.00")
                End If
            End If
        End If
    End Sub

    Private Sub txtSalaryInc_TextChanged(sender As Object, e As EventArgs) Handles txtSalaryInc.TextChanged
    End Sub

    Private Sub txtRetAmtInc_TextChanged(sender As Object, e As EventArgs) Handles txtRetAmtInc.TextChanged
    End Sub

    Private Sub txtRet1Inc_TextChanged(sender As Object, e As EventArgs) Handles txtRet1Inc.TextChanged
    End Sub

    Private Sub txtRetAmtSpo_TextChanged(sender As Object, e As EventArgs) Handles txtRetAmtSpo.TextChanged
    End Sub

    Private Sub txtRet2Spo_TextChanged(sender As Object, e As EventArgs) Handles txtRet2Spo.TextChanged
    End Sub

    Private Sub FrmC1C2_Attach_LocationChanged(sender As Object, e As EventArgs) Handles MyBase.LocationChanged
    End Sub

    Private Sub txtSaInc_TextChanged(sender As Object, e As EventArgs) Handles txtSaInc.TextChanged
    End Sub

    Private Sub txtBalanceSpo_TextChanged(sender As Object, e As EventArgs) Handles txtBalanceSpo.TextChanged
        ' The four spouse check boxes follow whether the spouse salary has any text.
        ckbSaLastMSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAverSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbPayFSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAver2Spo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Repeats the salary check on every tick, so the boxes also follow salary edits that do
        ' not change the balance field.
        ckbSaLastMSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAverSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbPayFSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAver2Spo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
    End Sub


End Class
