' Manages a form with two parallel 20-slot arrays of text boxes, one for the taxpayer and one for
' the spouse, which fldToArr fills in the same slot order. getIndex points the shared iFld at one
' array, chosen from a control name's last three letters, and returns that control's slot. Clear,
' GoAttach and calC then read and write slots through iFld, so fldToArr must run before getIndex,
' and getIndex before them. calC derives dependent slots from the edited one and ends in sumVal,
' and chkBasicInc enables the spouse and over-65 boxes from the income type and age flags.
Partial Public Class FrmC1C2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When getSpoIncomeType is 1, all 20 spouse boxes are enabled and each over-65 pair (Sa and
    ''' Etc) follows its own age flag. Any other value disables every spouse box and only the
    ''' taxpayer pair follows IncAgeOver. Each over-65 pair that gets disabled is also emptied, so
    ''' it cannot keep a figure the user can no longer see or change.
    ''' </summary>
    Private Sub chkBasicInc()

        If getSpoIncomeType = 1 Then
            For i As Integer = 0 To 19
                taxPayerSpo(i).Enabled = True
            Next
            If (Flag.IncAgeOver = True) And (Flag.SpoAgeOver = True) Then
                txtSaWth65Spo.Enabled = True
                txtEtcWth65Spo.Enabled = True
                txtSaWth65Inc.Enabled = True
                txtEtcWth65Inc.Enabled = True
            ElseIf (Flag.IncAgeOver = True) And (Flag.SpoAgeOver = False) Then
                txtEtcWth65Spo.Text = ""
                txtSaWth65Spo.Text = ""
                txtSaWth65Spo.Enabled = False
                txtEtcWth65Spo.Enabled = False
                txtSaWth65Inc.Enabled = True
                txtEtcWth65Inc.Enabled = True
            ElseIf (Flag.IncAgeOver = False) And (Flag.SpoAgeOver = True) Then
                txtSaWth65Spo.Enabled = True
                txtEtcWth65Spo.Enabled = True
                txtSaWth65Inc.Enabled = False
                txtEtcWth65Inc.Enabled = False
                txtEtcWth65Inc.Text = ""
                txtSaWth65Inc.Text = ""
            Else
                txtEtcWth65Spo.Text = ""
                txtSaWth65Spo.Text = ""
                txtSaWth65Spo.Enabled = False
                txtEtcWth65Spo.Enabled = False
                txtEtcWth65Inc.Text = ""
                txtSaWth65Inc.Text = ""
                txtSaWth65Inc.Enabled = False
                txtEtcWth65Inc.Enabled = False
            End If
        Else
            ' The spouse boxes are disabled here but keep their text.
            For i As Integer = 0 To 19
                taxPayerSpo(i).Enabled = False
            Next
            If Flag.IncAgeOver = True Then
                txtSaWth65Inc.Enabled = True
                txtEtcWth65Inc.Enabled = True
            Else
                txtEtcWth65Inc.Text = ""
                txtSaWth65Inc.Text = ""
                txtSaWth65Inc.Enabled = False
                txtEtcWth65Inc.Enabled = False
            End If
        End If

    End Sub

#Region "Clear"

    ''' <summary>
    ''' Only text boxes that sit directly in a Panel, which itself sits directly in
    ''' FlowLayoutPanel1, are emptied. Text boxes nested deeper, or placed straight in the flow
    ''' panel, keep their text.
    ''' </summary>
    Private Sub ClearAll()
        Dim ctrl As Control
        Dim dt As System.Windows.Forms.TextBox
        For Each ctrl In Me.FlowLayoutPanel1.Controls
            Dim panel = TryCast(ctrl, System.Windows.Forms.Panel)

            If panel IsNot Nothing Then
                For Each c In panel.Controls.OfType(Of TextBox)()
                    dt = c
                    dt.clear
                Next
            End If

        Next
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
        ' Fields are emptied only when the form becomes disabled and
        ' Material.Design.ToggledByDialog() returns False. In the other case they keep their
        ' values.
        If Not Me.Enabled AndAlso Not Material.Design.ToggledByDialog() Then
            ClearAll()
        End If
    End Sub

    ''' <summary>
    ''' index is slot 0 (income) or slot 10 (other income) of iFld, and a group is cleared only when
    ''' that slot is now empty. If the other income slot is empty too, the whole side goes: slots
    ''' 0–19 for index 0, or slots 10–18 for index 10. Otherwise only the edited group is cleared
    ''' and sumVal recomputes. Example: slot 0 emptied while slot 10 holds 5000 clears slots 0–9 and
    ''' 19, and leaves slots 10–18 in place.
    ''' </summary>
    Private Sub Clear(ByVal index As Integer)
        Select Case index
            Case 0 'Inc
                If iFld(10).Text = "" Then
                    If iFld(index).Text = "" Then
                        For i As Integer = 0 To 19
                            iFld(i).Text = ""
                        Next
                    End If
                Else
                    If iFld(index).Text = "" Then
                        For i As Integer = 0 To 9
                            iFld(i).Text = ""
                        Next
                        iFld(19).Text = ""  'clear module
                    End If
                    sumVal()
                End If
            Case 10 'Spo
                If iFld(0).Text = "" Then
                    If iFld(index).Text = "" Then
                        For i As Integer = 10 To 18
                            iFld(i).Text = ""
                        Next
                    End If
                Else
                    If iFld(index).Text = "" Then
                        For i As Integer = 10 To 14
                            iFld(i).Text = ""
                        Next
                    End If
                    sumVal()
                End If
        End Select


    End Sub

#End Region

    ''' <summary>
    ''' Both arrays use the same slot order, so one slot number names the same field for taxpayer
    ''' and spouse, and calC and Clear work on either side unchanged.
    ''' </summary>
    Private Sub fldToArr()
        taxPayer(0) = txtSaIncomeInc
        taxPayer(1) = txtSaWthInc
        taxPayer(2) = txtSaWth65Inc
        taxPayer(3) = txtSaBalanceTaxInc
        taxPayer(4) = txtPrvdFundInc
        taxPayer(5) = txtGBKInc
        taxPayer(6) = txtTeachInc
        taxPayer(7) = txtLaborLawInc
        taxPayer(8) = txtTotalInc
        taxPayer(9) = txtNID40_1Inc
        taxPayer(10) = txtEtcIncomeInc
        taxPayer(11) = txtEtcWthInc
        taxPayer(12) = txtEtcWth65Inc
        taxPayer(13) = txtEtcBalanceTaxInc
        taxPayer(14) = txtNID40_2Inc
        taxPayer(15) = txtBalanceInc
        taxPayer(16) = txtWthPayInc
        taxPayer(17) = txtNetInc
        taxPayer(18) = txtNetWthInc
        taxPayer(19) = txtModuleInc

        taxPayerSpo(0) = txtSaIncomeSpo
        taxPayerSpo(1) = txtSaWthSpo
        taxPayerSpo(2) = txtSaWth65Spo
        taxPayerSpo(3) = txtSaBalanceTaxSpo
        taxPayerSpo(4) = txtPrvdFundSpo
        taxPayerSpo(5) = txtGBKSpo
        taxPayerSpo(6) = txtTeachSpo
        taxPayerSpo(7) = txtLaborLawSpo
        taxPayerSpo(8) = txtTotalSpo
        taxPayerSpo(9) = txtNID40_1Spo
        taxPayerSpo(10) = txtEtcIncomeSpo
        taxPayerSpo(11) = txtEtcWthSpo
        taxPayerSpo(12) = txtEtcWth65Spo
        taxPayerSpo(13) = txtEtcBalanceTaxSpo
        taxPayerSpo(14) = txtNID40_2Spo
        taxPayerSpo(15) = txtBalanceSpo
        taxPayerSpo(16) = txtWthPaySpo
        taxPayerSpo(17) = txtNetSpo
        taxPayerSpo(18) = txtNetWthSpo
        taxPayerSpo(19) = txtModuleSpo
    End Sub

    ''' <summary>
    ''' A name ending in "Inc" or "Spo" repoints iFld, and any other ending leaves iFld on whichever
    ''' array it held before. Example: "txtGBKSpo" sets iFld to taxPayerSpo and returns 5. A name
    ''' with no match returns 0, which cannot be told apart from slot 0.
    ''' </summary>
    Private Function getIndex(ByVal fldName As String) As Integer
        Dim tmp As Integer

        Dim xTP As String = Microsoft.VisualBasic.Right(fldName, 3)

        If xTP = "Inc" Then
            iFld = taxPayer
        ElseIf xTP = "Spo" Then
            iFld = taxPayerSpo
        End If

        If xTP <> "" Then
            For i As Integer = 0 To 19
                If fldName = iFld(i).Name Then
                    tmp = i
                    Exit For
                End If
            Next
        End If


        Return tmp
    End Function

    ''' <summary>
    ''' getIndex is called so that iFld points at the side named by name. btAttach is enabled when
    ''' that side has both slots 0 and 9 filled, or both slots 10 and 14 filled, and the return
    ''' value matches the button's state.
    ''' </summary>
    Private Function GoAttach(ByVal name As String) As Boolean
        Dim cnt As Integer = 0
        Dim i As Integer
        i = getIndex(name)
        If (iFld(0).Text <> "") And (iFld(9).Text <> "") Then
            cnt += 1
        End If

        If (iFld(10).Text <> "") And (iFld(14).Text <> "") Then
            cnt += 1
        End If

        If cnt > 0 Then
            btAttach.Enabled = True
            Return True
        Else
            btAttach.Enabled = False
            Return False
        End If
    End Function
    ''' <summary>
    ''' index is the slot just edited on the side that getIndex selected.
    ''' </summary>
    Private Sub calC(ByVal index As Integer)
        Select Case index
            ' If slot 2 exceeds slot 0 it is cleared, so slot 3 cannot go negative. Example: 30000
            ' and 1000 give 29000, while 30000 and 40000 clear slot 2 and give 30000.
            Case 0, 2   'เงินเดือน (7 -8)
                If (iFld(0).Text <> "") Or (iFld(2).Text <> "") Then
                    If iFld(0).ValueDbl < iFld(2).ValueDbl Then
                        iFld(2).Text = ""
                    End If
                End If
                iFld(3).Text = iFld(0).ValueDbl - iFld(2).ValueDbl
                If iFld(3).Text <> "" Then
                    iFld(3).SetFormat()
                End If

            Case 1, 11 'ภงด.1 ทั้งหมด (17)
                ' Slot 18 is the sum of slots 1 and 11, so 500 and 300 give 800.
                iFld(18).Text = iFld(1).ValueDbl + iFld(11).ValueDbl
                Util.SetNullValIsZero(iFld(18))

            Case 10, 12 'ภงด.2 หัก (12)
                ' This is worked out before the check below. If slot 12 is larger than slot 10,
                ' slot 12 is cleared and slot 13 is worked out again from slot 10 alone.
                iFld(13).Text = iFld(10).ValueDbl - iFld(12).ValueDbl

                If (iFld(10).Text <> "") Or (iFld(12).Text <> "") Then
                    If iFld(10).ValueDbl < iFld(12).ValueDbl Then
                        iFld(12).Text = ""
                        iFld(13).Text = iFld(10).ValueDbl - iFld(12).ValueDbl
                        iFld(13).SetFormat()
                    Else
                        Util.SetNullValIsZero(iFld(13))
                    End If

                    ' A result of zero or less is shown as "0.00".
                    If iFld(13).ValueDbl <= 0 Then
                        iFld(13).Text = "0.00"
                    Else
                        iFld(13).SetFormat()
                    End If
                Else
                    Util.SetNullValIsZero(iFld(13))
                End If
            Case 4 'เบี้ยประกัน 
                ' Only the part of slot 4 above 10000 goes into slot 19, so 15000 gives 5000. Slot
                ' 8 then adds slot 19 to slots 5, 6 and 7 and to a savings box. That box is chosen
                ' by slot 4's Tag: "Inc" uses txtExpSaveing, and anything else uses
                ' txtExpSaveingSpo.
                If iFld(4).ValueDbl > 10000 Then
                    iFld(19).Text = iFld(4).ValueDbl - 10000
                Else
                    iFld(19).Text = ""
                End If
                iFld(8).Text = iFld(19).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl + iFld(7).ValueDbl + IIf(iFld(4).tag = "Inc", txtExpSaveing.ValueDec, txtExpSaveingSpo.ValueDec)
                Util.SetNullValIsZero(iFld(8))
                Util.SetNullValIsZero(iFld(19))

        End Select
        ' sumVal runs after every call, even for an index that matches no case.
        sumVal()
    End Sub

End Class
