' Validation and clean-up helpers for a form that holds two parallel sets of twenty input
' controls: taxPayer for the income earner and taxPayerSpo for the spouse. Checks load one set
' into iFld, compare its amounts with iFld(0) and with fixed limits, show a coded message through
' Msg.Show, and clear the offending control. iFld(8) is rebuilt as the sum of iFld(19), iFld(5),
' iFld(6) and iFld(7), where iFld(19) is derived from iFld(4). Two routines set the 65 amount
' columns of the PND4012 table to null in the SQLite database at Flag.DBPath, either for both
' owners or for one.
Imports Material.Utilities
Imports Material.DB
Imports SkitDAO

Partial Public Class FrmC1C2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the non-empty controls among the twenty taxPayer fields, plus the twenty spouse
    ''' fields when Flag.SpoHave is set, and sets pageInput to True if at least one of them has
    ''' text.
    ''' </summary>
    Private Function chkPageInput() As Boolean
        Dim chk As Boolean
        Dim nText = 0
        If Flag.SpoHave Then
            For i = 0 To 19
                If taxPayer(i).Text <> "" Then
                    nText += 1
                End If
            Next
            For j = 0 To 19
                If taxPayerSpo(j).Text <> "" Then
                    nText += 1
                End If
            Next
        Else
            For i = 0 To 19
                If taxPayer(i).Text <> "" Then
                    nText += 1
                End If
            Next
        End If

        If nText > 0 Then
            pageInput = True
        Else
            pageInput = False
        End If
        Return chk
    End Function

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Dim key As Integer
        ' Chr(13) is passed as the format argument so the W0001 text can break onto a new line.
        ' Only an OK answer clears the form, but btAttach is disabled either way.
        Dim msg0001 As String = String.Format(Msg.MsgCode("W0001"), Chr(13))
        key = MsgBox(msg0001, MsgBoxStyle.OkCancel, "")

        If key = vbOK Then
            ClearAll()
        End If
        btAttach.Enabled = False
    End Sub

#Region "function"
    ''' <summary>
    ''' Any value CDec cannot convert, such as empty text or Nothing, gives 0 instead of an
    ''' exception.
    ''' </summary>
    Public Function ChkNTO(ByVal obj As Object) As Decimal
        Try
            Return CDec(obj)
        Catch ex As Exception
            Return 0
        End Try
    End Function


    Private Sub delDBfld65()
        Dim db As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)
        ' With no WHERE clause, every row of PND4012 has all four 65 amount columns, for earner
        ' and spouse, set to null.
        db.ExecuteNonQuery("update PND4012 set  f401_65Amt = null,f401_65AmtSpo = null,f402_65Amt = null ,f402_65AmtSpo = null")
    End Sub

    Private Sub txtNull(own As String)
        ' "Inc" selects the earner's fields and any other value selects the spouse's. iFld is left
        ' pointing at the chosen set, and iFld(3) is blanked only when both iFld(0) and iFld(2)
        ' are empty.
        If own = "Inc" Then
            iFld = taxPayer
        Else
            iFld = taxPayerSpo
        End If
        If iFld(0).Text = "" And iFld(2).Text = "" Then
            iFld(3).Text = ""

        End If
    End Sub

    Private Function chkExc402() As Boolean
        ' Only the earner's fields are checked here: a taxPayer(12) larger than taxPayer(10) is
        ' cleared and the method returns False.
        If taxPayer(12).ValueDbl > taxPayer(10).ValueDbl Then
            Msg.Show("E0053", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            taxPayer(12).Text = ""
            Return False

        End If
        Return True
    End Function

    Private Function chkExc() As Boolean
        Dim chk As Boolean = True
        Dim r As Integer = 1
        ' The spouse pass runs only when Flag.SpoIncomeType is 1. Otherwise r stays 1 and only the
        ' earner is checked.
        If Flag.SpoIncomeType = 1 Then
            r = 2
        End If
        Dim owner As String

        For n = 1 To r
            If n = 1 Then iFld = taxPayer : owner = "Inc"
            If n = 2 Then iFld = taxPayerSpo : owner = "Spo"
            ' An iFld(2) larger than iFld(0) ends the whole check at once with False. If this
            ' happens in the earner pass, the spouse pass never runs.
            If iFld(2).ValueDbl > iFld(0).ValueDbl Then
                If owner = "Inc" Then
                    Msg.Show("E0053", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Else : Msg.Show("E0053", "ของคู่สมรส", "ข้อความปฏิเสธ")
                End If
                iFld(2).Text = ""
                Return False
            End If
            For m = 5 To 7
                ' A field from 5 to 7 is cleared only when it reaches iFld(0) and the total in
                ' iFld(8) also exceeds iFld(0). These clears do not change the returned result.
                If iFld(m).ValueDbl >= iFld(0).ValueDbl AndAlso iFld(8).ValueDbl > iFld(0).ValueDbl Then
                    If owner = "Inc" Then
                        If m = 5 Then Msg.Show("E0089", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        If m = 6 Then Msg.Show("E0092", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        If m = 7 Then Msg.Show("E0096", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Else
                        If m = 5 Then Msg.Show("E0089", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        If m = 6 Then Msg.Show("E0092", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        If m = 7 Then Msg.Show("E0096", "ของคู่สมรส", "ข้อความปฏิเสธ")
                    End If

                    iFld(m).Text = ""
                End If
            Next

            ' Example: with iFld(0) at 1,000,000 the 15 percent cap is 150,000, so an iFld(4) of
            ' 200,000 is rejected with E0177 even though it is under 500,000.
            If iFld(4).ValueDbl > 500000 Or iFld(4).ValueDbl > (iFld(0).ValueDbl) * 0.15 Then
                If owner = "Inc" Then
                    Msg.Show("E0177", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    chk = True
                    iFld(4).Text = ""
                    iFld(19).Text = ""
                Else
                    Msg.Show("E0177", "ของคู่สมรส", "ข้อความปฏิเสธ")
                    chk = True
                    iFld(4).Text = ""
                    iFld(19).Text = ""
                End If
            ElseIf iFld(5).ValueDbl > 500000 And iFld(4).text = "" And iFld(6).text = "" Then
                If owner = "Inc" Then
                    Msg.Show("E0090", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    chk = True
                    iFld(5).Text = ""
                    iFld(19).Text = ""
                Else
                    Msg.Show("E0090", "ของคู่สมรส", "ข้อความปฏิเสธ")
                    chk = True
                    iFld(5).Text = ""
                    iFld(19).Text = ""
                End If
            ElseIf iFld(6).ValueDbl > 500000 And iFld(4).text = "" And iFld(5).text = "" Then
                If owner = "Inc" Then
                    Msg.Show("E0093", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    chk = True
                    iFld(6).Text = ""
                    iFld(19).Text = ""
                Else
                    Msg.Show("E0093", "ของคู่สมรส", "ข้อความปฏิเสธ")
                    chk = True
                    iFld(6).Text = ""
                    iFld(19).Text = ""
                End If
            Else
                ' chk is cleared only on the first pass, so a failure from either owner is kept
                ' through the remaining pass.
                If n = 1 Then chk = False
            End If

            ' iFld(19) tracks iFld(4) less 10,000. An iFld(4) of 25,000 gives 15,000, and 10,000
            ' or less empties the field.
            Dim amt As Decimal = 0
            Dim incm As Decimal = iFld(19).ValueDbl
            Dim prvd As Decimal = 0
            If iFld(4).ValueDbl > 10000 Then
                If incm <> (iFld(4).ValueDbl - 10000) Then
                    iFld(19).text = iFld(4).ValueDbl - 10000
                End If
            Else
                iFld(19).text = ""
            End If

            If iFld(19).text <> "" Then
                amt += iFld(19).ValueDbl
            End If

            If iFld(5).text <> "" Then
                amt += iFld(5).ValueDbl
            End If

            If iFld(6).text <> "" Then
                amt += iFld(6).ValueDbl
            End If

            If iFld(7).text <> "" Then
                amt += iFld(7).ValueDbl
            End If

            ' A zero sum empties iFld(8) rather than showing 0.
            If amt > 0 Then
                iFld(8).Text = amt
                iFld(8).setFormat()
            Else
                iFld(8).Text = ""
            End If

            Dim prvdate As Decimal = iFld(4).ValueDbl + iFld(5).ValueDbl + iFld(6).ValueDbl

            If iFld(4).ValueDbl > 500000 And iFld(5).text = "" And iFld(6).text = "" Then
                Msg.Show("E0093", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If

            ' Example: 300,000 + 150,000 + 100,000 = 550,000, which is over 500,000, so iFld(4)
            ' and iFld(19) are cleared and Exit For skips any remaining spouse pass.
            If prvdate > 500000 Then
                If owner = "Inc" Then
                    Msg.Show("E0084", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    chk = True
                    iFld(4).Text = ""
                    iFld(19).Text = ""
                    Exit For
                Else
                    Msg.Show("E0084", "ของคู่สมรส", "ข้อความปฏิเสธ")
                    chk = True
                    iFld(4).Text = ""
                    iFld(19).Text = ""
                    Exit For
                End If

            End If

        Next

        ' A True chk means some check failed, so the function returns False.
        If chk Then
            Return False
        Else
            Return True
        End If


    End Function

    'ลบการบันทึกรายการลดหย่อน ม.65ตร
    Private Sub UpdateExc65(own As String)
        Dim db As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)
        ' "Inc" nulls only the earner columns and "Spo" only the spouse columns. Any other value
        ' runs no update.
        If own = "Inc" Then
            db.ExecuteNonQuery("update PND4012 set  f401_65Amt = null, f402_65Amt = null")

        ElseIf own = "Spo" Then
            db.ExecuteNonQuery("update PND4012 set  f401_65AmtSpo = null, f402_65AmtSpo = null")

        End If

    End Sub
#End Region

#Region "Control Event"


    Private Sub chkBillion(sender As Object, e As EventArgs)

        Dim idx As Integer = getIndex(sender.Name)
        Dim cName As String = Strings.Right(sender.Name, 3)
        ' The sender is read late-bound, so this handler expects a control that exposes Value,
        ' Text and Focus. Values from 1,000,000,000 to 3,000,000,000 only raise a warning, while
        ' anything above that is rejected, emptied and given focus again.
        If sender.Value >= 1000000000 And sender.Value <= 3000000000 Then
            Msg.Show("W0037", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
        End If
        If sender.Value > 3000000000 Then
            Msg.Show("E0548", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.text = ""
            sender.focus()
        End If
    End Sub

    Private Sub txtPrvdFundInc_TextChanged(sender As Object, e As EventArgs) Handles txtPrvdFundInc.TextChanged

    End Sub




#End Region

End Class
