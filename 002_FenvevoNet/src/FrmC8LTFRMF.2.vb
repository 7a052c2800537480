' Fills and arranges a form for RMF and LTF fund figures, each split into a taxpayer side and a
' spouse side. The Activated handler reads shared Flag values to choose which panels show, whether
' the spouse boxes stay usable, and which over-65 boxes accept input. LoadData copies one saved
' row from the SQLite table LTFRMF into the text boxes, one column per box, and formats the
' amounts. It then nulls the four over-65 amount columns in that table. DisableWife blanks and
' hides the spouse-side boxes so that no stale spouse figures stay on screen.
Imports Material.DB
Partial Public Class FrmC8LTFRMF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks the spouse inputs first, then hides them, so that text loaded earlier by LoadData is
    ''' not left sitting in invisible boxes.
    ''' </summary>
    Private Sub DisableWife()
        Me.ITextCurrency2.Text = ""
        Me.ITextTax1Spo.Text = ""
        Me.ITextCurrency4.Text = ""
        Me.ITextCurrency8.Text = ""
        Me.ITextCurrency10.Text = ""
        Me.iText65Spo.Text = ""
        Me.ITextPinRMFSpo.Text = ""
        Me.ITextCurrency27.Text = ""
        Me.ITextTax2Spo.Text = ""
        Me.ITextCurrency25.Text = ""
        Me.ITextCurrency21.Text = ""
        Me.ITextCurrency19.Text = ""
        Me.iText65SpoL.Text = ""
        Me.ITextPinLTFSpo.Text = ""


        ' The hide list is longer than the clear list. The spouse difference box, the spouse
        ' totals and the spouse summary boxes are hidden here but keep whatever text they already
        ' hold.
        Me.ITextCurrency2.Visible = False
        Me.ITextTax1Spo.Visible = False
        Me.ITextCurrency4.Visible = False
        Me.ITextCurrency6.Visible = False
        Me.iTextAf65Spo.Visible = False
        Me.ITextCurrency8.Visible = False
        Me.ITextCurrency10.Visible = False
        Me.iText65Spo.Visible = False
        Me.ITextPinRMFSpo.Visible = False

        ' These are the spouse boxes on the LTF side, plus the two spouse summary boxes that
        ' LoadData fills from the f408RL_*Spo columns.
        Me.ITextCurrency23.Visible = False
        Me.ITextCurrency27.Visible = False
        Me.ITextTax2Spo.Visible = False
        Me.ITextCurrency25.Visible = False
        Me.ITextCurrency21.Visible = False
        Me.ITextCurrency19.Visible = False
        Me.iText65SpoL.Visible = False
        Me.iTextAf65LSpo.Visible = False
        Me.ITextPinLTFSpo.Visible = False
        Me.ITextSumAmtSpo.Visible = False
        Me.ITextSumTaxSpo.Visible = False

    End Sub

    ''' <summary>
    ''' Activated fires every time the form gains focus, not only on first show. Because of that,
    ''' the layout is re-applied from the current Flag values each time the user returns to this
    ''' form.
    ''' </summary>
    Private Sub FrmC8LTFRMF_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' ฝั่งคู่สมรสเฉพาะเมื่อรวมคำนวณภาษี (1, 3, 7); RMF/LTF ตามที่เลือกในขั้นที่ 2; ช่อง 65 ปีตามอายุ
        If Flag.SpoIncomeType = 1 Or Flag.SpoIncomeType = 3 Or Flag.SpoIncomeType = 7 Then
            EnableWife()
        Else
            DisableWife()
        End If
        ' Each panel's visibility copies its Boolean flag directly, so a fund type that was not
        ' selected stays hidden along with its boxes.
        PanelRMF.Visible = Flag.RMF
        PanelLTF.Visible = Flag.LTF
        ' The age flags set Enabled rather than Visible. The over-65 boxes therefore stay on
        ' screen but refuse input when the flag is False, with taxpayer and spouse handled
        ' separately.
        iText65.Enabled = Flag.IncAgeOver
        iText65L.Enabled = Flag.IncAgeOver
        iText65Spo.Enabled = Flag.SpoAgeOver
        iText65SpoL.Enabled = Flag.SpoAgeOver
    End Sub
    ''' <summary>
    ''' Reads the stored figures back into the form by column name. The f408R_ columns go to the RMF
    ''' boxes and the f408L_ columns go to the LTF boxes, and a Spo suffix marks the spouse side.
    ''' </summary>
    Private Sub LoadData()

        Dim query As String = "select * from LTFRMF  ;"
        ' The query and the closing update both go through this single instance after it has been
        ' pointed at Flag.DBPath.
        Dim Db As New SQLiteDatabase("Config.ini")
        Db.SQLiteDatabase(Flag.DBPath)

        ' GetDataTable is called once for the count and again for the loop. Every row overwrites
        ' the same boxes, so if there are several rows, the last one's values remain. When there
        ' are no rows, the boxes are left unchanged, but the update below still runs.
        If Db.GetDataTable(query).Rows.Count > 0 Then
            For Each row As DataRow In Db.GetDataTable(query).Rows
                ' Each amount follows the same pattern: set the text, then call SetFormat only
                ' when ChkNull gives a non-empty string. That way an empty cell stays blank
                ' instead of being shown as a formatted zero. As a .NET pattern, #,##0.00 groups
                ' thousands and keeps two decimals, so 1234.5 becomes 1,234.50.
                ITextCurrency1.Text = Util.ChkNull(row("f408R_Inc"))
                If Util.ChkNull(row("f408R_Inc")) <> "" Then
                    ITextCurrency1.SetFormat("#,##0.00")
                End If
                ITextTax1.Text = Util.ChkNull(row("f408R_Wth"))
                If Util.ChkNull(row("f408R_Wth")) <> "" Then
                    ITextTax1.SetFormat("#,##0.00")
                End If
                ITextCurrency3.Text = Util.ChkNull(row("f408R_ExpWth"))
                If Util.ChkNull(row("f408R_ExpWth")) <> "" Then
                    ITextCurrency3.SetFormat("#,##0.00")
                End If
                ITextCurrency5.Text = Util.ChkNull(row("f408R_Diff"))
                If Util.ChkNull(row("f408R_Diff")) <> "" Then
                    ITextCurrency5.SetFormat("#,##0.00")
                End If
                ITextCurrency7.Text = Util.ChkNull(row("f408R_Exc"))
                If Util.ChkNull(row("f408R_Exc")) <> "" Then
                    ITextCurrency7.SetFormat("#,##0.00")
                End If
                ITextCurrency9.Text = Util.ChkNull(row("f408R_NoExc"))
                If Util.ChkNull(row("f408R_NoExc")) <> "" Then
                    ITextCurrency9.SetFormat("#,##0.00")
                End If
                iText65.Text = Util.ChkNull(row("f408R_65Amt"))
                If Util.ChkNull(row("f408R_65Amt")) <> "" Then
                    iText65.SetFormat("#,##0.00")
                End If
                iTextAf65.Text = Util.ChkNull(row("f408R_Tot"))
                If Util.ChkNull(row("f408R_Tot")) <> "" Then
                    iTextAf65.SetFormat("#,##0.00")
                End If
                ' The identification-number columns are copied as plain text with no SetFormat,
                ' because the numeric pattern does not apply to them.
                ITextPinRMF.Text = Util.ChkNull(row("f408R_Nid"))
                ITextCurrency2.Text = Util.ChkNull(row("f408R_IncSpo"))
                If Util.ChkNull(row("f408R_IncSpo")) <> "" Then
                    ITextCurrency2.SetFormat("#,##0.00")
                End If

                ITextTax1Spo.Text = Util.ChkNull(row("f408R_WthSpo"))
                If Util.ChkNull(row("f408R_WthSpo")) <> "" Then
                    ITextTax1Spo.SetFormat("#,##0.00")
                End If


                ITextCurrency4.Text = Util.ChkNull(row("f408R_ExpWthSpo"))
                If Util.ChkNull(row("f408R_ExpWthSpo")) <> "" Then
                    ITextCurrency4.SetFormat("#,##0.00")
                End If
                ITextCurrency6.Text = Util.ChkNull(row("f408R_DiffSpo"))
                If Util.ChkNull(row("f408R_DiffSpo")) <> "" Then
                    ITextCurrency6.SetFormat("#,##0.00")
                End If
                ITextCurrency8.Text = Util.ChkNull(row("f408R_ExcSpo"))
                If Util.ChkNull(row("f408R_ExcSpo")) <> "" Then
                    ITextCurrency8.SetFormat("#,##0.00")
                End If
                ITextCurrency10.Text = Util.ChkNull(row("f408R_NoExcSpo"))
                If Util.ChkNull(row("f408R_NoExcSpo")) <> "" Then
                    ITextCurrency10.SetFormat("#,##0.00")
                End If
                iText65Spo.Text = Util.ChkNull(row("f408R_65AmtSpo"))
                If Util.ChkNull(row("f408R_65AmtSpo")) <> "" Then
                    iText65Spo.SetFormat("#,##0.00")
                End If
                iTextAf65Spo.Text = Util.ChkNull(row("f408R_TotSpo"))
                If Util.ChkNull(row("f408R_TotSpo")) <> "" Then
                    iTextAf65Spo.SetFormat("#,##0.00")
                End If

                ITextPinRMFSpo.Text = Util.ChkNull(row("f408R_NidSpo"))

                ' The LTF block mirrors the RMF block field for field, but it writes to a
                ' different set of box numbers. When editing, check each column name against its
                ' box instead of relying on the numbering.
                ITextCurrency28.Text = Util.ChkNull(row("f408L_Inc"))
                If Util.ChkNull(row("f408L_Inc")) <> "" Then
                    ITextCurrency28.SetFormat("#,##0.00")
                End If
                ITextTax2.Text = Util.ChkNull(row("f408L_Wth"))
                If Util.ChkNull(row("f408L_Wth")) <> "" Then
                    ITextTax2.SetFormat("#,##0.00")
                End If
                ITextCurrency26.Text = Util.ChkNull(row("f408L_ExpWth"))
                If Util.ChkNull(row("f408L_ExpWth")) <> "" Then
                    ITextCurrency26.SetFormat("#,##0.00")
                End If
                ITextCurrency24.Text = Util.ChkNull(row("f408L_Diff"))
                If Util.ChkNull(row("f408L_Diff")) <> "" Then
                    ITextCurrency24.SetFormat("#,##0.00")
                End If

                ITextCurrency22.Text = row("f408L_Exc").ToString
                If Util.ChkNull(row("f408L_Exc")) <> "" Then
                    ITextCurrency22.SetFormat("#,##0.00")
                End If
                ITextCurrency20.Text = Util.ChkNull(row("f408L_NoExc"))
                If Util.ChkNull(row("f408L_NoExc")) <> "" Then
                    ITextCurrency20.SetFormat("#,##0.00")
                End If
                iText65L.Text = Util.ChkNull(row("f408L_65Amt"))
                If Util.ChkNull(row("f408L_65Amt")) <> "" Then
                    iText65L.SetFormat("#,##0.00")
                End If
                iTextAf65L.Text = Util.ChkNull(row("f408L_Tot"))
                If Util.ChkNull(row("f408L_Tot")) <> "" Then
                    iTextAf65L.SetFormat("#,##0.00")
                End If
                ITextPinLTF.Text = Util.ChkNull(row("f408L_Nid"))

                ITextCurrency27.Text = Util.ChkNull(row("f408L_IncSpo"))
                If Util.ChkNull(row("f408L_IncSpo")) <> "" Then
                    ITextCurrency27.SetFormat("#,##0.00")
                End If
                ITextTax2Spo.Text = Util.ChkNull(row("f408L_WthSpo"))
                If Util.ChkNull(row("f408L_WthSpo")) <> "" Then
                    ITextTax2Spo.SetFormat("#,##0.00")
                End If
                ITextCurrency25.Text = Util.ChkNull(row("f408L_ExpWthSpo"))
                If Util.ChkNull(row("f408L_ExpWthSpo")) <> "" Then
                    ITextCurrency25.SetFormat("#,##0.00")
                End If
                ITextCurrency23.Text = Util.ChkNull(row("f408L_DiffSpo"))
                If Util.ChkNull(row("f408L_DiffSpo")) <> "" Then
                    ITextCurrency23.SetFormat("#,##0.00")
                End If
                ITextCurrency21.Text = Util.ChkNull(row("f408L_ExcSpo"))
                If Util.ChkNull(row("f408L_ExcSpo")) <> "" Then
                    ITextCurrency21.SetFormat("#,##0.00")
                End If
                ITextCurrency19.Text = Util.ChkNull(row("f408L_NoExcSpo"))
                If Util.ChkNull(row("f408L_NoExcSpo")) <> "" Then
                    ITextCurrency19.SetFormat("#,##0.00")
                End If
                iText65SpoL.Text = Util.ChkNull(row("f408L_65AmtSpo"))
                If Util.ChkNull(row("f408L_65AmtSpo")) <> "" Then
                    iText65SpoL.SetFormat("#,##0.00")
                End If
                iTextAf65LSpo.Text = Util.ChkNull(row("f408L_TotSpo"))
                If Util.ChkNull(row("f408L_TotSpo")) <> "" Then
                    iTextAf65LSpo.SetFormat("#,##0.00")
                End If
                ITextPinLTFSpo.Text = Util.ChkNull(row("f408L_NidSpo"))
                ' The f408RL_ columns hold combined figures for both funds: a net amount and a
                ' withheld tax amount for the taxpayer, then the same pair for the spouse.
                ITextSumAmt.Text = Util.ChkNull(row("f408RL_NET"))
                If Util.ChkNull(row("f408RL_NET")) <> "" Then
                    ITextSumAmt.SetFormat("#,##0.00")
                End If
                ITextSumTax.Text = Util.ChkNull(row("f408RL_Wth"))
                If Util.ChkNull(row("f408RL_Wth")) <> "" Then
                    ITextSumTax.SetFormat("#,##0.00")
                End If
                ITextSumAmtSpo.Text = Util.ChkNull(row("f408RL_NETSpo"))
                If Util.ChkNull(row("f408RL_NETSpo")) <> "" Then
                    ITextSumAmtSpo.SetFormat("#,##0.00")
                End If
                ITextSumTaxSpo.Text = Util.ChkNull(row("f408RL_WthSpo"))
                If Util.ChkNull(row("f408RL_WthSpo")) <> "" Then
                    ITextSumTaxSpo.SetFormat("#,##0.00")
                End If
            Next
        End If
        ' This runs after the boxes are filled and has no WHERE clause, so it clears the four
        ' over-65 amount columns in every row. The values loaded just now stay only in iText65,
        ' iText65Spo, iText65L and iText65SpoL, and a later call to LoadData finds those columns
        ' null.
        Db.ExecuteNonQuery("update LTFRMF set f408R_65Amt = null ,  f408R_65AmtSpo = null , f408L_65Amt = null, f408L_65AmtSpo = null ")
    End Sub
End Class
