Imports Fenvevo.Net

''' <summary>Steps 1 and 2: taxpayer details (FrmUsrDetail) and the choice of incomes and deductions (FrmSelect_Income).</summary>
Public Class StepsTests
    <Fact>
    Public Sub Step1SavesTaxpayerAndSpouseToFirstPage()
        FillMarriedTaxpayer(StartNewReturn())
        ' The collected message texts are joined into the failure text, so a refused step shows
        ' why.
        Assert.True(ToStep(2), String.Join(" | ", Messages))
        Assert.Contains(Messages, Function(m) m.StartsWith("W0022"))
        Dim page = Rows("select * from FirstPage")
        Assert.Equal(1, page.Rows.Count)
        Assert.Equal("1101700203450", page.Rows(0)("fp1_Pin"))
        Assert.Equal("3101700203456", page.Rows(0)("fp1_SpoPin"))
        Assert.Equal("สมหญิง", page.Rows(0)("fp1_SpoName"))
        ' Flag.SpoAgeOver stays False for this spouse after the step is saved.
        Assert.False(Flag.SpoAgeOver)
    End Sub

    <Fact>
    Public Sub Step1RefusesABadPinAndAnEmptyName()
        Dim usr = StartNewReturn()
        ' This PIN differs only in its last digit from a valid one, so the check digit fails (see
        ' PinCheckDigitAndBirthdayAge).
        Answering(DialogResult.OK, Sub() Fill(usr.txtPinInc, "1101700203451"))
        Assert.False(ToStep(2))
        Assert.NotEmpty(Messages)
        Messages.Clear()
        ' With a valid PIN but no name, E0034 still blocks the step, and nothing is written to
        ' FirstPage.
        Answering(DialogResult.OK, Sub() Fill(usr.txtPinInc, "1101700203450"))
        Assert.False(ToStep(2))
        Assert.Contains(Messages, Function(m) m.StartsWith("E0034"))
        Assert.Equal(0, Rows("select * from FirstPage").Rows.Count)
    End Sub

    <Fact>
    Public Sub Step2SavesIncomeSelectAndBuildsTheSubMenu()
        FillMarriedTaxpayer(StartNewReturn())
        ToStep(2)
        Dim sel = Pages.FrmSelect_Income
        Answering(DialogResult.OK, Sub()
                                       Click(sel.ChkF1)
                                       Click(sel.ChkF2)
                                       Click(sel.ChkF8A)
                                       Click(sel.ChkE25)
                                   End Sub)
        Assert.True(ToStep(3), String.Join(" | ", Messages))
        Dim chosen = Rows("select fp2_Inc1, fp2_Inc2, fp2_Inc3, fp2_Inc8 from IncomeSelect")
        Assert.Equal(1, chosen.Rows.Count)
        ' Inc1, Inc2 and Inc8 come from ChkF1, ChkF2 and ChkF8A. Inc3 stays 0 because ChkF3 was
        ' not ticked.
        Assert.Equal({"1", "1", "0", "1"}, chosen.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        ' 40(1) and 40(2) share the page FrmC1C2, so four ticks give two menu entries.
        Assert.Equal({"FrmC1C2", "FrmC8"}, SubMenu().Select(Function(n) n.Nav.FormName).ToArray())
        Assert.Contains(Flag.ExList, Function(x) x.EFlag AndAlso x.CodeID = sel.ChkE25.CodeID)
        ' EmtSpo is added without a tick of its own, after the married taxpayer filled in step 1.
        Assert.Contains(Flag.ExList, Function(x) x.EFlag AndAlso x.CodeID = "EmtSpo")
        ' Enough pages to wrap the sub-menu: both rows of tabs show whole, above the pages.
        Assert.True(ToStep(2), String.Join(" | ", Messages))
        Answering(DialogResult.OK, Sub()
                                       ' These six boxes, added to the four chosen before, give
                                       ' enough entries to wrap the sub-menu onto a second row of
                                       ' tabs.
                                       For Each box In {sel.ChkF3, sel.ChkF4B, sel.ChkF5, sel.ChkF8B, sel.ChkFOther1, sel.ChkFOtherWithoutTax}
                                           Click(box)
                                       Next
                                   End Sub)
        Assert.True(ToStep(3), String.Join(" | ", Messages))
        Dim mdi = Pages.FrmMain.Controls.OfType(Of MdiClient)().Single()
        For Each entry In SubMenu()
            Assert.True(Pages.FrmMain.PanelSubMenu.ClientRectangle.Contains(entry.Bounds), entry.LabelText & " " & entry.Bounds.ToString())
            ' The entry's bottom edge is mapped into FrmMain's client coordinates. It must lie
            ' between 0 and the MdiClient top, so no tab is hidden behind the pages.
            Assert.InRange(Pages.FrmMain.PointToClient(entry.PointToScreen(New Point(0, entry.Height))).Y, 0, mdi.Top)
        Next
    End Sub

    ''' <summary>Coming back to steps 1 and 2 keeps what the user chose there, and the incomes and deductions follow.</summary>
    <Fact>
    Public Sub ComingBackToSteps1And2()
        Dim usr = StartNewReturn()
        FillMarriedTaxpayer(usr)
        ToStep(2)
        Dim sel = Pages.FrmSelect_Income
        Answering(DialogResult.OK, Sub()
                                       Click(sel.ChkF1) : Click(sel.ChkF2) : Click(sel.ChkF5) : Click(sel.ChkE5)
                                   End Sub)
        Assert.True(sel.ChkE26.Enabled)
        ToStep(3)
        Answering(DialogResult.OK, Sub() Fill(Pages.FrmC1C2.txtSaIncomeInc, "600000"))
        ' Entry 1 is the 40(5) page, because the 40(1)(2) page comes first.
        ToIncome(SubMenu()(1))
        Dim rent = Pages.FrmC5.MainLayoutPanel.Controls.OfType(Of iControl1)().First()
        Answering(DialogResult.OK, Sub()
                                       ' The combo takes the display text of income code 511 from
                                       ' IncomeInfo.
                                       rent.ComboIncom.SelectedItem = IncomeInfo.GetIncomeDate("511").First(Function(i) i.incCode = "511").incText
                                       Fill(rent.txtIncome, "120000")
                                       Fill(rent.txtWth, "0")
                                   End Sub)
        ' The spouse no longer lived with the filer all year: no insurance of a spouse without income.
        Assert.True(ToStep(1), String.Join(" | ", Messages))
        Answering(DialogResult.OK, Sub() Click(usr.ChkBoxStatSpo2))
        Assert.True(ToStep(2), String.Join(" | ", Messages))
        ' Clicking ChkF5 again unticks 40(5). At step 3 its income control is disposed.
        Click(sel.ChkF5)
        Assert.True(ToStep(3), String.Join(" | ", Messages))
        Assert.True(rent.IsDisposed)
        Assert.True(ToStep(4), String.Join(" | ", Messages))
        ' After the spouse status changes, FrmExten offers no InsSpo row.
        Assert.DoesNotContain(Pages.FrmExten.MainLayoutPanel.Controls.OfType(Of iControlExtenSimple)(), Function(r) r.ES.CodeID = "InsSpo")
        ' 40(5) ticked again starts empty.
        ToStep(2)
        Click(sel.ChkF5)
        ToStep(3)
        Assert.Equal({"มาตรา 40(1)(2)", "มาตรา 40(5)"}, SubMenu().Select(Function(n) n.LabelText).ToArray())
        ToIncome(SubMenu()(1))
        ' After 40(5) is ticked again, the new income control starts with an empty amount.
        Assert.Equal("", Pages.FrmC5.MainLayoutPanel.Controls.OfType(Of iControl1)().First().txtIncome.Text)
        ' Single instead of married: Cancel keeps the old tick; OK clears the incomes, not the page.
        ToStep(1)
        ' Cancel on the confirmation leaves the married tick, ChkBoxSubStatInc2, in place.
        Answering(DialogResult.Cancel, Sub() Click(usr.ChkBoxSubStatInc1))
        Assert.True(usr.ChkBoxSubStatInc2.Checked)
        Answering(DialogResult.OK, Sub() Click(usr.ChkBoxSubStatInc1))
        Assert.True(usr.ChkBoxSubStatInc1.Checked)
        Assert.True(ToStep(2), String.Join(" | ", Messages))
        ' The name saved earlier is still in FirstPage after the status changed.
        Assert.Equal("สมชาย", Rows("select fp1_Name from FirstPage").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub PinCheckDigitAndBirthdayAge()
        Assert.True(Human.ChkNID("1101700203450"))
        Assert.False(Human.ChkNID("1101700203451"))
        ' A 12-digit value fails as well, apart from any check digit.
        Assert.False(Human.ChkNID("110170020345"))
        Assert.Equal(70, Human.BirthdayThinkYear("01/01/2490"))
        ' Dates without separators throw, and the exception's Message carries the code: one code
        ' for eight digits, another for seven.
        Assert.Equal("EO", Assert.ThrowsAny(Of Exception)(Function() Human.BirthdayThinkYear("01012562")).Message)
        Assert.Equal("EL!8", Assert.ThrowsAny(Of Exception)(Function() Human.BirthdayThinkYear("0101256")).Message)
    End Sub

    <Fact>
    Public Sub StatusTicksAreExclusiveWithinTheirGroup()
        Dim usr = StartNewReturn()
        Answering(DialogResult.OK, Sub()
                                       Click(usr.ChkBoxSend1)
                                       Click(usr.ChkBoxSubStatInc1)
                                       Click(usr.ChkBoxSubStatInc3)
                                   End Sub)
        ' Tab raises KeyUp on the box it moves to; that changes no tick.
        CallPrivate(usr.ChkBoxSubStatInc1, "OnKeyUp", New KeyEventArgs(Keys.Tab))
        CallPrivate(usr.ChkBoxStatInc1, "OnKeyUp", New KeyEventArgs(Keys.Tab))
        ' ChkBoxStatInc1 was never clicked itself. Ticking a sub-status sets it, and
        ' ChkBoxSubStatInc3 has replaced ChkBoxSubStatInc1 within their group.
        Assert.True(usr.ChkBoxStatInc1.Checked)
        Assert.False(usr.ChkBoxSubStatInc1.Checked)
        Assert.True(usr.ChkBoxSubStatInc3.Checked)
        Assert.True(usr.ChkBoxSend1.Checked)
        ' _status joins the two ticks: status 1 with sub-status 3 gives 1.3.
        Assert.Equal(1.3, Flag.inc._status)
        Answering(DialogResult.OK, Sub() Click(usr.ChkBoxStatInc2))
        Assert.False(usr.ChkBoxStatInc1.Checked)
        Assert.False(usr.ChkBoxSubStatInc3.Checked)
        ' Ticking ChkBoxStatInc2 clears ChkBoxStatInc1 and its sub-status, which leaves 2.0.
        Assert.Equal(2.0, Flag.inc._status)
    End Sub
End Class
