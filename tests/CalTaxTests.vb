Imports Fenvevo.Net

''' <summary>Step 5: the tax of form 91 (FrmCalTax91) and of form 90 (FrmCalTax90) from what steps 1-4 saved; step 6 saves and prints it.</summary>
Public Class CalTaxTests
    ''' <summary>
    ''' Steps 1-4 for the salary earner of ExtenTests: allowance 60,000, spouse allowance 60,000,
    ''' life insurance 30,000 and social security 9,000 (159,000 in all) on FrmExten. Step 5 is shown.
    ''' </summary>
    Private Shared Sub ToTax(ByVal sel As Action(Of FrmSelect_Income), Optional ByVal withheld As String = "30000", Optional ByVal incomes As Action = Nothing)
        ' ExtenTests.ToDeductions runs steps 1-3. E5, E6 and E6s add the rows filled below, and
        ' sel makes any further ticks inside the same step 2 block.
        Dim frm = ExtenTests.ToDeductions(Sub(p)
                                              Click(p.ChkE5)
                                              Click(p.ChkE6)
                                              Click(p.ChkE6s)
                                              sel(p)
                                          End Sub, withheld, incomes)
        Answering(DialogResult.OK, Sub()
                                       Fill(ExtenTests.Row(frm, "PriVate").txtExpInc, "60000")
                                       Fill(ExtenTests.Row(frm, "Insurance").txtExpInc, "30000")
                                       ' Bamnan adds nothing, so 159,000 = 60,000 here + 30,000 +
                                       ' 9,000 + the 60,000 spouse allowance.
                                       Fill(ExtenTests.Row(frm, "Bamnan").txtExpInc, "0")
                                       Fill(ExtenTests.Row(frm, "SocialInsurance").txtExpInc, "9000")
                                   End Sub)
        Assert.True(ToStep(5), String.Join(" | ", Messages))
        ' Emptied so that each test sees only the messages raised after step 5 is shown.
        Messages.Clear()
    End Sub

    ''' <summary>
    ''' With a tax of 11,600, 30,000 withheld leaves 18,400 overpaid with indicator "1", and 5,000
    ''' withheld leaves 6,600 to pay with indicator "0".
    ''' </summary>
    <Theory>
    <InlineData("30000", "1", 18400.0)>
    <InlineData("5000", "0", 6600.0)>
    Public Sub Form91TaxesTheNetIncomeAndSavesTaxCal91(ByVal withheld As String, ByVal indicator As String, ByVal balance As Double)
        ' Sub(p) Exit Sub ticks nothing beyond ToTax's own deductions.
        ToTax(Sub(p) Exit Sub, withheld)
        Dim frm = Pages.FrmCalTax91
        ' The 600,000 salary less its 100,000 expense.
        Assert.Equal(500000.0, frm.ITextTotal2.ValueDbl)
        Assert.Equal(159000.0, frm.ITextDecAmt.ValueDbl)
        ' 500,000 − 159,000 = 341,000. Its tax is 7,500 on the first 300,000 plus 10 % of the
        ' 41,000 above, 11,600.
        Assert.Equal(341000.0, frm.ITextTotalNo11.ValueDbl)
        Assert.Equal(11600.0, frm.ITextTotalNo12.ValueDbl)
        Assert.Equal(balance, frm.ITextTax20.ValueDbl)
        Assert.Equal(indicator = "1", frm.IChkBoxOver20.Checked)
        ' Step 6 saves TaxCal91 as one row, whose figures must repeat what the page showed.
        Assert.True(ToStep(6), String.Join(" | ", Messages))
        Dim saved = Rows("select * from TaxCal91")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(341000.0, CDbl(saved.Rows(0)("TaxC_NetInc")))
        Assert.Equal(11600.0, CDbl(saved.Rows(0)("TaxC_NetIncTax")))
        Assert.Equal(CDbl(withheld), CDbl(saved.Rows(0)("TaxC_WthTax")))
        Assert.Equal(indicator, CStr(saved.Rows(0)("TaxC_IndcSubTax")))
        Assert.Equal(balance, CDbl(saved.Rows(0)("TaxC_SubTax")))
    End Sub

    <Fact>
    Public Sub Form91FollowsADeductionChangedAfterStep5()
        ToTax(Sub(p) Exit Sub)
        Assert.Equal(341000.0, Pages.FrmCalTax91.ITextTotalNo11.ValueDbl)
        ' Step 4 still holds the FrmExten page built earlier, so its rows can be found again.
        Assert.True(ToStep(4))
        Dim insurance = ExtenTests.Row(Pages.FrmExten, "Insurance").txtExpInc
        ' The box still holds 30,000 from ToTax, so it is emptied before 20,000 goes in.
        insurance.Clear()
        Answering(DialogResult.OK, Sub() Fill(insurance, "20000"))
        Assert.True(ToStep(5), String.Join(" | ", Messages))
        Dim frm = Pages.FrmCalTax91
        ' 159,000 − 10,000 = 149,000, and 500,000 − 149,000 = 351,000. The tax is 7,500 + 10 % of
        ' 51,000 = 12,600, so step 5 works from the changed deduction rather than what it showed
        ' before.
        Assert.Equal(149000.0, frm.ITextDecAmt.ValueDbl)
        Assert.Equal(351000.0, frm.ITextTotalNo11.ValueDbl)
        Assert.Equal(12600.0, frm.ITextTotalNo12.ValueDbl)
        Assert.True(ToStep(6), String.Join(" | ", Messages))
        Dim saved = Rows("select TaxC_TotPrnAllw, TaxC_NetInc, TaxC_NetIncTax from TaxCal91")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal({149000.0, 351000.0, 12600.0}, saved.Rows(0).ItemArray.Select(Function(v) CDbl(v)))
    End Sub

    <Fact>
    Public Sub Form91CountsTheDonationsAsTypedAndItsClearEmptiesThem()
        ToTax(Sub(p)
                  Click(p.ChkE10)
                  Click(p.ChkE11)
              End Sub)
        Dim frm = Pages.FrmCalTax91
        ' Item 8, the education/sport donation, counts twice.
        Answering(DialogResult.OK, Sub() Fill(frm.ITextCurrency8, "10000"))
        Assert.Equal(20000.0, frm.ITextEdu.ValueDbl)
        ' Item 9 is 341,000 less the doubled 20,000, which gives 321,000.
        Assert.Equal(321000.0, frm.ITextTotalNo9.ValueDbl)
        ' Other donations: at most 10 % of item 9.
        Answering(DialogResult.OK, Sub() Fill(frm.ITextDonate, "32101"))
        ' 10 % of 321,000 is 32,100, so 32,101 is one over. It is refused with E0126 and the box
        ' is left empty.
        Assert.Contains(Messages, Function(m) m.StartsWith("E0126"))
        Assert.Equal("", frm.ITextDonate.Text)
        Messages.Clear()
        Answering(DialogResult.OK, Sub() Fill(frm.ITextDonate, "32100"))
        Assert.Empty(Messages)
        ' 321,000 − 32,100 = 288,900, and 5 % of the 138,900 above 150,000 is 6,945.
        Assert.Equal(288900.0, frm.ITextTotalNo11.ValueDbl)
        Assert.Equal(6945.0, frm.ITextTotalNo12.ValueDbl)
        ' "ล้างข้อความ", answered OK: the entries are emptied and the tax worked out again.
        Answering(DialogResult.OK, Sub() frm.MainLayoutPanel.Controls.OfType(Of iControlNaviUnder)().Single().btnClear.PerformClick())
        Assert.Contains(Messages, Function(m) m.StartsWith("W0034"))
        Assert.Equal({"", "", ""}, {frm.ITextCurrency8.Text, frm.ITextEdu.Text, frm.ITextDonate.Text})
        Assert.Equal(341000.0, frm.ITextTotalNo11.ValueDbl)
        Assert.Equal(11600.0, frm.ITextTotalNo12.ValueDbl)
        ' Back to ToTax's figures: 30,000 withheld − 11,600 = 18,400.
        Assert.Equal(18400.0, frm.ITextTax20.ValueDbl)
    End Sub

    <Fact>
    Public Sub Form90TaxesSalaryAndBusinessIncomeAndPrintsIt()
        ' ChkF8A ticks the business income, and the incomes action fills its page on step 3 so the
        ' move to step 4 takes it along.
        ToTax(Sub(p) Click(p.ChkF8A), incomes:=Sub()
                                                   ToIncome(SubMenu()(1))
                                                   ' The first income line on the business page.
                                                   Dim line = Pages.FrmC8.MainLayoutPanel.Controls.OfType(Of iControl1)().First()
                                                   Answering(DialogResult.OK, Sub()
                                                                                  ' The combo is given the display text of the 801
                                                                                  ' entry found in IncomeInfo, not the code itself.
                                                                                  line.ComboIncom.SelectedItem = IncomeInfo.GetIncomeDate("801").First(Function(i) i.incCode = "801").incText
                                                                                  Fill(line.txtIncome, "200000")
                                                                                  Fill(line.txtWth, "2000")
                                                                                  Fill(line.txtNidInc, "0105550000015")
                                                                              End Sub)
                                               End Sub)
        Dim frm = Pages.FrmCalTax90
        ' 500,000 salary after expenses and 30,000 of the 200,000 business income (85 % expense).
        Assert.Equal(530000.0, frm.ITextSalary.ValueDbl)
        Assert.Equal(159000.0, frm.ITextExcept.ValueDbl)
        ' 530,000 − 159,000 = 371,000, taxed 7,500 + 10 % of 71,000 = 14,600.
        Assert.Equal(371000.0, frm.ITextTotalNo7.ValueDbl)
        Assert.Equal(14600.0, frm.ITextTotalNo8.ValueDbl)
        ' A donation, then "ล้างข้อความ" answered OK: the figures without it come back.
        Answering(DialogResult.OK, Sub() Fill(frm.ITextDonate, "1000"))
        ' The 1,000 donation comes straight off item 7: 370,000, with 100 less tax.
        Assert.Equal({370000.0, 14500.0}, {frm.ITextTotalNo7.ValueDbl, frm.ITextTotalNo8.ValueDbl})
        Answering(DialogResult.OK, Sub() frm.MainLayoutPanel.Controls.OfType(Of iControlNaviUnder)().Single().btnClear.PerformClick())
        Assert.Equal("", frm.ITextDonate.Text)
        Assert.Equal({371000.0, 14600.0}, {frm.ITextTotalNo7.ValueDbl, frm.ITextTotalNo8.ValueDbl})
        Assert.True(ToStep(6), String.Join(" | ", Messages))
        Dim saved = Rows("select * from TaxCal90")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(371000.0, CDbl(saved.Rows(0)("TaxC_NetInc")))
        Assert.Equal(14600.0, CDbl(saved.Rows(0)("TaxC_TaxAmt")))
        ' 30,000 withheld on the salary plus 2,000 on the business income.
        Assert.Equal(32000.0, CDbl(saved.Rows(0)("TaxC_WthTax")))
        Assert.Equal("1", CStr(saved.Rows(0)("TaxC_IndcAssTax")))
        ' 32,000 − 14,600 = 17,400 overpaid, so the indicator is "1".
        Assert.Equal(17400.0, CDbl(saved.Rows(0)("TaxC_IndcAssAmt")))

        Dim output = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PND90_61.txt")
        ' Removing any earlier output means the read below can only see this print.
        If IO.File.Exists(output) Then IO.File.Delete(output)
        ' The forms open before printing are recorded, so only those the print opens are closed
        ' afterwards.
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Answering(DialogResult.OK, Sub() Pages.FrmSave.btPrint.PerformClick())
        Application.OpenForms.Cast(Of Form)().Except(before).ToList().ForEach(Sub(f) f.Close())
        ' ReadAllText throws if the print wrote no file.
        Dim text = IO.File.ReadAllText(output)
        ' The share of the business income is a number on the form, as every other figure.
        Assert.Contains("fR408_101 = '100.00'", text)
        Assert.Contains("fNo10_107 = '371,000.00'", text)
        Assert.DoesNotContain("#", text)
    End Sub

    ''' <summary>
    ''' Each row sits on a bracket edge. 150,000 pays nothing, 300,000 adds 5 % of 150,000 for
    ''' 7,500, and 500,000 adds 10 % of 200,000 for 27,500. 600,000 adds 15 % of 100,000 for 42,500,
    ''' and the higher rows give 115,000, 365,000 and 1,615,000.
    ''' </summary>
    <Theory>
    <InlineData(150000, 0)>
    <InlineData(300000, 7500)>
    <InlineData(500000, 27500)>
    <InlineData(600000, 42500)>
    <InlineData(1000000, 115000)>
    <InlineData(2000000, 365000)>
    <InlineData(6000000, 1615000)>
    Public Sub BothFormsUseTheProgressiveRates(ByVal net As Integer, ByVal tax As Integer)
        ' Both private rate methods are called through CallPrivate with a Decimal net, and the two
        ' forms must give the same tax for every row.
        Assert.Equal(CDec(tax), CDec(CallPrivate(Pages.FrmCalTax91, "CalNetNo13", CDec(net))))
        Assert.Equal(CDec(tax), CDec(CallPrivate(Pages.FrmCalTax90, "CalNetNo8", CDec(net))))
    End Sub
End Class
