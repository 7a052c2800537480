' Fills the tax-deduction fields of a Crystal Reports form from a local SQLite table. The routine
' opens the database at the path in Flag.DBPath and reads every row of the taxdeduction table. For
' each row it writes Crystal formula text of the form name = 'value' into fixed index slots of
' AxCrystalReport1.Formulas. For most deductions the personal and Spo columns are added together
' before formatting, while PINs and single amounts are copied straight from their columns. The
' spouse allowance column is picked from Flag.SpoIncomeType, and a missing or non-positive value
' becomes a single space inside the quotes.
Imports Material.DB
Imports Material.Service

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every row writes to the same slot numbers, so when the table has several rows the last row's
    ''' text is what remains in the report. When the table is empty no slot is touched, and any
    ''' formula text set earlier stays as it was.
    ''' </summary>
    Private Sub SelectTaxDeduction()
        Dim str_select As String = "select * from taxdeduction "
        ' The object is built from Config.ini, then pointed at Flag.DBPath by the call below, and
        ' only after that is the query run. Reordering these calls would query before the path is
        ' set.
        Dim mydb As New SQLiteDatabase("Config.ini")
        ' Amt1 holds the child total, Amt2 is reused for each paired deduction, Amt3 holds the
        ' health total, and Amt9 and Amt10 hold the two real-estate totals.
        Dim Amt1 As Decimal = 0
        Dim Amt2 As Decimal = 0
        Dim Amt3 As Decimal = 0
        Dim Amt9 As Decimal = 0
        Dim Amt10 As Decimal = 0

        mydb.SQLiteDatabase(Flag.DBPath)
        Dim SelectTaxDecuction As DataTable = mydb.GetDataTable(str_select)
        If SelectTaxDecuction.Rows.Count > 0 Then
            For Each dr As DataRow In SelectTaxDecuction.Rows
                ' Single amounts are tested for emptiness, not for being above zero, so a stored
                ' zero prints as "0.00". The "##,##0.00" format adds thousands separators and two
                ' decimals, so 1234.5 becomes "1,234.50".
                If Util.ChkNull(dr.Item("TaxD_PmAllw")) <> "" Then
                    AxCrystalReport1.Formulas(45) = "buf1 = '" & Format(dr.Item("TaxD_PmAllw"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(45) = "buf1 = ' '"
                End If
                ' The child count is copied without formatting. It goes into buf3_1_1 (slot 51)
                ' here and into buf3_2_1 (slot 50) just below, so both slots get the same text.
                If Util.ChkNull(dr.Item("TaxD_ChdNum")) <> "" Then
                    AxCrystalReport1.Formulas(51) = "buf3_1_1 = '" & dr.Item("TaxD_ChdNum") & "'"
                Else
                    AxCrystalReport1.Formulas(51) = "buf3_1_1 = ' '"
                End If
                If Util.ChkNull(dr.Item("TaxD_ChdNum")) <> "" Then
                    AxCrystalReport1.Formulas(50) = "buf3_2_1 = '" & dr.Item("TaxD_ChdNum") & "'"
                Else
                    AxCrystalReport1.Formulas(50) = "buf3_2_1 = ' '"
                End If
                ' The spouse allowance in slot 511 depends on the income type. Types "1", "3" and
                ' "7" read TaxD_AllwSpo, type "6" reads TaxD_PmAllwSpo, and any other type leaves
                ' the slot blank. VB's Or evaluates all three comparisons, which has no side
                ' effect here.
                If Flag.SpoIncomeType = "1" Or
                Flag.SpoIncomeType = "3" Or
                Flag.SpoIncomeType = "7" Then
                    If Util.ChkNull(dr.Item("TaxD_AllwSpo")) <> "" Then
                        AxCrystalReport1.Formulas(511) = "buf2 = '" & Format(dr.Item("TaxD_AllwSpo"), "##,##0.00") & "'"
                    Else
                        AxCrystalReport1.Formulas(511) = "buf2 = ' '"
                    End If
                ElseIf Flag.SpoIncomeType = "6" Then
                    If Util.ChkNull(dr.Item("TaxD_PmAllwSpo")) <> "" Then
                        AxCrystalReport1.Formulas(511) = "buf2 = '" & Format(dr.Item("TaxD_PmAllwSpo"), "##,##0.00") & "'"
                    Else
                        AxCrystalReport1.Formulas(511) = "buf2 = ' '"
                    End If
                Else
                    AxCrystalReport1.Formulas(511) = "buf2 = ' '"
                End If

                ' The child amount is the personal column plus the Spo column. For example, 30000
                ' and 15000 give "45,000.00". Unlike single amounts, a total of zero or below
                ' prints as a blank.
                If Util.ChkNull(dr.Item("TaxD_ChdAmt")) <> "" Then
                    Amt1 = dr.Item("TaxD_ChdAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_ChdAmtSpo")) <> "" Then
                    Amt1 += dr.Item("TaxD_ChdAmtSpo")
                End If
                If Amt1 > 0 Then
                    AxCrystalReport1.Formulas(52) = "buf3_1_2 = '" & Format(Amt1, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(52) = "buf3_1_2 = ' '"
                End If
                ' Amt1 is zeroed and the same total is rebuilt for buf3_2_2, so slots 52 and 53
                ' carry identical text.
                Amt1 = 0
                If Util.ChkNull(dr.Item("TaxD_ChdAmt")) <> "" Then
                    Amt1 = dr.Item("TaxD_ChdAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_ChdAmtSpo")) <> "" Then
                    Amt1 += dr.Item("TaxD_ChdAmtSpo")
                End If
                If Amt1 > 0 Then
                    AxCrystalReport1.Formulas(53) = "buf3_2_2 = '" & Format(Amt1, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(53) = "buf3_2_2 = ' '"
                End If

                ' PINs are inserted verbatim, and amounts use the same thousands format. The
                ' unsuffixed columns feed the ...1 formulas in slots 54 to 57, and the Spo columns
                ' feed the ...2 formulas in slots 58 to 61.
                If Util.ChkNull(dr.Item("TaxD_DadPin")) <> "" Then
                    AxCrystalReport1.Formulas(54) = "pinFather1 = '" & dr.Item("TaxD_DadPin") & "'"
                Else
                    AxCrystalReport1.Formulas(54) = "pinFather1 = ' '"
                End If
                If Util.ChkNull(dr.Item("TaxD_DadAmt")) <> "" Then
                    AxCrystalReport1.Formulas(55) = "valueFather1 = '" & Format(dr.Item("TaxD_DadAmt"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(55) = "valueFather1 = ' '"
                End If

                If Util.ChkNull(dr.Item("TaxD_MomPin")) <> "" Then
                    AxCrystalReport1.Formulas(56) = "pinMother1 = '" & dr.Item("TaxD_MomPin") & "'"
                Else
                    AxCrystalReport1.Formulas(56) = "pinMother1 = ' '"
                End If
                If Util.ChkNull(dr.Item("TaxD_MomAmt")) <> "" Then
                    AxCrystalReport1.Formulas(57) = "valueMother1 = '" & Format(dr.Item("TaxD_MomAmt"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(57) = "valueMother1 = ' '"
                End If

                If Util.ChkNull(dr.Item("TaxD_DadPinSpo")) <> "" Then
                    AxCrystalReport1.Formulas(58) = "pinFather2 = '" & dr.Item("TaxD_DadPinSpo") & "'"
                Else
                    AxCrystalReport1.Formulas(58) = "pinFather2 = ' '"
                End If
                If Util.ChkNull(dr.Item("TaxD_DadAmtSpo")) <> "" Then
                    AxCrystalReport1.Formulas(59) = "valueFather2 = '" & Format(dr.Item("TaxD_DadAmtSpo"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(59) = "valueFather2 = ' '"
                End If

                If Util.ChkNull(dr.Item("TaxD_MomPinSpo")) <> "" Then
                    AxCrystalReport1.Formulas(60) = "pinMother2 = '" & dr.Item("TaxD_MomPinSpo") & "'"
                Else
                    AxCrystalReport1.Formulas(60) = "pinMother2 = ' '"
                End If
                If Util.ChkNull(dr.Item("TaxD_MomAmtSpo")) <> "" Then
                    AxCrystalReport1.Formulas(61) = "valueMother2 = '" & Format(dr.Item("TaxD_MomAmtSpo"), "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(61) = "valueMother2 = ' '"
                End If

                ' Only PINs are printed for the H columns. The amount for this group is the
                ' combined health figure written to valueFather3_4 in slot 64.
                If Util.ChkNull(dr.Item("TaxD_DadPinH")) <> "" Then
                    AxCrystalReport1.Formulas(62) = "pinFather3 = '" & dr.Item("TaxD_DadPinH") & "'"
                Else
                    AxCrystalReport1.Formulas(62) = "pinFather3 = ' '"
                End If
                If Util.ChkNull(dr.Item("TaxD_MomPinH")) <> "" Then
                    AxCrystalReport1.Formulas(63) = "pinMother3 = '" & dr.Item("TaxD_MomPinH") & "'"
                Else
                    AxCrystalReport1.Formulas(63) = "pinMother3 = ' '"
                End If
                ' Amt3 is zeroed first, so the health total never carries over from an earlier
                ' row. For example, TaxD_Health of 10000 with a null TaxD_HealthSpo gives
                ' "10,000.00".
                Amt3 = 0
                If Util.ChkNull(dr.Item("TaxD_Health")) <> "" Then
                    Amt3 = dr.Item("TaxD_Health")
                End If
                If Util.ChkNull(dr.Item("TaxD_HealthSpo")) <> "" Then
                    Amt3 += dr.Item("TaxD_HealthSpo")
                End If
                If Amt3 > 0 Then
                    AxCrystalReport1.Formulas(64) = "valueFather3_4 = '" & Format(Amt3, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(64) = "valueFather3_4 = ' '"
                End If

                ' The HSpo PINs fill pinFather4 and pinMother4 (slots 65 and 66). No separate
                ' amount is written for them here.
                If Util.ChkNull(dr.Item("TaxD_DadPinHSpo")) <> "" Then
                    AxCrystalReport1.Formulas(65) = "pinFather4 = '" & dr.Item("TaxD_DadPinHSpo") & "'"
                Else
                    AxCrystalReport1.Formulas(65) = "pinFather4 = ' '"
                End If
                If Util.ChkNull(dr.Item("TaxD_MomPinHSpo")) <> "" Then
                    AxCrystalReport1.Formulas(66) = "pinMother4 = '" & dr.Item("TaxD_MomPinHSpo") & "'"
                Else
                    AxCrystalReport1.Formulas(66) = "pinMother4 = ' '"
                End If
                ' Amt2 is reset before each pair, so a null personal column leaves only the Spo
                ' part, never the previous pair's total. For example, a null TaxD_InsAmt with
                ' TaxD_InsAmtSpo of 5000 gives buf4 = '5,000.00' in slot 68.
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_InsAmt")) <> "" Then
                    Amt2 = dr.Item("TaxD_InsAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_InsAmtSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_InsAmtSpo")
                End If

                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(68) = "buf4 = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(68) = "buf4 = ' '"
                End If
                ' The retirement insurance pair follows the same reset, add and check-above-zero
                ' pattern, and its text goes to the bamnan formula in slot 69.
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_RetireInsAmt")) <> "" Then
                    Amt2 = dr.Item("TaxD_RetireInsAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_RetireInsAmtSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_RetireInsAmtSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(69) = "bamnan = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(69) = "bamnan = ' '"
                End If
                ' The Pvd, Rmf and Ltf pairs fill buf5, buf6 and buf6_1 in slots 70, 71 and 72.
                ' Each pair is summed separately from a zeroed Amt2.
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_PvdAmt")) <> "" Then
                    Amt2 = dr.Item("TaxD_PvdAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_PvdAmtSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_PvdAmtSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(70) = "buf5 = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(70) = "buf5 = ' '"
                End If
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_RmfAmt")) <> "" Then
                    Amt2 = dr.Item("TaxD_RmfAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_RmfAmtSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_RmfAmtSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(71) = "buf6 = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(71) = "buf6 = ' '"
                End If
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_LtfAmt")) <> "" Then
                    Amt2 = dr.Item("TaxD_LtfAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_LtfAmtSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_LtfAmtSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(72) = "buf6_1 = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(72) = "buf6_1 = ' '"
                End If

                ' The Loan pair goes to buf7 in slot 73, and the Ssf and Travel pairs below go to
                ' buf8 (slot 74) and buftravel (slot 75).
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_Loan")) <> "" Then
                    Amt2 = dr.Item("TaxD_Loan")
                End If
                If Util.ChkNull(dr.Item("TaxD_LoanSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_LoanSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(73) = "buf7 = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(73) = "buf7 = ' '"
                End If

                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_SsfAmt")) <> "" Then
                    Amt2 = dr.Item("TaxD_SsfAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_SsfAmtSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_SsfAmtSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(74) = "buf8 = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(74) = "buf8 = ' '"
                End If
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_Travel")) <> "" Then
                    Amt2 = dr.Item("TaxD_Travel")
                End If
                If Util.ChkNull(dr.Item("TaxD_TravelSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_TravelSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(75) = "buftravel = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(75) = "buftravel = ' '"
                End If
                ' The BuyGift pair goes to the gift formula in slot 80. Like the other sums, it
                ' shows a blank unless the total is above zero.
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_BuyGift")) <> "" Then
                    Amt2 = dr.Item("TaxD_BuyGift")
                End If
                If Util.ChkNull(dr.Item("TaxD_BuyGiftSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_BuyGiftSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(80) = "gift = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(80) = "gift = ' '"
                End If

                ' Two separate real-estate totals are built here. The TaxD_RealEState pair goes
                ' into Amt9 and on to buf11 (slot 77), while the TaxD_RealEStateAmt pair goes into
                ' Amt10 and on to buf10 (slot 78), so the buffer numbers run opposite to the
                ' variable order.
                If Util.ChkNull(dr.Item("TaxD_RealEState")) <> "" Then
                    Amt9 = dr.Item("TaxD_RealEState")
                End If
                If Util.ChkNull(dr.Item("TaxD_RealEStateSpo")) <> "" Then
                    Amt9 += dr.Item("TaxD_RealEStateSpo")
                End If
                If Util.ChkNull(dr.Item("TaxD_RealEStateAmt")) <> "" Then
                    Amt10 = dr.Item("TaxD_RealEStateAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_RealEStateAmtSpo")) <> "" Then
                    Amt10 += dr.Item("TaxD_RealEStateAmtSpo")
                End If
                ' Both real-estate totals are written only after both are summed. Each one shows a
                ' blank unless its own total is above zero.
                If Amt9 > 0 Then
                    AxCrystalReport1.Formulas(77) = "buf11 = '" & Format(Amt9, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(77) = "buf11 = ' '"
                End If
                If Amt10 > 0 Then
                    AxCrystalReport1.Formulas(78) = "buf10 = '" & Format(Amt10, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(78) = "buf10 = ' '"
                End If
                ' The overall figure for buf9 (slot 76) is read from the stored TaxD_SumAmt
                ' columns, not added up from the amounts above. It therefore shows whatever the
                ' table holds, even if that differs from the sum of the printed fields.
                Amt2 = 0
                If Util.ChkNull(dr.Item("TaxD_SumAmt")) <> "" Then
                    Amt2 = dr.Item("TaxD_SumAmt")
                End If
                If Util.ChkNull(dr.Item("TaxD_SumAmtSpo")) <> "" Then
                    Amt2 += dr.Item("TaxD_SumAmtSpo")
                End If
                If Amt2 > 0 Then
                    AxCrystalReport1.Formulas(76) = "buf9 = '" & Format(Amt2, "##,##0.00") & "'"
                Else
                    AxCrystalReport1.Formulas(76) = "buf9 = ' '"
                End If
            Next
        End If
    End Sub

End Class
