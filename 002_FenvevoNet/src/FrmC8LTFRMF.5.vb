' Handles the taxpayer and spouse amount fields on this form, with the spouse fields named "Spo".
' When the user leaves an amount field, the handlers validate it and clear the fields that depend
' on it, then call the DiffLTF/DiffAf65/Sum routines. TextChanged handlers lock the tax and PIN
' fields while their amount is not positive. The PIN Leave handlers compare the entry with Nid or
' NidSpo and pass it to ChkHumanID_Income_Alert. Most checks record their outcome in the shared
' ErrPage flag: False after a rejected entry, True once a check passes.
Imports Fenvevo.Net.Util
Imports Fenvevo.Net.QueryTbs
Imports System.ComponentModel
Imports Material.DB
Imports System.Transactions
Imports Fenvevo.Net.QueryFrmC8
Imports Newtonsoft.Json
Partial Public Class FrmC8LTFRMF
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds 11 thirteen-character patterns: two fixed four-digit prefixes, then one for each
    ''' leading digit 1 to 9. All four PIN Leave handlers pass this list unchanged to
    ''' ChkHumanID_Income_Alert.
    ''' </summary>
    Dim pinPatterns As New ArrayList
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        pinPatterns.Add("0991xxxxxxxxx")
        pinPatterns.Add("0992xxxxxxxxx")
        ' i & "xxxxxxxxxxxx" joins the digit with twelve x's, so the loop adds "1xxxxxxxxxxxx"
        ' through "9xxxxxxxxxxxx".
        For i As Integer = 1 To 9
            pinPatterns.Add(i & "xxxxxxxxxxxx")
        Next
    End Sub
    Private Sub ITextCurrency19_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency19.TextChanged

    End Sub
    Private Sub ITextCurrency20_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency20.TextChanged

    End Sub
    ''' <summary>
    ''' Clears each PIN field whose amount field is empty: 1 pairs with RMF, 2 with RMFSpo, 28 with
    ''' LTF and 27 with LTFSpo. e.Cancel is never set, so this cleanup never stops focus from
    ''' leaving.
    ''' </summary>
    Private Sub FrmC8LTFRMF_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        If ITextCurrency1.TextLength = 0 Then ITextPinRMF.Clear()
        If ITextCurrency2.TextLength = 0 Then ITextPinRMFSpo.Clear()
        If ITextCurrency28.TextLength = 0 Then ITextPinLTF.Clear()
        If ITextCurrency27.TextLength = 0 Then ITextPinLTFSpo.Clear()
    End Sub
    Private Sub ITextCurrency28_Leave(sender As Object, e As System.EventArgs) Handles ITextCurrency28.Leave
        '=====หากกรอกเป็น 0 ให้แจ้งเตือน===========================================================
        If ITextCurrency28.TextLength > 0 And ITextCurrency28.ValueDec <= 0 Then
            Msg.Show("E0172", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            ITextCurrency28.Clear()
            ITextCurrency28.Focus()
        End If
        If ITextCurrency28.Text = "" Then
            ITextCurrency26.Text = ""
            ITextCurrency24.Text = ""
            ITextCurrency22.Text = ""
            ITextCurrency20.Text = ""
            iText65L.Text = ""
            iTextAf65L.Text = ""
            ITextPinLTF.Text = ""
            ITextTax2.Text = ""
            ITextSumTax.Text = ""
            SaveData()
        End If
        ' sender is typed Object, so TextLength is resolved late-bound. chkBillion runs only for a
        ' non-empty field, but DiffLTF and SumAmt always run afterwards.
        If sender.TextLength > 0 Then chkBillion(sender, e)
        DiffLTF("LTF")
        SumAmt()
    End Sub
    ''' <summary>
    ''' Typing in ITextCurrency26 blanks ITextCurrency22 and ITextCurrency20. Their Leave handlers
    ''' call DiffCal only when they are non-empty.
    ''' </summary>
    Private Sub ITextCurrency26_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ITextCurrency26.KeyPress
        ITextCurrency22.Text = ""
        ITextCurrency20.Text = ""
    End Sub
    Private Sub ITextCurrency26_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ITextCurrency26.KeyUp

    End Sub
    ''' <summary>
    ''' Passes False, so leaving the field never raises E0075. It always recalculates and sets
    ''' ErrPage to True.
    ''' </summary>
    Private Sub ITextCurrency26_handle() Handles ITextCurrency26.Leave
        ITextCurrency26_Leave(False)
    End Sub
    ''' <summary>
    ''' With check = True, an empty ITextCurrency26 while ITextCurrency28 holds an amount shows
    ''' E0075, sets ErrPage to False and skips the recalculation. Otherwise DiffLTF runs before
    ''' DiffAf65.
    ''' </summary>
    Private Sub ITextCurrency26_Leave(Optional ByVal check As Boolean = False)
        If ITextCurrency26.Text = "" And ITextCurrency28.Text <> "" And check = True Then
            Msg.Show("E0075", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            ErrPage = False
            Exit Sub
        End If
        DiffLTF("LTF")
        DiffAf65("LTF")
        ErrPage = True
    End Sub
    Private Sub ITextCurrency22_Leave(sender As Object, e As System.EventArgs) Handles ITextCurrency22.Leave
        If sender.TextLength > 0 Then DiffCal("ITextCurrency22", "LTF")
    End Sub
    Private Sub ITextCurrency20_Leave(sender As Object, e As System.EventArgs) Handles ITextCurrency20.Leave
        If sender.TextLength > 0 Then DiffCal("ITextCurrency20", "LTF")
    End Sub
    Private Sub iText65L_GotFocus(sender As Object, e As System.EventArgs) Handles iText65L.GotFocus

    End Sub
    ''' <summary>
    ''' Opens the database from Config.ini and DBPath. It nulls f408R_65Amt and f408L_65Amt in every
    ''' LTFRMF row, since the statement has no WHERE. Only then do ChkOver65 and DiffAf65 rerun on
    ''' the fresh entry.
    ''' </summary>
    Private Sub iText65L_Leave() Handles iText65L.Leave
        Dim SQLite As New SQLiteDatabase("Config.ini")
        SQLite.SQLiteDatabase(DBPath)
        SQLite.ExecuteNonQuery("update LTFRMF set f408R_65Amt = null , f408L_65Amt = null ")
        ChkOver65("LTF")
        DiffAf65("LTF")
    End Sub
    ''' <summary>
    ''' Any key release in ITextCurrency27 raises TextChgSpoLTF and blanks ITextCurrency21 and
    ''' ITextCurrency19.
    ''' </summary>
    Private Sub ITextCurrency27_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ITextCurrency27.KeyUp
        TextChgSpoLTF = True
        ITextCurrency21.Text = ""
        ITextCurrency19.Text = ""
    End Sub
    ''' <summary>
    ''' Spouse counterpart of ITextCurrency28_Leave, with the same rejection of zero or negative
    ''' amounts. When the field ends up empty, the dependent fields are blanked but SaveData is not
    ''' called.
    ''' </summary>
    Private Sub ITextCurrency27_Leave(sender As Object, e As System.EventArgs) Handles ITextCurrency27.Leave
        '=====หากกรอกเป็น 0 ให้แจ้งเตือน===========================================================
        If ITextCurrency27.TextLength > 0 And ITextCurrency27.ValueDec <= 0 Then
            Msg.Show("E0172", "ของคู่สมรส", "ข้อความปฏิเสธ")
            ITextCurrency27.Clear()
            ITextCurrency27.Focus()
        End If
        If ITextCurrency27.Text = "" Then
            ITextCurrency25.Text = ""
            ITextCurrency23.Text = ""
            ITextCurrency21.Text = ""
            ITextCurrency19.Text = ""
            iText65SpoL.Text = ""
            iTextAf65LSpo.Text = ""
            ITextPinLTFSpo.Text = ""
            ITextTax2Spo.Text = ""
            ITextSumTaxSpo.Text = ""
        End If

        If sender.TextLength > 0 Then chkBillion(sender, e)
        DiffLTFSpo("LTF")
        SumAmtSpo()
    End Sub
    Private Sub iTextTax2Spo_handle() Handles ITextTax2Spo.Leave
        ITextTax2Spo_Leave(False)
    End Sub
    ''' <summary>
    ''' Rules when the spouse amount is present: an empty tax with check = True gives E0054 and
    ''' refocuses. A tax above the amount gives E0055 and clears the tax; for example, 60,000
    ''' against 50,000 is rejected, while equal values pass. Only after both checks does SumTaxSpo
    ''' run.
    ''' </summary>
    Private Sub ITextTax2Spo_Leave(Optional ByVal check As Boolean = False)
        ' Trim means a whitespace-only amount skips all checks.
        If Trim(ITextCurrency27.Text) <> "" Then
            If ITextTax2Spo.Text = "" And check = True Then
                Msg.Show("E0054", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextTax2Spo.Focus()
                ErrPage = False
                Exit Sub
            ElseIf ITextTax2Spo.ValueDec > ITextCurrency27.ValueDec() Then
                Msg.Show("E0055", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextTax2Spo.Text = ""
                ErrPage = False
                Exit Sub
            End If
            SumTaxSpo()
        End If
        ErrPage = True
    End Sub
    Private Sub ITextCurrency25_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ITextCurrency25.KeyPress
        ITextCurrency21.Text = ""
        ITextCurrency19.Text = ""
    End Sub
    Private Sub ITextCurrency25_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ITextCurrency25.KeyUp

    End Sub
    Private Sub ITextCurrency25_handle() Handles ITextCurrency25.Leave
        ITextCurrency25_Leave(False)
    End Sub
    ''' <summary>
    ''' Spouse version of ITextCurrency26_Leave. It also moves focus back to ITextCurrency25 when
    ''' the required check fails.
    ''' </summary>
    Private Sub ITextCurrency25_Leave(Optional ByVal check As Boolean = False)
        If ITextCurrency25.Text = "" And ITextCurrency27.Text <> "" And check = True Then
            Msg.Show("E0075", "คู่สมรส", "ข้อความปฏิเสธ")
            ErrPage = False
            ITextCurrency25.Focus()
            Exit Sub
        End If
        DiffLTFSpo("LTF")
        DiffAf65Spo("LTF")
        ErrPage = True
    End Sub
    Private Sub ITextCurrency21_Leave(sender As Object, e As System.EventArgs) Handles ITextCurrency21.Leave
        If sender.TextLength > 0 Then DiffCalSpo("ITextCurrency21", "LTF")
    End Sub
    Private Sub iText65SpoL_GotFocus(sender As Object, e As System.EventArgs) Handles iText65SpoL.GotFocus

    End Sub
    ''' <summary>
    ''' Same order as iText65L_Leave: it nulls the spouse columns f408R_65AmtSpo and f408L_65AmtSpo
    ''' in all rows, then runs ChkOver65Spo and DiffAf65Spo.
    ''' </summary>
    Private Sub iText65SpoL_Leave() Handles iText65SpoL.Leave
        Dim SQLite As New SQLiteDatabase("Config.ini")
        SQLite.SQLiteDatabase(DBPath)
        SQLite.ExecuteNonQuery("update LTFRMF set  f408R_65AmtSpo = null ,  f408L_65AmtSpo = null ")
        ChkOver65Spo("LTF")
        DiffAf65Spo("LTF")
    End Sub
    Private Sub ITextCurrency25_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency25.TextChanged

    End Sub
    Private Sub ITextCurrency21_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency21.TextChanged

    End Sub
    Private Sub ITextCurrency19_Leave(sender As Object, e As System.EventArgs) Handles ITextCurrency19.Leave
        If sender.TextLength > 0 Then DiffCalSpo("ITextCurrency19", "LTF")
    End Sub
    Private Sub iTextTax2_handle() Handles ITextTax2.Leave
        ITextTax2_Leave(False)
    End Sub
    ''' <summary>
    ''' Taxpayer counterpart of ITextTax2Spo_Leave. It checks against ITextCurrency28 and finishes
    ''' with SumTax. A blank or whitespace-only amount skips every check and leaves ErrPage True.
    ''' </summary>
    Private Sub ITextTax2_Leave(Optional ByVal check As Boolean = False)
        If Trim(ITextCurrency28.Text) <> "" Then
            If ITextTax2.Text = "" And check = True Then
                Msg.Show("E0054", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextTax2.Focus()
                ErrPage = False
                Exit Sub
            ElseIf ITextTax2.ValueDbl() > ITextCurrency28.ValueDbl Then
                Msg.Show("E0055", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextTax2.Text = ""
                ErrPage = False
                Exit Sub
            End If
            SumTax()
        End If
        ErrPage = True
    End Sub
    ''' <summary>
    ''' IIf returns True (read-only) whenever ValueDec is not above 0. A field that becomes
    ''' read-only is cleared at once, so no tax or PIN stays behind after its amount is removed or
    ''' zeroed. The next three handlers repeat this pattern for the other amount fields.
    ''' </summary>
    Private Sub ITextCurrency2_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency2.TextChanged
        ITextTax1Spo.ReadOnly = IIf(ITextCurrency2.ValueDec > 0, False, True)
        If ITextTax1Spo.ReadOnly = True Then ITextTax1Spo.Clear()
        ITextPinRMFSpo.ReadOnly = IIf(ITextCurrency2.ValueDec > 0, False, True)
        If ITextPinRMFSpo.ReadOnly = True Then ITextPinRMFSpo.Clear()
    End Sub
    Private Sub ITextCurrency1_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency1.TextChanged
        ITextTax1.ReadOnly = IIf(ITextCurrency1.ValueDec > 0, False, True)
        If ITextTax1.ReadOnly = True Then ITextTax1.Clear()
        ITextPinRMF.ReadOnly = IIf(ITextCurrency1.ValueDec > 0, False, True)
        If ITextPinRMF.ReadOnly = True Then ITextPinRMF.Clear()
    End Sub
    Private Sub ITextCurrency28_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency28.TextChanged
        ITextTax2.ReadOnly = IIf(ITextCurrency28.ValueDec > 0, False, True)
        If ITextTax2.ReadOnly = True Then ITextTax2.Clear()
        ITextPinLTF.ReadOnly = IIf(ITextCurrency28.ValueDec > 0, False, True)
        If ITextPinLTF.ReadOnly = True Then ITextPinLTF.Clear()
    End Sub
    Private Sub ITextCurrency27_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency27.TextChanged
        ITextTax2Spo.ReadOnly = IIf(ITextCurrency27.ValueDec > 0, False, True)
        If ITextTax2Spo.ReadOnly = True Then ITextTax2Spo.Clear()
        ITextPinLTFSpo.ReadOnly = IIf(ITextCurrency27.ValueDec > 0, False, True)
        If ITextPinLTFSpo.ReadOnly = True Then ITextPinLTFSpo.Clear()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        SaveData()
    End Sub
    ''' <summary>
    ''' A PIN equal to Nid gives E0299, clears the field, and sets both ErrPage and ChkPinRMF to
    ''' False. Any other PIN goes to ChkHumanID_Income_Alert, and a False result clears the field.
    ''' ErrPage returns to True only on the non-Nid path or for an empty field.
    ''' </summary>
    Private Sub ITextPinRMF_Leave() Handles ITextPinRMF.Leave
        If ITextPinRMF.Text <> "" Then
            If ITextPinRMF.Text = Nid Then
                Msg.Show("E0299", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextPinRMF.Text = ""
                ErrPage = False
                ChkPinRMF = False
                Exit Sub
            Else
                Dim result = ChkHumanID_Income_Alert(ITextPinRMF.Text, "ผู้มีเงินได้", True, "", pinPatterns)
                If Not result Then
                    ITextPinRMF.Text = ""
                End If
            End If
        End If
        ErrPage = True
    End Sub
    ''' <summary>
    ''' Same flow as ITextPinRMF_Leave but compares with NidSpo. It sets the shared ChkPinRMF flag
    ''' and never sets ErrPage back to True; the two LTF PIN handlers below behave the same way.
    ''' </summary>
    Private Sub ITextPinRMFSpo_Leave(sender As Object, e As System.EventArgs) Handles ITextPinRMFSpo.Leave
        If ITextPinRMFSpo.Text <> "" Then
            If ITextPinRMFSpo.Text = NidSpo Then
                Msg.Show("E0299", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextPinRMFSpo.Text = ""
                ErrPage = False
                ChkPinRMF = False
            Else
                Dim result = ChkHumanID_Income_Alert(ITextPinRMFSpo.Text, "คู่สมรส", True, "", pinPatterns)
                If Not result Then
                    ITextPinRMFSpo.Text = ""
                End If
            End If
        End If
    End Sub
    Private Sub ITextPinLTF_Leave(sender As Object, e As System.EventArgs) Handles ITextPinLTF.Leave
        If ITextPinLTF.Text <> "" Then
            If ITextPinLTF.Text = Nid Then
                Msg.Show("E0299", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ITextPinLTF.Text = ""
                ErrPage = False
                ChkPinRMF = False
            Else
                Dim result = ChkHumanID_Income_Alert(ITextPinLTF.Text, "ผู้มีเงินได้", True, "", pinPatterns)
                If Not result Then
                    ITextPinLTF.Text = ""
                End If
            End If
        End If
    End Sub
    Private Sub ITextPinLTFSpo_Leave(sender As Object, e As System.EventArgs) Handles ITextPinLTFSpo.Leave
        If ITextPinLTFSpo.Text <> "" Then
            If ITextPinLTFSpo.Text = NidSpo Then
                Msg.Show("E0299", "คู่สมรส", "ข้อความปฏิเสธ")
                ITextPinLTFSpo.Text = ""
                ErrPage = False
                ChkPinRMF = False
            Else
                Dim result = ChkHumanID_Income_Alert(ITextPinLTFSpo.Text, "คู่สมรส", True, "", pinPatterns)
                If Not result Then
                    ITextPinLTFSpo.Text = ""
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Centres the panel horizontally. For example, a form width of 1400 and a panel width of 1000
    ''' give Left = 200. A visible submenu 180 wide is then placed at 200 - 180 + 1 = 21,
    ''' overlapping the panel by one pixel.
    ''' </summary>
    Private Sub FrmC8LTFRMF_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        Me.WindowState = FormWindowState.Maximized
        FlowLayoutPanel1.Top = 0 'ประโยคนี้ต้องใส่ไว้เพราะตอน Autoload ไม่ให้ Page ขยายไปเหนือเมนู
        FlowLayoutPanel1.Left = Me.Width / 2 - FlowLayoutPanel1.Width / 2
        With FrmMain
            If .Submenu_Outside.Visible Then .Submenu_Outside.Left = FlowLayoutPanel1.Left - .Submenu_Outside.Width + 1
        End With
    End Sub
    Private Sub iTextAf65_Leave(sender As Object, e As System.EventArgs) Handles iTextAf65.Leave
    End Sub
    ''' <summary>
    ''' sender is a source tag, not a control. iText65 is capped by ITextCurrency9 and iText65L by
    ''' ITextCurrency20. An over-cap value gives E0053, is cleared, and counts as 0. The sum then
    ''' goes to ChkPerson65Amt. If that fails, "RMF" clears iText65 and any other tag clears
    ''' iText65L. For example, iText65 = 30,000 with a cap of 20,000 is cleared, so only iText65L's
    ''' amount is checked.
    ''' </summary>
    Private Sub ChkOver65(ByVal sender As String)
        Dim amt65L As Double
        Dim amt65 As Double = 0
        ErrPage = True
        If iText65.Text <> "" And iText65.ValueDbl > 0 Then
            amt65 = iText65.ValueDbl
            If amt65 > ITextCurrency9.ValueDbl Then
                Msg.Show("E0053", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                iText65.Text = ""
                amt65 = 0
                ErrPage = False
            End If
        End If

        ' Reset explicitly because amt65L is declared without an initial value, unlike amt65.
        amt65L = 0
        If iText65L.Text <> "" And iText65L.ValueDbl > 0 Then
            amt65L = iText65L.ValueDbl
            If amt65L > ITextCurrency20.ValueDbl Then
                Msg.Show("E0053", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                iText65L.Text = ""
                amt65L = 0
                ErrPage = False
            End If
        End If

        ' The combined total is checked even when one part was just zeroed. Either clearing branch
        ' leaves ErrPage False.
        If Not ChkPerson65Amt(amt65 + amt65L) Then
            If sender = "RMF" Then
                iText65.Text = ""
                ErrPage = False
            Else
                iText65L.Text = ""
                ErrPage = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Spouse mirror of ChkOver65. It caps iText65Spo by ITextCurrency10 and iText65SpoL by
    ''' ITextCurrency19, and passes the combined total to ChkWife65Amt.
    ''' </summary>
    Private Sub ChkOver65Spo(ByVal sender As String)
        Dim amt65L As Double
        Dim amt65 As Double = 0
        ErrPage = True
        If iText65Spo.Text <> "" And iText65Spo.ValueDbl > 0 Then
            amt65 = iText65Spo.ValueDbl
            If amt65 > ITextCurrency10.ValueDbl Then
                Msg.Show("E0053", "คู่สมรส", "ข้อความปฏิเสธ")
                iText65Spo.Text = ""
                amt65 = 0
                ErrPage = False
            End If
        End If

        amt65L = 0
        If iText65SpoL.Text <> "" And iText65SpoL.ValueDbl > 0 Then
            amt65L = iText65SpoL.ValueDbl
            If amt65L > ITextCurrency19.ValueDbl Then
                Msg.Show("E0053", "คู่สมรส", "ข้อความปฏิเสธ")
                iText65SpoL.Text = ""
                amt65L = 0
                ErrPage = False
            End If
        End If

        If Not ChkWife65Amt(amt65 + amt65L) Then
            If sender = "RMF" Then
                iText65Spo.Text = ""
                ErrPage = False
            Else
                iText65SpoL.Text = ""
                ErrPage = False
            End If
        End If
    End Sub
    Private Sub ITextPinRMF_TextChanged(sender As Object, e As EventArgs) Handles ITextPinRMF.TextChanged

    End Sub
    ''' <summary>
    ''' Any text change in ITextCurrency3 raises the TxtXChg flag.
    ''' </summary>
    Private Sub ITextCurrency3_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency3.TextChanged
        TxtXChg = True
    End Sub
    Private Sub iText65_TextChanged(sender As Object, e As EventArgs) Handles iText65.TextChanged

    End Sub
    Private Sub ITextCurrency22_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency22.TextChanged

    End Sub
    Private Sub ITextCurrency26_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency26.TextChanged

    End Sub
    Private Sub ITextCurrency7_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency7.TextChanged

    End Sub
    Private Sub ITextCurrency4_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency4.TextChanged
    End Sub
    Private Sub ITextPinLTF_TabStopChanged(sender As Object, e As EventArgs) Handles ITextPinLTF.TabStopChanged

    End Sub
    Private Sub ITextPinLTF_TextChanged(sender As Object, e As EventArgs) Handles ITextPinLTF.TextChanged

    End Sub
    Private Sub iText65Spo_TextChanged(sender As Object, e As EventArgs) Handles iText65Spo.TextChanged

    End Sub
    Private Sub iTextAf65Spo_TextChanged(sender As Object, e As EventArgs) Handles iTextAf65Spo.TextChanged

    End Sub
    Private Sub ITextPinRMFSpo_TextChanged(sender As Object, e As EventArgs) Handles ITextPinRMFSpo.TextChanged

    End Sub
    Private Sub ITextCurrency9_TextChanged(sender As Object, e As EventArgs) Handles ITextCurrency9.TextChanged

    End Sub
    Private Sub iText65L_TextChanged(sender As Object, e As EventArgs) Handles iText65L.TextChanged

    End Sub
    ''' <summary>
    ''' Reads sender.Value and sets text and focus late-bound, so sender must be a control exposing
    ''' those members. The message label is always the taxpayer one, even when ITextCurrency27 is
    ''' the caller.
    ''' </summary>
    Private Sub chkBillion(ByVal sender As Object, e As EventArgs)
        Dim str As String = Microsoft.VisualBasic.Right(sender.Name, 3)
        ' Both bounds are inclusive. For example, 2,500,000,000 only triggers the W0037 warning
        ' and the value is kept, while 3,000,000,001 falls to the next check.
        If sender.Value >= 1000000000 And sender.Value <= 3000000000 Then
            Msg.Show("W0037", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
        End If
        ' Above 3,000,000,000 the value is rejected with E0548, the field is cleared, and focus
        ' returns to it.
        If sender.Value > 3000000000 Then
            Msg.Show("E0548", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.text = ""
            sender.focus()
        End If
    End Sub
End Class
