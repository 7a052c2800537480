' Fills a block of AxCryRep2 formula entries with deduction figures read from the first row of the
' TaxDeduction table in the SQLite database at Flag.DBPath. No9 moves a running index k upward
' from 1001. Each step writes one formula shaped name = 'text', where text is a formatted amount,
' a PIN as stored, or a single space when the source is empty. Most amounts add a taxpayer column
' to its Spo counterpart before printing. Flag supplies the database path and the spouse income
' type, and the AxCryRep2 Formulas collection holds the result.
Imports Material.DB
Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the whole TaxDeduction table but uses only row 0. When the table has no rows, the
    ''' method returns without setting any formula. Every block below increments k before it
    ''' assigns, so the order of the blocks decides which index each named formula gets.
    ''' </summary>
    Private Sub No9()
        ' Each call opens a new SQLiteDatabase on Flag.DBPath. The query has no WHERE or ORDER BY,
        ' so the row order the database returns decides which row is used as row 0.
        Dim oDBTemp As New SQLiteDatabase(Flag.DBPath)
        Dim dtTaxDeduct As New DataTable()
        Dim strSql As String

        strSql = "Select *  From TaxDeduction "
        dtTaxDeduct = oDBTemp.GetDataTable(strSql)

        ' Starts at 1000 so the first formula written lands at index 1001. Indices at or below
        ' 1000 are not touched by this method.
        Dim k As Integer = 1000

        Dim Sum As Decimal

        Dim FormulaName As String
        Dim ChildPin As String

        If dtTaxDeduct.Rows.Count > 0 Then
            '1

            k += 1
            ' When Util.ChkNull gives empty text, the entry gets a single space inside the quotes
            ' instead of an amount, so the quoted literal is never empty. For example, 150000 is
            ' written as fNo9_101 = '150,000.00'.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_PmAllw")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_101 = '" & Format(dtTaxDeduct.Rows(0).Item("TaxD_PmAllw"), "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_101 = ' '"
            End If

            ' Exactly one index is used for fNo9_102 whatever the spouse income type, so later
            ' indices do not move with this choice. Type 6 reads TaxD_PmAllwSpo, types 1, 3 and 7
            ' read TaxD_AllwSpo, and any other value prints a blank.
            If Flag.SpoIncomeType = "6" Then
                k += 1
                If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_PmAllwSpo")) <> "" Then
                    Me.AxCryRep2.Formulas(k) = "fNo9_102 = '" & Format(dtTaxDeduct.Rows(0).Item("TaxD_PmAllwSpo"), "##,##0.00") & "'"
                Else
                    Me.AxCryRep2.Formulas(k) = "fNo9_102 = ' '"
                End If

            ElseIf Flag.SpoIncomeType = "1" Or
                  Flag.SpoIncomeType = "3" Or
                  Flag.SpoIncomeType = "7" Then
                k += 1
                If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_AllwSpo")) <> "" Then
                    Me.AxCryRep2.Formulas(k) = "fNo9_102 = '" & Format(dtTaxDeduct.Rows(0).Item("TaxD_AllwSpo"), "##,##0.00") & "'"
                Else
                    Me.AxCryRep2.Formulas(k) = "fNo9_102 = ' '"
                End If

            Else
                k += 1
                Me.AxCryRep2.Formulas(k) = "fNo9_102 = ' '"
            End If

            k += 1
            ' k was already advanced above, but that slot is only written when TaxD_ChdNum has a
            ' value. When it is empty, nothing is written at that index and the seven PIN entries
            ' are skipped as well. Every later formula then sits seven indices lower than when a
            ' child count is present.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_ChdNum")) <> "" Then
                ' The "##,##0" format has no decimals, e.g. 2 prints as "2".
                Me.AxCryRep2.Formulas(k) = "fNo9_NoChdStd = '" & Format(dtTaxDeduct.Rows(0).Item("TaxD_ChdNum"), "##,##0") & "'"

                ' Writes seven formulas named after the columns TaxD_ChdPin1 to TaxD_ChdPin7, one
                ' index each. A DBNull PIN becomes empty text through ToString and is printed as a
                ' space. Non-empty PINs are inserted as stored, with no number format.
                For i As Integer = 1 To 7
                    FormulaName = "TaxD_ChdPin" & (i).ToString
                    ChildPin = dtTaxDeduct.Rows(0)(String.Format("TaxD_ChdPin{0}", i)).ToString()
                    k += 1
                    Me.AxCryRep2.Formulas(k) = FormulaName & " = '" & IIf(ChildPin = "", " ", ChildPin) & "'"
                Next


            End If

            '2

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_ChdAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_ChdAmtSpo"))
            ' fNo9_103

            k += 1
            ' Both columns go through ChkNTO before being added. The blank is chosen only when
            ' Util.ChkNull gives empty text for both of them. For example, a TaxD_ChdAmt of 30000
            ' and a TaxD_ChdAmtSpo of 15000 print as '45,000.00'.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_ChdAmt")) <> "" Or Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_ChdAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_103 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_103 = ' '"
            End If

            ' Recomputes the same child total, so fNo9_103_2 at the next index carries text
            ' identical to fNo9_103.
            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_ChdAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_ChdAmtSpo"))

            ' fNo9_103_2
            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_ChdAmt")) <> "" Or Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_ChdAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_103_2 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_103_2 = ' '"
            End If

            ' fNo9_104_2
            k += 1
            ' A parent PIN is blanked when Util.ChkNull gives empty text or exactly "0", so a
            ' stored zero never prints as a PIN. Any other value is inserted unformatted.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_DadPin")) <> "" And Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_DadPin")) <> "0" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_104_2 = '" & dtTaxDeduct.Rows(0).Item("TaxD_DadPin") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_104_2 = ' '"
            End If
            'fNo9_104
            k += 1
            ' Unlike the summed blocks, a single parent amount is formatted straight from its
            ' column, with no ChkNTO step and no spouse column added.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_DadAmt")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_104 = '" & Format(dtTaxDeduct.Rows(0).Item("TaxD_DadAmt"), "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_104 = ' '"
            End If

            ' fNo9_104_3
            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_MomPin")) <> "" And Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_MomPin")) <> "0" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_104_3 = '" & dtTaxDeduct.Rows(0).Item("TaxD_MomPin") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_104_3 = ' '"
            End If

            'fNo9_105

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_MomAmt")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_105 = '" & Format(dtTaxDeduct.Rows(0).Item("TaxD_MomAmt"), "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_105 = ' '"
            End If
            ' fNo9_104_4

            k += 1
            ' The spouse's parent PINs follow the same empty-or-"0" rule as the taxpayer's. Each
            ' pairs with the spouse amount written at the following index.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_DadPinSpo")) <> "" And Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_DadPinSpo")) <> "0" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_104_4 = '" & dtTaxDeduct.Rows(0).Item("TaxD_DadPinSpo") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_104_4 = ' '"
            End If

            ' fNo9_106
            k += 1
            ' Formats TaxD_DadAmtSpo on its own. It is not added to TaxD_DadAmt, which already
            ' went to fNo9_104.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_DadAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_106 = '" & Format(dtTaxDeduct.Rows(0).Item("TaxD_DadAmtSpo"), "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_106 = ' '"
            End If

            'fNo9_104_5
            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_MomPinSpo")) <> "" And Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_MomPinSpo")) <> "0" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_104_5 = '" & dtTaxDeduct.Rows(0).Item("TaxD_MomPinSpo") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_104_5 = ' '"
            End If

            ' fNo9_107

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_MomAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_107 = '" & Format(dtTaxDeduct.Rows(0).Item("TaxD_MomAmtSpo"), "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_107 = ' '"
            End If

            k += 1
            ' These four PIN fields are checked only for empty text. A stored "0" here is printed
            ' as '0', unlike the parent PINs above.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_DadPinH")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_106_1 = '" & dtTaxDeduct.Rows(0).Item("TaxD_DadPinH") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_106_1 = ' '"
            End If

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_DadPinHSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_106_2 = '" & dtTaxDeduct.Rows(0).Item("TaxD_DadPinHSpo") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_106_2 = ' '"
            End If

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_MomPinH")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_106_3 = '" & dtTaxDeduct.Rows(0).Item("TaxD_MomPinH") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_106_3 = ' '"
            End If

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_MomPinHSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_106_4 = '" & dtTaxDeduct.Rows(0).Item("TaxD_MomPinHSpo") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_106_4 = ' '"
            End If

            '3

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_Health")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_HealthSpo"))
            ' From here to the end, every block follows one pattern: add a column to its Spo twin,
            ' take one index, and print the sum or a blank. Block order, not the fNo9 numbering,
            ' decides the index.
            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_Health")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_HealthSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_108 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_108 = ' '"
            End If
            ' 4
            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_InsAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_InsAmtSpo"))

            k += 1
            ' Insurance amounts are combined the same way. A value in either column is enough for
            ' the sum to print instead of a blank.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_InsAmt")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_InsAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_109 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_109 = ' '"
            End If

            '5

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_RetireInsAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_RetireInsAmtSpo"))

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_RetireInsAmt")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_RetireInsAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_110 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_110 = ' '"
            End If
            '6

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_PvdAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_PvdAmtSpo"))
            k += 1
            ' TaxD_PvdAmt and TaxD_PvdAmtSpo feed fNo9_111. The blank case applies only when both
            ' are empty.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_PvdAmt")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_PvdAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_111 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_111 = ' '"
            End If

            ' 8    RMF

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_RmfAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_RmfAmtSpo"))

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_RmfAmt")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_RmfAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_112 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_112 = ' '"
            End If


            ' 9    LTF

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_LtfAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_LtfAmtSpo"))

            k += 1
            ' The LTF total lands one index after the RMF total, so inserting a block between them
            ' shifts every later formula by one.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_LtfAmt")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_LtfAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_113 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_113 = ' '"
            End If


            ' 11

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_Loan")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_LoanSpo"))

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_Loan")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_LoanSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_114 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_114 = ' '"
            End If

            ' 12
            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_SsfAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_SsfAmtSpo"))

            k += 1
            ' TaxD_SsfAmt and its spouse column are summed into fNo9_115 with the same two-decimal
            ' grouping format.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_SsfAmt")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_SsfAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_115 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_115 = ' '"
            End If

            ' 17

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_Travel")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_TravelSpo"))

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_Travel")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_TravelSpo")) <> "" Then
                ' buftravel and the gift entry below break the fNo9 naming, but they are built and
                ' indexed exactly like their neighbours.
                Me.AxCryRep2.Formulas(k) = "buftravel = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "buftravel = ' '"
            End If

            ' 20

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_BuyGift")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_BuyGiftSpo"))

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_BuyGift")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_BuyGiftSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "gift = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "gift = ' '"
            End If

            ' 22
            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_RealEState")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_RealEStateSpo"))

            k += 1
            ' fNo9_121 is written one index before fNo9_120, so index order here runs against the
            ' number order in the names.
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_RealEState")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_RealEStateSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_121 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_121 = ' '"
            End If

            ' 26

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_RealEStateAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_RealEStateAmtSpo"))

            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_RealEStateAmt")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_RealEStateAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_120 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_120 = ' '"
            End If

            ' 23

            Sum = ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_SumAmt")) +
                  ChkNTO(dtTaxDeduct.Rows(0).Item("TaxD_SumAmtSpo"))

            ' fNo9_116 takes the last index. Its value is TaxD_SumAmt plus TaxD_SumAmtSpo as
            ' stored in the table, not a total of the amounts written above.
            k += 1
            If Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_SumAmt")) <> "" Or
               Util.ChkNull(dtTaxDeduct.Rows(0).Item("TaxD_SumAmtSpo")) <> "" Then
                Me.AxCryRep2.Formulas(k) = "fNo9_116 = '" & Format(Sum, "##,##0.00") & "'"
            Else
                Me.AxCryRep2.Formulas(k) = "fNo9_116 = ' '"
            End If

        End If

    End Sub

End Class
