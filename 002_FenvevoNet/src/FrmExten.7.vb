' Validates two kinds of entered deduction amounts, for the taxpayer and the spouse: a pension
' amount on the row picked by iw and an insurance amount on the row picked by ix, both rows found
' in T3L. The taxpayer uses the txtExpInc column and the spouse uses txtExpSpo. On a rejection,
' each check shows a message code, zeroes the stored amount, clears and refocuses the box, sets
' its BLe flag to False and returns. On acceptance, it stores the amount, reformats the box and
' sets the flag to True. The pension checks read DblInsPerson and DblInsWife, which only the
' insurance checks write, so the insurance check must run first for a pension check to see the
' current insurance entry.
Partial Public Class FrmExten
    Inherits Form

    'หักค่าลดหย่อน
    Dim DblInsPerson As Decimal '|เบี้ยประกัน
    ''' <summary>
    ''' The spouse counterpart of DblInsPerson, written by ChkMoneyInsuranceWife and read by
    ''' ChkMoneyBamnanWife.
    ''' </summary>
    Dim DblInsWife As Decimal '|เบี้ยประกัน

    ''' <summary>
    ''' Added to the insurance amount in two places: the insurance check requires the sum to be at
    ''' most 100,000, and the pension check requires it to reach at least 100,000.
    ''' </summary>
    Dim DblBuyHealth As Decimal
    Dim DblBuyHealthSpo As Decimal

    Private Sub ChkMoneyBamnanPerson()


        '========== ค่าบำบัดพิเศษ หรือ ค่าเลี้ยงดูบิดามารดา(ต่อคน) =========='
        '-	ค่าบำบัดพิเศษ ตามจริง(ที่จ่ายไป) ไม่เกิน 15 % ของ เงินได้ ทั้งนี้ไม่เกิน 200,000 บาท
        '-	กรณีมีค่าเบี้ยประกันแบบสะสมทรัพย์,เบี้ยประกันคุ้มครองสุขภาพ รวมกันแล้วไม่ถึง 100,000 บาท สามารถซื้อแบบบำนาญเพิ่มได้อีกไม่เกิน 25%

        '=== เรียกหน้าจอ
        Dim temps = From recs In T3L Where Me.iw(recs)

        ' The cap is 15% of DblPayPerson, limited to 200,000. For example, pay of 1,000,000 gives
        ' 150,000, while pay of 2,000,000 gives 300,000 and is held at 200,000. The value is
        ' computed in Double and rounded to 2 places.
        Dim DblMaxMonPerson As Decimal '|ค่าบำบัดพิเศษไม่เกิน 15 % ของเงินได้ ทั้งนี้ไม่เกิน 200,000 บาท( แบบบำนาญ)
        If Convert.ToDouble(DblPayPerson) * 0.15 > 200000 Then
            DblMaxMonPerson = 200000
        Else
            DblMaxMonPerson = Convert.ToDecimal(Math.Round(Convert.ToDouble(DblPayPerson) * 0.15, 2))
        End If

        If DblBuyHealth = 0 Then
        End If

        ' Only a non-empty, positive entry is validated. Otherwise the amount is set to 0 and the
        ' flag ends up True.
        If temps.Count > 0 AndAlso temps(0).txtExpInc.Text <> "" AndAlso temps(0).txtExpInc.ValueDbl > 0 Then

            ' A pension amount is allowed only when insurance plus health reaches 100,000. For
            ' example, 60,000 + 30,000 = 90,000 is rejected.
            If DblInsPerson + DblBuyHealth < 100000 Then
                Msg.Show("E0101", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Me.DblBamnanPerson = 0
                temps(0).txtExpInc.Text = ""
                temps(0).txtExpInc.Focus()
                BLeMoneyBamnanPerson = False
                Return
            End If


            If temps(0).txtExpInc.ValueDbl > DblMaxMonPerson Then
                Msg.Show("E0102", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Me.DblBamnanPerson = 0
                temps(0).txtExpInc.Text = ""
                temps(0).txtExpInc.Focus()
                BLeMoneyBamnanPerson = False
                Return
            Else
                ' The pension amount is also limited by a combined 500,000 ceiling. For example,
                ' 200,000 + 150,000 + 100,000 + 60,000 = 510,000 is rejected.
                If Convert.ToDouble(DblExpPerson) + temps(0).txtExpInc.ValueDbl + Convert.ToDouble(DblRMFPerson) + Convert.ToDouble(Me.DblSaving) > 500000 And temps(0).txtExpInc.ValueDbl > 0 Then
                    '-	เบี้ยประกันสุขภาพ + ค่าบำบัดพิเศษ <= 500,000 บาท
                    Msg.Show("E0084", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.DblBamnanPerson = 0
                    temps(0).txtExpInc.Text = ""
                    temps(0).txtExpInc.Focus()
                    BLeMoneyBamnanPerson = False
                    Return

                Else
                    Me.DblBamnanPerson = temps(0).txtExpInc.ValueDbl
                    temps(0).txtExpInc.SetFormat("#,##0.00")
                    BLeMoneyBamnanPerson = True
                End If

            End If
        Else
            DblBamnanPerson = 0

        End If

        ' Reached only on the accepted path and the no-entry path, because every rejection returns
        ' before this line.
        BLeMoneyBamnanPerson = True

    End Sub

    Private Sub ChkMoneyInsurancePerson()


        '=== เรียกหน้าจอ
        Dim temps = From recs In T3L Where Me.ix(recs)

        Dim DblMaxPerson As Decimal = 0

        Dim Person As Decimal = 0

        ' Unlike the pension check, a zero or negative entry is not filtered out here; any
        ' non-empty text is validated.
        If temps.Count > 0 AndAlso Util.ChkNull(temps(0).txtExpInc.Text) <> "" Then
            Person = temps(0).txtExpInc.ValueDbl

            ' The cap is DblSumPerson + 10,000, capped at 100,000. A sum of 50,000 gives 60,000,
            ' and a sum of 95,000 gives 100,000.
            If DblSumPerson > 90000 Then
                DblMaxPerson = 100000
            Else
                DblMaxPerson = DblSumPerson + 10000
            End If

            ' An entry that passes this cap must still keep Person + DblBuyHealth at or below
            ' 100,000. For example, 70,000 + 40,000 is rejected with E1115.
            If Person > DblMaxPerson Then
                Msg.Show("E0100", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Me.DblInsPerson = 0
                temps(0).txtExpInc.Text = ""
                temps(0).txtExpInc.Focus()
                BLeMoneyInsurancePerson = False
                Return
            Else
                'New "ค่าเบี้ยประกันฯ
                If Person + DblBuyHealth > 100000 Then
                    Msg.Show("E1115", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.DblInsPerson = 0
                    temps(0).txtExpInc.Text = ""
                    temps(0).txtExpInc.Focus()
                    BLeMoneyInsurancePerson = False
                    Return

                Else
                    Me.DblInsPerson = Person
                    temps(0).txtExpInc.SetFormat("#,##0.00")
                    BLeMoneyInsurancePerson = True
                End If
            End If

        Else
            Me.DblInsPerson = 0

        End If
        BLeMoneyInsurancePerson = True

    End Sub

    ''' <summary>
    ''' Mirrors ChkMoneyBamnanPerson, using DblPayWife, DblInsWife, DblBuyHealthSpo, DblExpWife,
    ''' DblRMFWife and DblSavingSpo in the same order of checks.
    ''' </summary>
    Private Sub ChkMoneyBamnanWife()


        '========= คู่สมรส
        '========== ค่าบำบัดพิเศษ หรือ ค่าเลี้ยงดูบิดามารดา(ต่อคน) =========='
        '-	ค่าบำบัดพิเศษ ตามจริง(ที่จ่ายไป) ไม่เกิน 15 % ของ เงินได้ ทั้งนี้ไม่เกิน 200,000 บาท
        '-	กรณีมีค่าเบี้ยประกันแบบสะสมทรัพย์,เบี้ยประกันคุ้มครองสุขภาพ รวมกันแล้วไม่ถึง 100,000 บาท สามารถซื้อแบบบำนาญเพิ่มได้อีกไม่เกิน 25%

        '=== เรียกหน้าจอ
        Dim temps = From recs In T3L Where Me.iw(recs)

        Dim DblMaxMonWife As Decimal '|ค่าบำบัดพิเศษไม่เกิน 15 % ของเงินได้ ทั้งนี้ไม่เกิน 200,000 บาท( แบบบำนาญ)

        If Convert.ToDouble(DblPayWife) * 0.15 > 200000 Then
            DblMaxMonWife = 200000
        Else
            DblMaxMonWife = Convert.ToDecimal(Math.Round(Convert.ToDouble(DblPayWife) * 0.15, 2))
        End If

        If temps.Count > 0 AndAlso temps(0).txtExpSpo.Text <> "" AndAlso temps(0).txtExpSpo.ValueDbl > 0 Then
            ' Uses the same 100,000 minimum as the taxpayer's pension check, applied to the
            ' spouse's insurance plus DblBuyHealthSpo.
            If DblInsWife + DblBuyHealthSpo < 100000 Then
                Msg.Show("E0101", "คู่สมรส", "ข้อความปฏิเสธ")
                Me.DblBamnanWife = 0
                temps(0).txtExpSpo.Text = ""
                temps(0).txtExpSpo.Focus()
                BLeMoneyBamnanWife = False
                Return
            End If

            If temps(0).txtExpSpo.ValueDbl > DblMaxMonWife Then
                Msg.Show("E0102", "คู่สมรส", "ข้อความปฏิเสธ")
                Me.DblBamnanWife = 0
                temps(0).txtExpSpo.Text = ""
                temps(0).txtExpSpo.Focus()
                BLeMoneyBamnanWife = False
                Return

            Else

                If Convert.ToDouble(DblExpWife) + temps(0).txtExpSpo.ValueDbl + Convert.ToDouble(DblRMFWife) + Convert.ToDouble(Me.DblSavingSpo) > 500000 And temps(0).txtExpSpo.ValueDbl > 0 Then
                    Msg.Show("E0084", "คู่สมรส", "ข้อความปฏิเสธ")
                    Me.DblBamnanWife = 0
                    temps(0).txtExpSpo.Text = ""
                    temps(0).txtExpSpo.Focus()
                    BLeMoneyBamnanWife = False
                    Return

                Else
                    Me.DblBamnanWife = temps(0).txtExpSpo.ValueDbl
                    temps(0).txtExpSpo.SetFormat("#,##0.00")
                    BLeMoneyBamnanWife = True

                End If


            End If

        Else
            DblBamnanWife = 0
        End If
        BLeMoneyBamnanWife = True
    End Sub

    ''' <summary>
    ''' Mirrors ChkMoneyInsurancePerson, using DblSumWife for the cap and DblBuyHealthSpo for the
    ''' combined 100,000 ceiling.
    ''' </summary>
    Private Sub ChkMoneyInsuranceWife()
        '========= คู่สมรส
        Dim Spo As Decimal = 0
        Dim DblMaxSpo As Decimal = 0

        Dim temps = From recs In T3L Where Me.ix(recs)
        If temps.Count > 0 AndAlso Util.ChkNull(temps(0).txtExpSpo.Text) <> "" Then
            Spo = temps(0).txtExpSpo.ValueDbl

            If DblSumWife > 90000 Then
                DblMaxSpo = 100000
            Else
                DblMaxSpo = DblSumWife + 10000
            End If

            ' คู่สมรส
            If Spo > DblMaxSpo Then
                Msg.Show("E0100", "คู่สมรส", "ข้อความปฏิเสธ")
                Me.DblInsWife = 0
                temps(0).txtExpSpo.Text = ""
                temps(0).txtExpSpo.Focus()
                BLeMoneyInsuranceWife = False
                Return
            Else
                'New "ค่าเบี้ยประกันฯ
                If Spo + DblBuyHealthSpo > 100000 Then
                    Msg.Show("E1115", "คู่สมรส", "ข้อความปฏิเสธ")
                    Me.DblInsWife = 0
                    temps(0).txtExpSpo.Text = ""
                    temps(0).txtExpSpo.Focus()
                    BLeMoneyInsuranceWife = False
                    Return
                Else
                    Me.DblInsWife = Spo
                    temps(0).txtExpSpo.SetFormat("#,##0.00")
                    BLeMoneyInsuranceWife = True
                End If
            End If

        Else
            Me.DblInsWife = 0
        End If
        BLeMoneyInsuranceWife = True
    End Sub

    ' The pension-insurance row (both sides).
    Private Function iw(r As iControlExtenSimple) As Boolean
        ' Callers use only temps(0), so any further row with the same CodeID is ignored.
        Return r.ES.CodeID = "Bamnan"
    End Function

    ' The life-insurance row (both sides).
    Private Function ix(r As iControlExtenSimple) As Boolean
        Return r.ES.CodeID = "Insurance"
    End Function

End Class
