' Fills a Crystal Reports ActiveX control with formula values read from a local SQLite database,
' then opens the report in a maximized preview window. Attach60 first resets the control and reads
' the Firstpage table for the form type and two pin values. It then reads TaxDeduction and, for
' most fields, adds a taxpayer column to its spouse counterpart to give one formatted amount. A
' single running index, Count, is shared by both reads, so each formula lands in the next free
' slot of the control's Formulas collection whichever table produced it. The report file is
' attached and printed only when TaxDeduction returns rows.
Imports Material

Partial Public Class FrmSave
    Inherits Form

#Region "Attach60"
    ''' <summary>
    ''' Type is written verbatim into the report's type formula, and PathPrint is the folder from
    ''' which Report_A61.rpt is loaded.
    ''' </summary>
    Public Sub Attach60(ss As AxCrystal.AxCrystalReport, PathPrint As String, Optional Type As String = "90")
        ' Formula slots are numbered from 1, and Count always points at the next unused slot. With
        ' one row in each table, Firstpage fills slots 1 to 3 and TaxDeduction fills slots 4 to
        ' 46.
        Dim Count As Integer = 1
        Dim db = New DB.SQLiteDatabase(Flag.DBPath)
        ' Reset returns the control to its default settings before new formulas are assigned, so
        ' slot numbering that restarts at 1 does not mix with entries from an earlier call.
        AxRptA60.Reset()

        Dim sql As String
        sql = "select * from Firstpage "
        ' The table is queried once to test for rows and again to iterate. An empty Firstpage
        ' writes no header formulas, and the TaxDeduction section still runs.
        If db.GetDataTable(sql).Rows.Count > 0 Then
            For Each row As DataRow In db.GetDataTable(sql).Rows
                AxRptA60.Formulas(Count) = "type   = '" & Type & "'"
                Count = Count + 1

                ' Both pin values are quoted with a trailing space left inside the closing quote.
                AxRptA60.Formulas(Count) = "pin1   = '" & Util.ChkNull(row.Item("fp1_Pin")) & " '"
                Count = Count + 1

                AxRptA60.Formulas(Count) = "pin2   = '" & Util.ChkNull(row.Item("fp1_SpoPin")) & " '"
                Count = Count + 1

            Next
        End If


        sql = "select * from TaxDeduction "
        ' Only this branch sets the report file and calls PrintReport, so without TaxDeduction
        ' rows nothing is shown, even if header formulas were set.
        If db.GetDataTable(sql).Rows.Count > 0 Then
            Dim amount As Double
            Dim val2 As String
            For Each row As DataRow In db.GetDataTable(sql).Rows
                val2 = ""
                ' Val reads the leading numeric part of a string and gives 0 for an empty one, so
                ' a missing value on either side adds nothing. Unlike the later fields, this one
                ' has no blank check and shows 0.00 when both columns are empty.
                amount = Val(row.Item("TaxD_PmAllw").ToString())
                amount += Val(row.Item("TaxD_PmAllwSpo").ToString())
                AxRptA60.Formulas(Count) = "fNo9_101   = '" & amount.ToString("#,##0.00") & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_AllwSpo").ToString())
                val2 = row.Item("TaxD_AllwSpo").ToString()
                ' IIf picks a single space when the raw column is empty. Otherwise the value is
                ' formatted with thousands separators and two decimals, so "30000" becomes
                ' "30,000.00".
                AxRptA60.Formulas(Count) = "fNo9_102   = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_ChdAmt").ToString())
                amount += Val(row.Item("TaxD_ChdAmtSpo").ToString())
                ' Concatenating both raw strings makes val2 empty only when the taxpayer and
                ' spouse columns are both empty. For example, TaxD_ChdAmt "" and TaxD_ChdAmtSpo
                ' "15000" give val2 "15000" and amount 15000, so the field shows "15,000.00"
                ' rather than a blank.
                val2 = row.Item("TaxD_ChdAmt").ToString() & row.Item("TaxD_ChdAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_103 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_ChdNum").ToString())
                val2 = row.Item("TaxD_ChdNum").ToString()
                ' The child count is printed with no number format, so "2" stays "2".
                AxRptA60.Formulas(Count) = "TaxD_ChdNum = '" & IIf(val2 = "", " ", amount.ToString()) & "'"
                Count = Count + 1

                ' Seven child pin columns, TaxD_ChdPin1 through TaxD_ChdPin7, each get a formula
                ' of the same name. The raw text is written, so leading zeros in a pin are kept.
                For i As Integer = 1 To 7 Step 1
                    amount = Val(row.Item("TaxD_ChdPin" + i.ToString()).ToString())
                    val2 = row.Item("TaxD_ChdPin" + i.ToString()).ToString()
                    AxRptA60.Formulas(Count) = String.Format("TaxD_ChdPin{0} = '", i) & IIf(val2 = "", " ", val2) & "'"
                    Count = Count + 1
                Next

                ' Parent pin fields are copied as raw text, or a single space when empty. The
                ' formula names don't follow the column order, so each block only needs its own
                ' name and its own Count increment.
                val2 = row.Item("TaxD_DadPin").ToString()
                AxRptA60.Formulas(Count) = "fNo9_104_2 = '" & IIf(val2 = "", " ", val2) & "'"
                Count = Count + 1

                ' Parent amounts come from one column each and are not summed with a spouse
                ' column. The spouse's parents use the separate Spo columns below.
                amount = Val(row.Item("TaxD_DadAmt").ToString())
                val2 = row.Item("TaxD_DadAmt").ToString()
                AxRptA60.Formulas(Count) = "fNo9_104 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                val2 = row.Item("TaxD_MomPin").ToString()
                AxRptA60.Formulas(Count) = "fNo9_104_3 = '" & IIf(val2 = "", " ", val2) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_MomAmt").ToString())
                val2 = row.Item("TaxD_MomAmt").ToString()
                AxRptA60.Formulas(Count) = "fNo9_105 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                val2 = row.Item("TaxD_DadPinSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_104_4 = '" & IIf(val2 = "", " ", val2) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_DadAmtSpo").ToString())
                val2 = row.Item("TaxD_DadAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_106 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                val2 = row.Item("TaxD_MomPinSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_104_5 = '" & IIf(val2 = "", " ", val2) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_MomAmtSpo").ToString())
                val2 = row.Item("TaxD_MomAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_107 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                ' These four pin fields are written as text only, with no amount attached in this
                ' method.
                val2 = row.Item("TaxD_DadPinH").ToString()
                AxRptA60.Formulas(Count) = "fNo9_106_1 = '" & IIf(val2 = "", " ", val2) & "'"
                Count = Count + 1

                val2 = row.Item("TaxD_MomPinH").ToString()
                AxRptA60.Formulas(Count) = "fNo9_106_3 = '" & IIf(val2 = "", " ", val2) & "'"
                Count = Count + 1

                val2 = row.Item("TaxD_DadPinHSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_106_2 = '" & IIf(val2 = "", " ", val2) & "'"
                Count = Count + 1

                val2 = row.Item("TaxD_MomPinHSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_106_4 = '" & IIf(val2 = "", " ", val2) & "'"
                Count = Count + 1

                ' From here on, each field sums a taxpayer column with its Spo counterpart, using
                ' the same blank rule as fNo9_103.
                amount = Val(row.Item("TaxD_Health").ToString())
                amount += Val(row.Item("TaxD_HealthSpo").ToString())
                val2 = row.Item("TaxD_Health").ToString() & row.Item("TaxD_HealthSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_108 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_InsAmt").ToString())
                amount += Val(row.Item("TaxD_InsAmtSpo").ToString())
                val2 = row.Item("TaxD_InsAmt").ToString() & row.Item("TaxD_InsAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_109 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_RetireInsAmt").ToString())
                amount += Val(row.Item("TaxD_RetireInsAmtSpo").ToString())
                val2 = row.Item("TaxD_RetireInsAmt").ToString() & row.Item("TaxD_RetireInsAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_110 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_PvdAmt").ToString())
                amount += Val(row.Item("TaxD_PvdAmtSpo").ToString())
                val2 = row.Item("TaxD_PvdAmt").ToString() & row.Item("TaxD_PvdAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_111 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_Saving").ToString())
                amount += Val(row.Item("TaxD_SavingSpo").ToString())
                val2 = row.Item("TaxD_Saving").ToString() & row.Item("TaxD_SavingSpo").ToString()
                ' fNo9_130 sits between fNo9_111 and fNo9_112 in slot order. Count tracks only
                ' slot position, so these blocks can be reordered without changing which value
                ' each named formula receives.
                AxRptA60.Formulas(Count) = "fNo9_130 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_RmfAmt").ToString())
                amount += Val(row.Item("TaxD_RmfAmtSpo").ToString())
                val2 = row.Item("TaxD_RmfAmt").ToString() & row.Item("TaxD_RmfAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_112 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_LtfAmt").ToString())
                amount += Val(row.Item("TaxD_LtfAmtSpo").ToString())
                val2 = row.Item("TaxD_LtfAmt").ToString() & row.Item("TaxD_LtfAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_113 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_RealEState").ToString())
                amount += Val(row.Item("TaxD_RealEStateSpo").ToString())
                val2 = row.Item("TaxD_RealEState").ToString() & row.Item("TaxD_RealEStateSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_121 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_RealEStateAmt").ToString())
                amount += Val(row.Item("TaxD_RealEStateAmtSpo").ToString())
                val2 = row.Item("TaxD_RealEStateAmt").ToString() & row.Item("TaxD_RealEStateAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_120 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_SsfAmt").ToString())
                amount += Val(row.Item("TaxD_SsfAmtSpo").ToString())
                val2 = row.Item("TaxD_SsfAmt").ToString() & row.Item("TaxD_SsfAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_115 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_Travel").ToString())
                amount += Val(row.Item("TaxD_TravelSpo").ToString())
                val2 = row.Item("TaxD_Travel").ToString() & row.Item("TaxD_TravelSpo").ToString()
                ' A few fields use descriptive formula names instead of the fNo9 numbering. The
                ' name before the equals sign is the report formula that receives the value.
                AxRptA60.Formulas(Count) = "buftravel = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_SongkranTravel").ToString())
                amount += Val(row.Item("TaxD_SongkranTravelSpo").ToString())
                val2 = row.Item("TaxD_SongkranTravel").ToString() & row.Item("TaxD_SongkranTravelSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_131 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_BuyGift").ToString())
                amount += Val(row.Item("TaxD_BuyGiftSpo").ToString())
                val2 = row.Item("TaxD_BuyGift").ToString() & row.Item("TaxD_BuyGiftSpo").ToString()
                AxRptA60.Formulas(Count) = "gift = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_Loan").ToString())
                amount += Val(row.Item("TaxD_LoanSpo").ToString())
                val2 = row.Item("TaxD_Loan").ToString() & row.Item("TaxD_LoanSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_114 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_BuyHealthIS").ToString())
                amount += Val(row.Item("TaxD_BuyHealthISSpo").ToString())
                val2 = row.Item("TaxD_BuyHealthIS").ToString() & row.Item("TaxD_BuyHealthISSpo").ToString()
                AxRptA60.Formulas(Count) = "Health = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_BuyCCTV").ToString())
                amount += Val(row.Item("TaxD_BuyCCTVSpo").ToString())
                val2 = row.Item("TaxD_BuyCCTV").ToString() & row.Item("TaxD_BuyCCTVSpo").ToString()
                AxRptA60.Formulas(Count) = "CCTV = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_DebitCard").ToString())
                amount += Val(row.Item("TaxD_DebitCardSpo").ToString())
                val2 = row.Item("TaxD_DebitCard").ToString() & row.Item("TaxD_DebitCardSpo").ToString()
                AxRptA60.Formulas(Count) = "DebitCard = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_HomeRepairs").ToString())
                amount += Val(row.Item("TaxD_HomeRepairsSpo").ToString())
                val2 = row.Item("TaxD_HomeRepairs").ToString() & row.Item("TaxD_HomeRepairsSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_132 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                amount = Val(row.Item("TaxD_CarRepairs").ToString())
                amount += Val(row.Item("TaxD_CarRepairsSpo").ToString())
                val2 = row.Item("TaxD_CarRepairs").ToString() & row.Item("TaxD_CarRepairsSpo").ToString()
                AxRptA60.Formulas(Count) = "fNo9_133 = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

                ' The total is read from the stored TaxD_SumAmt columns rather than summed from
                ' the fields above, so it shows whatever those two columns hold.
                amount = Val(row.Item("TaxD_SumAmt").ToString())
                amount += Val(row.Item("TaxD_SumAmtSpo").ToString())
                val2 = row.Item("TaxD_SumAmt").ToString() & row.Item("TaxD_SumAmtSpo").ToString()
                AxRptA60.Formulas(Count) = "total = '" & IIf(val2 = "", " ", amount.ToString("#,##0.00")) & "'"
                Count = Count + 1

            Next
            ' When TaxDeduction has more than one row, each row's 43 formulas are appended at
            ' later slots with the same names before the report file is attached here.
            AxRptA60.ReportFileName = PathPrint & "\Report_A61.rpt"
            AxRptA60.WindowTitle = " "
            ' Because Destination is crptToWindow, PrintReport sends the report to a maximized
            ' preview window with a blank title rather than to a printer.
            AxRptA60.WindowState = Crystal.WindowStateConstants.crptMaximized
            AxRptA60.Destination = Crystal.DestinationConstants.crptToWindow
            AxRptA60.PrintReport()
        End If


    End Sub

#End Region


End Class
