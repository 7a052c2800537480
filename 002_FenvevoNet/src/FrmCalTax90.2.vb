' Drives a tax-calculation form page. On activation it enables or clears entry fields according to
' flags set elsewhere: the send type, the spouse income type, and the education, donation,
' flood-donation and housing exemptions. It then reruns the leave handlers and the CalNo
' calculations so the totals match only the fields left active. On load with Flag.Edit set, it
' refills the fields from the first TaxCal90 row and recomputes. SaveData writes the fields back
' by deleting every TaxCal90 row and inserting one new row, and CalFloodDonate derives the flood
' deduction that feeds CalNo7.
Imports Fenvevo.Net.Util
Imports Material.DB
Imports Fenvevo.Net.Flag
Imports Fenvevo.Net.Flag.inc
Partial Public Class FrmCalTax90
    Inherits System.Windows.Forms.Form

    Private Sub FrmCalTax90_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Panel1.Location = New Point(3, 3)
        AutoScroll = True
        FrmMain.IncomeMenuVisible(False, 0)
        SelectData()
        ' Send type "1" locks and empties boxes 90/91 and the paid amount. Type "2" only
        ' re-enables them and does not restore any values. Any other value leaves their state as
        ' it was.
        If Flag.inc._sendType = "1" Then
            IChkBox90.Enabled = False
            IChkBox90.CheckState = CheckState.Unchecked
            IChkBox91.Enabled = False
            IChkBox91.CheckState = CheckState.Unchecked
            ITextAdd.Text = ""
            ITextAdd.Enabled = False
        ElseIf Flag.inc._sendType = "2" Then
            IChkBox90.Enabled = True
            IChkBox91.Enabled = True
            ITextAdd.Enabled = True
        End If
        ' The spouse panel shows only for spouse income types "1" and "3". Otherwise the spouse
        ' housing texts are emptied, so SaveData skips their columns, and Panel3 moves to a fixed
        ' position.
        If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Then
            PanelWife.Visible = True
        Else
            PanelWife.Visible = False
            ITextBuildAmtSpo.Text = ""
            ITextCalBldSpo.Text = ""
            Panel3.Location = New Point(3, 446)
        End If
        If Flag.ExSport Then
            ITextCurrency8.Enabled = True
        Else
            ITextCurrency8.Text = ""
            ITextCurrency8.Enabled = False
        End If
        If Flag.ExDonate Then
            ITextDonate.Enabled = True
        Else
            ITextDonate.Text = ""
            ITextDonate.Enabled = False
        End If

        ' The flood donation box stays visible but read-only when its exemption is off, unlike the
        ' other inputs, which are disabled; its text is still cleared.
        txtInputFloodDonate.ReadOnly = Not Flag.ExFloodDonat
        If Flag.ExFloodDonat = False Then
            txtInputFloodDonate.Clear()
        End If


        ' The own and spouse housing fields are switched together. When the flag is off, all four
        ' are emptied before being disabled.
        If Flag.ExHome Then
            ITextBuildAmt.Enabled = True
            ITextCalBld.Enabled = True
            ITextBuildAmtSpo.Enabled = True
            ITextCalBldSpo.Enabled = True
        Else
            ITextBuildAmt.Text = ""
            ITextCalBld.Text = ""
            ITextBuildAmtSpo.Text = ""
            ITextCalBldSpo.Text = ""
            ITextBuildAmt.Enabled = False
            ITextCalBld.Enabled = False
            ITextBuildAmtSpo.Enabled = False
            ITextCalBldSpo.Enabled = False
        End If

        ' AutoScrollPosition.Y is zero or negative once scrolled, so this keeps the layout panel
        ' in step with the current scroll offset.
        MainLayoutPanel.Location = New Point(MainLayoutPanel.Location.X, Me.AutoScrollPosition.Y)
        ' These calls run after the clears above so the derived totals drop any values just
        ' emptied.
        ITextCurrency8_Leave()
        ITextDonate_Leave()
        IText9394_Leave()
        CalNet()
        CalNo14()
        CalNo16()
        CalNo18()

    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ' Disabling the form ("ล้างข้อความ") clears the entry fields and works the totals out again.
        If Not Enabled And Not Material.Design.ToggledByDialog() Then
            ClearData()
        End If
    End Sub

    ''' <summary>
    ''' The deduction is 1.5 times the amount entered, capped at the input box's LimitMax. For
    ''' example, 100,000 gives 150,000; with LimitMax 120,000 it becomes 120,000.
    ''' </summary>
    Private Sub CalFloodDonate()
        If txtInputFloodDonate.TextLength > 0 Then
            ' Amounts over 3,000,000,000 are rejected. Both boxes are cleared and focus returns to
            ' the input, so the remainder below equals TotalNo5.
            If txtInputFloodDonate.ValueDec() > 3000000000 Then
                Msg.Show("E1107", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : txtThinkFloodDonate.Clear() : txtInputFloodDonate.Clear() : txtInputFloodDonate.Focus()
            Else
                ' Amounts from 1,000,000,000 up to 3,000,000,000 only raise a warning, and the
                ' calculation continues.
                If txtInputFloodDonate.ValueDec >= 1000000000 Then
                    Msg.Show("W1112", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                End If
                ' A LimitMax of zero or less becomes a cap of 0, so any positive amount then
                ' yields a deduction of 0.
                Dim _Max As Double = IIf(txtInputFloodDonate.LimitMax <= 0, 0, txtInputFloodDonate.LimitMax)
                If txtInputFloodDonate.ValueDbl * 1.5 > _Max Then
                    txtThinkFloodDonate.Text = _Max
                Else
                    txtThinkFloodDonate.Text = txtInputFloodDonate.ValueDbl * 1.5
                End If

                txtThinkFloodDonate.SetFormat("#,##0.00")
            End If
        Else
            ' Empty input clears the deduction, leaving the remainder equal to the full TotalNo5
            ' value.
            If txtThinkFloodDonate.TextLength > 0 Then txtThinkFloodDonate.Clear()
        End If

        ' Remainder is TotalNo5 minus the deduction; for example, 500,000 − 120,000 = 380,000.
        ' CalNo7 then runs with it.
        txtAfetFloodDonate.Text = ITextTotalNo5.ValueDec - txtThinkFloodDonate.ValueDec
        If txtAfetFloodDonate.Text IsNot Nothing Then
            txtAfetFloodDonate.SetFormat("#,##0.00")
        End If
        CalNo7()
    End Sub

    ''' <summary>
    ''' Resets the user-entered amounts and boxes 90/91, then reruns only the donation leave handler
    ''' to recompute the totals that depend on it.
    ''' </summary>
    Private Sub ClearData()
        ITextCurrency8.Text = ""
        ITextDonate.Text = ""
        ITextBuildAmt.Text = ""
        ITextBuildAmtSpo.Text = ""
        ITextCalBld.Text = ""
        ITextCalBldSpo.Text = ""
        IText9394.Text = ""
        ITextAdd.Text = ""
        If IChkBox90.CheckState = CheckState.Checked Then
            IChkBox90.CheckState = CheckState.Unchecked
        End If
        If IChkBox91.CheckState = CheckState.Checked Then
            IChkBox91.CheckState = CheckState.Unchecked
        End If
        ITextDonate_Leave()
    End Sub
    Private Sub FrmCalTax90_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeComponent()
        ' Adds the bottom navigation control, which targets the "SaveFile" page and carries alert
        ' ID "W0034".
        Dim mTab As New iControlNaviUnder
        mTab.NextPage = "SaveFile"
        mTab.ClearAlertID = "W0034"
        MainLayoutPanel.Controls.Add(mTab)
        If Flag.Edit Then
            Dim db As New SQLiteDatabase(DBPath)
            Dim sql = "Select " & _
                    "TaxC_EduAmt1, TaxC_EduAmt," & _
                    "TaxC_DonAmt, TaxC_PropPrc ,TaxC_PropAmt, TaxC_PropPrcSpo,TaxC_PropAmtSpo," & _
                    "TaxC_9394,TaxC_Paid9091 , TaxC_9091, " & _
                    "TaxC_InputFloodDonate,TaxC_ThinkFloodDonate,TaxC_AfetFloodDonate " & _
                    "From TaxCal90 "
            ' Only the first row is read; SaveData keeps the table at one row.
            If db.GetDataTable(sql).Rows.Count > 0 Then
                ' Each group loads only when its key column is non-empty after ChkNull. Its
                ' companion column, such as TaxC_EduAmt here, is then read without a check.
                If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_EduAmt1")) <> "" Then
                    ITextCurrency8.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_EduAmt1")
                    ITextCurrency8.SetFormat("#,##0.00")
                    ITextEdu.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_EduAmt")
                    ITextEdu.SetFormat("#,##0.00")
                End If
                If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_InputFloodDonate")) <> "" Then
                    txtInputFloodDonate.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_InputFloodDonate")
                    txtInputFloodDonate.SetFormat("#,##0.00")
                    If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_ThinkFloodDonate")) <> "" Then
                        txtThinkFloodDonate.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_ThinkFloodDonate")
                        txtThinkFloodDonate.SetFormat("#,##0.00")
                    End If
                    If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_AfetFloodDonate")) <> "" Then
                        txtAfetFloodDonate.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_AfetFloodDonate")
                        txtAfetFloodDonate.SetFormat("#,##0.00")
                    End If
                    ' Rerunning the calculation right away replaces the stored deduction and
                    ' remainder with values from the current input, LimitMax and TotalNo5.
                    CalFloodDonate()
                End If
                If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_DonAmt")) <> "" Then
                    ITextDonate.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_DonAmt")
                    ITextDonate.SetFormat("#,##0.00")
                End If
                If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_PropPrc")) <> "" Then
                    ITextBuildAmt.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_PropPrc")
                    ITextBuildAmt.SetFormat("#,##0.00")
                    ITextCalBld.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_PropAmt")
                    ITextCalBld.SetFormat("#,##0.00")
                End If
                If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_PropPrcSpo")) <> "" Then
                    ITextBuildAmtSpo.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_PropPrcSpo")
                    ITextBuildAmtSpo.SetFormat("#,##0.00")
                    ITextCalBldSpo.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_PropAmtSpo")
                    ITextCalBldSpo.SetFormat("#,##0.00")
                End If
                If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_9394")) <> "" Then
                    IText9394.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_9394")
                    IText9394.SetFormat("#,##0.00")
                End If
                If ChkNull(db.GetDataTable(sql).Rows(0).Item("TaxC_9091")) <> "" Then
                    ' Stored 0 selects box 90, and any other value selects 91. This matches the
                    ' "0"/"1" codes SaveData writes.
                    If db.GetDataTable(sql).Rows(0).Item("TaxC_9091") = 0 Then
                        IChkBox90.Checked = True
                        IChkBox91.Checked = False
                    Else
                        IChkBox90.Checked = False
                        IChkBox91.Checked = True
                    End If
                    ITextAdd.Text = db.GetDataTable(sql).Rows(0).Item("TaxC_Paid9091") : ITextAdd.SetFormat("#,##0.00")
                End If
                ' The totals are recomputed once every stored field has been filled.
                CalNo7()
                CalNo10()
                CalNo14()
                CalNo16()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a map of column names to values for one TaxCal90 row. Optional amounts are added only
    ''' when their text is non-empty, so their columns are left out of the row.
    ''' </summary>
    Private Sub SaveData()

        Dim db As New SQLiteDatabase("Config.ini")
        Dim Data = New Dictionary(Of String, String)
        Dim Strdata As String
        Data.Add("Nid", Flag.Nid)
        Data.Add("TaxC_TotDedInc", ITextSalary.ValueDbl) ''รวมรายได้ที่กฎหมายยกเว้นให้ลฏขั้นต่ำ 
        Data.Add("TaxC_TotPrnAllw", ITextExcept.ValueDbl) 'รวมรายได้ที่กฎหมายยกเว้นให้ลดขั้นที่ผ่านมา
        Data.Add("TaxC_IncBfEdu", ITextTotal1.ValueDbl) 'เงินได้ฉบับนี้
        If ITextCurrency8.Text <> "" Then Data.Add("TaxC_EduAmt1", ITextCurrency8.ValueDbl) 'เงินสนับสนุนการศึกษา
        If ITextEdu.Text <> "" Then Data.Add("TaxC_EduAmt", ITextEdu.ValueDbl) 'หลังเงินสนับสนุนการศึกษา
        Data.Add("TaxC_IncBfDon", ITextTotalNo5.ValueDbl) 'หลังหักเงินได้สุทธิ
        If ITextDonate.Text <> "" Then Data.Add("TaxC_DonAmt", ITextDonate.ValueDbl) 'หัก เงินบริจาคเพื่อการศึกษาและพัฒนาประเทศ
        Data.Add("TaxC_NetInc", ITextTotalNo7.ValueDbl) 'เงินได้สุทธิ
        Data.Add("TaxC_TaxAmt", ITextTotalNo8.ValueDbl) 'ภาษีเงินได้
        If ITextNet.Text <> "" Then Data.Add("TaxC_Assbl", ITextNet.ValueDbl) 'หักภาษาต่างประเทศ
        If ITextCalNet.Text <> "" Then Data.Add("TaxC_AssblTax", ITextCalNet.ValueDbl) 'ภาษาต่างประเทศ
        Data.Add("TaxC_NetTax", ITextPay10.ValueDbl) 'ภาษีที่ชำระเพิ่ม
        Data.Add("TaxC_TotTax", ITextTotalPay.ValueDbl) 'ภาษีที่ชำระทั้งสิ้น
        If ITextBuildAmt.Text <> "" Then Data.Add("TaxC_PropPrc", ITextBuildAmt.ValueDbl) 'ทุนทรัพย์เพื่อการนี้
        If ITextCalBld.Text <> "" Then Data.Add("TaxC_PropAmt", ITextCalBld.ValueDbl) 'จำนวนเงิน

        ' Spouse housing columns are saved for spouse income types "1", "3" and "7".
        If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
            If ITextBuildAmtSpo.Text <> "" Then Data.Add("TaxC_PropPrcSpo", ITextBuildAmtSpo.ValueDbl) 'ทุนทรัพย์เพื่อการนี้
            If ITextCalBldSpo.Text <> "" Then Data.Add("TaxC_PropAmtSpo", ITextCalBldSpo.ValueDbl) 'จำนวนเงิน
        End If

        Data.Add("TaxC_NetTaxAft", ITextDiffBld.ValueDbl) 'เปรียบเทียบภาษี
        Data.Add("TaxC_WthTax", ITextWth.ValueDbl) 'ภาษีที่หักและนำส่งไว้แล้ว

        If IText9394.Text <> "" Then Data.Add("TaxC_9394", IText9394.ValueDbl) 'เงินเดือน 93 94

        ' Indicator encoding: "0" when the pay box is checked, "1" when the over box is checked,
        ' empty when neither is. The same pattern repeats for each pair below.
        Strdata = ""
        If IChkBoxPay16.Checked = True Then
            Strdata = "0"
        ElseIf IChkBoxOver16.Checked = True Then
            Strdata = "1"
        End If
        Data.Add("TaxC_IndcAssTax", Strdata) 'ช่องภาษาต่างประเทศ
        Data.Add("TaxC_IndcAssAmt", ITextTaxNo16.ValueDbl)


        Strdata = ""
        If IChkBoxPay17.Checked = True Then
            Strdata = "0"
        ElseIf IChkBoxOver17.Checked = True Then
            Strdata = "1"
        End If
        ' For item 17, both the indicator and the amount are written only when the amount has
        ' text.
        If ITextTaxNo17.Text <> "" Then
            Data.Add("TaxC_IndcSaleTax", Strdata)
            Data.Add("TaxC_IndcSaleAmt", ITextTaxNo17.ValueDbl)
        End If

        ' The item 18 indicator is worked out here but is added as TaxC_IndcSumTax only after the
        ' flood fields.
        Strdata = ""
        If IChkBoxPay18.Checked = True Then
            Strdata = "0"
        ElseIf IChkBoxOver18.Checked = True Then
            Strdata = "1"
        End If
        ' Flood columns are keyed by each box's DBFieldName. Dictionary.Add throws
        ' ArgumentException if a name repeats a key already added.
        If txtInputFloodDonate IsNot Nothing Then Data.Add(txtInputFloodDonate.DBFieldName, txtInputFloodDonate.ValueDbl) 'ปีนี้
        If txtThinkFloodDonate IsNot Nothing Then Data.Add(txtThinkFloodDonate.DBFieldName, txtThinkFloodDonate.ValueDbl) 'หักปีนี้
        If txtAfetFloodDonate IsNot Nothing Then Data.Add(txtAfetFloodDonate.DBFieldName, txtAfetFloodDonate.ValueDbl) 'หลังหักปีนี้
        Data.Add("TaxC_IndcSumTax", Strdata)
        Data.Add("TaxC_SumTax", ITextTaxNo18.ValueDbl)

        If ITextKo6.Text <> "" Then Data.Add("TaxC_AssTax", ITextKo6.ValueDbl) 'จำนวนภาษีที่ถูกต้อง
        If ITextKo7.Text <> "" Then Data.Add("TaxC_OvrTax", ITextKo7.ValueDbl) 'จำนวนภาษีที่ชำระเกิน (หรือขาด)
        If txtSumOtherIncome.Text <> "" Then Data.Add("TaxC_GiveOrTakeTax", txtSumOtherIncome.ValueDbl) ''รวมจำนวนเงินภาษี

        Strdata = ""
        If IChkBox90.Checked = True Then
            Strdata = "0"
        ElseIf IChkBox91.Checked = True Then
            Strdata = "1"
        End If
        ' The 90/91 indicator is saved only together with a paid amount. Load uses TaxC_9091 to
        ' decide which box to check.
        If ITextAdd.Text <> "" Then
            Data.Add("TaxC_9091", Strdata)
            Data.Add("TaxC_Paid9091", ITextAdd.ValueDbl) 'เงินภาษีเคยจ่าย
        End If
        Strdata = ""
        If IChkBoxPay22.Checked = True Then
            Strdata = "0"
        ElseIf IChkBoxOver22.Checked = True Then
            Strdata = "1"
        End If
        Data.Add("TaxC_IndcSubTax", Strdata)
        Data.Add("TaxC_SubTax", ITextTax20.ValueDbl) ''เบี้ยปรับ
        If ITextMoneyAdd.Text <> "" Then Data.Add("TaxC_SurTax", ITextMoneyAdd.ValueDbl) ''เงินเพิ่ม
        Strdata = ""
        If IChkBoxPay24.Checked = True Then
            Strdata = "0" 'ชำระ
        ElseIf IChkBoxOver24.Checked = True Then
            Strdata = "1" 'ขาด
        End If
        Data.Add("TaxC_IndcTotTax", Strdata)
        Data.Add("TaxC_NetTotTax", ITextTax22.ValueDbl) ''ภาษีชำระเพิ่ม(ขาด)

        db.SQLiteDatabase(DBPath)
        ' Deleting every row before the insert keeps the table at the single row that Load reads
        ' as Rows(0).
        db.ExecuteNonQuery("delete from TaxCal90 ")
        ' Any Insert result other than True shows the save-failure message.
        If db.Insert("TaxCal90", Data) <> True Then
            MsgBox("ไม่สามารถบันทึกข้อมูลได้ LTFRMF", MsgBoxStyle.OkOnly, "พบข้อผิดพลาด")
        End If
    End Sub

End Class
