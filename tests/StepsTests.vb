Imports Fenvevo.Net
Imports Material.DB

''' <summary>Steps 1 and 2: taxpayer details (FrmUsrDetail) and the choice of incomes and deductions (FrmSelect_Income).</summary>
Public Class StepsTests
    Private Shared Sub FillMarriedTaxpayer(ByVal frm As FrmUsrDetail)
        Fill(frm.txtPinInc, "1101700203450")
        Fill(frm.txtNameInc, "สมชาย")
        Fill(frm.txtSNameInc, "ใจดี")
        Fill(frm.txtDateInc, "01012490")
        Click(frm.ChkBoxStatInc1)
        Click(frm.ChkBoxSubStatInc2)
        Click(frm.ChkBoxSend1)
        Fill(frm.txtTitleSpo, "นาง")
        Fill(frm.txtPinSpo, "3101700203456")
        Fill(frm.txtNameSpo, "สมหญิง")
        Fill(frm.txtSNameSpo, "ใจดี")
        Fill(frm.txtDateSpo, "02022510")
        Click(frm.ChkBoxIncmSpo4)
        Click(frm.ChkBoxStatSpo1)
    End Sub

    <Fact>
    Public Sub Step1SavesTaxpayerAndSpouseToFirstPage()
        UseFreshDatabase()
        Dim passed As Boolean
        Using frm As New FrmUsrDetail()
            frm.Show()
            Answering(DialogResult.OK, Sub()
                                           FillMarriedTaxpayer(frm)
                                           passed = frm.ValueValidating()
                                       End Sub)
        End Using
        Assert.True(passed, String.Join(" | ", Messages))
        Assert.Contains(Messages, Function(m) m.StartsWith("W0022"))
        Dim page = Rows("select * from FirstPage")
        Assert.Equal(1, page.Rows.Count)
        Assert.Equal("1101700203450", page.Rows(0)("fp1_Pin"))
        Assert.Equal("3101700203456", page.Rows(0)("fp1_SpoPin"))
        Assert.Equal("สมหญิง", page.Rows(0)("fp1_SpoName"))
        Assert.True(Flag.IncAgeOver)
        Assert.False(Flag.SpoAgeOver)
    End Sub

    <Fact>
    Public Sub Step1RefusesABadPinAndAnEmptyName()
        UseFreshDatabase()
        Using frm As New FrmUsrDetail()
            frm.Show()
            Answering(DialogResult.OK, Sub()
                                           Fill(frm.txtPinInc, "1101700203451")
                                           Assert.False(frm.ValueValidating())
                                       End Sub)
            Assert.NotEmpty(Messages)
            Messages.Clear()
            Answering(DialogResult.OK, Sub()
                                           frm.txtPinInc.Clear()
                                           Fill(frm.txtPinInc, "1101700203450")
                                           Assert.False(frm.ValueValidating())
                                       End Sub)
            Assert.Contains(Messages, Function(m) m.StartsWith("E0034"))
        End Using
        Assert.Equal(0, Rows("select * from FirstPage").Rows.Count)
    End Sub
    <Fact>
    Public Sub Step2SavesIncomeSelectAndBuildsTheSubMenu()
        UseFreshDatabase()
        Flag.spo._incomeType = 6
        Dim passed As Boolean
        Using frm As New FrmSelect_Income()
            frm.Show()
            Answering(DialogResult.OK, Sub()
                                           Click(frm.ChkF1)
                                           Click(frm.ChkF2)
                                           Click(frm.ChkF8A)
                                           Click(frm.ChkE25)
                                           passed = frm.ValueValidating()
                                       End Sub)
            Assert.True(passed, String.Join(" | ", Messages))
            Dim chosen = Rows("select fp2_Inc1, fp2_Inc2, fp2_Inc3, fp2_Inc8 from IncomeSelect")
            Assert.Equal(1, chosen.Rows.Count)
            Assert.Equal({"1", "1", "0", "1"}, chosen.Rows(0).ItemArray.Select(Function(v) v.ToString()).ToArray())
            Assert.Equal({"FrmC1C2", "FrmC1C2", "FrmC8"}, Flag.NaviMenu.Where(Function(n) n.Status).OrderBy(Function(n) n.index).Select(Function(n) n.FormName).ToArray())
            Assert.Contains(Flag.ExList, Function(x) x.EFlag AndAlso x.CodeID = frm.ChkE25.CodeID)
            Assert.Contains(Flag.ExList, Function(x) x.EFlag AndAlso x.CodeID = "EmtSpo")


            ' Unticking 40(8) later removes its rows.
            Call New SQLiteDatabase(Flag.DBPath).ExecuteNonQuery("insert into IncomeObj(ObjID, CodeInc) values('1', '801')")
            Answering(DialogResult.OK, Sub()
                                           Click(frm.ChkF8A)
                                           passed = frm.ValueValidating()
                                       End Sub)
        End Using
        Assert.True(passed)
        Assert.Equal(0, Rows("select * from IncomeObj").Rows.Count)
    End Sub
    <Fact>
    Public Sub PinCheckDigitAndBirthdayAge()
        Assert.True(Human.ChkNID("1101700203450"))
        Assert.False(Human.ChkNID("1101700203451"))
        Assert.False(Human.ChkNID("110170020345"))
        Assert.Equal(70, Human.BirthdayThinkYear("01/01/2490"))
        Assert.Equal("EO", Assert.ThrowsAny(Of Exception)(Function() Human.BirthdayThinkYear("01012562")).Message)
        Assert.Equal("EL!8", Assert.ThrowsAny(Of Exception)(Function() Human.BirthdayThinkYear("0101256")).Message)
    End Sub

    <Fact>
    Public Sub StatusTicksAreExclusiveWithinTheirGroup()
        UseFreshDatabase()
        Using frm As New FrmUsrDetail()
            frm.Show()
            Answering(DialogResult.OK, Sub()
                                           Click(frm.ChkBoxSend1)
                                           Click(frm.ChkBoxSubStatInc1)
                                           Click(frm.ChkBoxSubStatInc3)
                                       End Sub)
            Assert.True(frm.ChkBoxStatInc1.Checked)
            Assert.False(frm.ChkBoxSubStatInc1.Checked)
            Assert.True(frm.ChkBoxSubStatInc3.Checked)
            Assert.True(frm.ChkBoxSend1.Checked)
            Assert.Equal(1.3, Flag.inc._status)
            Answering(DialogResult.OK, Sub() Click(frm.ChkBoxStatInc2))
            Assert.False(frm.ChkBoxStatInc1.Checked)
            Assert.False(frm.ChkBoxSubStatInc3.Checked)
            Assert.Equal(2.0, Flag.inc._status)
        End Using
    End Sub
End Class
