Imports Material.DB
Imports Material.Util
Imports Material.Language

Partial Public Class FrmCalTax90
    Inherits Form

    ''' <summary>
    ''' Fills the upper lines of the form from the database, then runs the whole calculation chain.
    ''' </summary>
    Private Sub SelectData()
        Dim db As SQLiteDatabase
        Dim sql As String

        sql = "select total from sum_Person   "
        db = New SQLiteDatabase("Config.ini")
        ' Each query below calls GetDataTable twice, once to test for rows and once to read row 0.
        ' Only the first row is used, and when no row exists the target keeps its previous value
        ' unless it was reset just before.
        db.SQLiteDatabase(Flag.DBPath)
        '--query income-----
        If db.GetDataTable(sql).Rows.Count > 0 Then
            DblSumPerson = db.GetDataTable(sql).Rows(0)("total")
        End If

        sql = "select total from Sum_wife "
        If db.GetDataTable(sql).Rows.Count > 0 Then
            DblSumWife = db.GetDataTable(sql).Rows(0)("total")
        End If

        ' Reset so that a missing PayPersonAll row counts as 0, which the status "6" checks below
        ' treat as at or under 1,800,000.
        DblPersonAll = 0
        sql = "select total from PayPersonAll "
        If db.GetDataTable(sql).Rows.Count > 0 Then
            DblPersonAll = db.GetDataTable(sql).Rows(0)("total")
        End If

        '--รายได้อื่น
        Dim sum As Decimal = 0
        Dim s1 As String = ""
        Dim s2 As String = ""
        sql = "select exclTaxIncSum, exclTaxSpoSum from IncomeC42 "
        If db.GetDataTable(sql).Rows.Count > 0 Then
            s1 = ChkNull(db.GetDataTable(sql).Rows(0)("exclTaxIncSum"))
            s2 = ChkNull(db.GetDataTable(sql).Rows(0)("exclTaxSpoSum"))
            ' Val of an empty string is 0, so a null column adds nothing to the sum. DblKo9 is set
            ' only when the row exists and is later added in CalNet.
            sum = Val(s1) + Val(s2)
            DblKo9 = sum
        End If

        ' The box stays blank only when both columns are empty. If either has a value, the sum is
        ' shown, even when it is 0.
        txtSumOtherIncome.Text = IIf(s1 = "" And s2 = "", "", sum)
        If txtSumOtherIncome.TextLength > 0 Then txtSumOtherIncome.SetFormat("#,##0.00")

        'total 1
        ITextSalary.Text = DblSumPerson + DblSumWife
        ITextSalary.SetFormat("#,##0.00")

        '--query ค่าลดหย่อน
        'exp 
        sql = "select taxd_sumamt , taxd_sumamtspo from taxdeduction "
        If db.GetDataTable(sql).Rows.Count > 0 Then

            frmSumDe = ChkNull(db.GetDataTable(sql).Rows(0)("taxd_sumamt"))
            frmSumDeSpo = ChkNull(db.GetDataTable(sql).Rows(0)("taxd_sumamtspo"))

            If frmSumDe <> "" Then
                DblDeduc = Flag.TaxExpPerson
            End If
            If frmSumDeSpo <> "" Then
                DblDeduc = DblDeduc + Flag.TaxExpSpo
            End If
        End If

        ' The final deduction depends only on Flag.SpoIncomeType. Codes "1", "3" and "7" add the
        ' spouse allowance to the personal one.
        DblDeduc = 0
        If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
            DblDeduc = Flag.TaxExpPerson + Flag.TaxExpSpo
        Else
            DblDeduc = Flag.TaxExpPerson
        End If
        ITextExcept.Text = DblDeduc
        ITextExcept.SetFormat("#,##0.00")

        DblSubDec = 0
        If DblDeduc > 0 Then
            ' Income after deduction is floored at zero. For example, 100,000 + 50,000 − 160,000
            ' gives −10,000, which is stored as 0. DblSubDec is the base that CalNo5 starts from.
            DblSubDec = (DblSumPerson + DblSumWife) - DblDeduc
            If DblSubDec < 0 Then
                DblSubDec = 0
            End If
        Else
            DblSubDec = (DblSumPerson + DblSumWife)
        End If

        ITextTotal1.Text = DblSubDec
        ITextTotal1.SetFormat("#,##0.00")

        '--------------------  2. หัก ลดหย่อน ------------------------'
        Dim dblSumPerson90, dblSumPerson90Spo As Decimal
        dblSumPerson90 = 0
        dblSumPerson90Spo = 0

        sql = "select total from sum_person90 "
        If db.GetDataTable(sql).Rows.Count > 0 Then
            dblSumPerson90 = db.GetDataTable(sql).Rows(0)("total")
        End If

        sql = "select total from sum_wife90 "
        If db.GetDataTable(sql).Rows.Count > 0 Then
            dblSumPerson90Spo = db.GetDataTable(sql).Rows(0)("total")
        End If


        If Flag.inc._status = "6" Then
            If DblPersonAll <= 1800000 Then
                ITextNet.Text = 0
            Else
                ITextNet.Text = (dblSumPerson90 + dblSumPerson90Spo)
            End If
        Else
            ITextNet.Text = (dblSumPerson90 + dblSumPerson90Spo)
        End If

        ' The 0.5% figure applies only to totals above 120,000 and is shown as 0 when it does not
        ' exceed 5,000. For example, 800,000 gives 4,000, shown as 0, and 2,000,000 gives 10,000.
        If (dblSumPerson90 + dblSumPerson90Spo) > 120000 Then
            If (dblSumPerson90 + dblSumPerson90Spo) * 0.005 <= 5000 Then
                ITextCalNet.Text = 0
            Else
                If Flag.inc._status = "6" And DblPersonAll <= 1800000 Then
                    ITextCalNet.Text = 0
                Else
                    ITextCalNet.Text = (dblSumPerson90 + dblSumPerson90Spo) * 0.005
                End If
            End If
        Else
            ITextCalNet.Text = ""
        End If
        ITextNet.SetFormat("#,##0.00")
        ITextCalNet.SetFormat("#,##0.00")

        '----------------------ดึกผู้จ่าย/ผู้รับ เบี้ย-------
        Dim AssGrty, AssGrtySpo, OvrGrty, OvrGrtySpo As String
        ' Reset so that a missing employer row leaves both at 0. CalNet adds DblKo6 and subtracts
        ' DblKo7.
        DblKo6 = 0
        DblKo7 = 0

        sql = "select AssGrty , OvrGrty,AssGrtySpo , OvrGrtySpo from employer  "
        If db.GetDataTable(sql).Rows.Count > 0 Then

            AssGrty = ChkNull(db.GetDataTable(sql).Rows(0)("AssGrty"))
            AssGrtySpo = ChkNull(db.GetDataTable(sql).Rows(0)("AssGrtySpo"))

            OvrGrty = ChkNull(db.GetDataTable(sql).Rows(0)("OvrGrty"))
            OvrGrtySpo = ChkNull(db.GetDataTable(sql).Rows(0)("OvrGrtySpo"))

            If AssGrty <> "" Then
                DblKo6 = CDbl(AssGrty)
            End If

            If AssGrtySpo <> "" Then
                ' The spouse string is added to the Double through implicit conversion.
                DblKo6 = DblKo6 + AssGrtySpo
            End If

            If OvrGrty <> "" Then
                DblKo7 = CDbl(OvrGrty)
            End If

            If OvrGrtySpo <> "" Then
                DblKo7 = DblKo7 + OvrGrtySpo
            End If

            '----ผู้จ่าย(บ.ผู้จ่าย)
            If DblKo6 > 0 Then
                ITextKo6.Text = DblKo6
                ITextKo6.SetFormat("#,##0.00")
            Else
                ' A zero or negative total shows as blank when both columns are empty and as
                ' "0.00" when either is present. Line Ko7 has no such "0.00" case.
                If AssGrty = "" And AssGrtySpo = "" Then
                    ITextKo6.Text = ""
                Else
                    ITextKo6.Text = "0.00"
                End If
            End If

            '------ผู้รับ(บ.ผู้รับ)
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


        '----------------------ดึงภาษีที่หักไว้
        Dim SumPersonWth, SumWifeWth As Decimal
        SumPersonWth = 0
        SumWifeWth = 0

        sql = "select total from sum_personwth "
        If db.GetDataTable(sql).Rows.Count > 0 Then
            SumPersonWth = db.GetDataTable(sql).Rows(0)("total")
        End If

        sql = "select total from sum_wifewth "
        If db.GetDataTable(sql).Rows.Count > 0 Then
            SumWifeWth = db.GetDataTable(sql).Rows(0)("total")
        End If

        ' A negative combined total is shown blank and counted as 0 in DblWthSum, which CalNo16
        ' subtracts.
        If (SumPersonWth + SumWifeWth) >= 0 Then
            DblWthSum = SumPersonWth + SumWifeWth
            ITextWth.Text = SumPersonWth + SumWifeWth
            ITextWth.SetFormat("#,##0.00")
        Else
            ITextWth.Text = ""
            DblWthSum = 0
        End If

        '---------------------No 17.2 /  17.3 ภาษี
        Dim TotalPay17 As Decimal
        Dim s3 As String = ""
        Dim s4 As String = ""
        Dim SumNet, SumNetSpo As Decimal
        SumNet = 0
        SumNetSpo = 0

        sql = "select f409_StatusNet, f409_TotNet, f409_StatusNetSpo ,f409_TotNetSpo from PND409_MAS "

        ITextTaxNo17.Clear()
        IChkBoxPay17.Checked = False
        IChkBoxOver17.Checked = False

        If db.GetDataTable(sql).Rows.Count > 0 Then

            s3 = ChkNull(db.GetDataTable(sql).Rows(0)("f409_StatusNet"))

            s4 = ChkNull(db.GetDataTable(sql).Rows(0)("f409_StatusNetSpo"))

            If ChkNull(db.GetDataTable(sql).Rows(0)("f409_TotNet")) <> "" Then
                SumNet = db.GetDataTable(sql).Rows(0)("f409_TotNet")
            End If

            If ChkNull(db.GetDataTable(sql).Rows(0)("f409_TotNetSpo")) <> "" Then
                SumNetSpo = db.GetDataTable(sql).Rows(0)("f409_TotNetSpo")
            End If

            TotalPay17 = SumNet + SumNetSpo

            ' The sign chooses the box and the text holds the absolute value. For example, a total
            ' of −3,000 checks Over and shows 3,000. Zero is treated as Pay.
            If TotalPay17 > 0 Then
                IChkBoxPay17.Checked = True
                IChkBoxOver17.Checked = False
                ITextTaxNo17.Text = TotalPay17
                ITextTaxNo17.SetFormat("#,##0.00")
            ElseIf TotalPay17 < 0 Then
                IChkBoxOver17.Checked = True
                IChkBoxPay17.Checked = False
                ITextTaxNo17.Text = (TotalPay17 * -1)
                ITextTaxNo17.SetFormat("#,##0.00")
            ElseIf TotalPay17 = 0 Then
                IChkBoxOver17.Checked = False
                IChkBoxPay17.Checked = True
                ITextTaxNo17.Text = "0.00"
            End If
        End If

        ' CalNet also runs at the end of CalNo16. Running it last makes sure the final lines
        ' reflect everything computed above.
        CalNo5()
        calNo7()
        calNo10()
        calNo14()
        calNo16()
        calNo18()
        CalNet()
    End Sub

    Private Sub CalNo5()
        Dim subEdu As Decimal
        Dim subAll As Decimal
        If ITextEdu.Text <> "" Then subEdu = ITextEdu.ValueDbl

        subAll = DblSubDec - subEdu
        If subAll < 0 Then
            subAll = 0
        End If
        ITextTotalNo5.Text = subAll
        ITextTotalNo5.SetFormat("#,##0.00")

        txtInputFloodDonate.LimitMax = subAll * 0.1
        CalFloodDonate()
    End Sub

    Private Sub CalNo18()
        Dim SumNo16, SumNo17, SumNo18 As Decimal
        SumNo16 = 0
        SumNo17 = 0
        SumNo18 = 0

        If IChkBoxOver16.Checked Then
            SumNo16 = ITextTaxNo16.ValueDbl() * -1
        ElseIf IChkBoxPay16.Checked Then
            SumNo16 = ITextTaxNo16.ValueDbl()
        End If

        If IChkBoxOver17.Checked Then
            SumNo17 = ITextTaxNo17.ValueDbl() * -1
        ElseIf IChkBoxPay17.Checked Then
            SumNo17 = ITextTaxNo17.ValueDbl()
        End If

        SumNo18 = SumNo16 + SumNo17

        If ITextTaxNo17.Text <> "" Then
            If SumNo18 < 0 Then
                IChkBoxOver18.Checked = True
                IChkBoxPay18.Checked = False
            ElseIf SumNo18 > 0 Then
                IChkBoxOver18.Checked = False
                IChkBoxPay18.Checked = True
            Else
                IChkBoxOver18.Checked = False
                IChkBoxPay18.Checked = True
            End If
        Else
            IChkBoxOver18.Checked = IChkBoxOver16.Checked
            IChkBoxPay18.Checked = IChkBoxPay16.Checked
            ITextTaxNo17.Text = ""
        End If

        If SumNo18 < 0 Then
            SumNo18 = SumNo18 * -1
        End If

        ITextTaxNo18.Text = SumNo18
        ITextTaxNo18.SetFormat("#,##0.00")
    End Sub

    Private Sub CalNet()
        Dim SumNo19 As Decimal = 0
        Dim SumNo20 As Decimal = 0
        Dim SumNo21 As Decimal = 0
        Dim SumNo22 As Decimal = 0

        If IChkBoxOver17.Checked Then
            SumNo22 = ITextTaxNo17.ValueDbl() * -1
        ElseIf IChkBoxPay17.Checked Then
            SumNo22 = ITextTaxNo17.ValueDbl()
        End If

        SumNo19 = DblNetSum + DblKo6 + DblKo9 - DblKo7 + SumNo22

        If ITextAdd.Text <> "" Then
            SumNo20 = ITextAdd.ValueDbl()
        End If

        SumNo21 = SumNo19 - SumNo20


        ' ITextTax20 and ITextTax22 always receive the same absolute value.
        If SumNo21 > 0 Then
            IChkBoxPay22.Checked = True
            IChkBoxOver22.Checked = False

            ITextTax20.Text = SumNo21
            ITextTax20.SetFormat("#,##0.00")

            IChkBoxPay24.Checked = True
            IChkBoxOver24.Checked = False

            ITextTax22.Text = SumNo21
            ITextTax22.SetFormat("#,##0.00")
        ElseIf SumNo21 < 0 Then
            IChkBoxPay22.Checked = False
            IChkBoxOver22.Checked = True

            ITextTax20.Text = SumNo21 * -1
            ITextTax20.SetFormat("#,##0.00")

            IChkBoxPay24.Checked = False
            IChkBoxOver24.Checked = True

            ITextTax22.Text = SumNo21 * -1
            ITextTax22.SetFormat("#,##0.00")
        ElseIf SumNo21 = 0 Then
            IChkBoxPay24.Checked = True
            IChkBoxOver24.Checked = False

            IChkBoxPay22.Checked = True
            IChkBoxOver22.Checked = False

            ITextTax22.Text = "0.00"
            ITextTax20.Text = "0.00"
        End If
    End Sub

    Private Sub CalNo7()
        Dim IntDonate As Decimal
        If ITextDonate.Text <> "" Then IntDonate = ITextDonate.ValueDbl
        Dim IntNo5 As Decimal
        If ITextTotalNo5.Text <> "" Then IntNo5 = ITextTotalNo5.ValueDbl
        If txtAfetFloodDonate IsNot Nothing Then
            IntNo5 = txtAfetFloodDonate.ValueDbl
        End If
        Dim Total As Decimal = IntNo5 - IntDonate
        If Total < 0 Then Total = 0
        ITextTotalNo7.Text = Total
        ITextTotalNo7.SetFormat("#,##0.00")


        If Flag.inc._status = "6" Then
            If DblPersonAll <= 1800000 Then
                ITextTotalNo8.Text = "0.00"
            Else
                ITextTotalNo8.Text = CalNetNo8(Total)
            End If
        Else
            ITextTotalNo8.Text = CalNetNo8(Total)
        End If

        ITextTotalNo8.SetFormat("#,##0.00")
    End Sub

    ''' <summary>
    ''' Keeps the form maximized and centres MainLayoutPanel horizontally at the top, 5 pixels left
    ''' of true centre.
    ''' </summary>
    Private Sub FrmCalTax91_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.WindowState = FormWindowState.Maximized

        Me.MainLayoutPanel.Top = 0
        Me.MainLayoutPanel.Left = (Me.Width / 2) - (Me.MainLayoutPanel.Width / 2) - 5
    End Sub

    Private Sub ITextCurrency8_Leave()
        Dim ITextNo5 As Decimal = 0
        If ITextTotal1.Text <> "" Then
            ITextNo5 = ITextTotal1.ValueDbl
        End If

        If ITextCurrency8.Text <> "" Then
            Dim Tmp As Decimal = Math.Round(ITextCurrency8.ValueDbl() * 2, 2)
            ' Adding 0.001 before rounding moves an exact half-cent above the midpoint, so it
            ' rounds up instead of to even. For example, 1,234.565 becomes 1,234.57.
            Dim LimitNo5 As Decimal = Math.Round((ITextNo5 * 0.1) + 0.001, 2)

            If Tmp > LimitNo5 Then
                ITextEdu.Text = LimitNo5
            Else
                ITextEdu.Text = Tmp
            End If

            ITextEdu.SetFormat("#,##0.00")
        Else
            ITextEdu.Text = ""
        End If
        CalNo5()
        calNo7()
        calNo10()
        calNo14()
        calNo16()
        calNo18()

    End Sub

    Private Sub ITextDonate_Leave()
        Dim e As Double
        Dim c As Double
        Dim IntNo5 As Double = 0

        If ITextTotalNo5.Text <> "" Then IntNo5 = ITextTotalNo5.ValueDbl
        If txtAfetFloodDonate IsNot Nothing Then
            IntNo5 = txtAfetFloodDonate.ValueDbl
        End If

        If ITextDonate.Text <> "" Then
            e = ITextDonate.ValueDbl

            c = Math.Round((IntNo5 * 0.1) + 0.001, 2)
            ' For example, a base of 300,000 allows up to 30,000, so 35,000 is rejected.
            If e > c Then
                Msg.Show("E0126", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextDonate.Text = ""
                ITextDonate.Focus()
            Else
                ITextDonate.SetFormat("#,##0.00")
            End If
        End If
        CalNo7()
        calNo10()
        calNo14()
        calNo16()
        calNo18()
    End Sub

    Private Sub CalNo16()
        Dim SumNo13, SumNo15 As Decimal
        SumNo13 = 0
        SumNo15 = 0

        If ITextDiffBld.Text <> "" Then
            SumNo13 = ITextDiffBld.ValueDbl
        End If

        If IText9394.Text <> "" Then
            SumNo15 = IText9394.ValueDbl
        End If

        ' For example, 20,000 − 15,000 − 0 = 5,000 gives Pay, and 10,000 − 15,000 = −5,000 gives
        ' Over showing 5,000.
        DblNetSum = SumNo13 - DblWthSum - SumNo15

        If DblNetSum > 0 Then
            ITextTaxNo16.Text = DblNetSum
            ITextTaxNo16.SetFormat("#,##0.00")
            IChkBoxPay16.Checked = True
            IChkBoxOver16.Checked = False
        ElseIf DblNetSum < 0 Then
            ITextTaxNo16.Text = DblNetSum * -1
            ITextTaxNo16.SetFormat("#,##0.00")
            IChkBoxPay16.Checked = False
            IChkBoxOver16.Checked = True
        ElseIf DblNetSum = 0 Then
            IChkBoxPay16.Checked = True
            IChkBoxOver16.Checked = False
            ITextTaxNo16.Text = "0.00"
        End If
        CalNet()
    End Sub

    ''' <summary>
    ''' Progressive rates where each base constant is the cumulative amount at the bracket start.
    ''' For example, 27,500 = 7,500 + 200,000 × 0.10, and 600,000 yields 27,500 + 100,000 × 0.15 =
    ''' 42,500.
    ''' </summary>
    Private Function CalNetNo8(ByVal TaxAmt As Decimal) As Decimal
        Dim Sum As Decimal
        ' The ranges share their endpoints and the first matching Case wins, so 300,000 gives
        ' 7,500 from the 5% bracket, which equals the next bracket's base. Callers pass values
        ' floored at zero.
        Select Case TaxAmt
            Case 0 To 150000
                Sum = 0
            Case 150000 To 300000
                Sum = (TaxAmt - 150000) * 0.05
            Case 300000 To 500000
                Sum = 7500 + ((TaxAmt - 300000) * 0.1)
            Case 500000 To 750000
                Sum = 27500 + ((TaxAmt - 500000) * 0.15)
            Case 750000 To 1000000
                Sum = 65000 + ((TaxAmt - 750000) * 0.2)
            Case 1000000 To 2000000
                Sum = 115000 + ((TaxAmt - 1000000) * 0.25)
            Case 2000000 To 5000000
                Sum = 365000 + ((TaxAmt - 2000000) * 0.3)
            Case Else
                Sum = 1265000 + ((TaxAmt - 5000000) * 0.35)
        End Select

        Return Sum
    End Function

    ''' <summary>
    ''' An empty box blanks ITextCalBld but leaves DblBuilder at its previous value.
    ''' </summary>
    Private Sub ITextBuildAmt_Leave(sender As Object, e As EventArgs) Handles ITextBuildAmt.Leave
        If ITextBuildAmt.Text <> "" Then
            DblBuilder = ITextBuildAmt.ValueDbl
            CheckBuild("ITextBuildAmt")
        Else
            ITextCalBld.Text = ""
        End If
        calNo14()
        calNo16()
        calNo18()
    End Sub

    ''' <summary>
    ''' Checks the personal and spouse amounts independently against 5,000,000. An over-limit amount
    ''' is cleared, zeroed and refocused, with the message's second argument naming whose amount it
    ''' was.
    ''' </summary>
    Private Sub CheckBuild(ByVal sender As String)
        If DblBuilder > 5000000 Then
            Msg.Show("E0122", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            ITextBuildAmt.Text = ""
            DblBuilder = 0
            ITextBuildAmt.Focus()
        End If
        If DblBuilderSpo > 5000000 Then
            Msg.Show("E0122", "คู่สมรส", "ข้อความปฏิเสธ")
            ITextBuildAmtSpo.Text = ""
            DblBuilderSpo = 0
            ITextBuildAmtSpo.Focus()
        End If
    End Sub

End Class
