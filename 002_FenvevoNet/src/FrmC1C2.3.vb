' Sets up this form's layout for the spouse's income type, then recalculates the running sum in
' field 8 of the taxpayer field arrays. getUserDetail first copies the two ID numbers from the
' shared Flag object. It then picks a single branch from the spouse income type, read from
' getSpoIncomeType, Flag.SpoIncomeType or Flag.IncType. Inside that branch the uC1/uC2 pair
' decides whether Panel2, Panel3 or both are shown, and what heading Label1 carries. The exemption
' flags Flag.ExC1 to ExC5 enable the matching deduction boxes, and a box that gets switched off
' also has its text cleared. The method needs uC1, uC2, getSpoIncomeType and the taxPayer and
' taxPayerSpo control arrays set before it runs, and two branches rewrite uC1 and uC2 themselves.
Option Explicit On

Partial Public Class FrmC1C2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the form for the current spouse income type and uC1/uC2 choice, then refreshes the
    ''' field 8 sums. It reads form-level state and the shared Flag object and returns nothing.
    ''' </summary>
    Private Sub getUserDetail()

        Dim idx As Integer
        ' The two ID numbers are copied before any branch, so they are refreshed on every call
        ' whatever the income type.
        getNid = Flag.Nid
        getNidSpo = Flag.NidSpo
        ' Only the first matching test in this chain runs. A getSpoIncomeType of 1 wins even when
        ' Flag.SpoIncomeType is "4", "8" or "5", and a value of 2 with Flag.SpoIncomeType "8"
        ' lands in the next branch rather than the "8" one.
        If getSpoIncomeType = 1 Then
            ' iFld is pointed at the spouse control array itself, so a property set through iFld
            ' changes the spouse controls shown on the form.
            iFld = taxPayerSpo

            ' In this branch every spouse field is shown. The bound comes from the array length,
            ' so the loop fits whatever size taxPayerSpo has.
            For idx = 0 To iFld.Length - 1
                iFld(idx).Visible = True
            Next

            ' uC1 selects the 40(1) panel (Panel2) and uC2 the 40(2) panel (Panel3). When both are
            ' False, none of the three cases match, and the panels, heading and boxes keep their
            ' earlier state.
            If uC1 = True And uC2 = True Then
                Panel2.Visible = True
                Panel3.Visible = True
                Panel2.Enabled = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)(2)"
                ' The spouse office-number box stays disabled in this case, even when ExC1 enables
                ' the fund boxes below.
                txtModuleSpo.Enabled = False ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา
                ' Each of ExC1 to ExC4 drives one pair of deduction boxes, taxpayer and spouse. A
                ' set flag enables both and keeps their text. A cleared flag disables both and
                ' blanks them, so no old figure is left in a box the user can no longer edit.
                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True
                    txtPrvdFundSpo.Enabled = True
                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundSpo.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtPrvdFundSpo.Text = ""
                    ' Turning off ExC1 also blanks both office-number boxes, not only the two fund
                    ' amounts.
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                    txtModuleSpo.Text = "" ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True
                    txtGBKSpo.Enabled = True
                Else
                    txtGBKInc.Enabled = False
                    txtGBKSpo.Enabled = False
                    txtGBKInc.Text = ""
                    txtGBKSpo.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True
                    txtTeachSpo.Enabled = True
                Else
                    txtTeachInc.Enabled = False
                    txtTeachSpo.Enabled = False
                    txtTeachInc.Text = ""
                    txtTeachSpo.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True
                    txtLaborLawSpo.Enabled = True
                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawSpo.Enabled = False
                    txtLaborLawInc.Text = ""
                    txtLaborLawSpo.Text = ""
                End If

                ' The total boxes open only when all five flags are set. With ExC1 to ExC4 True
                ' and ExC5 False they are disabled and blanked here, while some later branches
                ' test only ExC1 to ExC4.
                If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True And Flag.ExC5 = True Then
                    txtTotalInc.Enabled = True
                    txtTotalSpo.Enabled = True
                Else
                    txtTotalInc.Enabled = False
                    txtTotalSpo.Enabled = False
                    txtTotalInc.Text = ""
                    txtTotalSpo.Text = ""
                End If

            ElseIf uC1 = True And uC2 = False Then
                ' For 40(1)-only income just Panel2 is shown. Panel3 is also disabled, so its
                ' boxes cannot take focus while hidden.
                Panel2.Enabled = True
                Panel2.Visible = True
                Panel3.Enabled = False
                Panel3.Visible = False
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)"
                txtModuleSpo.Enabled = False ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา

                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True
                    txtPrvdFundSpo.Enabled = True
                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundSpo.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtPrvdFundSpo.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                    txtModuleSpo.Text = "" ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True
                    txtGBKSpo.Enabled = True
                Else
                    txtGBKInc.Enabled = False
                    txtGBKSpo.Enabled = False
                    txtGBKInc.Text = ""
                    txtGBKSpo.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True
                    txtTeachSpo.Enabled = True
                Else
                    txtTeachInc.Enabled = False
                    txtTeachSpo.Enabled = False
                    txtTeachInc.Text = ""
                    txtTeachSpo.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True
                    txtLaborLawSpo.Enabled = True
                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawSpo.Enabled = False
                    txtLaborLawInc.Text = ""
                    txtLaborLawSpo.Text = ""
                End If

                If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True And Flag.ExC5 = True Then
                    txtTotalInc.Enabled = True
                    txtTotalSpo.Enabled = True
                Else
                    txtTotalInc.Enabled = False
                    txtTotalSpo.Enabled = False
                    txtTotalInc.Text = ""
                    txtTotalSpo.Text = ""
                End If
            ElseIf uC1 = False And uC2 = True Then
                ' For 40(2)-only income the spouse deduction boxes and the taxpayer total are
                ' disabled outright. The ExC flags are not checked and the boxes' text is not
                ' cleared.
                Panel2.Visible = False
                Panel2.Enabled = False
                Panel3.Visible = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(2)"
                txtPrvdFundSpo.Enabled = False
                txtGBKSpo.Enabled = False
                txtTeachSpo.Enabled = False
                txtLaborLawSpo.Enabled = False
                txtTotalInc.Enabled = False
            End If
        ElseIf getSpoIncomeType = 2 Or Flag.SpoIncomeType = "4" Then '40(1)(2)-40(8)
            iFld = taxPayerSpo
            ' The fixed bound 0 To 19 needs taxPayerSpo to hold at least 20 controls; a shorter
            ' array would throw IndexOutOfRangeException.
            For idx = 0 To 19
                iFld(idx).Visible = False
            Next
            ' Labels 39, 40 and 42 are hidden here; only the type 3/7 branch shows them again.
            Label39.Visible = False
            Label40.Visible = False
            Label42.Visible = False
            If uC1 = True And uC2 = True Then
                Panel2.Visible = True
                Panel3.Visible = True
                Panel2.Enabled = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)(2)"
                ' Only the taxpayer box of each pair is touched in this branch; the spouse boxes
                ' keep whatever Enabled state and text they already had.
                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True
                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True
                Else
                    txtGBKInc.Enabled = False
                    txtGBKInc.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True
                Else
                    txtTeachInc.Enabled = False
                    txtTeachInc.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True
                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawInc.Text = ""
                End If

                ' This test leaves out ExC5. With ExC1 to ExC4 True and ExC5 False, both totals
                ' are enabled here, unlike the 40(1)-only case below, which also requires ExC5.
                If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True Then
                    txtTotalInc.Enabled = True
                    txtTotalSpo.Enabled = True
                Else
                    txtTotalInc.Enabled = False
                    txtTotalSpo.Enabled = False
                    txtTotalInc.Text = ""
                    txtTotalSpo.Text = ""
                End If

            ElseIf uC1 = True And uC2 = False Then
                Panel2.Enabled = True
                Panel2.Visible = True
                Panel3.Enabled = False
                Panel3.Visible = False
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)"
                ' The spouse office-number box is disabled in this case but not in the
                ' both-incomes case just above.
                txtModuleSpo.Enabled = False ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา

                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True
                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True
                Else
                    txtGBKInc.Enabled = False
                    txtGBKInc.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True
                Else
                    txtTeachInc.Enabled = False
                    txtTeachInc.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True
                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawInc.Text = ""
                End If

                If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True And Flag.ExC5 = True Then
                    txtTotalInc.Enabled = True
                Else
                    txtTotalInc.Enabled = False
                    txtTotalInc.Text = ""
                End If
            ElseIf uC1 = False And uC2 = True Then
                ' In this case Panel2 is hidden but its Enabled state is left as it was, and the
                ' ExC flags are not consulted.
                Panel2.Visible = False
                Panel3.Visible = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(2)"
                txtTotalInc.Enabled = False
            End If
        ElseIf getSpoIncomeType = 3 Or getSpoIncomeType = 7 Then
            ' Spouse field 12 is editable only when Flag.SpoAgeOver is set and spouse field 10 has
            ' text. For example, SpoAgeOver True with an empty field 10 gives ReadOnly True; with
            ' SpoAgeOver False it is always read-only.
            If Flag.SpoAgeOver = True Then
                taxPayerSpo(12).Enabled = True
                taxPayerSpo(12).ReadOnly = (taxPayerSpo(10).Text = "")
            Else
                taxPayerSpo(12).ReadOnly = True
            End If

            Label39.Visible = True
            Label40.Visible = True
            Label42.Visible = True
            If uC1 = True And uC2 = True Then

                ' All spouse fields are shown, then fields 0 to 9 are disabled and 10, 11, 12 and
                ' 14 enabled. Field 13 is skipped here because it is set enabled but read-only
                ' after the inner If, along with 15 to 18.
                iFld = taxPayerSpo
                For idx = 0 To iFld.Length - 1
                    iFld(idx).Visible = True
                Next
                For idx = 0 To 9
                    iFld(idx).Enabled = False
                Next
                For idx = 10 To 14
                    If idx <> 13 Then
                        iFld(idx).Enabled = True
                    End If
                Next
                Panel2.Visible = True
                Panel3.Visible = True
                Panel2.Enabled = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)(2)"
                txtModuleSpo.Enabled = False ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา
                ' In this branch the spouse box of each pair stays disabled even when its flag is
                ' set; only the taxpayer box follows the flag, and both are blanked when it is
                ' cleared.
                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True
                    txtPrvdFundSpo.Enabled = False
                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundSpo.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtPrvdFundSpo.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                    txtModuleSpo.Text = "" ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True
                    txtGBKSpo.Enabled = False
                Else
                    txtGBKInc.Enabled = False
                    txtGBKSpo.Enabled = False
                    txtGBKInc.Text = ""
                    txtGBKSpo.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True
                    txtTeachSpo.Enabled = False
                Else
                    txtTeachInc.Enabled = False
                    txtTeachSpo.Enabled = False
                    txtTeachInc.Text = ""
                    txtTeachSpo.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True
                    txtLaborLawSpo.Enabled = False
                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawSpo.Enabled = False
                    txtLaborLawInc.Text = ""
                    txtLaborLawSpo.Text = ""
                End If

                ' As in the type 2 branch, the both-incomes total here needs only ExC1 to ExC4,
                ' while the 40(1)-only case below also needs ExC5.
                If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True Then
                    txtTotalInc.Enabled = True
                    txtTotalSpo.Enabled = True
                Else
                    txtTotalInc.Enabled = False
                    txtTotalSpo.Enabled = False
                    txtTotalInc.Text = ""
                    txtTotalSpo.Text = ""
                End If
                ' The taxpayer 40(1) ID box is made editable only in this both-incomes case; the
                ' 40(2)-only case below disables it.
                txtNID40_1Inc.Enabled = True
                txtNID40_1Inc.ReadOnly = False
            ElseIf uC1 = True And uC2 = False Then
                Panel2.Enabled = True
                Panel2.Visible = True
                Panel3.Enabled = False
                Panel3.Visible = False
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)"
                ' Panel3 is disabled and hidden, so only the taxpayer boxes in Panel2 can be
                ' edited for 40(1)-only income.
                txtModuleSpo.Enabled = False ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา

                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True
                    txtPrvdFundSpo.Enabled = False
                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundSpo.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtPrvdFundSpo.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                    txtModuleSpo.Text = "" ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True
                    txtGBKSpo.Enabled = False
                Else
                    txtGBKInc.Enabled = False
                    txtGBKSpo.Enabled = False
                    txtGBKInc.Text = ""
                    txtGBKSpo.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True
                    txtTeachSpo.Enabled = False
                Else
                    txtTeachInc.Enabled = False
                    txtTeachSpo.Enabled = False
                    txtTeachInc.Text = ""
                    txtTeachSpo.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True
                    txtLaborLawSpo.Enabled = False
                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawSpo.Enabled = False
                    txtLaborLawInc.Text = ""
                    txtLaborLawSpo.Text = ""
                End If

                If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True And Flag.ExC5 = True Then
                    txtTotalInc.Enabled = True
                    txtTotalSpo.Enabled = True
                Else
                    txtTotalInc.Enabled = False
                    txtTotalSpo.Enabled = False
                    txtTotalInc.Text = ""
                    txtTotalSpo.Text = ""
                End If
            ElseIf uC1 = False And uC2 = True Then
                Panel2.Visible = False
                Panel2.Enabled = False
                Panel3.Visible = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(2)"
                ' The spouse deduction boxes and the taxpayer ID and total boxes are disabled
                ' without checking the ExC flags.
                txtPrvdFundSpo.Enabled = False
                txtGBKSpo.Enabled = False
                txtTeachSpo.Enabled = False
                txtLaborLawSpo.Enabled = False
                txtNID40_1Inc.Enabled = False
                txtTotalInc.Enabled = False
                'ใส่ Prov fund - Teach Spo
                iFld = taxPayerSpo
                ' Every field from 10 to 18 ends this loop visible and enabled. Field 12's final
                ' Enabled state comes from the SpoAgeOver test that follows.
                For idx = 10 To 18
                    iFld(idx).Visible = True
                    iFld(idx).Enabled = True
                    If idx = 10 Or idx = 11 Or idx = 12 Or idx = 14 Then
                        iFld(idx).Enabled = True
                    End If
                Next

                ' This overrides the loop for field 12, which stays enabled only when the spouse
                ' is flagged over age. It works together with the ReadOnly value set at the top of
                ' the branch.
                If Flag.SpoAgeOver = True Then
                    taxPayerSpo(12).Enabled = True
                Else
                    taxPayerSpo(12).Enabled = False
                End If

            End If

            ' This runs after every uC1/uC2 case of this branch. Fields 13 and 15 to 18 end up
            ' enabled but read-only, so they can still hold values but cannot be typed into.
            For idx = 15 To 18
                taxPayerSpo(idx).Enabled = True
                taxPayerSpo(idx).ReadOnly = True
            Next

            taxPayerSpo(13).Enabled = True
            taxPayerSpo(13).ReadOnly = True

        ElseIf Flag.IncType = 3 Then
            Label39.Visible = False
            Label40.Visible = False
            Label42.Visible = False
            ' Because uC2 is set True here, the If below always runs.
            uC1 = False
            uC2 = True
            iFld = taxPayerSpo
            ' Only spouse fields 10 to 19 are hidden here; fields 0 to 9 keep whatever visibility
            ' they had.
            For idx = 10 To 19
                iFld(idx).Visible = False
            Next
            If uC2 = True Then
                Panel2.Visible = False
                Panel2.Enabled = False
                Panel3.Visible = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(2)"
                txtNID40_1Inc.Enabled = False
                txtTotalInc.Enabled = False
            End If
        ElseIf Flag.SpoIncomeType = "8" Then '40(1)(2)-40(8)
            Label39.Visible = False
            Label40.Visible = False
            Label42.Visible = False
            uC1 = True
            uC2 = False

            iFld = taxPayerSpo
            ' All of spouse fields 0 to 19 are hidden whatever uC1/uC2 held before.
            For idx = 0 To 19
                iFld(idx).Visible = False
            Next

            Panel2.Visible = True
            Panel3.Visible = True
            Panel2.Enabled = True
            Panel3.Enabled = True
            Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)"
            txtModuleSpo.Enabled = False ' เลขเฉพาะ แบบสำนักงาน สามี / ภรรยา
            ' Only the taxpayer boxes follow the flags here; the spouse boxes are neither enabled
            ' nor cleared.
            If Flag.ExC1 = True Then
                txtPrvdFundInc.Enabled = True

            Else
                txtPrvdFundInc.Enabled = False
                txtPrvdFundInc.Text = ""
                txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
            End If

            If Flag.ExC2 = True Then
                txtGBKInc.Enabled = True

            Else
                txtGBKInc.Enabled = False
                txtGBKInc.Text = ""
            End If

            If Flag.ExC3 = True Then
                txtTeachInc.Enabled = True

            Else
                txtTeachInc.Enabled = False
                txtTeachInc.Text = ""
            End If

            If Flag.ExC4 = True Then
                txtLaborLawInc.Enabled = True

            Else
                txtLaborLawInc.Enabled = False
                txtLaborLawInc.Text = ""
            End If

            ' The taxpayer total needs all five flags in this branch; otherwise it is disabled and
            ' blanked.
            If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True And Flag.ExC5 = True Then
                txtTotalInc.Enabled = True
            Else
                txtTotalInc.Enabled = False
                txtTotalInc.Text = ""
            End If

        ElseIf getSpoIncomeType = "6" Or Flag.SpoIncomeType = "5" Then 'SpoIncomeType 40(5),(6),(7)
            Label39.Visible = False
            Label40.Visible = False
            Label42.Visible = False

            iFld = taxPayerSpo
            ' Every spouse field is hidden, using the array length rather than a fixed bound.
            For idx = 0 To iFld.Length - 1
                iFld(idx).Visible = False
            Next

            If uC1 = True And uC2 = True Then
                Panel2.Visible = True
                Panel3.Visible = True
                Panel2.Enabled = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)(2)"

                ' With both incomes, the taxpayer boxes follow ExC1 to ExC4, and a cleared flag
                ' blanks its box.
                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True
                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True

                Else
                    txtGBKInc.Enabled = False
                    txtGBKInc.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True

                Else
                    txtTeachInc.Enabled = False
                    txtTeachInc.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True

                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawInc.Text = ""
                End If

            ElseIf uC1 = True And uC2 = False Then
                Panel2.Enabled = True
                Panel2.Visible = True
                Panel3.Enabled = False
                Panel3.Visible = False
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)"

                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True

                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True

                Else
                    txtGBKInc.Enabled = False
                    txtGBKInc.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True

                Else
                    txtTeachInc.Enabled = False
                    txtTeachInc.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True

                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawInc.Text = ""
                End If

            ElseIf uC1 = False And uC2 = True Then
                ' For 40(2)-only income no deduction box is touched; they keep their previous
                ' state.
                Panel2.Visible = False
                Panel2.Enabled = False
                Panel3.Visible = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(2)"
            End If

            ' The Then part is empty. The taxpayer total keeps its text only when ExC1 to ExC4 are
            ' all set and is blanked otherwise, while its Enabled state is left alone.
            If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True Then
            Else
                txtTotalInc.Text = ""
            End If
        Else
            ' Fallback for any other income type. Spouse fields are hidden, the panels follow
            ' uC1/uC2 as above, and afterwards spouse fields 0 to 19 are disabled.
            Label39.Visible = False
            Label40.Visible = False
            Label42.Visible = False

            iFld = taxPayerSpo
            For idx = 0 To iFld.Length - 1
                iFld(idx).Visible = False
            Next

            ' Unlike the earlier branches, no office-number or spouse box is touched here; only
            ' the taxpayer boxes follow the flags.
            If uC1 = True And uC2 = True Then

                Panel2.Visible = True
                Panel2.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)(2)"
                Panel3.Visible = True
                Panel3.Enabled = True
                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True

                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True

                Else
                    txtGBKInc.Enabled = False
                    txtGBKInc.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True

                Else
                    txtTeachInc.Enabled = False
                    txtTeachInc.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True

                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawInc.Text = ""
                End If

            ElseIf uC1 = True And uC2 = False Then
                Panel2.Enabled = True
                Panel2.Visible = True
                Panel3.Enabled = False
                Panel3.Visible = False
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(1)"
                If Flag.ExC1 = True Then
                    txtPrvdFundInc.Enabled = True

                Else
                    txtPrvdFundInc.Enabled = False
                    txtPrvdFundInc.Text = ""
                    txtModuleInc.Text = "" ' เลขเฉพาะ แบบสนง. พรก.
                End If

                If Flag.ExC2 = True Then
                    txtGBKInc.Enabled = True

                Else
                    txtGBKInc.Enabled = False
                    txtGBKInc.Text = ""
                End If

                If Flag.ExC3 = True Then
                    txtTeachInc.Enabled = True

                Else
                    txtTeachInc.Enabled = False
                    txtTeachInc.Text = ""
                End If

                If Flag.ExC4 = True Then
                    txtLaborLawInc.Enabled = True

                Else
                    txtLaborLawInc.Enabled = False
                    txtLaborLawInc.Text = ""
                End If

            ElseIf uC1 = False And uC2 = True Then
                Panel2.Visible = False
                Panel2.Enabled = False
                Panel3.Visible = True
                Panel3.Enabled = True
                Label1.Text = " รายการเงินได้พึงประเมินตามมาตรา 40(2)"
            End If

            ' This runs after the panel cases, so the spouse fields end disabled in every uC1/uC2
            ' combination. It also needs at least 20 spouse controls.
            For idx = 0 To 19
                taxPayerSpo(idx).Enabled = False
            Next

            ' Same rule as the previous branch: the taxpayer total text survives only when ExC1 to
            ' ExC4 are all set.
            If Flag.ExC1 = True And Flag.ExC2 = True And Flag.ExC3 = True And Flag.ExC4 = True Then
            Else
                txtTotalInc.Text = ""
            End If
        End If

        ' sa records whether the spouse SA income box is enabled at this point. The spouse savings
        ' box opens only when ExC5 is set and that box is enabled. For example, ExC5 True with
        ' txtSaIncomeSpo disabled enables the taxpayer savings box but not the spouse one.
        Dim sa As Boolean = txtSaIncomeSpo.Enabled
        'ถ้าไม่มีคู่สมรส หรือคู่สมรสเป็นฝ่ายเงินได้ สถานภาพสมรสหย่า 
        txtExpSaveing.Enabled = Flag.ExC5
        ' The spouse savings box is enabled or disabled here, but its text is not cleared.
        txtExpSaveingSpo.Enabled = Flag.ExC5 And sa

        ' Field 8 is recalculated only when at least one exemption flag is set. With all five
        ' False it keeps its current text.
        If Flag.ExC1 = True Or Flag.ExC2 = True Or Flag.ExC3 = True Or Flag.ExC4 = True Or Flag.ExC5 = True Then
            ' With a spouse, both arrays get a new sum; without one, only the taxpayer array is
            ' updated.
            If Flag.SpoHave = True Then
                iFld = taxPayer
                ' Field 8 receives fields 19, 5, 6 and 7 plus one savings amount chosen by field
                ' 8's Tag: "Inc" takes the taxpayer savings box, anything else the spouse box. For
                ' example, 1000 + 200 + 300 + 0 with Tag "Inc" and txtExpSaveing at 500 writes
                ' 2000. IIf reads both savings values every time, whichever one it returns.
                iFld(8).Text = iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl _
                                + iFld(7).ValueDbl + IIf(iFld(8).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)

                ' Called after the sum is written, so it acts on the new text in field 8.
                Util.SetNullValIsZero(iFld(8))

                ' The spouse array is tested on its own field 8 Tag, so a spouse field tagged
                ' "Inc" takes the taxpayer savings box rather than the spouse one.
                iFld = taxPayerSpo
                iFld(8).Text = iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl _
                                + iFld(7).ValueDbl + IIf(iFld(8).Tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)

                Util.SetNullValIsZero(iFld(8))

            Else

                iFld = taxPayer
                ' Same sum as above for the taxpayer alone. It still reads the spouse savings box
                ' whenever the Tag is not "Inc".
                iFld(8).Text = iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl _
                            + iFld(7).ValueDbl + IIf(iFld(8).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)

                Util.SetNullValIsZero(iFld(8))

            End If
        End If

    End Sub

End Class
