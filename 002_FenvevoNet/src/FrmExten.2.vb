' Keeps MainLayoutPanel in step with Flag.ExList. The two Create routines walk the entries of one
' Type in Index order. For each enabled entry the caller's list lacks, they build a row control,
' prefill it from the form's TaxD_ values, and hook its ValueChange to SumExp and its per-field
' Leave checks; rows of disabled entries are taken out of both the panel and the list. The
' caller's list is the only record of which rows exist, so calling a Create routine again for the
' same type reuses rows instead of duplicating them. ChkPinFatherPerson compares the ID text boxes
' of the first two T2L rows, shows message E0142 and flags the first row when they clash, and may
' clear fields depending on the CodeID it is given.
Imports System.Data.SQLite
Imports System.Linq
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class FrmExten
    Inherits Form

#Region "Create Object Using Array List"


    ''' <summary>
    ''' Builds or removes the rows for every Flag.ExList entry with this TypeCode, in Index
    ''' order. A row is created only once per CodeID. Later calls put the existing row back in the
    ''' panel, so values already typed stay. New rows are added to the caller's list.
    ''' </summary>
    Private Sub CreateObjExtenSimple(ByRef xList As List(Of iControlExtenSimple), TypeCode As String, FlagReadOnly As Boolean, Optional typeII As String = "")

        ' FlowSet is only a local alias for MainLayoutPanel; setting it to Nothing at the end
        ' leaves the panel itself untouched.
        Dim FlowSet = MainLayoutPanel


        ' Only entries whose Type equals TypeCode are touched, so rows of other types stay in the
        ' panel as they are; with no matching entries the call does nothing.
        For Each item In Flag.ExList.Where(Function(p) p.Type = TypeCode).OrderBy(Function(p) p.Index)
            ' GetObjList is a deferred query over xList, so each Count or (0) below runs it again
            ' against the list as it stands at that moment.
            Dim GetObjList = xList.Where(Function(p) p.ES.CodeID = item.CodeID)

            ' EFlag decides the direction: True shows the entry's row, creating it if needed, and
            ' False takes any existing row away.
            If item.EFlag = True Then '*** Add Object
                ' A row is built only when xList has none for this CodeID; if xList ever held two
                ' with the same CodeID, only the first would be reused or removed.
                If GetObjList.Count = 0 Then
                    Dim Objct As New iControlExtenSimple(item)
                    Objct.TextReadOnly = FlagReadOnly

                    ' Second fields start visible for SpoIncomeType 1, 3 or 7. Several entries
                    ' below hide them again when Flag.spo._incomeType is 7, so for that income
                    ' type only rows without such a check keep them.
                    If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                        Objct.VisibleAllTxtF2 = True
                    Else
                        Objct.VisibleAllTxtF2 = False
                    End If
                    ' Hooked only when the row is created; a reused row keeps its single hookup,
                    ' so SumExp is not attached twice.
                    AddHandler Objct.ValueChange, AddressOf SumExp

                    ' Prefilled from TaxD_PmAllw and TaxD_AllwSpo, with no Leave check attached to
                    ' this entry.
                    If Objct.ES.CodeID = "PriVate" Then
                        Objct.txtExpInc.Text = TaxD_PmAllw
                        ' SetFormat runs only when the field has text, so a missing preset leaves
                        ' the field blank; the same guard repeats for most entries below.
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        Objct.txtExpSpo.Text = TaxD_AllwSpo
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                    End If

                    ' Keyed on TypeCode, not CodeID: every row built for type TA gets the same
                    ' TaxD_PvdAmt pair. Because this runs after the PriVate block, it would
                    ' overwrite those values on a TA row with that CodeID.
                    If TypeCode = "TA" Then
                        Objct.txtExpInc.Text = TaxD_PvdAmt
                        Objct.txtExpSpo.Text = TaxD_PvdAmtSpo
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                    End If

                    ' These values are written without the SetFormat step the other entries use;
                    ' the two Leave handlers check each field when focus leaves it.
                    If Objct.ES.CodeID = "Insurance" Then
                        Objct.txtExpInc.Text = TaxD_InsAmt
                        Objct.txtExpSpo.Text = TaxD_InsAmtSpo

                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkMoneyInsurancePerson
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkMoneyInsuranceWife
                    End If

                    ' Like the entries below, this pairs one Leave check for txtExpInc with one
                    ' for txtExpSpo, attached before the presets are written.
                    If Objct.ES.CodeID = "Bamnan" Then
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkMoneyBamnanPerson
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkMoneyBamnanWife
                        Objct.txtExpInc.Text = TaxD_RetireInsAmt
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        Objct.txtExpSpo.Text = TaxD_RetireInsAmtSpo
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                    End If

                    If Objct.ES.CodeID = "saving" Then
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkSaving
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkSavingSpo
                        Objct.txtExpInc.Text = TaxD_Saving
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        Objct.txtExpSpo.Text = TaxD_SavingSpo
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        ' Overrides the SpoIncomeType choice made at creation: when
                        ' Flag.spo._incomeType is 7 this row's second fields stay hidden, even
                        ' though SpoIncomeType 7 had shown them.
                        If Flag.spo._incomeType = 7 Then '*** 3เลตา
                            Objct.VisibleAllTxtF2 = False
                        End If

                    End If

                    If Objct.ES.CodeID = "Songkran" Then

                        Objct.txtExpInc.Text = TaxD_SongkranTravel
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        Objct.txtExpSpo.Text = TaxD_SongkranTravelSpo
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")

                    End If
                    '*** O-Top StartPage
                    If Objct.ES.CodeID = "OTop" Then

                        Objct.txtExpInc.Text = TaxD_OTop
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        Objct.txtExpSpo.Text = TaxD_OTopSpo
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                    End If
                    '*** DECTravel StartPage
                    If Objct.ES.CodeID = "DECTravel" Then

                        Objct.txtExpInc.Text = TaxD_DECTravel
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        Objct.txtExpSpo.Text = TaxD_DECTravelSpo
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                    End If

                    '*** happytrip StartPage
                    If Objct.ES.CodeID = "travel" Then

                        Objct.txtExpInc.Text = TaxD_Travel
                        Objct.txtExpSpo.Text = TaxD_TravelSpo
                        If TaxD_Travel.Length > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If TaxD_TravelSpo.Length > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")

                        If Flag.spo._incomeType = 7 Then '*** 3เลตา
                            Objct.VisibleAllTxtF2 = False
                        End If
                    End If
                    '*** Buy gift StartPage
                    If Objct.ES.CodeID = "BuyGift" Then

                        Objct.txtExpInc.Text = TaxD_BuyGift
                        Objct.txtExpSpo.Text = TaxD_BuyGiftSpo
                        If TaxD_BuyGift.Length > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If TaxD_BuyGiftSpo.Length > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")

                        If Flag.spo._incomeType = 7 Then '*** 3เลตา
                            Objct.VisibleAllTxtF2 = False
                        End If
                    End If

                    If Objct.ES.CodeID = "RMF" Then

                        Objct.txtExpInc.Text = TaxD_RmfAmt
                        Objct.txtExpSpo.Text = TaxD_RmfAmtSpo
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkRMFPerson
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkRMFWife
                    End If
                    If Objct.ES.CodeID = "LTF" Then

                        Objct.txtExpInc.Text = TaxD_LtfAmt
                        Objct.txtExpSpo.Text = TaxD_LtfAmtSpo
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkLTFPerson
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkLTFWife
                    End If

                    If Objct.ES.CodeID = "HomeLoan" Then
                        Objct.txtExpInc.Text = TaxD_Loan
                        ' In Visual Basic, comparing with "" by = is also true for Nothing, so
                        ' neither an empty nor an unset loan value is formatted.
                        If TaxD_Loan <> "" Then Objct.txtExpInc.SetFormat("#,##0.00")
                        Objct.txtExpSpo.Text = TaxD_LoanSpo
                        If TaxD_LoanSpo <> "" Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkLoanPerson
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkLoanWife
                        If Flag.spo._incomeType = 7 Then '*** 3เลตา
                            Objct.VisibleAllTxtF2 = False
                        End If
                    End If

                    If Objct.ES.CodeID = "SocialInsurance" Then

                        Objct.txtExpInc.Text = TaxD_SsfAmt
                        Objct.txtExpSpo.Text = TaxD_SsfAmtSpo
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")

                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkSocialPerson
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkSocialWife
                        If Flag.spo._incomeType = 7 Then '*** 3เลตา
                            Objct.VisibleAllTxtF2 = False
                        End If

                    End If

                    If Objct.ES.CodeID = "EmtSpo" Then
                        ' This row takes no TaxD_ value: it always shows the fixed 30000,
                        ' formatted, with VisibleAllTxtF3 off.
                        Objct.txtExpInc.Text = "30000"
                        Objct.txtExpInc.SetFormat("#,##0.00")
                        Objct.VisibleAllTxtF3 = False

                    End If

                    If Objct.ES.CodeID = "InsSpo" Then
                        ' Only for SpoIncomeType 6 is this row prefilled; for other types it is
                        ' left empty. The field is enabled and checked on Leave only when
                        ' Flag.spo._status is also 9; otherwise Enabled is not set here.
                        If Flag.SpoIncomeType = 6 Then '*** 1+3  
                            Objct.txtExpInc.Text = TaxD_InsAmtSpo
                            If TaxD_InsAmtSpo <> "" Then Objct.txtExpInc.SetFormat("#,##0.00")
                            If Flag.spo._status = 9 Then
                                Objct.txtExpInc.Enabled = True
                                AddHandler Objct.txtExpInc.Leave, AddressOf ChkInsSpo
                            End If

                        End If

                    End If

                    If Objct.ES.CodeID = "HomeRepairFlood" Then
                        Objct.txtExpInc.Text = TaxD_HomeRepairs
                        Objct.txtExpSpo.Text = TaxD_HomeRepairsSpo
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        If Flag.spo._incomeType = 7 Then '*** 3เลตา
                            Objct.VisibleAllTxtF2 = False
                        End If

                    End If
                    If Objct.ES.CodeID = "CarRepairFlood" Then
                        Objct.txtExpInc.Text = TaxD_CarRepairs
                        Objct.txtExpSpo.Text = TaxD_CarRepairsSpo
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        If Flag.spo._incomeType = 7 Then '*** 3เลตา
                            Objct.VisibleAllTxtF2 = False
                        End If

                    End If
                    If Objct.ES.CodeID = "BuyHealthInsurance" Then

                        Objct.txtExpInc.Text = TaxD_BuyHealthIS
                        Objct.txtExpSpo.Text = TaxD_BuyHealthISSpo
                        If TaxD_BuyHealthIS IsNot "" Then
                            ' The presets are also copied into DblBuyHealth and DblBuyHealthSpo,
                            ' form members not declared in this method.
                            DblBuyHealth = TaxD_BuyHealthIS
                        End If
                        If TaxD_BuyHealthISSpo IsNot "" Then
                            DblBuyHealthSpo = TaxD_BuyHealthISSpo
                        End If

                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkBuyHealth
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkBuyHealthSpo
                        If Flag.spo._incomeType = 7 Then '*** 3เลตา
                            Objct.VisibleAllTxtF2 = False
                        End If
                    End If
                    If Objct.ES.CodeID = "BuyCCTV" Then
                        Objct.txtExpInc.Text = TaxD_BuyCCTV
                        Objct.txtExpSpo.Text = TaxD_BuyCCTVSpo
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkCCTV
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkCCTVSpo
                    End If
                    If Objct.ES.CodeID = "DebitCard" Then
                        Objct.txtExpInc.Text = TaxD_DebitCard
                        Objct.txtExpSpo.Text = TaxD_DebitCardSpo
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        If Objct.txtExpSpo.TextLength > 0 Then Objct.txtExpSpo.SetFormat("#,##0.00")
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkDebitCard
                        AddHandler Objct.txtExpSpo.Leave, AddressOf ChkDebitCardSpo
                    End If

                    ' This entry uses only the first field, and the spouse field is hidden. Its
                    ' Leave event runs ChkSelfSpoSocialInsurance.
                    If Objct.ES.CodeID = "SelfSpoSocialInsurance" Then
                        Objct.txtExpInc.Text = TaxD_SsfAmtSpoSelf
                        Objct.txtExpSpo.Visible = False
                        If Objct.txtExpInc.TextLength > 0 Then Objct.txtExpInc.SetFormat("#,##0.00")
                        AddHandler Objct.txtExpInc.Leave, AddressOf ChkSelfSpoSocialInsurance
                    End If

                    ' The row joins the list before the panel. New rows appear in Index order
                    ' because the loop runs in that order.
                    xList.Add(Objct)
                    FlowSet.Controls.Add(Objct)
                Else
                    ' An existing row is put back in the panel instead of being rebuilt, so its
                    ' typed values, read-only state and creation-time handlers are kept and its
                    ' presets are not reloaded from TaxD_ values.
                    FlowSet.Controls.Add(GetObjList(0))
                End If
            Else '*** Remove Object
                ' Removal runs only if a row exists, so disabling an entry that never had a row
                ' does nothing.
                If GetObjList.Count > 0 Then
                    ' Clear comes first and xList.Remove last: each GetObjList(0) reruns the
                    ' query, so removing from xList earlier would make the later (0) calls return
                    ' Nothing.
                    GetObjList(0).Clear()
                    FlowSet.Controls.Remove(GetObjList(0))
                    xList.Remove(GetObjList(0))
                End If
            End If
        Next
        FlowSet = Nothing
    End Sub

    ''' <summary>
    ''' Same add, reuse and remove cycle as CreateObjExtenSimple, for real-estate rows. Each new row
    ''' is filled from the four TaxD_RealEState values whatever its CodeID, so every row of this
    ''' type starts with the same presets.
    ''' </summary>
    Private Sub CreateObjRealEsate(ByRef xList As List(Of iControlExtenRealEstate), TypeCode As String, FlagReadOnly As Boolean, Optional typeII As String = "")

        Dim FlowSet = MainLayoutPanel

        For Each item In Flag.ExList.Where(Function(p) p.Type = TypeCode).OrderBy(Function(p) p.Index)
            Dim GetObjList = xList.Where(Function(p) p.ES.CodeID = item.CodeID)
            If item.EFlag = True Then '*** Add Object
                If GetObjList.Count = 0 Then
                    Dim Objct As New iControlExtenRealEstate(item)

                    ' Unlike the simple rows, SpoIncomeType 7 does not show the Spo fields here;
                    ' only 1 or 3 does.
                    If Flag.SpoIncomeType = 1 Or Flag.SpoIncomeType = 3 Then
                        Objct.VisibleSpo = True
                    Else
                        Objct.VisibleSpo = False
                    End If

                    Objct.txtRealP1.Text = TaxD_RealEState
                    Objct.txtExpP1.Text = TaxD_RealEStateAmt
                    Objct.txtRealP2.Text = TaxD_RealEStateSpo
                    Objct.txtExpP2.Text = TaxD_RealEStateAmtSpo
                    ' Formatting and thinkPer run on the freshly written presets before
                    ' ValueChange is hooked to SumExp, so SumExp is wired only once the row holds
                    ' its start values.
                    Objct.SetFormat()
                    Objct.thinkPer()
                    AddHandler Objct.ValueChange, AddressOf SumExp
                    xList.Add(Objct)
                    FlowSet.Controls.Add(Objct)
                Else
                    ' A reused row keeps its current values and its one SumExp hookup.
                    FlowSet.Controls.Add(GetObjList(0))
                End If
            Else '*** Remove Object
                If GetObjList.Count > 0 Then
                    ' Same order as in CreateObjExtenSimple: the row is cleared and taken off the
                    ' panel while xList still holds it, so GetObjList(0) still finds it.
                    GetObjList(0).Clear()
                    FlowSet.Controls.Remove(GetObjList(0))
                    xList.Remove(GetObjList(0))
                End If
            End If
        Next
        FlowSet = Nothing
    End Sub

    ''' <summary>
    ''' Checks the ID fields of the first two T2L rows against each other, and every error sets
    ''' ChkErr on row 0 only. CodeID picks what is cleared after an error: "65y" empties row 0's
    ''' txtExp1Inc and txtPinDInc, "ParentIns" empties row 1's txtPinDInc, and any other value,
    ''' including the default Nothing, clears nothing.
    ''' </summary>
    Private Sub ChkPinFatherPerson(sender As Object, Optional CodeID As String = Nothing)
        If Me.T2L.Count > 1 Then
            ' The flag is reset only when there are two or more rows, so any True it ends with in
            ' that case comes from this run.
            Me.T2L(0).ChkErr = False
            Dim arPinDInc As New ArrayList
            Dim arPinDSpo As New ArrayList

            arPinDInc.Add(Me.T2L(0).txtPinDInc.Text)
            arPinDInc.Add(Me.T2L(0).txtPinMInc.Text)
            arPinDInc.Add(Me.T2L(0).txtPinDSpo.Text)
            arPinDInc.Add(Me.T2L(0).txtPinMSpo.Text)

        End If
        ' Same test as above. The Else branch handles the single-row case and still reads T2L(0),
        ' so the list needs at least one row.
        If Me.T2L.Count > 1 Then
            '**
            If Me.T2L(0).txtPinDInc.Text <> "" And Me.T2L(1).txtPinDInc.Text <> "" Then
                If Me.T2L(0).txtPinDInc.Text = Me.T2L(1).txtPinDInc.Text Then
                    Me.T2L(0).ChkErr = False
                Else
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.T2L(0).ChkErr = True
                    If CodeID = "65y" Then
                        Me.T2L(0).txtExp1Inc.Text = ""
                        Me.T2L(0).txtPinDInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        Me.T2L(1).txtPinDInc.Text = ""
                    End If

                End If
            End If
            '**
            If Me.T2L(0).txtPinDInc.Text <> "" Then
                If Me.T2L(0).txtPinDInc.Text = Me.T2L(1).txtPinMInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.T2L(0).ChkErr = True
                    If CodeID = "65y" Then
                        Me.T2L(0).txtExp1Inc.Text = ""
                        Me.T2L(0).txtPinDInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        Me.T2L(1).txtPinDInc.Text = ""
                    End If
                    Exit Sub
                End If
                If Me.T2L(0).txtPinDInc.Text = Me.T2L(1).txtPinDSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.T2L(0).ChkErr = True
                    If CodeID = "65y" Then
                        Me.T2L(0).txtExp1Inc.Text = ""
                        Me.T2L(0).txtPinDInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        Me.T2L(1).txtPinDInc.Text = ""
                    End If
                    Exit Sub
                End If
                If Me.T2L(0).txtPinDInc.Text = Me.T2L(1).txtPinMSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.T2L(0).ChkErr = True
                    If CodeID = "65y" Then
                        Me.T2L(0).txtExp1Inc.Text = ""
                        Me.T2L(0).txtPinDInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        Me.T2L(1).txtPinDInc.Text = ""
                    End If
                    Exit Sub
                End If
            End If

            '**
            If Me.T2L(1).txtPinDInc.Text <> "" Then
                If Me.T2L(1).txtPinDInc.Text = Me.T2L(0).txtPinMInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.T2L(0).ChkErr = True
                    If CodeID = "65y" Then
                        Me.T2L(0).txtExp1Inc.Text = ""
                        Me.T2L(0).txtPinDInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        Me.T2L(1).txtPinDInc.Text = ""
                    End If
                    Exit Sub
                End If
                If Me.T2L(1).txtPinDInc.Text = Me.T2L(0).txtPinDSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.T2L(0).ChkErr = True
                    If CodeID = "65y" Then
                        Me.T2L(0).txtExp1Inc.Text = ""
                        Me.T2L(0).txtPinDInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        Me.T2L(1).txtPinDInc.Text = ""
                    End If
                    Exit Sub
                End If
                If Me.T2L(1).txtPinDInc.Text = Me.T2L(0).txtPinMSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Me.T2L(0).ChkErr = True
                    If CodeID = "65y" Then
                        Me.T2L(0).txtExp1Inc.Text = ""
                        Me.T2L(0).txtPinDInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        Me.T2L(1).txtPinDInc.Text = ""
                    End If
                    Exit Sub
                End If
            End If

            ' Reaching here means no cross-check returned, so ChkErr is True only if the mismatch
            ' test set it; both branches leave it as it is.
            If Me.T2L(0).ChkErr = True Then
            Else
                Me.T2L(0).ChkErr = False
            End If
        Else
            ' With a single row nothing is compared and ChkErr was not reset, so it keeps whatever
            ' value it had before the call.
            If Me.T2L(0).ChkErr = True Then

            Else
                Me.T2L(0).ChkErr = False
            End If
        End If

    End Sub
#End Region

End Class
