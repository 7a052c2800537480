''' <summary>
''' Validates the 13-digit personal ID and the 10-digit tax ID entered on the forms, and checks
''' day-month-year strings whose years are Buddhist-era. ChkHumanID_Income_Alert calls ChkHumanID,
''' which screens list and pattern rules and then hands the checksum to ChkNID or ChkTIN. Rule
''' failures are signalled by throwing Exception with short code messages, which the alert wrapper
''' turns into Msg.Show codes. BirthdayThinkYear and ChkDate share one parse path: strip slashes,
''' split DDMMYYYY, range-check, build English text through MName for DateValue, then DateDiff
''' against a fixed reference date.
''' </summary>
Module Human
#Region "Public Metode"

    ''' <summary>
    ''' Mod-11 check over the first twelve digits, compared with the thirteenth.
    ''' </summary>
    Public Function ChkNID(ByVal Pin As String) As Boolean
        Dim Pinx As Integer = 13
        Dim Check As String
        Dim sumId, i As Integer
        sumId = 0
        i = 0
        ' A blank value passes, so callers may treat an empty field as valid. A non-empty value
        ' shorter than 13 characters fails.
        If Pin.Length < 13 And Pin.Length > 0 Then Return False
        If Pin.Length = 0 Then Return True
        ' Weights run from 13 down to 2. Integer.Parse throws on any non-digit character.
        For i = 0 To Pin.Length - 2
            sumId = sumId + (Integer.Parse(Pin(i)) * Pinx)
            Pinx = Pinx - 1
        Next
        ' 11 - (sum Mod 11) ranges from 1 to 11. The two-digit results keep only their second
        ' character, so remainder 1 gives "10" and expects 0, while remainder 0 gives "11" and
        ' expects 1. A remainder of 3 gives 8.
        Dim ch As Integer = (11 - (sumId Mod 11))
        Check = ch.ToString
        If (Check.Length > 1) Then
            Check = Check.Substring(1, 1)
        End If
        If Check = Pin(12) Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Weighted mod-10 check: digits at even positions 0 to 8 count three times, odd positions
    ''' count once, and the result is compared with the tenth digit. CInt throws on a non-digit.
    ''' </summary>
    Public Function ChkTIN(ByVal CodeString) As Boolean
        Dim odd, even, i As Integer
        Dim a As String = CodeString
        Dim CodeInt(10) As Integer
        For i = 0 To a.Length - 2
            CodeInt(i) = CInt(a(i).ToString)
            If i Mod 2 = 0 Then
                odd = odd + CodeInt(i)
            Else
                even = even + CodeInt(i)
            End If
        Next
        ' For 1234567895 the even positions sum to 25 and the odd positions to 20, giving 75+20 =
        ' 95. Then (10 - 5) Mod 10 = 5 matches the last digit. The outer Mod 10 turns a result of
        ' 10 into 0.
        i = (3 * odd) + even
        i = (10 - (i Mod 10)) Mod 10
        If i.ToString = a(9).ToString Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Wraps ChkHumanID for form input, showing a message and returning False on any rejection.
    ''' When IncomeFlag is True it also refuses the filer's or spouse's own ID.
    ''' </summary>
    Public Function ChkHumanID_Income_Alert(ByVal HumanID As String, Optional ByVal OwnPinSide As String = "ผู้มีเงินได้", Optional ByVal IncomeFlag As Boolean = True, Optional ByVal IncomePage As String = "", Optional ByVal FristWordBlackList As ArrayList = Nothing) As Boolean
        Try
            If ChkHumanID(HumanID, FristWordBlackList) Then
                If IncomeFlag = True Then
                    ' Flag.inc and Flag.spo must be assigned here. Otherwise the resulting
                    ' exception matches no case below and the call returns False without a
                    ' message.
                    If HumanID = Flag.inc._id Then
                        Msg.Show("E0081", "ของผู้มีเงินได้", Flag.problem)
                        Return False
                    End If
                    If HumanID = Flag.spo._id Then

                        Msg.Show("E0081", "ของคู่สมรส", Flag.problem)
                        Return False
                    End If

                End If
            Else
                'กรอกรหัสผิด
                Dim msgCode As String = IIf(HumanID.Length = 10, "E0300", "E0300")
                Msg.Show(msgCode, OwnPinSide, Flag.problem)
                Return False
            End If
        Catch ex As Exception
            ' Maps ChkHumanID's exception codes to messages: blacklist, repeated-digit and
            ' first-word rejections share E0299, and a bad length gives E0253. Any other
            ' exception, such as a parse failure, shows nothing but still returns False.
            Select Case ex.Message
                Case "EF"
                    Msg.Show("E0299", OwnPinSide, Flag.problem)
                Case "EF099x"
                    Msg.Show("E0299", OwnPinSide, Flag.problem)
                Case "EB", "EC"
                    Msg.Show("E0299", OwnPinSide, Flag.problem)
                Case "EL"
                    Msg.Show("E0253", OwnPinSide, Flag.problem)
            End Select
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns the checksum result for IDs of length 13 or 10, and throws EL for any other length.
    ''' Rejections by rule are thrown rather than returned, so callers must catch.
    ''' </summary>
    Public Function ChkHumanID(ByVal HumanID As String, Optional ByVal FristWordBlackList As ArrayList = Nothing, Optional ByVal AllowList As ArrayList = Nothing, Optional ByVal BackList As ArrayList = Nothing) As Boolean
        If HumanID.Length = 13 Or HumanID.Length = 10 Then
            ' The fixed entries are added to any list the caller passes. An exact match with any
            ' entry throws EB.
            If BackList Is Nothing Then BackList = New ArrayList
            BackList.Add("1111111111119")
            BackList.Add("1111111111")
            BackList.Add("2222222222")
            BackList.Add("3333333333")
            BackList.Add("4444444444")
            BackList.Add("5555555555")
            BackList.Add("6666666666")
            For Each b As String In BackList
                If HumanID = b Then
                    Throw New Exception("EB")
                End If
            Next
            ' Removing every copy of the first character leaves nothing only when all characters
            ' are the same, for example 7777777777, which throws EC.
            If HumanID.Replace(HumanID(0), "").Length = 0 Then
                Throw New Exception("EC")
            End If
            Dim ch As Boolean
            ' An ID that starts with any AllowList prefix skips the first-word blacklist below,
            ' though checksum rules still apply.
            If Not AllowList Is Nothing Then
                For Each b As String In AllowList
                    If HumanID.Substring(0, b.Length) = b Then
                        ch = True
                        Exit For
                    End If
                Next
            End If
            ' An entry applies only when its length equals the ID's. Its x characters are stripped
            ' and the rest is matched as a prefix, so 0991xxxxxx becomes 0991 and throws EF099x,
            ' while other matches throw EF.
            If FristWordBlackList IsNot Nothing And ch = False Then
                For Each b As String In FristWordBlackList
                    If HumanID.Length = b.Length Then
                        b = b.Replace("x", "")
                        If HumanID.Substring(0, b.Length) = b Then
                            If b = "0991" Or b = "0992" Then
                                Throw New Exception("EF099x")
                            End If
                            Throw New Exception("EF")
                        End If
                    End If
                Next


            End If
            If HumanID.Length = 13 Then
                Return ChkNID(HumanID)
            End If
            If HumanID.Length = 10 Then
                Return ChkTIN(HumanID)
            End If
        Else
            Throw New Exception("EL")
        End If
    End Function

    ''' <summary>
    ''' Returns the age in years at the reference date for a DDMMYYYY birth string with a
    ''' Buddhist-era year between min and max. It throws EL!8, EM, EF, EO or BB on failure, and
    ''' DateValue throws on an impossible day.
    ''' </summary>
    Public Function BirthdayThinkYear(ByVal Birth As String) As Integer
        Dim max As Integer = 2561
        Dim min As Integer = 2400
        Dim dateNow As Date = DateValue("Dec 31, 2017")
        Dim getDate As Date
        Dim YY, MM As Integer
        Birth = Birth.Replace("/", "")
        If Birth.Length <> 8 Then
            Throw New Exception("EL!8")
        End If
        YY = CInt(Birth.Substring(4, 4))
        MM = CInt(Birth.Substring(2, 2))
        If MM > 12 Or MM < 0 Then
            Throw New Exception("EM")
        End If
        If YY < min Then
            Throw New Exception("EF")
        End If
        If YY > max Then
            Throw New Exception("EO")
        End If
        ' A day of 00 is accepted as the first of the month. MName likewise maps month 0 to
        ' January.
        Dim DD As String = Birth.Substring(0, 2)
        If DD = "00" Then
            DD = "01"
        End If
        Dim x As String = String.Format("{0} {1}, {2}", MName(MM), DD, (YY - 543).ToString)
        getDate = DateValue(x)
        ' The Year interval of DateDiff counts calendar-year boundaries, so the result is the
        ' reference year minus the Gregorian birth year, regardless of month and day. A birth in
        ' the reference year gives 0 and throws BB.
        Dim i As Integer = CInt(DateDiff(DateInterval.Year, getDate, dateNow))
        If i < 1 Then
            Throw New Exception("BB")
        End If
        Return i
    End Function


    ''' <summary>
    ''' Accepts only years in the min..max range, which is a single year here. It never returns
    ''' False: any failure is thrown, with BB for a date after the reference year. Unlike
    ''' BirthdayThinkYear, a day of 00 is not remapped, so DateValue rejects it.
    ''' </summary>
    Public Function ChkDate(ByVal DateInput As String) As Boolean
        Dim max As Integer = 2560
        Dim min As Integer = 2560
        Dim dateNow As Date = DateValue("Dec 31, 2017")
        Dim getDate As Date
        Dim YY, MM As Integer
        DateInput = DateInput.Replace("/", "")
        If DateInput.Length <> 8 Then
            Throw New Exception("EL!8")
        End If
        YY = CInt(DateInput.Substring(4, 4))
        MM = CInt(DateInput.Substring(2, 2))
        If MM > 12 Or MM < 0 Then
            Throw New Exception("EM")
        End If
        If YY < min Then
            Throw New Exception("EF")
        End If
        If YY > max Then
            Throw New Exception("EO")
        End If
        Dim DD As String = DateInput.Substring(0, 2)
        Dim x As String = String.Format("{0} {1}, {2}", MName(MM), DD, (YY - 543).ToString)
        getDate = DateValue(x)
        Dim i As Integer = CInt(DateDiff(DateInterval.Year, getDate, dateNow))
        If i < 0 Then
            Throw New Exception("BB")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Gives the English month abbreviation that DateValue parses. Values outside 0 to 12 return an
    ''' empty string, which callers prevent by checking MM first.
    ''' </summary>
    Public Function MName(ByVal MNum As Integer) As String
        Dim m As String = ""
        Select Case MNum

            Case 0
                m = "JAN"
            Case 1
                m = "JAN"
            Case 2
                m = "FEB"
            Case 3
                m = "MAR"
            Case 4
                m = "APR"
            Case 5
                m = "MAY"
            Case 6
                m = "JUN"
            Case 7
                m = "JUL"
            Case 8
                m = "AUG"
            Case 9
                m = "SEP"
            Case 10
                m = "OCT"
            Case 11
                m = "NOV"
            Case 12
                m = "DEC"
        End Select
        Return m
    End Function

#End Region


End Module
