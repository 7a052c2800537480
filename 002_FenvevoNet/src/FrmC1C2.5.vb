' Checks the amounts typed into the listed taxpayer boxes (names ending in Inc) and spouse boxes
' (ending in Spo) each time one of them loses focus. One Leave handler maps the sender to a slot
' of the iFld array through getIndex and runs that slot's rules. Amounts are compared with the
' base amount in iFld(0), with fixed caps of 500,000 and 300,000, and with 15 percent of iFld(0);
' a rejected value is shown through Msg.Show and emptied. The totals in iFld(8) and iFld(19) are
' rebuilt from the values that remain, and every leave ends with the same recalculation calls.
Imports System.Data.SQLite
Imports Fenvevo.Net.Common
Imports Support.Util.Conv2Tis

Partial Public Class FrmC1C2
    Inherits Form

    ''' <summary> ไม่ระบบช่อง กลับไม่สำเร็จ จึงเอาเหตุการณ์ leave มาใส่แทน</summary>
    Private Sub fldC1_Leave(sender As Object, e As EventArgs) Handles _
    txtSaIncomeInc.Leave, txtSaWth65Inc.Leave, txtSaWthInc.Leave,
    txtPrvdFundInc.Leave, txtGBKInc.Leave, txtTeachInc.Leave, txtLaborLawInc.Leave,
    txtEtcIncomeInc.Leave, txtEtcWthInc.Leave, txtEtcWth65Inc.Leave,
    txtSaIncomeSpo.Leave, txtSaWth65Spo.Leave, txtSaWthSpo.Leave,
    txtPrvdFundSpo.Leave, txtGBKSpo.Leave, txtTeachSpo.Leave, txtLaborLawSpo.Leave,
    txtEtcIncomeSpo.Leave, txtEtcWthSpo.Leave, txtEtcWth65Spo.Leave
        ' ChkErr is cleared first, so afterwards it is True only if a rule on this leave rejected
        ' or warned. The E0172 branches leave it False.
        ChkErr = False
        ' getIndex turns the control's name into the slot number used with iFld, and that number
        ' picks the Case branch. A slot with no branch goes straight to the closing recalculation
        ' calls.
        Dim mIndex As Integer = getIndex(sender.Name)
        ' Every handled control name ends in Inc or Spo. The suffix decides whether messages carry
        ' the taxpayer label or the spouse label, and which group of boxes is unlocked.
        Dim str3 As String = Microsoft.VisualBasic.Right(sender.Name, 3)
        ' The W0036 confirm path is only reached when 40(1) (NaviMenu index 1) is ticked. Without
        ' it, a zero amount is always rejected with E0172.
        Dim fld3 = Flag.NaviMenu.Where(Function(du) du.index = 1 And du.Status)
        Dim wSum As Decimal = iFld(5).ValueDbl + iFld(19).ValueDbl + iFld(6).ValueDbl + iFld(7).ValueDbl + txtExpSaveing.ValueDec

        Select Case mIndex
            Case 0, 10 '0=ของผู้มีเงินได้,10=ของคู่สมรส
                ' Flag401 receives the MsgBox result; 1 is the OK button of the OkCancel prompt.
                Dim Flag401 As Integer
                If mIndex = 0 And str3 = "Inc" Then
                    ' A non-empty income box makes the taxpayer's dependent boxes writable,
                    ' including the savings box. This handler only ever sets ReadOnly to False and
                    ' never locks these boxes again.
                    If txtSaIncomeInc.Text <> "" Then
                        txtSaWth65Inc.ReadOnly = False
                        txtSaWthInc.ReadOnly = False
                        txtPrvdFundInc.ReadOnly = False
                        txtGBKInc.ReadOnly = False
                        txtTeachInc.ReadOnly = False
                        txtLaborLawInc.ReadOnly = False
                        txtNID40_1Inc.ReadOnly = False
                        txtExpSaveing.ReadOnly = False
                        '==================================================================================

                        If txtSaIncomeInc.ValueDbl() = 0 And fld3.Count > 0 Then
                            ' A zero amount with 40(1) ticked is split on DblSelect. A value of 0
                            ' gives an outright rejection. Otherwise the W0036 prompt is offered,
                            ' but only while Count401 is 0.
                            If DblSelect = 0 Then
                                Msg.Show("E0172", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                txtSaIncomeInc.Text = ""
                            ElseIf txtSaIncomeInc.ValueDbl() = 0 And fld3.Count > 0 And Count401 = 0 Then
                                ' Msg.MsgCode supplies a format string whose placeholders receive
                                ' a carriage return and the taxpayer label. OK keeps the zero
                                ' income and writes 0.00 into withholding; Cancel empties both
                                ' boxes.
                                Flag401 = MsgBox("W0036:" & String.Format(Msg.MsgCode("W0036"), Chr(13), "ผู้มีเงินได้"), MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")
                                If Flag401 = 1 Then
                                    txtSaWthInc.Text = "0.00"    '------**ผู้ใช้กดตกลง
                                Else
                                    txtSaIncomeInc.Text = "" '------**ผู้ใช้กดยกเลิก
                                    txtSaWthInc.Text = ""
                                End If
                                ' Count401 returns to 0 after either answer. The prompt needs it
                                ' to be 0, so this path alone never suppresses a later prompt.
                                Count401 = 0

                            ElseIf txtSaIncomeInc.ValueDbl() > 0 Then
                                Count401 = 0
                            End If
                        ElseIf txtSaIncomeInc.ValueDbl() = 0 Then
                            Msg.Show("E0172", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            txtSaIncomeInc.Text = ""
                        End If
                    Else
                        ' An emptied income box also resets Count401.
                        Count401 = 0
                    End If
                End If
                ' Spouse counterpart of the block above. It is keyed on the suffix Spo while
                ' mIndex is 0, and it uses DblSelectSpo and Count401Spo. Unlike the taxpayer
                ' block, it does not unlock a savings box.
                If mIndex = 0 And str3 = "Spo" Then
                    If txtSaIncomeSpo.Text <> "" Then
                        txtSaWth65Spo.ReadOnly = False
                        txtSaWthSpo.ReadOnly = False
                        txtPrvdFundSpo.ReadOnly = False
                        txtGBKSpo.ReadOnly = False
                        txtTeachSpo.ReadOnly = False
                        txtLaborLawSpo.ReadOnly = False
                        txtNID40_1Spo.ReadOnly = False
                        '==================================================================================
                        If txtSaIncomeSpo.ValueDbl() = 0 And fld3.Count > 0 Then
                            If DblSelectSpo = 0 Then
                                Msg.Show("E0172", "คู่สมรส", "ข้อความปฏิเสธ")
                                txtSaIncomeSpo.Text = ""
                            ElseIf txtSaIncomeSpo.ValueDbl() = 0 And fld3.Count > 0 And Count401Spo = 0 Then
                                Flag401 = MsgBox("W0036:" & String.Format(Msg.MsgCode("W0036"), Chr(13), "คู่สมรส"), MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")
                                If Flag401 = 1 Then
                                    txtSaWthSpo.Text = "0.00"    '------**ผู้ใช้กดตกลง
                                Else
                                    txtSaIncomeSpo.Text = "" '------**ผู้ใช้กดยกเลิก
                                    txtSaWthSpo.Text = ""
                                End If
                                Count401Spo = 0

                            ElseIf txtSaIncomeSpo.ValueDbl() > 0 Then
                                Count401Spo = 0
                            End If
                        ElseIf txtSaIncomeSpo.ValueDbl() = 0 Then
                            Msg.Show("E0172", "คู่สมรส", "ข้อความปฏิเสธ")
                            txtSaIncomeSpo.Text = ""
                        End If
                    Else
                        Count401Spo = 0
                    End If
                End If

                ' Slot 10 makes the other-withholding and NID40_2 boxes writable for whichever
                ' side the sender belongs to. For the spouse, it also calls EnableWthPaySpo when
                ' getSpoIncomeType returns 7.
                If mIndex = 10 Then
                    '2.3. ถ้า เลือก สพฐ. - อื่น ๆ = ได้เงิน ให้ลยคีย์จำนวนเงิน ได้
                    If str3 = "Inc" And iFld(mIndex).text <> "" Then
                        txtEtcWthInc.ReadOnly = False
                        txtNID40_2Inc.ReadOnly = False
                        txtEtcWth65Inc.ReadOnly = False

                        '2.3.1. เมื่อเลือก NID40_1,เงินอืนๆหัก ณ ที่จ่าย, NID40_2 และ NID-ประกันสังคมตามมาตรา40,(ม.40)  ให้ correct
                    ElseIf str3 = "Spo" And iFld(mIndex).text <> "" Then
                        txtEtcWthSpo.ReadOnly = False
                        txtNID40_2Spo.ReadOnly = False
                        txtEtcWth65Spo.ReadOnly = False

                        '2.3. ถ้า เลือก สพฐ. - อื่น ๆ = ได้เงิน ให้ลยคีย์จำนวนเงิน ได้
                        If getSpoIncomeType = 7 Then
                            EnableWthPaySpo(sender, e)
                        End If
                    End If

                        '----- 5. ถ้าระบบแสดง ช่อง ให้ใส่จำนวนเงิน ให้เป็น ช่อง Mendatory Field เสมอ
                        If iFld(mIndex).ValueDbl = 0 And iFld(mIndex).Text <> "" Then
                            'เรียก msg __E0172 __ ถ้าไม่กรอก แต่ให้ใส่จำนวนเงิน
                            '1. กรอง เป็น ของคุณ  ของคู่สมรส 
                            If str3 = "Inc" Then
                                ' A shown slot-10 box holding zero counts as not filled. It is
                                ' rejected with E0172, emptied and refocused, so only a positive
                                ' amount can stay.
                                Msg.Show("E0172", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Else
                                Msg.Show("E0172", "ของคู่สมรส", "ข้อความปฏิเสธ")
                            End If
                            iFld(mIndex).Text = ""
                            iFld(mIndex).Focus()
                        End If
                End If
                ' Emptying the slot-0 or slot-10 amount also empties the next slot and calls Clear
                ' with the matching group number, 0 or 10.
                If iFld(mIndex).Text = "" Then
                    iFld((mIndex + 1)).Text = ""
                    If mIndex = 0 Then
                        Clear(0)
                    Else
                        Clear(10)
                    End If
                End If

                ' This check runs for both slot 0 and slot 10. An amount in iFld(2) larger than
                ' iFld(0) is rejected with E0053 and emptied, so lowering the base amount can
                ' invalidate an earlier entry.
                If iFld(2).ValueDbl > iFld(0).ValueDbl Then  '****************************            
                    If str3 = "Inc" Then
                        Msg.Show("E0053", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") '<<<
                        ChkErr = True
                    Else
                        Msg.Show("E0053", "ของคู่สมรส", "ข้อความปฏิเสธ") '<<<
                        ChkErr = True
                    End If
                    iFld(2).Text = ""
                End If

                ' For slot 0, iFld(4) must stay within both 500,000 and 15 percent of iFld(0).
                ' With iFld(0) at 1,000,000 the limit is 150,000, so 200,000 fails. With iFld(0)
                ' at 4,000,000 the 15 percent figure is 600,000, so the 500,000 cap governs. A
                ' failure empties iFld(4) together with the derived iFld(19).
                If mIndex = 0 Then
                    'ถ้าเงินได้พึงประเมินรวม 500000 ให้ error__E0177_'<<<'
                    If iFld(4).ValueDbl > 500000 Or
                    iFld(4).ValueDbl > iFld(0).ValueDbl * 0.15 Then
                        If str3 = "Inc" Then
                            Msg.Show("E0177", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            ChkErr = True
                        Else
                            Msg.Show("E0177", "ของคู่สมรส", "ข้อความปฏิเสธ")
                            ChkErr = True
                        End If
                        iFld(4).Text = ""
                        iFld(19).Text = ""
                    End If

                    '----- 7. ถ้าเรียกช่อง เบี้ยประกันชีวิต เบี้ยประกันชีวิตคู่สมรส เงินกองทุนสำรอง เลี้ยงชีพ เงินกบข. กบข.คู่สมรส
                    '   สสค. สสค.คู่สมรส เงินลงทุนเเก่*_LTF หรือ RMF ให้ Error แล้วไม่ให้คีย์เลย '<<<'
                    For i = 5 To 7
                        ' While the total in iFld(8) exceeds iFld(0), any of slots 5 to 7 that
                        ' alone reaches iFld(0) is rejected with its own code: E0089, E0092 or
                        ' E0096. Whenever the total exceeds iFld(0), iFld(4) and iFld(19) are
                        ' emptied, whether or not a slot was removed.
                        If iFld(8).ValueDbl > iFld(0).ValueDbl Then
                            For A = 5 To 7
                                If iFld(i).ValueDbl >= iFld(0).ValueDbl AndAlso iFld(8).ValueDbl > iFld(0).ValueDbl Then
                                    If str3 = "Inc" Then
                                        If i = 5 Then Msg.Show("E0089", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                        If i = 6 Then Msg.Show("E0092", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                        If i = 7 Then Msg.Show("E0096", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                    Else
                                        If i = 5 Then Msg.Show("E0089", "ของคู่สมรส", "ข้อความปฏิเสธ")
                                        If i = 6 Then Msg.Show("E0092", "ของคู่สมรส", "ข้อความปฏิเสธ")
                                        If i = 7 Then Msg.Show("E0096", "ของคู่สมรส", "ข้อความปฏิเสธ")
                                    End If
                                    iFld(i).Text = ""
                                    ' Rebuilding iFld(8) from iFld(19) and slots 5 to 7 right
                                    ' after a removal makes the following passes compare against
                                    ' the reduced total.
                                    iFld(8).Text = iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl + iFld(7).ValueDbl
                                End If
                            Next
                            iFld(4).Text = ""
                            iFld(19).Text = ""
                        End If
                    Next
                End If
            ' Slot 1 or 11 depends on the slot just before it. It may not exceed that amount
            ' (E0055), and it may not be filled while that slot is empty (E0056 for slot 1, E0058
            ' for slot 11). For example, 350,000 against a base of 300,000 gives E0055.
            Case 1, 11  '1=เงินฝากในปีภาษีนี้,11=เงินฝากในปีภาษีนี้(คู่สมรส'
                If iFld(mIndex - 1).Text <> "" Then
                    If iFld(mIndex).Text <> "" Then
                        If iFld(mIndex).ValueDbl > iFld(mIndex - 1).ValueDbl Then
                            If str3 = "Inc" Then '<<<'
                                Msg.Show("E0055", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                ChkErr = True
                            Else
                                Msg.Show("E0055", "ของคู่สมรส", "ข้อความปฏิเสธ")
                                ChkErr = True
                            End If
                            iFld(mIndex).Text = ""
                            iFld(mIndex).Focus()
                        End If
                    End If
                Else
                    If iFld(mIndex).Text <> "" Then
                        If mIndex = 1 Then
                            If str3 = "Inc" Then
                                Msg.Show("E0056", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                ChkErr = True
                            Else
                                Msg.Show("E0056", "ของคู่สมรส", "ข้อความปฏิเสธ")
                                ChkErr = True
                            End If
                        Else
                            If str3 = "Inc" Then
                                Msg.Show("E0058", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                ChkErr = True
                            Else
                                Msg.Show("E0058", "ของคู่สมรส", "ข้อความปฏิเสธ")
                                ChkErr = True
                            End If
                        End If

                        iFld(mIndex).Text = ""
                        ' Focus is sent back to the empty base slot so the user fills that first.
                        iFld(mIndex - 1).Focus()

                    End If
                End If
            ' Slot 2 or 12 is tied to the base slot two below it, 0 or 10, in the same way. Every
            ' over-limit branch shows E0053 with the taxpayer or spouse label.
            Case 2, 12  '2=เบี้ยประกันชีวิต,12=เบี้ยประกันชีวิต(คู่สมรส)     
                If iFld(mIndex - 2).Text <> "" Then
                    If iFld(mIndex).Text <> "" Then
                        If iFld(mIndex).ValueDbl > iFld(mIndex - 2).ValueDbl Then
                            If mIndex = 2 Then
                                If str3 = "Inc" Then
                                    Msg.Show("E0053", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") '++'
                                    ChkErr = True
                                Else
                                    Msg.Show("E0053", "ของคู่สมรส", "ข้อความปฏิเสธ") '++'
                                    ChkErr = True
                                End If
                            Else
                                If str3 = "Inc" Then
                                    Msg.Show("E0053", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") '++'
                                    ChkErr = True
                                Else
                                    Msg.Show("E0053", "ของคู่สมรส", "ข้อความปฏิเสธ") '++'
                                    ChkErr = True
                                End If
                            End If
                            iFld(mIndex).Text = ""
                            iFld(mIndex).Focus()
                        Else
                            ' Within the limit, and unless Flag.InDisc is 1, UpdateExc65 runs for
                            ' the side taken from this box's own name. The combined value of slots
                            ' 2 and 12 then goes to ChkPerson65Amt or ChkWife65Amt, and a False
                            ' result empties and refocuses this box.
                            Dim PredObj As String = Microsoft.VisualBasic.Right(iFld(mIndex).Name, 3)
                            If Flag.InDisc <> 1 Then
                                If PredObj = "Inc" Then '65
                                    UpdateExc65("Inc")
                                    If Not ChkPerson65Amt(iFld(2).ValueDbl() + iFld(12).ValueDbl()) Then
                                        iFld(mIndex).Text = ""
                                        iFld(mIndex).Focus()
                                    End If
                                Else
                                    UpdateExc65("Spo")
                                    If Not ChkWife65Amt(iFld(2).ValueDbl() + iFld(12).ValueDbl()) Then
                                        iFld(mIndex).Text = ""
                                        iFld(mIndex).Focus()
                                    End If
                                End If
                            End If
                        End If
                    End If

                Else    '****************************
                    'ถ้ากรอกเบี้ยประกันชีวิต
                    If iFld(mIndex).Text <> "" Then
                        ' With the base slot empty the amount is rejected with E0056, and focus
                        ' returns to the base slot.
                        If str3 = "Inc" Then
                            Msg.Show("E0056", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            ChkErr = True
                        Else
                            Msg.Show("E0056", "ของคู่สมรส", "ข้อความปฏิเสธ")
                            ChkErr = True
                        End If
                        iFld(mIndex).Text = ""
                        iFld(mIndex - 2).Focus()
                    End If
                End If
                '----- 3. ถ้าใส่ ประกันชีวิต เงินฝากธนาคาร เริ่มเก็บ เมื่อกดออกจากช่อง เงินฝาก ประกันชีวิต
                '   ถ้าจำนวนเงินฝากธนาคาร + ประกันชีวิต มากกว่า 500,000   
            Case 4
                ' wK65 adds slots 4, 5 and 6 plus the taxpayer or spouse savings box, chosen by
                ' iFld(4).Tag. It is taken before any clearing below, so the later E0084 test
                ' still counts a value that was just rejected. Example: 200,000 + 250,000 + 40,000
                ' + 20,000 = 510,000, which exceeds 500,000.
                Dim wK65 As Decimal = iFld(4).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl
                wK65 += IIf(iFld(4).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)
                '500000 or wI*0.15
                If iFld(4).ValueDbl > 500000 Or iFld(mIndex).ValueDbl > iFld(0).ValueDbl * 0.15 Then
                    ' E0177 applies the same 500,000 and 15 percent of iFld(0) limits as the
                    ' slot-0 check.
                    If str3 = "Inc" Then
                        Msg.Show("E0177", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ChkErr = True
                    Else
                        Msg.Show("E0177", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        ChkErr = True
                    End If
                    iFld(mIndex).text = ""
                    iFld(mIndex).Focus()
                Else
                    ' ถ้าเงินกบข เบี้ยประกันชีวิตแบบบำนาญ เกิน 500000 ให้ลบข้อมูลและให้เตือน '<<<'
                    If iFld(mIndex).ValueDbl <> 0 And iFld(mIndex).Text <> "" Then
                        ' An accepted non-zero amount raises the W0031 warning and sets ChkErr,
                        ' but only while Flag.InDisc is below 1. The value itself is kept.
                        If str3 = "Inc" And Flag.InDisc < 1 Then
                            Msg.Show("W0031", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
                            ChkErr = True
                        ElseIf str3 = "Spo" And Flag.InDisc < 1 Then
                            Msg.Show("W0031", "ของคู่สมรส", "ข้อความแจ้งเตือน")
                            ChkErr = True
                        End If
                    End If
                    ' iFld(19) is rebuilt as iFld(4) minus 10,000, so 60,000 gives 50,000. It is a
                    ' term of every iFld(8) total in this handler.
                    iFld(19).Text = iFld(mIndex).ValueDbl - 10000 ' --เงินกบข.คู่สมรส
                End If
                ' E0084 fires only when slot 5 or 6 also holds text, so a single large entry in
                ' slot 4 meets only the E0177 rule.
                If wK65 > 500000 And (iFld(5).text <> "" Or iFld(6).text <> "") Then
                    If str3 = "Inc" Then
                        Msg.Show("E0084", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    Else
                        Msg.Show("E0084", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    End If
                End If
                ' Both provident fund boxes are copied into Flag on every slot-4 leave, whichever
                ' side was edited.
                Flag.ExcPrvdFundInc = txtPrvdFundInc.Text
                Flag.ExcPrvdFundSpo = txtPrvdFundSpo.Text

            Case 5
                ' Same four-part sum as for slot 4. The checks run in order: above iFld(0) gives
                ' E0090; then the combined 500,000 limit, when slot 4 or 6 is filled, gives E0084;
                ' then the slot's own 500,000 cap gives E0090. Only a value passing all three
                ' reaches the total rebuild.
                Dim wK65 As Decimal = iFld(5).ValueDbl + iFld(4).ValueDbl + iFld(6).ValueDbl
                wK65 += IIf(iFld(4).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)

                If iFld(mIndex).ValueDbl > iFld(0).ValueDbl Then
                    If str3 = "Inc" Then
                        Msg.Show("E0090", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ChkErr = True
                    Else
                        Msg.Show("E0090", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        ChkErr = True
                    End If
                    iFld(mIndex).text = ""
                    iFld(mIndex).Focus()
                ElseIf wK65 > 500000 And (iFld(4).text <> "" Or iFld(6).text <> "") Then
                    If str3 = "Inc" Then
                        Msg.Show("E0084", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    Else
                        Msg.Show("E0084", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    End If
                    iFld(mIndex).Text = ""
                    iFld(mIndex).Focus()

                ElseIf iFld(mIndex).ValueDbl > 500000 Then '''CorpLif
                    If str3 = "Inc" Then
                        Msg.Show("E0090", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    Else
                        Msg.Show("E0090", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    End If
                    iFld(mIndex).text = ""
                    iFld(mIndex).Focus()
                Else
                    ' iFld(8) becomes iFld(19) plus slots 5 to 7 plus the savings box chosen by
                    ' iFld(8).Tag. For example, 50,000 + 100,000 + 20,000 + 0 + 10,000 = 180,000.
                    iFld(8).Text = iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl + iFld(7).ValueDbl + IIf(iFld(8).Tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)
                    '8.1 ถ้าเรียกช่อง เบี้ยประกันชีวิต ทำเป็น Mandatory field ไปเลย ถ้าให้เรียกช่อง ให้ใส่
                    If iFld(8).ValueDbl > iFld(3).ValueDbl Then
                    End If
                End If

            Case 6
                ' Slot 6 follows the slot-5 order using E0093. Its combined test needs slot 4 or 5
                ' to hold text.
                Dim BeF As Decimal = iFld(4).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl
                BeF += IIf(iFld(4).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)

                If iFld(mIndex).ValueDbl > iFld(0).ValueDbl Then
                    If str3 = "Inc" Then
                        Msg.Show("E0093", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ChkErr = True
                    Else
                        Msg.Show("E0093", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        ChkErr = True
                    End If
                    iFld(mIndex).text = ""
                    iFld(mIndex).Focus()
                ElseIf BeF > 500000 And (iFld(4).Text <> "" Or iFld(5).Text <> "") Then
                    If str3 = "Inc" Then
                        Msg.Show("E0084", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    Else
                        Msg.Show("E0084", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    End If
                    iFld(mIndex).Text = ""
                    iFld(mIndex).Focus()
                ElseIf iFld(mIndex).ValueDbl > 500000 Then
                    If str3 = "Inc" Then
                        Msg.Show("E0093", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ChkErr = True
                    Else
                        Msg.Show("E0093", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        ChkErr = True
                    End If
                    iFld(mIndex).text = ""
                    iFld(mIndex).Focus()
                Else
                    ' An accepted value rebuilds iFld(8) with the same formula as slot 5.
                    iFld(8).Text = iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl + iFld(7).ValueDbl +
                        IIf(iFld(8).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)

                    ' ถ้าเรียกช่อง เบี้ยประกันสุขภาพ ทำเป็น Mandatory field ไปเลย  ถ้าให้เรียก ช่อง ให้ใส่
                End If

            Case 7
                ' WH65 covers slots 4, 5 and 6 and the savings box but not slot 7 itself. The
                ' E0084 test below therefore reacts to amounts already held in the other slots,
                ' not to this entry.
                Dim WH65 As Decimal = iFld(4).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl
                WH65 += IIf(iFld(4).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)

                ' Slot 7 is capped both by iFld(0) and by 300,000, and each failure is reported as
                ' E0096. For example, 320,000 with iFld(0) at 1,000,000 passes the first test and
                ' fails the second.
                If iFld(mIndex).ValueDbl > iFld(0).ValueDbl Then
                    If str3 = "Inc" Then
                        Msg.Show("E0096", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ChkErr = True
                    Else
                        Msg.Show("E0096", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        ChkErr = True
                    End If
                    iFld(mIndex).text = ""
                    iFld(mIndex).Focus()
                ElseIf iFld(mIndex).ValueDbl > 300000 Then
                    If str3 = "Inc" Then
                        Msg.Show("E0096", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ChkErr = True
                    Else
                        Msg.Show("E0096", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        ChkErr = True
                    End If
                    iFld(mIndex).text = ""
                    iFld(mIndex).Focus()
                End If

                ' This test is not chained to the ones above, so E0084 can follow an E0096 on the
                ' same leave. Afterwards iFld(8) is rebuilt unconditionally from whatever remains,
                ' using the savings box chosen by iFld(4).Tag.
                If WH65 > 500000 Then
                    If str3 = "Inc" Then
                        Msg.Show("E0084", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    Else
                        Msg.Show("E0084", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        iFld(mIndex).Text = ""
                        ChkErr = True
                    End If
                    iFld(mIndex).Text = ""
                    iFld(mIndex).Focus()
                End If
                '----- 7.7 กรอก เบี้ยประกันสุขภาพ และเลี้ยงดูบิดา มารดา รวมกันเกิน 300000 ให้ error __E0096
                iFld(8).Text = iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl + iFld(7).ValueDbl +
                    IIf(iFld(4).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)
        End Select

        ' The closing calls run after every branch, including rejections, so they see the values
        ' left after any clearing. SetNullValIsZero gets the total box iFld(8) before calC is
        ' called with the slot number.
        SetNullValIsZero(iFld(8))
        calC(mIndex)
        ' txtNull receives the same Inc or Spo suffix computed at the top.
        txtNull(Microsoft.VisualBasic.Right(sender.Name, 3))
        ' chkBillion runs only for the base slots 0 and 10, after calC.
        If mIndex = 0 Or mIndex = 10 Then chkBillion(sender, e)

    End Sub

End Class
