' Part of the FrmC1C2_Attach form that fills in an attachment sheet for two sides, the income
' earner (Inc) and the spouse (Spo). Each side's entry controls sit in a 40-slot array, and slots
' are read by the index getIndex returns. The Leave handler checks an entry by its slot. calC then
' works out the derived slots, txtNull empties derived slots whose inputs are empty, and
' chkBillion checks the size of the amount. The TextChanged and CheckedChanged handlers lock or
' unlock dependent entries, keep each pair of check boxes to one choice, and add up the side's
' refund amounts.
Imports System.ComponentModel
Imports Material.Design
Partial Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slots 0 to 39 of one side's controls. calC and txtNull point iFld at one of these two
    ''' arrays, so later reads and writes through iFld reach that side's controls.
    ''' </summary>
    Dim taxPayer(39)
    Dim taxPayerSpo(39)
    Dim iFld(39)
    ''' <summary>
    ''' These values are copied from Flag when the form object is built, so a later change to Flag
    ''' is not seen here.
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
    ''' Empties derived slots from the top of the chain down, so a slot emptied earlier feeds the
    ''' next test. With 6, 7 and 8 empty, 9 is emptied; then 11 is emptied if 10 is also empty; then
    ''' 13 is emptied if 12 is also empty.
    ''' </summary>
    Private Sub txtNull(own As String)
        If own = "Inc" Then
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

        ' Without a salary base (16) or a count of years (17), part (ข) has no basis, so 18 and
        ' every slot from 23 to 30 is emptied.
        If iFld(16).Text = "" And iFld(17).Text = "" Then
            iFld(18).Text = ""
            For i = 23 To 30
                iFld(i).text = ""
            Next
        End If
        If iFld(13).Text = "" Then
            iFld(19).Text = ""
        End If

        ' Tax to pay and overpaid tax (32, 33) are emptied only when both the tax (30) and the
        ' withholding (31) are empty.
        If iFld(31).Text = "" And iFld(30).Text = "" Then
            iFld(32).Text = ""
            iFld(33).Text = ""
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The entry's Value falls into one of two bands. From 1,000,000,000 up to and including
    ''' 3,000,000,000 there is only a warning and the amount stays. Above that the entry is
    ''' rejected, cleared and given focus again. For example, 3,000,000,000 warns, but 3,000,000,001
    ''' is rejected.
    ''' </summary>
    Private Sub chkBillion(sender As Object, e As EventArgs)
        Dim idx = getIndex(sender.name)
        Dim nameCtrl = Strings.Right(sender.Name, 3)


        If sender.Value >= 1000000000 And sender.Value <= 3000000000 Then
            Msg.Show("W0037", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")

        End If
        If sender.Value > 3000000000 Then
            Msg.Show("E0548", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.clear()
            sender.focus()
        End If
    End Sub

    ''' <summary>
    ''' The side's amount entries and its two salary-base check boxes are unlocked only when iFld
    ''' slots 0 and 1 (the first employer's name and years) both hold text. They are locked again
    ''' when either slot is empty. A Tag of "inc" picks the income earner's side; any other Tag
    ''' picks the spouse's side.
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
            ' Emptying the total empties every iText in Panel1 with the matching Tag, starting
            ' from the highest TabIndex and working down.
            For Each txt In (From c In Panel1.Controls.OfType(Of iText)() Where c.Tag = "inc" Order By c.TabIndex Descending)
                txt.Clear()
            Next
        End If
    End Sub

    Private Sub txtTotalASpo_TextChanged(sender As Object, e As EventArgs) Handles txtTotalASpo.TextChanged
        If txtTotalASpo.Text = "" Then
            For Each txt In (From c In Panel1.Controls.OfType(Of iText)() Where c.Tag = "spox" Order By c.TabIndex Descending)
                txt.Clear()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each "other item" entry has one refund box. Text in the item unlocks its box. Emptying the
    ''' item locks the box, greys it and clears it, and then the side's refund total is added up
    ''' again.
    ''' </summary>
    Private Sub txtOther1Inc_TextChanged(sender As Object, e As EventArgs) Handles txtOther2Inc.TextChanged, txtOther1Inc.TextChanged, txtOther1Spo.TextChanged, txtOther2Spo.TextChanged

        ' The IIf only gives a starting value; the four tests below choose the box from the exact
        ' sender.
        Dim txtRet1 As Material.Design.iText = IIf(sender Is txtOther1Inc, txtRet1Inc, txtRet2Inc)
        If sender Is txtOther1Inc Then txtRet1 = txtRet1Inc
        If sender Is txtOther2Inc Then txtRet1 = txtRet2Inc
        If sender Is txtOther1Spo Then txtRet1 = txtRet1Spo
        If sender Is txtOther2Spo Then txtRet1 = txtRet2Spo

        If sender.TextLength > 0 Then
            txtRet1.ReadOnly = False
            txtRet1.BackColor = Color.White
        Else
            txtRet1.ReadOnly = True
            txtRet1.BackColor = Color.WhiteSmoke
            txtRet1.Clear()
            ' The side is chosen by whether "Inc" appears in the sender's name. Example: a refund
            ' of 1,000, box 1 of 500 and an empty box 2 give 1,500.00. If all three are empty, the
            ' total is cleared instead of showing 0.00.
            If InStr(sender.name, "Inc") > 0 Then
                If txtRetAmtInc.text = "" And txtRet1Inc.text = "" And txtRet2Inc.text = "" Then
                    txtTotRetAmtInc.Clear()
                Else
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
        ' The spouse's four salary-base and expense check boxes are enabled only while the
        ' spouse's salary has text.
        ckbSaLastMSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAverSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbPayFSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAver2Spo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The same rule runs on every tick, so the boxes follow the salary even when the balance
        ' does not change.
        ckbSaLastMSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAverSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbPayFSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAver2Spo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
    End Sub

    ''' <summary>
    ''' One Leave handler for the entries of both sides, as FrmC1C2.fldC1_Leave: getIndex → the
    ''' slot's rule → calC → txtNull → chkBillion.
    ''' </summary>
    Private Sub fldAttach_Leave(sender As Object, e As EventArgs) Handles _
    txtNameEmpyr1Inc.Leave, txtYEmpyr1Inc.Leave, txtNameEmpyr2Inc.Leave, txtYEmpyr2Inc.Leave, txtNameEmpyr3Inc.Leave, txtYEmpyr3Inc.Leave,
    txtSalaryInc.Leave, txtPFInc.Leave, txtLawInc.Leave, txtOterInc.Leave, txtExpAge65Inc.Leave, txtSaInc.Leave, txtSaYearInc.Leave,
    txtWthInc.Leave, txtRetAmtInc.Leave, txtOther1Inc.Leave, txtRet1Inc.Leave, txtOther2Inc.Leave, txtRet2Inc.Leave,
    txtNameEmpyr1Spo.Leave, txtYEmpyr1Spo.Leave, txtNameEmpyr2Spo.Leave, txtYEmpyr2Spo.Leave, txtNameEmpyr3Spo.Leave, txtYEmpyr3Spo.Leave,
    txtSalarySpo.Leave, txtPFSpo.Leave, txtLawSpo.Leave, txtOterSpo.Leave, txtExpAge65Spo.Leave, txtSaSpo.Leave, txtSaYearSpo.Leave,
    txtWthSpo.Leave, txtRetAmtSpo.Leave, txtOther1Spo.Leave, txtRet1Spo.Leave, txtOther2Spo.Leave, txtRet2Spo.Leave
        ' getIndex gives the slot number. The last three letters of the name, "Inc" or "Spo",
        ' choose the side and the side's label in messages.
        Dim mIndex As Integer = getIndex(sender.Name)
        Dim own As String = Strings.Right(sender.Name, 3)
        Dim ownText As String = IIf(own = "Inc", "ของผู้มีเงินได้", "ของคู่สมรส")

        Select Case mIndex
            Case 0, 2, 4, 36, 38 'ชื่อนายจ้าง, รายการอื่น ๆ
                sender.Text = Trim(sender.Text)
                ' An employer without a name keeps no years.
                If mIndex < 6 And sender.Text = "" Then iFld(mIndex + 1).Text = ""
            Case 1, 3, 5 'จำนวนปี
                ' Years with no employer name in the slot before them are dropped.
                If iFld(mIndex - 1).Text = "" Then iFld(mIndex).Text = ""
            Case 6, 7, 8, 10 'เงินได้ (ก)
                ' A typed amount that comes to zero is rejected and emptied. An empty entry is
                ' accepted.
                If sender.Text <> "" And sender.ValueDec = 0 Then
                    Msg.Show("E0172", ownText, "ข้อความปฏิเสธ")
                    sender.Text = ""
                End If
            Case 12 'ยกเว้น 65 ปี
                ' The age-65 exemption may not be larger than the income in slot 11. An equal
                ' amount is accepted.
                If iFld(12).ValueDec > iFld(11).ValueDec Then
                    Msg.Show("E0053", ownText, "ข้อความปฏิเสธ")
                    iFld(12).Text = ""
                ElseIf iFld(12).Text <> "" Then
                    ' The page's saved amount is left out of the 190,000 sum before the check.
                    Dim db As New Material.DB.SQLiteDatabase(Flag.DBPath)
                    ' The update has no WHERE clause, so it sets that column to null in every
                    ' EMPLOYER row. The Util check then decides whether the entry stays.
                    db.ExecuteNonQuery("update EMPLOYER set " & IIf(own = "Inc", "eXAge65", "eXAge65Spo") & " = null")
                    If Not If(own = "Inc", Util.ChkPerson65Amt(iFld(12).ValueDbl), Util.ChkWife65Amt(iFld(12).ValueDbl)) Then iFld(12).Text = ""
                End If
            Case 31 'ภาษีหัก ณ ที่จ่าย
                ' Withholding larger than the income in slot 11 is rejected, and focus returns to
                ' the entry.
                If iFld(31).ValueDec > iFld(11).ValueDec Then
                    Msg.Show("E0055", ownText, "ข้อความปฏิเสธ")
                    iFld(31).Text = ""
                    iFld(31).Focus()
                End If
        End Select

        ' The order matters. calC fills the derived slots from the checked entry, and txtNull then
        ' empties the slots whose inputs are empty. chkBillion runs last and only on amounts:
        ' names and years below 6, years in 17, and the other-item names 36 and 38 skip it.
        calC(own)
        txtNull(own)
        If Not (mIndex < 6 Or mIndex = 17 Or mIndex = 36 Or mIndex = 38) Then chkBillion(sender, e)
    End Sub

    ''' <summary>
    ''' The two pairs of check boxes (14/15 salary base, 20/22 expense per year) each hold one
    ''' choice: ticking one clears the other, then the side is worked out again.
    ''' </summary>
    Private Sub ckbPair_CheckedChanged(sender As Object, e As EventArgs) Handles _
    ckbSaLastMInc.CheckedChanged, ckbAverInc.CheckedChanged, ckbPayFInc.CheckedChanged, ckbAver2Inc.CheckedChanged,
    ckbSaLastMSpo.CheckedChanged, ckbAverSpo.CheckedChanged, ckbPayFSpo.CheckedChanged, ckbAver2Spo.CheckedChanged
        ' The designer ticks the defaults before fldToArr has filled the slots.
        If taxPayer(14) Is Nothing Then Exit Sub
        Dim mIndex As Integer = getIndex(sender.Name)
        ' Only ticking a box clears its partner: 14 clears 15, 15 clears 14, 20 clears 22, and any
        ' other slot (22) clears 20. Unticking can leave both boxes empty. calC reads that as no
        ' 10 % raise, or as no expense choice.
        If sender.Checked Then iFld(If(mIndex = 14, 15, If(mIndex = 15, 14, If(mIndex = 20, 22, 20)))).Checked = False
        ' Unticking the partner raises this handler again for that box, so one click can run calC
        ' twice.
        calC(Strings.Right(sender.Name, 3))
    End Sub

    ''' <summary>
    ''' Works out the derived slots of one side: (ก) 9 = 6+7+8, 11 = 9+10, 13 = 11−12; (ข) 18 =
    ''' salary base (+10 % when the 12-month average is chosen) × years, 19 = the lesser of 13 and
    ''' 18, 23 = 7,000 or 3,500 × years (at most 19), 24 = 19−23, 25 = half of 24, 26 = 23+25; (ค)
    ''' 27 = 13, 28 = 26, 29 = net, 30 = tax on 29, 32/33 = tax to pay/overpaid after 31;
    ''' refunds 34 = 35+37+39. A slot whose inputs are all empty is left empty.
    ''' </summary>
    Private Sub calC(own As String)
        iFld = IIf(own = "Inc", taxPayer, taxPayerSpo)
        ' The three texts are joined, so the slot shows whenever any input has text, and empty
        ' inputs count as 0. Example: 300,000, empty and 20,000 give 320,000.00.
        SetAmt(iFld(9), iFld(6).ValueDec + iFld(7).ValueDec + iFld(8).ValueDec, iFld(6).Text & iFld(7).Text & iFld(8).Text <> "")
        SetAmt(iFld(11), iFld(9).ValueDec + iFld(10).ValueDec, iFld(9).Text & iFld(10).Text <> "")
        ' Only 11 is required here; an empty exemption in 12 subtracts nothing.
        SetAmt(iFld(13), iFld(11).ValueDec - iFld(12).ValueDec, iFld(11).Text <> "")

        iFld(21).Text = iFld(17).Text
        ' Example: a base of 30,000 with 15 ticked and 5 years gives 30,000 × 1.1 × 5 =
        ' 165,000.00. With 15 not ticked it gives 150,000.00.
        SetAmt(iFld(18), iFld(16).ValueDec * IIf(iFld(15).Checked, 1.1D, 1D) * iFld(17).ValueDbl, iFld(16).Text <> "" And iFld(17).Text <> "")
        ' Example: an income of 400,000 in 13 against 165,000 in 18 gives 165,000.
        SetAmt(iFld(19), Math.Min(iFld(13).ValueDec, iFld(18).ValueDec), iFld(13).Text <> "" And iFld(18).Text <> "")

        ' The expense slots are filled only when 19 has text and 20 or 22 is ticked; otherwise
        ' SetAmt clears 23 to 30.
        Dim bExp As Boolean = iFld(19).Text <> "" And (iFld(20).Checked Or iFld(22).Checked)
        ' Continuing the example with 20 ticked and 5 years: 23 is the smaller of 35,000 and
        ' 165,000, which is 35,000. Then 24 is 130,000, 25 is 65,000 and 26 is 100,000.
        SetAmt(iFld(23), Math.Min(IIf(iFld(20).Checked, 7000D, 3500D) * iFld(17).ValueDbl, iFld(19).ValueDec), bExp)
        SetAmt(iFld(24), iFld(19).ValueDec - iFld(23).ValueDec, bExp)
        SetAmt(iFld(25), iFld(24).ValueDec * 0.5D, bExp)
        SetAmt(iFld(26), iFld(23).ValueDec + iFld(25).ValueDec, bExp)
        SetAmt(iFld(27), iFld(13).ValueDec, bExp)
        SetAmt(iFld(28), iFld(26).ValueDec, bExp)
        ' The net is never below zero. In the example, 400,000 − 100,000 gives 300,000, and the
        ' tax in 30 is 7,500.
        SetAmt(iFld(29), Math.Max(iFld(27).ValueDec - iFld(28).ValueDec, 0D), bExp)
        SetAmt(iFld(30), TaxOnNet(iFld(29).ValueDec), bExp)

        ' Both slots are shown whenever 30 or 31 has text, so one of them always reads 0.00.
        ' Example: a tax of 7,500 and withholding of 10,000 give 0.00 to pay and 2,500.00
        ' overpaid.
        SetAmt(iFld(32), Math.Max(iFld(30).ValueDec - iFld(31).ValueDec, 0D), iFld(30).Text & iFld(31).Text <> "")
        SetAmt(iFld(33), Math.Max(iFld(31).ValueDec - iFld(30).ValueDec, 0D), iFld(30).Text & iFld(31).Text <> "")
        SetAmt(iFld(34), iFld(35).ValueDec + iFld(37).ValueDec + iFld(39).ValueDec, iFld(35).Text & iFld(37).Text & iFld(39).Text <> "")
    End Sub

    ''' <summary>
    ''' When show is true, the amount is written and formatted with thousands separators and two
    ''' decimals. Otherwise a slot that holds text is cleared, and a slot that is already empty is
    ''' left alone.
    ''' </summary>
    Private Sub SetAmt(fld As Object, amt As Decimal, show As Boolean)
        If show Then
            fld.Text = CStr(amt)
            fld.SetFormat("#,##0.00")
        ElseIf fld.Text <> "" Then
            fld.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Tax on a net income by the bands of the tax pages (FrmCalTax90.CalNetNo8).
    ''' </summary>
    Private Function TaxOnNet(net As Decimal) As Decimal
        ' The bands are checked in order with inclusive upper limits, so exactly 150,000 gives 0.
        ' Each fixed amount is the tax at the top of the band below it, which makes the tax rise
        ' without jumps. Example: 400,000 gives 7,500 + 100,000 × 10 % = 17,500.
        Select Case net
            Case Is <= 150000 : Return 0
            Case Is <= 300000 : Return (net - 150000) * 0.05D
            Case Is <= 500000 : Return 7500 + (net - 300000) * 0.1D
            Case Is <= 750000 : Return 27500 + (net - 500000) * 0.15D
            Case Is <= 1000000 : Return 65000 + (net - 750000) * 0.2D
            Case Is <= 2000000 : Return 115000 + (net - 1000000) * 0.25D
            Case Is <= 5000000 : Return 365000 + (net - 2000000) * 0.3D
            Case Else : Return 1265000 + (net - 5000000) * 0.35D
        End Select
    End Function

End Class
