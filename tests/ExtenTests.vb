Imports Fenvevo.Net

''' <summary>Step 4: the deductions page (FrmExten) builds its rows, checks them and saves TaxDeduction.</summary>
Public Class ExtenTests
    ''' <summary>
    ''' Steps 1-3 for the married filer of Walk (spouse without income): step 2 ticks 40(1) and
    ''' what sel ticks, step 3 enters a 600,000 salary (expense 100,000) on FrmC1C2 and runs
    ''' incomes (the other income pages). Step 4 is shown.
    ''' </summary>
    Friend Shared Function ToDeductions(ByVal sel As Action(Of FrmSelect_Income), Optional ByVal withheld As String = "30000", Optional ByVal incomes As Action = Nothing) As FrmExten
        ' StartNewReturn opens step 1 and FillMarriedTaxpayer completes it before the move to step
        ' 2.
        FillMarriedTaxpayer(StartNewReturn())
        Assert.True(ToStep(2))
        Answering(DialogResult.OK, Sub()
                                       Click(Pages.FrmSelect_Income.ChkF1)
                                       ' sel runs inside the same OK-answered block as the 40(1)
                                       ' tick, so any dialog its ticks raise is answered.
                                       sel(Pages.FrmSelect_Income)
                                   End Sub)
        Assert.True(ToStep(3))
        Answering(DialogResult.OK, Sub()
                                       Fill(Pages.FrmC1C2.txtSaIncomeInc, "600000")
                                       ' withheld defaults to 30,000, the amount the step 5 tests
                                       ' set against the tax.
                                       Fill(Pages.FrmC1C2.txtSaWthInc, withheld)
                                   End Sub)
        ' incomes runs after the salary and before step 4, so the other income pages it fills are
        ' taken along by that move.
        If incomes IsNot Nothing Then incomes()
        Assert.True(ToStep(4), String.Join(" | ", Messages))
        ' Emptied so callers see only the messages raised on step 4.
        Messages.Clear()
        Return Pages.FrmExten
    End Function

    Friend Shared Function Row(ByVal frm As FrmExten, ByVal codeID As String) As iControlExtenSimple
        ' Finds the first simple row whose ES.CodeID matches. First throws when that deduction was
        ' not ticked, so a missing row fails the test here.
        Return frm.MainLayoutPanel.Controls.OfType(Of iControlExtenSimple)().First(Function(r) r.ES.CodeID = codeID)
    End Function

    Private Shared Function Parents(ByVal frm As FrmExten, ByVal codeID As String) As iControlExtenParent
        ' Same lookup for the parent rows. They are a different control type, so Row never finds
        ' them.
        Return frm.MainLayoutPanel.Controls.OfType(Of iControlExtenParent)().First(Function(r) r.ES.CodeID = codeID)
    End Function

    <Fact>
    Public Sub Step4BuildsTheTickedRowsAndSavesTaxDeduction()
        Dim frm = ToDeductions(Sub(p)
                                   Click(p.ChkE2)
                                   Click(p.ChkE4)
                                   Click(p.ChkE5)
                                   Click(p.ChkE6)
                                   Click(p.ChkE6s)
                               End Sub)
        Dim simple = frm.MainLayoutPanel.Controls.OfType(Of iControlExtenSimple)().ToList()
        ' The rows follow the ticks in this order, then the total row, the only simple row without
        ' a code.
        Assert.Equal({"EmtSpo", "PriVate", "Insurance", "Bamnan", "InsSpo", "SocialInsurance", Nothing}, simple.Select(Function(r) r.ES.CodeID).ToArray())
        Dim total = simple.Last()
        ' The total row is also the last control of the whole panel.
        Assert.Same(total, frm.MainLayoutPanel.Controls(frm.MainLayoutPanel.Controls.Count - 1))
        ' The total row holds its navigation bar, and the bar its buttons, whole at the font's size.
        Assert.InRange(total.IControlNaviUnder1.Bottom, 0, total.ClientSize.Height)
        Assert.InRange(total.IControlNaviUnder1.btnNext.Bottom, 0, total.IControlNaviUnder1.ClientSize.Height)
        Answering(DialogResult.OK, Sub()
                                       Fill(Row(frm, "PriVate").txtExpInc, "60000")
                                       ' 150,000 is over the insurance limit and is the single
                                       ' E0100 asserted below. The 30,000 typed next is the amount
                                       ' saved.
                                       Fill(Row(frm, "Insurance").txtExpInc, "150000")
                                       Fill(Row(frm, "Insurance").txtExpInc, "30000")
                                       Fill(Row(frm, "Bamnan").txtExpInc, "0")
                                       Fill(Row(frm, "SocialInsurance").txtExpInc, "9000")
                                       ' Only the mother's ID is given, and the 30,000 allowance
                                       ' beside it follows from that.
                                       Fill(Parents(frm, "65y").txtPinMInc, "1101700203468")
                                       Fill(Parents(frm, "ParentIns").txtPinDInc, "3101700203472")
                                       ' One health-insurance amount of 5,000 for the parents.
                                       Fill(Parents(frm, "ParentIns").txtExp1Inc, "5000")
                                   End Sub)
        Assert.Equal(1, Messages.Count)
        Assert.StartsWith("E0100", Messages(0))
        Assert.Equal("60,000.00", Row(frm, "PriVate").txtExpInc.Text)
        ' The mother's allowance is shown beside her ID; only the spouse's boxes follow the spouse.
        Assert.Equal("30,000.00", Parents(frm, "65y").txtExp2Inc.Text)
        Assert.True(Parents(frm, "65y").txtExp2Inc.Visible)
        ' One health-insurance amount covers both parents.
        Assert.False(Parents(frm, "ParentIns").txtExp2Inc.Visible)
        Assert.False(Parents(frm, "ParentIns").txtExp2Spo.Visible)
        ' 60,000 + 60,000 spouse allowance + 30,000 + 9,000 + 30,000 mother + 5,000 health =
        ' 194,000.
        Assert.Equal(194000.0, total.txtExpInc.ValueDbl)
        Assert.True(ToStep(5), String.Join(" | ", Messages))
        Dim saved = Rows("select * from TaxDeduction")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(30000.0, CDbl(saved.Rows(0)("TaxD_InsAmt")))
        Assert.Equal(9000.0, CDbl(saved.Rows(0)("TaxD_SsfAmt")))
        Assert.Equal(60000.0, CDbl(saved.Rows(0)("TaxD_PmAllwSpo")))
        ' The mother's allowance was never typed. It is saved from the ID alone.
        Assert.Equal(30000.0, CDbl(saved.Rows(0)("TaxD_MomAmt")))
        Assert.Equal(5000.0, CDbl(saved.Rows(0)("TaxD_Health")))
        Assert.Equal(194000.0, CDbl(saved.Rows(0)("TaxD_SumAmt")))
    End Sub

    <Fact>
    Public Sub Step4RulesFindTheirRowsAndRefuseAmountsAboveTheLimits()
        Dim frm = ToDeductions(Sub(p)
                                   Click(p.ChkE5)
                                   Click(p.ChkE6)
                                   Click(p.ChkE8)
                                   Click(p.ChkE9)
                               End Sub)
        ' Each amount is refused. SocialInsurance, LTF and HomeLoan are one over the amounts
        ' accepted below, while Insurance is refused at 150,000 and accepted at 100,000.
        Dim refused As New Dictionary(Of String, String) From {
            {"Insurance", "150000"}, {"SocialInsurance", "9001"}, {"LTF", "90001"}, {"HomeLoan", "100001"}}
        For Each kv In refused
            ' Cleared before each entry, so every refusal must raise its own message.
            Messages.Clear()
            Answering(DialogResult.OK, Sub() Fill(Row(frm, kv.Key).txtExpInc, kv.Value))
            ' A refused amount is emptied, not cut down to the limit.
            Assert.Equal("", Row(frm, kv.Key).txtExpInc.Text)
            Assert.NotEmpty(Messages)
        Next
        Messages.Clear()
        Answering(DialogResult.OK, Sub()
                                       Fill(Row(frm, "Insurance").txtExpInc, "100000")
                                       Fill(Row(frm, "SocialInsurance").txtExpInc, "9000")
                                       Fill(Row(frm, "LTF").txtExpInc, "90000")
                                       Fill(Row(frm, "HomeLoan").txtExpInc, "100000")
                                   End Sub)
        ' The limits themselves pass without any message.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub Step4DropsTheRowOfADeductionUntickedOnStep2()
        Dim frm = ToDeductions(Sub(p) Click(p.ChkE5))
        Assert.Contains(frm.MainLayoutPanel.Controls.OfType(Of iControlExtenSimple)(), Function(r) r.ES.CodeID = "Insurance")
        Assert.True(ToStep(2), String.Join(" | ", Messages))
        ' E5 is unticked on the step 2 page, and step 3 must still be passed before step 4 is
        ' shown again.
        Click(Pages.FrmSelect_Income.ChkE5)
        Assert.True(ToStep(3), String.Join(" | ", Messages))
        Assert.True(ToStep(4), String.Join(" | ", Messages))
        ' The same frm object, shown again for step 4, no longer holds the Insurance row.
        Assert.DoesNotContain(frm.MainLayoutPanel.Controls.OfType(Of iControlExtenSimple)(), Function(r) r.ES.CodeID = "Insurance")
    End Sub

    <Fact>
    Public Sub Step4AddsTheAccountReportForA0992FilerAndSavesIt()
        ' No married set-up here. The step 1 page gets an ID, a name, status box 4 and send box 1.
        Dim detail = StartNewReturn()
        Answering(DialogResult.OK, Sub()
                                       Fill(detail.txtPinInc, "0992000012347")
                                       Fill(detail.txtNameInc, "ห้างหุ้นส่วนสามัญสมชาย")
                                       Click(detail.ChkBoxStatInc4)
                                       Click(detail.ChkBoxSend1)
                                   End Sub)
        Assert.True(ToStep(2))
        Answering(DialogResult.OK, Sub() Click(Pages.FrmSelect_Income.ChkF1))
        Assert.True(ToStep(3))
        Answering(DialogResult.OK, Sub() Fill(Pages.FrmC1C2.txtSaIncomeInc, "600000"))
        Assert.True(ToStep(4), String.Join(" | ", Messages))
        Dim frm = Pages.FrmExten
        Dim panel = frm.MainLayoutPanel.Controls
        Dim acc = panel.OfType(Of iControlAccReport)().Single()
        ' The account report sits just before the panel's last control.
        Assert.Equal(panel.Count - 2, panel.IndexOf(acc))
        Messages.Clear()
        Answering(DialogResult.OK, Sub()
                                       Fill(Row(frm, "PriVate").txtExpInc, "60000")
                                       Fill(acc.txtSum, "1000")
                                       ' Total and cash are both 1,000, and the saved
                                       ' Balance_Af_Amt below is 1,000.
                                       Fill(acc.txtCash, "1000")
                                   End Sub)
        Assert.True(ToStep(5), String.Join(" | ", Messages))
        Dim saved = Rows("select * from AccReport")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(1000.0, CDbl(saved.Rows(0)("Balance_Af_Amt")))
        ' The account report adds nothing to the deductions: TaxD_SumAmt holds only the 60,000
        ' allowance.
        Assert.Equal(60000.0, CDbl(Rows("select TaxD_SumAmt from TaxDeduction").Rows(0)(0)))
    End Sub
End Class
