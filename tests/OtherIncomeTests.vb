Imports Fenvevo.Net

''' <summary>Step 3, last pages: RMF/LTF sales (FrmC8LTFRMF), real-estate sales (FrmC9), gifts (FrmC42), income taxed separately (FrmCOtherIncWithOutTax).</summary>
Public Class OtherIncomeTests
    ''' <summary>Every ticked income of step 2 is complete.</summary>
    Private Shared Function Complete() As Boolean
        ' Only the entries ticked on step 2 (Status) are checked. With none ticked, All returns
        ' True.
        Return Flag.NaviMenu.Where(Function(n) n.Status).All(Function(n) n.Complete)
    End Function

    Private Shared Function Values(ByVal sql As String) As String()
        ' Unlike C1C2Tests.Cols, the row count is not checked: the first row is read and any
        ' others ignored, and an empty result throws.
        Return Rows(sql).Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub RmfSaleSavesTheLtfRmfRow()
        NewReturnWithIncomes("", "01012510", "ChkFR")
        ' Using disposes the page at its end, and the saved row is read only after that.
        Using frm = OpenIncome(Of FrmC8LTFRMF)()
            Assert.IsType(Of iHeadControl)(frm.FlowLayoutPanel1.Controls(0))
            ' With the empty spouse choice, the spouse amount box and the LTF panel stay hidden.
            Assert.False(frm.ITextCurrency2.Visible)
            Assert.False(frm.PanelLTF.Visible)
            Answering(DialogResult.OK, Sub()
                                           Fill(frm.ITextCurrency1, "200000")
                                           Fill(frm.ITextCurrency3, "150000")
                                           ' 200,000 − 150,000 = 50,000 is worked out as soon as
                                           ' both are typed.
                                           Assert.Equal("50,000.00", frm.ITextCurrency5.Text)
                                           Fill(frm.ITextCurrency7, "30000")
                                           ' 30,000 + 20,000 splits the whole 50,000 gain.
                                           Fill(frm.ITextCurrency9, "20000")
                                           Fill(frm.ITextTax1, "1000")
                                           Fill(frm.ITextPinRMF, "0105556000122")
                                           ' ValueValidating is called inside the block so any
                                           ' dialog it raises is answered OK.
                                           Assert.True(frm.ValueValidating())
                                       End Sub)
            Assert.Empty(Messages)
            ' iTextAf65 shows the 20,000 part.
            Assert.Equal("20,000.00", frm.iTextAf65.Text)
        End Using
        ' The row keeps raw amounts in entry order: sale, withholding, cost, gain, the two parts
        ' and the fund ID.
        Assert.Equal({"1101700203450", "200000", "1000", "150000", "50000", "30000", "20000", "0105556000122"},
                     Values("select Nid, f408R_Inc, f408R_Wth, f408R_ExpWth, f408R_Diff, f408R_Exc, f408R_NoExc, f408R_Nid from LTFRMF"))
        Assert.True(Complete())
    End Sub

    <Fact>
    Public Sub RmfSpouseSideOnlyWhenFiledJointlyAndSplitMustMatchTheGain()
        ' ChkBoxInSubSpo3 brings up the spouse box ITextCurrency2, which the empty choice above
        ' keeps hidden.
        NewReturnWithIncomes("ChkBoxInSubSpo3", "01012510", "ChkFR")
        Using frm = OpenIncome(Of FrmC8LTFRMF)()
            Assert.True(frm.ITextCurrency2.Visible)
            Answering(DialogResult.OK, Sub()
                                           Fill(frm.ITextCurrency1, "200000")
                                           Fill(frm.ITextCurrency3, "150000")
                                           Fill(frm.ITextCurrency7, "30000")
                                           Fill(frm.ITextCurrency9, "10000")
                                       End Sub)
            ' 30,000 + 10,000 = 40,000 falls short of the 50,000 gain, so E0074 is raised and the
            ' last entry is emptied.
            Assert.Contains(Messages, Function(m) m.StartsWith("E0074"))
            Assert.Equal("", frm.ITextCurrency9.Text)
            Messages.Clear()
            ' the taxpayer's sale alone passes with the spouse side empty
            Answering(DialogResult.OK, Sub()
                                           ' 30,000 + 20,000 now matches the 50,000 gain.
                                           Fill(frm.ITextCurrency9, "20000")
                                           Fill(frm.ITextTax1, "1000")
                                           Fill(frm.ITextPinRMF, "0105556000122")
                                           Assert.True(frm.ValueValidating())
                                       End Sub)
            Assert.Empty(Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LandSaleSavesPND409()
        NewReturnWithIncomes("", "01012510", "ChkF8B")
        Using frm = OpenIncome(Of FrmC9)()
            Dim sale = frm.MainLayoutPanel.Controls.OfType(Of iUC9x)().Single()
            Answering(DialogResult.OK, Sub()
                                           Fill(sale.txtIncome, "1000000")
                                           Fill(sale.txtExp, "200000")
                                           Fill(sale.txtYearInc, "4")
                                           Fill(sale.txtWth, "10000")
                                           Assert.True(frm.ValueValidating())
                                       End Sub)
            Assert.Empty(Messages)
            ' 800,000 over 4 years: (200,000 - 150,000) x 5 % + 7,500 = 10,000 a year, 40,000 in all
            Assert.Equal("40,000.00", sale.txtTaxInc.Text)
            ' 40,000 of tax less the 10,000 withheld leaves 30,000.
            Assert.Equal("30,000.00", sale.txtNetInc.Text)
        End Using
        Assert.Equal({"1000000", "200000", "40000", "10000", "30000"},
                     Values("select f409_BfInc, f409_Exp, f409_Tax, f409_Wth, f409_NetTax from PND409_DET"))
        ' The master row carries the 30,000 net tax from the one detail line.
        Assert.Equal({"T900", "30000", "0"}, Values("select f409_No, f409_TotNet, f409_StatusNet from PND409_MAS"))
        Assert.True(Complete())
        ' The page is made again from PND409_DET, as after "เปิดไฟล์ข้อมูล" (FrmStart sets Edit),
        ' and the saved line takes an over-65 exemption.
        Flag.Edit = True
        Using frm = OpenIncome(Of FrmC9)()
            Dim sale = frm.MainLayoutPanel.Controls.OfType(Of iUC9x)().Single()
            ' The line comes back with the saved 1,000,000 income, rebuilt from PND409_DET rather
            ' than typed again.
            Assert.Equal(1000000.0, sale.txtIncome.ValueDbl)
            Answering(DialogResult.OK, Sub() Fill(sale.txt65Inc, "100000"))
            Assert.Empty(Messages)
            ' The 100,000 over-65 exemption is taken without a message and kept as typed.
            Assert.Equal("100,000.00", sale.txt65Inc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LandSaleWithoutYearsIsRefused()
        NewReturnWithIncomes("", "01012510", "ChkF8B")
        Using frm = OpenIncome(Of FrmC9)()
            Dim sale = frm.MainLayoutPanel.Controls.OfType(Of iUC9x)().Single()
            Answering(DialogResult.OK, Sub()
                                           Fill(sale.txtIncome, "1000000")
                                           Fill(sale.txtExp, "200000")
                                           Fill(sale.txtWth, "10000")
                                           ' Without the years, ValueValidating returns False and
                                           ' E0071 is raised.
                                           Assert.False(frm.ValueValidating())
                                       End Sub)
            Assert.Contains(Messages, Function(m) m.StartsWith("E0071"))
        End Using
        ' A refused page saves no detail line.
        Assert.Equal(0, Rows("select * from PND409_DET").Rows.Count)
    End Sub

    <Fact>
    Public Sub GiftsFromParentsSaveIncomeC42AndTheProperty()
        NewReturnWithIncomes("", "01012510", "ChkFOther1")
        Using frm = OpenIncome(Of FrmC42)()
            ' The F1 parts of the gift page in panel order, of which f1(0) is the first.
            Dim f1 = frm.MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)().Where(Function(c) CStr(c.Tag) = "F1").ToList()
            Dim prop = frm.MainLayoutPanel.Controls.OfType(Of iControlPropertyDetail)().Single()
            ' The panel holds the page's buttons, and scrolled to its end the page shows them.
            Dim navi = frm.MainLayoutPanel.Controls.OfType(Of iControlNaviUnder)().Single()
            ' The navigation bar lies inside the panel's client height.
            Assert.InRange(navi.Bottom, 0, frm.MainLayoutPanel.ClientSize.Height)
            ' Setting AutoScrollPosition beyond the end scrolls as far down as WinForms allows, so
            ' the page shows its bottom.
            frm.AutoScrollPosition = New Point(0, frm.DisplayRectangle.Height)
            ' The bar's lower edge, mapped into form coordinates, falls within the visible client
            ' area, so the whole bar is on screen.
            Assert.InRange(frm.PointToClient(navi.PointToScreen(New Point(0, navi.Height))).Y, navi.Height, frm.ClientSize.Height)
            Answering(DialogResult.OK, Sub()
                                           ' land from a parent, the part above the exemption, added to other income
                                           Fill(f1(0).txtP1, "25000000")
                                           ' 25,000,000 of land with 250,000 withheld.
                                           Fill(f1(0).txtP1With, "250000")
                                       End Sub)
            Assert.Empty(Messages)
            Answering(DialogResult.OK, Sub()
                                           ' ticking the property list (its handler runs on MouseDown, before the tick)
                                           CallPrivate(prop, "ChkBX_CheckedChanged", prop.ChkBoxState, EventArgs.Empty)
                                           prop.ChkBoxState.Checked = True
                                           ' Two identical transfers that differ only in deed
                                           ' number. Each btn_add adds one line to the list.
                                           For Each deed In {"4567", "1234"}
                                               Fill(prop.txtTranDate, "01062560")
                                               Fill(prop.txtRecNo, "123")
                                               Fill(prop.txtRecDate, "01062560")
                                               Fill(prop.txtDeedNo, deed)
                                               Fill(prop.txtDeedPos, "12")
                                               Fill(prop.txtTranDetail, "ที่ดิน")
                                               Fill(prop.txtESTCost, "25000000")
                                               Fill(prop.txtWthTax, "125000")
                                               prop.ChkBox2.Checked = True
                                               Click(prop.btn_add)
                                           Next
                                           ' The list sorted by its header, newest first: the first line's delete icon takes deed 1234.
                                           Dim grid = prop.iDataGridView
                                           grid.Sort(grid.Columns("ID"), ComponentModel.ListSortDirection.Descending)
                                           Dim icon = grid.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) TypeOf c Is DataGridViewImageColumn).Index
                                           ' A left click on the image column of row 0 goes
                                           ' straight to the grid's handler. Its confirmation is
                                           ' answered OK, so that line, deed 1234, is deleted.
                                           CallPrivate(prop, "iDataGridView_CellMouseClick", grid, New DataGridViewCellMouseEventArgs(icon, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                                           ' The page's ToString gives "OK" here, where its
                                           ' entries pass, and "" in the refused test below.
                                           Assert.Equal("OK", frm.ToString())
                                       End Sub)
            ' The delete confirmation is the only message, so none of the entries raised an error.
            Assert.Equal({"ต้องการลบรายการโอนอสังหาริมทรัพย์นี้หรือไม่"}, Messages.ToArray())
        End Using
        ' IncomeC42 keeps the gift, its withholding, and a sum equal to the single gift.
        Assert.Equal({"25000000", "250000", "25000000"},
                     Values("select InclIncomeInc26, InclWithInc26, InclIncomeIncSum from IncomeC42"))
        ' Only deed 4567 is left after the delete.
        Assert.Equal({"4567", "25000000", "125000"}, Values("select deed_no, est_cost, wth_tax from Property_Detail"))
        Assert.True(Complete())
    End Sub

    <Fact>
    Public Sub GiftWithoutWithholdingIsRefused()
        NewReturnWithIncomes("", "01012510", "ChkFOther2")
        Using frm = OpenIncome(Of FrmC42)()
            ' The other gifts section, ticked on step 2 later, comes above the property list and the buttons.
            Assert.True(ToStep(2), String.Join(" | ", Messages))
            Answering(DialogResult.OK, Sub() Click(Pages.FrmSelect_Income.ChkFOther1))
            Assert.True(ToStep(3), String.Join(" | ", Messages))
            ' Opening the page again returns the same object, now holding the other gifts section
            ' as well.
            Assert.Same(frm, OpenIncome(Of FrmC42)())
            ' After the section is added, the navigation bar is still the panel's last control.
            Assert.IsType(Of iControlNaviUnder)(frm.MainLayoutPanel.Controls(frm.MainLayoutPanel.Controls.Count - 1))
            Dim f1 = frm.MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)().Where(Function(c) CStr(c.Tag) = "F1").ToList()
            Answering(DialogResult.OK, Sub()
                                           Fill(f1(0).txtP1, "25000000")
                                           ' A gift with no withholding leaves ToString empty and
                                           ' raises E0054.
                                           Assert.Equal("", frm.ToString())
                                       End Sub)
            Assert.Contains(Messages, Function(m) m.StartsWith("E0054"))
        End Using
        ' Nothing reaches IncomeC42 from the refused page.
        Assert.Equal(0, Rows("select * from IncomeC42").Rows.Count)
    End Sub

    <Fact>
    Public Sub IncomeTaxedSeparatelySavesIncomeC42Other()
        NewReturnWithIncomes("", "01012510", "ChkFOtherWithoutTax")
        Using frm = OpenIncome(Of FrmCOtherIncWithOutTax)()
            Dim sum = frm.MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)().Single()
            ' The page has a single part, and its txtP2 box is hidden.
            Assert.False(sum.txtP2.Visible)
            Answering(DialogResult.OK, Sub()
                                           Fill(sum.txtP1, "0")
                                       End Sub)
            ' A zero amount is refused with E0172.
            Assert.Contains(Messages, Function(m) m.StartsWith("E0172"))
            Messages.Clear()
            Answering(DialogResult.OK, Sub()
                                           Fill(sum.txtP1, "300000")
                                           Assert.Equal("OK", frm.ToString())
                                       End Sub)
            Assert.Empty(Messages)
        End Using
        ' Only the taxpayer's column holds the 300,000, and the spouse's comes back empty.
        Assert.Equal({"300000", ""}, Values("select IncomeInc26, IncomeSpo26 from IncomeC42Other"))
        Assert.True(Complete())
    End Sub
End Class
