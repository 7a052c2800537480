' Checks parent citizen ID numbers across the first two entries of the shared list T2L. Each of
' the three routines handles one ID box: the income earner's mother, the spouse's father or the
' spouse's mother. It first requires that box to hold the same value in both entries. It then
' rejects the value if it equals one of the other parent IDs held by the opposite entry. A failure
' shows message E0142 through Msg.Show and sets ChkErr on entry 0, and the CodeID argument decides
' which text boxes are cleared.
Imports Fenvevo.Net.M_Data
Imports Fenvevo.Net.A_RuleName
Imports Newtonsoft.Json
Partial Public Class FrmExten
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the entries whose parent ID boxes are compared. Only Item(0) and Item(1) are ever
    ''' read, and only Item(0)'s ChkErr flag is written, so any further entries are ignored by these
    ''' checks.
    ''' </summary>
    Dim T2L As List(Of iControlExtenParent)

#Region "Check Parent"
    ''' <summary>
    ''' Validates the income earner's mother ID (txtPinMInc): both entries must agree on it, and it
    ''' must not repeat a father or spouse-parent ID of the other entry. On a clash, CodeID "65y"
    ''' clears entry 0's txtPinMInc and txtExp2Inc, "ParentIns" clears entry 1's txtPinMInc, and any
    ''' other value, including Nothing, clears nothing.
    ''' </summary>
    Private Sub ChkPinMotherPerson(ByVal sender As Object, Optional ByVal CodeID As String = Nothing)
        ' The comparisons need a second entry; with one entry the method changes nothing.
        If T2L.Count > 1 Then
            'ของผู้มีเงินได้ 
            '   ให้ออก Msg E0142
            If Not T2L.Item(0).txtPinMInc.Text = "" And Not T2L.Item(1).txtPinMInc.Text = "" Then
                ' This pair check does not exit, so the cross checks below still run. After a
                ' "65y" clear, entry 0's box is empty and the next block is skipped; after
                ' "ParentIns", entry 1's box is empty and the block for entry 1 is skipped. With
                ' no CodeID, a second E0142 can follow.
                If T2L.Item(0).txtPinMInc.Text <> T2L.Item(1).txtPinMInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Inc.Text = ""
                        T2L.Item(0).txtPinMInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMInc.Text = ""
                    End If
                Else
                    ' Matching values reset the flag; if either box is empty, the flag keeps
                    ' whatever it held before this call.
                    T2L.Item(0).ChkErr = False
                End If
            End If
            If T2L.Item(0).txtPinMInc.Text <> "" Then
                ' The three comparisons run in order, and the first match reports and exits.
                ' Because this side is non-empty, blank boxes in entry 1 never match. Example:
                ' both entries hold mother ID A and entry 1's father box also holds A; the pair
                ' check sets ChkErr False, then this comparison sets it True and exits.
                If T2L.Item(0).txtPinMInc.Text = T2L.Item(1).txtPinDInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Inc.Text = ""
                        T2L.Item(0).txtPinMInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMInc.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(0).txtPinMInc.Text = T2L.Item(1).txtPinDSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Inc.Text = ""
                        T2L.Item(0).txtPinMInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMInc.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(0).txtPinMInc.Text = T2L.Item(1).txtPinMSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Inc.Text = ""
                        T2L.Item(0).txtPinMInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMInc.Text = ""
                    End If
                    Exit Sub
                End If
            End If
            'ของคู่สมรส 
            If T2L.Item(1).txtPinMInc.Text <> "" Then
                ' Mirror of the block above with the entries swapped. The clash is still flagged
                ' on entry 0 and cleared by the same CodeID rule, which empties the mother box and
                ' not the clashing father or spouse-parent box.
                If T2L.Item(1).txtPinMInc.Text = T2L.Item(0).txtPinDInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Inc.Text = ""
                        T2L.Item(0).txtPinMInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMInc.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(1).txtPinMInc.Text = T2L.Item(0).txtPinDSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Inc.Text = ""
                        T2L.Item(0).txtPinMInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMInc.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(1).txtPinMInc.Text = T2L.Item(0).txtPinMSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Inc.Text = ""
                        T2L.Item(0).txtPinMInc.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMInc.Text = ""
                    End If
                    Exit Sub
                End If
            End If
            ' Both branches only exit, leaving ChkErr as the checks above set it or as it was on
            ' entry.
            If T2L(0).ChkErr = False Then
                T2L(0).ChkErr = False
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            ' With a single entry nothing is compared, but Item(0) is still read, so the list must
            ' hold at least one entry when the method is called.
            If T2L.Item(0).ChkErr = False Then
                T2L.Item(0).ChkErr = False
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the spouse's father ID (txtPinDSpo) with the same pattern. Neither entry's value
    ''' may equal the other entry's income-earner mother, income-earner father or spouse mother ID.
    ''' On a clash, "65y" clears entry 0's txtPinDSpo and txtExp1Spo, and "ParentIns" clears entry
    ''' 1's txtPinDSpo.
    ''' </summary>
    Private Sub ChkPinFatherSpo(ByVal sender As Object, Optional ByVal CodeID As String = Nothing)
        If T2L.Count > 1 Then
            '   ให้ออก Msg E0142
            '   คำอธิบาย: ป้อนเลขประจำตัวประชาชนของบิดาคนละคนกัน
            'ของคู่สมรส1
            If Not T2L.Item(0).txtPinDSpo.Text = "" And Not T2L.Item(1).txtPinDSpo.Text = "" Then
                ' A mismatch flags entry 0 but falls through, so the cross checks still run on
                ' whichever boxes were not cleared.
                If T2L.Item(0).txtPinDSpo.Text <> T2L.Item(1).txtPinDSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp1Spo.Text = ""
                        T2L.Item(0).txtPinDSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinDSpo.Text = ""
                    End If
                Else
                    T2L.Item(0).ChkErr = False
                End If
            End If
            ' Entry 1's value is tested before entry 0's, the reverse of ChkPinMotherPerson. The
            ' first of the three comparisons that matches shows E0142 and exits, so at most one
            ' cross-check message appears per call.
            If T2L.Item(1).txtPinDSpo.Text <> "" Then
                If T2L.Item(1).txtPinDSpo.Text = T2L.Item(0).txtPinMInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp1Spo.Text = ""
                        T2L.Item(0).txtPinDSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinDSpo.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(1).txtPinDSpo.Text = T2L.Item(0).txtPinDInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp1Spo.Text = ""
                        T2L.Item(0).txtPinDSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinDSpo.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(1).txtPinDSpo.Text = T2L.Item(0).txtPinMSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp1Spo.Text = ""
                        T2L.Item(0).txtPinDSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinDSpo.Text = ""
                    End If
                    Exit Sub
                End If
            End If
            'ของผู้มีเงินได้
            If T2L.Item(0).txtPinDSpo.Text <> "" Then
                ' Entry 0's value is compared against entry 1's other parent IDs. This is reached
                ' only when entry 1's box is empty or had no clash.
                If T2L.Item(0).txtPinDSpo.Text = T2L.Item(1).txtPinMInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp1Spo.Text = ""
                        T2L.Item(0).txtPinDSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinDSpo.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(0).txtPinDSpo.Text = T2L.Item(1).txtPinDInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp1Spo.Text = ""
                        T2L.Item(0).txtPinDSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinDSpo.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(0).txtPinDSpo.Text = T2L.Item(1).txtPinMSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp1Spo.Text = ""
                        T2L.Item(0).txtPinDSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinDSpo.Text = ""
                    End If
                    Exit Sub
                End If
            End If
            ' Exits either way; ChkErr keeps the last value set above.
            If T2L.Item(0).ChkErr = False Then
                T2L.Item(0).ChkErr = False
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            ' One entry: only Item(0) is read and nothing changes.
            If T2L.Item(0).ChkErr = False Then
                T2L.Item(0).ChkErr = False
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the spouse's mother ID (txtPinMSpo) the same way. It must not equal the other
    ''' entry's income-earner father, spouse father or income-earner mother ID. On a clash, "65y"
    ''' clears entry 0's txtPinMSpo and txtExp2Spo, and "ParentIns" clears entry 1's txtPinMSpo.
    ''' </summary>
    Private Sub ChkPinMotherSpo(ByVal sender As Object, Optional ByVal CodeID As String = Nothing)
        If T2L.Count > 1 Then
            '   ให้ออก Msg E0142
            'ของคู่สมรส1
            If Not T2L.Item(0).txtPinMSpo.Text = "" And Not T2L.Item(1).txtPinMSpo.Text = "" Then
                ' Example: entry 0 holds B and entry 1 holds C, with CodeID "ParentIns". E0142
                ' shows, ChkErr becomes True and entry 1's box is cleared. The entry 1 cross check
                ' below is then skipped, and only entry 0's B is compared.
                If T2L.Item(0).txtPinMSpo.Text <> T2L.Item(1).txtPinMSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    ' This pairs the spouse-mother box with txtExp2Spo, just as the other routines
                    ' pair txtPinMInc with txtExp2Inc and txtPinDSpo with txtExp1Spo.
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Spo.Text = ""
                        T2L.Item(0).txtPinMSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMSpo.Text = ""
                    End If
                Else
                    T2L.Item(0).ChkErr = False
                End If
            End If

            ' Entry 1 is checked before entry 0, as in ChkPinFatherSpo, and the comparisons stop
            ' at the first match.
            If T2L.Item(1).txtPinMSpo.Text <> "" Then
                If T2L.Item(1).txtPinMSpo.Text = T2L.Item(0).txtPinDInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Spo.Text = ""
                        T2L.Item(0).txtPinMSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMSpo.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(1).txtPinMSpo.Text = T2L.Item(0).txtPinDSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Spo.Text = ""
                        T2L.Item(0).txtPinMSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMSpo.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(1).txtPinMSpo.Text = T2L.Item(0).txtPinMInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Spo.Text = ""
                        T2L.Item(0).txtPinMSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMSpo.Text = ""
                    End If
                    Exit Sub
                End If
            End If
            'ของผู้มีเงินได้
            If T2L.Item(0).txtPinMSpo.Text <> "" Then
                ' Entry 0's spouse-mother ID must not equal entry 1's income-earner father, spouse
                ' father or income-earner mother ID. An empty box in entry 1 never matches, since
                ' this side is non-empty.
                If T2L.Item(0).txtPinMSpo.Text = T2L.Item(1).txtPinDInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Spo.Text = ""
                        T2L.Item(0).txtPinMSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMSpo.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(0).txtPinMSpo.Text = T2L.Item(1).txtPinDSpo.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Spo.Text = ""
                        T2L.Item(0).txtPinMSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMSpo.Text = ""
                    End If
                    Exit Sub
                ElseIf T2L.Item(0).txtPinMSpo.Text = T2L.Item(1).txtPinMInc.Text Then
                    Msg.Show("E0142", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    T2L.Item(0).ChkErr = True
                    If CodeID = "65y" Then
                        T2L.Item(0).txtExp2Spo.Text = ""
                        T2L.Item(0).txtPinMSpo.Text = ""
                    End If
                    If CodeID = "ParentIns" Then
                        T2L.Item(1).txtPinMSpo.Text = ""
                    End If
                    Exit Sub
                End If
            End If
            ' Exits either way, leaving ChkErr True after a mismatch and False after a match.
            If T2L.Item(0).ChkErr = False Then
                T2L.Item(0).ChkErr = False
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            ' With a single entry there is nothing to compare against, so the flag is left
            ' unchanged.
            If T2L.Item(0).ChkErr = False Then
                T2L.Item(0).ChkErr = False
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub
#End Region

End Class
