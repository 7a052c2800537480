' Collects the filer's and spouse's tax deduction entries on one form: it builds rows of deduction
' controls, totals them into a summary row, and checks single entries against limits.
' FrmExten_Activated creates or reuses the row lists T0L, T1L, T2L, T3L, TAL and TBL, then places
' tSum last and calls SumExp to fill it. SumExp adds up both columns of every list and runs again
' whenever the form is re-enabled. Each Chk method finds one T3L row by CodeID and tests the filer
' or spouse box. A rejected box gets a message, is cleared and refocused, and has its BLe flag set
' False. An accepted box keeps its amount in a Dbl field and is formatted.
Imports System.Data.SQLite
Imports Fenvevo.Net.Constant
Partial Public Class FrmExten
    Inherits System.Windows.Forms.Form

    Private DblBamnanPerson As Decimal     'เบี้ยประกัน ชีวิต 
    Private DblBamnanWife As Decimal       'เบี้ยประกัน ชีวิต คู่สมรส
    ''' <summary>
    ''' Filer RMF amount that passed ChkRMFPerson. It is set to 0 when that box is rejected or
    ''' empty.
    ''' </summary>
    Private DblRMFPerson As Decimal
    Private DblRMFWife As Decimal
    ''' <summary>
    ''' Filer LTF amount that passed ChkLTFPerson. An empty box leaves this field unchanged.
    ''' </summary>
    Private DblLTFPerson As Decimal
    Private DblLTFWife As Decimal
    Private DblLoanPerson As Decimal       'เบี้ยประกัน กู้ยืม ส่วนตัว
    Private DblLoanWife As Decimal         'เบี้ยประกัน กู้ยืม คู่สมรส
    Private DblSocialPerson As Decimal     'เบี้ยประกัน สังคม บำนาน ส่วนตัว
    Private DblSocialWife As Decimal       'เบี้ยประกัน สังคม บำนาน คู่สมรส

    Private DblSaving As Decimal           'เบี้ยประกัน SAVING ของ จำเลย
    Private DblSavingSpo As Decimal        'เบี้ยประกัน SAVING ของภรรยา จำเลย

    ''' <summary>
    ''' Row lists that the Activated handler fills through the CreateObj helpers and that SumExp
    ''' totals. The Chk methods look up their rows only in T3L.
    ''' </summary>
    Private T0L As List(Of iControlExtenSimple)
    Private T1L As List(Of iControlExtenChild7)
    Private T3L As List(Of iControlExtenSimple)
    Private TAL As List(Of iControlExtenSimple)
    Private TBL As List(Of iControlExtenRealEstate)
    ''' <summary>
    ''' Total row, created on the first activation and kept after that. It must exist before any row
    ''' raises a change, because SumExp writes into it without a null check.
    ''' </summary>
    Private tSum As iControlExtenSimple


    Private Sub FrmExten_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ' Totals are recalculated when the form becomes enabled again, so changes made while it
        ' was disabled show up in tSum.
        If Me.Enabled = True Then
            SumExp()
        Else
        End If
    End Sub

    Private Sub FrmExten_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The loop stops at the first navigation entry whose CodeID starts with "2-". That entry's
        ' code is shown and ErrStatus is set, so at most one message appears per load.
        Dim StartNMenu = From k In Flag.NaviMenu Where k.CodeID.StartsWith("2-")
        If StartNMenu.Count > 0 Then
            For Each item In StartNMenu
                Msg.Show(item.CodeID, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Flag.ErrStatus = True
                Exit Sub
            Next
        End If

    End Sub

    ''' <summary>
    ''' The page is built here on every arrival: the amounts the rules compare against, one row per
    ''' ticked deduction (rows built before are kept with what was typed), the account report
    ''' for "0992" filers, and the total row tSum last.
    ''' </summary>
    Private Sub FrmExten_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Waits for the background load to finish, because SelectData and the row builders read
        ' what it produces.
        LoadThread.Join()
        SelectData()
        SelectDataAttach()
        ' The rows raise ValueChange (SumExp) while their saved amounts are filled in, so the
        ' total row has to exist before them.
        If tSum Is Nothing Then
            tSum = New iControlExtenSimple(New ExtenClass With {.Text = "รวมรายการลดหย่อน"})
            tSum.fixValue = True
            tSum.TextReadOnly = True
            tSum.VisibleMenu = True
        End If
        ' The spouse columns count as shown for income types "1" and "3". tSum also shows them for
        ' "7" (see below).
        Dim SpoVisible As Boolean = Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3"
        CreateObjExtenSimple(T0L, "T0", False)
        CreateObjExtenChild7(T1L, "T1", False)
        ' 30,000 for each parent shows both amounts; one health amount covers both parents.
        CreateObjExtenParent(T2L, "T2.1", True, 30000)
        CreateObjExtenParent(T2L, "T2.2", False, 0)
        CreateObjExtenSimple(T3L, "T3", False)
        CreateObjExtenSimple(TAL, "TA", False)
        CreateObjRealEsate(TBL, "T5", False)

        ' An account report already on the panel is reused, so its contents survive later
        ' activations.
        Dim Acc As iControlAccReport = MainLayoutPanel.Controls.OfType(Of iControlAccReport).FirstOrDefault
        ' Only filers whose Nid starts with "0992" get the report. For anyone else an existing
        ' report is removed.
        If Flag.Nid.StartsWith("0992") Then
            If Acc Is Nothing Then
                Acc = New iControlAccReport
                ' Saved report data is loaded only when editing and only when the control is first
                ' made.
                If Flag.Edit Then Acc.LoadData()
            End If
            MainLayoutPanel.Controls.Add(Acc)
        ElseIf Acc IsNot Nothing Then
            MainLayoutPanel.Controls.Remove(Acc)
            Acc = Nothing
        End If

        tSum.VisibleAllTxtF2 = SpoVisible Or Flag.SpoIncomeType = "7"
        MainLayoutPanel.Controls.Add(tSum)
        ' Moving tSum to the last child index keeps the total after every row and the report,
        ' whatever order they were added in.
        MainLayoutPanel.Controls.SetChildIndex(tSum, MainLayoutPanel.Controls.Count - 1)
        ' The panel grows to the bottom of the total row plus its margin, so the whole list fits.
        MainLayoutPanel.Height = tSum.Bottom + tSum.Margin.Bottom
        ' Records where the report sits, or -1 when no report is shown.
        inx_ictrl_acc = If(Acc Is Nothing, -1, MainLayoutPanel.Controls.IndexOf(Acc))
        SumExp()
    End Sub

    ''' <summary>
    ''' Any resize forces the window back to maximized. The panel is kept at the top and centered

    ''' horizontally.
    ''' </summary>
    Private Sub FrmExten_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        WindowState = FormWindowState.Maximized
        MainLayoutPanel.Top = 0
        ' The division gives a Double, and assigning it to Left rounds it to an integer.
        MainLayoutPanel.Left = Me.Width / 2 - MainLayoutPanel.Width / 2
    End Sub

    ''' <summary>
    ''' Adds up the filer and spouse columns of every row list and writes both totals into tSum.
    ''' Each box's text is also joined into a string only to learn whether anything was typed at
    ''' all. Example: if every box is empty, the sum is 0 but the string is "", so the total box is
    ''' cleared instead of showing a formatted zero.
    ''' </summary>
    Private Sub SumExp()
        Dim strExpInc As String = ""
        Dim strExpSpo As String = ""
        Dim DblExpInc As Decimal
        Dim DblExpSpo As Decimal
        For Each item In T0L
            DblExpInc = DblExpInc + item.ES.Inc1_Dbl
            strExpInc = strExpInc & item.ES.Inc1_Str
            DblExpSpo = DblExpSpo + item.ES.Spo1_Dbl
            strExpSpo = strExpSpo & item.ES.Spo1_Str
        Next
        For Each item In T1L
            DblExpInc = DblExpInc + item.txtExtInc1.ValueDbl
            strExpInc = strExpInc & item.txtExtInc1.Text
            DblExpSpo = DblExpSpo + item.txtExtSpo1.ValueDbl
            strExpSpo = strExpSpo & item.txtExtSpo1.Text
        Next
        ' Parent rows need special handling. A "ParentIns" row counts only its first amount in
        ' each column. Other parent rows count both amounts.
        For Each item In T2L
            DblExpInc = DblExpInc + item.txtExp1Inc.ValueDbl
            strExpInc = strExpInc & item.txtExp1Inc.Text
            If item.ES.CodeID <> "ParentIns" Then
                DblExpInc = DblExpInc + item.txtExp2Inc.ValueDbl
                strExpInc = strExpInc & item.txtExp2Inc.Text
                ' For a "65y" row with spouse income type "6", the spouse's two amounts are also
                ' added to the filer total. They are still added to the spouse total below.
                If item.ES.CodeID = "65y" And Flag.SpoIncomeType = "6" Then
                    DblExpInc = DblExpInc + item.txtExp1Spo.ValueDbl
                    strExpInc = strExpInc & item.txtExp1Spo.Text
                    DblExpInc = DblExpInc + item.txtExp2Spo.ValueDbl
                    strExpInc = strExpInc & item.txtExp2Spo.Text
                End If
            End If

            DblExpSpo = DblExpSpo + item.txtExp1Spo.ValueDbl
            strExpSpo = strExpSpo & item.txtExp1Spo.Text
            If item.ES.CodeID <> "ParentIns" Then
                DblExpSpo = DblExpSpo + item.txtExp2Spo.ValueDbl
                strExpSpo = strExpSpo & item.txtExp2Spo.Text
            End If
        Next


        For Each item In T3L
            DblExpInc = DblExpInc + item.ES.Inc1_Dbl
            strExpInc = strExpInc & item.ES.Inc1_Str
            DblExpSpo = DblExpSpo + item.ES.Spo1_Dbl
            strExpSpo = strExpSpo & item.ES.Spo1_Str
        Next


        For Each item In TAL
            DblExpInc = DblExpInc + item.ES.Inc1_Dbl
            strExpInc = strExpInc & item.ES.Inc1_Str
            DblExpSpo = DblExpSpo + item.ES.Spo1_Dbl
            strExpSpo = strExpSpo & item.ES.Spo1_Str
        Next
        For Each item In TBL
            DblExpInc = DblExpInc + item.ES.Inc1_Dbl
            strExpInc = strExpInc & item.ES.Inc1_Str
            DblExpSpo = DblExpSpo + item.ES.Spo1_Dbl
            strExpSpo = strExpSpo & item.ES.Spo1_Str
        Next
        tSum.txtExpInc.Text = CurFormat(DblExpInc)
        tSum.txtExpSpo.Text = CurFormat(DblExpSpo)
        ' The total is written first and cleared afterwards, so an untouched column ends up blank
        ' rather than showing the formatted zero.
        If strExpInc = "" Then tSum.txtExpInc.Clear()
        If strExpSpo = "" Then tSum.txtExpSpo.Clear()
    End Sub

    ''' <summary>
    ''' Caps the filer box of the "InsSpo" row at 10,000. An empty box or a missing row leaves
    ''' BLeInsSpo as it was. This check keeps no amount field.
    ''' </summary>
    Private Sub ChkInsSpo()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "InsSpo"
        If RowT.Count > 0 AndAlso RowT(0).txtExpInc.Text <> "" Then
            If RowT(0).txtExpInc.ValueDbl > 10000 Then
                Msg.Show("E0199", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                RowT(0).txtExpInc.Text = ""
                RowT(0).txtExpInc.Focus()
                BLeInsSpo = False
                Exit Sub
            End If
            BLeInsSpo = True
        End If
    End Sub

    ''' <summary>
    ''' The filer social-insurance limit depends on which income is present. When Dbl401Person is
    ''' positive, the cap is 5% of it, at most 9,000. Otherwise, when Dbl4028Person is positive, the
    ''' entry must be 0 or between 432 and 5,184. With neither income, any amount is accepted.
    ''' </summary>
    Private Sub ChkSocialPerson()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "SocialInsurance"
        Dim DblSocial As Decimal = 0D
        If RowT.Count > 0 AndAlso RowT(0).txtExpInc.Text <> "" Then
            If Dbl401Person > 0 Then    '------------------------------------------------------------กรณี อยู่ใน ประกันสัังคม ม.33
                ' Example: Dbl401Person 100,000 gives a cap of 5,000. Dbl401Person 200,000 gives
                ' 10,000, which exceeds 9,000, so the cap becomes 9,000.
                If Dbl401Person * 0.05 > 9000 Then
                    DblSocial = 9000
                Else
                    DblSocial = Math.Round(Dbl401Person * 0.05, 2)
                End If
                If RowT(0).txtExpInc.ValueDbl > DblSocial Then
                    Msg.Show("E0108", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    DblSocialPerson = 0
                    RowT(0).txtExpInc.Text = ""
                    RowT(0).txtExpInc.Focus()
                    BLeSocialPerson = False
                    Exit Sub
                End If
            ElseIf Dbl4028Person > 0 Then
                ' Both ends are tested separately so each gets its own message. Zero passes
                ' because of the "> 0" test. Example: 400 gives E0195, 6,000 gives E0194, and
                ' 3,000 is accepted.
                If RowT(0).txtExpInc.ValueDbl < 432 And RowT(0).txtExpInc.ValueDbl > 0 Then
                    Msg.Show("E0195", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    DblSocialPerson = 0
                    RowT(0).txtExpInc.Text = ""
                    RowT(0).txtExpInc.Focus()
                    BLeSocialPerson = False
                    Exit Sub
                ElseIf RowT(0).txtExpInc.ValueDbl > 5184 Then
                    Msg.Show("E0194", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    DblSocialPerson = 0
                    RowT(0).txtExpInc.Text = ""
                    RowT(0).txtExpInc.Focus()
                    BLeSocialPerson = False
                    Exit Sub
                End If
            End If
            BLeSocialPerson = True
            DblSocialPerson = CDec(RowT(0).txtExpInc.ValueDbl)
            RowT(0).txtExpInc.SetFormat("#,##0.00")
        Else
            DblSocialPerson = 0
        End If
    End Sub

    ''' <summary>
    ''' Spouse version of ChkSocialPerson. It applies the same caps to Dbl401Wife and Dbl4028Wife
    ''' and checks the txtExpSpo box.
    ''' </summary>
    Private Sub ChkSocialWife()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "SocialInsurance"
        Dim DblSocial As Decimal = 0D
        If RowT.Count > 0 AndAlso RowT(0).txtExpSpo.Text <> "" Then
            If Dbl401Wife > 0 Then
                If Dbl401Wife * 0.05 > 9000 Then
                    DblSocial = 9000
                Else
                    DblSocial = Math.Round(Dbl401Wife * 0.05, 2)
                End If
                If RowT(0).txtExpSpo.ValueDbl > DblSocial Then
                    Msg.Show("E0108", "คู่สมรส", "ข้อความปฏิเสธ")
                    DblSocialWife = 0
                    RowT(0).txtExpSpo.Text = ""
                    RowT(0).txtExpSpo.Focus()
                    BLeSocialWife = False
                    Exit Sub
                End If
            ElseIf Dbl4028Wife > 0 Then
                If RowT(0).txtExpSpo.ValueDbl < 432 And RowT(0).txtExpSpo.ValueDbl > 0 Then
                    Msg.Show("E0195", "คู่สมรส", "ข้อความปฏิเสธ")
                    DblSocialWife = 0
                    RowT(0).txtExpSpo.Text = ""
                    RowT(0).txtExpSpo.Focus()
                    BLeSocialWife = False
                    Exit Sub
                ElseIf RowT(0).txtExpSpo.ValueDbl > 5184 Then
                    Msg.Show("E0194", "คู่สมรส", "ข้อความปฏิเสธ")
                    DblSocialWife = 0
                    RowT(0).txtExpSpo.Text = ""
                    RowT(0).txtExpSpo.Focus()
                    BLeSocialWife = False
                    Exit Sub
                End If
            End If
            BLeSocialWife = True
            DblSocialWife = CDec(RowT(0).txtExpSpo.ValueDbl)
            RowT(0).txtExpSpo.SetFormat("#,##0.00")
        Else
            DblSocialWife = 0
        End If
    End Sub

    ''' <summary>
    ''' Caps the filer's "HomeLoan" entry at 100,000. Example: 100,000 is accepted and 100,000.01 is
    ''' rejected with E0106.
    ''' </summary>
    Private Sub ChkLoanPerson()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "HomeLoan"
        If RowT.Count > 0 AndAlso RowT(0).txtExpInc.Text <> "" Then
            If RowT(0).txtExpInc.ValueDbl > 100000 Then
                Msg.Show("E0106", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                DblLoanPerson = 0
                RowT(0).txtExpInc.Text = ""
                RowT(0).txtExpInc.Focus()
                BLeLoanPerson = False
                Exit Sub
            End If
            BLeLoanPerson = True
            DblLoanPerson = CDec(RowT(0).txtExpInc.ValueDbl)
            RowT(0).txtExpInc.SetFormat("#,##0.00")
        Else
            DblLoanPerson = 0
        End If
    End Sub

    ''' <summary>
    ''' Spouse version of ChkLoanPerson, with the same 100,000 cap.
    ''' </summary>
    Private Sub ChkLoanWife()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "HomeLoan"
        If RowT.Count > 0 AndAlso RowT(0).txtExpSpo.Text <> "" Then
            If RowT(0).txtExpSpo.ValueDbl > 100000 Then
                Msg.Show("E0106", "คู่สมรส", "ข้อความปฏิเสธ")
                DblLoanWife = 0
                RowT(0).txtExpSpo.Text = ""
                RowT(0).txtExpSpo.Focus()
                BLeLoanWife = False
                Exit Sub
            End If
            BLeLoanWife = True
            DblLoanWife = CDec(RowT(0).txtExpSpo.ValueDbl)
            RowT(0).txtExpSpo.SetFormat("#,##0.00")
        Else
            DblLoanWife = 0
        End If
    End Sub

    ''' <summary>
    ''' The LTF cap is whichever is lower: 15% of DblPayPerson, or 500,000. Example: DblPayPerson
    ''' 1,000,000 gives a cap of 150,000, and 4,000,000 gives 600,000, so the 500,000 limit applies.
    ''' </summary>
    Private Sub ChkLTFPerson()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "LTF"
        Dim DblFund As Decimal = Math.Round(DblPayPerson * 0.15, 2)
        ' ChkNull is applied to the text before the empty test. With an empty box the method
        ' changes nothing, so DblLTFPerson and BLeLTFPerson keep their earlier values.
        If RowT.Count > 0 AndAlso Util.ChkNull(RowT(0).txtExpInc.Text) <> "" Then
            If RowT(0).txtExpInc.ValueDbl > DblFund Or RowT(0).txtExpInc.ValueDbl > 500000 Then
                Msg.Show("E0179", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                DblLTFPerson = 0
                RowT(0).txtExpInc.Text = ""
                RowT(0).txtExpInc.Focus()
                BLeLTFPerson = False
                Exit Sub
            End If
            BLeLTFPerson = True
            DblLTFPerson = CDec(RowT(0).txtExpInc.ValueDbl)
            RowT(0).txtExpInc.SetFormat("#,##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Three RMF checks run in a fixed order, and the first failure decides the message. The first
    ''' is a minimum. The second is a combined cap of 500,000 that also counts DblExpPerson,
    ''' DblBamnanPerson and DblSaving. The third is a cap of 15% of DblPayPerson.
    ''' </summary>
    Private Sub ChkRMFPerson()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "RMF"
        Dim DblRMF As Decimal = Math.Round(DblPayPerson * 0.15, 2)
        Dim DblLTF As Decimal = Math.Round(DblPayPerson * 0.03, 2)
        If RowT.Count > 0 AndAlso Util.ChkNull(RowT(0).txtExpInc.Text) <> "" Then

            ' The minimum applies only to an amount below both 3% of pay and 5,000. Example: with
            ' DblPayPerson 200,000 the 3% figure is 6,000, so 4,000 is rejected. 5,500 passes here
            ' because it is not below 5,000.
            If RowT(0).txtExpInc.ValueDbl < DblLTF And RowT(0).txtExpInc.ValueDbl < 5000 And RowT(0).txtExpInc.ValueDbl > 0 Then
                Msg.Show("E0077", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                DblRMFPerson = 0
                RowT(0).txtExpInc.Text = ""
                RowT(0).txtExpInc.Focus()
                BLeRMFPerson = False
                Exit Sub
            End If
            ' Example: an RMF entry of 100,000 with 300,000 already in DblExpPerson and 150,000 in
            ' DblBamnanPerson gives 550,000, which fails with E0084.
            If (RowT(0).txtExpInc.ValueDbl + DblExpPerson + DblBamnanPerson + DblSaving) > 500000 Then
                Msg.Show("E0084", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                DblRMFPerson = 0
                RowT(0).txtExpInc.Text = ""
                RowT(0).txtExpInc.Focus()
                BLeRMFPerson = False
                Exit Sub
            End If
            ' Example: with DblPayPerson 200,000 the cap is 30,000, so 35,000 fails with E0178.
            If RowT(0).txtExpInc.ValueDbl > DblRMF Or RowT(0).txtExpInc.ValueDbl > 500000 Then
                Msg.Show("E0178", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                DblRMFPerson = 0
                RowT(0).txtExpInc.Text = ""
                RowT(0).txtExpInc.Focus()
                BLeRMFPerson = False
                Exit Sub
            End If
            BLeRMFPerson = True
            DblRMFPerson = CDec(RowT(0).txtExpInc.ValueDbl)
            RowT(0).txtExpInc.SetFormat("#,##0.00")
        Else
            DblRMFPerson = 0
        End If
    End Sub

    ''' <summary>
    ''' Spouse version of ChkLTFPerson, based on DblPayWife. An empty box likewise leaves DblLTFWife
    ''' and BLeLTFWife unchanged.
    ''' </summary>
    Private Sub ChkLTFWife()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "LTF"
        Dim DblFund As Decimal = Math.Round(DblPayWife * 0.15, 2)
        If RowT.Count > 0 AndAlso Util.ChkNull(RowT(0).txtExpSpo.Text) <> "" Then
            If RowT(0).txtExpSpo.ValueDbl > DblFund Or RowT(0).txtExpSpo.ValueDbl > 500000 Then
                Msg.Show("E0179", "คู่สมรส", "ข้อความปฏิเสธ")
                DblLTFWife = 0
                RowT(0).txtExpSpo.Text = ""
                RowT(0).txtExpSpo.Focus()
                BLeLTFWife = False
                Exit Sub
            End If
            BLeLTFWife = True
            DblLTFWife = CDec(RowT(0).txtExpSpo.ValueDbl)
            RowT(0).txtExpSpo.SetFormat("#,##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Spouse version of ChkRMFPerson, based on DblPayWife. The order differs: the 15% cap runs
    ''' before the combined 500,000 cap. An entry that fails both therefore shows E0178 here, where
    ''' the filer check shows E0084.
    ''' </summary>
    Private Sub ChkRMFWife()
        Dim RowT As IEnumerable(Of iControlExtenSimple) = From k In T3L Where k.ES.CodeID = "RMF"
        Dim DblRMF As Decimal = Math.Round(DblPayWife * 0.15, 2)
        Dim DblLTF As Decimal = Math.Round(DblPayWife * 0.03, 2)
        If RowT.Count > 0 AndAlso Util.ChkNull(RowT(0).txtExpSpo.Text) <> "" Then
            If RowT(0).txtExpSpo.ValueDbl < DblLTF And RowT(0).txtExpSpo.ValueDbl < 5000 And RowT(0).txtExpSpo.ValueDbl > 0 Then
                Msg.Show("E0077", "คู่สมรส", "ข้อความปฏิเสธ")
                DblRMFWife = 0
                RowT(0).txtExpSpo.Text = ""
                RowT(0).txtExpSpo.Focus()
                BLeRMFWife = False
                Exit Sub
            End If
            If RowT(0).txtExpSpo.ValueDbl > DblRMF Or RowT(0).txtExpSpo.ValueDbl > 500000 Then
                Msg.Show("E0178", "คู่สมรส", "ข้อความปฏิเสธ")
                DblRMFWife = 0
                RowT(0).txtExpSpo.Text = ""
                RowT(0).txtExpSpo.Focus()
                BLeRMFWife = False
                Exit Sub
            End If
            ' The combined cap adds DblExpWife, DblBamnanWife and DblSavingSpo to the entry.
            If (RowT(0).txtExpSpo.ValueDbl + DblExpWife + DblBamnanWife + DblSavingSpo) > 500000 Then
                Msg.Show("E0084", "คู่สมรส", "ข้อความปฏิเสธ")
                DblRMFWife = 0
                RowT(0).txtExpSpo.Text = ""
                RowT(0).txtExpSpo.Focus()
                BLeRMFWife = False
                Exit Sub
            End If
            BLeRMFWife = True
            DblRMFWife = CDec(RowT(0).txtExpSpo.ValueDbl)
            RowT(0).txtExpSpo.SetFormat("#,##0.00")
        Else
            DblRMFWife = 0
        End If
    End Sub


End Class
