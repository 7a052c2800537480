Imports Fenvevo.Net

''' <summary>Step 3, 40(1)/40(2): the salary page (FrmC1C2) and the severance attachment (FrmC1C2_Attach).</summary>
Public Class C1C2Tests
    ''' <summary>
    ''' Runs a query that must return exactly one row and gives back each column as text, so a whole
    ''' saved row can be compared with one string array. A column with no value comes back as empty
    ''' text, as the f402 columns do once 40(2) is unticked.
    ''' </summary>
    Private Shared Function Cols(ByVal sql As String) As String()
        Dim t = Rows(sql)
        Assert.Equal(1, t.Rows.Count)
        Return t.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray()
    End Function

    ''' <summary>
    ''' Taxpayer: 40(1) 600,000 less the provident fund above 10,000 (20,000), plus 40(2) 50,000 =
    ''' 630,000, expense capped at 100,000. Spouse: 150,000 + 80,000 = 230,000 reaches the cap only
    ''' together. Unticking 40(2) on step 2, after the page was left by its own button, drops its
    ''' figures from the page and PND4012.
    ''' </summary>
    <Fact>
    Public Sub SalaryPageCapsTheExpenseOnTheCombinedIncomeAndSavesPND4012()
        ' The shared set-up makes the spouse choice, sets the date and ticks 40(1), 40(2) and
        ' ChkC1. It leaves the salary page as the active child of the main window, as the next
        ' asserts check.
        NewReturnWithIncomes("ChkBoxInSubSpo1", "01012510", "ChkF1", "ChkF2", "ChkC1")
        Assert.Equal(1, Flag.SpoIncomeType)
        Dim c = Pages.FrmC1C2
        Assert.Same(c, Pages.FrmMain.ActiveMdiChild)
        Assert.True(c.txtPrvdFundSpo.Enabled)
        Assert.False(c.txtGBKSpo.Enabled) ' กบข. not ticked on step 2
        Answering(DialogResult.OK, Sub()
                                       Fill(c.txtSaIncomeInc, "600000")
                                       Fill(c.txtSaWthInc, "20000")
                                       ' Of the 30,000 provident fund only the 20,000 above 10,000
                                       ' comes off the salary, so 600,000 becomes 580,000 before
                                       ' the 50,000 of 40(2) is added, making 630,000.
                                       Fill(c.txtPrvdFundInc, "30000")
                                       Fill(c.txtEtcIncomeInc, "50000")
                                       Fill(c.txtEtcWthInc, "5000")
                                       Fill(c.txtSaIncomeSpo, "150000")
                                       Fill(c.txtSaWthSpo, "3000")
                                       Fill(c.txtEtcIncomeSpo, "80000")
                                       ' 90,000 of withholding against 80,000 of income is where
                                       ' the single E0055 message asserted below is expected to
                                       ' come from. The 4,000 typed next is the figure the totals
                                       ' use.
                                       Fill(c.txtEtcWthSpo, "90000")
                                       Fill(c.txtEtcWthSpo, "4000")
                                   End Sub)
        Assert.Single(Messages, Function(m) m.StartsWith("E0055"))
        ' 630,000 less the 100,000 cap leaves 530,000. Withholding is 20,000 on salary plus 5,000
        ' on 40(2), which gives 25,000.
        Assert.Equal({"630,000.00", "100,000.00", "530,000.00", "25,000.00"}, {c.txtBalanceInc.Text, c.txtWthPayInc.Text, c.txtNetInc.Text, c.txtNetWthInc.Text})
        ' For the spouse, 230,000 less the 100,000 cap leaves 130,000, and withholding is 3,000 +
        ' 4,000 = 7,000.
        Assert.Equal({"230,000.00", "100,000.00", "130,000.00", "7,000.00"}, {c.txtBalanceSpo.Text, c.txtWthPaySpo.Text, c.txtNetSpo.Text, c.txtNetWthSpo.Text})
        Const totals As String = "select f402_Inc, f402_IncSpo, f4012_BfExp, f4012_Exp, f4012_TotNet, f4012_TotWth, f4012_BfExpSpo, f4012_ExpSpo, f4012_TotNetSpo, f4012_TotWthSpo from PND4012"
        ' Leaving by the page's own button, with its dialog answered OK, saves PND4012 and moves
        ' to step 4. The query below therefore reads what that button saved.
        Answering(DialogResult.OK, Sub() Press(c.IControlNaviUnder1.btnNext)) ' its own "ทำรายการต่อไป": step 4
        Settle()
        Assert.Equal(4, Pages.FrmMain.CurrentX)
        ' Saved as raw numbers without separators, in the query's column order: the two 40(2)
        ' incomes, then the taxpayer's and the spouse's balance, expense, net and withholding.
        Assert.Equal({"50000", "80000", "630000", "100000", "530000", "25000", "230000", "100000", "130000", "7000"}, Cols(totals))

        ' Going back to step 2 and then forward again rebuilds the same page object c, so its
        ' boxes can be read once more after the change.
        Assert.True(ToStep(2))
        Click(Pages.FrmSelect_Income.ChkF2)
        Assert.True(ToStep(3))
        ' Without 40(2) the taxpayer has 580,000, and the 100,000 expense leaves 480,000. The
        ' 40(2) boxes of both sides are emptied.
        Assert.Equal({"", "", "580,000.00", "480,000.00"}, {c.txtEtcIncomeInc.Text, c.txtEtcWthSpo.Text, c.txtBalanceInc.Text, c.txtNetInc.Text})
        Assert.True(ToStep(4), String.Join(" | ", Messages))
        ' The spouse now has only the 150,000 salary. Half of it, 75,000, is the expense, leaving
        ' 75,000 net and only the 3,000 salary withholding. The taxpayer keeps 20,000.
        Assert.Equal({"", "", "580000", "100000", "480000", "20000", "150000", "75000", "75000", "3000"}, Cols(totals))
    End Sub

    ''' <summary>
    ''' Severance of 600,000 after 10 years (last salary 30,000) and 300,000 after 5 (20,000):
    ''' (ข) 7,000 a year and half the rest, 185,000 and 67,500; (ค) nets 415,000 and 232,500 taxed
    ''' 19,000 and 4,125; after 7,000 and 8,925 withheld, 12,000 to pay and 4,800 overpaid.
    ''' </summary>
    <Fact>
    Public Sub SeveranceAttachmentIsSavedAndReachesForm91()
        ' ChkFA ticks the severance income beside 40(1), which adds the attachment to the step 3
        ' submenu.
        NewReturnWithIncomes("ChkBoxInSubSpo1", "01012510", "ChkF1", "ChkFA")
        Assert.Equal(1, Flag.SpoIncomeType)
        Answering(DialogResult.OK, Sub()
                                       Fill(Pages.FrmC1C2.txtSaIncomeInc, "600000")
                                       Fill(Pages.FrmC1C2.txtSaWthInc, "30000")
                                       Fill(Pages.FrmC1C2.txtSaIncomeSpo, "200000")
                                   End Sub)
        ' The second submenu entry opens the attachment page, as the next line checks.
        ToIncome(SubMenu()(1))
        Dim a = Pages.FrmC1C2_Attach
        Assert.Same(a, Pages.FrmMain.ActiveMdiChild)
        Answering(DialogResult.OK, Sub()
                                       Fill(a.txtNameEmpyr1Inc, "บริษัท ก จำกัด")
                                       Fill(a.txtYEmpyr1Inc, "10")
                                       Fill(a.txtSalaryInc, "600000")
                                       Fill(a.txtSaInc, "30000")
                                       Fill(a.txtSaYearInc, "10")
                                       Fill(a.txtWthInc, "7000")
                                       Fill(a.txtNameEmpyr1Spo, "บริษัท ข จำกัด")
                                       Fill(a.txtYEmpyr1Spo, "5")
                                       Fill(a.txtSalarySpo, "300000")
                                       Fill(a.txtSaSpo, "20000")
                                       Fill(a.txtSaYearSpo, "5")
                                       Fill(a.txtWthSpo, "8925")
                                   End Sub)
        Assert.Empty(Messages)
        ' 7,000 a year for 10 years is 70,000, and with the 115,000 it makes 185,000, so 600,000 −
        ' 185,000 = 415,000. The tax is 7,500 up to 300,000 plus 10 % of the 115,000 above it,
        ' 19,000. After the 7,000 withheld, 12,000 is left to pay.
        Assert.Equal({"70,000.00", "115,000.00", "185,000.00", "415,000.00", "19,000.00", "12,000.00", "0.00"},
                     {a.txtExp1Inc.Text, a.txtExp2Inc.Text, a.txtTotalExpInc.Text, a.txtNetInc.Text, a.txtTaxFrInc.Text, a.txtTaxAppdInc.Text, a.txtTaxOvrInc.Text})
        ' 7,000 for each of 5 years is 35,000, and the total of 67,500 leaves 300,000 − 67,500 =
        ' 232,500. 5 % of the 82,500 above 150,000 is 4,125, so the 8,925 withheld is 4,800 too
        ' much.
        Assert.Equal({"35,000.00", "32,500.00", "67,500.00", "232,500.00", "4,125.00", "0.00", "4,800.00"},
                     {a.txtExp1Spo.Text, a.txtExp2Spo.Text, a.txtTotalExpSpo.Text, a.txtNetSpo.Text, a.txtTaxFrSpo.Text, a.txtTaxAppdSpo.Text, a.txtTaxOvrSpo.Text})

        Assert.True(ToStep(4), String.Join(" | ", Messages))
        ' The employer row keeps raw numbers. The taxpayer has 0 overpaid and the spouse 0 to pay,
        ' matching the page.
        Assert.Equal({"1101700203450", "บริษัท ก จำกัด", "10", "185000", "415000", "12000", "0", "บริษัท ข จำกัด", "5", "67500", "232500", "0", "4800"},
                     Cols("select Nid, EmpName1, Year1, TotExp, NetGrty, AssGrty, OvrGrty, EmpNameSpo1, YearSpo1, TotExpSpo, NetGrtySpo, AssGrtySpo, OvrGrtySpo from employer"))

        ' Form 91: 800,000 of salary less 200,000 expense, taxed 42,500 less 30,000 withheld = 12,500, + 12,000 − 4,800
        Assert.True(ToStep(5), String.Join(" | ", Messages))
        Dim f = Pages.FrmCalTax91
        ' 42,500 on 600,000 is the same figure the progressive-rate row for 600,000 expects in
        ' CalTaxTests.
        Assert.Equal({"600,000.00", "42,500.00", "30,000.00", "12,000.00", "4,800.00", "19,700.00"},
                     {f.ITextTotalNo11.Text, f.ITextTotalNo12.Text, f.ITextWth.Text, f.ITextKo6.Text, f.ITextKo7.Text, f.ITextTax20.Text})
        ' The 19,700 balance is owed, so the pay box is ticked.
        Assert.True(f.IChkBoxPay20.Checked)
    End Sub
End Class
