''' <summary>
''' Holds a stack-inspecting helper and a set of WinForms control subclasses: a TextBox base (iText)
''' with key blocking, numeric parsing and accounting-style formatting, text boxes derived from it
''' that filter keys for currency, whole numbers, dates and pins, a numeric ComboBox, a CheckBox and
''' a self-disabling Button. iText and iChkBox call ToggledByDialog from their enabled-change
''' handlers, so that being disabled by a modal dialog does not clear them. The derived text boxes
''' parse their Text through iText's ClearFormatStr, then ToDec or ToDbl. iTextCurrency and
''' iComboBox keep dot, minus and decimal-digit counters that the key, text-change and focus
''' handlers share. Each of these handlers reads or resets those counters in turn.
''' </summary>
Public Class Design
    ''' <summary>
    ''' True while a dialog turns the other open forms off (Form.ShowDialog) or on again when it
    ''' closes (Form.OnFormClosed), as Mono does around every message box. Controls and pages then
    ''' keep what they hold.
    ''' </summary>
    Public Shared Function ToggledByDialog() As Boolean
        ' Frame 0 is this method itself, so the frame that raised the enabled change sits further
        ' down the array, and the outermost frames come last.
        Dim frames As StackFrame() = New StackTrace().GetFrames()
        ' Starts at Length - 2 so that frames(i + 1) always exists. Scanning from the bottom of
        ' the stack upward means the outermost set_Enabled frame is the one judged. Example:
        ' frames [ToggledByDialog, OnEnabledChanged, ..., set_Enabled, ShowDialog, ...] return
        ' True.
        For i As Integer = frames.Length - 2 To 0 Step -1
            If frames(i).GetMethod().Name = "set_Enabled" Then
                Dim caller As Reflection.MethodBase = frames(i + 1).GetMethod()
                ' Only the first set_Enabled frame found decides the result; a different caller
                ' returns False without looking at deeper frames. The type test is an exact match
                ' on Form, not on a derived form class.
                Return caller.DeclaringType Is GetType(Form) AndAlso (caller.Name = "ShowDialog" OrElse caller.Name = "OnFormClosed")
            End If
        Next
        ' Reached when no set_Enabled frame is on the stack, e.g. when called outside an Enabled
        ' change.
        Return False
    End Function


    ''' <summary>
    ''' TextBox base for the numeric, date and pin boxes. Supplies key blocking, clear-on-disable,
    ''' carriage-return stripping, auto-tabbing on focus and the string-to-number helpers that the
    ''' derived classes build on.
    ''' </summary>
    Public Class iText
        Inherits System.Windows.Forms.TextBox
        Public Sub New()
            MyBase.New()
            MyBase.TabStop = True
        End Sub
#Region "Properties"
        Protected dbfield As String
        Protected InfoStr As String

        Protected DisableClear As Boolean
        ''' <summary>
        ''' When True, gaining focus sends a TAB keystroke so focus moves straight on to the next
        ''' control.
        ''' </summary>
        Protected TabAuto As Boolean
        Protected NotifyCodeID As String
        Protected ErrorCodeID As String

        Protected _TagID As String
        ''' <summary>
        ''' On by default, so carriage returns are stripped from the text whenever the box loses
        ''' focus.
        ''' </summary>
        Protected _RemoveEnter As Boolean = True
        ''' <summary>
        ''' Every character in this string is refused in OnKeyPress; the default blocks the single
        ''' quote.
        ''' </summary>
        Protected _BlockChar As String = "'"

        Protected _limitEnable As Boolean
        Protected _limitMax As Decimal
        Protected _limitMin As Decimal
        Protected _limitMaxEcode As String
        Protected _limitMinEcode As String
#End Region

#Region "Property section"
        Public Property Limit() As Boolean
            Get
                Return _limitEnable
            End Get
            Set(ByVal value As Boolean)
                _limitEnable = value
            End Set
        End Property
        Public Property LimitMax() As Decimal
            Get
                Return _limitMax
            End Get
            Set(ByVal value As Decimal)
                _limitMax = value
            End Set
        End Property
        Public Property LimitMaxEcode() As String
            Get
                Return _limitMaxEcode
            End Get
            Set(ByVal value As String)
                _limitMaxEcode = value
            End Set
        End Property
        Public Property LimitMin() As Decimal
            Get
                Return _limitMin
            End Get
            Set(ByVal value As Decimal)
                _limitMin = value
            End Set
        End Property
        Public Property LimitMinEcode() As String
            Get
                Return _limitMinEcode
            End Get
            Set(ByVal value As String)
                _limitMinEcode = value
            End Set
        End Property

        Public Property BlockChr() As String
            Get
                Return _BlockChar
            End Get
            Set(ByVal value As String)
                _BlockChar = value
            End Set
        End Property
        Public Property DBFieldName() As String
            Get
                Return dbfield
            End Get
            Set(ByVal value As String)
                dbfield = value
            End Set
        End Property
        Public Property InfoText() As String
            Get
                Return InfoStr
            End Get
            Set(ByVal value As String)
                InfoStr = value
            End Set
        End Property
        Public Property ClearOnDisable() As Boolean
            Get
                Return DisableClear
            End Get
            Set(ByVal value As Boolean)
                DisableClear = value
            End Set
        End Property

        Public Property NotifyCode() As String
            Get
                Return NotifyCodeID
            End Get
            Set(ByVal value As String)
                NotifyCodeID = value
            End Set
        End Property
        Public Property ErrorCode() As String
            Get
                Return ErrorCodeID
            End Get
            Set(ByVal value As String)
                ErrorCodeID = value
            End Set
        End Property
        Public Property AutoFocus() As Boolean
            Get
                Return TabAuto
            End Get
            Set(ByVal value As Boolean)
                TabAuto = value
            End Set
        End Property
        Public Property TagID() As String
            Get
                Return _TagID
            End Get
            Set(ByVal value As String)
                _TagID = value
            End Set
        End Property
        Public Property RemoveEnter() As Boolean
            Get
                Return _RemoveEnter
            End Get
            Set(ByVal value As Boolean)
                _RemoveEnter = value
            End Set
        End Property

#End Region

#Region "Event section"
        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            ' An empty or Nothing block set skips the filter; InStr finds a typed key anywhere in
            ' the set.
            If _BlockChar IsNot Nothing Then
                If _BlockChar.Length > 0 Then
                    ' Replacing KeyChar with the null character stops the key from being typed.
                    If InStr(_BlockChar, e.KeyChar.ToString) > 0 Then e.KeyChar = Nothing
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
            MyBase.OnEnabledChanged(e)
            ' Clears only when ClearOnDisable is set, the box is now disabled, and the change did
            ' not come from a dialog opening or closing. The non-short-circuit And walks the stack
            ' on every Enabled change, re-enabling included.
            If DisableClear And Not Me.Enabled And Not ToggledByDialog() Then

                Me.Clear()
            End If

        End Sub
        Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
            If _RemoveEnter Then
                ' Only vbCr is removed, so "a" & vbCrLf & "b" becomes "a" & vbLf & "b".
                MyBase.Text = MyBase.Text.Replace(vbCr, "")
            End If
            MyBase.OnLostFocus(e)
        End Sub


        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            If TabAuto Then
                ' The base handler is not called on this branch, so the GotFocus event is not
                ' raised while focus is passed on.
                SendKeys.Send("{TAB}")
            Else
                Me.Focus()
                MyBase.OnGotFocus(e)
            End If
        End Sub
#End Region
#Region "Methods"
        Protected Friend Sub ClearValue()
            Clear()
        End Sub
        Protected Friend Function IsNotting() As Boolean
            Dim bl As Boolean
            ' True for empty text and for text of spaces only.
            bl = IIf(MyBase.Text.Trim.Length = 0, True, False)
            Return bl
        End Function
        ''' <summary>
        ''' Parses through ClearFormatStr, so "1,234.50" becomes 1234.5. Any failed conversion,
        ''' including empty text or the "0" fallback, gives 0 rather than an exception.
        ''' </summary>
        Protected Friend Function ToDec() As Decimal
            Dim dec As Decimal
            Try
                dec = CDec(ClearFormatStr)
            Catch ex As Exception
                Debug.Print(ex.Message)
                dec = 0.00
            End Try
            Return dec
        End Function

        Protected Friend Function ToDbl() As Double
            Dim dbl As Double
            Try
                ' Same parsing as ToDec, but into Double; failures give 0.
                dbl = CDbl(ClearFormatStr())
            Catch ex As Exception
                Debug.Print(ex.Message)
                dbl = 0
            End Try
            Return dbl
        End Function
        Protected Friend Function ToInt() As Integer
            Dim int As Integer
            Try
                ' CInt rounds a fractional value instead of failing, e.g. "2.5" gives 2 under
                ' banker's rounding.
                int = CInt(ClearFormatStr)
            Catch ex As Exception
                Debug.Print(ex.Message)
                int = 0
            End Try
            Return int
        End Function
        Protected Friend Function Value() As String
            Return MyBase.Text
        End Function
        ''' <summary>
        ''' Removes thousands commas. The text is kept only if it has at most one dot and does not
        ''' begin with one; otherwise it becomes "0".
        ''' </summary>
        Protected Friend Function ClearFormatStr() As String
            Dim strTotal As String = MyBase.Text.Replace(",", "")
            Dim chrI1 As Integer = InStr(strTotal, ".")
            Dim chrI2 As Integer = InStrRev(strTotal, ".")
            ' The dot test uses InStr and InStrRev, which are 1-based. "1234.56" gives 5 and 5 and
            ' is kept. "1.2.3" gives 2 and 4, and ".5" gives 1, so both become "0". Empty text
            ' gives 0 and 0 and stays empty.
            If (chrI1 = chrI2) And chrI1 <> 1 Then
            Else
                strTotal = CStr(0)
            End If
            Return strTotal
        End Function

        Protected Friend Sub ClearFormat()
            MyBase.Text = ClearFormatStr()
        End Sub
        Protected Friend Sub ConvertFormat()
            If MyBase.TextLength >= 0 Then
                ' Replaces the text with the formatted form; callers on the currency box catch the
                ' exception it can throw.
                MyBase.Text = ConvertFormat(MyBase.Text)
            End If
        End Sub
        ''' <summary>
        ''' The number always comes from ToDec on the control's current Text; the value argument
        ''' only chooses the branch by its first character. The result uses grouping and two
        ''' decimals in the current culture.
        ''' </summary>
        Protected Friend Function ConvertFormat(ByVal value As String) As String
            Dim dbase As Decimal
            Dim bl As Boolean
            bl = IIf(InStr(value, "(") = 1, True, False)
            ' A parenthesized value is rewritten with a leading minus, giving the editable form of
            ' a negative amount.
            If bl Then
                value = value.Replace("(", "") : value = value.Replace(")", "")
                value = "-" & (ToDec() * -1).ToString("#,##0.00")
            Else
                bl = IIf(InStr(value, "-") = 1, True, False)
                ' Text such as "-1234.5" gives ToDec -1234.5, which is negated and wrapped in
                ' parentheses: "(1,234.50)".
                If bl Then
                    If ToDec() < 0 Then
                        value = value.Replace("-", "")
                        value = "(" & (ToDec() * -1).ToString("#,##0.00") & ")"
                    Else
                        ' A leading minus on a value that is not negative, e.g. a lone "-" that
                        ' parses to 0, is rejected. iTextCurrency.OnLostFocus shows this message
                        ' and clears the box.
                        Throw New Exception("Number format is incorrect.")
                    End If
                Else
                    dbase = ToDec()
                    ' Plain branch: "1234.5" becomes "1,234.50".
                    value = dbase.ToString("#,##0.00")
                End If
            End If
            Return value
        End Function
#End Region
    End Class
    ''' <summary>
    ''' Currency box: accepts digits, one dot and, when enabled, one minus, with at most DotMax
    ''' digits typed after the dot. It shows plain text while focused and grouped two-decimal text
    ''' after focus is lost.
    ''' </summary>
    Public Class iTextCurrency
        Inherits iText

        Public Sub New()
            MyBase.New()
            ' Base length of 13 characters. A typed minus adds 1 and a typed dot adds 3; OnKeyUp
            ' resets it to 13 whenever the text has no dot.
            MaxLength = 13
        End Sub
#Region "Constants"
        Private CustomInputSet As String = ""
        Private inputSet As String = "0123456789."
        Private NegativeValue As Boolean = False
        Private ConvertFlag As Boolean = True

#End Region
#Region "Variables"
        ''' <summary>
        ''' Dots accepted so far (0 or 1). Reset by OnTextChanged once the text no longer contains a
        ''' dot.
        ''' </summary>
        Dim ChrDot As Integer = 0
        ''' <summary>
        ''' 1-based position of the dot from InStr, 0 when there is none. Refreshed on key up and on
        ''' focus.
        ''' </summary>
        Dim ChrDotInx As Integer
        Dim DotMax As Integer = 2
        ''' <summary>
        ''' Digits counted after the dot, kept between 0 and DotMax by OnKeyUp.
        ''' </summary>
        Dim DotCount As Integer = 0
        ''' <summary>
        ''' Minus signs accepted so far. Reset by OnTextChanged once the text no longer contains
        ''' one.
        ''' </summary>
        Dim ChrNeg As Integer = 0
#End Region

#Region "Event"
        Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
            ' Resetting the counters after a dot or minus is deleted or replaced lets it be typed
            ' again.
            If InStr(Me.Text, "-") = 0 Then ChrNeg = 0
            If InStr(Me.Text, ".") = 0 Then ChrDot = 0
            If InStr(Me.Text, ".") = 1 Then
                ' A lone "." becomes "0.". Setting Text re-enters this handler, but the dot is
                ' then at position 2, so it does not loop.
                If Me.Text.Length = 1 Then Me.Text = "0" & Me.Text
                ' Puts the caret at the end after the text was rewritten.
                Me.SelectionStart = Me.TextLength
                Me.SelectionLength = 0
            End If
            MyBase.OnTextChanged(e)
        End Sub
        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            ' Keys outside both sets are dropped, except Enter (13), Backspace (8) and Escape
            ' (27).
            If InStr(inputSet, e.KeyChar.ToString) = 0 And InStr(CustomInputSet, e.KeyChar.ToString) = 0 Then
                If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 27 Then
                Else
                    e.KeyChar = Nothing
                End If
            End If
            ' Only the first minus is accepted. MaxLength grows by one so the sign does not take a
            ' digit's place.
            If CStr(e.KeyChar) = "-" Then
                If ChrNeg > 0 Then e.KeyChar = Nothing
                If ChrNeg = 0 Then
                    If CStr(e.KeyChar) = "-" Then ChrNeg += 1
                    Me.MaxLength += 1
                End If
            End If
            ' SelectionStart is 0-based and ChrDotInx is 1-based, so this holds when the caret is
            ' after the dot. Example: in "12.34" ChrDotInx is 3 and DotCount is 2, so typing "5"
            ' at the end is refused. Backspace (8) and the dot (46) are below 48 and are not
            ' blocked.
            If Me.SelectionStart >= ChrDotInx And ChrDotInx > 0 Then
                If DotCount >= DotMax And Asc(e.KeyChar) > 47 Then
                    e.KeyChar = Nothing
                End If
            End If
            ' Only one dot is accepted. MaxLength grows by 3 for the dot and two decimals, e.g. 13
            ' becomes 16.
            If CStr(e.KeyChar) = "." Then
                If ChrDot > 0 Then e.KeyChar = Nothing
                If ChrDot = 0 Then
                    If CStr(e.KeyChar) = "." Then ChrDot += 1
                    Me.MaxLength += 3
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
            ' Runs after the key has changed the text, so the dot position and the counters
            ' reflect the new contents.
            ChrDotInx = InStr(Me.Text, ".")
            If ChrDotInx = 0 Then
                DotCount = 0
                MaxLength = 13
            End If
            ' Counts only top-row digit key codes 48–57; numeric keypad digits have other codes
            ' and are not counted. Example: in "1." typing 2 and then 3 brings DotCount to 2, and
            ' OnKeyPress then refuses a third decimal.
            If Me.SelectionStart >= ChrDotInx And ChrDotInx > 0 Then
                If e.KeyCode > 47 And e.KeyCode < 58 Then DotCount += 1
                If DotCount > DotMax Then DotCount = DotMax
                If e.KeyCode = Keys.Back Then DotCount -= 1
            End If
            ' Text ending in the dot, such as "12." with ChrDotInx 3, has no decimals yet, so the
            ' count restarts.
            If Me.TextLength = ChrDotInx Then
                DotCount = 0
            End If
            MyBase.OnKeyUp(e)
        End Sub

        ''' <summary>
        ''' Auto-tab skips all formatting. Otherwise a non-empty, editable box is turned into plain
        ''' editable text, e.g. "1,234.50" goes through ConvertFormat and then ClearFormat to become
        ''' "1234.50".
        ''' </summary>
        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            If TabAuto Then
                SendKeys.Send("{TAB}")
            Else
                If Not IsNotting() Then
                    If Not Me.ReadOnly Then
                        If ConvertFlag Then ConvertFormat()
                        ClearFormat()
                    End If
                End If
            End If
            ' Refreshing the dot position lets the decimal-digit limit in OnKeyPress apply from
            ' the first key typed after focus.
            ChrDotInx = InStr(Me.Text, ".")
            If Not TabAuto Then MyBase.OnGotFocus(e)
        End Sub
        Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
            If Not IsNotting() Then
                Try
                    ' In a single-line If every statement after the colon is also conditional.
                    ' Formatted text always has a dot and two decimals, so ChrDot and DotCount are
                    ' set to match.
                    If ConvertFlag Then ConvertFormat() : ChrDot = 1 : DotCount = DotMax
                Catch ex As Exception
                    ' Reached when ConvertFormat rejects a minus on a value that is not negative;
                    ' the user is told and the box is emptied.
                    MsgBox(ex.Message)
                    Me.Clear()
                End Try
            End If
            MyBase.OnLostFocus(e)
        End Sub

#End Region
#Region "Methods"
        Sub SetFormat(Optional ByVal FormatStr As String = "#,##0.00")
            ' Formats the parsed value; text that does not parse shows as "0.00" with the default
            ' format.
            Me.Text = ToDec().ToString(FormatStr)
        End Sub
        ''' <summary>
        ''' Returns the number rather than the raw text, e.g. "1,234.50" gives "1234.5" in the
        ''' current culture.
        ''' </summary>
        Public Function Value() As String
            Return ValueStr()
        End Function
        Public Function ValueStr() As String
            Return ToDbl.ToString()
        End Function
        Public Function ValueDbl() As Double
            Return ToDbl()
        End Function
        Public Function ValueDec() As Decimal
            Return ToDec()
        End Function
#End Region
#Region "Property section"
        Public Property AutoCovtFormat() As Boolean
            Get
                Return ConvertFlag
            End Get
            Set(ByVal value As Boolean)
                ConvertFlag = value
            End Set
        End Property
        Public Property CustomInputCharSet() As String
            Get
                Return CustomInputSet
            End Get
            Set(ByVal value As String)
                CustomInputSet = value
            End Set
        End Property

        Public Property NegativeValueEnable() As Boolean
            Get
                Return NegativeValue
            End Get
            Set(ByVal value As Boolean)
                ' Turning it on appends "-" to the custom set, so OnKeyPress lets the minus
                ' through to its one-minus check. Turning it off removes every "-" from the set.
                NegativeValue = value
                If value Then
                    CustomInputSet &= "-"
                Else
                    If Not CustomInputSet Is Nothing Then CustomInputSet = CustomInputSet.Replace("-", "")
                End If
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Whole-number box: accepts digits plus the custom set. Enter moves focus on with a TAB
    ''' keystroke, and with ValueNotZero a value of zero or less is cleared when focus arrives.
    ''' </summary>
    Public Class iTextNumber
        Inherits iText

#Region "Constants"
        Private CustomInputSet As String = ""
        Private inputSet As String = "0123456789"
        Private ValueIsNotZero As Boolean
#End Region
#Region "Event"
        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            If InStr(inputSet, e.KeyChar.ToString) = 0 And InStr(CustomInputSet, e.KeyChar.ToString) = 0 Then
                If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 27 Then
                    ' Enter sends TAB and is still passed on to the base handler; Backspace and
                    ' Escape pass through unchanged.
                    If Asc(e.KeyChar) = 13 Then SendKeys.Send("{TAB}")
                Else : e.KeyChar = Nothing
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            ' The base handler runs first and only when not auto-tabbing, before the value check.
            If Not TabAuto Then MyBase.OnGotFocus(e)
            If TabAuto Then
                SendKeys.Send("{TAB}")
            Else
                If Not IsNotting() Then
                    ' Both operands are always evaluated. With ValueNotZero set, "0", "000" and
                    ' any text that fails to parse (ToDbl gives 0) are cleared.
                    If ValueIsNotZero And ToDbl() <= 0 Then Me.Clear()
                End If
            End If
        End Sub
#End Region
#Region "Methods"
        Sub SetFormat(Optional ByVal FormatStr As String = "#,##0.00")
            ' Formats the parsed value, e.g. "1234" becomes "1,234.00" with the default format.
            Me.Text = ToDbl.ToString(FormatStr)
        End Sub
        Public Function Value() As String
            Return ValueStr()
        End Function
        Public Function ValueStr() As String
            ' Returns the parsed number, so "007" gives "7".
            Return ToDbl.ToString()
        End Function
        Public Function ValueDbl() As Double
            Return ToDbl()
        End Function
#End Region
#Region "Property section"
        Public Property CustomInputCharSet() As String
            Get
                Return CustomInputSet
            End Get
            Set(ByVal value As String)
                CustomInputSet = value
            End Set
        End Property

        Public Property ValueNotZero() As Boolean
            Get
                Return ValueIsNotZero
            End Get
            Set(ByVal value As Boolean)
                ValueIsNotZero = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' Date-style box: accepts digits plus the custom set. Slashes are removed while it has focus,
    ''' and an 8-character entry is laid out with slashes once focus leaves.
    ''' </summary>
    Public Class iTextDate
        Inherits iText

#Region "Constants"
        Private CustomInputSet As String = ""
        Private inputSet As String = "0123456789"
        Private NegativeValue As Boolean = False
#End Region
#Region "Event"
        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            If InStr(inputSet, e.KeyChar.ToString) = 0 And InStr(CustomInputSet, e.KeyChar.ToString) = 0 Then
                If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 27 Then
                    If Asc(e.KeyChar) = 13 Then SendKeys.Send("{TAB}")
                Else : e.KeyChar = Nothing
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            If Not TabAuto Then MyBase.OnGotFocus(e)
            If TabAuto Then
                SendKeys.Send("{TAB}")
            Else
                If Not IsNotting() Then
                    ' Uses this class's own ClearFormatStr, so "12/34/5678" becomes "12345678" for
                    ' editing.
                    Me.Text = ClearFormatStr()
                End If
            End If
        End Sub
        Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
            MyBase.OnLeave(e)
            If Not IsNotting() Then
                Try
                    ' Only 8-character text is formatted; shorter or longer entries are left as
                    ' typed.
                    If MyBase.Text.Length = 8 Then
                        SetFormat()
                    End If

                Catch ex As Exception
                    ' Any failure while formatting shows its message and empties the box.
                    MsgBox(ex.Message)
                    Me.Clear()
                End Try

            End If
        End Sub
        ''' <summary>
        ''' Removes only the slashes; it does not replace iText.ClearFormatStr, which the inherited
        ''' ToDbl still uses.
        ''' </summary>
        Private Function ClearFormatStr() As String
            Return MyBase.Text.Replace("/", "")
        End Function
#End Region
#Region "Methods"
        Sub SetFormat(Optional ByVal FormatStr As String = "00/00/0000")
            ' The digits are read as one number and laid out by the custom pattern, e.g. 12345678
            ' becomes "12/34/5678".
            Me.Text = ToDbl.ToString(FormatStr)
        End Sub
        Public Function Value() As String
            Return ValueStr()
        End Function
        Public Function ValueStr() As String
            ' Returns the text as shown, slashes included.
            Return MyBase.Text.ToString
        End Function
        Public Function ValueDbl() As Double
            Return ToDbl()
        End Function
#End Region
#Region "Property section"
        Public Property CustomInputCharSet() As String
            Get
                Return CustomInputSet
            End Get
            Set(ByVal value As String)
                CustomInputSet = value
            End Set
        End Property

#End Region
    End Class

    ''' <summary>
    ''' Pin box: behaves like iTextNumber. It accepts digits plus the custom set, moves on with TAB
    ''' on Enter, and clears a zero value on focus when ValueNotZero is set.
    ''' </summary>
    Public Class iTextPin
        Inherits iText

#Region "Constants"
        Private CustomInputSet As String = ""
        Private inputSet As String = "0123456789"
        Private ValueIsNotZero As Boolean
#End Region
#Region "Event"
        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            If InStr(inputSet, e.KeyChar.ToString) = 0 And InStr(CustomInputSet, e.KeyChar.ToString) = 0 Then
                If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 27 Then
                    If Asc(e.KeyChar) = 13 Then SendKeys.Send("{TAB}")
                Else : e.KeyChar = Nothing
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            If Not TabAuto Then MyBase.OnGotFocus(e)
            If TabAuto Then
                SendKeys.Send("{TAB}")
            Else
                If Not IsNotting() Then
                    ' Both operands are always evaluated; a value of zero, or text that fails to
                    ' parse, is cleared when ValueNotZero is set.
                    If ValueIsNotZero And ToDbl() <= 0 Then Me.Clear()
                End If
            End If
        End Sub
#End Region
#Region "Methods"
        Sub SetFormat(Optional ByVal FormatStr As String = "#,##0.00")
            Me.Text = ToDbl.ToString(FormatStr)
        End Sub
        Public Function Value() As String
            Return ValueStr()
        End Function
        Public Function ValueStr() As String
            ' Returns the parsed number, so leading zeros are lost: "0042" gives "42".
            Return ToDbl.ToString()
        End Function
        Public Function ValueDbl() As Double
            Return ToDbl()
        End Function
#End Region
#Region "Property section"
        Public Property CustomInputCharSet() As String
            Get
                Return CustomInputSet
            End Get
            Set(ByVal value As String)
                CustomInputSet = value
            End Set
        End Property

        Public Property ValueNotZero() As Boolean
            Get
                Return ValueIsNotZero
            End Get
            Set(ByVal value As Boolean)
                ValueIsNotZero = value
            End Set
        End Property
#End Region
    End Class

    ''' <summary>
    ''' ComboBox that filters typed text like the currency box: one dot, one minus, up to DotMax
    ''' decimals. When MaxValueFix is positive it also caps the value, and without a dot its text
    ''' length is held to LengthSize.
    ''' </summary>
    Public Class iComboBox
        Inherits System.Windows.Forms.ComboBox
#Region "Constants"
        Dim dbfield As String = ""
        Dim CustomInputSet As String = ""
        Dim inputSet As String = "0123456789."
        Dim InputNumAllow As Boolean = False
        Dim CountDot As Integer = 0
        ''' <summary>
        ''' Length allowed when the text has no dot; OnKeyUp restores MaxLength to it.
        ''' </summary>
        Dim FixLength As Integer = 3
        Dim ConvertFlag As Boolean = True
        ''' <summary>
        ''' Upper bound checked on key up; 0 turns the cap off.
        ''' </summary>
        Dim MaxValue As Decimal = 0
        Dim ChrDot As Integer = 0
        Dim ChrDotInx As Integer
        Dim DotMax As Integer = 2
        Dim DotCount As Integer = 0
        Dim ChrNeg As Integer = 0
#End Region
#Region "Event section"
        Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
            If InStr(Me.Text, "-") = 0 Then ChrNeg = 0
            If InStr(Me.Text, ".") = 0 Then ChrDot = 0
            If InStr(Me.Text, ".") = 1 Then
                ' A lone "." becomes "0."; the re-entered handler sees the dot at position 2 and
                ' does not loop.
                If Me.Text.Length = 1 Then Me.Text = "0" & Me.Text
                Me.SelectionStart = Me.Text.Length
                Me.SelectionLength = 0
            End If
            MyBase.OnTextChanged(e)
        End Sub
        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            ' Keys outside InputChrSet and the custom set are dropped, except Enter, Backspace and
            ' Escape.
            If InStr(inputSet, e.KeyChar.ToString) = 0 And InStr(CustomInputSet, e.KeyChar.ToString) = 0 Then
                If Asc(e.KeyChar) = 13 Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 27 Then
                Else : e.KeyChar = Nothing
                End If
            End If
            If CStr(e.KeyChar) = "-" Then
                If ChrNeg > 0 Then e.KeyChar = Nothing
                If ChrNeg = 0 Then
                    If CStr(e.KeyChar) = "-" Then ChrNeg += 1
                    Me.MaxLength += 1
                End If
            End If
            ' Unlike iTextCurrency, decimal digits are counted here as each key is pressed. A
            ' digit after the dot adds one and Backspace removes one.
            If Me.SelectionStart >= ChrDotInx And ChrDotInx > 0 Then
                If DotCount >= DotMax And Asc(e.KeyChar) > 47 Then
                    e.KeyChar = Nothing
                Else
                    If Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then DotCount += 1
                    If Asc(e.KeyChar) = 8 Then DotCount -= 1
                End If
            End If

            If CStr(e.KeyChar) = "." Then
                If ChrDot > 0 Then e.KeyChar = Nothing
                If ChrDot = 0 Then
                    If CStr(e.KeyChar) = "." Then ChrDot += 1
                    ' The first dot adds 3 to MaxLength for the dot and two decimals, e.g. the
                    ' default 3 becomes 6.
                    Me.MaxLength += 3
                End If
            End If

            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)

            ' Both sides are always evaluated. Example: with MaxValueFix 100, typing "150"
            ' replaces the text with "100" and puts the caret at the end.
            If MaxValue > 0 And ToDbl() > MaxValue Then
                Me.Text = CStr(MaxValue)
                Me.SelectionStart = Me.Text.Length
            End If
            ChrDotInx = InStr(Me.Text, ".")
            ' Without a dot the decimal count restarts and MaxLength returns to LengthSize,
            ' undoing any growth from a minus or dot.
            If ChrDotInx = 0 Then
                DotCount = 0
                MaxLength = FixLength
            End If
            If Me.SelectionStart >= ChrDotInx And ChrDotInx > 0 Then
                ' Clamps the count built up in OnKeyPress to DotMax.
                If DotCount > DotMax Then DotCount = DotMax
            End If
            ' Text ending in the dot has no decimals yet, so the count restarts.
            If Me.Text.Length = ChrDotInx Then
                DotCount = 0
            End If
            MyBase.OnKeyUp(e)
        End Sub
        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            ' Refreshing the dot position makes the decimal limit in OnKeyPress apply from the
            ' first key after focus.
            ChrDotInx = InStr(Me.Text, ".")
            MyBase.OnGotFocus(e)
        End Sub
#End Region
#Region "Methods"
        ''' <summary>
        ''' Empties the editable text and removes any list selection.
        ''' </summary>
        Public Sub ClearValue()
            Me.Text = ""
            Me.SelectedIndex = -1
            Me.SelectedText = ""
        End Sub
        Public Function ToDbl() As Double
            Dim dbl As Double
            Try
                ' Failed conversions, including empty text and the "0" fallback, give 0.
                dbl = CDbl(ClearFormatStr())
            Catch ex As Exception
                Debug.Print(ex.Message)
                dbl = 0
            End Try
            Return dbl
        End Function
        ''' <summary>
        ''' Same rule as iText.ClearFormatStr: commas removed, and "0" when there is more than one
        ''' dot or a leading dot.
        ''' </summary>
        Protected Friend Function ClearFormatStr() As String
            Dim strTotal As String = MyBase.Text.Replace(",", "")
            Dim chrI1 As Integer = InStr(strTotal, ".")
            Dim chrI2 As Integer = InStrRev(strTotal, ".")
            If (chrI1 = chrI2) And chrI1 <> 1 Then
            Else
                strTotal = CStr(0)
            End If
            Return strTotal
        End Function

#End Region
#Region "Property section"
        Public Property LengthSize() As Integer
            Get
                Return FixLength
            End Get
            Set(ByVal value As Integer)
                FixLength = value
            End Set
        End Property
        Public Property DBFieldName() As String
            Get
                Return dbfield
            End Get
            Set(ByVal value As String)
                dbfield = value
            End Set
        End Property

        Public Property InputNumOnly() As Boolean
            Get
                Return InputNumAllow
            End Get
            Set(ByVal value As Boolean)
                InputNumAllow = value
            End Set
        End Property

        ''' <summary>
        ''' Replaces the allowed key set as a whole; the default is digits and the dot.
        ''' </summary>
        Public Property InputChrSet() As String
            Get
                Return inputSet
            End Get
            Set(ByVal value As String)
                inputSet = value
            End Set
        End Property
        Public Property MaxValueFix() As Decimal
            Get
                Return MaxValue
            End Get
            Set(ByVal value As Decimal)
                MaxValue = value
            End Set
        End Property
#End Region
    End Class
    ''' <summary>
    ''' CheckBox that unchecks itself when disabled, if AutoUnCheckOnDis is set, and otherwise only
    ''' stores its extra values.
    ''' </summary>
    Public Class iChkBox
        Inherits System.Windows.Forms.CheckBox
        Dim _CodeId As String
        Dim autoUnchk As Boolean
        Dim tStr2, tStr As String
        Dim tDbl As Double
        Dim ErCodeMax, ErCodeMin As String
        Dim DBField As String
        Dim LimitMaxDbl, LimitMinDbl As Double
        Dim ttipStr As String
        Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
            MyBase.OnEnabledChanged(e)
            ' Not unchecked when the disable comes from a dialog opening or closing. The stack
            ' walk in ToggledByDialog runs on every Enabled change because the And does not
            ' short-circuit.
            If Not Me.Enabled And autoUnchk And Not ToggledByDialog() Then CheckState = CheckState.Unchecked

        End Sub
#Region "Property section"
        Public Property CodeID() As String
            Get
                Return _CodeId
            End Get
            Set(ByVal value As String)
                _CodeId = value
            End Set
        End Property
        Public Property AutoUnCheckOnDis() As Boolean
            Get
                Return autoUnchk
            End Get
            Set(ByVal value As Boolean)
                autoUnchk = value
            End Set
        End Property
        Public Property TagDbl() As Double
            Get
                Return tDbl
            End Get
            Set(ByVal value As Double)
                tDbl = value
            End Set
        End Property
        Public Property TagStr() As String
            Get
                Return tStr
            End Get
            Set(ByVal value As String)
                tStr = value
            End Set
        End Property
        Public Property TipStr() As String
            Get
                Return ttipStr
            End Get
            Set(ByVal value As String)
                ttipStr = value
            End Set
        End Property

        Public Property TagStrII() As String
            Get
                Return tStr2
            End Get
            Set(ByVal value As String)
                tStr2 = value
            End Set
        End Property


        Public Property LimitMax() As Double
            Get
                Return LimitMaxDbl
            End Get
            Set(ByVal value As Double)
                LimitMaxDbl = value
            End Set
        End Property
        Public Property LimitMin() As Double
            Get
                Return LimitMinDbl
            End Get
            Set(ByVal value As Double)
                LimitMinDbl = value
            End Set
        End Property
        Public Property ECodeMax() As String
            Get
                Return ErCodeMax
            End Get
            Set(ByVal value As String)
                ErCodeMax = value
            End Set
        End Property
        Public Property ECodeMin() As String
            Get
                Return ErCodeMin
            End Get
            Set(ByVal value As String)
                ErCodeMin = value
            End Set
        End Property
        Public Property DBFieldName() As String
            Get
                Return DBField
            End Get
            Set(ByVal value As String)
                DBField = value
            End Set
        End Property

#End Region

    End Class

    Public Class iButton
        Inherits System.Windows.Forms.Button
        ''' <summary>
        ''' When True, the button disables itself as it is clicked.
        ''' </summary>
        Protected ClickAndDisable As Boolean

        Protected Overrides Sub OnClick(ByVal e As System.EventArgs)
            ' Disabled before the base raises Click, so Click handlers see the button already
            ' disabled and can re-enable it.
            If ClickAndDisable Then MyBase.Enabled = False
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal mevent As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseUp(mevent)
            ' Runs for any mouse button after the base handling, so even a mouse-up that is not a
            ' click disables the button.
            If ClickAndDisable Then MyBase.Enabled = False
        End Sub
#Region "Property"

        Public Property DisableOnClick() As Boolean
            Get
                Return ClickAndDisable
            End Get
            Set(ByVal value As Boolean)
                ClickAndDisable = value
            End Set
        End Property

#End Region
    End Class
End Class
