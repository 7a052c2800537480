' Maintains the dividend worksheet in PND434_DET for either the taxpayer or the spouse, and feeds
' its totals into the PND424 summary fields. btAddEditInc_Click or btAddEditSpo_Click set the
' shared Tflag, PAY_TYPE and tmpNIDTIN. dbToGrid then rebuilds the DataTable dT as data rows plus
' a dividend-total row and a tax-credit row, and sumUpdate computes those two rows and the summary
' text boxes. The editor panel (Fld, txtRemark and the stock list) writes one row through
' btSave_Click, keyed by PAY_TYPE, Nid and f434_No, and each save or delete reloads the grid.
' btExit_Click returns to the summary view, and disabling the form deletes both tables.
Imports Material.DB
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.SqlClient


Partial Public Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form


    Private Sub dbToGrid()
        Dim dbPath As String = "Config.ini"
        Dim db As New SQLiteDatabase(dbPath)
        Dim sql As String
        Dim rw, cl, sumRow, cr, num_row As Integer
        ' The object is built with "Config.ini" and then called with Flag.DBPath before any query;
        ' the other loaders below repeat this two-step setup.
        db.SQLiteDatabase(Flag.DBPath)
        ' tmpNIDTIN is derived from Tflag here, so the Inc and Spo buttons must set Tflag before
        ' calling this method.
        If Tflag = "Inc" Then

            tmpNIDTIN = Flag.Nid
        Else

            tmpNIDTIN = Flag.NidSpo
        End If
        ' Column order matches drawDT and the indexes used below: 0 number, 1 payer ID, 2–12 rate
        ' columns, 13 exempt, 14 non-credit, 15 total, 16 withholding, 17 remark. Quotes are
        ' doubled so the values stay inside the literals.
        sql = "SELECT f434_No,f434_Nid,f434_Rate50,f434_Rate30," &
                         "f434_Rate25,f434_Rate23,f434_Rate20,f434_Rate15," &
                         "f434_Rate125,f434_Rate115,f434_Rate10,f434_Rate3,f434_Rate1_5," &
                         "f434_RateExc,f434_NonCr,f434_Tot,f434_Wth,f434_Remark FROM PND434_DET " &
                         "WHERE PAY_TYPE='" & Replace(PAY_TYPE, "'", "''") & "' AND Nid ='" & Replace(tmpNIDTIN, "'", "''") & "'"
        Console.WriteLine("DataBase to ==> Data GridView ::" & sql)
        Dim tb As DataTable = db.GetDataTable(sql)

        ' drawDT always starts with two rows, a blank data row and a dividend-total row; the
        ' branches below reshape that into n data rows followed by the total row and the credit
        ' row.
        drawDT()     '########################################### วาด Table 
        ' With n rows, n − 1 placeholder rows are added so the first n rows can be overwritten
        ' with data, leaving one total row at index n. For n = 3: 2 + 2 = 4 rows, rows 0–2 are
        ' filled and row 3 stays a total row.
        If tb.Rows.Count > 1 Then        '   <======= Main
            For sumRow = 0 To tb.Rows.Count - 2       ' สร้างแถวรวมมูลค่าเงินปันผล
                dT.Rows.Add("", "รวมเงินปันผล")
            Next
            For rw = 0 To tb.Rows.Count - 1   ' เพิ่มข้อมูวใน Collection
                For cl = 0 To 17
                    If cl = 0 Or cl = 1 Or cl = 17 Then    'ข้อความ
                        dT.Rows(rw).Item(cl) = tb.Rows(rw).Item(cl)
                    Else
                        ' Non-empty amounts get two decimals and thousands separators. DBNull
                        ' turns into an empty string and stays blank, and text that strTDcm cannot
                        ' convert shows as 0.00.
                        If tb.Rows(rw).Item(cl).ToString() <> "" Or 0 Then
                            dT.Rows(rw).Item(cl) = Format(strTDcm(tb.Rows(rw).Item(cl)), "##,##0.00")

                        Else
                            dT.Rows(rw).Item(cl) = ""
                        End If
                    End If
                Next
            Next

            ' Two more rows make n + 3. Removing index Count − 2 drops the total row just added,
            ' so n = 3 ends with rows 0–2 as data, 3 as total and 4 as credit, the layout
            ' sumUpdate expects.
            If tb.Rows.Count > 1 Then
                dT.Rows.Add("", "รวมเงินปันผล")
                dT.Rows.Add("", "เครดิตภาษี")

            End If
            dT.Rows.RemoveAt(dT.Rows.Count - 2)


            dGv1.DataSource = dT

        ElseIf tb.Rows.Count = 1 Then   '   <================= Shot

            For rw = 0 To tb.Rows.Count - 1   ' เพิ่มข้อมูวใน Collection
                For cl = 0 To 17
                    If cl = 0 Or cl = 1 Or cl = 17 Then    'ข้อความ
                        dT.Rows(rw).Item(cl) = tb.Rows(rw).Item(cl)
                    Else
                        If tb.Rows(rw).Item(cl).ToString() <> "" Or 0 Then
                            dT.Rows(rw).Item(cl) = Format(strTDcm(tb.Rows(rw).Item(cl)), "##,##0.00")

                        Else
                            dT.Rows(rw).Item(cl) = ""
                        End If
                    End If
                Next
            Next

            ' A single row reuses drawDT's blank row 0. Row 1 is then replaced so the total and
            ' credit rows are appended in order, giving 3 rows.
            dT.Rows.RemoveAt(1)
            dT.Rows.Add("", "รวมเงินปันผล")
            dT.Rows.Add("", "เครดิตภาษี")
            dGv1.DataSource = dT
        End If

        ' With no stored rows neither branch runs: dT keeps only its blank and total rows, so
        ' sumUpdate gets a last data index of −1 and only resets the text boxes to 0.00.
        sumUpdate()

    End Sub

    Private Sub drawDT()
        ' ตารางว่าง: 18 คอลัมน์ตามลำดับของ query ใน dbToGrid, แถวข้อมูลว่าง 1 แถว และแถวรวม
        dT = New DataTable
        For Each colName As String In {"ลำดับ", "เลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินปันผล", "ร้อยละ 50", "ร้อยละ 30",
                                       "ร้อยละ 25", "ร้อยละ 23", "ร้อยละ 20", "ร้อยละ 15", "ร้อยละ 12.5", "ร้อยละ 11.5",
                                       "ร้อยละ 10", "ร้อยละ 3", "ร้อยละ 1.5", "ยกเว้นภาษี", "ไม่ได้รับเครดิตภาษี", "รวม",
                                       "ภาษีหัก ณ ที่จ่าย", "หมายเหตุ"}
            dT.Columns.Add(colName)
        Next
        ' The blank row and the total row are placeholders that dbToGrid overwrites or removes.
        ' The grid is bound right away, so an empty sheet still shows.
        dT.Rows.Add("", "")
        dT.Rows.Add("", "รวมเงินปันผล")
        dGv1.DataSource = dT
    End Sub

    Private Sub sumUpdate()
        ' แถว Count - 2 = รวมเงินปันผล, แถว Count - 1 = เครดิตภาษี (ร้อยละ 50 ไม่ได้รับเครดิตภาษี)
        Dim rate() As Decimal = {50, 30, 25, 23, 20, 15, 12.5, 11.5, 10, 3, 1.5}
        Dim sumCl, crd, sumCrd, sumTot, sumWth As Decimal
        ' Count − 3 is the last data row because the total and credit rows are always the final
        ' two. Amounts are read back from their formatted text through strTDcm.
        Dim lastRow As Integer = dT.Rows.Count - 3
        For cl As Integer = 2 To 16
            sumCl = 0
            For rw As Integer = 0 To lastRow
                sumCl = sumCl + strTDcm(dT.Rows(rw).Item(cl))
            Next
            crd = 0
            ' rate(cl − 2) maps column 3 to 30% through column 12 to 1.5%; column 2 (50%) and
            ' columns 13–16 get no credit. Credit is sum × r / (100 − r), so 7,000.00 at 30% gives
            ' 7,000 × 30 / 70 = 3,000.00.
            If cl >= 3 And cl <= 12 Then crd = Math.Round(sumCl * rate(cl - 2) / (100 - rate(cl - 2)), 2)
            sumCrd = sumCrd + crd
            If cl = 15 Then sumTot = sumCl
            If cl = 16 Then sumWth = sumCl
            If lastRow >= 0 Then
                ' Zero sums are written as blanks, so empty columns stay empty in both summary
                ' rows.
                dT.Rows(lastRow + 1).Item(cl) = IIf(sumCl <> 0, Format(sumCl, "##,##0.00"), "")
                dT.Rows(lastRow + 2).Item(cl) = IIf(crd <> 0, Format(crd, "##,##0.00"), "")
            End If
        Next
        ' After the loop, the total column of the credit row is overwritten with the sum of all
        ' credits, replacing the blank the loop wrote there.
        If lastRow >= 0 Then dT.Rows(lastRow + 2).Item(15) = IIf(sumCrd <> 0, Format(sumCrd, "##,##0.00"), "")
        txtSumDivd.Text = Format(sumTot, "##,##0.00")
        txtTaxPay.Text = Format(sumWth, "##,##0.00")
        txtSumTaxCrd.Text = Format(sumCrd, "##,##0.00")
        ' Net is withholding plus credit: 1,000.00 withheld and 3,000.00 of credit give 4,000.00.
        txtNet.Text = Format(sumWth + sumCrd, "##,##0.00")
    End Sub

    ''' <summary>
    ''' Any value CDec rejects, such as an empty string, DBNull or non-numeric text, becomes 0. This
    ''' keeps sums and row numbers read from grid cells from throwing.
    ''' </summary>
    Private Function strTDcm(ByVal obj As Object) As Decimal
        Try
            Return CDec(obj)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Runs on every resize. Forcing Maximized keeps the form full-size, and FlowLayoutPanel3 is
    ''' then placed where Material.InterfaceControl computes from the form and panel sizes.
    ''' </summary>
    Private Sub AutosetLocation() Handles Me.Resize
        Me.WindowState = FormWindowState.Maximized
        Dim CIL As New Material.InterfaceControl With {.frmSize = Me.Size, .ObjSize = Me.FlowLayoutPanel3.Size}
        FlowLayoutPanel3.Location = CIL.CalculateLayoutX
        With FrmMain
            If .Submenu_Outside.Visible Then
                ' FrmMain's outside submenu is placed against the panel's left edge, overlapping
                ' it by one pixel.
                .Submenu_Outside.Left = FlowLayoutPanel3.Left - .Submenu_Outside.Width + 1
            End If
        End With
    End Sub

    ''' <summary>
    ''' The payer ID may not equal the taxpayer's own Flag.Nid. If it differs,
    ''' Human.ChkHumanID_Income_Alert checks it, and a failed check empties the box. btSave_Click
    ''' repeats both checks.
    ''' </summary>
    Private Sub txtPin_Leave(sender As Object, e As EventArgs) Handles txtPin.Leave
        '------------------------------------------------------------------------------ check  same txtNID Human ID 
        If txtPin.Text <> "" Then
            If txtPin.Text = Flag.Nid Then
                Msg.Show("E0299", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtPin.Text = ""
                txtPin.Focus()
            ElseIf Not Human.ChkHumanID_Income_Alert(txtPin.Text, "ผู้มีเงินได้", True, "", fb) Then
                txtPin.Text = ""
            End If
        End If

    End Sub
    ''' <summary>
    ''' Also handles txtPin.Leave. sender is used late-bound through ValueDbl and Text.
    ''' </summary>
    Private Sub txtChk0(sender As Object, e As EventArgs) Handles txt10.Leave, txt15.Leave, txt25.Leave, txt115.Leave, txt20.Leave,
                    txt30.Leave, txt125.Leave, txt23.Leave, txt50.Leave, txtPin.Leave, txtNoCredit.Leave, txtExc.Leave, txt1_5.Leave, txt3.Leave
        ' Text that is present but evaluates to zero, such as 0.00, is rejected with E0337 and
        ' emptied, so an entered amount is either nonzero or blank.
        If sender.ValueDbl = 0 And sender.Text <> "" Then
            Msg.Show("E0337", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")

            sender.Text = ""
            Exit Sub
        End If

    End Sub

    Private Sub txtFld_Changed(sender As Object, e As EventArgs) Handles txt10.TextChanged, txt15.TextChanged, txt25.TextChanged,
                txt115.TextChanged, txt20.TextChanged, txt30.TextChanged, txt125.TextChanged, txt23.TextChanged, txt50.TextChanged,
                txtPin.TextChanged, txtNoCredit.TextChanged, txtExc.TextChanged, txt1_5.TextChanged, txt3.TextChanged

        Dim newCnt As Integer = 0

        For i As Integer = 1 To 13  ' นับรายการมีค่า > 0
            If Fld(i).Text <> "" Then
                newCnt = newCnt + 1
            End If
        Next
        ' Save is enabled only when Fld(0), which btEdit_Click fills from the payer ID column, has
        ' text and at least one of Fld(1)–Fld(13) has text. Both other cases disable it.
        If Fld(0).Text <> "" And newCnt > 0 Then
            btSave.Enabled = True
        ElseIf Fld(0).Text <> "" And newCnt < 1 Then
            btSave.Enabled = False
        Else
            btSave.Enabled = False
        End If
    End Sub

    Private Sub getDivStock()
        Dim dbPath As String = "Config.ini"
        Dim db As New SQLiteDatabase(dbPath)
        Dim sql As String
        db.SQLiteDatabase(Flag.DBPath)
        sql = "SELECT * FROM STOCK_MASTER WHERE stock_group ='1' AND stock_status ='1'"
        ' tbStock keeps the active group-1 stocks in the same order as cbDivStock. Item 0 is a
        ' placeholder, so item i maps to tbStock row i − 1.
        tbStock = db.GetDataTable(sql)
        Dim i_cnt As Integer
        ' The loop runs to Rows.Count inclusive because of the placeholder offset.
        ' cbDivStock_SelectedIndexChanged and btEdit_Click rely on the same shift.
        For i_cnt = 0 To tbStock.Rows.Count
            If i_cnt = 0 Then
                cbDivStock.Items.Insert(0, "----- กรุณาเลือก -----")
            Else
                ' The item text is the short name, one space, then the Thai name;
                ' cbDivStock_SelectedIndexChanged splits it at that first space.
                cbDivStock.Items.Insert(i_cnt, tbStock.Rows(i_cnt - 1).Item("STOCK_SHOT_NAME") & " " & tbStock.Rows(i_cnt - 1).Item("STOCK_THAI_NAME"))
            End If
        Next
        cbDivStock.SelectedIndex = 0
    End Sub
    Private Sub cbDivStock_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbDivStock.SelectedIndexChanged
        Dim dbPath As String = "Config.ini"
        Dim db As New SQLiteDatabase(dbPath)
        db.SQLiteDatabase(Flag.DBPath)
        Dim startPos As Integer = 0 'อักษรแรก
        Dim stocknid As String

        ' Any index other than the placeholder picks tbStock row index − 1. Its STOCK_NID is
        ' copied into txtPin, f434_StockList and the label.
        If cbDivStock.SelectedIndex > 0 Then
            stocknid = tbStock.Rows(cbDivStock.SelectedIndex - 1).Item("STOCK_NID")
            txtPin.Text = stocknid
            f434_StockList = stocknid
            LbStockNID.Text = f434_StockList

            startPos = InStr(cbDivStock.Text, " ")

            ' InStr is 1-based, so startPos − 1 is the length before the first space. For "ABC
            ' xyz", InStr gives 4 and the short name is "ABC".
            f434_shortName = cbDivStock.Text.Substring(0, startPos - 1)
        Else
            stocknid = ""
            ' Returning to the placeholder clears the label but leaves txtPin and f434_StockList
            ' as they were.
            LbStockNID.Text = ""
        End If


        If cbDivStock.SelectedIndex <> -1 And cbDivStock.Items.Count <> 0 Then
            Dim toollp As String = cbDivStock.SelectedItem.ToString
            toolTipMain.SetToolTip(cbDivStock, toollp)
        End If


    End Sub

    ''' <summary>
    ''' Both buttons share this handler. Type "1" takes the payer from the stock list and locks
    ''' txtPin. Type "2" lets the user type a payer ID, resets the list to its placeholder and
    ''' clears txtPin.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            f434_StockType = "1"
            RadioButton2.Checked = False
            cbDivStock.Enabled = True
            txtPin.Enabled = False
            txtPin.ReadOnly = True

        ElseIf RadioButton2.Checked = True Then
            f434_StockType = "2"
            RadioButton1.Checked = False
            ' Setting index 0 raises cbDivStock_SelectedIndexChanged, which blanks the label
            ' before txtPin is cleared below.
            cbDivStock.SelectedIndex = 0
            cbDivStock.Enabled = False
            txtPin.Enabled = True
            txtPin.ReadOnly = False
            txtPin.Text = ""
        End If
    End Sub

    Private Sub Row100()
        ' RowCount includes the two summary rows as well as the data rows.
        If dGv1.RowCount > 501 Then 'ปิดปุ่มไม่ให้เพิ่มรายการเกิน 500 แถว
            btAdd.Enabled = False
        Else
            btAdd.Enabled = True
        End If
    End Sub

    Private Sub btAddEditInc_Click(sender As Object, e As EventArgs) Handles btAddEditInc.Click
        ' Tflag, tmpNIDTIN and PAY_TYPE are read by dbToGrid, btSave_Click and btDelete_Click, so
        ' they are set before the grid loads. btAddEditIncSpo tells ClearValOnPanel which party's
        ' fields to clear.
        btAddEditIncSpo = "Inc"
        FlowLayoutPanel1.Visible = True
        FlowLayoutPanel2.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        IControlNaviUnder1.Visible = False
        FlowLayoutPanel1.Location = New Point(0, 2)
        Tflag = "Inc"
        tmpNIDTIN = Flag.Nid
        PAY_TYPE = "0"

        If PAY_TYPE = 0 Then
            own = "ของผู้มีเงินได้"
        Else
            own = "ของคู่สมรส"
        End If

        Label37.Visible = False
        LbInc.Visible = False
        LbSpo.Visible = False
        LbIncome.Visible = False
        LbIncomeSpo.Visible = False
        LbTaxInc.Visible = False
        LbTaxSpo.Visible = False
        'ใส่ข้อมูล
        dbToGrid()
        Row100()
    End Sub

    Private Sub btExit_Click(sender As Object, e As EventArgs) Handles btExit.Click
        Dim dbPath As String = "Config.ini"
        Dim db As New SQLiteDatabase(dbPath)
        Dim sql As String
        Dim tb As DataTable
        Dim fldControl As Object

        db.SQLiteDatabase(Flag.DBPath)
        sql = "SELECT f434_No,f434_Nid,f434_Rate50,f434_Rate30," &
                         "f434_Rate25,f434_Rate23,f434_Rate20,f434_Rate15," &
                         "f434_Rate125,f434_Rate115,f434_Rate10,f434_Rate3,f434_Rate1_5," &
                         "f434_RateExc,f434_NonCr,f434_Tot,f434_Wth,f434_Remark FROM PND434_DET "

        ' The query has no WHERE clause, so the branch below depends on whether either party has
        ' any worksheet row.
        tb = db.GetDataTable(sql)

        FlowLayoutPanel1.Visible = False
        FlowLayoutPanel2.Visible = False
        FlowLayoutPanel1.Location = New Point(0, 1000)
        If tb.Rows.Count > 0 Then
            Panel6.Visible = True
            Panel7.Visible = True
            Panel8.Visible = True

            IControlNaviUnder1.Visible = True

            FlowLayoutPanel3.Controls.Add(Panel8)
            FlowLayoutPanel3.Controls.Add(Panel6)
            FlowLayoutPanel3.Controls.Add(Panel7)
            FlowLayoutPanel3.Controls.Add(IControlNaviUnder1)
            Label37.Visible = True
            LbInc.Visible = True
            LbSpo.Visible = True
            LbIncome.Visible = True
            LbIncomeSpo.Visible = True
            LbTaxInc.Visible = True
            LbTaxSpo.Visible = True
            ' setValue runs before chkPageInput. saveDB424 writes the summary only when
            ' chkPageInput leaves pageInput True.
            setValue()
            chkPageInput()
            If pageInput Then saveDB424()
        Else
            ' With no rows at all, the current party's derived summary fields are cleared first.
            ' Panel7 is then placed at the top without Panel6.
            ClearValOnPanel()
            Panel6.Visible = False
            Panel7.Location = New Point(0, 60)
            Panel7.Visible = True
            Panel8.Visible = True
            IControlNaviUnder1.Visible = True
            Label37.Visible = True
            LbInc.Visible = True
            LbSpo.Visible = True
            LbIncome.Visible = True
            LbIncomeSpo.Visible = True
            LbTaxInc.Visible = True
            LbTaxSpo.Visible = True
            ' iFld is the array ClearValOnPanel just selected; if btAddEditIncSpo is neither
            ' value, it still holds the array last assigned.
            For Each fldControl In iFld      'ล้างเมื่อไม่มีข้อมูลเท่านั้น
                fldControl.Text = ""
            Next
        End If
        Label37.Visible = True
        LbInc.Visible = True
        chkSheet = True

        ' AutosetLocation is called directly because only panel visibility changed, not the form
        ' size.
        AutosetLocation()
    End Sub
    Private Sub ClearValOnPanel()
        ' Sets the shared iFld that the Leave handlers and btExit_Click also use. Indexes 12–18
        ' and 31–33 are cleared for the party named by btAddEditIncSpo.
        If btAddEditIncSpo = "Inc" Then
            iFld = taxPayerInc
            For i As Integer = 12 To 18
                iFld(i).Text = ""
            Next
            For i As Integer = 31 To 33
                iFld(i).Text = ""
            Next
        ElseIf btAddEditIncSpo = "Spo" Then
            iFld = taxPayerSpo
            For i As Integer = 12 To 18
                iFld(i).Text = ""
            Next
            For i As Integer = 31 To 33
                iFld(i).Text = ""
            Next
        End If
    End Sub

    Private Sub btAddEditSpo_Click(sender As Object, e As EventArgs) Handles btAddEditSpo.Click
        ' Same sequence as btAddEditInc_Click, but for the spouse: PAY_TYPE "1" and Flag.NidSpo.
        btAddEditIncSpo = "Spo"
        FlowLayoutPanel1.Visible = True
        FlowLayoutPanel2.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        IControlNaviUnder1.Visible = False
        FlowLayoutPanel1.Location = New Point(0, 2)
        Tflag = "Spo"
        tmpNIDTIN = Flag.NidSpo
        PAY_TYPE = "1"
        Label37.Visible = False 'จ่ายให้
        LbInc.Visible = False   'สำหรับ
        LbSpo.Visible = False
        LbIncome.Visible = False
        LbIncomeSpo.Visible = False
        LbTaxInc.Visible = False
        LbTaxSpo.Visible = False

        'ใส่ข้อมูล
        dbToGrid()
        Row100()
    End Sub

    Private Sub btAdd_Click(sender As Object, e As EventArgs) Handles btAdd.Click
        ' −1 makes btSave_Click insert a new row. The fields are cleared through btCancle_Click
        ' before the editor is shown; if RadioButton1 is already checked, its CheckedChanged
        ' handler does not run again.
        CurSelctRowIndex = -1
        btCancle_Click(sender, e)
        RadioButton1.Checked = True
        FlowLayoutPanel2.Visible = True
    End Sub

    Private Sub btEdit_Click(sender As Object, e As EventArgs) Handles btEdit.Click
        ' เฉพาะแถวข้อมูล (ไม่ใช่แถวรวมเงินปันผล / เครดิตภาษี)
        If dGv1.CurrentRow Is Nothing OrElse dGv1.CurrentRow.Index >= dT.Rows.Count - 2 Then Exit Sub
        CurSelctRowIndex = dGv1.CurrentRow.Index
        Dim pin As String = Util.ChkNull(dT.Rows(CurSelctRowIndex).Item(1))
        ' A payer ID found in tbStock is reselected in the list. The combo index is its tbStock
        ' position plus 1 for the placeholder, and the resulting SelectedIndexChanged fills
        ' txtPin.
        Dim stock = From r As DataRow In tbStock.Rows Where r("STOCK_NID").ToString = pin
        If stock.Count > 0 Then
            RadioButton1.Checked = True
            cbDivStock.SelectedIndex = tbStock.Rows.IndexOf(stock(0)) + 1
        Else
            RadioButton2.Checked = True
        End If
        ' Fld(i) receives column i + 1: Fld(0) gets the payer ID and Fld(1)–Fld(13) get the
        ' amounts from 50% through non-credit, in their formatted text. Total and withholding are
        ' not loaded because btSave_Click recomputes them.
        For i As Integer = 0 To 13
            Fld(i).Text = Util.ChkNull(dT.Rows(CurSelctRowIndex).Item(i + 1))
        Next
        txtRemark.Text = Util.ChkNull(dT.Rows(CurSelctRowIndex).Item(17))
        FlowLayoutPanel2.Visible = True
    End Sub

    Private Sub btDelete_Click(sender As Object, e As EventArgs) Handles btDelete.Click
        If dGv1.CurrentRow Is Nothing OrElse dGv1.CurrentRow.Index >= dT.Rows.Count - 2 Then Exit Sub
        If MsgBox("W0028: " & Msg.MsgCode("W0028"), MsgBoxStyle.YesNo, "ข้อความแจ้งเตือน") <> MsgBoxResult.Yes Then Exit Sub
        Dim db As New SQLiteDatabase(Flag.DBPath)
        ' The row is matched by its number, PAY_TYPE and tmpNIDTIN. The number comes from grid
        ' column 0 through strTDcm.
        db.ExecuteNonQuery("delete from PND434_DET where f434_No = @p0 and PAY_TYPE = @p1 and Nid = @p2",
                           CInt(strTDcm(dT.Rows(dGv1.CurrentRow.Index).Item(0))), PAY_TYPE, tmpNIDTIN)
        dbToGrid()
        Row100()
    End Sub

    Private Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Dim db As New SQLiteDatabase(Flag.DBPath)
        ' @pN binds to val(N): 0 payer ID, 1–13 amounts, 14 total, 15 withholding, 16 remark, 17
        ' type, 18 stock list, 19 PAY_TYPE, 20 Nid, 21 row number. This list must stay aligned
        ' with both statements below.
        Dim col() As String = {"f434_Nid", "f434_Rate50", "f434_Rate30", "f434_Rate25", "f434_Rate23", "f434_Rate20", "f434_Rate15",
                               "f434_Rate125", "f434_Rate115", "f434_Rate10", "f434_Rate3", "f434_Rate1_5", "f434_RateExc", "f434_NonCr",
                               "f434_Tot", "f434_Wth", "f434_Remark", "f434_StockType", "f434_StockList", "PAY_TYPE", "Nid", "f434_No"}
        Dim val As New List(Of Object) From {txtPin.Text}
        Dim tot As Decimal = 0
        If txtPin.Text = Flag.Nid Then
            Msg.Show("E0299", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Exit Sub
        End If
        If Not Human.ChkHumanID_Income_Alert(txtPin.Text, "ผู้มีเงินได้", True, "", fb) Then Exit Sub
        ' รวม = เงินปันผลทุกอัตรา + ไม่ได้รับเครดิตภาษี (ไม่รวมยกเว้นภาษี); ภาษีหัก ณ ที่จ่ายร้อยละ 10 ของรวม
        For i As Integer = 1 To 13
            If i <> 12 Then tot = tot + Fld(i).ValueDec
            ' i = 12 is the exempt column and is left out of the total. Blank fields are stored as
            ' DBNull, filled ones as their numeric value.
            val.Add(If(Fld(i).Text <> "", CObj(Fld(i).ValueDbl), DBNull.Value))
        Next
        ' Rejects a row whose amounts, exempt included, are all zero.
        If tot + Fld(12).ValueDec = 0 Then
            Msg.Show("E0337", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Exit Sub
        End If
        ' For example, 5,000.00 at 10% plus 1,000.00 non-credit gives a total of 6,000.00 and
        ' withholding of 600.00. The stock list is kept only for type "1".
        val.AddRange({tot, Math.Round(tot * 0.1D, 2), txtRemark.Text, f434_StockType, IIf(f434_StockType = "1", f434_StockList, ""), PAY_TYPE, tmpNIDTIN})
        If CurSelctRowIndex >= 0 Then
            ' แก้ไขแถวเดิม (ตำแหน่งในตารางคงเดิม)
            val.Add(CInt(strTDcm(dT.Rows(CurSelctRowIndex).Item(0))))
            ' Take(19) sets columns 0–18, while parameters 19–21 (PAY_TYPE, Nid, f434_No) form the
            ' key, so an edited row keeps its number.
            db.ExecuteNonQuery("update PND434_DET set " & String.Join(", ", col.Take(19).Select(Function(c, i) c & " = @p" & i)) &
                               " where PAY_TYPE = @p19 and Nid = @p20 and f434_No = @p21", val.ToArray())
        Else
            ' A new row gets one more than the highest f434_No in the whole table, across both
            ' parties. An empty table returns NULL, which strTDcm turns into 0, so the first row
            ' is 1.
            val.Add(CInt(strTDcm(db.GetDataTable("select max(f434_No) from PND434_DET").Rows(0)(0))) + 1)
            db.ExecuteNonQuery("insert into PND434_DET (" & String.Join(", ", col) & ") values (" &
                               String.Join(", ", col.Select(Function(c, i) "@p" & i)) & ")", val.ToArray())
        End If
        btCancle_Click(sender, e)
        dbToGrid()
        Row100()
    End Sub

    Private Sub btCancle_Click(sender As Object, e As EventArgs) Handles btCancle.Click
        FlowLayoutPanel2.Visible = False
        For Each fldControl In Fld
            fldControl.Text = ""
        Next
        txtRemark.Text = ""
        ' Setting the placeholder raises cbDivStock_SelectedIndexChanged, which clears the stock
        ' label.
        cbDivStock.SelectedIndex = 0
    End Sub

    Private Sub btClear_Click(sender As Object, e As EventArgs) Handles btClear.Click
        FrmMain.NaviRemoveCur_MenuClick(sender, "")
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
        ' ปิดฟอร์ม = ล้างข้อมูลทั้งหน้า (กระดาษทำการและสรุปของทั้งสองฝ่าย)
        If Not Me.Enabled And Not Material.Design.ToggledByDialog() Then
            Dim db As New SQLiteDatabase(Flag.DBPath)
            db.ExecuteNonQuery("delete from PND434_DET")
            db.ExecuteNonQuery("delete from PND424")
            For i As Integer = 0 To 35
                taxPayerInc(i).Text = ""
                taxPayerSpo(i).Text = ""
            Next
            pageInput = False
        End If
    End Sub

    Private Sub txtSub65_Leave(sender As Object, e As EventArgs) Handles txtSub65Inc.Leave, txtSub65Spo.Leave
        ' ยกเว้น 65 ปี (ช่อง 13) ไม่เกินรวมเงินปันผล (12) และรวมทุกเงินได้ไม่เกิน 190,000
        Dim db As New SQLiteDatabase(Flag.DBPath)
        ' The sender's identity picks the spouse or taxpayer field array, stored in the shared
        ' iFld.
        Dim spo As Boolean = sender Is txtSub65Spo
        iFld = IIf(spo, taxPayerSpo, taxPayerInc)
        If sender.Text <> "" Then
            ' Any new entry first nulls that party's stored 65-year amount in every PND424 row,
            ' before the checks below can reject it.
            db.ExecuteNonQuery(IIf(spo, "update PND424 set f424_65AmtSpo = null", "update PND424 set f424_65Amt = null"))
            If sender.ValueDbl > iFld(12).ValueDbl Then
                Msg.Show("E0053", IIf(spo, "คู่สมรส", "ของผู้มีเงินได้"), "ข้อความปฏิเสธ")
                sender.Text = ""
            ElseIf Not If(spo, Util.ChkWife65Amt(sender.ValueDbl), Util.ChkPerson65Amt(sender.ValueDbl)) Then
                sender.Text = ""
            End If
        End If
        ' Field 14 is field 12 minus field 13, and field 18 is 14 plus 17, recomputed even when
        ' the entry was cleared. For example, 100,000 with 30,000 exempt gives 70,000, and with
        ' 5,000 in field 17, field 18 becomes 75,000.
        iFld(14).Text = iFld(12).ValueDbl - iFld(13).ValueDbl
        iFld(18).Text = iFld(14).ValueDbl + iFld(17).ValueDbl
        iFld(14).SetFormat()
        iFld(18).SetFormat()
        chkPageInput()
        If pageInput Then saveDB424()
    End Sub

    Private Sub txtWthExc65_Leave(sender As Object, e As EventArgs) Handles txtWthExc65Inc.Leave, txtWthExc65Spo.Leave
        ' ส่วนของเครดิตภาษีที่ได้รับยกเว้น (ช่อง 16) ไม่เกินเครดิตภาษี (15)
        Dim spo As Boolean = sender Is txtWthExc65Spo
        iFld = IIf(spo, taxPayerSpo, taxPayerInc)
        If sender.Text <> "" AndAlso sender.ValueDbl > iFld(15).ValueDbl Then
            Msg.Show("E0053", IIf(spo, "คู่สมรส", "ของผู้มีเงินได้"), "ข้อความปฏิเสธ")
            sender.Text = ""
        End If
        ' Field 17 is 15 minus 16, and 18 is recomputed from 14 and 17, so field 18 stays
        ' consistent whichever Leave handler ran last.
        iFld(17).Text = iFld(15).ValueDbl - iFld(16).ValueDbl
        iFld(18).Text = iFld(14).ValueDbl + iFld(17).ValueDbl
        iFld(17).SetFormat()
        iFld(18).SetFormat()
        ' Saving follows the same pageInput check as btExit_Click.
        chkPageInput()
        If pageInput Then saveDB424()
    End Sub

End Class
