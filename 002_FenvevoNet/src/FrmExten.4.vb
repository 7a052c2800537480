Partial Public Class FrmExten
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps xList and MainLayoutPanel in step with the Flag.ExList entries whose Type equals
    ''' TypeCode. Enabled codes get a box, reused if one exists, and disabled codes lose theirs.
    ''' Visable and DblExp reach only boxes created in this call.
    ''' </summary>
    Private Sub CreateObjExtenParent(ByRef xList As List(Of iControlExtenParent), TypeCode As String, Visable As Boolean, DblExp As Decimal)
        With MainLayoutPanel
            ' Boxes are added in Index order.
            For Each cd In Flag.ExList.Where(Function(te As ExtenClass) te.Type = TypeCode).OrderBy(Function(x) x.Index)
                ' Finds boxes already made for this code; only the first match is ever used.
                Dim Tmp = xList.Where(Function(i) i.ES.CodeID = cd.CodeID).ToList()

                ' EFlag decides whether the code's box should be on the panel.
                If cd.EFlag Then
                    ' Boxes are matched by CodeID, so an enabled code never gets a second box.
                    If Tmp.Count = 0 Then
                        Dim ii As New iControlExtenParent(cd)
                        With ii
                            ' These two settings are applied only at creation, so a reused box
                            ' keeps the values from the call that built it.
                            .VisibleAllTxtF2 = Visable
                            .ES.DblExp = DblExp
                            ' Edits to the ID boxes are routed to the duplicate check and to the
                            ' father and mother checks for the taxpayer and the spouse.
                            AddHandler .PinChange, AddressOf ChkPinDup
                            AddHandler .LeavePinDInc, AddressOf ChkPinFatherPerson
                            AddHandler .LeavePinMInc, AddressOf ChkPinMotherPerson
                            AddHandler .LeavePinDSpo, AddressOf ChkPinFatherSpo
                            AddHandler .LeavePinMSpo, AddressOf ChkPinMotherSpo
                            ' Code 65y has its parent ID boxes prefilled from the TaxD_ fields.
                            If .ES.CodeID = "65y" Then
                                ' Spouse income types 1, 3 and 6 also show the spouse's parent ID
                                ' boxes.
                                If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "6" Then
                                    .VisibleAllTxtF3 = True
                                    .txtPinDSpo.Text = TaxD_DadPinSpo
                                    .txtPinMSpo.Text = TaxD_MomPinSpo
                                    .txtPinDInc.Text = TaxD_DadPin
                                    .txtPinMInc.Text = TaxD_MomPin
                                Else
                                    ' For any other spouse type, for example "2" or an empty
                                    ' value, only the taxpayer's parent IDs are filled.
                                    .VisibleAllTxtF3 = False
                                    .txtPinDInc.Text = TaxD_DadPin
                                    .txtPinMInc.Text = TaxD_MomPin
                                End If

                                .VisibleAllTxtF5 = True

                                ' Each parent with a non-empty ID gets a fixed 30,000.00. Each
                                ' amount box is filled independently.
                                If Not TaxD_DadPin = "" Then
                                    ' The amount is a fixed literal rather than a TaxD_ value. If
                                    ' only TaxD_DadPin is set, only txtExp1Inc gets it.
                                    .txtExp1Inc.Text = "30,000.00"
                                End If
                                If Not TaxD_MomPin = "" Then
                                    .txtExp2Inc.Text = "30,000.00"
                                End If

                                If Not TaxD_DadPinSpo = "" Then
                                    .txtExp1Spo.Text = "30,000.00"
                                End If
                                If Not TaxD_MomPinSpo = "" Then
                                    .txtExp2Spo.Text = "30,000.00"
                                End If
                            End If

                            ' ParentIns uses the separate health set of IDs (the H fields).
                            If .ES.CodeID = "ParentIns" Then
                                ' Types 1 and 3 set VisibleAllTxtF4, and types 2, 4, 5 and 6 set
                                ' VisibleAllTxtF6. Both branches fill the same four ID boxes.
                                If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Then
                                    .VisibleAllTxtF4 = True
                                    .txtPinDSpo.Text = TaxD_DadPinHSpo
                                    .txtPinMSpo.Text = TaxD_MomPinHSpo
                                    .txtPinDInc.Text = TaxD_DadPinH
                                    .txtPinMInc.Text = TaxD_MomPinH
                                ElseIf Flag.SpoIncomeType = "6" Or Flag.SpoIncomeType = "4" Or Flag.SpoIncomeType = "2" Or Flag.SpoIncomeType = "5" Then
                                    .VisibleAllTxtF6 = True
                                    .txtPinDSpo.Text = TaxD_DadPinHSpo
                                    .txtPinMSpo.Text = TaxD_MomPinHSpo
                                    .txtPinDInc.Text = TaxD_DadPinH
                                    .txtPinMInc.Text = TaxD_MomPinH
                                Else
                                    ' Any remaining type, for example "0", hides the F4 boxes and
                                    ' fills only the taxpayer's parent IDs.
                                    .VisibleAllTxtF4 = False
                                    .txtPinDInc.Text = TaxD_DadPinH
                                    .txtPinMInc.Text = TaxD_MomPinH
                                End If

                                ' A single health amount covers both parents, filled when either
                                ' ID is present.
                                If Not TaxD_DadPinH = "" Or Not TaxD_MomPinH = "" Then
                                    ' The taxpayer's health amount comes from TaxD_Health, and
                                    ' SetFormat is then called with "#,##0.00", unlike the fixed
                                    ' 65y strings.
                                    .txtExp1Inc.Text = TaxD_Health
                                    .txtExp1Inc.SetFormat("#,##0.00")
                                End If

                                ' Spouse type 6 shows the spouse's parent IDs, but the spouse's
                                ' health amount is never prefilled for it.
                                If Not Flag.SpoIncomeType = "6" Then
                                    ' The spouse amount is filled from TaxD_HealthSpo when either
                                    ' spouse parent health ID is non-empty.
                                    If Not TaxD_DadPinHSpo = "" Or Not TaxD_MomPinHSpo = "" Then
                                        .txtExp1Spo.Text = TaxD_HealthSpo
                                        .txtExp1Spo.SetFormat("#,##0.00")
                                    End If
                                End If
                            End If

                            ' SumExp is attached only after the prefill above, so those Text
                            ' assignments cannot reach it through this handler, while PinChange
                            ' was attached before them.
                            AddHandler .ValueChange, AddressOf SumExp
                        End With
                        ' Recording the box in xList lets the next call find it by CodeID instead
                        ' of building a duplicate.
                        xList.Add(ii)
                        .Controls.Add(ii)
                    Else
                        ' A reused box keeps its handlers and any text already entered. It is
                        ' passed to Controls.Add again rather than rebuilt.
                        .Controls.Add(Tmp(0))
                    End If
                ElseIf Tmp.Count > 0 Then
                    ' A disabled code's box is cleared, then dropped from both xList and the
                    ' panel. If the code is enabled again, a fresh box is created with new
                    ' prefill.
                    Tmp(0).Clear()
                    xList.Remove(Tmp(0))
                    .Controls.Remove(Tmp(0))
                End If
            Next
        End With
    End Sub
End Class
