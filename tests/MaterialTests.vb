Imports Material
Imports Material.Design

Public Class MaterialTests
    <Fact>
    Public Sub CurrencyTakesTwoDecimalsAndFormatsOnLeave()
        Dim box As New iTextCurrency()
        TypeText(box, "1234.567")
        ' The third decimal is dropped, not rounded: .567 becomes .56.
        Assert.Equal("1234.56", box.Text)
        Leave(box)
        ' Leave adds the thousands separator, and Enter takes it off again for editing.
        Assert.Equal("1,234.56", box.Text)
        Enter(box)
        Assert.Equal("1234.56", box.Text)
    End Sub

    <Fact>
    Public Sub CurrencyBlocksLettersAndSecondDot()
        Dim box As New iTextCurrency()
        TypeText(box, "1a2.3.4-")
        ' Letters, the second dot and the minus are all refused. The minus goes because
        ' NegativeValueEnable is left off.
        Assert.Equal("12.34", box.Text)
    End Sub

    <Fact>
    Public Sub CurrencyNegativeShowsParentheses()
        Dim box As New iTextCurrency() With {.NegativeValueEnable = True}
        TypeText(box, "-15")
        Leave(box)
        ' With NegativeValueEnable set, leaving shows the negative value in parentheses with two
        ' decimals.
        Assert.Equal("(15.00)", box.Text)
    End Sub

    <Fact>
    Public Sub TextBlocksApostropheAndClearsOnDisable()
        Dim box As New iText() With {.ClearOnDisable = True}
        TypeText(box, "it's")
        Assert.Equal("its", box.Text)
        box.Enabled = False
        ' ClearOnDisable empties the text as soon as Enabled turns False.
        Assert.Equal("", box.Text)
    End Sub

    <Fact>
    Public Sub NumberAndPinTakeDigitsOnly()
        Dim number As New iTextNumber()
        TypeText(number, "12.a3")
        ' iTextNumber refuses the dot as well as letters, and iTextPin refuses the dash.
        Assert.Equal("123", number.Text)
        Dim pin As New iTextPin()
        TypeText(pin, "1-234")
        Assert.Equal("1234", pin.Text)
    End Sub

    <Fact>
    Public Sub DateFormatsEightDigitsOnLeave()
        Dim box As New iTextDate()
        TypeText(box, "0101/2530")
        Leave(box)
        ' The slash is dropped, leaving eight digits, which Leave writes as day/month/year and
        ' Enter turns back into plain digits.
        Assert.Equal("01/01/2530", box.Text)
        Enter(box)
        Assert.Equal("01012530", box.Text)
    End Sub

    <Fact>
    Public Sub ComboKeepsBelowMaxValueFix()
        Dim combo As New iComboBox() With {.MaxValueFix = 100}
        TypeText(combo, "150")
        ' A typed value above MaxValueFix is replaced by MaxValueFix itself.
        Assert.Equal("100", combo.Text)
    End Sub

    <Fact>
    Public Sub CheckBoxUnchecksWhenDisabled()
        Dim chk As New iChkBox() With {.AutoUnCheckOnDis = True, .Checked = True}
        chk.Enabled = False
        ' AutoUnCheckOnDis clears Checked when the box is disabled.
        Assert.False(chk.Checked)
    End Sub

    <Fact>
    Public Sub ButtonDisablesOnClick()
        Dim clicked As Boolean
        Dim btn As New iButton() With {.DisableOnClick = True}
        AddHandler btn.Click, Sub() clicked = True
        Click(btn)
        Assert.True(clicked)
        ' The Click handler still runs, and the button ends up disabled.
        Assert.False(btn.Enabled)
    End Sub

    <Fact>
    Public Sub InterfaceControlCentresObjects()
        Dim layout As New InterfaceControl()
        ' Across, (284 − 150) / 2 = 67, and down, (262 − 20) / 2 = 121, each leaving the other
        ' coordinate at 0.
        Assert.Equal(New Point(67, 0), layout.CalculateLayoutX(New Size(284, 262), New Size(150, 20)))
        Assert.Equal(New Point(0, 121), layout.CalculateLayoutY(New Size(284, 262), New Size(150, 20)))
        ' CalculateCenterPoint stores the area that CenterLayout uses next: 10 + (100 − 50) / 2 =
        ' 35 and 10 + (40 − 20) / 2 = 20.
        layout.CalculateCenterPoint(New Size(100, 40), New Point(10, 10))
        Assert.Equal(New Point(35, 20), layout.CenterLayout(New Size(50, 20)))
    End Sub

    <Fact>
    Public Sub Form1ShowsItsFourControls()
        Using frm As New Form1()
            ' Of the four controls, two are iTextCurrency, one is iComboBox and one is something
            ' else.
            Assert.Equal(4, frm.Controls.Count)
            Assert.Equal(2, frm.Controls.OfType(Of iTextCurrency)().Count())
            Assert.Single(frm.Controls.OfType(Of iComboBox)())
        End Using
    End Sub
End Class
