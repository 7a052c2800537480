' Validates deduction amounts typed into the taxpayer box (txtExpInc) and the spouse box
' (txtExpSpo) of rows in T3L, finding each row by its ES.CodeID, and checks 13-character numbers
' typed into rows of T1L and T2L for duplicates. On rejection a method shows a coded message with
' a taxpayer or spouse label, empties the box and returns focus so the user must retype. On
' acceptance it stores the amount and sets a matching flag field. The saving and health checks add
' amounts held in other fields (DblExpPerson, DblInsPerson and so on), so those fields must hold
' current values before these checks run.
Imports Fenvevo.Net.DTypeExtension

Partial Public Class FrmExten
    Inherits Form

    Private BLeSaving As Boolean 'เงินฝากออมทรัพย์
    Private BLeSavingSpo As Boolean 'เงินฝากออมทรัพย์
    Private DblDebitCard As Decimal 'เงินฝาก debit card
    Private DblLimitDebitCard As Decimal 'เงินฝาก debit card
    Private BLeDebitCard As Boolean 'เงินฝาก debit card
    Private DblDebitCardSpo As Decimal 'เงินฝาก debit card
    Private DblLimitDebitCardSpo As Decimal 'เงินฝาก debit card
    Private BLeDebitCardSpo As Boolean 'เงินฝาก debit card
    Private BLeBuyHealth As Boolean 'ค่าเบี้ยประกันสุขภาพ
    Private BLeBuyHealthSpo As Boolean 'ค่าเบี้ยประกันน้ำคู่สมรส

    ''' <summary>
    ''' Skips the check when the box is empty, 0 or 0.00, and otherwise keeps the taxpayer amount
    ''' within 432 to 5184 inclusive. For example, 400 gives E0195 and 6000 gives E0194, and either
    ''' one clears the box. It stores nothing.
    ''' </summary>
    Private Sub ChkSelfSpoSocialInsurance()
        Dim TL = From x In T3L Where x.ES.CodeID = "SelfSpoSocialInsurance"
        If TL.Count > 0 AndAlso Util.ChkNull(TL(0).txtExpInc.Text) <> "" Then
            If TL(0).txtExpInc.Text = "0.00" Or TL(0).txtExpInc.Text = "0" Then
                Exit Sub
            End If
            If TL(0).txtExpInc.ValueDbl < 432 Then
                Msg.Show("E0195", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                TL(0).txtExpInc.Clear()
                TL(0).txtExpInc.Focus()

            ElseIf TL(0).txtExpInc.ValueDbl > 5184 Then
                Msg.Show("E0194", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                TL(0).txtExpInc.Clear()
                TL(0).txtExpInc.Focus()
            End If
        End If
    End Sub
    Private Sub ChkDebitCard()
        Dim StrSql = "select * from taxdeduction "

        ' The flag and amount are reset first, so an empty, missing or rejected entry leaves the
        ' debit card deduction at zero and unflagged.
        BLeDebitCard = False
        DblDebitCard = 0
        Dim TL = From x In T3L Where x.ES.CodeID = "DebitCard"
        If TL.Count > 0 AndAlso Util.ChkNull(TL(0).txtExpInc.Text) <> "" Then

            ' The fixed 3000000000 cap is tested before the limit in DblLimitDebitCard, so an
            ' amount over both reports E1145, not E1124.
            If TL(0).txtExpInc.ValueDbl > 3000000000 Then
                Msg.Show("E1145", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                TL(0).txtExpInc.Clear()
                TL(0).txtExpInc.Focus()
            ElseIf TL(0).txtExpInc.ValueDbl > DblLimitDebitCard Then
                Msg.Show("E1124", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                TL(0).txtExpInc.Clear()
                TL(0).txtExpInc.Focus()
            Else
                ' Amounts from 1000000000 up to the limit are still accepted, because W1144 is
                ' only a warning. For example, with a limit of 2000000000, an entry of 1500000000
                ' shows W1144 and is stored.
                If TL(0).txtExpInc.ValueDec >= 1000000000 Then
                    Msg.Show("W1144", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                End If
                BLeDebitCard = True
                DblDebitCard = TL(0).txtExpInc.ValueDbl
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like ChkDebitCard on the same row with the same order of checks, but reads txtExpSpo,
    ''' compares with DblLimitDebitCardSpo and writes the Spo fields.
    ''' </summary>
    Private Sub ChkDebitCardSpo()
        Dim StrSql = "select * from taxdeduction "

        BLeDebitCardSpo = False
        DblDebitCardSpo = 0
        Dim TL = From x In T3L Where x.ES.CodeID = "DebitCard"
        If TL.Count > 0 AndAlso Util.ChkNull(TL(0).txtExpSpo.Text) <> "" Then
            If TL(0).txtExpSpo.ValueDbl > 3000000000 Then
                Msg.Show("E1145", "คู่สมรส", "ข้อความปฏิเสธ")
                TL(0).txtExpSpo.Clear()
                TL(0).txtExpSpo.Focus()
            ElseIf TL(0).txtExpSpo.ValueDbl > DblLimitDebitCardSpo Then
                Msg.Show("E1124", "คู่สมรส", "ข้อความปฏิเสธ")
                TL(0).txtExpSpo.Clear()
                TL(0).txtExpSpo.Focus()
            Else
                If TL(0).txtExpSpo.ValueDec >= 1000000000 Then
                    Msg.Show("W1144", "คู่สมรส", "ข้อความปฏิเสธ")
                End If
                BLeDebitCardSpo = True
                DblDebitCardSpo = TL(0).txtExpSpo.ValueDbl
            End If
        End If
    End Sub
    Private Sub ChkBuyHealth()
        Dim StrSql = "select * from taxdeduction "
        ' Reset first so that only an accepted amount leaves BLeBuyHealth true.
        BLeBuyHealth = False
        DblBuyHealth = 0
        Dim TL = From x In T3L Where x.ES.CodeID = "BuyHealthInsurance"
        If TL.Count > 0 AndAlso Util.ChkNull(TL(0).txtExpInc.Text) <> "" Then

            If TL(0).txtExpInc.ValueDbl > TL(0).ES.LimitMax Then
                Msg.Show("E1114", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                TL(0).txtExpInc.Clear()
                TL(0).txtExpInc.Focus()
            ElseIf TL(0).txtExpInc.ValueDec + DblInsPerson > 100000 Then
                Msg.Show("E1115", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                TL(0).txtExpInc.Clear()
                TL(0).txtExpInc.Focus()
            Else
                BLeBuyHealth = True
                DblBuyHealth = TL(0).txtExpInc.ValueDbl

            End If
        End If


    End Sub

    ''' <summary>
    ''' Same as ChkBuyHealth for the spouse box, with DblInsWife as the amount added to the entry.
    ''' </summary>
    Private Sub ChkBuyHealthSpo()
        Dim StrSql = "select * from taxdeduction "
        BLeBuyHealthSpo = False
        DblBuyHealthSpo = 0
        Dim TL = From x In T3L Where x.ES.CodeID = "BuyHealthInsurance"
        If TL.Count > 0 AndAlso Util.ChkNull(TL(0).txtExpSpo.Text) <> "" Then
            If TL(0).txtExpSpo.ValueDbl > TL(0).ES.LimitMax Then
                Msg.Show("E1114", "คู่สมรส", "ข้อความปฏิเสธ")
                TL(0).txtExpSpo.Clear()
                TL(0).txtExpSpo.Focus()
            ElseIf TL(0).txtExpSpo.ValueDec + DblInsWife > 100000 Then
                Msg.Show("E1115", "คู่สมรส", "ข้อความปฏิเสธ")
                TL(0).txtExpSpo.Clear()
                TL(0).txtExpSpo.Focus()
            Else
                BLeBuyHealthSpo = True
                DblBuyHealthSpo = TL(0).txtExpSpo.ValueDbl

            End If
        End If

    End Sub
    Private Sub ChkSaving()
        Dim TL = From x In T3L Where x.ES.CodeID = "saving"
        If TL.Count > 0 AndAlso Util.ChkNull(TL(0).txtExpInc.Text) <> "" Then

            ' The 500000 cap covers this entry plus DblExpPerson, DblBamnanPerson and
            ' DblRMFPerson. For example, an entry of 100000 with the other three summing to 450000
            ' totals 550000 and is rejected.
            If TL(0).txtExpInc.ValueDbl + DblExpPerson + DblBamnanPerson + DblRMFPerson > 500000 Then
                Msg.Show("E0084", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                DblSaving = 0
                BLeSaving = False
                TL(0).txtExpInc.Text = ""
                TL(0).txtExpInc.Focus()
                Exit Sub
            End If
            BLeSaving = True
            DblSaving = TL(0).txtExpInc.ValueDbl
            ' Accepted amounts are redisplayed with thousands separators and two decimals.
            TL(0).txtExpInc.SetFormat("#,##0.00")
        Else
            DblSaving = 0
        End If

    End Sub

    ''' <summary>
    ''' Spouse version of ChkSaving, which adds DblExpWife, DblBamnanWife and DblRMFWife to the
    ''' spouse entry.
    ''' </summary>
    Private Sub ChkSavingSpo()
        Dim TL = From x In T3L Where x.ES.CodeID = "saving"
        If TL.Count > 0 AndAlso Util.ChkNull(TL(0).txtExpSpo.Text) <> "" Then

            If TL(0).txtExpSpo.ValueDbl + DblExpWife + DblBamnanWife + DblRMFWife > 500000 Then
                Msg.Show("E0084", "คู่สมรส", "ข้อความปฏิเสธ")
                DblSavingSpo = 0
                BLeSavingSpo = False
                TL(0).txtExpSpo.Text = ""
                TL(0).txtExpSpo.Focus()
                Exit Sub
            End If
            BLeSavingSpo = True
            DblSavingSpo = TL(0).txtExpSpo.ValueDbl
            TL(0).txtExpSpo.SetFormat("#,##0.00")
        Else
            DblSavingSpo = 0
        End If

    End Sub
    ''' <summary>
    ''' Returns False after showing the message, clearing sender and refocusing it when a duplicate
    ''' is found, and returns True otherwise, including whenever sender does not hold exactly 13
    ''' characters. sender is late-bound, so it must expose TextLength, Text, Tag, Clear and Focus.
    ''' </summary>
    Private Function ChkPinDup(sender As Object, ObjID As String) As Boolean
        If sender.TextLength = 13 Then
            Dim er = ""
            Dim Bl As Boolean = False
            ' For the "son" key only T2L rows are searched, giving E1045, and any other key
            ' searches T1L rows, giving E1046. Each loop keeps going after a match, so a later
            ' match simply sets the same code again.
            If ObjID = "son" Then
                For Each x In T2L
                    Dim B = (From y In x.Controls.OfType(Of Material.Design.iTextNumber) Where y.TextLength = 13 And y.Text = sender.Text)
                    If B.Count > 0 Then
                        er = "E1045"
                    End If
                Next
            Else
                For Each x In T1L
                    Dim B = (From y In x.Controls.OfType(Of Material.Design.iTextNumber) Where y.TextLength = 13 And y.Text = sender.Text)
                    If B.Count > 0 Then
                        er = "E1046"
                    End If
                Next

                ' The T2L cross-check runs only when T2L holds exactly two rows and the T1L search
                ' found nothing.
                If T2L.Count = 2 And er.Length = 0 Then
                    ' Collects every iTextNumber in the T2L rows whose text equals sender's,
                    ' paired with the row that owns it.
                    Dim D = (From x In (From t In T2L From y In t.Controls.OfType(Of Material.Design.iTextNumber)() Select t, y) Where x.y.Text = sender.Text Select x.t, x.y)
                    If D.Count > 1 Then
                        For Each x In D
                            If x.t.ES.CodeID = ObjID Then

                            Else
                                ' E0142 is set when a matching 13-character box sits in a row
                                ' whose CodeID differs from ObjID and the first two matches carry
                                ' different TagID values.
                                If x.y.TextLength = 13 AndAlso D(0).y.TagID <> D(1).y.TagID Then
                                    er = "E0142"
                                End If

                            End If
                        Next
                    End If

                End If
            End If

            If (er.Length > 0) Then
                ' A tag of "inc" picks the taxpayer label, and any other tag picks the spouse
                ' label.
                Dim ct As String = IIf(sender.tag = "inc", "ผู้มีเงินได้", "คู่สมรส")
                Msg.Show(er, ct, "ข้อความปฏิเสธ")
                sender.Clear()
                sender.focus()
                Return False
            End If
        End If
        Return True
    End Function

End Class
