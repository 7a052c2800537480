' Builds the field values for a Crystal Reports ActiveX form from four SQLite master tables,
' PND405_MAS through PND408_MAS, reading only the first row of each. Each printed amount is the
' sum of a base column and its matching "Spo" column, formatted as money or left as a single
' space. The values go into the report control's numbered Formulas slots one after another, so the
' order of the blocks fixes which slot each formula lands in. Only the PND408 block works out
' running figures of its own instead of copying stored totals.
Imports Material.DB
Imports Fenvevo.Net.Util

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills consecutive formula slots on AxCryRep2 starting at 701. It assumes AxCryRep2 is ready
    ''' to take formulas; it does not itself print or refresh the report. The slot counter R is
    ''' shared by all four table blocks. A table with no rows skips its increments, so every later
    ''' formula moves down. For example, an empty PND405_MAS puts f408_xPay105 in slot 701 instead
    ''' of 705.
    ''' </summary>
    Private Sub Frm408_2()
        ' One connection serves all four queries. Dt is simply replaced by each GetDataTable
        ' result.
        Dim Conn As New SQLiteDatabase(Flag.DBPath)
        Dim Dt As New DataTable
        Dim Sql As String
        Dim summary As Decimal, fsummary As Decimal
        Dim sTmp As Decimal
        Dim R As Integer
        Dim psPayDesc As String

        ' R is bumped before every set_Formulas call, so the first slot written is 701. With rows
        ' in every table the slots run from 701 to 728.
        R = 700
        ' No WHERE or ORDER BY is used, so if a table holds several rows, only whichever row comes
        ' back first is printed.
        Sql = "Select *  From PND405_MAS "
        Dt = Conn.GetDataTable(Sql)
        If Dt.Rows.Count > 0 Then
            ' ChkNTO turns each column into a number to add. The paired base and Spo amounts are
            ' summed into one printed figure.
            sTmp = ChkNTO(Dt.Rows(0)("f405_ServiceExp")) + ChkNTO(Dt.Rows(0)("f405_ServiceExpSpo"))
            R = R + 1
            ' A blank formula is written only when ChkNull returns an empty string for both
            ' columns. If either one has content, the sum is printed, even when the other column
            ' adds nothing.
            If ChkNull(Dt.Rows(0)("f405_ServiceExp")) <> "" Or ChkNull(Dt.Rows(0)("f405_ServiceExpSpo")) <> "" Then
                ' The pattern "##,##0.00" groups thousands and always keeps two decimals. So
                ' 1234.5 prints as 1,234.50 and a zero sum prints as 0.00, not as a blank. The
                ' value is wrapped in single quotes so the report receives it as a string formula.
                AxCryRep2.set_Formulas(R, "f408_xPay101 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay101 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f405_SalaryExp")) + ChkNTO(Dt.Rows(0)("f405_SalaryExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f405_SalaryExp")) <> "" Or ChkNull(Dt.Rows(0)("f405_SalaryExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay102 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay102 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f405_ExpOther")) + ChkNTO(Dt.Rows(0)("f405_ExpOtherSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f405_ExpOther")) <> "" Or ChkNull(Dt.Rows(0)("f405_ExpOtherSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay103 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay103 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f405_TotExp")) + ChkNTO(Dt.Rows(0)("f405_TotExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f405_TotExp")) <> "" Or ChkNull(Dt.Rows(0)("f405_TotExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay104 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay104 = ' '")
            End If
        End If

        ' Same four-column pattern for PND406_MAS, feeding f408_xPay105 to f408_xPay108 in the
        ' next four slots.
        Sql = "Select *  From PND406_MAS "
        Dt = Conn.GetDataTable(Sql)
        If Dt.Rows.Count > 0 Then
            sTmp = ChkNTO(Dt.Rows(0)("f406_ServiceExp")) + ChkNTO(Dt.Rows(0)("f406_ServiceExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f406_ServiceExp")) <> "" Or ChkNull(Dt.Rows(0)("f406_ServiceExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay105 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay105 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f406_SalaryExp")) + ChkNTO(Dt.Rows(0)("f406_SalaryExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f406_SalaryExp")) <> "" Or ChkNull(Dt.Rows(0)("f406_SalaryExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay106 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay106 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f406_ExpOther")) + ChkNTO(Dt.Rows(0)("f406_ExpOtherSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f406_ExpOther")) <> "" Or ChkNull(Dt.Rows(0)("f406_ExpOtherSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay107 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay107 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f406_TotExp")) + ChkNTO(Dt.Rows(0)("f406_TotExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f406_TotExp")) <> "" Or ChkNull(Dt.Rows(0)("f406_TotExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay108 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay108 = ' '")
            End If
        End If

        ' Same pattern again for PND407_MAS, feeding f408_xPay109 to f408_xPay112.
        Sql = "Select *  From PND407_MAS "
        Dt = Conn.GetDataTable(Sql)
        If Dt.Rows.Count > 0 Then
            sTmp = ChkNTO(Dt.Rows(0)("f407_ServiceExp")) + ChkNTO(Dt.Rows(0)("f407_ServiceExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f407_ServiceExp")) <> "" Or ChkNull(Dt.Rows(0)("f407_ServiceExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay109 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay109 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f407_SalaryExp")) + ChkNTO(Dt.Rows(0)("f407_SalaryExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f407_SalaryExp")) <> "" Or ChkNull(Dt.Rows(0)("f407_SalaryExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay110 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay110 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f407_ExpOther")) + ChkNTO(Dt.Rows(0)("f407_ExpOtherSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f407_ExpOther")) <> "" Or ChkNull(Dt.Rows(0)("f407_ExpOtherSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay111 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay111 = ' '")
            End If

            sTmp = ChkNTO(Dt.Rows(0)("f407_TotExp")) + ChkNTO(Dt.Rows(0)("f407_TotExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f407_TotExp")) <> "" Or ChkNull(Dt.Rows(0)("f407_TotExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay112 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay112 = ' '")
            End If
        End If

        ' summary is reset here and only used inside the PND408 block below. There it becomes the
        ' printed subtotal and the net figure.
        summary = 0
        fsummary = 0
        ' The PND408_MAS block writes sixteen formulas, f408_xPay114 to f408_xPay129. Descriptions
        ' are placed between the amounts.
        Sql = "Select *  From PND408_MAS "
        Dt = Conn.GetDataTable(Sql)
        If Dt.Rows.Count > 0 Then
            sTmp = ChkNTO(Dt.Rows(0)("f408_FstYrProd")) + ChkNTO(Dt.Rows(0)("f408_FstYrProdSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_FstYrProd")) <> "" Or ChkNull(Dt.Rows(0)("f408_FstYrProdSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay114 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay114 = ' '")
            End If
            ' summary is added to after each blank check, whatever its outcome, so an amount whose
            ' columns are both blank still counts, as whatever ChkNTO returns for them.
            summary = summary + sTmp

            sTmp = ChkNTO(Dt.Rows(0)("f408_BtwYrProd")) + ChkNTO(Dt.Rows(0)("f408_BtwYrProdSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_BtwYrProd")) <> "" Or ChkNull(Dt.Rows(0)("f408_BtwYrProdSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay115 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay115 = ' '")
            End If
            summary = summary + sTmp

            ' The f408_SumExp columns are only used for the blank check here. The printed value is
            ' the running summary of the first-year and between-year amounts. For example, 1,000 +
            ' 200 first-year and 300 between-year prints 1,500.00.
            sTmp = ChkNTO(Dt.Rows(0)("f408_SumExp")) + ChkNTO(Dt.Rows(0)("f408_SumExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_SumExp")) <> "" Or ChkNull(Dt.Rows(0)("f408_SumExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay116 = '" & Format(summary, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay116 = ' '")
            End If

            ' The balance pair is printed as stored and then subtracted from summary. Continuing
            ' the example, a balance of 400 leaves summary at 1,100.
            sTmp = ChkNTO(Dt.Rows(0)("f408_Balance")) + ChkNTO(Dt.Rows(0)("f408_BalanceSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_Balance")) <> "" Or ChkNull(Dt.Rows(0)("f408_BalanceSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay117 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay117 = ' '")
            End If
            summary = summary - sTmp

            ' As with SumExp, the f408_TotExp columns only decide blank versus value. The printed
            ' figure is summary after the balance is subtracted: 1,100.00 in the example above.
            sTmp = ChkNTO(Dt.Rows(0)("f408_TotExp")) + ChkNTO(Dt.Rows(0)("f408_TotExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_TotExp")) <> "" Or ChkNull(Dt.Rows(0)("f408_TotExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay118 = '" & Format(summary, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay118 = ' '")
            End If

            ' From here on each amount is printed from its own column pair, not from a running
            ' figure.
            sTmp = ChkNTO(Dt.Rows(0)("f408_SalaryExp")) + ChkNTO(Dt.Rows(0)("f408_SalaryExpSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_SalaryExp")) <> "" Or ChkNull(Dt.Rows(0)("f408_SalaryExpSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay119 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay119 = ' '")
            End If
            fsummary = fsummary + sTmp

            ' Each of the four free-text descriptions takes its own slot just before its matching
            ' ExpOther amount. The text is placed between single quotes as typed, with no number
            ' formatting.
            psPayDesc = ChkNull(Dt.Rows(0)("f408_PayDesc1"))
            R = R + 1
            If psPayDesc <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay120 = '" & psPayDesc & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay120 = ' '")
            End If
            ' The numbered ExpOther and ExpOtherSpo columns pair up by suffix, 1 to 4, with
            ' descriptions PayDesc1 to PayDesc4. Their slots alternate: description, then amount.
            sTmp = ChkNTO(Dt.Rows(0)("f408_ExpOther1")) + ChkNTO(Dt.Rows(0)("f408_ExpOtherSpo1"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_ExpOther1")) <> "" Or ChkNull(Dt.Rows(0)("f408_ExpOtherSpo1")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay121 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay121 = ' '")
            End If
            fsummary = fsummary + sTmp

            psPayDesc = ChkNull(Dt.Rows(0)("f408_PayDesc2"))
            R = R + 1
            If psPayDesc <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay122 = '" & psPayDesc & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay122 = ' '")
            End If
            sTmp = ChkNTO(Dt.Rows(0)("f408_ExpOther2")) + ChkNTO(Dt.Rows(0)("f408_ExpOtherSpo2"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_ExpOther2")) <> "" Or ChkNull(Dt.Rows(0)("f408_ExpOtherSpo2")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay123 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay123 = ' '")
            End If
            fsummary = fsummary + sTmp

            psPayDesc = ChkNull(Dt.Rows(0)("f408_PayDesc3"))
            R = R + 1
            If psPayDesc <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay124 = '" & psPayDesc & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay124 = ' '")
            End If
            sTmp = ChkNTO(Dt.Rows(0)("f408_ExpOther3")) + ChkNTO(Dt.Rows(0)("f408_ExpOtherSpo3"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_ExpOther3")) <> "" Or ChkNull(Dt.Rows(0)("f408_ExpOtherSpo3")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay125 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay125 = ' '")
            End If
            fsummary = fsummary + sTmp

            psPayDesc = ChkNull(Dt.Rows(0)("f408_PayDesc4"))
            R = R + 1
            If psPayDesc <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay126 = '" & psPayDesc & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay126 = ' '")
            End If
            sTmp = ChkNTO(Dt.Rows(0)("f408_ExpOther4")) + ChkNTO(Dt.Rows(0)("f408_ExpOtherSpo4"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_ExpOther4")) <> "" Or ChkNull(Dt.Rows(0)("f408_ExpOtherSpo4")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay127 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay127 = ' '")
            End If
            fsummary = fsummary + sTmp

            ' The net pair is printed from its stored columns; it is not derived from the amounts
            ' above it.
            sTmp = ChkNTO(Dt.Rows(0)("f408_Net")) + ChkNTO(Dt.Rows(0)("f408_NetSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_Net")) <> "" Or ChkNull(Dt.Rows(0)("f408_NetSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay128 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay128 = ' '")
            End If
            fsummary = fsummary + sTmp

            ' The last formula, f408_xPay129, prints the stored NetSum pair. With all four tables
            ' holding rows it goes into slot 728.
            sTmp = ChkNTO(Dt.Rows(0)("f408_NetSum")) + ChkNTO(Dt.Rows(0)("f408_NetSumSpo"))
            R = R + 1
            If ChkNull(Dt.Rows(0)("f408_NetSum")) <> "" Or ChkNull(Dt.Rows(0)("f408_NetSumSpo")) <> "" Then
                AxCryRep2.set_Formulas(R, "f408_xPay129 = '" & Format(sTmp, "##,##0.00") & "'")
            Else
                AxCryRep2.set_Formulas(R, "f408_xPay129 = ' '")
            End If
        End If

    End Sub

End Class
