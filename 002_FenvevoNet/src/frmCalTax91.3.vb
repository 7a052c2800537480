' Loads stored figures from a SQLite database, adds each column to its Spo partner, and fills a
' chain of totals on the tax calculation form. SelectData reads income, exemptions, expenses,
' withholding, deductions and the AssGrty/OvrGrty amounts into shared fields. In edit mode it also
' restores previously entered education, donation, property and paid-tax values. It then runs the
' calculation steps, each of which reads the text box or shared field filled by the step before
' it, so SelectData must run before the edit handlers recompute. The handlers re-run the part of
' the chain that follows the value they change.
Imports Material.DB
Imports Material.Design
Imports Newtonsoft.Json.Linq

Partial Public Class FrmCalTax91
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing when Flag.Nid is Nothing. Otherwise it opens the database at Flag.DBPath. Each
    ''' query below reads only row 0. A ChkNull result of "" is treated as "no amount", so that side
    ''' adds nothing to the sum.
    ''' </summary>
    Private Sub SelectData()
        If Flag.Nid Is Nothing Then Return
        Dim SqlDB As New SQLiteDatabase("Config.ini")
        Dim SqlStr As String
        Dim DT As DataTable
        Dim EduMaster As String
        Dim VateMaster As String

        Dim AssGrty As String
        Dim AssGrtySpo As String
        Dim OverGrty As String
        Dim OverGrtySpo As String

        Dim f4012_Exp As String
        Dim f4012_ExpSpo As String

        SqlDB.SQLiteDatabase(Flag.DBPath)

        SqlStr = "select eXAge65,eXAge65Spo from  EMPLOYER"
        DT = SqlDB.GetDataTable(SqlStr)

        EduMaster = ""
        VateMaster = ""

        ' When EMPLOYER has several rows, the loop leaves the last row's values in both variables.
        For Each DR As Object In DT.Rows
            EduMaster = ChkNull(DR(0))
            VateMaster = ChkNull(DR(1))

        Next

        SqlStr = "select f401_inc , f401_incSpo,f401_65amt , f401_65amtspo, f401_exeamt , f401_exeamtspo,f401_WthSpo , f401_wth,f4012_Exp,f4012_ExpSpo from PND4012  ;"
        If SqlDB.GetDataTable(SqlStr).Rows.Count > 0 Then

            frmAmt65 = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f401_65amt"))
            frmAmt65Spo = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f401_65amtspo"))

            ' Worked example: f401_65amt "1000" and f401_65amtspo "" give DblTotalAmt65 = 1000.
            ' The same pattern builds DblTotalExeAmt and DblTotalInc below.
            DblTotalAmt65 = 0
            If frmAmt65 <> "" Then
                DblTotalAmt65 = CDbl(frmAmt65)
            End If
            If frmAmt65Spo <> "" Then
                DblTotalAmt65 += CDbl(frmAmt65Spo)
            End If

            f401ExeAmt = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f401_exeamt"))
            f401ExeAmtSpo = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f401_exeamtspo"))
            DblTotalExeAmt = 0

            If f401ExeAmt <> "" Then
                DblTotalExeAmt = CDbl(f401ExeAmt)
            End If
            If f401ExeAmtSpo <> "" Then
                DblTotalExeAmt += CDbl(f401ExeAmtSpo)
            End If

            f401Inc = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f401_inc"))
            f401IncSPo = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f401_incSpo"))
            DblTotalInc = 0
            If f401Inc <> "" Then
                DblTotalInc = CDbl(f401Inc)
            End If
            If f401IncSPo <> "" Then
                DblTotalInc += CDbl(f401IncSPo)
            End If
            ' DblWthSum is assigned only when f401_wth is non-empty. If both columns are empty, it
            ' keeps whatever value it already held.
            Dim f401_wth As String = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f401_wth"))
            Dim f401_wthspo As String = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f401_wthSpo"))
            If f401_wth <> "" Then
                DblWthSum = CDbl(f401_wth)
            End If
            If f401_wthspo <> "" Then
                DblWthSum += CDbl(f401_wthspo)
            End If

            If DblTotalInc >= 0 Then
                ITextSalary.Text = DblTotalInc
                ITextSalary.SetFormat("#,##0.00")
            End If
            ' The exemption box is left blank rather than showing 0.00 when the combined
            ' exemptions are not positive.
            If (DblTotalAmt65 + DblTotalExeAmt) > 0 Then
                ITextExcept.Text = DblTotalAmt65 + DblTotalExeAmt
                ITextExcept.SetFormat("#,##0.00")
            Else
                ITextExcept.Text = ""
            End If

            Dim wk_expAmt As Decimal = 0
            ' Income minus both exemption totals. For example, 500000 - 190000 - 0 = 310000. A
            ' negative result is floored to 0 just below.
            Dim wk_BefExp As Decimal = DblTotalInc - DblTotalAmt65 - DblTotalExeAmt
            f4012_Exp = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f4012_Exp"))
            f4012_ExpSpo = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("f4012_ExpSpo"))

            If f4012_Exp <> "" Then
                wk_expAmt = CDec(CDbl(f4012_Exp))
            End If
            If f4012_ExpSpo <> "" Then
                wk_expAmt = CDec(wk_expAmt + CDbl(f4012_ExpSpo))
            End If

            If wk_BefExp < 0 Then
                wk_BefExp = 0
            End If

            If wk_BefExp >= 0 Then
                ITextTotal1.Text = wk_BefExp
                ITextTotal1.SetFormat("#,##0.00")
                DblCal40 = CDbl(wk_expAmt)
                ITextTotAfPay.Text = wk_expAmt
                ITextTotAfPay.SetFormat("#,##0.00")
            Else
                ITextTotal1.Text = "0.00"
                ITextTotAfPay.Text = "0.00"
                ITextDiffBld.Text = "0.00"
                ITextSumAfWth.Text = "0.00"
                ITextTax20.Text = "0.00"
                ITextTax22.Text = "0.00"
            End If

            DblSub2 = CDbl(wk_BefExp) - DblCal40
            If DblSub2 < 0 Then
                DblSub2 = 0
            End If
            ITextTotal2.Text = DblSub2
            ITextTotal2.SetFormat("#,##0.00")

            If DblWthSum >= 0 Then
                ITextWth.Text = DblWthSum
                ITextWth.SetFormat("#,##0.00")
            End If

        End If

        ' DblDeduc is summed only when taxdeduction has a row. The check after the block then
        ' decides whether it reduces DblSub2.
        SqlStr = "select taxd_sumamt , taxd_sumamtspo from taxdeduction  "
        If SqlDB.GetDataTable(SqlStr).Rows.Count > 0 Then

            frmSumDe = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("taxd_sumamt"))
            frmSumDeSpo = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("taxd_sumamtspo"))


            If frmSumDe <> "" Then
                DblDeduc = CDbl(frmSumDe)
            End If

            If frmSumDeSpo <> "" Then
                DblDeduc += CDbl(frmSumDeSpo)
            End If
        End If
        ' Positive deductions are subtracted from DblSub2 and floored at 0. DblSubDec is the base
        ' that CalNo9 and the education limit in ITextCurrency8_Leave both read.
        If DblDeduc > 0 Then
            ITextDecAmt.Text = DblDeduc
            ITextDecAmt.SetFormat("#,##0.00")
            DblSubDec = DblSub2 - DblDeduc
            If DblSubDec < 0 Then
                DblSubDec = 0
            End If
        Else
            DblSubDec = DblSub2
        End If

        ITextTotal3.Text = DblSubDec
        ITextTotal3.SetFormat("#,##0.00")

        AssGrty = ""
        OverGrty = ""
        AssGrtySpo = ""
        OverGrtySpo = ""
        ' Both totals are reset here, so a missing employer row leaves them at 0 for CalNet.
        DblKo6 = 0
        DblKo7 = 0


        SqlStr = "select AssGrty , OvrGrty,AssGrtySpo , OvrGrtySpo from employer  "
        If SqlDB.GetDataTable(SqlStr).Rows.Count > 0 Then

            AssGrty = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("AssGrty"))
            AssGrtySpo = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("AssGrtySpo"))
            OverGrty = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("OvrGrty"))
            OverGrtySpo = ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("OvrGrtySpo"))
            If AssGrty <> "" Then
                DblKo6 = CDbl(AssGrty)
            End If

            If AssGrtySpo <> "" Then
                DblKo6 += CDbl(AssGrtySpo)
            End If

            If OverGrty <> "" Then
                DblKo7 = CDbl(OverGrty)
            End If

            If OverGrtySpo <> "" Then
                DblKo7 += CDbl(OverGrtySpo)
            End If

            ' Ko6 shows blank when both source columns are empty, and "0.00" when a value exists
            ' but sums to zero or less. Ko7 shows blank whenever it is not positive.
            If DblKo6 > 0 Then
                ITextKo6.Text = DblKo6
                ITextKo6.SetFormat("#,##0.00")
            ElseIf AssGrty = "" And AssGrtySpo = "" Then
                ITextKo6.Text = ""
            Else
                ITextKo6.Text = "0.00"
            End If

            If DblKo7 > 0 Then
                ITextKo7.Text = DblKo7
                ITextKo7.SetFormat("#,##0.00")
            Else
                ITextKo7.Text = ""
            End If
        Else
            ITextKo6.Text = ""
            ITextKo7.Text = ""
        End If

        ' In edit mode the saved inputs come back from TaxCal91. Each computed companion
        ' (TaxC_EduAmt, TaxC_PropAmt, TaxC_PropAmtSpo) is restored only when its input column is
        ' non-empty.
        If Flag.Edit = True Then

            SqlStr = "select TaxC_EduAmt1, TaxC_EduAmt,TaxC_DonAmt, TaxC_PropPrc ,TaxC_PropAmt, TaxC_PropPrcSpo,TaxC_PropAmtSpo,TaxC_TaxPaid from TaxCal91 "
            If SqlDB.GetDataTable(SqlStr).Rows.Count > 0 Then

                If ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_EduAmt1")) <> "" Then
                    ITextCurrency8.Text = SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_EduAmt1")
                    ITextCurrency8.SetFormat("#,##0.00")
                    ITextEdu.Text = SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_EduAmt")
                    ITextEdu.SetFormat("#,##0.00")
                End If

                If ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_DonAmt")) <> "" Then
                    ITextDonate.Text = SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_DonAmt")
                    ITextDonate.SetFormat("#,##0.00")
                End If


                'TaxC_PropPrc, TaxC_PropAmt
                If ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_PropPrc")) <> "" Then
                    ITextBuildAmt.Text = SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_PropPrc")
                    ITextBuildAmt.SetFormat("#,##0.00")
                    ITextCalBld.Text = SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_PropAmt")
                    ITextCalBld.SetFormat("#,##0.00")
                End If

                'TaxC_PropPrcSpo, TaxC_PropAmtSpo
                If ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_PropPrcSpo")) <> "" Then
                    ITextBuildAmtSpo.Text = SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_PropPrcSpo")
                    ITextBuildAmtSpo.SetFormat("#,##0.00")
                    ITextCalBldSpo.Text = SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_PropAmtSpo")
                    ITextCalBldSpo.SetFormat("#,##0.00")
                End If

                If ChkNull(SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_TaxPaid")) <> "" Then
                    ITextAdd.Text = SqlDB.GetDataTable(SqlStr).Rows(0)("TaxC_TaxPaid")
                    ITextAdd.SetFormat("#,##0.00")
                End If

            End If
        End If
        ' Order matters: CalNo9 sets ITextTotalNo9 and the flood-donation cap that CalNo11 reads.
        ' CalNo16 sets DblNetSum before calling CalNet.
        CalNo9()
        CalNo11()
        CalNo14()
        CalNo16()


    End Sub
    ''' <summary>
    ''' Subtracts the capped education amount from DblSubDec, floored at 0. For example, 210000 -
    ''' 16000 = 194000. The flood-donation limit becomes 10% of that, 19400, and CalFloodDonate is
    ''' then re-run against the new limit.
    ''' </summary>
    Private Sub CalNo9()
        Dim decEdu As Decimal
        Dim DecTotalNo8 As Decimal
        If ITextEdu.Text <> "" Then
            decEdu = CDec(ITextEdu.ValueDbl())
        End If
        DecTotalNo8 = CDec(DblSubDec - decEdu)
        If DecTotalNo8 < 0 Then
            DecTotalNo8 = 0
        End If
        ITextTotalNo9.Text = DecTotalNo8
        ITextTotalNo9.SetFormat("#,##0.00")

        txtInputFloodDonate.LimitMax = CDec(DecTotalNo8 * 0.1)

        CalFloodDonate()
    End Sub
    ''' <summary>
    ''' Rejects an entry above 3,000,000,000: it shows message E1107, clears both boxes and
    ''' refocuses the input. An entry of 1,000,000,000 or more only shows warning W1112. The allowed
    ''' amount is 1.5 times the entry, capped at LimitMax, or at 0 when LimitMax is not positive.
    ''' With a limit of 19400, an entry of 10000 allows 15000, while an entry of 20000 (giving
    ''' 30000) is cut to 19400.
    ''' </summary>
    Private Sub CalFloodDonate()
        If txtInputFloodDonate.TextLength > 0 Then
            'ตรวจสอบว่าตัวเลขมีค่ามากกว่า 3,000,000,000 หรือไม่
            If txtInputFloodDonate.ValueDec > 3000000000 Then
                Msg.Show("E1107", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtInputFloodDonate.Clear()
                txtThinkFloodDonate.Clear()
                txtInputFloodDonate.Focus()
            Else
                If txtInputFloodDonate.ValueDec >= 1000000000 Then
                    Msg.Show("W1112", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                End If

                'ยอดยกมา
                Dim Amt As Double = IIf(txtInputFloodDonate.LimitMax <= 0, 0, txtInputFloodDonate.LimitMax)
                If txtInputFloodDonate.ValueDbl * 1.5 > Amt Then
                    txtThinkFloodDonate.Text = Amt
                Else
                    txtThinkFloodDonate.Text = txtInputFloodDonate.ValueDbl * 1.5
                End If
                txtThinkFloodDonate.SetFormat("#,##0.00")
            End If
        Else
            If txtThinkFloodDonate.TextLength > 0 Then
                txtThinkFloodDonate.Clear()
            End If
        End If
        ' The remainder is ITextTotalNo9 minus the allowed flood donation. An empty allowed box
        ' contributes its ValueDec, so the remainder follows whatever that returns for no text.
        txtAfetFloodDonate.Text = ITextTotalNo9.ValueDec - txtThinkFloodDonate.ValueDec
        If Not txtAfetFloodDonate.Text Is Nothing Then
            txtAfetFloodDonate.SetFormat("#,##0.00")
        End If

        ' Recomputes ITextTotalNo11 and the bracket tax, because both depend on the allowed flood
        ' donation just set.
        CalNo11()
    End Sub
    ''' <summary>
    ''' Final balance: DblNetSum + DblKo6 - DblKo7, minus the amount in ITextAdd. A positive result
    ''' checks the Pay boxes for items 20 and 22 and shows the amount. A negative result checks the
    ''' Over boxes and shows its absolute value. For example, 5000 + 0 - 0 - 8000 = -3000 shows 3000
    ''' as over. Zero checks Pay and shows 0.00.
    ''' </summary>
    Private Sub CalNet()
        Dim DecTotal As Decimal = 0
        Dim DecAdd As Decimal = 0
        Dim DecNet As Decimal = 0
        '---------------------------------------------------------
        ' DecTotal = DblNetSum + ko6 - ko7
        '---------------------------------------------------------
        DecTotal = DblNetSum + DblKo6 - DblKo7
        If ITextAdd.Text <> "" Then
            DecAdd = CDec(ITextAdd.ValueDbl())
        End If
        DecNet = DecTotal - DecAdd
        '---------------------------------------------------------
        ' คำนวณภาษีที่ชำระเกิน sumaftWth มากกว่า ๐ ให้ยกยอดที่ ๒๐ เท่ากับผลลัพธ์
        '---------------------------------------------------------
        If DecNet > 0 Then
            DecNet = DecNet

            IChkBoxPay20.Checked = True
            IChkBoxOver20.Checked = False
            ITextTax20.Text = DecNet
            ITextTax20.SetFormat("#,##0.00")
            IChkBoxPay22.Checked = True
            IChkBoxOver22.Checked = False
            ITextTax22.Text = DecNet
            ITextTax22.SetFormat("#,##0.00")
        ElseIf DecNet < 0 Then
            '-------------------------------------------------------------
            '    IF ภาษีที่ชำระเกินน้อยกว่า ๐
            '        ช.20●Back added TER-81Taxbase_chk ( เลือก )Taxbase_chk ( ไม่เลือก )
            ' Q1 รับเงินภาษีคืน[label]pdf format :$ TER.81Taxbase_amt ( *-1 )
            '                        ช.22●Back added TER-81Taxbase_chk ( เลือก )Taxbase_chk ( ไม่เลือก )
            ' Q1 รับเงินภาษีคืน[label]pdf format :$ TER.81Taxbase_amt ( *-1 )
            '-------------------------------------------------------------
            IChkBoxPay20.Checked = False
            IChkBoxOver20.Checked = True
            ITextTax20.Text = DecNet * -1
            ITextTax20.SetFormat("#,##0.00")
            IChkBoxPay22.Checked = False
            IChkBoxOver22.Checked = True
            ITextTax22.Text = DecNet * -1
            ITextTax22.SetFormat("#,##0.00")
        ElseIf DecNet = 0 Then
            '-------------------------------------------------------------
            '          IF ภาษีที่ชำระ ถ้าเท่ากับ ๐ 
            '      ช.20●Back added TER-81Taxbase_chk ( เลือก )Taxbase_chk ( ไม่เลือก )
            '      ช.22●Back added TER-81Taxbase_chk ( เลือก )Taxbase_chk ( ไม่เลือก )
            '-------------------------------------------------------------
            IChkBoxPay20.Checked = True
            IChkBoxOver20.Checked = False
            IChkBoxPay22.Checked = True
            IChkBoxOver22.Checked = False
            ITextTax20.Text = "0.00"
            ITextTax22.Text = "0.00"
        End If
    End Sub

    ''' <summary>
    ''' Subtracts the general donation and the allowed flood donation from ITextTotalNo9, floored at
    ''' 0, then writes the bracket tax on the result. For example, 194000 - 0 - 15000 = 179000 gives
    ''' (179000 - 150000) * 0.05 = 1450 in ITextTotalNo12.
    ''' </summary>
    Private Sub CalNo11()
        Dim DecDonFlood As Decimal
        Dim decDon As Decimal
        Dim decTot As Decimal
        Dim DecTotal9 As Decimal
        If txtThinkFloodDonate.Text <> "" Then
            DecDonFlood = txtThinkFloodDonate.ValueDec
        End If
        If ITextDonate.Text <> "" Then
            decDon = CDec(ITextDonate.ValueDbl())
        End If
        If ITextTotalNo9.Text <> "" Then
            DecTotal9 = CDec(ITextTotalNo9.ValueDbl())
        End If
        decTot = DecTotal9 - decDon - DecDonFlood
        If decTot < 0 Then
            decTot = 0
        End If
        ITextTotalNo11.Text = decTot
        ITextTotalNo11.SetFormat("#,##0.00")
        ITextTotalNo12.Text = CalNetNo13(decTot)
        ITextTotalNo12.SetFormat("#,##0.00")
    End Sub

    ''' <summary>
    ''' Every resize forces the window back to maximized. The layout panel is pinned to the top and
    ''' centred horizontally, shifted 5 pixels left.
    ''' </summary>
    Private Sub FrmCalTax91_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.WindowState = FormWindowState.Maximized
        MainLayoutPanel.Top = 0
        MainLayoutPanel.Left = Me.Width / 2 - MainLayoutPanel.Width / 2 - 5
    End Sub
    ''' <summary>
    ''' Runs on every keystroke as well as on leave. The allowed education amount is twice the
    ''' entry, capped at 10% of DblSubDec rounded to 2 places; the +0.001 nudges values that sit
    ''' exactly on a half cent upward. With DblSubDec 210000 the cap is 21000: an entry of 8000
    ''' allows 16000, and an entry of 15000 (giving 30000) is cut to 21000. The whole chain then
    ''' re-runs from CalNo9.
    ''' </summary>
    Private Sub ITextCurrency8_Leave() Handles ITextCurrency8.TextChanged, ITextCurrency8.Leave
        If ITextCurrency8.Text <> "" Then
            Dim ThinkOfTax As Decimal
            Dim LimitOfTax As Decimal
            ThinkOfTax = CDec(ITextCurrency8.ValueDbl * 2)
            LimitOfTax = Math.Round(DblSubDec * 0.1 + 0.001, 2)
            If ThinkOfTax > LimitOfTax Then
                ITextEdu.Text = LimitOfTax
            Else
                ITextEdu.Text = ThinkOfTax
            End If
            ITextEdu.SetFormat("#,##0.00")
        Else
            ITextEdu.Text = ""
        End If

        CalNo9()
        CalNo11()
        CalNo14()
        CalNo16()
    End Sub
    ''' <summary>
    ''' The donation is checked against 10% of ITextTotalNo9, not of item 11. An excess shows
    ''' message E0126, clears the box and returns focus. The chain restarts at CalNo11, because the
    ''' donation does not change ITextTotalNo9.
    ''' </summary>
    Private Sub ITextDonate_Leave() Handles ITextDonate.Leave
        Dim decDon As Decimal = 0
        Dim decTot As Decimal = 0

        If ITextTotalNo9.Text <> "" Then
            decTot = CDec(ITextTotalNo9.ValueDbl())
        End If
        If ITextDonate.Text <> "" Then
            decDon = CDec(ITextDonate.ValueDbl())
            If decDon > Math.Round(decTot * 0.1 + 0.001, 2) Then
                Msg.Show("E0126", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")


                ITextDonate.Text = ""
                ITextDonate.Focus()
            Else
                ITextDonate.SetFormat("#,##0.00")
            End If
        End If
        CalNo11()
        CalNo14()
        CalNo16()
    End Sub
    ''' <summary>
    ''' DblNetSum is ITextDiffBld minus DblWthSum, and its sign picks the Pay15 or Over15 box, with
    ''' the absolute value shown. It must be assigned before CalNet, which reads it. For example,
    ''' 12000 - 7000 = 5000 checks Pay15.
    ''' </summary>
    Private Sub CalNo16()
        Dim BuildAmt As Decimal = 0
        If ITextDiffBld.Text <> "" Then
            BuildAmt = CDec(ITextDiffBld.ValueDbl())
        End If
        DblNetSum = BuildAmt - DblWthSum
        If DblNetSum > 0 Then
            ITextSumAfWth.Text = DblNetSum
            ITextSumAfWth.SetFormat("#,##0.00")
            IChkBoxPay15.Checked = True
            IChkBoxOver15.Checked = False
        ElseIf DblNetSum < 0 Then
            ITextSumAfWth.Text = DblNetSum * -1
            ITextSumAfWth.SetFormat("#,##0.00")
            IChkBoxPay15.Checked = False
            IChkBoxOver15.Checked = True
        ElseIf DblNetSum = 0 Then
            IChkBoxPay15.Checked = True
            IChkBoxOver15.Checked = False
            ITextSumAfWth.Text = "0.00"
        End If

        CalNet()
    End Sub
    ''' <summary>
    ''' Progressive brackets. Select Case takes the first matching Case, so a boundary value such as
    ''' 300000 falls in the lower bracket; both brackets give 7500 there anyway. Each constant is
    ''' the total tax of the brackets below it: 7500 = 150000 * 5%, 27500 = 7500 + 200000 * 10%,
    ''' 65000, 115000, 365000 and 1265000 follow the same way. The caller in this file floors the
    ''' input at 0.
    ''' </summary>
    Private Function CalNetNo13(TaxAmt As Decimal) As Decimal
        Dim nNet As Decimal
        Select Case TaxAmt
            Case 0 To 150000
                nNet = 0
            Case 150000 To 300000
                nNet = CDec(CDec(TaxAmt - 150000) * 0.05)
            Case 300000 To 500000
                nNet = CDec(7500 + CDec(TaxAmt - 300000) * 0.1)
            Case 500000 To 750000
                nNet = CDec(27500 + CDec(TaxAmt - 500000) * 0.15)
            Case 750000 To 1000000
                nNet = CDec(65000 + CDec(TaxAmt - 750000) * 0.2)
            Case 1000000 To 2000000
                nNet = CDec(115000 + CDec(TaxAmt - 1000000) * 0.25)
            Case 2000000 To 5000000
                nNet = CDec(365000 + CDec(TaxAmt - 2000000) * 0.3)
            Case Else
                nNet = CDec(1265000 + CDec(TaxAmt - 5000000) * 0.35)
        End Select
        CalNetNo13 = nNet
    End Function
End Class
