' Checks, derives, totals and saves the amounts this form collects in two matching groups, RMF and
' LTF, each with a main column and a Spo column. DiffCal checks two entered amounts against a
' third. When they match, it calls DiffAf65 to derive a net figure, and DiffAf65 then recomputes
' the running total through SumAmt. DiffAf65Spo and SumAmtSpo do the same for the Spo column, and
' SumTax and SumTaxSpo total the two tax fields of each column. SaveData gathers the non-blank
' fields into one key/value map and replaces the contents of table LTFRMF with it.
Imports Material.DB

Partial Public Class FrmC8LTFRMF
    Inherits Form


    ''' <summary>
    ''' Builds one row from the form, then replaces the table's contents with it. A key is added
    ''' only when its field's trimmed text is non-blank, so a blank field is left out of the insert
    ''' rather than written as zero. Amount fields contribute ValueDbl, which reaches the String
    ''' dictionary through implicit conversion; the ITextPin fields contribute their raw Text.
    ''' </summary>
    Private Sub SaveData()
        Dim DB = New SQLiteDatabase("Config.ini")
        Dim keyValues = New Dictionary(Of String, String)()
        ' Nid is the only key added unconditionally. Every key below must be distinct, because
        ' Dictionary.Add throws on a duplicate key.
        keyValues.Add("Nid", Flag.Nid)
        If Not ITextCurrency1.Text.Trim = "" Then
            keyValues.Add("f408R_Inc", Me.ITextCurrency1.ValueDbl)
        End If
        If Not ITextTax1.Text.Trim = "" Then
            keyValues.Add("f408R_Wth", Me.ITextTax1.ValueDbl)
        End If
        If Not ITextCurrency3.Text.Trim = "" Then
            keyValues.Add("f408R_ExpWth", Me.ITextCurrency3.ValueDbl)
        End If


        If Not ITextCurrency5.Text.Trim = "" Then
            keyValues.Add("f408R_Diff", Me.ITextCurrency5.ValueDbl)
        End If
        If Not ITextCurrency7.Text.Trim = "" Then
            keyValues.Add("f408R_Exc", Me.ITextCurrency7.ValueDbl)
        End If
        If Not ITextCurrency9.Text.Trim = "" Then
            keyValues.Add("f408R_NoExc", Me.ITextCurrency9.ValueDbl)
        End If
        If Not iText65.Text.Trim = "" Then
            keyValues.Add("f408R_65Amt", Me.iText65.ValueDbl)
        End If
        If Not iTextAf65.Text.Trim = "" Then
            keyValues.Add("f408R_Tot", Me.iTextAf65.ValueDbl)
        End If
        If Not ITextPinRMF.Text.Trim = "" Then
            keyValues.Add("f408R_Nid", Me.ITextPinRMF.Text)
        End If

        ' The Spo column repeats the same eight amounts plus its ITextPin field, under the same
        ' keys with a Spo suffix.
        If Not ITextCurrency2.Text.Trim = "" Then
            keyValues.Add("f408R_IncSpo", Me.ITextCurrency2.ValueDbl)
        End If
        If Not ITextTax1Spo.Text.Trim = "" Then
            keyValues.Add("f408R_WthSpo", Me.ITextTax1Spo.ValueDbl)
        End If
        If Not ITextCurrency4.Text.Trim = "" Then
            keyValues.Add("f408R_ExpWthSpo", Me.ITextCurrency4.ValueDbl)
        End If
        If Not ITextCurrency6.Text.Trim = "" Then
            keyValues.Add("f408R_DiffSpo", Me.ITextCurrency6.ValueDbl)
        End If
        If Not ITextCurrency8.Text.Trim = "" Then
            keyValues.Add("f408R_ExcSpo", Me.ITextCurrency8.ValueDbl)
        End If
        If Not ITextCurrency10.Text.Trim = "" Then
            keyValues.Add("f408R_NoExcSpo", Me.ITextCurrency10.ValueDbl)
        End If
        If Not iText65Spo.Text.Trim = "" Then
            keyValues.Add("f408R_65AmtSpo", Me.iText65Spo.ValueDbl)
        End If
        If Not iTextAf65Spo.Text.Trim = "" Then
            keyValues.Add("f408R_TotSpo", Me.iTextAf65Spo.ValueDbl)
        End If
        If Not ITextPinRMFSpo.Text.Trim = "" Then
            keyValues.Add("f408R_NidSpo", Me.ITextPinRMFSpo.Text)
        End If

        ' The LTF group uses descending control numbers (ITextCurrency28, 26, 24 and so on) but
        ' maps them to the same key suffixes as the RMF group.
        If Not ITextCurrency28.Text.Trim = "" Then
            keyValues.Add("f408L_Inc", Me.ITextCurrency28.ValueDbl)
        End If
        If Not ITextTax2.Text.Trim = "" Then
            keyValues.Add("f408L_Wth", Me.ITextTax2.ValueDbl)
        End If
        If Not ITextCurrency26.Text.Trim = "" Then
            keyValues.Add("f408L_ExpWth", Me.ITextCurrency26.ValueDbl)
        End If
        If Not ITextCurrency24.Text.Trim = "" Then
            keyValues.Add("f408L_Diff", Me.ITextCurrency24.ValueDbl)
        End If
        If Not ITextCurrency22.Text.Trim = "" Then
            keyValues.Add("f408L_Exc", Me.ITextCurrency22.ValueDbl)
        End If
        If Not ITextCurrency20.Text.Trim = "" Then
            keyValues.Add("f408L_NoExc", Me.ITextCurrency20.ValueDbl)
        End If
        If Not iText65L.Text.Trim = "" Then
            keyValues.Add("f408L_65Amt", Me.iText65L.ValueDbl)
        End If
        If Not iTextAf65L.Text.Trim = "" Then
            keyValues.Add("f408L_Tot", Me.iTextAf65L.ValueDbl)
        End If
        If Not ITextPinLTF.Text.Trim = "" Then
            keyValues.Add("f408L_Nid", Me.ITextPinLTF.Text)
        End If

        If Not ITextCurrency27.Text.Trim = "" Then
            keyValues.Add("f408L_IncSpo", Me.ITextCurrency27.ValueDbl)
        End If
        If Not ITextTax2Spo.Text.Trim = "" Then
            keyValues.Add("f408L_WthSpo", Me.ITextTax2Spo.ValueDbl)
        End If
        If Not ITextCurrency25.Text.Trim = "" Then
            keyValues.Add("f408L_ExpWthSpo", Me.ITextCurrency25.ValueDbl)
        End If
        If Not ITextCurrency23.Text.Trim = "" Then
            keyValues.Add("f408L_DiffSpo", Me.ITextCurrency23.ValueDbl)
        End If
        If Not ITextCurrency21.Text.Trim = "" Then
            keyValues.Add("f408L_ExcSpo", Me.ITextCurrency21.ValueDbl)
        End If
        If Not ITextCurrency19.Text.Trim = "" Then
            keyValues.Add("f408L_NoExcSpo", Me.ITextCurrency19.ValueDbl)
        End If
        If Not iText65SpoL.Text.Trim = "" Then
            keyValues.Add("f408L_65AmtSpo", Me.iText65SpoL.ValueDbl)
        End If
        If Not iTextAf65LSpo.Text.Trim = "" Then
            keyValues.Add("f408L_TotSpo", Me.iTextAf65LSpo.ValueDbl)
        End If
        If Not ITextPinLTFSpo.Text.Trim = "" Then
            keyValues.Add("f408L_NidSpo", Me.ITextPinLTFSpo.Text)
        End If


        ' These four totals are the values written by SumAmt, SumTax, SumAmtSpo and SumTaxSpo.
        If Not ITextSumAmt.Text.Trim = "" Then
            keyValues.Add("f408RL_NET", Me.ITextSumAmt.ValueDbl)
        End If
        If Not ITextSumTax.Text.Trim = "" Then
            keyValues.Add("f408RL_Wth", Me.ITextSumTax.ValueDbl)
        End If
        If Not ITextSumAmtSpo.Text.Trim = "" Then
            keyValues.Add("f408RL_NETSpo", Me.ITextSumAmtSpo.ValueDbl)
        End If
        If Not ITextSumTaxSpo.Text.Trim = "" Then
            keyValues.Add("f408RL_WthSpo", Me.ITextSumTaxSpo.ValueDbl)
        End If
        ' Flag.DBPath is passed after the map is built and before the delete, so both statements
        ' below work on that database.
        DB.SQLiteDatabase(Flag.DBPath)
        ' Every row is deleted first, so LTFRMF holds at most this one row after a successful
        ' insert. If Insert returns False, the delete has already run and only the message box
        ' follows.
        DB.ExecuteNonQuery("delete from LTFRMF ")
        If Not DB.Insert("LTFRMF", keyValues) Then
            MsgBox("ไม่สามารถบันทึกข้อมูลได้ LTFRMF", MsgBoxStyle.OkOnly, "พบข้อผิดพลาด")
        End If
    End Sub

    ''' <summary>
    ''' Adds the net figures iTextAf65 and iTextAf65L, reading blank as zero. The Text-to-Double
    ''' assignments rely on VB's implicit conversion, so the text must parse under the current
    ''' culture. Example: 70,000.00 and blank give 70000, shown in the #,##0.00 format. Two blanks
    ''' clear the total, and a negative total leaves ITextSumAmt holding its previous text.
    ''' </summary>
    Private Sub SumAmt()

        Dim TotRMF As Double
        Dim TotLTF As Double
        Dim TotSumAll As Double

        If Not iTextAf65.Text = "" Then
            TotRMF = iTextAf65.Text
        Else
            TotRMF = 0
        End If

        If Not iTextAf65L.Text = "" Then
            TotLTF = iTextAf65L.Text
        Else
            TotLTF = 0
        End If

        TotSumAll = TotRMF + TotLTF


        If iTextAf65.Text = "" And iTextAf65L.Text = "" Then
            ITextSumAmt.Text = ""
        Else
            If Not TotSumAll < 0 Then
                ITextSumAmt.Text = TotSumAll
                ITextSumAmt.SetFormat("#,##0.00")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rules as SumAmt, applied to the Spo net figures iTextAf65Spo and iTextAf65LSpo and
    ''' written to ITextSumAmtSpo.
    ''' </summary>
    Private Sub SumAmtSpo()

        Dim TotRMF As Double
        Dim TotLTF As Double
        Dim TotSumAll As Double

        If Not iTextAf65Spo.Text = "" Then
            TotRMF = iTextAf65Spo.Text
        Else
            TotRMF = 0
        End If

        If Not iTextAf65LSpo.Text = "" Then
            TotLTF = iTextAf65LSpo.Text
        Else
            TotLTF = 0
        End If

        TotSumAll = TotRMF + TotLTF


        If iTextAf65Spo.Text = "" And iTextAf65LSpo.Text = "" Then
            ITextSumAmtSpo.Text = ""
        Else
            If Not TotSumAll < 0 Then
                ITextSumAmtSpo.Text = TotSumAll
                ITextSumAmtSpo.SetFormat("#,##0.00")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Totals ITextTax1 and ITextTax2 into ITextSumTax by the same rules: blank counts as zero, two
    ''' blanks clear the total, and a negative sum changes nothing. Example: 1,500.00 and 500.00
    ''' give 2000.
    ''' </summary>
    Private Sub SumTax()
        Dim TotRMF As Double
        Dim TotLTF As Double
        Dim TotSumAll As Double

        If Not ITextTax1.Text = "" Then
            TotRMF = ITextTax1.Text
        Else
            TotRMF = 0
        End If

        If Not ITextTax2.Text = "" Then
            TotLTF = ITextTax2.Text
        Else
            TotLTF = 0
        End If

        TotSumAll = TotRMF + TotLTF


        If ITextTax1.Text = "" And ITextTax2.Text = "" Then
            ITextSumTax.Text = ""
        Else
            If Not TotSumAll < 0 Then
                ITextSumTax.Text = TotSumAll
                ITextSumTax.SetFormat("#,##0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as SumTax for the Spo tax fields ITextTax1Spo and ITextTax2Spo, written to
    ''' ITextSumTaxSpo.
    ''' </summary>
    Private Sub SumTaxSpo()
        Dim TotRMF As Double
        Dim TotLTF As Double
        Dim TotSumAll As Double

        If Not ITextTax1Spo.Text = "" Then
            TotRMF = ITextTax1Spo.Text
        Else
            TotRMF = 0
        End If

        If Not ITextTax2Spo.Text = "" Then
            TotLTF = ITextTax2Spo.Text
        Else
            TotLTF = 0
        End If

        TotSumAll = TotRMF + TotLTF


        If ITextTax1Spo.Text = "" And ITextTax2Spo.Text = "" Then
            ITextSumTaxSpo.Text = ""
        Else
            If Not TotSumAll < 0 Then
                ITextSumTaxSpo.Text = TotSumAll
                ITextSumTaxSpo.SetFormat("#,##0.00")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Derives one group's net figure by subtracting its 65 field from its NoExc field: iText65
    ''' from ITextCurrency9 for "RMF", and iText65L from ITextCurrency20 for "LTF". It then
    ''' recomputes SumAmt. Any other send value does nothing.
    ''' </summary>
    Private Sub DiffAf65(ByVal send As String)

        Dim TotAmt As Double
        Dim DifAf65 As Double
        Dim FldAf65 As Double


        If send = "RMF" Then
            If Not iText65.Text = "" Then
                DifAf65 = iText65.Text
            Else
                DifAf65 = 0
            End If

            If Not ITextCurrency9.Text = "" Then
                TotAmt = ITextCurrency9.Text
            Else
                TotAmt = 0
            End If

            ' Example: ITextCurrency9 = 100,000 and iText65 = 30,000 give 70000. With iText65 =
            ' 120,000 the result is -20000, which takes the branch below.
            FldAf65 = TotAmt - DifAf65

            ' A negative difference is floored at 0.00 whether or not the income field has text;
            ' the income check applies only to non-negative results.
            If FldAf65 < 0 Then

                iTextAf65.Text = "0.00"

            Else
                ' A non-negative result is shown only when ITextCurrency1, saved as f408R_Inc, has
                ' text. Otherwise the net field is cleared, and SumAmt reads it as zero.
                If Not ITextCurrency1.Text = "" Then
                    iTextAf65.Text = TotAmt - DifAf65
                    iTextAf65.SetFormat("#,##0.00")
                Else
                    iTextAf65.Text = ""
                End If
            End If
            ' This runs after the net field is set, so the total reflects the new value.
            SumAmt()
        End If

        ' Mirrors the RMF branch with iText65L, ITextCurrency20 and ITextCurrency28, writing
        ' iTextAf65L.
        If send = "LTF" Then
            If Not iText65L.Text = "" Then
                DifAf65 = iText65L.Text
            Else
                DifAf65 = 0
            End If

            If Not ITextCurrency20.Text = "" Then
                TotAmt = ITextCurrency20.Text
            Else
                TotAmt = 0
            End If

            FldAf65 = TotAmt - DifAf65

            If FldAf65 < 0 Then
                iTextAf65L.Text = "0.00"
            Else
                If Not ITextCurrency28.Text = "" Then
                    iTextAf65L.Text = TotAmt - DifAf65
                    iTextAf65L.SetFormat("#,##0.00")
                Else
                    iTextAf65L.Text = ""
                End If
            End If
            SumAmt()
        End If


    End Sub

    ''' <summary>
    ''' Same calculation as DiffAf65 for the Spo column. "RMF" subtracts iText65Spo from
    ''' ITextCurrency10, gated on ITextCurrency2, into iTextAf65Spo. "LTF" subtracts iText65SpoL
    ''' from ITextCurrency19, gated on ITextCurrency27, into iTextAf65LSpo. Both branches finish
    ''' with SumAmtSpo.
    ''' </summary>
    Private Sub DiffAf65Spo(ByVal send As String)

        Dim TotAmt As Double
        Dim DifAf65 As Double
        Dim FldAf65 As Double


        If send = "RMF" Then
            If Not iText65Spo.Text = "" Then
                DifAf65 = iText65Spo.Text
            Else
                DifAf65 = 0
            End If

            If Not ITextCurrency10.Text = "" Then
                TotAmt = ITextCurrency10.Text
            Else
                TotAmt = 0
            End If

            FldAf65 = TotAmt - DifAf65

            If FldAf65 < 0 Then
                iTextAf65Spo.Text = "0.00"
            Else
                If Not ITextCurrency2.Text = "" Then
                    iTextAf65Spo.Text = TotAmt - DifAf65
                    iTextAf65Spo.SetFormat("#,##0.00")
                Else
                    iTextAf65Spo.Text = ""
                End If
            End If
            SumAmtSpo()
        End If

        If send = "LTF" Then
            If Not iText65SpoL.Text = "" Then
                DifAf65 = iText65SpoL.Text
            Else
                DifAf65 = 0
            End If

            If Not ITextCurrency19.Text = "" Then
                TotAmt = ITextCurrency19.Text
            Else
                TotAmt = 0
            End If

            FldAf65 = TotAmt - DifAf65

            If FldAf65 < 0 Then
                iTextAf65LSpo.Text = "0.00"
            Else
                If Not ITextCurrency27.Text = "" Then
                    iTextAf65LSpo.Text = TotAmt - DifAf65
                    iTextAf65LSpo.SetFormat("#,##0.00")
                Else
                    iTextAf65LSpo.Text = ""
                End If
            End If
            SumAmtSpo()
        End If
    End Sub


    ''' <summary>
    ''' Checks that one group's Exc and NoExc entries add up to no more than its Diff entry:
    ''' ITextCurrency7 + ITextCurrency9 against ITextCurrency5 for "RMF", and ITextCurrency22 +
    ''' ITextCurrency20 against ITextCurrency24 for "LTF". FldName names the control just edited and
    ''' decides which control is cleared and focused when the check fails.
    ''' </summary>
    Private Sub DiffCal(ByVal FldName As String, ByVal send As String)
        Dim DeductAmt As Double
        Dim IncAmt As Double
        Dim NoExc As Double
        Dim Abt65 As Double
        Dim SumAmt As Double

        If send = "RMF" Then

            If Not ITextCurrency7.Text = "" Then
                DeductAmt = ITextCurrency7.Text
            Else
                DeductAmt = 0
            End If

            If Not ITextCurrency9.Text = "" Then
                IncAmt = ITextCurrency9.Text
            Else
                IncAmt = 0
            End If

            If Not ITextCurrency5.Text = "" Then
                NoExc = ITextCurrency5.Text
            Else
                NoExc = 0
            End If


            If Not iText65.Text = "" Then
                Abt65 = iText65.Text
            Else
                Abt65 = 0
            End If

            ' Rounding to two places keeps the sum comparable with the entered values; without it,
            ' a sum such as 0.1 + 0.2 would not equal 0.3 exactly.
            SumAmt = Math.Round(DeductAmt + IncAmt, 2)

            ' An excess is rejected whichever field was edited, and E0074 is passed to Msg.Show.
            ' Any FldName other than ITextCurrency7 clears ITextCurrency9.
            If SumAmt > NoExc Then
                Msg.Show("E0074", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                If FldName = "ITextCurrency7" Then
                    ITextCurrency7.Text = ""
                    ITextCurrency7.Focus()
                Else
                    ITextCurrency9.Text = ""
                    ITextCurrency9.Focus()
                End If
            Else
                ' When ITextCurrency9 is the edited field, the sum must equal ITextCurrency5
                ' exactly, so a smaller sum is rejected too. Example: with ITextCurrency5 =
                ' 100,000 and ITextCurrency7 = 40,000, entering 60,000 passes and DiffAf65 runs,
                ' while entering 50,000 gives 90,000, which is rejected and cleared. A sum below
                ' the limit after editing ITextCurrency7 is accepted with no further action.
                If FldName = "ITextCurrency9" Then
                    If SumAmt = NoExc Then
                    Else
                        Msg.Show("E0074", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextCurrency9.Text = ""
                        ITextCurrency9.Focus()
                        ' Leaving here skips DiffAf65, so the net figure is not recomputed from
                        ' the cleared field.
                        Exit Sub
                    End If
                    DiffAf65("RMF")
                End If
                If FldName = "ITextCurrency7" Then

                End If

                If FldName = "ITextCurrency9" Then

                End If
            End If
        End If

        ' Mirrors the RMF branch with ITextCurrency22, ITextCurrency20 and ITextCurrency24,
        ' passing E0076 instead. DiffAf65("LTF") runs only when an edit to ITextCurrency20 makes
        ' the sum equal ITextCurrency24.
        If send = "LTF" Then

            If Not ITextCurrency22.Text = "" Then
                DeductAmt = ITextCurrency22.Text
            Else
                DeductAmt = 0
            End If

            If Not ITextCurrency20.Text = "" Then
                IncAmt = ITextCurrency20.Text
            Else
                IncAmt = 0
            End If

            If Not ITextCurrency24.Text = "" Then
                NoExc = ITextCurrency24.Text
            Else
                NoExc = 0
            End If


            If Not iText65L.Text = "" Then
                Abt65 = iText65L.Text
            Else
                Abt65 = 0
            End If

            SumAmt = Math.Round(DeductAmt + IncAmt, 2)

            If SumAmt > NoExc Then
                Msg.Show("E0076", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                If FldName = "ITextCurrency22" Then
                    ITextCurrency22.Text = ""
                    ITextCurrency22.Focus()
                Else
                    ITextCurrency20.Text = ""
                    ITextCurrency20.Focus()
                End If
            Else
                If FldName = "ITextCurrency20" Then
                    If SumAmt = NoExc Then
                    Else
                        Msg.Show("E0076", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextCurrency20.Text = ""
                        ITextCurrency20.Focus()
                        Exit Sub
                    End If
                    DiffAf65("LTF")
                End If
                If FldName = "ITextCurrency22" Then

                End If

                If FldName = "ITextCurrency20" Then

                End If
            End If
        End If
    End Sub


End Class
