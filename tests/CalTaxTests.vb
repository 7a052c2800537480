Imports Fenvevo.Net
Imports Material.DB

''' <summary>Step 5: the tax of form 91 (FrmCalTax91) and of form 90 (FrmCalTax90) from what steps 1-4 saved.</summary>
Public Class CalTaxTests
    ''' <summary>
    ''' Steps 1-4 for the married salary earner of ExtenTests: allowance 60,000, spouse allowance
    ''' 60,000, life insurance 30,000 and social security 9,000 (159,000 in all) saved by FrmExten.
    ''' </summary>
    Private Shared Sub DeductionsSaved(ByVal sel As Action(Of FrmSelect_Income), Optional ByVal withheld As String = "30000")
        ExtenTests.MarriedSalaryFiler(Sub(p)
                                          p.ChkE15.Checked = True
                                          p.ChkE5.Checked = True
                                          p.ChkE6.Checked = True
                                          p.ChkE6s.Checked = False
                                          sel(p)
                                      End Sub, withheld)
        Using frm = ExtenTests.OpenExten()
            Dim passed As Boolean
            Answering(DialogResult.OK, Sub()
                                           Fill(ExtenTests.Row(frm, "PriVate").txtExpInc, "60000")
                                           Fill(ExtenTests.Row(frm, "Insurance").txtExpInc, "30000")
                                           Fill(ExtenTests.Row(frm, "Bamnan").txtExpInc, "0")
                                           Fill(ExtenTests.Row(frm, "SocialInsurance").txtExpInc, "9000")
                                           Flag.InCal = 0 : Flag.InSave = 1
                                           passed = frm.ValueValidating()
                                       End Sub)
            Assert.True(passed, String.Join(" | ", Messages))
        End Using
        Flag.InCal = 1 : Flag.InSave = 1
        Messages.Clear()
    End Sub

    Private Shared Function Open(Of T As {Form, New})(ByVal activated As String) As T
        Dim frm As New T()
        frm.Show()
        CallPrivate(frm, activated, frm, EventArgs.Empty)
        Return frm
    End Function

    <Theory>
    <InlineData("30000", "1", 18400.0)>
    <InlineData("5000", "0", 6600.0)>
    Public Sub Form91TaxesTheNetIncomeAndSavesTaxCal91(ByVal withheld As String, ByVal indicator As String, ByVal balance As Double)
        DeductionsSaved(Sub(p) Exit Sub, withheld)
        Using frm = Open(Of FrmCalTax91)("FrmCalTax91_Activated")
            Assert.Equal(500000.0, frm.ITextTotal2.ValueDbl)
            Assert.Equal(159000.0, frm.ITextDecAmt.ValueDbl)
            Assert.Equal(341000.0, frm.ITextTotalNo11.ValueDbl)
            Assert.Equal(11600.0, frm.ITextTotalNo12.ValueDbl)
            Assert.Equal(balance, frm.ITextTax20.ValueDbl)
            Assert.Equal(indicator = "1", frm.IChkBoxOver20.Checked)
            Dim passed As Boolean
            Answering(DialogResult.OK, Sub() passed = frm.ValueValidating())
            Assert.True(passed, String.Join(" | ", Messages))
        End Using
        Dim saved = Rows("select * from TaxCal91")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(341000.0, CDbl(saved.Rows(0)("TaxC_NetInc")))
        Assert.Equal(11600.0, CDbl(saved.Rows(0)("TaxC_NetIncTax")))
        Assert.Equal(CDbl(withheld), CDbl(saved.Rows(0)("TaxC_WthTax")))
        Assert.Equal(indicator, CStr(saved.Rows(0)("TaxC_IndcSubTax")))
        Assert.Equal(balance, CDbl(saved.Rows(0)("TaxC_SubTax")))
    End Sub

    <Fact>
    Public Sub Form91RefusesADonationAboveTenPercentOfTheNet()
        DeductionsSaved(Sub(p) p.ChkE11.Checked = True)
        Using frm = Open(Of FrmCalTax91)("FrmCalTax91_Activated")
            Answering(DialogResult.OK, Sub() Fill(frm.ITextDonate, "34101"))
            Assert.Contains(Messages, Function(m) m.StartsWith("E0126"))
            Assert.Equal("", frm.ITextDonate.Text)
            Messages.Clear()
            Answering(DialogResult.OK, Sub() Fill(frm.ITextDonate, "34100"))
            Assert.Empty(Messages)
            Assert.Equal(306900.0, frm.ITextTotalNo11.ValueDbl)
            Assert.Equal(8190.0, frm.ITextTotalNo12.ValueDbl)
        End Using
    End Sub

    <Fact>
    Public Sub Form90TaxesSalaryAndBusinessIncomeAndSavesTaxCal90()
        DeductionsSaved(Sub(p) p.ChkF8A.Checked = True)
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Assert.True(db.Insert("IncomeObj", New Dictionary(Of String, String) From {
            {"CodeInc", "801"}, {"IncIncome", "200000"}, {"IncWth", "2000"}, {"IncTot", "200000"}, {"IncExp", "120000"}, {"IncNet", "80000"}}))
        Assert.True(db.Insert("IncomeTotal", New Dictionary(Of String, String) From {{"CodeInc", "T800"}, {"IncNet", "80000"}, {"IncWth", "2000"}}))
        Using frm = Open(Of FrmCalTax90)("FrmCalTax90_Activated")
            Assert.Equal(580000.0, frm.ITextSalary.ValueDbl)
            Assert.Equal(159000.0, frm.ITextExcept.ValueDbl)
            Assert.Equal(421000.0, frm.ITextTotalNo7.ValueDbl)
            Assert.Equal(19600.0, frm.ITextTotalNo8.ValueDbl)
            Dim passed As Boolean
            Answering(DialogResult.OK, Sub() passed = frm.ValueValidating())
            Assert.True(passed, String.Join(" | ", Messages))
        End Using
        Dim saved = Rows("select * from TaxCal90")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(421000.0, CDbl(saved.Rows(0)("TaxC_NetInc")))
        Assert.Equal(19600.0, CDbl(saved.Rows(0)("TaxC_TaxAmt")))
        Assert.Equal(32000.0, CDbl(saved.Rows(0)("TaxC_WthTax")))
        Assert.Equal("1", CStr(saved.Rows(0)("TaxC_IndcAssTax")))
        Assert.Equal(12400.0, CDbl(saved.Rows(0)("TaxC_IndcAssAmt")))
    End Sub

    <Theory>
    <InlineData(150000, 0)>
    <InlineData(300000, 7500)>
    <InlineData(500000, 27500)>
    <InlineData(600000, 42500)>
    <InlineData(1000000, 115000)>
    <InlineData(2000000, 365000)>
    <InlineData(6000000, 1615000)>
    Public Sub BothFormsUseTheProgressiveRates(ByVal net As Integer, ByVal tax As Integer)
        Using f91 As New FrmCalTax91(), f90 As New FrmCalTax90()
            Assert.Equal(CDec(tax), CDec(CallPrivate(f91, "CalNetNo13", CDec(net))))
            Assert.Equal(CDec(tax), CDec(CallPrivate(f90, "CalNetNo8", CDec(net))))
        End Using
    End Sub
End Class
