' Fills one group of report formula slots from the saved tax data: it reads a combined income
' total and the first row of TaxCal90 from the SQLite database at Flag.DBPath, and writes each
' value into AxCryRep2.Formulas as text of the form name = 'value'. A single running index i hands
' out the slots in a fixed order, so each formula's slot depends on every assignment made before
' it. Amounts are formatted with thousands separators and two decimals. A blank source value
' becomes a single space, or '0' for a checkbox.
Imports Newtonsoft.Json
Imports Material.DB

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

#Region "No 10"
    ''' <summary>
    ''' Runs both queries on one database object and writes the formulas in order. Every assignment
    ''' increments i first, so the first slot used is 1101. With the first query returning a row and
    ''' every conditional block taken, the slots run from 1101 to 1144.
    ''' </summary>
    Private Sub No10()
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim dt As New DataTable
        Dim C_Total As String

        Dim total, amt As Decimal
        ' Starts one below the first slot because each assignment increments i before using it.
        ' Changing this start moves every formula this method writes.
        Dim i As Integer = 1100

#Region "รวมเงินได้ที่จ่ายทั้งหมด"
        '109.2
        C_Total = "select sum(total) as total from ( select total from sum_person90 union all select total from sum_wife90 )"
        ' UNION ALL keeps duplicate totals from the two tables, so equal amounts are both added.
        ' SUM over no rows still returns one row with a NULL total, and that row then takes the
        ' blank branch.
        dt = db.GetDataTable(C_Total)
        If dt.Rows.Count > 0 Then
            total = ChkNTO(dt.Rows(0).Item("total"))
            ' For example, a total of 1234.5 gives fNo10_109_2 = '1,234.50' in slot 1101. If the
            ' query returns no rows, this slot is skipped and every later formula lands one slot
            ' lower.
            i = i + 1 : If ChkNull(dt.Rows(0).Item("total")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_109_2 = '" & Format(total, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_109_2 = ' '"
        End If

#End Region

#Region "การคำนวณ"
        C_Total = "Select *  From TaxCal90 "
        ' Only the first returned row is read. If the table is empty, no further formulas are
        ' written and i stays where the total section left it.
        dt = db.GetDataTable(C_Total)
        If dt.Rows.Count > 0 Then
            ' ChkNTO supplies the number to format, and ChkNull decides between the formatted
            ' amount and a blank. A value of 0 that is not blank is therefore printed as '0.00',
            ' not left empty.
            amt = ChkNTO(dt.Rows(0).Item("TaxC_GiveOrTakeTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_GiveOrTakeTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_130 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_130 = ' '"

            amt = ChkNTO(dt.Rows(0).Item("TaxC_TotDedInc")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_TotDedInc")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_101 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_101 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_TotPrnAllw")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_TotPrnAllw")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_102 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_102 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_IncBfEdu")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_IncBfEdu")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_103 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_103 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_EduAmt")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_EduAmt")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_104 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_104 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_IncBfDon")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_IncBfDon")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_105 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_105 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_InputFloodDonate")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_InputFloodDonate")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_105_1 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_105_1 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_ThinkFloodDonate")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_ThinkFloodDonate")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_105_2 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_105_2 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_AfetFloodDonate")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_AfetFloodDonate")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_105_3 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_105_3 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_DonAmt")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_DonAmt")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_106 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_106 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_NetInc")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_NetInc")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_107 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_107 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_TaxAmt")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_TaxAmt")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_108 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_108 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_AssblTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_AssblTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_109 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_109 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_NetTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_NetTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_110 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_110 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_TotTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_TotTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_112 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_112 = ' '"
            ' The amount is the sum of the taxpayer and spouse columns. It is printed when either
            ' column is non-blank, so one side present and the other blank still shows the sum.
            amt = ChkNTO(dt.Rows(0).Item("TaxC_PropPrc")) + ChkNTO(dt.Rows(0).Item("TaxC_PropPrcSpo")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_PropPrc")) <> "" Or ChkNull(dt.Rows(0).Item("TaxC_PropPrcSpo")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_113_2 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_113_2 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_PropAmt")) + ChkNTO(dt.Rows(0).Item("TaxC_PropAmtSpo"))
            ' Same rule as the line above, but the sum is computed on its own line before the slot
            ' is incremented.
            i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_PropAmt")) <> "" Or ChkNull(dt.Rows(0).Item("TaxC_PropAmtSpo")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_113 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_113 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_NetTaxAft")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_NetTaxAft")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_114 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_114 = ' '"

            amt = ChkNTO(dt.Rows(0).Item("TaxC_WthTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_WthTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_115 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_115 = ' '"
            ' This checkbox slot is taken whether or not the withholding value is blank, so it
            ' never shifts later indices. It is '1' exactly when fNo10_115 shows an amount.
            i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_WthTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_ckb_101 = '1'" Else AxCryRep2.Formulas(i) = "fNo10_ckb_101 = '0'"

            amt = ChkNTO(dt.Rows(0).Item("TaxC_9394")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_9394")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_116 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_116 = ' '"
            ' Like fNo10_ckb_101, this always uses one slot and mirrors whether TaxC_9394 is
            ' non-blank.
            i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_9394")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_ckb_102 = '1'" Else AxCryRep2.Formulas(i) = "fNo10_ckb_102 = '0'"

            amt = ChkNTO(dt.Rows(0).Item("TaxC_IndcAssAmt")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_IndcAssAmt")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_117 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_117 = ' '"
            ' The checkbox pair uses two slots only when the amount exists. When it is blank, no
            ' slots are used and every later formula moves two slots earlier, leaving ckb_103/104
            ' unset by this method.
            If ChkNull(dt.Rows(0).Item("TaxC_IndcAssAmt")) <> "" Then
                ' Only the exact string "0" selects the second box. Any other value, including a
                ' blank one, ticks ckb_103 and clears ckb_104.
                Select Case ChkNull(dt.Rows(0).Item("TaxC_IndcAssTax"))
                    Case "0" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_103 = '0'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_104 = '1'"
                    Case Else : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_103 = '1'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_104 = '0'"
                End Select
            End If

            amt = ChkNTO(dt.Rows(0).Item("TaxC_IndcSaleAmt")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_IndcSaleAmt")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_118 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_118 = ' '"
            ' The flag is read before the amount check, but it is only used inside the block
            ' below. The same "0" rule applies, written as If/Else instead of Select Case.
            Dim bool3 As String = ChkNull(dt.Rows(0).Item("TaxC_IndcSaleTax"))
            If ChkNull(dt.Rows(0).Item("TaxC_IndcSaleAmt")) <> "" Then
                If bool3 = "0" Then
                    i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_105 = '0'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_106 = '1'"
                Else
                    i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_105 = '1'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_106 = '0'"
                End If
            End If

            amt = ChkNTO(dt.Rows(0).Item("TaxC_SumTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_SumTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_119 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_119 = ' '"
            ' Same pattern as the pairs above: fNo10_119 is always written, and ckb_107/108 use
            ' two more slots only when TaxC_SumTax is non-blank.
            If ChkNull(dt.Rows(0).Item("TaxC_SumTax")) <> "" Then
                Select Case ChkNull(dt.Rows(0).Item("TaxC_IndcSumTax"))
                    Case "0" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_107 = '0'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_108 = '1'"
                    Case Else : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_107 = '1'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_108 = '0'"
                End Select
            End If

            amt = ChkNTO(dt.Rows(0).Item("TaxC_AssTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_AssTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_120 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_120 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_OvrTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_OvrTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_121 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_121 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_Paid9091")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_Paid9091")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_122 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_122 = ' '"
            ' The ckb_109/110 pair depends on TaxC_Paid9091 being present and takes its choice
            ' from the separate TaxC_9091 column.
            If ChkNull(dt.Rows(0).Item("TaxC_Paid9091")) <> "" Then
                Select Case ChkNull(dt.Rows(0).Item("TaxC_9091"))
                    Case "0" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_109 = '0'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_110 = '1'"
                    Case Else : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_109 = '1'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_110 = '0'"
                End Select
            End If

            amt = ChkNTO(dt.Rows(0).Item("TaxC_SubTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_SubTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_123 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_123 = ' '"
            If ChkNull(dt.Rows(0).Item("TaxC_SubTax")) <> "" Then
                ' TaxC_IndcTotTax drives this pair.
                Select Case ChkNull(dt.Rows(0).Item("TaxC_IndcTotTax"))
                    Case "0" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_111 = '0'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_112 = '1'"
                    Case Else : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_111 = '1'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_112 = '0'"
                End Select
            End If
            ' This row always uses exactly one slot, between the ckb_111/112 pair and the
            ' fNo10_125 amount.
            amt = ChkNTO(dt.Rows(0).Item("TaxC_SurTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_SurTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_124 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_124 = ' '"
            amt = ChkNTO(dt.Rows(0).Item("TaxC_NetTotTax")) : i = i + 1 : If ChkNull(dt.Rows(0).Item("TaxC_NetTotTax")) <> "" Then AxCryRep2.Formulas(i) = "fNo10_125 = '" & Format(amt, "##,##0.00") & "'" Else AxCryRep2.Formulas(i) = "fNo10_125 = ' '"
            ' This pair reads the same TaxC_IndcTotTax column as the ckb_111/112 pair, so when
            ' both blocks run they tick matching positions. Only the amount column that guards
            ' each block differs.
            If ChkNull(dt.Rows(0).Item("TaxC_NetTotTax")) <> "" Then
                Select Case ChkNull(dt.Rows(0).Item("TaxC_IndcTotTax"))
                    Case "0" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_113 = '0'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_114 = '1'"
                    Case Else : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_113 = '1'" : i = i + 1 : AxCryRep2.Formulas(i) = "fNo10_ckb_114 = '0'"
                End Select
            End If
        End If
#End Region

    End Sub
#End Region


End Class
