''' <summary>
''' Validates identification numbers and checks the SQLite data before a calculation runs, showing a
''' coded message through Msg.Show for each failed check. Every database helper builds a
''' Material.DB.SQLiteDatabase, points it at Flag.DBPath and reads only the first row of a
''' one-column query aliased or named total. The 13-digit check (mod-11 over weights 13 down to 2)
''' appears in both ChkPinLTFRMF and ChkNIDx. ChkTINx uses a 3/1 weighted mod-10 check for 10-digit
''' numbers and hands 13-digit numbers to ChkNIDx. BeforeCal, the 65 helpers and the income checks
''' read shared state from Flag, and DeleteAll empties the tables those checks read.
''' </summary>
Module Util
    Function ChkPinLTFRMF(ByVal Pin As String) As Boolean
        Dim sumCorrect As Integer = 13
        Dim correct As Integer = 0
        Dim pinx As String
        Dim pincf As String
        Dim sum As Integer = 0

        ' An empty Pin counts as valid and returns True without any further checks.
        If Pin <> "" Then
            ' Substring(0, 4) needs at least four characters, so the caller must pass either an
            ' empty string or a value of at least that length.
            pinx = Pin.Substring(0, 4)
            pincf = Pin.Substring(0, 1)
            If Pin = "0000000000000" Or Pin = "1111111111111" Or Pin = "2222222222222" Or Pin = "3333333333333" Or Pin = "4444444444444" Or Pin = "5555555555555" Or Pin = "6666666666666" Or Pin = "7777777777777" Or Pin = "8888888888888" Or Pin = "9999999999999" Then
                Return False
            ElseIf pinx = "0991" Or pinx = "0992" Then
                Return False
            Else
                ' Only lengths 13 and 10 can pass; every other length ends in the final Else and
                ' returns False.
                If Pin.Length = 13 Then
                    'ถ้าตัวแรก 1-9 ป่สือน
                    If (pincf >= 1 And pincf <= 9) Then
                        Return False
                    End If
                    ' Weights the first 12 digits from 13 down to 2. For "0123456789016" the sum
                    ' is 302, 302 Mod 11 is 5, and 11 - 5 gives 6, which matches the last digit.
                    For correct = 0 To Pin.Length - 2
                        ' Integer.Parse throws on a non-digit character, because no numeric check
                        ' runs before it.
                        sum += Integer.Parse(Pin.Chars(correct)) * sumCorrect
                        sumCorrect -= 1
                    Next
                    Dim totsum As Integer = (11 - (sum Mod 11))
                    Dim ch As String = totsum.ToString
                    ' The two-digit results 10 and 11 keep only their second character, so a
                    ' remainder of 1 expects "0" and a remainder of 0 expects "1".
                    If ch.Length > 1 Then
                        ch = ch.Substring(1, 1)
                    End If

                    If ch = Pin.Chars(12) Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Pin.Length = 10 Then
                    ' Ten-digit values are decided entirely by Human.ChkTIN.
                    If Human.ChkTIN(Pin) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If

        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs every applicable check instead of stopping at the first failure, so the user sees one
    ''' message per missing section. It returns True only when Alert stays at zero.
    ''' </summary>
    Function BeforeCal() As Boolean
        Dim Alert As Integer = 0
        If Flag.Income_1 Then
            If Not ChkMoneyMatra("PND401", "") Then
                Msg.Show("E0056", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Alert += 1
            End If
        End If
        If Flag.Income_2 Then
            If Not ChkMoneyMatra("PND402", "") Then
                Msg.Show("E0058", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Alert += 1
            End If
        End If

        ' Sections C3 to C9 are checked only when their form appears in Flag.NaviMenu. Each form
        ' maps to a fixed income code passed to ChkMoneyMatra; FrmC4_Sheet uses the PND424 table
        ' with no code.
        For Each Navi In Flag.NaviMenu
            If Navi.FormName = "FrmC3" Then
                If Not ChkMoneyMatra("PND403", "T300") Then
                    Msg.Show("E0059", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Alert += 1
                End If
            End If
            If Navi.FormName = "FrmC4A" Then
                If Not ChkMoneyMatra("PND404", "T400") Then
                    Msg.Show("E0060", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Alert += 1
                End If
            End If
            If Navi.FormName = "FrmC4_Sheet" Then
                If Not ChkMoneyMatra("PND424", "") Then
                    Msg.Show("E0127", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Alert += 1
                End If
            End If
            If Navi.FormName = "FrmC5" Then
                If Not ChkMoneyMatra("PND405", "T500") Then
                    Msg.Show("E0061", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Alert += 1
                End If
            End If
            If Navi.FormName = "FrmC6" Then
                If Not ChkMoneyMatra("PND406", "T600") Then
                    Msg.Show("E0062", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Alert += 1
                End If
            End If
            If Navi.FormName = "FrmC7" Then
                If Not ChkMoneyMatra("PND407", "T700") Then
                    Msg.Show("E0063", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Alert += 1
                End If
            End If
            If Navi.FormName = "FrmC8" Then
                If Not ChkMoneyMatra("PND408", "T800") Then
                    Msg.Show("E0064", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Alert += 1
                End If
            End If
            If Navi.FormName = "FrmC9" Then
                If Not ChkMoneyMatra("PND409", "T900") Then
                    Msg.Show("E0065", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Alert += 1
                End If
            End If
        Next


        If Flag.LTF Then
            If Not ChkMoneyMatra("LTF", "") Then
                Msg.Show("E0326", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Alert += 1
            End If
        End If
        If Flag.RMF Then
            If Not ChkMoneyMatra("RMF", "") Then
                Msg.Show("E0327", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                Alert += 1
            End If
        End If

        If Alert > 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Succeeds when the chosen query returns at least one row, whatever the amount in that row. A
    ''' tableName outside the listed cases leaves sql as an empty string.
    ''' </summary>
    Function ChkMoneyMatra(ByVal tableName As String, ByVal CodeTable As String) As Boolean
        Dim DB As New Material.DB.SQLiteDatabase("Config.ini")
        Dim total As Double
        Dim sql As String = ""
        Select Case tableName
            Case "PND401"
                sql = "select f401_Inc as total from PND4012   "
            Case "PND402"
                sql = "select f402_Inc as total from PND4012   "
            Case "PND403", "PND404", "PND405", "PND406", "PND407", "PND408", "PND409"
                ' All of PND403 to PND409 read the shared incometotal table and are told apart
                ' only by codeinc. Single quotes in CodeTable are doubled so the value stays
                ' inside the SQL literal.
                sql = "select incnet as total from incometotal  where  codeinc = '" & Replace(CodeTable, "'", "''") & "' "
            Case "PND424"
                sql = "select f424_TotNet as total from PND424   "
            Case "LTF"
                sql = "select f408L_Inc as total from LTFRMF   "
            Case "RMF"
                sql = "select f408R_Inc as total from LTFRMF   "

        End Select

        ' The database must be pointed at Flag.DBPath before GetDataTable runs; the Config.ini
        ' passed to the constructor is not the data file used here.
        DB.SQLiteDatabase(Flag.DBPath)
        total = 0
        If DB.GetDataTable(sql).Rows.Count > 0 Then
            total = DB.GetDataTable(sql).Rows(0).Item("total")
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' With late binding the object is converted to String on return. A value that cannot convert,
    ''' such as DBNull, throws InvalidCastException and yields "" instead. Nothing passes through as
    ''' Nothing.
    ''' </summary>
    Function ChkNull(ByVal Obj As Object) As String
        Try
            Return Obj
        Catch ex As Exception
            Return ""
        End Try


    End Function
    ''' <summary>
    ''' No row in sum_Person65 counts as a stored total of 0. The check fails only when the new
    ''' amount pushes the total above 190000: stored 150000 plus 50000 gives 200000, so E0052 is
    ''' shown and False returned, while a total of exactly 190000 passes.
    ''' </summary>
    Function ChkPerson65Amt(ByVal DblSend As Double) As Boolean


        'เงินได้

        'จำนวนเงิน
        Dim DB As New Material.DB.SQLiteDatabase("Config.ini")
        Dim Sumtotal As String = "select total from sum_Person65   "
        Dim total As Double
        DB.SQLiteDatabase(Flag.DBPath)
        total = 0
        If DB.GetDataTable(Sumtotal).Rows.Count > 0 Then
            total = DB.GetDataTable(Sumtotal).Rows(0).Item("total")
        End If

        If total + DblSend > 190000 Then
            Msg.Show("E0052", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Return False
        Else
            Return True

        End If
    End Function
    ''' <summary>
    ''' Fails as soon as sum_Person65 holds any positive total, for example when the caller must not
    ''' add an amount once one has been recorded.
    ''' </summary>
    Function ChkPerson65() As Boolean

        'เงินได้
        'จำนวนเงิน
        Dim DB As New Material.DB.SQLiteDatabase("Config.ini")
        Dim Sumtotal As String = "select total from sum_Person65   "
        Dim total As Double
        DB.SQLiteDatabase(Flag.DBPath)
        total = 0
        If DB.GetDataTable(Sumtotal).Rows.Count > 0 Then
            total = DB.GetDataTable(Sumtotal).Rows(0).Item("total")
        End If
        If total > 0 Then
            Msg.Show("E0052", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Return False
        Else
            Return True

        End If
    End Function
    'เช็คเงินได้
    Function ChkMoneyInc() As Boolean

        'เงินได้
        'จำนวนเงิน
        Dim DB As New Material.DB.SQLiteDatabase("Config.ini")
        ' A missing row and a zero total both count as no income and raise E0250 for the earner.
        Dim Sumtotal As String = "select total from paypersonall   "
        Dim total As Double
        DB.SQLiteDatabase(Flag.DBPath)
        total = 0
        If DB.GetDataTable(Sumtotal).Rows.Count > 0 Then
            total = DB.GetDataTable(Sumtotal).Rows(0).Item("total")
        End If
        If total = 0 Then
            Msg.Show("E0250", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Return False
        Else
            Return True

        End If
    End Function
    Function ChkMoneySpo() As Boolean

        'เงินได้
        'จำนวนเงิน
        Dim DB As New Material.DB.SQLiteDatabase("Config.ini")
        ' Mirrors ChkMoneyInc for the spouse table paywifeall, with the spouse label in the E0250
        ' message.
        Dim Sumtotal As String = "select total from paywifeall   "
        Dim total As Double
        DB.SQLiteDatabase(Flag.DBPath)
        total = 0
        If DB.GetDataTable(Sumtotal).Rows.Count > 0 Then
            total = DB.GetDataTable(Sumtotal).Rows(0).Item("total")
        End If
        If total = 0 Then
            Msg.Show("E0250", "คู่สมรส", "ข้อความปฏิเสธ")
            Return False
        Else
            Return True

        End If
    End Function
    ''' <summary>
    ''' Applies the same 190000 ceiling as ChkPerson65Amt to the spouse running total in sum_Wife65.
    ''' </summary>
    Function ChkWife65Amt(ByVal DblSend As Double) As Boolean


        'เงินได้
        'จำนวนเงิน
        Dim DB As New Material.DB.SQLiteDatabase("Config.ini")
        Dim Sumtotal As String = "select total from sum_Wife65   "
        Dim total As Double
        DB.SQLiteDatabase(Flag.DBPath)
        total = 0
        If DB.GetDataTable(Sumtotal).Rows.Count > 0 Then
            total = DB.GetDataTable(Sumtotal).Rows(0).Item("total")
        End If

        If total + DblSend > 190000 Then
            Msg.Show("E0052", "คู่สมรส", "ข้อความปฏิเสธ")
            Return False
        Else
            Return True

        End If
    End Function
    ''' <summary>
    ''' Empties every listed table in one pass and leaves the schema in place. The connection must
    ''' be set to Flag.DBPath first, as on the next line.
    ''' </summary>
    Sub DeleteAll()
        Dim DB As New Material.DB.SQLiteDatabase("Config.ini")
        DB.SQLiteDatabase(Flag.DBPath)
        DB.ExecuteNonQuery("delete from employer")
        DB.ExecuteNonQuery("delete from firstpage")
        DB.ExecuteNonQuery("delete from LTFRMF")
        DB.ExecuteNonQuery("delete from PND4012")
        DB.ExecuteNonQuery("delete from PND424")
        DB.ExecuteNonQuery("delete from PND434_MAS")
        DB.ExecuteNonQuery("delete from PND434_DET")
        DB.ExecuteNonQuery("delete from TaxCal90")
        DB.ExecuteNonQuery("delete from TaxCal91")
        DB.ExecuteNonQuery("delete from TaxDeduction")
        DB.ExecuteNonQuery("delete from incomeObj")
        DB.ExecuteNonQuery("delete from IncomeTotal")
        DB.ExecuteNonQuery("delete from IncomeTrueA")
        DB.ExecuteNonQuery("delete from IncomeTrueB")
        DB.ExecuteNonQuery("delete from pnd409_mas")
        DB.ExecuteNonQuery("delete from pnd409_det")
    End Sub
    ''' <summary>
    ''' Obj is late-bound, so it must expose ValueDbl, Text and SetFormat at run time. A zero value
    ''' shows as a blank box instead of a formatted 0.
    ''' </summary>
    Function SetNullValIsZero(ByVal Obj As Object) As Boolean
        If Obj.ValueDbl = 0 Then
            Obj.Text = ""
        Else
            Obj.SetFormat()
        End If

    End Function
    Function ChkNidTinDuplicate(ByVal Obj As Object) As Boolean
        Dim TextIn As String = Trim(Flag.Nid)
        Dim TextSpo As String = Trim(Flag.NidSpo)
        ' The last three characters of the control name pick the owner: a name ending in Inc is
        ' compared with the earner's Flag.Nid, and any other name with the spouse's Flag.NidSpo.
        Dim winname As String = Right(Obj.Name, 3)
        Dim TypeIn As String = (Obj.ToString)

        If Obj.Text <> "" Then
            If winname = "Inc" Then
                ' The entered text is trimmed, but Flag.Nid and Flag.NidSpo are compared as
                ' stored. A match means the same number was entered again, so E0081 is shown and
                ' False returned.
                If Trim(Obj.Text) = Flag.Nid Then
                    Msg.Show("E0081", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                Else
                    Return True
                End If
            Else
                If Trim(Obj.Text) = Flag.NidSpo Then
                    Msg.Show("E0081", "ของคู่สมรส", "ข้อความปฏิเสธ")
                    Return False
                Else
                    Return True
                End If
            End If
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Converts the late-bound value to Decimal on return and gives 0 when that conversion throws.
    ''' </summary>
    Function ChkNTO(ByVal obj As Object) As Decimal
        Try
            Return obj
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' The parameter Flag hides the global Flag inside this function, so every Flag test here reads
    ''' the passed string. An empty Pin returns Nothing, which a Boolean result turns into False.
    ''' </summary>
    Function ChkNIDx(ByVal Pin As String, ByVal Flag As String) As Boolean
        Dim sumCorrect As Integer = 13
        Dim correct As Integer = 0
        Dim sum As Integer = 0
        Dim pinx As String


        If Pin <> "" Then
            ' Left tolerates strings shorter than four characters, unlike the Substring call in
            ' ChkPinLTFRMF.
            pinx = Left(Pin, 4)

            If Pin = "0000000000000" Or Pin = "1111111111111" Or Pin = "2222222222222" Or Pin = "3333333333333" Or Pin = "4444444444444" Or Pin = "5555555555555" Or Pin = "6666666666666" Or Pin = "7777777777777" Or Pin = "8888888888888" Or Pin = "9999999999999" Then
                Return False
            End If
            ' The 0991 and 0992 prefixes are rejected only when Flag is "4".
            If Flag = "4" Then
                Dim carRegion As String = pinx.Substring(0, 1)
                If pinx = "0991" Or pinx = "0992" Then
                    Return False
                End If
            End If
            ' Unlike ChkPinLTFRMF, any first digit may reach the checksum here. The mod-11 rule
            ' and its two-digit handling match that function.
            If Pin.Length = 13 Then

                For correct = 0 To Pin.Length - 2
                    sum += Integer.Parse(Pin.Chars(correct)) * sumCorrect
                    sumCorrect -= 1

                Next

                Dim totsum As Integer = (11 - (sum Mod 11))
                Dim ch As String = totsum.ToString


                If ch.Length > 1 Then
                    ch = ch.Substring(1, 1)
                End If

                If ch = Pin.Chars(12) Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' The Flag parameter hides the global Flag here as well. An empty CodeString returns Nothing,
    ''' which becomes False.
    ''' </summary>
    Function ChkTINx(ByVal CodeString As String, ByVal Flag As String) As Boolean
        Dim TINStr As String = CodeString
        Dim even, odd As Integer
        Dim correct As Integer
        Dim sum_pin(9) As Integer
        If TINStr <> "" Then
            If Not IsNumeric(TINStr) Then
                Return False
            End If
            If TINStr = "0000000000" Or TINStr = "1111111111" Or TINStr = "1111111111119" Or TINStr = "2222222222" Or TINStr = "3333333333" Or TINStr = "4444444444" Or TINStr = "5555555555" Or TINStr = "6666666666" Or TINStr = "7777777777" Or TINStr = "8888888888" Or TINStr = "9999999999" Then
                Return False
            End If
            If TINStr.Length = 10 Then
                ' With Flag "4", a 10-digit number starting with 1 or 2 is rejected here, so the
                ' second branch below can only be reached with Flag "1" or "2".
                If Flag = "4" Then
                    If TINStr.Substring(0, 1) = "1" Or TINStr.Substring(0, 1) = "2" Then
                        Return False
                    End If
                End If
            End If
            'นิติบุคคล
            If TINStr.Length = 10 And (TINStr.Substring(0, 1) = "3" Or TINStr.Substring(0, 1) = "4") Then
                For correct = 0 To TINStr.Length - 2
                    ' The single-character string is converted into the Integer array. The earlier
                    ' IsNumeric test means ordinary digits reach this point.
                    sum_pin(correct) = TINStr.Chars(correct).ToString
                    If correct Mod 2 = 0 Then
                        even = even + sum_pin(correct)
                    Else
                        odd = odd + sum_pin(correct)
                    End If
                Next
                ' Digits at zero-based positions 0, 2, 4, 6 and 8 are weighted 3, and the others
                ' weighted 1. For "3012345671" even is 19 and odd is 12, giving 69; 10 - 9 is 1,
                ' which matches the last digit. The outer Mod 10 turns a result of 10 into 0.
                correct = 3 * even + odd
                correct = (10 - (correct Mod 10)) Mod 10
                If correct.ToString = TINStr.Chars(9).ToString Then
                    Return True
                Else
                    Return False
                End If
            ElseIf TINStr.Length = 10 And (TINStr.Substring(0, 1) = "1" Or TINStr.Substring(0, 1) = "2") And (Flag = "1" Or Flag = "2") Then
                For correct = 0 To TINStr.Length - 2
                    sum_pin(correct) = TINStr.Chars(correct).ToString
                    If correct Mod 2 = 0 Then
                        even = even + sum_pin(correct)
                    Else
                        odd = odd + sum_pin(correct)
                    End If
                Next
                correct = 3 * even + odd
                correct = (10 - (correct Mod 10)) Mod 10
                If correct.ToString = TINStr.Chars(9).ToString Then
                    Return True
                Else
                    Return False
                End If
            ElseIf TINStr.Length = 13 Then
                ' A 13-digit value is checked by ChkNIDx with the same Flag, so the 0991 and 0992
                ' rule applies only under Flag "4".
                If ChkNIDx(TINStr, Flag) Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Else
            Return Nothing
        End If
    End Function


End Module
