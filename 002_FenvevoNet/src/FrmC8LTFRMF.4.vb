' Handles data entry for the RMF and LTF sections of this form, each with a taxpayer column and a
' spouse column of currency boxes. Leave handlers re-derive dependent boxes: DiffLTF and
' DiffLTFSpo subtract a second amount from a first to fill a difference box, and DiffCalSpo checks
' that two split boxes add up to that difference. The send argument "RMF" or "LTF" selects which
' set of boxes a helper works on. Typing in an upstream box blanks its split boxes so they must be
' re-entered against the new total. ErrPage records whether the last validation passed.
Imports Material.DB
Partial Public Class FrmC8LTFRMF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the spouse split boxes (8 and 10 for RMF, 21 and 19 for LTF) against the spouse
    ''' difference box (6 or 23); FldName names the box just left. A sum above the difference is
    ''' rejected from either box, e.g. box 6 = 1,000.00, 8 = 600, 10 = 500 gives 1,100 &gt; 1,000,
    ''' so the box just left is cleared and refocused. On leaving the second box the sum must match
    ''' exactly, e.g. 600 + 300 = 900 is rejected; only a match runs DiffAf65Spo.
    ''' </summary>
    Private Sub DiffCalSpo(ByVal FldName As String, ByVal send As String)
        Dim v1 As Double
        Dim v2 As Double
        Dim v3 As Double
        Dim v4 As Double
        Dim v5 As Double
        If send = "RMF" Then
            ' Empty boxes count as zero, so a partial split can be checked before every box is
            ' filled.
            If ITextCurrency8.Text <> "" Then
                v1 = CDbl(ITextCurrency8.Text)
            Else
                v1 = 0
            End If

            If ITextCurrency10.Text <> "" Then
                v2 = CDbl(ITextCurrency10.Text)
            Else
                v2 = 0
            End If

            If ITextCurrency6.Text <> "" Then
                v3 = CDbl(ITextCurrency6.Text)
            Else
                v3 = 0
            End If

            If iText65Spo.Text <> "" Then
                v4 = CDbl(iText65Spo.Text)
            Else
                v4 = 0
            End If

            ' Rounding to two places lets a sum such as 0.1 + 0.2 compare equal to a two-decimal
            ' total of 0.30 instead of differing in the last binary digit.
            v5 = Math.Round(v1 + v2, 2)
            ' Exit Sub after the over-sum rejection keeps the exact-match check below from showing
            ' a second message.
            If v5 > v3 Then
                Msg.Show("E0074", "คู่สมรส", "ข้อความปฏิเสธ")
                If FldName = "ITextCurrency8" Then
                    ITextCurrency8.Text = ""
                    ITextCurrency8.Focus()
                Else
                    ITextCurrency10.Text = ""
                    ITextCurrency10.Focus()
                End If
                Exit Sub
            End If
            ' The exact-match rule applies only when leaving the second split box, so the first
            ' box may hold any amount up to the total.
            If FldName = "ITextCurrency10" Then
                If v5 <> v3 Then
                    Msg.Show("E0074", "คู่สมรส", "ข้อความปฏิเสธ")
                    ITextCurrency10.Text = ""
                    ITextCurrency10.Focus()
                Else
                    DiffAf65Spo("RMF")
                End If


            End If
            If FldName = "ITextCurrency8" Then
            End If
            If FldName = "ITextCurrency10" Then
            End If
        End If
        '-----------------------------------------------------------------------------------------'
        If send = "LTF" Then
            If ITextCurrency21.Text <> "" Then
                v1 = CDbl(ITextCurrency21.Text)
            Else
                v1 = 0
            End If

            If ITextCurrency19.Text <> "" Then
                v2 = CDbl(ITextCurrency19.Text)
            Else
                v2 = 0
            End If

            If ITextCurrency23.Text <> "" Then
                v3 = CDbl(ITextCurrency23.Text)
            Else
                v3 = 0
            End If

            If iText65SpoL.Text <> "" Then
                v4 = CDbl(iText65SpoL.Text)
            Else
                v4 = 0
            End If

            v5 = Math.Round(v1 + v2, 2)
            ' Same rules as the RMF branch, using the LTF spouse boxes and a different message
            ' code.
            If v5 > v3 Then
                Msg.Show("E0076", "คู่สมรส", "ข้อความปฏิเสธ")
                If FldName = "ITextCurrency21" Then
                    ITextCurrency21.Text = ""
                    ITextCurrency21.Focus()
                Else
                    ITextCurrency19.Text = ""
                    ITextCurrency19.Focus()
                End If
                Exit Sub
            End If
            If FldName = "ITextCurrency19" Then
                If v5 <> v3 Then
                    Msg.Show("E0076", "คู่สมรส", "ข้อความปฏิเสธ")
                    ITextCurrency19.Text = ""
                    ITextCurrency19.Focus()
                Else
                    DiffAf65Spo("LTF")
                End If
            End If
            If FldName = "ITextCurrency21" Then
            End If
        End If
        If FldName = "ITextCurrency19" Then
        End If
    End Sub
    ''' <summary>
    ''' Fills the taxpayer difference box: box 5 = box 1 − box 3 for RMF, box 24 = box 28 − box 26
    ''' for LTF. For 10,000 − 4,000 the result box shows 6,000.00 after SetFormat; for 5,000 − 7,000
    ''' it warns and shows 0.00 instead of a negative amount.
    ''' </summary>
    Private Sub DiffLTF(ByVal send As String)
        Dim v1 As Double
        Dim v2 As Double
        Dim v3 As Double
        If send = "RMF" Then
            If ITextCurrency1.Text <> "" Then
                v1 = CDbl(ITextCurrency1.Text)
            Else
                v1 = 0
            End If
            If ITextCurrency3.Text <> "" Then
                v2 = CDbl(ITextCurrency3.Text)
            Else
                v2 = 0
            End If
            v3 = v1 - v2
            If v3 < 0 Then
                ' CountMsgRMF suppresses repeat warnings, but it only grows while InDisc equals 1,
                ' so otherwise the warning appears on every negative result.
                If CountMsgRMF = 0 Then Msg.Show("W0039", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
                If InDisc = 1 Then CountMsgRMF += 1
                ITextCurrency5.Text = "0.00"
                ' An empty first box reads as zero, so any second amount makes the result
                ' negative; here the second box and the result are blanked rather than left at
                ' 0.00.
                If ITextCurrency1.Text = "" Then
                    ITextCurrency3.Clear()
                    ITextCurrency5.Text = ""
                End If
            Else
                If ITextCurrency1.Text <> "" Then
                    ' The Double is converted to text implicitly; SetFormat then applies thousands
                    ' separators and two decimals.
                    ITextCurrency5.Text = v3
                    ITextCurrency5.SetFormat("#,##0.00")
                Else
                    ITextCurrency5.Text = ""
                End If
            End If
        End If
        '----------------------------------------------------------'
        If send = "LTF" Then
            If ITextCurrency28.Text <> "" Then
                v1 = CDbl(ITextCurrency28.Text)
            Else
                v1 = 0
            End If
            If ITextCurrency26.Text <> "" Then
                v2 = CDbl(ITextCurrency26.Text)
            Else
                v2 = 0
            End If
            v3 = v1 - v2
            If v3 < 0 Then
                If CountMsgLTF = 0 Then Msg.Show("W0040", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
                If InDisc = 1 Then CountMsgLTF += 1
                ITextCurrency24.Text = "0.00"
                If ITextCurrency28.Text = "" Then
                    ITextCurrency26.Clear()
                    ITextCurrency24.Text = ""
                End If
            Else
                If ITextCurrency28.Text <> "" Then
                    ITextCurrency24.Text = v3
                    ITextCurrency24.SetFormat("#,##0.00")
                Else
                    ITextCurrency24.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Spouse counterpart of DiffLTF: box 6 = box 2 − box 4 for RMF and box 23 = box 27 − box 25
    ''' for LTF, with its own warning counters. Boxes 6 and 23 are the totals that DiffCalSpo checks
    ''' the spouse splits against.
    ''' </summary>
    Private Sub DiffLTFSpo(ByVal send As String)
        Dim v1 As Double
        Dim v2 As Double
        Dim v3 As Double
        If send = "RMF" Then
            If ITextCurrency2.Text <> "" Then
                v1 = CDbl(ITextCurrency2.Text)
            Else
                v1 = 0
            End If
            If ITextCurrency4.Text <> "" Then
                v2 = CDbl(ITextCurrency4.Text)
            Else
                v2 = 0
            End If
            v3 = v1 - v2
            If v3 < 0 Then
                If CountMsgRMFSpo = 0 Then Msg.Show("W0039", "ของคู่สมรส", "ข้อความแจ้งเตือน")
                If InDisc = 1 Then CountMsgRMFSpo += 1
                ITextCurrency6.Text = "0.00"
                If ITextCurrency2.Text = "" Then
                    ITextCurrency4.Clear()
                    ITextCurrency6.Text = ""
                End If

            Else
                If ITextCurrency2.Text <> "" Then
                    ITextCurrency6.Text = v3
                    ITextCurrency6.SetFormat("#,##0.00")
                Else
                    ITextCurrency6.Text = ""
                End If
            End If

        End If
        '----------------------------------------------------------'
        If send = "LTF" Then
            If ITextCurrency27.Text <> "" Then
                v1 = CDbl(ITextCurrency27.Text)
            Else
                v1 = 0
            End If
            If ITextCurrency25.Text <> "" Then
                v2 = CDbl(ITextCurrency25.Text)
            Else
                v2 = 0
            End If
            v3 = v1 - v2
            If v3 < 0 Then
                If CountMsgLTFSpo = 0 Then Msg.Show("W0040", "ของคู่สมรส", "ข้อความแจ้งเตือน")
                If InDisc = 1 Then CountMsgLTFSpo += 1
                ITextCurrency23.Text = "0.00"
                If ITextCurrency27.Text = "" Then
                    ITextCurrency25.Clear()
                    ITextCurrency23.Text = ""
                End If
            Else
                If ITextCurrency27.Text <> "" Then
                    ITextCurrency23.Text = v3
                    ITextCurrency23.SetFormat("#,##0.00")
                Else
                    ITextCurrency23.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Blanks every entry and result box in both sections and both columns; it does not reset the
    ''' message counters or ErrPage, and it does not touch the database.
    ''' </summary>
    Private Sub ClearData()
        ITextCurrency1.Text = ""
        ITextCurrency3.Text = ""
        ITextCurrency5.Text = ""
        ITextCurrency7.Text = ""
        ITextCurrency9.Text = ""
        iText65.Text = ""
        iTextAf65.Text = ""
        ITextPinRMF.Text = ""
        ITextTax1.Text = ""

        ITextCurrency28.Text = ""
        ITextCurrency26.Text = ""
        ITextCurrency24.Text = ""
        ITextCurrency22.Text = ""
        ITextCurrency20.Text = ""
        iText65L.Text = ""
        iTextAf65L.Text = ""
        ITextPinLTF.Text = ""
        ITextTax2.Text = ""

        ITextSumTax.Text = ""
        ITextSumAmt.Text = ""
        ITextCurrency2.Text = ""
        ITextCurrency4.Text = ""
        ITextCurrency6.Text = ""
        ITextCurrency8.Text = ""
        ITextCurrency10.Text = ""
        ITextTax1Spo.Text = ""
        iText65Spo.Text = ""
        iTextAf65Spo.Text = ""
        ITextPinRMFSpo.Text = ""

        ITextCurrency27.Text = ""
        ITextCurrency25.Text = ""
        ITextCurrency23.Text = ""
        ITextCurrency21.Text = ""
        ITextCurrency19.Text = ""
        iText65SpoL.Text = ""
        iTextAf65LSpo.Text = ""
        ITextPinLTFSpo.Text = ""
        ITextTax2Spo.Text = ""

        ITextSumTaxSpo.Text = ""
        ITextSumAmtSpo.Text = ""

    End Sub

    ''' <summary>
    ''' Disabling the form clears its boxes, unless Material.Design.ToggledByDialog reports true, so
    ''' a disable caused by a dialog keeps the entries.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        If Not Me.Enabled And Not Material.Design.ToggledByDialog() Then
            ClearData()
        End If
    End Sub


    Private Sub FrmC8LTFRMF_Leave(sender As Object, e As EventArgs) Handles Me.Leave

    End Sub

    ''' <summary>
    ''' Places the header labels, stacks the header and the three panels in the flow panel, and in
    ''' edit mode loads data and then resets the over-65 columns.
    ''' </summary>
    Private Sub FrmDisC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim head As New iHeadControl(Nothing, False) With {.HeadText = "เงินค่าขายหน่วยลงทุนรวมเพื่อการเลี้ยงชีพ RMF/LTF"}
        With head

            With .lbIncTitle
                ' Pixel offsets for the header labels: the lbInc labels sit at 370–500 and the
                ' lbSpo labels at 660–790.
                .Left = 450
            End With
            With .lbInc1
                .Left = 370
            End With
            With .lbInc2
                .Left = 500
            End With

            With .lbSpoTitle
                .Left = 740
            End With
            With .lbSpo1
                .Left = 660
            End With
            With .lbSpo2
                .Left = 790
            End With
            ' Panels flow in the order header, RMF, LTF, then the sums; the header is put first.
            FlowLayoutPanel1.Controls.Add(head)
            FlowLayoutPanel1.Controls.Add(PanelRMF)
            FlowLayoutPanel1.Controls.Add(PanelLTF)
            FlowLayoutPanel1.Controls.Add(PanelSum)
            FlowLayoutPanel1.Controls.SetChildIndex(head, 0)
            ' The update has no WHERE clause, so it nulls the four over-65 columns in every LTFRMF
            ' row; it runs after LoadData.
            If Edit Then
                LoadData()
                Dim db = New SQLiteDatabase("Config.ini")
                db.SQLiteDatabase(DBPath)
                db.ExecuteNonQuery("update LTFRMF set f408R_65Amt = null ,   f408L_65Amt = null ,f408R_65AmtSpo = null ,   f408L_65AmtSpo = null ")
            End If

        End With
    End Sub


    ''' <summary>
    ''' Any key in the first RMF box blanks split boxes 7 and 9, because the total they must add up
    ''' to is about to change.
    ''' </summary>
    Private Sub ITextCurrency1_KeyUp(sender As Object, e As KeyEventArgs) Handles ITextCurrency1.KeyUp
        ITextCurrency7.Text = ""
        ITextCurrency9.Text = ""
    End Sub

    ''' <summary>
    ''' An empty first box clears all dependent RMF taxpayer boxes and calls SaveData; a value that
    ''' parses to zero is rejected with E0172, cleared and refocused.
    ''' </summary>
    Private Sub ITextCurrency1_Leave(sender As Object, e As EventArgs) Handles ITextCurrency1.Leave

        If ITextCurrency1.Text = "" Then
            ITextCurrency3.Text = ""
            ITextCurrency5.Text = ""
            ITextCurrency7.Text = ""
            ITextCurrency9.Text = ""
            iText65.Text = ""
            iTextAf65.Text = ""
            ITextPinRMF.Text = ""
            ITextTax1.Text = ""

            Call SaveData()
        ElseIf ITextCurrency1.ValueDbl = 0 Then
            Msg.Show("E0172", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            ITextCurrency1.Clear()
            ITextCurrency1.Focus()
        End If
        ' These run on every path, including after a rejected zero, so the difference box and the
        ' total follow the cleared value.
        Call chkBillion(sender, e)
        Call DiffLTF("RMF")
        Call SumAmt()
    End Sub

    Private Sub ITextCurrency3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ITextCurrency3.KeyPress
        ITextCurrency7.Text = ""
        ITextCurrency9.Text = ""
    End Sub

    Private Sub ITextCurrency3_KeyUp(sender As Object, e As KeyEventArgs) Handles ITextCurrency3.KeyUp
    End Sub

    ''' <summary>
    ''' The Leave event passes check = False, so an empty box 3 is not rejected while tabbing; only
    ''' a call with True enforces the rule.
    ''' </summary>
    Private Sub ITextCurrency3_handle() Handles ITextCurrency3.Leave
        ITextCurrency3_Leave(False)
    End Sub
    ''' <summary>
    ''' On rejection ErrPage becomes False and nothing is recalculated; otherwise ErrPage becomes
    ''' True and the difference and over-65 figures are refreshed.
    ''' </summary>
    Private Sub ITextCurrency3_Leave(Optional check As Boolean = False)
        If ITextCurrency3.Text = "" And ITextCurrency1.Text <> "" And check Then
            Msg.Show("E0073", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            ErrPage = False
        Else
            ErrPage = True
            Call DiffLTF("RMF")
            Call DiffAf65("RMF")
        End If
    End Sub

    ''' <summary>
    ''' sender is late-bound, so TextLength is looked up at run time; an empty box skips DiffCal
    ''' entirely.
    ''' </summary>
    Private Sub ITextCurrency7_Leave(sender As Object, e As EventArgs) Handles ITextCurrency7.Leave
        If sender.TextLength > 0 Then Call DiffCal("ITextCurrency7", "RMF")
    End Sub

    Private Sub ITextCurrency9_Leave(sender As Object, e As EventArgs) Handles ITextCurrency9.Leave
        If sender.TextLength > 0 Then Call DiffCal("ITextCurrency9", "RMF")
    End Sub

    Private Sub iTextTax1_handle() Handles ITextTax1.Leave
        ITextTax1_Leave(False)
    End Sub
    ''' <summary>
    ''' Only applies when the RMF amount is filled: a missing tax value is rejected when check is
    ''' True, and a tax above the amount is rejected and cleared, e.g. amount 10,000 with tax 12,000
    ''' gives E0055. Otherwise SumTax runs; ErrPage ends True also when the amount is empty.
    ''' </summary>
    Private Sub ITextTax1_Leave(Optional check As Boolean = False)
        If Trim(ITextCurrency1.Text) <> "" Then
            If ITextTax1.Text = "" And check Then
                Msg.Show("E0054", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ErrPage = False
                ITextTax1.Focus()
                Exit Sub
            End If
            If ITextTax1.ValueDbl > ITextCurrency1.ValueDbl Then
                Msg.Show("E0055", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ErrPage = False
                ITextTax1.Text = ""
                Exit Sub
            End If
            Call SumTax()
        End If
        ErrPage = True
    End Sub
    Private Sub iText65_GotFocus(sender As Object, e As EventArgs) Handles iText65.GotFocus


    End Sub

    ''' <summary>
    ''' Leaving the taxpayer over-65 box nulls the taxpayer RMF and LTF over-65 columns in every
    ''' LTFRMF row before ChkOver65 and DiffAf65 run.
    ''' </summary>
    Private Sub iText65_Leave() Handles iText65.Leave
        Dim _Db As New SQLiteDatabase("Config.ini")
        _Db.SQLiteDatabase(DBPath)
        _Db.ExecuteNonQuery("update LTFRMF set f408R_65Amt = null , f408L_65Amt = null ")
        Call ChkOver65("RMF")

        Call DiffAf65("RMF")
    End Sub

    ''' <summary>
    ''' Spouse counterpart of the box 1 KeyUp handler: blanks spouse split boxes 8 and 10.
    ''' </summary>
    Private Sub ITextCurrency2_KeyUp(sender As Object, e As KeyEventArgs) Handles ITextCurrency2.KeyUp
        ITextCurrency8.Text = ""
        ITextCurrency10.Text = ""
    End Sub

    ''' <summary>
    ''' Same flow as the taxpayer handler for box 1, but the empty branch does not call SaveData.
    ''' </summary>
    Private Sub ITextCurrency2_Leave(sender As Object, e As EventArgs) Handles ITextCurrency2.Leave
        If ITextCurrency2.Text = "" Then
            ITextCurrency4.Text = ""
            ITextCurrency6.Text = ""
            ITextCurrency8.Text = ""
            ITextCurrency10.Text = ""
            iText65Spo.Text = ""
            iTextAf65Spo.Text = ""
            ITextPinRMFSpo.Text = ""
            ITextTax1Spo.Text = ""
        ElseIf ITextCurrency2.ValueDbl = 0 Then
            Msg.Show("E0172", "ของคู่สมรส", "ข้อความปฏิเสธ")
            ITextCurrency2.Clear()
            ITextCurrency2.Focus()
        End If
        Call chkBillion(sender, e)
        Call DiffLTFSpo("RMF")
        Call SumAmtSpo()
    End Sub

    ''' <summary>
    ''' Besides blanking the spouse splits, a key press here sets TxtXChgSpo to True.
    ''' </summary>
    Private Sub ITextCurrency4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ITextCurrency4.KeyPress
        TxtXChgSpo = True
        ITextCurrency8.Text = ""
        ITextCurrency10.Text = ""
    End Sub

    Private Sub ITextCurrency4_KeyUp(sender As Object, e As KeyEventArgs) Handles ITextCurrency4.KeyUp

    End Sub

    Private Sub ITextCurrency4_handle() Handles ITextCurrency4.Leave
        ITextCurrency4_Leave(False)
    End Sub
    ''' <summary>
    ''' Spouse version of the box 3 check; ErrPage is set the same way.
    ''' </summary>
    Private Sub ITextCurrency4_Leave(Optional check As Boolean = False)
        If ITextCurrency4.Text = "" And ITextCurrency2.Text <> "" And check Then
            Msg.Show("E0073", "คู่สมรส", "ข้อความปฏิเสธ")
            ErrPage = False
        Else
            ErrPage = True
            Call DiffLTFSpo("RMF")
            Call DiffAf65Spo("RMF")
        End If
    End Sub

    Private Sub ITextCurrency8_Layout(sender As Object, e As LayoutEventArgs) Handles ITextCurrency8.Layout

    End Sub

    ''' <summary>
    ''' Spouse split boxes go through DiffCalSpo, which needs the box name to decide which box to
    ''' clear.
    ''' </summary>
    Private Sub ITextCurrency8_Leave(sender As Object, e As EventArgs) Handles ITextCurrency8.Leave
        If sender.TextLength > 0 Then Call DiffCalSpo("ITextCurrency8", "RMF")
    End Sub

    Private Sub ITextCurrency10_Leave(sender As Object, e As EventArgs) Handles ITextCurrency10.Leave
        If sender.TextLength > 0 Then Call DiffCalSpo("ITextCurrency10", "RMF")
    End Sub

    Private Sub iTextTax1Spo_handle() Handles ITextTax1Spo.Leave
        ITextTax1Spo_Leave(False)
    End Sub
    ''' <summary>
    ''' Spouse version of the tax check; here ErrPage is set False before the message is shown.
    ''' </summary>
    Private Sub ITextTax1Spo_Leave(Optional check As Boolean = False)
        If Trim(ITextCurrency2.Text) <> "" Then
            If ITextTax1Spo.Text = "" And check Then
                ErrPage = False
                Msg.Show("E0054", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextTax1Spo.Focus()
                Exit Sub
            End If
            If ITextTax1Spo.ValueDbl > ITextCurrency2.ValueDbl Then
                Msg.Show("E0055", "คู่สมรส", "ข้อความปฏิเสธ")
                ErrPage = False
                ITextTax1Spo.Text = ""
                Exit Sub
            End If
            Call SumTaxSpo()
        End If
        ErrPage = True

    End Sub
    Private Sub iText65Spo_GotFocus(sender As Object, e As EventArgs) Handles iText65Spo.GotFocus

    End Sub

    ''' <summary>
    ''' Nulls only the two spouse over-65 columns, leaving the taxpayer columns untouched.
    ''' </summary>
    Private Sub iText65Spo_Leave() Handles iText65Spo.Leave
        Dim _Db As New SQLiteDatabase("Config.ini")
        _Db.SQLiteDatabase(DBPath)
        _Db.ExecuteNonQuery("update LTFRMF set  f408R_65AmtSpo = null ,  f408L_65AmtSpo = null ")
        Call ChkOver65Spo("RMF")

        Call DiffAf65Spo("RMF")
    End Sub

    ''' <summary>
    ''' Any key in the first LTF taxpayer box blanks LTF split boxes 22 and 20, as box 1 does for
    ''' the RMF splits.
    ''' </summary>
    Private Sub ITextCurrency28_KeyUp(sender As Object, e As KeyEventArgs) Handles ITextCurrency28.KeyUp
        ITextCurrency22.Text = ""
        ITextCurrency20.Text = ""
    End Sub

End Class
