' Validates the deduction entries on this form and then totals and saves them. When Flag.InCal or
' Flag.InSave is 1, the checks run in a fixed order: the ExList items, the T1L, T2L and T3L rows,
' the TBL real-estate rows, a set of shared BLe verdict flags, and the iControlAccReport controls
' on MainLayoutPanel. The first rule that fails makes the method return False, usually after
' Msg.Show displays a coded message. The BLe flags are set to True before the T3L loop and are
' read back after each Chk helper runs, so those helpers and this method share them. Only when
' every check passes does it call SumExp and then SaveData; outside those two modes it skips the
' checks and saves straight away.
Partial Public Class FrmExten
    Inherits Form

    ''' <summary>
    ''' Returns True only after SumExp and SaveData have run. Some failure paths show no message
    ''' here: those that stop on Flag.ErrStatus, on ChkErr, on a ChkPinDup result or on a BLe flag
    ''' depend on other methods for any feedback.
    ''' </summary>
    Public Function ValueValidating() As Boolean

        ' The parents' IDs of the "65y" row. They stay empty when there is no such row.
        Dim PersonDadPin As String = ""
        Dim PersonMomPin As String = ""
        Dim SpouseDadPin As String = ""

        Dim SpouseMomPin As String = ""

        ' Validation runs only in calculate or save mode. VB's Or evaluates both sides, which is
        ' harmless here because both are plain field reads.
        If Flag.InCal = 1 Or Flag.InSave = 1 Then
            For Each ItemExtenClass In Flag.ExList.Where(Function(it) it.LimitMax = 60000)
                Dim ItemControls = T0L.Where(Function(it) it.ES.CodeID = ItemExtenClass.CodeID)
                If ItemExtenClass.LimitMax = 60000 Then

                ElseIf Not ItemControls(0).txtExpInc.ValueDbl = 60000 And Not ItemControls(0).txtExpInc.ValueDbl = 120000 Then
                    Msg.Show("E0325", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
            Next

            ' An error status already set elsewhere stops validation before any row is checked,
            ' and no message is shown at this point.
            If Flag.ErrStatus = True Then
                Return False
            Else

            End If

            ' Only the first T1L row is examined. Its check box must be ticked, its txtSonNum must
            ' not be blank, and its own Validate must pass, in that order. Each failure uses its
            ' own message code.
            If T1L.Count > 0 Then
                If CType(T1L(0).ChkBox1, CheckBox).Checked = False Then
                    Msg.Show("E0097", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If

                ' This line is reached only with the box ticked, because an unticked box has
                ' already returned. So the blank txtSonNum case is what decides here.
                If CType(T1L(0).txtSonNum, TextBox).Text = "" And CType(T1L(0).ChkBox1, CheckBox).Checked = True Then
                    Msg.Show("E0097", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If

                ' Validate runs last, so its E1052 message appears only once the box and count
                ' checks above have passed.
                If T1L(0).Validate = False Then
                    Msg.Show("E1052", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
            End If

            ' The order of T2L matters. The "65y" row records parent IDs that a later "ParentIns"
            ' row is compared against. If "ParentIns" comes first, the recorded IDs are still
            ' empty and the match checks below are skipped.
            For Each iControl In T2L
                If iControl.ES.CodeID = "65y" Then
                    ' The result of each parent-ID check is read from ChkErr on the first T2L row.
                    ' A set ChkErr ends validation without a message here.
                    ChkPinFatherPerson(iControl.txtPinDInc, Nothing)
                    If T2L(0).ChkErr Then
                        Return False
                    End If

                    ChkPinMotherPerson(iControl.txtPinMInc, Nothing)
                    If T2L(0).ChkErr Then
                        Return False
                    End If

                    ' An amount is kept only while its matching parent ID is filled. For example,
                    ' clearing txtPinDSpo also clears txtExp1Spo, so that amount cannot pass the
                    ' later checks or reach SaveData.
                    If iControl.txtPinDInc.Text = "" Then iControl.txtExp1Inc.Text = ""
                    If iControl.txtPinMInc.Text = "" Then iControl.txtExp2Inc.Text = ""

                    If iControl.txtPinDSpo.Text = "" Then iControl.txtExp1Spo.Text = ""
                    If iControl.txtPinMSpo.Text = "" Then iControl.txtExp2Spo.Text = ""

                    ' These IDs are captured after the blank-ID clean-up, so the "ParentIns"
                    ' comparisons use the same values that remain on screen.
                    PersonDadPin = iControl.txtPinDInc.Text
                    PersonMomPin = iControl.txtPinMInc.Text

                    SpouseDadPin = iControl.txtPinDSpo.Text
                    SpouseMomPin = iControl.txtPinMSpo.Text

                    ' Spouse income types "1", "3" and "7" are the ones where the spouse's parent
                    ' IDs are checked for duplicates. In every type, a row with all four parent
                    ' IDs blank is rejected with E0138.
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                        ' A False result from ChkPinDup stops validation at once. The spouse's
                        ' father ID is checked before the mother ID, and the all-blank test runs
                        ' only after both pass.
                        If Not ChkPinDup(iControl.txtPinDSpo, iControl.ES.CodeID) Then
                            Return False
                        End If
                        If Not ChkPinDup(iControl.txtPinMSpo, iControl.ES.CodeID) Then
                            Return False
                        End If
                        If iControl.txtPinDInc.Text = "" And iControl.txtPinDSpo.Text = "" And iControl.txtPinMInc.Text = "" And iControl.txtPinMSpo.Text = "" Then
                            Msg.Show("E0138", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                        SpouseDadPin = iControl.txtPinDSpo.Text
                        SpouseMomPin = iControl.txtPinMSpo.Text
                    Else
                        If iControl.txtPinDInc.Text = "" And iControl.txtPinMInc.Text = "" And (iControl.txtPinDSpo.Text = "" And iControl.txtPinMSpo.Text = "") Then
                            Msg.Show("E0138", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                        PersonDadPin = iControl.txtPinDInc.Text
                        PersonMomPin = iControl.txtPinMInc.Text

                        SpouseDadPin = iControl.txtPinDSpo.Text
                        SpouseMomPin = iControl.txtPinMSpo.Text

                    End If
                End If

                ' The "ParentIns" row repeats the parent-ID checks, then enforces amount rules.
                ' Which fields are checked depends on whether the spouse income type is "1", "3"
                ' or "7".
                If iControl.ES.CodeID = "ParentIns" Then

                    ChkPinFatherPerson(iControl.txtPinDInc, Nothing)
                    If T2L(0).ChkErr Then
                        Return False
                    End If

                    ChkPinMotherPerson(iControl.txtPinMInc, Nothing)
                    If T2L(0).ChkErr Then
                        Return False
                    End If


                    ' In the spouse branch both the taxpayer's and the spouse's IDs and amounts
                    ' are checked. The other branch checks only the taxpayer side, apart from the
                    ' all-blank test.
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then


                        If Not ChkPinDup(iControl.txtPinDSpo, iControl.ES.CodeID) Then
                            Return False
                        End If
                        If Not ChkPinDup(iControl.txtPinMSpo, iControl.ES.CodeID) Then
                            Return False
                        End If
                        If iControl.txtPinDInc.Text = "" And iControl.txtPinDSpo.Text = "" And iControl.txtPinMInc.Text = "" And iControl.txtPinMSpo.Text = "" Then
                            Msg.Show("E0124", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If

                        ' A match with the "65y" row is required only when T2L has more than one
                        ' row. Each test fails only when both sides are filled and differ. For
                        ' example, recorded father ID X with entered Y gives E0142, while a blank
                        ' on either side passes.
                        If T2L.Count > 1 Then
                            If iControl.txtPinDInc.Text <> PersonDadPin And PersonDadPin <> "" And iControl.txtPinDInc.Text <> "" Then
                                Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                Return False
                            End If

                            If iControl.txtPinMInc.Text <> PersonMomPin And PersonMomPin <> "" And iControl.txtPinMInc.Text <> "" Then
                                Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                Return False
                            End If

                            If iControl.txtPinDSpo.Text <> SpouseDadPin And SpouseDadPin <> "" And iControl.txtPinDSpo.Text <> "" Then
                                Msg.Show("E0142", "คู่สมรส", "ข้อความปฏิเสธ")
                                Return False
                            End If
                            If iControl.txtPinMSpo.Text <> SpouseMomPin And SpouseMomPin <> "" And iControl.txtPinMSpo.Text <> "" Then
                                Msg.Show("E0142", "คู่สมรส", "ข้อความปฏิเสธ")
                                Return False
                            End If
                        End If

                        ' An amount entered with no taxpayer parent ID is cleared from the field
                        ' before False is returned. The user therefore sees an empty box after the
                        ' E0543 message.
                        If iControl.txtPinDInc.Text = "" And iControl.txtPinMInc.Text = "" And iControl.txtExp1Inc.Text <> "" Then
                            Msg.Show("E0543", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            iControl.txtExp1Inc.Text = ""
                            Return False
                        End If
                        ' A field holding text that evaluates to 0, such as "0", is rejected with
                        ' E0173 rather than being treated as blank.
                        If iControl.txtExp1Inc.Text <> "" And iControl.txtExp1Inc.ValueDbl = 0 Then
                            Msg.Show("E0173", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If

                        ' The cap is strict: 15000 passes and 15000.01 gives E0147. The spouse
                        ' amount below uses the same limit.
                        If iControl.txtExp1Inc.ValueDbl > 15000 Then
                            Msg.Show("E0147", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If

                        ' The spouse amount follows the same sequence as the taxpayer's: cleared
                        ' when neither spouse parent ID is filled, then the zero check, then the
                        ' 15000 cap.
                        If iControl.txtPinDSpo.Text = "" And iControl.txtPinMSpo.Text = "" And iControl.txtExp1Spo.Text <> "" Then
                            Msg.Show("E0542", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            iControl.txtExp1Spo.Text = ""
                            Return False
                        End If


                        If iControl.txtExp1Spo.Text <> "" And iControl.txtExp1Spo.ValueDbl = 0 Then
                            Msg.Show("E0173", "คู่สมรส", "ข้อความปฏิเสธ")
                            Return False
                        End If

                        If iControl.txtExp1Spo.ValueDbl > 15000 Then
                            Msg.Show("E0147", "คู่สมรส", "ข้อความปฏิเสธ")
                            Return False
                        End If

                    Else

                        ' Outside spouse types "1", "3" and "7", only the all-blank test looks at
                        ' the spouse IDs. The match and amount checks that follow cover the
                        ' taxpayer side alone.
                        If iControl.txtPinDInc.Text = "" And iControl.txtPinMInc.Text = "" And iControl.txtPinDSpo.Text = "" And iControl.txtPinMSpo.Text = "" Then
                            Msg.Show("E0124", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If

                        ' The "65y" comparison here has no T2L row-count guard. With no "65y" row,
                        ' PersonDadPin stays empty and the test cannot fail.
                        If iControl.txtPinDInc.Text <> PersonDadPin And PersonDadPin <> "" And iControl.txtPinDInc.Text <> "" Then
                            Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If

                        If iControl.txtPinMInc.Text <> PersonMomPin And PersonMomPin <> "" And iControl.txtPinMInc.Text <> "" Then
                            Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If

                        If iControl.txtPinDInc.Text = "" And iControl.txtPinMInc.Text = "" And iControl.txtExp1Inc.Text <> "" Then
                            ' When the taxpayer gave no parent ID but entered an amount, the
                            ' amount passes only for spouse income types 6, 4 or 2 with a spouse
                            ' parent ID of 13 characters. Otherwise it gets E0543. Unlike the
                            ' spouse branch, the field is not cleared here.
                            If (Flag.SpoIncomeType = 6 Or Flag.SpoIncomeType = 4 Or Flag.SpoIncomeType = 2) And (iControl.txtPinDSpo.TextLength = 13 Or iControl.txtPinMSpo.TextLength = 13) Then

                            Else
                                Msg.Show("E0543", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                Return False
                            End If
                        Else
                            ' These zero and cap checks run only when the taxpayer has a parent ID
                            ' or no amount was entered. They never apply to the case allowed
                            ' through just above.
                            If iControl.txtExp1Inc.Text <> "" And iControl.txtExp1Inc.ValueDbl = 0 Then
                                Msg.Show("E0173", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                Return False
                            End If

                            If iControl.txtExp1Inc.ValueDbl > 15000 Then
                                Msg.Show("E0147", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                Return False
                            End If
                        End If
                    End If

                    ' The rule runs the other way too: if either taxpayer parent ID is filled, an
                    ' amount is required. This applies for every spouse income type.
                    If Not iControl.txtPinDInc.Text = "" Or Not iControl.txtPinMInc.Text = "" Then
                        If iControl.txtExp1Inc.Text = "" Then
                            Msg.Show("E0145", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                    End If

                    ' For spouse types "1", "3" and "7", a filled spouse parent ID likewise
                    ' requires a spouse amount. The message uses the spouse wording, as the other
                    ' spouse-field failures do.
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                        If Not iControl.txtPinDSpo.Text = "" Or Not iControl.txtPinMSpo.Text = "" Then
                            If iControl.txtExp1Spo.Text = "" Then
                                Msg.Show("E0145", "คู่สมรส", "ข้อความปฏิเสธ")
                                Return False
                            End If
                        End If
                    End If
                End If
            Next

            '//////////////////////////ประกัน ตรวจความถูกต้อง///////////////////////////////
            BLeLoanPerson = True

            ' The verdict flags start each pass as True. The Chk helpers below may change them,
            ' and the code reads them right after each call to decide whether to stop.
            BLeLoanWife = True

            BLeLTFPerson = True
            BLeLTFWife = True
            BLeBuyHealthSpo = True

            BLeMoneyBamnanPerson = True
            BLeMoneyBamnanWife = True

            BLeMoneyInsurancePerson = True
            BLeMoneyInsuranceWife = True
            BLeRMFPerson = True
            BLeRMFWife = True

            BLeSocialPerson = True
            BLeSocialWife = True


            ' Each T3L row is tested against every CodeID in turn, with no ElseIf. A row matching
            ' one code still goes through the Else branch of every other block, so those flags are
            ' set back to True for it.
            For Each iControl In T3L
                If iControl.ES.CodeID = "BuyHealthInsurance" Then
                    ' Blankness is recorded before ChkBuyHealth runs, so the flag test at the end
                    ' of this block depends on what had been entered, whatever the call does
                    ' afterwards.
                    Dim hadInc As Boolean = iControl.txtExpInc.Text <> ""
                    Dim hadSpo As Boolean = iControl.txtExpSpo.Text <> ""
                    ChkBuyHealth()
                    ' For health insurance only spouse types "1" and "3" use both fields; type "7"
                    ' falls into the taxpayer-only branch. In the two-field case, at least one
                    ' field must be filled before ChkBuyHealthSpo is called.
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Then
                        If iControl.txtExpInc.Text = "" And iControl.txtExpSpo.Text = "" Then

                            Msg.Show("E1113", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        Else
                            ChkBuyHealthSpo()
                        End If
                    Else
                        If iControl.txtExpInc.Text = "" Then

                            Msg.Show("E1113", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                    End If
                    ' A False flag counts only for a side whose field was filled. For example, an
                    ' empty spouse field with BLeBuyHealthSpo False does not stop validation.
                    If (hadInc And BLeBuyHealth = False) Or (hadSpo And BLeBuyHealthSpo = False) Then
                        Return False
                    End If
                Else
                    ' BLeBuyHealth and BLeBuyHealthSpo are not set at the start of the pass, so
                    ' they are reset only here, for each row that is not health insurance.
                    BLeBuyHealth = True
                    BLeBuyHealthSpo = True

                End If

                ' The Insurance, Bamnan, RMF, LTF, SocialInsurance and HomeLoan rows follow one
                ' pattern. The taxpayer helper runs first. For spouse types "1", "3" and "7", at
                ' least one field must be filled and the spouse helper then runs; otherwise the
                ' taxpayer field is required. Any False flag then stops validation with no message
                ' here.
                If iControl.ES.CodeID = "Insurance" Then
                    ChkMoneyInsurancePerson()
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                        If iControl.txtExpInc.Text = "" And iControl.txtExpSpo.Text = "" Then

                            Msg.Show("E0099", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        Else
                            ChkMoneyInsuranceWife()
                        End If

                    Else
                        If iControl.txtExpInc.Text = "" Then
                            Msg.Show("E0099", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                    End If
                    ' Unlike health insurance, either flag being False fails the row, whether or
                    ' not that field was filled.
                    If BLeMoneyInsurancePerson = False Or BLeMoneyInsuranceWife = False Then
                        Return False
                    End If
                Else
                    BLeMoneyInsurancePerson = True
                    BLeMoneyInsuranceWife = True

                End If

                ' The same pattern applies, with message code E1141 when the required fields are
                ' blank.
                If iControl.ES.CodeID = "Bamnan" Then
                    ChkMoneyBamnanPerson()
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                        If iControl.txtExpInc.Text = "" And iControl.txtExpSpo.Text = "" Then

                            Msg.Show("E1141", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        Else
                            ChkMoneyBamnanWife()

                        End If

                    Else

                        If iControl.txtExpInc.Text = "" Then
                            Msg.Show("E1141", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                    End If
                    If BLeMoneyBamnanPerson = False Or BLeMoneyBamnanWife = False Then
                        Return False
                    End If
                Else
                    BLeMoneyBamnanPerson = True
                    BLeMoneyBamnanWife = True


                End If

                ' The same pattern applies to RMF, with E0103 for blank fields.
                If iControl.ES.CodeID = "RMF" Then
                    ChkRMFPerson()
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then

                        If iControl.txtExpInc.Text = "" And iControl.txtExpSpo.Text = "" Then

                            Msg.Show("E0103", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        Else
                            ChkRMFWife()
                        End If

                    Else
                        If iControl.txtExpInc.Text = "" Then

                            Msg.Show("E0103", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False

                        End If
                    End If
                    If BLeRMFPerson = False Or BLeRMFWife = False Then
                        Return False
                    End If

                Else
                    BLeRMFPerson = True
                    BLeRMFWife = True
                End If

                ' The same pattern applies to LTF, with E0104 for blank fields.
                If iControl.ES.CodeID = "LTF" Then
                    ChkLTFPerson()
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                        If iControl.txtExpInc.Text = "" And iControl.txtExpSpo.Text = "" Then

                            Msg.Show("E0104", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        Else
                            ChkLTFWife()
                        End If
                    Else
                        If iControl.txtExpInc.Text = "" Then
                            Msg.Show("E0104", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                    End If
                    If BLeLTFPerson = False Or BLeLTFWife = False Then
                        Return False
                    End If
                Else
                    BLeLTFPerson = True
                    BLeLTFWife = True

                End If

                If iControl.ES.CodeID = "InsSpo" Then

                End If

                ' The same pattern applies to social insurance, with E0107 for blank fields.
                If iControl.ES.CodeID = "SocialInsurance" Then
                    ChkSocialPerson()
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then

                        If iControl.txtExpInc.Text = "" And iControl.txtExpSpo.Text = "" Then

                            Msg.Show("E0107", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        Else
                            ChkSocialWife()
                        End If
                    Else
                        If iControl.txtExpInc.Text = "" Then

                            Msg.Show("E0107", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                    End If
                    If BLeSocialPerson = False Or BLeSocialWife = False Then
                        Return False
                    End If
                Else
                    BLeSocialPerson = True
                    BLeSocialWife = True
                End If


                ' This row is required only for spouse income type "6". A blank taxpayer field
                ' gets E1120 and receives focus so the user can fill it in.
                If iControl.ES.CodeID = "SelfSpoSocialInsurance" Then
                    If Flag.SpoIncomeType = "6" Then
                        If iControl.txtExpInc.Text = "" Then
                            Msg.Show("E1120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            iControl.txtExpInc.Focus()
                            Return False
                        End If
                    End If
                End If

                ' The same pattern applies to the home loan, with E0105 for blank fields.
                If iControl.ES.CodeID = "HomeLoan" Then
                    ChkLoanPerson()
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then

                        If iControl.txtExpInc.Text = "" And iControl.txtExpSpo.Text = "" Then
                            Msg.Show("E0105", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        Else
                            ChkLoanWife()
                        End If
                    Else
                        If iControl.txtExpInc.Text = "" Then
                            Msg.Show("E0105", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                    End If
                    If BLeLoanPerson = False Or BLeLoanWife = False Then
                        Return False
                    End If
                Else
                    BLeLoanWife = True
                    BLeLoanPerson = True
                End If


                '################################################
                '// 2555-10-03 เช็ค Max Money
                If iControl.ES.CodeID = "travel" Then
                    ' When the spouse box is visible, the row counts as blank only if both boxes
                    ' are empty. When it is hidden, only the taxpayer box matters.
                    Dim chkBlankPass As Boolean = False
                    Dim ChkMaxPassPerson As Boolean
                    Dim ChkMaxPassSpo As Boolean

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If

                    ' Each amount is compared with the row's own ES.LimitMax. For example, with
                    ' LimitMax 15000, an entry of 20000 sets ChkMaxPassPerson and an entry of
                    ' exactly 15000 does not.
                    ChkMaxPassPerson = IIf(iControl.txtExpInc.ValueDec > iControl.ES.LimitMax, True, False)

                    ' When the spouse box is hidden, ChkMaxPassSpo keeps its default of False, so
                    ' only the taxpayer amount can exceed the limit.
                    If iControl.txtExpSpo.Visible = True Then
                        ChkMaxPassSpo = IIf(iControl.txtExpSpo.ValueDec > iControl.ES.LimitMax, True, False)
                    End If

                    ' Blankness is reported before the limit check. A blank row shows only E0343
                    ' even if the other checks would also fail.
                    If chkBlankPass = True Then
                        Msg.Show("E0343", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                    ' If both amounts are over the limit, focus goes to the taxpayer field. The
                    ' spouse field gets focus only when it is the only one over.
                    If ChkMaxPassPerson = True Or ChkMaxPassSpo = True Then
                        Msg.Show("E0342", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        If ChkMaxPassPerson = True Then
                            iControl.txtExpInc.Focus()
                        Else
                            iControl.txtExpSpo.Focus()
                        End If
                        Return False
                    End If

                End If

                ' The same blank and limit checks as the previous row apply here, with messages
                ' E1099 and E1100.
                If iControl.ES.CodeID = "BuyGift" Then
                    Dim chkBlankPass As Boolean = False
                    Dim ChkMaxPassPerson As Boolean
                    Dim ChkMaxPassSpo As Boolean

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If

                    ChkMaxPassPerson = IIf(iControl.txtExpInc.ValueDec > iControl.ES.LimitMax, True, False)

                    If iControl.txtExpSpo.Visible = True Then
                        ChkMaxPassSpo = IIf(iControl.txtExpSpo.ValueDec > iControl.ES.LimitMax, True, False)
                    End If

                    If chkBlankPass = True Then
                        Msg.Show("E1099", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                    If ChkMaxPassPerson = True Or ChkMaxPassSpo = True Then
                        Msg.Show("E1100", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        If ChkMaxPassPerson = True Then
                            iControl.txtExpInc.Focus()
                        Else
                            iControl.txtExpSpo.Focus()
                        End If
                        Return False
                    End If
                End If


                ' From here to the end of the loop, each row is checked only for blankness. The
                ' rule is the same for every code, only the message differs, and a visible spouse
                ' box lets either field satisfy it.
                If iControl.ES.CodeID = "saving" Then
                    Dim chkBlankPass As Boolean = False

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If
                    If chkBlankPass = True Then
                        Msg.Show("E1092", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If

                End If

                If iControl.ES.CodeID = "Songkran" Then
                    Dim chkBlankPass As Boolean = False

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If
                    If chkBlankPass = True Then
                        Msg.Show("E1090", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                End If

                If iControl.ES.CodeID = "OTop" Then
                    Dim chkBlankPass As Boolean = False

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If
                    If chkBlankPass = True Then
                        Msg.Show("E1095", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                End If

                If iControl.ES.CodeID = "DECTravel" Then
                    Dim chkBlankPass As Boolean = False

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If
                    If chkBlankPass = True Then
                        Msg.Show("E1097", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                End If

                If iControl.ES.CodeID = "BuyCCTV" Then
                    Dim chkBlankPass As Boolean = False

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If
                    If chkBlankPass = True Then
                        Msg.Show("E1116", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                End If


                If iControl.ES.CodeID = "DebitCard" Then
                    Dim chkBlankPass As Boolean = False

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If
                    If chkBlankPass = True Then
                        Msg.Show("E1125", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                End If

                If iControl.ES.CodeID = "HomeRepairFlood" Then
                    Dim chkBlankPass As Boolean = False

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If
                    If chkBlankPass = True Then
                        Msg.Show("E1103", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                End If


                If iControl.ES.CodeID = "CarRepairFlood" Then
                    Dim chkBlankPass As Boolean = False

                    If iControl.txtExpSpo.Visible = True Then
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0 And iControl.txtExpSpo.TextLength = 0, True, False)
                    Else
                        chkBlankPass = IIf(iControl.txtExpInc.TextLength = 0, True, False)
                    End If
                    If chkBlankPass = True Then
                        Msg.Show("E1104", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                End If

            Next

            ' Only TBL rows coded "RealEstate" are checked. Validate returning False stops
            ' validation with no message here.
            For Each iControl In TBL
                If iControl.ES.CodeID = "RealEstate" Then
                    If iControl.Validate = False Then
                        Return False
                    End If
                End If
            Next

            ' The totals are copied into Flag before the final flag checks, so Flag.TaxExpPerson
            ' and Flag.TaxExpSpo are updated even when a check below returns False.
            Flag.TaxExpPerson = tSum.txtExpInc.ValueDbl
            Flag.TaxExpSpo = tSum.txtExpSpo.ValueDbl

            '////////////////////////////////////////////////////////////////////////

            If BLeInsSpo = False Then
                Return False
            End If
            ' The flags are checked again after the loop. BLeInsSpo, tested just above, is not set
            ' anywhere in this method, so its value comes from whatever last set it.
            If BLeLoanPerson = False Then
                Return False
            End If
            If BLeLoanWife = False Then
                Return False
            End If
            If BLeLTFPerson = False Then
                Return False
            End If
            If BLeMoneyBamnanPerson = False Then
                Return False
            End If
            If BLeMoneyBamnanWife = False Then
                Return False

            End If
            If BLeMoneyInsurancePerson = False Then

                Return False


            End If
            If BLeMoneyInsuranceWife = False Then

                Return False

            End If
            If BLeRMFPerson = False Then

                Return False

            End If
            If BLeRMFWife = False Then

                Return False

            End If
            If BLeSocialPerson = False Then

                Return False

            End If
            If BLeSocialWife = False Then

                Return False

            End If


            ' OfType keeps only the iControlAccReport controls among the panel's children. Each
            ' must pass ValidateValue, and the first failure returns False with no message here.
            For Each iControl In MainLayoutPanel.Controls.OfType(Of iControlAccReport)
                If iControl.ValidateValue = False Then
                    Return False
                End If
            Next

            ' This warning does not block. After it is shown, totals are still computed and the
            ' data is saved.
            If Flag.ExSon Then
                Msg.Show("W1089", "ข้อความแจ้งเตือน", "ข้อความปฏิเสธ")
            End If

            ' Totals are recomputed before SaveData, so what is saved reflects the values left
            ' after the clean-ups made above.
            SumExp()
            SaveData()
            Return True
        Else
            ' Outside calculate and save mode, no rule is checked: the form always totals, saves
            ' and returns True.
            SumExp()
            SaveData()
            Return True
        End If
End Function

End Class
