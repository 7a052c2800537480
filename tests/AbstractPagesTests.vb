Imports Fenvevo.Net

''' <summary>Step 3, 40(3)-40(8): the income pages of FrmAbstract (FrmC3, FrmC4A, FrmC5, FrmC6, FrmC7, FrmC8) and their rows (iControl1).</summary>
Public Class AbstractPagesTests
    ''' <summary>
    ''' This ID is typed into txtNidInc, and the tests read it back as f405_Nid and, on the shared
    ''' 40(7) row, as f407_NidSpo.
    ''' </summary>
    Private Const Payer As String = "0105550000015"

    ''' <summary>Lets the page's timers run, as they do while the user looks at the page.</summary>
    Private Shared Sub Wait(ByVal ms As Integer)
        ' The loop polls until the deadline, pumping messages every 10 ms so timer ticks on the UI
        ' thread get handled; a single blocking Sleep would hold them back.
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Shared Function Lines(ByVal page As FrmAbstract) As List(Of iControl1)
        ' Rows come in the panel's control order, so index 0 is the first income row and a row
        ' added by btnAdd comes after it.
        Return page.MainLayoutPanel.Controls.OfType(Of iControl1)().ToList()
    End Function

    Private Shared Function Total(ByVal page As FrmAbstract) As iControlSum
        ' First throws when the page has no iControlSum.
        Return page.MainLayoutPanel.Controls.OfType(Of iControlSum)().First()
    End Function

    ''' <summary>Chooses the income type by its exprate code, as the user picks its text in the list.</summary>
    Private Shared Sub Pick(ByVal row As iControl1, ByVal code As String)
        ' The item is matched by the income's text, so the code must appear in the list IncomeInfo
        ' returns for it, or First throws.
        row.ComboIncom.SelectedItem = IncomeInfo.GetIncomeDate(code).First(Function(i) i.incCode = code).incText
    End Sub

    Private Shared Function Complete(ByVal page As String) As Boolean
        ' First throws when no NaviMenu entry has that FormName.
        Return Flag.NaviMenu.First(Function(n) n.FormName = page).Complete
    End Function

    <Fact>
    Public Sub Rent40_5_TwoRowsSavedAndReadBackThroughTheViews()
        NewReturnWithIncomes("", "01012490", "ChkF5")
        Using page = OpenIncome(Of FrmC5)()
            ' Dialogs raised by these steps are answered with OK, and shown messages collect in
            ' Messages, which is checked after the block.
            Answering(DialogResult.OK, Sub()
                                           Dim house = Lines(page)(0)
                                           Pick(house, "511")
                                           Fill(house.txtIncome, "120000")
                                           Fill(house.txtWth, "6000")
                                           Fill(house.txtNidInc, Payer)
                                           ' btnAdd on the total row adds the second income row,
                                           ' reached below as Lines(page)(1).
                                           Click(Total(page).btnAdd)
                                           Dim car = Lines(page)(1)
                                           Pick(car, "512")
                                           Fill(car.txtIncome, "60000")
                                           Fill(car.txtWth, "0")
                                           ' Each row's expense is 30 %: 120,000 gives 36,000 and
                                           ' a net of 84,000, while 60,000 gives 18,000 and a net
                                           ' of 42,000. The page total adds the nets, 84,000 +
                                           ' 42,000 = 126,000, with 6,000 withheld.
                                           Assert.Equal({"36,000.00", "84,000.00"}, {house.txtExpInc.Text, house.txtNetInc.Text})
                                           Assert.Equal({"18,000.00", "42,000.00"}, {car.txtExpInc.Text, car.txtNetInc.Text})
                                           Assert.Equal({"126,000.00", "6,000.00"}, {Total(page).txtTotalInc.Text, Total(page).txtTotalIncWth.Text})
                                           Assert.True(page.ValueValidating())
                                       End Sub)
        End Using
        ' Once the page is disposed, the test checks the navigation menu and the saved tables
        ' instead of the controls.
        Assert.Empty(Messages)
        Assert.True(Complete("FrmC5"))
        ' Ordering by code makes row 0 the 511 house and row 1 the 512 car, whatever order they
        ' were inserted in.
        Dim det = Rows("select * from PND405_DET order by f405_IncCode").Rows
        Assert.Equal({"511", "512"}, det.Cast(Of DataRow)().Select(Function(r) CStr(r("f405_IncCode"))))
        ' f405_ExpRate stores the rate as 30, and f405_Exp stores the amount that rate gives.
        Assert.Equal({120000.0, 30, 36000, 84000}, {det(0)("f405_BfInc"), det(0)("f405_ExpRate"), det(0)("f405_Exp"), det(0)("f405_Net")}.Select(Function(x) CDbl(x)))
        Assert.Equal({60000.0, 30, 18000, 42000}, {det(1)("f405_BfInc"), det(1)("f405_ExpRate"), det(1)("f405_Exp"), det(1)("f405_Net")}.Select(Function(x) CDbl(x)))
        Assert.Equal(Payer, det(0)("f405_Nid"))
        Dim mas = Rows("select * from PND405_MAS").Rows
        Assert.Equal({126000.0, 6000}, {CDbl(mas(0)("f405_TotNet")), CDbl(mas(0)("f405_TotWth"))})
    End Sub

    <Fact>
    Public Sub Business40_8_ActualExpenseSavedAndReadBackThroughTheViews()
        NewReturnWithIncomes("", "01012490", "ChkF8A")
        Using page = OpenIncome(Of FrmC8)()
            Answering(DialogResult.OK, Sub()
                                           Dim shop = Lines(page)(0)
                                           Pick(shop, "816")
                                           Fill(shop.txtIncome, "500000")
                                           Fill(shop.txtWth, "5000")
                                           Fill(shop.txtNidInc, Payer)
                                           Fill(shop.txtExp, "300000")
                                           ' Typing an actual expense in txtExp checks the second
                                           ' indicator box, so the 300,000 is the expense and the
                                           ' net is 500,000 - 300,000 = 200,000.
                                           Assert.True(shop.ChkBoxIndc2.Checked)
                                           Assert.Equal({"300,000.00", "200,000.00"}, {shop.txtExpInc.Text, shop.txtNetInc.Text})
                                           Dim costs = page.MainLayoutPanel.Controls.OfType(Of iControlChargesEX8)().Single()
                                           ' The breakdown on iControlChargesEX8 adds 200,000 +
                                           ' 100,000 to the 300,000 expense. Its two parts are
                                           ' saved as f408_FstYrProd and f408_SalaryExp, and their
                                           ' sum as f408_NetSum.
                                           Fill(costs.txtExpA1Inc, "200000")
                                           Fill(costs.txtExpB1Inc, "100000")
                                           Assert.Equal("300,000.00", costs.txtTotInc.Text)
                                           Assert.Equal("200,000.00", Total(page).txtTotalInc.Text)
                                           Assert.True(page.ValueValidating())
                                       End Sub)
        End Using
        Assert.True(Complete("FrmC8"))
        Dim det = Rows("select * from PND408_DET").Rows
        Assert.Equal("816", det(0)("f408_IncCode"))
        ' f408_BfExp and f408_Exp both hold the typed 300,000, and this actual-expense row is
        ' stored with PayFlag 0 and PayRate 1.
        Assert.Equal({500000.0, 300000, 300000, 200000, 0, 1}, {det(0)("f408_BfInc"), det(0)("f408_BfExp"), det(0)("f408_Exp"), det(0)("f408_Net"), det(0)("f408_PayFlag"), det(0)("f408_PayRate")}.Select(Function(x) CDbl(x)))
        Dim mas = Rows("select * from PND408_MAS").Rows
        Assert.Equal({200000.0, 5000, 200000, 100000, 300000}, {mas(0)("f408_TotNet"), mas(0)("f408_TotWth"), mas(0)("f408_FstYrProd"), mas(0)("f408_SalaryExp"), mas(0)("f408_NetSum")}.Select(Function(x) CDbl(x)))
    End Sub

    <Fact>
    Public Sub Royalties40_3_SumRowTakesHalfUpToItsMaximum()
        NewReturnWithIncomes("", "01012490", "ChkF3")
        Using page = OpenIncome(Of FrmC3)()
            Answering(DialogResult.OK, Sub()
                                           Dim copyright = Lines(page)(0)
                                           Pick(copyright, "3001")
                                           Fill(copyright.txtIncome, "300000")
                                           Fill(copyright.txtWth, "9000")
                                           Fill(copyright.txtNidInc, Payer)
                                           ' The sum row with code 300 is looked up only after
                                           ' Wait, once the page's timers have had time to run.
                                           Wait(1000)
                                           Dim sum = Lines(page).Single(Function(r) r.Data._code = "300")
                                           ' Half of 300,000 is 150,000, which is above the
                                           ' maximum, so the expense stops at 100,000 and the net
                                           ' is 300,000 - 100,000 = 200,000.
                                           Assert.Equal({"100,000.00", "200,000.00"}, {sum.txtExpInc.Text, sum.txtNetInc.Text})
                                           Assert.Equal("200,000.00", Total(page).txtTotalInc.Text)
                                           Assert.True(page.ValueValidating())
                                       End Sub)
        End Using
        Dim det = Rows("select * from PND403_DET where f403_IncCode = '300'").Rows
        Assert.Equal({300000.0, 50, 100000, 200000}, {det(0)("f403_Tot"), det(0)("f403_ExpRate"), det(0)("f403_Exp"), det(0)("f403_Net")}.Select(Function(x) CDbl(x)))
        ' The typed 3001 row is saved alongside its 300 sum row, and the MAS totals follow the sum
        ' row: a net of 200,000 and withholding of 9,000.
        Assert.Equal(1, Rows("select * from PND403_DET where f403_IncCode = '3001'").Rows.Count)
        Dim mas = Rows("select * from PND403_MAS").Rows
        Assert.Equal({200000.0, 9000}, {CDbl(mas(0)("f403_TotNet")), CDbl(mas(0)("f403_TotWth"))})
    End Sub

    <Fact>
    Public Sub Interest40_4_SavedAndReadBackThroughTheViews()
        NewReturnWithIncomes("", "01012490", "ChkF4A")
        Using page = OpenIncome(Of FrmC4A)()
            Answering(DialogResult.OK, Sub()
                                           Dim deposit = Lines(page)(0)
                                           Pick(deposit, "401")
                                           Fill(deposit.txtIncome, "10000")
                                           Fill(deposit.txtWth, "1500")
                                           Fill(deposit.txtNidInc, Payer)
                                           ' Interest rows show no rate panel, and the total
                                           ' equals the 10,000 income, which is also saved as
                                           ' f404_Tot.
                                           Assert.False(deposit.Panel_Exprate.Visible)
                                           Assert.Equal({"10,000.00", "1,500.00"}, {Total(page).txtTotalInc.Text, Total(page).txtTotalIncWth.Text})
                                           Assert.True(page.ValueValidating())
                                       End Sub)
        End Using
        Dim det = Rows("select * from PND404_DET").Rows
        Assert.Equal({10000.0, 1500, 10000}, {det(0)("f404_Inc"), det(0)("f404_Wth"), det(0)("f404_Tot")}.Select(Function(x) CDbl(x)))
        Dim mas = Rows("select * from PND404_MAS").Rows
        Assert.Equal({10000.0, 1500}, {CDbl(mas(0)("f404_TotNet")), CDbl(mas(0)("f404_TotWth"))})
    End Sub

    <Fact>
    Public Sub Contracting40_7_SharedWithTheSpouseWithActualExpenses()
        NewReturnWithIncomes("ChkBoxInSubSpo3", "01012490", "ChkF7")
        Using page = OpenIncome(Of FrmC7)()
            Answering(DialogResult.OK, Sub()
                                           Dim job = Lines(page)(0)
                                           Pick(job, "700")
                                           Fill(job.txtIncome, "200000")
                                           Fill(job.txtWth, "2000")
                                           ' Index 1 of ComboRateInc gives the taxpayer 50, and
                                           ' ComboRateSpo then shows the other 50, padded to four
                                           ' characters as "  50".
                                           job.ComboRateInc.SelectedIndex = 1
                                           Fill(job.txtNidInc, Payer)
                                           Fill(job.txtExp, "80000")
                                           ' Each side gets half: 100,000 of income, 40,000 of
                                           ' actual expense and a net of 60,000. The 2,000
                                           ' withheld is saved as 1,000 per side in PND407_MAS.
                                           Assert.Equal({"  50", "60,000.00", "60,000.00"}, {CStr(job.ComboRateSpo.SelectedItem), job.txtNetInc.Text, job.txtNetSpo.Text})
                                           Dim costs = page.MainLayoutPanel.Controls.OfType(Of iControlCharges)().Single()
                                           ' Each side's breakdown equals its own 40,000 expense;
                                           ' f407_TotExp and f407_TotExpSpo store 40,000 each.
                                           Fill(costs.txtExp1Inc, "40000")
                                           Fill(costs.txtExp1Spo, "40000")
                                           Assert.Equal({"60,000.00", "60,000.00"}, {Total(page).txtTotalInc.Text, Total(page).txtTotalSpo.Text})
                                           Assert.True(page.ValueValidating())
                                       End Sub)
        End Using
        Dim det = Rows("select * from PND407_DET").Rows
        Assert.Equal({100000.0, 40000, 60000, 100000, 40000, 60000}, {det(0)("f407_Inc"), det(0)("f407_Exp"), det(0)("f407_Net"), det(0)("f407_IncSpo"), det(0)("f407_ExpSpo"), det(0)("f407_NetSpo")}.Select(Function(x) CDbl(x)))
        Assert.Equal(Payer, det(0)("f407_NidSpo"))
        Dim mas = Rows("select * from PND407_MAS").Rows
        Assert.Equal({60000.0, 1000, 60000, 1000, 40000, 40000}, {mas(0)("f407_TotNet"), mas(0)("f407_TotWth"), mas(0)("f407_TotNetSpo"), mas(0)("f407_TotWthSpo"), mas(0)("f407_TotExp"), mas(0)("f407_TotExpSpo")}.Select(Function(x) CDbl(x)))
    End Sub

    ''' <summary>Enter stops the box's timer (on key down or key press) and moves on: the row follows the box as it is left.</summary>
    <Fact>
    Public Sub TypedShareAndChangedIncomeApplyWhenLeftWithEnter()
        NewReturnWithIncomes("ChkBoxInSubSpo3", "01012490", "ChkF8A")
        Using page = OpenIncome(Of FrmC8)()
            Answering(DialogResult.OK, Sub()
                                           Dim shop = Lines(page)(0)
                                           Pick(shop, "816")
                                           Fill(shop.txtIncome, "50000")
                                           Fill(shop.txtWth, "0")
                                           Enter(shop.ComboRateInc)
                                           TypeText(shop.ComboRateInc, "60")
                                           ' The combo gets Enter as both key down and key press,
                                           ' while the income box below gets only key down, so
                                           ' both ways of stopping the timer are exercised.
                                           CallPrivate(shop.ComboRateInc, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                           CallPrivate(shop.ComboRateInc, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                                           Leave(shop.ComboRateInc)
                                           ' A typed share of 60 leaves 40 for the spouse,
                                           ' splitting 50,000 into 30,000 and 20,000.
                                           Assert.Equal({"40", "30,000.00", "20,000.00"}, {shop.ComboRateSpo.Text, shop.txtIncomeInc.Text, shop.txtIncomeSpo.Text})
                                           Enter(shop.txtIncome)
                                           ' Selecting the first character and typing 9 replaces
                                           ' the 5, turning 50,000 into 90,000. The 60/40 split
                                           ' then gives 54,000 and 36,000.
                                           shop.txtIncome.Select(0, 1)
                                           TypeText(shop.txtIncome, "9")
                                           CallPrivate(shop.txtIncome, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                           Leave(shop.txtIncome)
                                           Assert.Equal({"90,000.00", "54,000.00", "36,000.00"}, {shop.txtIncome.Text, shop.txtIncomeInc.Text, shop.txtIncomeSpo.Text})
                                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ExpenseAtARateStopsAtTheMaximumOfTheIncomeType()
        NewReturnWithIncomes("", "01012490", "ChkF8A")
        Using page = OpenIncome(Of FrmC8)()
            Answering(DialogResult.OK, Sub()
                                           Dim show = Lines(page)(0)
                                           Pick(show, "843")
                                           Fill(show.txtIncome, "2000000")
                                           Fill(show.txtWth, "0")
                                           ' With no expense typed, the first indicator box is the
                                           ' checked one, unlike the 816 row, where typing an
                                           ' expense checks the second.
                                           Assert.True(show.ChkBoxIndc1.Checked)
                                           ' 60 % up to 300,000 and 40 % above gives 860,000, more than the 600,000 allowed.
                                           Assert.Equal({"600,000.00", "1,400,000.00"}, {show.txtExpInc.Text, show.txtNetInc.Text})
                                       End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ActualExpensesNeedAnAmountThatMatchesTheirBreakdown()
        NewReturnWithIncomes("", "01012490", "ChkF6")
        Using page = OpenIncome(Of FrmC6)()
            Answering(DialogResult.OK, Sub()
                                           Dim lawyer = Lines(page)(0)
                                           Pick(lawyer, "611")
                                           Fill(lawyer.txtIncome, "100000")
                                           Fill(lawyer.txtWth, "3000")
                                           Fill(lawyer.txtNidInc, Payer)
                                           ' Until actual expenses are chosen, the 611 row takes
                                           ' 30 % of 100,000, which is 30,000.
                                           Assert.Equal("30,000.00", lawyer.txtExpInc.Text)
                                           Click(lawyer.ChkBoxIndc2)
                                           ' Click is sent, and OnMouseClick is then raised by
                                           ' hand, because a user's click raises both events.
                                           CallPrivate(lawyer.ChkBoxIndc2, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                           ' Actual expenses with no amount fail with E0065. A
                                           ' 50,000 expense broken down as only 40,000 fails with
                                           ' E0066, and adding 10,000 makes the parts equal so
                                           ' validation passes.
                                           Assert.False(page.ValueValidating())
                                           Assert.StartsWith("E0065", Messages.Last())
                                           Fill(lawyer.txtExp, "50000")
                                           Dim costs = page.MainLayoutPanel.Controls.OfType(Of iControlCharges)().Single()
                                           Fill(costs.txtExp2Inc, "40000")
                                           Assert.False(page.ValueValidating())
                                           Assert.StartsWith("E0066", Messages.Last())
                                           Fill(costs.txtExp3Inc, "10000")
                                           Assert.True(page.ValueValidating())
                                       End Sub)
        End Using
        Dim det = Rows("select * from PND406_DET").Rows
        ' The row keeps 50,000 as both BfExp and Exp with PayRate 1. PND406_MAS keeps the parts as
        ' f406_SalaryExp and f406_ExpOther, and their sum as f406_TotExp.
        Assert.Equal({50000.0, 50000, 1}, {det(0)("f406_BfExp"), det(0)("f406_Exp"), det(0)("f406_PayRate")}.Select(Function(x) CDbl(x)))
        Assert.Equal({40000.0, 10000, 50000}, {Rows("select * from PND406_MAS").Rows(0)("f406_SalaryExp"), Rows("select * from PND406_MAS").Rows(0)("f406_ExpOther"), Rows("select * from PND406_MAS").Rows(0)("f406_TotExp")}.Select(Function(x) CDbl(x)))
    End Sub

    <Fact>
    Public Sub WithholdingAboveTheIncomeIsRefused()
        NewReturnWithIncomes("", "01012490", "ChkF5")
        Using page = OpenIncome(Of FrmC5)()
            Answering(DialogResult.OK, Sub()
                                           Dim house = Lines(page)(0)
                                           Pick(house, "511")
                                           Fill(house.txtIncome, "10000")
                                           Fill(house.txtWth, "20000")
                                           ' Withholding 20,000 from a 10,000 income raises E0055
                                           ' as the only message and empties txtWth, leaving the
                                           ' page invalid.
                                           Assert.StartsWith("E0055", Messages.Single())
                                           Assert.Equal("", house.txtWth.Text)
                                           Assert.False(page.ValueValidating())
                                       End Sub)
        End Using
        ' Nothing reaches IncomeObj, and FrmC5 stays incomplete.
        Assert.Equal(0, Rows("select * from IncomeObj").Rows.Count)
        Assert.False(Complete("FrmC5"))
    End Sub

    <Fact>
    Public Sub Over65ExemptionAbove190000OverAllPagesIsRefused()
        NewReturnWithIncomes("", "01012490", "ChkF5", "ChkF8A")
        Using rent = OpenIncome(Of FrmC5)()
            Answering(DialogResult.OK, Sub()
                                           Dim house = Lines(rent)(0)
                                           Pick(house, "511")
                                           Fill(house.txtIncome, "200000")
                                           Fill(house.txtWth, "0")
                                           ' 150,000 is claimed on the 40(5) page, which leaves
                                           ' 40,000 under the 190,000 limit for the 40(8) row
                                           ' below.
                                           Fill(house.txt65Inc, "150000")
                                       End Sub)
            ' The business page opens while the rent page is still open, and it is the instance
            ' held in Pages.FrmC8; switching pages raises no message.
            Dim business = OpenIncome(Of FrmC8)()
            Assert.Same(business, Pages.FrmC8)
            Assert.Empty(Messages)
            Answering(DialogResult.OK, Sub()
                                           Dim shop = Lines(business)(0)
                                           Pick(shop, "816")
                                           Fill(shop.txtIncome, "100000")
                                           Fill(shop.txtWth, "0")
                                           Fill(shop.txt65Inc, "50000")
                                           ' 50,000 would bring the total across pages to 200,000,
                                           ' above 190,000, so E0052 appears and the box is
                                           ' emptied. 30,000 brings it to 180,000 and adds no
                                           ' message.
                                           Assert.StartsWith("E0052", Messages.Single())
                                           Assert.Equal("", shop.txt65Inc.Text)
                                           Fill(shop.txt65Inc, "30000")
                                           Assert.Single(Messages)
                                           ' txtTotalInc shows the income less the exemption:
                                           ' 100,000 - 30,000 = 70,000.
                                           Assert.Equal({"30,000.00", "70,000.00"}, {shop.txt65Inc.Text, shop.txtTotalInc.Text})
                                           Assert.True(business.ValueValidating())
                                       End Sub)
        End Using
        ' sum_Person65 adds the exemptions over all pages: 150,000 + 30,000 = 180,000.
        Assert.Equal(180000.0, CDbl(Rows("select total from sum_Person65").Rows(0)("total")))
    End Sub
End Class
