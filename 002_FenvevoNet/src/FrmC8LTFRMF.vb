' Validates and saves an input form with two sections, RMF and LTF, each holding fields for the
' filer and, for some spouse income types, the spouse. ValueValidating runs the RMF section when
' Flag.RMF is set and then the LTF section when Flag.LTF is set. Each section checks that two part
' amounts add up to a total, calls field Leave handlers with True, rejects PINs that match the
' filer's or spouse's own ID, and marks its Flag.NaviMenu entry complete only when every check
' passes. State is shared through ErrPage, the Flag module and the LTFRMF table of the SQLite
' database. SaveData runs only after both sections pass or are skipped, and ToString reports the
' outcome as "OK" or an empty string.
Imports Material.DB
Imports Material.Design
Partial Public Class FrmC8LTFRMF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with goi.FormName when looking up this form's entries in Flag.NaviMenu, so renaming
    ''' the form changes which menu entries ValueValidating marks complete or incomplete.
    ''' </summary>
    Public ReadOnly Property FormName() As String
        Get
            Return Me.Name
        End Get
    End Property
    ''' <summary>
    ''' Calling ToString runs the full ValueValidating pass, with its message boxes, table updates
    ''' and SaveData, and yields "OK" on success or an empty string on failure; anything that calls
    ''' ToString for display or logging triggers all of that.
    ''' </summary>
    Public Overrides Function ToString() As String
        If ValueValidating() Then Return "OK"
        Return ""
    End Function
    ''' <summary>
    ''' Every row of LTFRMF is deleted before the base validation runs, whatever that validation
    ''' returns, and the base result is passed through unchanged.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Dim SqlDelete As New Material.DB.SQLiteDatabase(Flag.DBPath)
        SqlDelete.ExecuteNonQuery("Delete From LTFRMF;")

        Return MyBase.ValidateChildren()
    End Function


    ''' <summary>
    ''' Returns True when each enabled section passes or is skipped, and False at the first failed
    ''' check, after showing a message and often focusing the offending field. Because checks return
    ''' early, later fields are never examined once one fails, and side effects already done (table
    ''' updates, flags, menu state) stay in place.
    ''' </summary>
    Public Function ValueValidating() As Boolean
        Dim amount1 As Decimal = 0
        Dim amount2 As Decimal = 0
        Dim totalAmount As Decimal = 0
        Dim sumAmount As Decimal = 0
        Dim sqldelete As SQLiteDatabase
        Dim textreinv As String = ""
        Dim textspo As String = ""
        ' The three change flags are cleared on each pass and nothing here sets them again; only
        ' TextChg is set below, when a panel has any text.
        TextChgLTF = False
        TextChgSpo = False
        TextChgSpoLTF = False
        ' sqldelete is used only for the over-65 column resets further down; its constructor gets
        ' the ini file name and the SQLiteDatabase call then gets Flag.DBPath.
        sqldelete = New SQLiteDatabase("Config.ini")
        sqldelete.SQLiteDatabase(Flag.DBPath)

        If Flag.RMF = True Then
            ' With both RMF amounts empty in this mode, the RMF menu entry (index 11) is marked incomplete
            ' and the method returns True at once. Nothing below it runs, so SaveData is not
            ' called.
            If ITextCurrency1.Text = "" And ITextCurrency2.Text = "" And Flag.InDisc = 1 Then
                Dim ibtt = (From goi As iControlNavi.Navi In Flag.NaviMenu Where goi.FormName = FormName And goi.index = 11)
                If ibtt.Count > 0 Then ibtt(0).Complete = False
                ErrPage = True
                Return True
            End If


            ' The RMF filer amounts are parsed through Double to Decimal, with an empty field
            ' counted as 0; sumAmount is compared with totalAmount later only if ITextCurrency1
            ' has text.
            amount1 = 0
            amount2 = 0
            totalAmount = 0
            sumAmount = 0
            If ITextCurrency7.Text <> "" Then
                amount1 = CDec(CDbl(ITextCurrency7.Text))
            Else
                amount1 = 0
            End If

            If ITextCurrency9.Text <> "" Then
                amount2 = CDec(CDbl(ITextCurrency9.Text))
            Else
                amount2 = 0
            End If
            If ITextCurrency5.Text <> "" Then
                totalAmount = CDec(CDbl(ITextCurrency5.Text))
            Else
                totalAmount = 0
            End If

            ' For example, 30000 in ITextCurrency7 and 20000 in ITextCurrency9 give 50000, which
            ' passes only if ITextCurrency5 holds 50000.
            sumAmount = amount1 + amount2
            ' Joins the text of every iText in the panel. Any non-empty field turns on the RMF
            ' checks.
            For Each ic As Material.Design.iText In PanelRMF.Controls.OfType(Of Material.Design.iText)()
                textspo = textspo & ic.Text
            Next
            If textspo.Length > 0 Then
                ' TextChg stays True once the panel has any text, even if a later check fails.
                TextChg = True
                ' The RMF menu entry is marked incomplete before any check. It is set complete again only at
                ' the end of this block, so any early return leaves it incomplete.
                Dim ibtt = (From goi As iControlNavi.Navi In Flag.NaviMenu Where goi.FormName = FormName And goi.index = 11)
                If ibtt.Count > 0 Then ibtt(0).Complete = False

                ' Each Leave handler is called with True and reports through ErrPage: it must be
                ' True afterwards for the step to pass, and is then reset to False before the next
                ' step. If it is False, it is set to True and the method fails.
                Call ITextTax1_Leave(True)
                If ErrPage = False Then
                    ErrPage = True
                    Return False
                Else
                    ErrPage = False
                End If

                Call ITextCurrency3_Leave(True)
                If ErrPage = False Then
                    ErrPage = True
                    Return False
                Else
                    ErrPage = False
                End If
                If ITextCurrency1.Text <> "" Then
                    ' Inside the nested With, .Text refers to ITextCurrency9, the innermost
                    ' target. Both parts must be filled; IIf focuses the empty one, or
                    ' ITextCurrency7 when both are empty.
                    With ITextCurrency7
                        With ITextCurrency9
                            If ITextCurrency7.Text = "" Or .Text = "" Then
                                Msg.Show("E0074", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                CType(IIf(ITextCurrency7.Text = "", ITextCurrency7, ITextCurrency9), Object).Focus()
                                ErrPage = True
                                Return False
                            End If
                            ' Decimal comparison is exact, so any difference, even in the
                            ' fractional part, rejects the entry.
                            If CDec(sumAmount) <> CDec(totalAmount) Then
                                Msg.Show("E0074", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                ErrPage = True
                                Return False
                            End If

                        End With
                    End With

                    ' A PIN is required only when the tax field is above zero; a zero or empty tax
                    ' allows an empty PIN.
                    If ITextPinRMF.Text = "" And ITextTax1.ValueDbl > 0 Then
                        Msg.Show("E0513", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextPinRMF.Focus()
                        Return False
                    End If
                    ' The fund PIN may not equal either person's own ID. The spouse comparison
                    ' needs a non-empty Flag.NidSpo, so an empty PIN does not match an empty
                    ' spouse ID; the filer comparison has no such guard.
                    If ITextPinRMF.Text = Flag.NidSpo And Flag.NidSpo.Length > 0 Then
                        Msg.Show("E0081", "คู่สมรส", "ข้อความปฏิเสธ")
                        Return False
                    End If
                    If ITextPinRMF.Text = Flag.Nid Then
                        Msg.Show("E0081", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                End If
                ' With no WHERE clause, the filer's over-65 columns are cleared in every row of
                ' LTFRMF before ChkOver65 runs.
                sqldelete.ExecuteNonQuery("update LTFRMF set f408R_65Amt = null ,   f408L_65Amt = null ")


                Call ChkOver65("RMF")
                If ErrPage = False Then
                    ErrPage = True
                    Return False
                Else
                    ErrPage = False
                End If
                ' The spouse RMF checks run only for spouse income types 1, 3 and 7; for other
                ' types the spouse amount fields are not validated, but the final PIN checks below
                ' still cover ITextPinRMFSpo.
                If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                    amount1 = 0
                    amount2 = 0
                    totalAmount = 0
                    sumAmount = 0
                    ' The same variables are reset and reparsed from the spouse fields:
                    ' ITextCurrency8 and ITextCurrency10 as parts, ITextCurrency6 as the total.
                    If ITextCurrency8.Text <> "" Then
                        amount1 = CDec(CDbl(ITextCurrency8.Text))
                    Else
                        amount1 = 0
                    End If

                    If ITextCurrency10.Text <> "" Then
                        amount2 = CDec(CDbl(ITextCurrency10.Text))
                    Else
                        amount2 = 0
                    End If
                    If ITextCurrency6.Text <> "" Then
                        totalAmount = CDec(CDbl(ITextCurrency6.Text))
                    Else
                        totalAmount = 0
                    End If

                    sumAmount = amount1 + amount2


                    Call ITextTax1Spo_Leave(True)
                    If ErrPage = False Then
                        ErrPage = True
                        Return False
                    Else
                        ErrPage = False
                    End If

                    Call ITextCurrency4_Leave(True)
                    If ErrPage = False Then
                        ErrPage = True
                        Return False
                    Else
                        ErrPage = False
                    End If

                    If ITextCurrency2.Text <> "" Then
                        With ITextCurrency8
                            With ITextCurrency10
                                If ITextCurrency8.Text = "" Or .Text = "" Then
                                    Msg.Show("E0074", "คู่สมรส", "ข้อความปฏิเสธ")
                                    CType(IIf(ITextCurrency8.Text = "", ITextCurrency8, ITextCurrency10), Object).Focus()
                                    ErrPage = True
                                    Return False
                                End If
                                If CDec(sumAmount) <> CDec(totalAmount) Then
                                    Msg.Show("E0074", "คู่สมรส", "ข้อความปฏิเสธ")
                                    ErrPage = True
                                    Return False
                                End If

                            End With
                        End With
                        ' The spouse PIN rules mirror the filer's: required only when ITextTax1Spo
                        ' is above zero, and barred from matching either person's ID.
                        If ITextPinRMFSpo.Text = "" And ITextTax1Spo.ValueDbl > 0 Then
                            Msg.Show("E0513", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            ITextPinRMFSpo.Focus()
                            Return False
                        End If
                        If ITextPinRMFSpo.Text = Flag.NidSpo And Flag.NidSpo.Length > 0 Then
                            Msg.Show("E0081", "คู่สมรส", "ข้อความปฏิเสธ")
                            Return False
                        End If
                        If ITextPinRMFSpo.Text = Flag.Nid Then
                            Msg.Show("E0081", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If
                    End If
                    sqldelete.ExecuteNonQuery("update LTFRMF set   f408R_65AmtSpo = null , f408L_65AmtSpo = null ")


                    Call ChkOver65Spo("RMF")
                    If ErrPage = False Then
                        ErrPage = True
                        Return False
                    Else
                        ErrPage = False
                    End If

                End If
                ' A PIN whose numeric value is zero or less is blanked and accepted; otherwise it
                ' goes to Human.ChkHumanID_Income_Alert, and a rejected PIN is blanked before the
                ' method fails.
                If ITextPinRMF.ValueDbl <= 0 Then
                    ITextPinRMF.Text = ""
                Else
                    If Not Human.ChkHumanID_Income_Alert(ITextPinRMF.Text, "ผู้มีเงินได้", True, "", fb) Then
                        ITextPinRMF.Text = ""
                        Return False
                    End If
                End If
                If ITextPinRMFSpo.ValueDbl <= 0 Then
                    ITextPinRMFSpo.Text = ""
                Else
                    If Not Human.ChkHumanID_Income_Alert(ITextPinRMFSpo.Text, "คู่สมรส", True, "", fb) Then

                        ITextPinRMFSpo.Text = ""
                        Return False
                    End If
                End If

                ' ibtt is a deferred query, so Count and the index evaluate it again over
                ' Flag.NaviMenu at this point.
                If ibtt.Count > 0 Then ibtt(0).Complete = True

            End If


        End If


        ' The LTF section is reached after the RMF section passed or was skipped, or when Flag.RMF
        ' is off.
        If Flag.LTF Then
            ' Unlike the RMF case, empty LTF amounts in this mode fail the pass, and the message
            ' code comes from FrmSelect_Income.ChkFL rather than a fixed code.
            If ITextCurrency28.Text = "" And ITextCurrency27.Text = "" And Flag.InDisc = 1 Then


                Msg.Show(FrmSelect_Income.ChkFL.CodeID, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                ErrPage = True
                Return False
            End If

            amount1 = 0
            amount2 = 0
            totalAmount = 0
            sumAmount = 0
            If ITextCurrency22.Text <> "" Then
                amount1 = CDec(CDbl(ITextCurrency22.Text))
            Else
                amount1 = 0
            End If

            If ITextCurrency20.Text <> "" Then
                amount2 = CDec(CDbl(ITextCurrency20.Text))
            Else
                amount2 = 0
            End If
            If ITextCurrency24.Text <> "" Then
                totalAmount = CDec(CDbl(ITextCurrency24.Text))
            Else
                totalAmount = 0
            End If

            sumAmount = amount1 + amount2
            ' When ITextCurrency28 has text, ITextTax2 and ITextCurrency26 must also be filled;
            ' this runs before the LTF panel is scanned, whatever the panel holds.
            If ITextCurrency28.TextLength > 0 Then

                If ITextTax2.Text = "" Then
                    Msg.Show("E0054", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    ITextTax2.Focus()

                    Return False
                End If
                If ITextCurrency26.TextLength = 0 Then
                    Msg.Show("E0075", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    ITextCurrency26.Focus()
                    ErrPage = True
                    Return False

                End If

            End If
            ' The same prerequisite applies to the spouse: ITextCurrency27 needs ITextTax2Spo and
            ' ITextCurrency25. It applies whatever Flag.SpoIncomeType is, unlike the spouse checks
            ' inside the panel block.
            If ITextCurrency27.TextLength > 0 Then

                If ITextTax2Spo.Text = "" Then
                    Msg.Show("E0054", "คู่สมรส", "ข้อความปฏิเสธ")
                    ITextTax2Spo.Focus()
                    Return False
                End If
                If ITextCurrency25.TextLength = 0 Then
                    Msg.Show("E0075", "คู่สมรส", "ข้อความปฏิเสธ")
                    ITextCurrency25.Focus()
                    ErrPage = True
                    Return False

                End If
            End If
            ' Joins all iText values in PanelLTF; any non-empty field starts the LTF checks, as in
            ' the RMF panel scan.
            For Each ic As Material.Design.iText In PanelLTF.Controls.OfType(Of Material.Design.iText)()
                textreinv = textreinv & ic.Text
            Next

            If textreinv.Length > 0 Then
                TextChg = True

                ' The LTF menu entry (index 12) stays incomplete unless every LTF check below passes.
                Dim ibtt = (From goi As iControlNavi.Navi In Flag.NaviMenu Where goi.FormName = FormName And goi.index = 12)
                If ibtt.Count > 0 Then ibtt(0).Complete = False
                Call ITextTax2_Leave(True)
                If ErrPage = False Then
                    ErrPage = True
                    Return False
                Else
                    ErrPage = False
                End If

                Call ITextCurrency26_Leave(True)
                If ErrPage = False Then
                    ErrPage = True
                    Return False
                Else
                    ErrPage = False
                End If
                ' The ITextTax2 and ITextCurrency26 requirements are checked again here, after
                ' ITextTax2_Leave and ITextCurrency26_Leave have run.
                If ITextCurrency28.Text <> "" Then
                    If ITextTax2.Text = "" Then
                        Msg.Show("E0054", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextTax2.Focus()
                        Return False
                    End If
                    If ITextCurrency26.TextLength = 0 Then
                        Msg.Show("E0075", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextCurrency26.Focus()
                        Return False
                    End If

                    With ITextCurrency22
                        With ITextCurrency20
                            ' Here the parts are ITextCurrency22 and ITextCurrency20 and the total
                            ' is ITextCurrency24, with E0076 in place of the RMF code E0074.
                            If ITextCurrency22.Text = "" Or .Text = "" Then
                                Msg.Show("E0076", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                CType(IIf(ITextCurrency22.Text = "", ITextCurrency22, ITextCurrency20), Object).Focus()
                                ErrPage = True
                                Return False
                            End If
                            If CDec(sumAmount) <> CDec(totalAmount) Then
                                Msg.Show("E0076", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                                ErrPage = True
                                Return False
                            End If
                        End With
                    End With


                    If ITextPinLTF.Text = "" And ITextTax2.ValueDbl > 0 Then
                        Msg.Show("E0514", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextPinLTF.Focus()
                        Return False
                    End If
                    If ITextPinLTF.Text = Flag.NidSpo And Flag.NidSpo.Length > 0 Then
                        Msg.Show("E0081", "คู่สมรส", "ข้อความปฏิเสธ")
                        Return False
                    End If
                    If ITextPinLTF.Text = Flag.Nid Then
                        Msg.Show("E0081", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If

                End If
                ' The same columns as in the RMF section are cleared, so with both sections
                ' enabled this resets what was left after ChkOver65("RMF"), before
                ' ChkOver65("LTF") runs.
                sqldelete.ExecuteNonQuery("update LTFRMF set f408R_65Amt = null ,   f408L_65Amt = null ")


                Call ChkOver65("LTF")
                If ErrPage = False Then
                    ErrPage = True
                    Return False
                Else
                    ErrPage = False
                End If

                ' Spouse LTF parts ITextCurrency21 and ITextCurrency19 are checked against total
                ' ITextCurrency23, under the same income-type condition as the RMF spouse checks.
                If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                    amount1 = 0
                    amount2 = 0
                    totalAmount = 0
                    sumAmount = 0
                    If ITextCurrency21.Text <> "" Then
                        amount1 = CDec(CDbl(ITextCurrency21.Text))
                    Else
                        amount1 = 0
                    End If

                    If ITextCurrency19.Text <> "" Then
                        amount2 = CDec(CDbl(ITextCurrency19.Text))
                    Else
                        amount2 = 0
                    End If
                    If ITextCurrency23.Text <> "" Then
                        totalAmount = CDec(CDbl(ITextCurrency23.Text))
                    Else
                        totalAmount = 0
                    End If

                    sumAmount = amount1 + amount2


                    Call ITextTax2Spo_Leave(True)
                    If ErrPage = False Then
                        ErrPage = True
                        Return False
                    Else
                        ErrPage = False
                    End If

                    Call ITextCurrency25_Leave(True)
                    If ErrPage = False Then
                        ErrPage = True
                        Return False
                    Else
                        ErrPage = False
                    End If

                    If ITextCurrency27.Text <> "" Then
                        If ITextTax2Spo.Text = "" Then
                            Msg.Show("E0054", "คู่สมรส", "ข้อความปฏิเสธ")
                            ITextTax2Spo.Focus()
                            Return False
                        End If
                        If ITextCurrency25.TextLength = 0 Then
                            Msg.Show("E0075", "คู่สมรส", "ข้อความปฏิเสธ")
                            ITextCurrency25.Focus()
                            Return False
                        End If

                        With ITextCurrency21
                            With ITextCurrency19
                                If ITextCurrency21.Text = "" Or .Text = "" Then
                                    Msg.Show("E0076", "คู่สมรส", "ข้อความปฏิเสธ")
                                    CType(IIf(ITextCurrency21.Text = "", ITextCurrency21, ITextCurrency19), Object).Focus()
                                    ErrPage = True
                                    Return False
                                End If
                                If CDec(sumAmount) <> CDec(totalAmount) Then
                                    Msg.Show("E0076", "คู่สมรส", "ข้อความปฏิเสธ")
                                    ErrPage = True
                                    Return False
                                End If
                            End With
                        End With
                        If ITextPinLTFSpo.Text = "" And ITextTax2Spo.ValueDbl > 0 Then
                            Msg.Show("E0514", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            ITextPinLTFSpo.Focus()
                            Return False
                        End If
                        If ITextPinLTFSpo.Text = Flag.NidSpo And Flag.NidSpo.Length > 0 Then
                            Msg.Show("E0081", "คู่สมรส", "ข้อความปฏิเสธ")
                            Return False
                        End If
                        If ITextPinLTFSpo.Text = Flag.Nid Then
                            Msg.Show("E0081", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Return False
                        End If

                    End If
                    ' Spouse over-65 columns are cleared in every row before ChkOver65Spo("LTF"),
                    ' likewise overwriting anything left from the RMF pass.
                    sqldelete.ExecuteNonQuery("update LTFRMF set   f408R_65AmtSpo = null , f408L_65AmtSpo = null ")


                    Call ChkOver65Spo("LTF")
                    If ErrPage = False Then
                        ErrPage = True
                        Return False
                    Else
                        ErrPage = False
                    End If

                End If

                ' The final LTF PIN pass follows the same rule as RMF: zero or less is blanked,
                ' otherwise the ID must pass ChkHumanID_Income_Alert.
                If ITextPinLTF.ValueDbl <= 0 Then
                    ITextPinLTF.Text = ""
                Else
                    If Not Human.ChkHumanID_Income_Alert(ITextPinLTF.Text, "ผู้มีเงินได้", True, "", fb) Then
                        ITextPinLTF.Text = ""
                        Return False
                    End If
                End If
                If ITextPinLTFSpo.ValueDbl <= 0 Then
                    ITextPinLTFSpo.Text = ""
                Else
                    If Not Human.ChkHumanID_Income_Alert(ITextPinLTFSpo.Text, "คู่สมรส", True, "", fb) Then
                        ITextPinLTFSpo.Text = ""
                        Return False
                    End If
                End If
                If ibtt.Count > 0 Then ibtt(0).Complete = True

            End If
        End If
        ' Reached when each enabled section passed or had empty panels; with neither Flag.RMF nor
        ' Flag.LTF set, the method saves with no checks.
        ITextPinLTF.Focus()
        SaveData()
        Return True


    End Function
    ''' <summary>
    ''' Shows the spouse fields of both sections plus the spouse sum fields; it only sets Visible to
    ''' True, and nothing here hides them again.
    ''' </summary>
    Private Sub EnableWife()
        ITextCurrency2.Visible = True
        ITextTax1Spo.Visible = True
        ITextCurrency4.Visible = True
        ITextCurrency6.Visible = True
        ITextCurrency8.Visible = True
        ITextCurrency10.Visible = True
        Me.iText65Spo.Visible = True
        Me.iTextAf65Spo.Visible = True
        Me.ITextPinRMFSpo.Visible = True
        Me.ITextCurrency23.Visible = True
        Me.ITextCurrency27.Visible = True
        Me.ITextTax2Spo.Visible = True
        Me.ITextCurrency25.Visible = True
        Me.ITextCurrency21.Visible = True
        Me.ITextCurrency19.Visible = True
        Me.iText65SpoL.Visible = True
        Me.iTextAf65LSpo.Visible = True
        Me.ITextPinLTFSpo.Visible = True
        Me.ITextSumAmtSpo.Visible = True
        Me.ITextSumTaxSpo.Visible = True

    End Sub
End Class
