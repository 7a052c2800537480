' Gathers the deduction amounts entered in the row lists T0L, T1L, T2L, T3L, TAL and TBL into a
' map of column name to value, then replaces the contents of the SQLite taxdeduction table with
' that single row. Spouse columns are written either when the spouse income type is "1", "3" or
' "7", or, for later groups, when the spouse text box is not empty. Before the table write, the
' report control found at index inx_ictrl_acc, if any, inserts its own data. Two checks validate
' the CCTV purchase amount for the filer and the spouse against DblLimitCCTV and DblLimitCCTVSpo,
' and store the accepted result in BLeCCTV/DblCCTV and BLeCCTVSpo/DblCCTVSpo.
Imports Material
Imports Material.DB
Imports Material.Design
Imports Newtonsoft.Json


Partial Public Class FrmExten
    Inherits Form

    'บันทึกข้อมูล
    Private Sub SaveData()
        ' True only for spouse income types "1", "3" and "7", the same set tested again before the
        ' spouse total is stored; it gates most spouse columns of the first groups.
        Dim fFindCCTV As Boolean = IIf(Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7", True, False)
        Dim db As New Material.DB.SQLiteDatabase(Flag.DBPath)
        ' Dictionary.Add throws on a key that is already present, so each column name can be added
        ' at most once per save; numeric ValueDbl results are turned into strings on Add.
        Dim data As New Dictionary(Of String, String)
        Dim noNull As String

        data.Add("Nid", Flag.Nid)

        'เก็บหน้า 3

        For Each oItem In T0L
            data.Add("TaxD_PmAllw", oItem.ES.Inc1_Dbl)
            If fFindCCTV = False Then Exit For
            data.Add("TaxD_AllwSpo", oItem.ES.Spo1_Dbl)
            Exit For
        Next

        'ของบิดามารดา
        For Each oItem In T2L
            ' For the "65y" row, each parent PIN is always stored, even when empty, but the
            ' matching amount is stored only when that PIN is filled in.
            If oItem.ES.CodeID = "65y" Then
                data.Add("TaxD_DadPin", oItem.txtPinDInc.Text)
                If oItem.txtPinDInc.Text <> "" Then data.Add("TaxD_DadAmt", oItem.txtExp1Inc.ValueDbl)
                data.Add("TaxD_MomPin", oItem.txtPinMInc.Text)
                If oItem.txtPinMInc.Text <> "" Then data.Add("TaxD_MomAmt", oItem.txtExp2Inc.ValueDbl)
                data.Add("TaxD_DadPinSpo", oItem.txtPinDSpo.Text)
                If oItem.txtPinDSpo.Text <> "" Then data.Add("TaxD_DadAmtSpo", oItem.txtExp1Spo.ValueDbl)
                data.Add("TaxD_MomPinSpo", oItem.txtPinMSpo.Text)
                If oItem.txtPinMSpo.Text <> "" Then data.Add("TaxD_MomAmtSpo", oItem.txtExp2Spo.ValueDbl)

            End If
            If oItem.ES.CodeID = "ParentIns" Then
                data.Add("TaxD_DadPinH", oItem.txtPinDInc.Text)
                data.Add("TaxD_MomPinH", oItem.txtPinMInc.Text)
                ' The filer's parent health amount is kept when at least one of the father or
                ' mother PINs is filled in.
                If Not (oItem.txtPinDInc.Text = "" And oItem.txtPinMInc.Text = "") Then data.Add("TaxD_Health", oItem.txtExp1Inc.ValueDbl)

                data.Add("TaxD_DadPinHSpo", oItem.txtPinDSpo.Text)
                data.Add("TaxD_MomPinHSpo", oItem.txtPinMSpo.Text)
                ' Skips the spouse health amount when both spouse parent PINs are empty; it is the
                ' last step for this row, so nothing else is skipped.
                If oItem.txtPinDSpo.Text = "" And oItem.txtPinMSpo.Text = "" Then Continue For
                data.Add("TaxD_HealthSpo", oItem.txtExp1Spo.ValueDbl)
            End If
        Next

        ' Each T3L row is matched by its CodeID against every group below, so a row adds only the
        ' columns of its own group.
        For Each oItem In T3L
            If oItem.ES.CodeID = "Insurance" Then
                data.Add("TaxD_InsAmt", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_InsAmtSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "saving" Then
                data.Add("TaxD_Saving", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_SavingSpo", oItem.txtExpSpo.ValueDbl)
            End If

            'เก็บหน้า 4

            If oItem.ES.CodeID = "Songkran" Then
                data.Add("TaxD_SongkranTravel", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_SongkranTravelSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "OTop" Then
                data.Add("TaxD_OTop", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_OTopSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "DECTravel" Then
                data.Add("TaxD_DECTravel", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_DECTravelSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "RMF" Then
                data.Add("TaxD_RmfAmt", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_RmfAmtSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "LTF" Then
                data.Add("TaxD_LtfAmt", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_LtfAmtSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "SocialInsurance" Then
                data.Add("TaxD_SsfAmt", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_SsfAmtSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "SelfSpoSocialInsurance" Then
                ' The spouse's own social insurance is kept for any spouse income type other than
                ' zero, not only for the fFindCCTV types.
                If Flag.SpoIncomeType <> 0 Then
                    data.Add("TaxD_SsfAmtSpoSelf", oItem.txtExpInc.ValueDbl)
                End If
            End If

            If oItem.ES.CodeID = "HomeLoan" Then
                data.Add("TaxD_Loan", oItem.txtExpInc.ValueDbl)
                If fFindCCTV Then data.Add("TaxD_LoanSpo", oItem.txtExpSpo.ValueDbl)
            End If

            'เก็บหน้า 5

            If oItem.ES.CodeID = "travel" Then
                ' From here on, spouse columns are added whenever the spouse box has text,
                ' whatever the spouse income type, and an empty box leaves the column out of the
                ' row.
                If oItem.txtExpInc.Text <> "" Then data.Add("TaxD_Travel", oItem.txtExpInc.ValueDbl)
                If oItem.txtExpSpo.Text <> "" Then data.Add("TaxD_TravelSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "BuyGift" Then
                If oItem.txtExpInc.Text <> "" Then data.Add("TaxD_BuyGift", oItem.txtExpInc.ValueDbl)
                If oItem.txtExpSpo.Text <> "" Then data.Add("TaxD_BuyGiftSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "Bamnan" Then
                If oItem.txtExpInc.Text <> "" Then data.Add("TaxD_RetireInsAmt", oItem.txtExpInc.ValueDbl)
                If oItem.txtExpSpo.Text <> "" Then data.Add("TaxD_RetireInsAmtSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "InsSpo" Then
                ' The text is passed through Util.ChkNull before the empty test, unlike the other
                ' groups, which compare Text directly.
                noNull = Util.ChkNull(oItem.txtExpInc.Text)
                If noNull <> "" Then
                    data.Add("TaxD_InsAmtSpo", oItem.txtExpInc.ValueDbl)
                End If
            End If

            'เก็บหน้า 6
            If oItem.ES.CodeID = "HomeRepairFlood" Then
                If oItem.txtExpInc.Text <> "" Then data.Add("TaxD_HomeRepairs", oItem.txtExpInc.ValueDbl)
                If oItem.txtExpSpo.Text <> "" Then data.Add("TaxD_HomeRepairsSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "CarRepairFlood" Then
                If oItem.txtExpInc.Text <> "" Then data.Add("TaxD_CarRepairs", oItem.txtExpInc.ValueDbl)
                If oItem.txtExpSpo.Text <> "" Then data.Add("TaxD_CarRepairsSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "BuyHealthInsurance" Then
                If oItem.txtExpInc.Text <> "" Then data.Add("TaxD_BuyHealthIS", oItem.txtExpInc.ValueDbl)
                If oItem.txtExpSpo.Text <> "" Then data.Add("TaxD_BuyHealthISSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "BuyCCTV" Then
                If oItem.txtExpInc.Text <> "" Then data.Add("TaxD_BuyCCTV", oItem.txtExpInc.ValueDbl)
                If oItem.txtExpSpo.Text <> "" Then data.Add("TaxD_BuyCCTVSpo", oItem.txtExpSpo.ValueDbl)
            End If

            If oItem.ES.CodeID = "DebitCard" Then
                If oItem.txtExpInc.Text <> "" Then data.Add("TaxD_DebitCard", oItem.txtExpInc.ValueDbl)
                If oItem.txtExpSpo.Text <> "" Then data.Add("TaxD_DebitCardSpo", oItem.txtExpSpo.ValueDbl)
            End If
        Next

        For Each oItem In T1L
            'โดยชอบด้วยกฎหมาย
            If oItem.ES.CodeID = "son" Then
                If oItem.txtSonNum.Text <> "" Then data.Add("TaxD_ChdNum", oItem.txtSonNum.ValueDbl)
                If oItem.txtExtInc1.Text <> "" Then data.Add("TaxD_ChdAmt", oItem.txtExtInc1.ValueDbl)
                If oItem.txtExtSpo1.Text <> "" Then data.Add("TaxD_ChdAmtSpo", oItem.txtExtSpo1.ValueDbl)

                ' Child PIN boxes are found by their TagID "sonpin". A PIN is saved under the
                ' column name the box carries in DBFieldName only when it has exactly 13
                ' characters, so partly typed PINs are dropped.
                For Each oControl As iTextNumber In oItem.Controls.OfType(Of iTextNumber)
                    If oControl.TagID = "sonpin" Then
                        If oControl.TextLength = 13 Then
                            data.Add(oControl.DBFieldName, oControl.Text)
                        End If
                    End If
                Next
            End If
        Next

        For Each oItem In TAL
            ' The keys are fixed, so TAL is expected to hold at most one item; a second item would
            ' repeat these keys in Add.
            data.Add("TaxD_PvdAmt", oItem.txtExpInc.ValueDbl)
            data.Add("TaxD_PvdAmtSpo", oItem.txtExpSpo.ValueDbl)
        Next

        'เบี้หน้า 7
        'อสังหาริทรัพย์
        For Each oItem In TBL
            ' Real estate values are stored only when their box has at least one character.
            If oItem.txtRealP1.TextLength > 0 Then
                data.Add("TaxD_RealEState", oItem.txtRealP1.ValueDbl)
            End If
            If oItem.txtRealP2.TextLength > 0 Then
                data.Add("TaxD_RealEStateSpo", oItem.txtRealP2.ValueDbl)
            End If

            If oItem.txtExpP1.TextLength > 0 Then
                data.Add("TaxD_RealEStateAmt", oItem.txtExpP1.ValueDbl)
            End If
            If oItem.txtExpP2.TextLength > 0 Then
                data.Add("TaxD_RealEStateAmtSpo", oItem.txtExpP2.ValueDbl)
            End If
        Next
        'จำนวนหัก 60,000
        If Flag.SpoIncomeType = "6" Then
            ' For spouse income type "6", a fixed 60000 spouse allowance is stored instead of a
            ' value read from the form.
            data.Add("TaxD_PmAllwSpo", "60000")
        End If
        'ยอดรวม
        data.Add("TaxD_SumAmt", Flag.TaxExpPerson)
        If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
            data.Add("TaxD_SumAmtSpo", Flag.TaxExpSpo)
        End If

        Debug.Print("inx_ictrl_acc = " & inx_ictrl_acc)
        ' A negative index means no such report control; otherwise the control at that position in
        ' MainLayoutPanel is treated as an iControlAccReport and writes its data before the
        ' taxdeduction table is touched.
        If inx_ictrl_acc >= 0 Then
            Dim fgControl As iControlAccReport = Me.MainLayoutPanel.Controls.Item(inx_ictrl_acc)
            fgControl.InsertData()
        End If

        db.SQLiteDatabase(Flag.DBPath)
        ' Every row is removed before the insert, so the table ends up holding only the row built
        ' here.
        db.ExecuteNonQuery("delete from taxdeduction ")

        ' Insert returns False on failure, and the only response is a message box.
        If db.Insert("taxdeduction", data) = False Then
            MsgBox("ไม่สามารถบันทึกข้อมูลได้ LTFRMF", vbOKOnly, "พบข้อผิดพลาด")
        End If

    End Sub

    ''' <summary>
    ''' Clears BLeCCTV and DblCCTV first, so any rejection or empty box leaves them False and 0.
    ''' Examples: with DblLimitCCTV = 0, the text "500" is rejected with E1117 and the box is
    ''' cleared and refocused, while "0" passes the first test, fails neither limit test, and is
    ''' accepted as 0. Any amount above 3,000,000,000 gets E1143. With a limit of 2,000,000,000, an
    ''' entry of 1,200,000,000 shows warning W1142 but is still accepted.
    ''' </summary>
    Private Sub ChkCCTV()
        BLeCCTV = False
        DblCCTV = 0.00
        ' The query picks the "BuyCCTV" row, and p(0) below is its first match.
        Dim p = From elm In T3L Where elm.ES.CodeID = "BuyCCTV"
        ' AndAlso short-circuits, so p(0) is read only when a "BuyCCTV" row exists and its filer
        ' box is not empty.
        If p.Count > 0 AndAlso Util.ChkNull(p(0).txtExpInc.Text) <> "" Then
            ' With a zero limit, any text except "0" or "0.00" is refused. Other spellings of
            ' zero, such as "0.0", fall through to the later tests.
            If DblLimitCCTV = 0 And p(0).txtExpInc.Text <> "0" And p(0).txtExpInc.Text <> "0.00" Then
                Msg.Show("E1117", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                p(0).txtExpInc.Clear()
                p(0).txtExpInc.Focus()
            ElseIf p(0).txtExpInc.ValueDbl > CDbl(3000000000) Then
                Msg.Show("E1143", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                p(0).txtExpInc.Clear()
                p(0).txtExpInc.Focus()
            ElseIf p(0).txtExpInc.ValueDbl > DblLimitCCTV Then
                Msg.Show("E1117", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                p(0).txtExpInc.Clear()
                p(0).txtExpInc.Focus()
            Else
                ' Amounts from 1,000,000,000 up to the limit are accepted, but only after the
                ' W1142 warning.
                If p(0).txtExpInc.ValueDbl >= CDbl(1000000000) Then
                    Msg.Show("W1142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                End If

                BLeCCTV = True
                DblCCTV = p(0).txtExpInc.ValueDbl
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works like the filer check but reads the spouse box and DblLimitCCTVSpo, passes "คู่สมรส" to
    ''' each message, and sets only BLeCCTVSpo and DblCCTVSpo.
    ''' </summary>
    Private Sub ChkCCTVSpo()
        BLeCCTVSpo = False
        DblCCTVSpo = 0.00
        Dim p = From elm In T3L Where elm.ES.CodeID = "BuyCCTV"
        If p.Count > 0 AndAlso Util.ChkNull(p(0).txtExpSpo.Text) <> "" Then
            ' The zero-limit rule is the same as for the filer: any spouse text except "0" or
            ' "0.00" is refused.
            If DblLimitCCTVSpo = 0 And p(0).txtExpSpo.Text <> "0" And p(0).txtExpSpo.Text <> "0.00" Then
                Msg.Show("E1117", "คู่สมรส", "ข้อความปฏิเสธ")
                p(0).txtExpSpo.Clear()
                p(0).txtExpSpo.Focus()
            ElseIf p(0).txtExpSpo.ValueDbl > CDbl(3000000000) Then
                Msg.Show("E1143", "คู่สมรส", "ข้อความปฏิเสธ")
                p(0).txtExpSpo.Clear()
                p(0).txtExpSpo.Focus()
            ElseIf p(0).txtExpSpo.ValueDbl > DblLimitCCTVSpo Then
                Msg.Show("E1117", "คู่สมรส", "ข้อความปฏิเสธ")
                p(0).txtExpSpo.Clear()
                p(0).txtExpSpo.Focus()
            Else
                If p(0).txtExpSpo.ValueDbl >= CDbl(1000000000) Then
                    Msg.Show("W1142", "คู่สมรส", "ข้อความปฏิเสธ")
                End If

                BLeCCTVSpo = True
                DblCCTVSpo = p(0).txtExpSpo.ValueDbl
            End If
        End If


    End Sub


End Class
