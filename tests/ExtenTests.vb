Imports Fenvevo.Net
Imports Material.DB

''' <summary>Step 4: the deductions page (FrmExten) builds its rows, checks them and saves TaxDeduction.</summary>
Public Class ExtenTests
    ''' <summary>
    ''' What steps 1-3 leave behind for a married filer whose spouse has no income, with one 40(1)
    ''' salary of 600,000 (expense 100,000, withholding 30,000): Flag.inc/spo, the choices of step 2
    ''' made on FrmSelect_Income, and the 40(1) page's PND4012 row.
    ''' </summary>
    Friend Shared Sub MarriedSalaryFiler(ByVal sel As Action(Of FrmSelect_Income), Optional ByVal withheld As String = "30000")
        UseFreshDatabase()
        Flag.inc = New Inc With {._id = "3100100123451", ._status = 1.2, ._married = True, ._sendType = 1}
        Flag.spo = New Spo With {._id = "3100100543212", ._incomeType = 6, ._status = 9}
        Using page As New FrmSelect_Income()
            page.Show()
            page.ChkF1.Checked = True
            sel(page)
            Answering(DialogResult.OK, Sub() Assert.True(page.ValueValidating(), String.Join(" | ", Messages)))
        End Using
        Dim salary As New Dictionary(Of String, String) From {
            {"NID", Flag.Nid}, {"f401_Inc", "600000"}, {"f401_Wth", withheld}, {"f401_Total", "600000"},
            {"f4012_BfExp", "600000"}, {"f4012_Exp", "100000"}, {"f4012_TotNet", "500000"}, {"f4012_TotWth", withheld}}
        Assert.True(New SQLiteDatabase(Flag.DBPath).Insert("PND4012", salary))
    End Sub

    ''' <summary>Shows FrmExten and lets its Activated build the page.</summary>
    Friend Shared Function OpenExten() As FrmExten
        Dim frm As New FrmExten()
        frm.Show()
        CallPrivate(frm, "FrmExten_Activated", frm, EventArgs.Empty)
        Return frm
    End Function

    Friend Shared Function Row(ByVal frm As FrmExten, ByVal codeID As String) As iControlExtenSimple
        Return frm.MainLayoutPanel.Controls.OfType(Of iControlExtenSimple)().First(Function(r) r.ES.CodeID = codeID)
    End Function

    <Fact>
    Public Sub Step4BuildsTheTickedRowsAndSavesTaxDeduction()
        MarriedSalaryFiler(Sub(p)
                               p.ChkE15.Checked = True
                               p.ChkE5.Checked = True
                               p.ChkE6.Checked = True
                               p.ChkE6s.Checked = False
                           End Sub)
        Using frm = OpenExten()
            Dim simple = frm.MainLayoutPanel.Controls.OfType(Of iControlExtenSimple)().ToList()
            Assert.Equal({"EmtSpo", "PriVate", "Insurance", "Bamnan", "InsSpo", "SocialInsurance", Nothing}, simple.Select(Function(r) r.ES.CodeID).ToArray())
            Dim total = simple.Last()
            Assert.Same(total, frm.MainLayoutPanel.Controls(frm.MainLayoutPanel.Controls.Count - 1))
            Answering(DialogResult.OK, Sub()
                                           Fill(Row(frm, "PriVate").txtExpInc, "60000")
                                           Fill(Row(frm, "Insurance").txtExpInc, "150000")
                                           Fill(Row(frm, "Insurance").txtExpInc, "30000")
                                           Fill(Row(frm, "Bamnan").txtExpInc, "0")
                                           Fill(Row(frm, "SocialInsurance").txtExpInc, "9000")
                                       End Sub)
            Assert.Equal(1, Messages.Count)
            Assert.StartsWith("E0100", Messages(0))
            Assert.Equal("60,000.00", Row(frm, "PriVate").txtExpInc.Text)
            Assert.Equal(159000.0, total.txtExpInc.ValueDbl)
            Flag.InCal = 0 : Flag.InSave = 1
            Dim passed As Boolean
            Answering(DialogResult.OK, Sub() passed = frm.ValueValidating())
            Assert.True(passed, String.Join(" | ", Messages))
        End Using
        Dim saved = Rows("select * from TaxDeduction")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(30000.0, CDbl(saved.Rows(0)("TaxD_InsAmt")))
        Assert.Equal(9000.0, CDbl(saved.Rows(0)("TaxD_SsfAmt")))
        Assert.Equal(60000.0, CDbl(saved.Rows(0)("TaxD_PmAllwSpo")))
        Assert.Equal(159000.0, CDbl(saved.Rows(0)("TaxD_SumAmt")))
    End Sub

    <Fact>
    Public Sub Step4RulesFindTheirRowsAndRefuseAmountsAboveTheLimits()
        MarriedSalaryFiler(Sub(p)
                               p.ChkE5.Checked = True
                               p.ChkE6.Checked = True
                               p.ChkE8.Checked = True
                               p.ChkE9.Checked = True
                           End Sub)
        Using frm = OpenExten()
            Dim refused As New Dictionary(Of String, String) From {
                {"Insurance", "150000"}, {"SocialInsurance", "9001"}, {"LTF", "90001"}, {"HomeLoan", "100001"}}
            For Each kv In refused
                Messages.Clear()
                Answering(DialogResult.OK, Sub() Fill(Row(frm, kv.Key).txtExpInc, kv.Value))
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
            Assert.Empty(Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Step4AddsTheAccountReportForA0992FilerAndSavesIt()
        MarriedSalaryFiler(Sub(p) Flag.spo = New Spo())
        Flag.inc = New Inc With {._id = "0992000012345", ._status = 4, ._sendType = 1}

        Flag.spo = New Spo()
        Using frm = OpenExten()
            Dim panel = frm.MainLayoutPanel.Controls
            Dim acc = panel.OfType(Of iControlAccReport)().Single()
            Assert.Equal(panel.Count - 2, panel.IndexOf(acc))
            Answering(DialogResult.OK, Sub()
                                           Fill(Row(frm, "PriVate").txtExpInc, "60000")
                                           Fill(acc.txtSum, "1000")
                                           Fill(acc.txtCash, "1000")
                                       End Sub)
            Flag.InCal = 0 : Flag.InSave = 1
            Dim passed As Boolean
            Answering(DialogResult.OK, Sub() passed = frm.ValueValidating())
            Assert.True(passed, String.Join(" | ", Messages))
        End Using
        Dim saved = Rows("select * from AccReport")
        Assert.Equal(1, saved.Rows.Count)
        Assert.Equal(1000.0, CDbl(saved.Rows(0)("Balance_Af_Amt")))
        Assert.Equal(60000.0, CDbl(Rows("select TaxD_SumAmt from TaxDeduction").Rows(0)(0)))
    End Sub
End Class
