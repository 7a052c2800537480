Imports Fenvevo.Net

''' <summary>Step 3, 40(4)(b): the dividends worksheet (FrmC4_Sheet).</summary>
Public Class SheetTests
    Private Shared Function NewSheet() As FrmC4_Sheet
        ' Each test here starts a new return with ChkF4B ticked and opens the worksheet page. The
        ' return's own PIN, 1101700203450, is the one E0299 refuses and the one PND434_DET stores
        ' as Nid.
        NewReturnWithIncomes("", "01012490", "ChkF4B")
        Return OpenIncome(Of FrmC4_Sheet)()
    End Function

    ''' <summary>Cell of the worksheet grid by row and column (columns as in PND434_DET: 2 = 50 %, 3 = 30 %, 6 = 20 %).</summary>
    Private Shared Function Cell(ByVal frm As FrmC4_Sheet, ByVal row As Integer, ByVal col As Integer) As String
        ' Cells hold formatted text such as "10,000.00", so the tests compare strings, not
        ' numbers.
        Return CStr(frm.dGv1.Rows(row).Cells(col).Value)
    End Function

    ''' <summary>
    ''' A listed value above 0 picks an entry of cbDivStock by index. A value of 0 switches to
    ''' RadioButton2 and takes the PIN typed into txtPin. rate is the text box of the chosen rate
    ''' (txt20 or txt30). btSave must be enabled before the click, or the row would not be saved.
    ''' </summary>
    Private Shared Sub AddRow(ByVal frm As FrmC4_Sheet, ByVal listed As Integer, ByVal pin As String, ByVal rate As Control, ByVal amount As String)
        Click(frm.btAdd)
        If listed > 0 Then
            frm.cbDivStock.SelectedIndex = listed
        Else
            Click(frm.RadioButton2)
            Fill(frm.txtPin, pin)
        End If
        Fill(rate, amount)
        Assert.True(frm.btSave.Enabled)
        Click(frm.btSave)
    End Sub

    <Fact>
    Public Sub WorksheetRowsGiveTheSummaryAndPND424()
        Using frm = NewSheet()
            Answering(DialogResult.Yes, Sub()
                                            Click(frm.btAddEditInc)
                                            AddRow(frm, 1, "", frm.txt20, "10000")
                                            AddRow(frm, 0, "0105556000122", frm.txt30, "5000")
                                        End Sub)
            Assert.Empty(Messages)
            ' two rows, their total and the tax credit (20/80 and 30/70)
            Assert.Equal(4, frm.dGv1.Rows.Count)
            Assert.Equal("รวมเงินปันผล", Cell(frm, 2, 1))
            Assert.Equal("10,000.00", Cell(frm, 2, 6))
            Assert.Equal("5,000.00", Cell(frm, 2, 3))
            ' The credit is gross-up on each rate: 10,000 × 20/80 = 2,500 and 5,000 × 30/70 =
            ' 2,142.857…, shown as 2,142.86. Their sum, 4,642.86, is txtSumTaxCrd.
            Assert.Equal("2,500.00", Cell(frm, 3, 6))
            Assert.Equal("2,142.86", Cell(frm, 3, 3))
            Assert.Equal(4642.86, frm.txtSumTaxCrd.ValueDbl)
            ' The 1,500 tax is 10 % of the 15,000 of dividends.
            Assert.Equal(1500.0, frm.txtTaxPay.ValueDbl)

            ' the first row edited to 12,000, the second deleted
            Answering(DialogResult.Yes, Sub()
                                            ' Setting CurrentCell chooses the row that btEdit and
                                            ' btDelete act on.
                                            frm.dGv1.CurrentCell = frm.dGv1.Rows(0).Cells(1)
                                            Click(frm.btEdit)
                                            ' The box is cleared first, so the value ends up as
                                            ' 12000 and not as the old text plus the new one.
                                            frm.txt20.Clear()
                                            Fill(frm.txt20, "12000")
                                            Click(frm.btSave)
                                            frm.dGv1.CurrentCell = frm.dGv1.Rows(1).Cells(1)
                                            Click(frm.btDelete)
                                        End Sub)
            ' Deleting raises the W0028 confirmation, which the Yes answer accepts.
            Assert.Contains(Messages, Function(m) m.StartsWith("W0028"))
            Assert.Equal(3, frm.dGv1.Rows.Count)
            Assert.Equal("12,000.00", Cell(frm, 0, 6))
            Assert.Equal("12,000.00", Cell(frm, 1, 6))
            ' With one row left, the credit is 12,000 × 20/80 = 3,000.
            Assert.Equal("3,000.00", Cell(frm, 2, 6))

            ' closing the worksheet fills the summary; leaving the page saves
            Click(frm.btExit)
            Assert.Equal(12000.0, frm.txtDvd20Inc.ValueDbl)
            Assert.Equal(1200.0, frm.txtTaxDvd20Inc.ValueDbl)
            Assert.Equal(3000.0, frm.txtCrdDvdInc.ValueDbl)
            ' The withheld tax is 10 % of 12,000, which gives 1,200. The net is 12,000 plus the
            ' 3,000 credit, which gives 15,000.
            Assert.Equal(15000.0, frm.txtNetInc.ValueDbl)
            ' The first PIN is the company picked at index 1 of cbDivStock.
            Assert.Equal("0107544000108", frm.txtFirstPinInc.Text)
            Assert.Equal("OK", frm.ToString())
        End Using
        ' The database is read after Using has disposed the form. Only the edited row remains,
        ' with StockType 1 for a listed entry.
        Dim det = Rows("select f434_Nid, f434_Rate20, f434_Tot, f434_Wth, PAY_TYPE, Nid, f434_StockType from PND434_DET")
        Assert.Equal(1, det.Rows.Count)
        Assert.Equal({"0107544000108", "12000", "12000", "1200", "0", "1101700203450", "1"}, det.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        Dim sum = Rows("select f424_Nid, f424_Inc20, f424_TotInc, f424_IncCr, f424_Tot, f424_TotNet, f424_WthNet from PND424")
        Assert.Equal(1, sum.Rows.Count)
        ' f424_WthNet 4,200 is the 1,200 withheld plus the 3,000 credit.
        Assert.Equal({"0107544000108", "12000", "12000", "3000", "12000", "15000", "4200"}, sum.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
        ' Exactly one navigation entry has Status set, and leaving the page has marked it
        ' Complete.
        Assert.True(Flag.NaviMenu.Single(Function(n) n.Status).Complete)
    End Sub

    <Fact>
    Public Sub ZeroAmountAndOwnPinAreRefused()
        Using frm = NewSheet()
            Answering(DialogResult.OK, Sub()
                                           Click(frm.btAddEditInc)
                                           Click(frm.btAdd)
                                           Click(frm.RadioButton2)
                                           Fill(frm.txtPin, "0105556000122")
                                           Fill(frm.txt20, "0")
                                       End Sub)
            ' A zero amount raises E0337, empties txt20 and keeps btSave disabled.
            Assert.Contains(Messages, Function(m) m.StartsWith("E0337"))
            Assert.Equal("", frm.txt20.Text)
            Assert.False(frm.btSave.Enabled)
            ' Messages is cleared so that the next check sees only the messages of the second
            ' action.
            Messages.Clear()
            Answering(DialogResult.OK, Sub()
                                           frm.txtPin.Clear()
                                           Fill(frm.txtPin, "1101700203450")
                                       End Sub)
            ' Entering the return's own PIN as the payer raises E0299 and empties txtPin. Nothing
            ' reaches PND434_DET.
            Assert.Contains(Messages, Function(m) m.StartsWith("E0299"))
            Assert.Equal("", frm.txtPin.Text)
        End Using
        Assert.Equal(0, Rows("select * from PND434_DET").Rows.Count)
    End Sub

    <Fact>
    Public Sub Over65ExemptionIsLimitedByTheDividends()
        Using frm = NewSheet()
            Answering(DialogResult.OK, Sub()
                                           Click(frm.btAddEditInc)
                                           AddRow(frm, 2, "", frm.txt20, "10000")
                                           ' btExit closes the worksheet first, so the summary
                                           ' already holds the 10,000 of dividends when the
                                           ' exemption is entered.
                                           Click(frm.btExit)
                                           Fill(frm.txtSub65Inc, "20000")
                                       End Sub)
            ' An exemption of 20,000 is more than the 10,000 of dividends, so it is refused with
            ' E0053 and the box is emptied.
            Assert.Contains(Messages, Function(m) m.StartsWith("E0053"))
            Assert.Equal("", frm.txtSub65Inc.Text)
            Messages.Clear()
            Answering(DialogResult.OK, Sub() Fill(frm.txtSub65Inc, "4000"))
            Assert.Empty(Messages)
            ' The remaining dividends are 10,000 − 4,000 = 6,000.
            Assert.Equal(6000.0, frm.txtBLDvdInc.ValueDbl)
        End Using
        Assert.Equal("4000", Rows("select f424_65Amt from PND424").Rows(0)(0).ToString())
    End Sub
End Class
