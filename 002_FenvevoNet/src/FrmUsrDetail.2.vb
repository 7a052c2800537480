' Validates and saves the taxpayer-and-spouse detail form, and sets up its controls, event wiring
' and nationality list when it loads. On load, InitializeComponent runs first, then ObjectSetting
' wires the PIN, name and birth-date handlers and registers the checkboxes, then the shared
' Flag.inc and Flag.spo state is reset. PinLeave checks each 13-character PIN when it is typed in
' full or left, and for the income earner switches the active status panel by the PIN's prefix.
' ValueValidating reads that shared state and the panels' fields in a fixed order and stops at the
' first failure. On confirmation it unlocks the form and writes it to the database.
Imports System.ComponentModel
Imports Material
Imports Material.Design
Imports Material.DB

Partial Public Class FrmUsrDetail
    Inherits Form


    ''' <summary>
    ''' Records whether the date in txtDateInc or txtDateSpo gives an age of 65 or more, in the
    ''' matching side's _ageOver. An empty box or a date Human.BirthdayThinkYear throws on leaves
    ''' ageOver False. The Finally block still writes that False, so a bad date clears the flag
    ''' rather than keeping the old value. Any other sender changes nothing, and the result is
    ''' always True.
    ''' </summary>
    Public Function DateValidate(ByRef sender) As Boolean
        Dim ageOver As Boolean
        Try
            If sender.TextLength > 0 AndAlso Human.BirthdayThinkYear(sender.value) >= 65 Then
                ageOver = True
            End If
        Catch ex As Exception

        Finally
            If sender Is txtDateInc Then
                Flag.inc._ageOver = ageOver
            End If
            If sender Is txtDateSpo Then
                Flag.spo._ageOver = ageOver
            End If
        End Try


        Return True
    End Function
    Public Function ValueValidating() As Boolean

        ' Moving focus off the field being edited raises its Leave handler (PinLeave, ChkName or
        ' BirthdayThink), so those checks finish before the values below are read.
        ChkBoxSend1.Focus()
        Dim allow As Boolean = True
        Flag.inc._married = False
        ' An empty PIN gets E0180, and any other length except 13 gets E0253.
        If txtPinInc.TextLength <= 0 And (txtPinInc.TextLength < 13) Then
            allow = False
            Msg.Show("E0180", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinInc.Focus()
            Return False
        ElseIf txtPinInc.TextLength <> 13 Then
            allow = False
            Msg.Show("E0253", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinInc.Focus()
            Return False
        End If

        ' Fields are checked in tab order, so the first empty one is the one focused. With status
        ' 2 or lower, every enabled field that has an ErrorCode is required. Above 2, only fields
        ' also tagged "Fix" are required.
        For Each itx As iText In PanelInc1.Controls.OfType(Of iText)().OrderBy(Function(p) p.TabIndex)
            If Flag.inc._status <= 2 Then
                Dim pinCheck As String = Format(txtPinInc.Text, "0000000000000")
                ' A PIN starting "0992" skips the required-field check for every field, because
                ' PinLeave disables middle name, surname and birth date for such PINs.
                If pinCheck.Substring(0, 4) = "0992" Then
                    Continue For
                End If
                If itx.TextLength = 0 And Not itx.ErrorCode = "" And itx.Enabled = True Then
                    allow = False
                    Msg.Show(itx.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    itx.Focus()
                    Return False
                End If
            Else
                If itx.TextLength = 0 And (Not itx.ErrorCode = "") And itx.Tag = "Fix" And itx.Enabled = True Then
                    allow = False
                    Msg.Show(itx.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    itx.Focus()
                    Return False

                End If
            End If
        Next
        ' Status 3 is accepted only with a PIN starting "0991", the same prefix PinLeave needs
        ' before it enables ChkBoxStatInc3.
        If Flag.inc._status = 3 AndAlso (txtPinInc.Text.Substring(0, 4)) <> "0991" Then
            allow = False
            Msg.Show("E0208", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Return False
        End If
        Try
            If txtDateInc.Enabled Then
                ' The result is discarded. The call only proves the date can be read, and any
                ' exception becomes E0164.
                Human.BirthdayThinkYear(txtDateInc.Text)
            End If

        Catch ex As Exception
            Msg.Show("E0164", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Return False
        End Try


        ' _status is compared with 1.2 below, so it holds fractional values. Exactly 1 is rejected
        ' here, while 1.2 goes on to the spouse checks.
        If Flag.inc._status = 0 Then
            Msg.Show("E0001", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Return False
        ElseIf Flag.inc._status = 1 Then
            Msg.Show("E0002", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Return False
        End If
        If Flag.inc._sendType = 0 Then
            Msg.Show("E0185", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Return False
        End If

        ' Spouse data is checked only for status 1.2 or 2. For any other status the spouse flags
        ' are reset instead.
        If (Flag.inc._status = 1.2) Or (Flag.inc._status = 2) Then

            Dim itxSpo = From itx As iText In PanelSpo1.Controls.OfType(Of iText)() Where itx.Enabled = True Order By itx.TabIndex Ascending

            ' The spouse block runs if any spouse field is enabled, status is 1.2, a spouse income
            ' type is set, or the spouse status flag is set. The loop that follows walks every
            ' spouse field, enabled or not.
            If (itxSpo.Count > 0 Or Flag.inc._status = 1.2 Or Flag.spo._incomeType > 0) Or Flag.spo._status Then
                Flag.inc._married = True
                For Each itx As iText In PanelSpo1.Controls.OfType(Of iText).OrderBy(Function(p) p.TabIndex)
                    ' For an alien spouse txtPinSpo is skipped here, and nationality and passport
                    ' are checked further down instead.
                    If Flag.spo._alien = True AndAlso itx.Name = "txtPinSpo" Then
                        Continue For
                    End If
                    If itx.TextLength = 0 And Not itx.ErrorCode = "" Then
                        allow = False
                        Msg.Show(itx.ErrorCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        itx.Focus()
                        Return False
                    End If
                Next

                If CInt(Flag.spo._incomeType) = 0 Then
                    Msg.Show("E0404", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                ElseIf (Flag.inc._status <> 2 Or Flag.SpoHave) AndAlso (Flag.inc._status < 2 And Flag.spo._status = 0) Then
                    Msg.Show("E0003", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
                If Flag.spo._alien = False Then
                    ' The order differs from the earner PIN check: lengths 1 to 12 give E0180,
                    ' while an empty PIN or one longer than 13 gives E0253.
                    If txtPinSpo.TextLength > 0 And txtPinSpo.TextLength < 13 Then
                        allow = False
                        Msg.Show("E0180", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        txtPinSpo.Focus()
                        Return False
                    ElseIf txtPinSpo.TextLength <> 13 Then
                        allow = False
                        Msg.Show("E0253", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        txtPinSpo.Focus()
                        Return False
                    End If
                Else
                    ' An alien spouse needs a selected nationality and a non-blank passport
                    ' number.
                    If ComboNation.SelectedIndex < 0 Then
                        allow = False
                        Msg.Show("E0020", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ComboNation.DroppedDown = True
                        Return False
                    ElseIf txtPassPort.Text.Trim.Length = 0 Then
                        allow = False
                        Msg.Show("E0019", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        txtPassPort.Focus()
                        Return False
                    End If
                End If
            End If
        Else
            Flag.spo.reset()
        End If

        ' The confirm-and-save step runs only while ChkBoxSend1's AutoCheck is on. Otherwise
        ' validation passes without the prompt or the save.
        If ChkBoxSend1.AutoCheck Then
            Dim IDSpo As String = IIf(Flag.SpoHave, "และเลขประจำตัวผู้เสียภาษีอากรของคู่สมรส", "")
            ' Message W0022 gets a line break as {0} and, when a spouse exists, the phrase about
            ' the spouse's tax ID as {1}.
            Dim Msgt As Integer = MsgBox(String.Format("W0022:" + Msg.MsgCode("W0022"), Chr(10), IDSpo), MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")
            If Msgt = MsgBoxResult.Ok Then
                ' With False, fields stay editable. The default LockPin still makes the PIN boxes
                ' read-only and disables the nationality list.
                BlockEdit(False)
                Insert2DB()
            Else
                Return False
            End If
        End If

        ' These calls run on every passing path, after any save, so the age flags reflect the
        ' final dates.
        DateValidate(txtDateInc)
        DateValidate(txtDateSpo)

        Activated_Flag = False
        PagePass = True
        ' Every failing path has already returned False, so allow is True here.
        Return allow
    End Function
    ''' <summary>
    ''' Makes the text, date and number boxes directly inside MainPanel's panels read-only, and
    ''' their checkboxes unclickable, when Locked is True. Passing False reverses this. Controls are
    ''' matched by type name, so other control types are left alone. The PIN boxes follow LockPin,
    ''' not Locked.
    ''' </summary>
    Private Sub BlockEdit(ByVal Locked As Boolean, Optional LockPin As Boolean = True)

        Dim itemcol = From pnX As Panel In MainPanel.Controls.OfType(Of Panel)()
                      From itx As Object In pnX.Controls
                      Select pnX, itx
        Dim iChkAll = From chk As iChkBox In PanelStatus1.Controls.OfType(Of iChkBox)()
                      Select chk
        Dim iChkAll2 = From chk As iChkBox In PanelStatus2.Controls.OfType(Of iChkBox)()
                       Select chk

        ' This loop reaches only controls one panel level below MainPanel. The checkboxes of
        ' PanelStatus1 and PanelStatus2 are set separately below.
        For Each item In itemcol
            If item.itx.GetType.Name = "iChkBox" Then
                item.itx.AutoCheck = Not Locked
            End If
            If item.itx.GetType.Name = "iText" Then
                item.itx.ReadOnly = Locked
            End If
            If item.itx.GetType.Name = "iTextDate" Then
                item.itx.ReadOnly = Locked
            End If
            If item.itx.GetType.Name = "iTextNumber" Then
                item.itx.ReadOnly = Locked
            End If
        Next
        For Each iChk In iChkAll
            iChk.AutoCheck = Not Locked
        Next
        For Each iChk In iChkAll2
            iChk.AutoCheck = Not Locked
        Next

        txtPassPort.ReadOnly = Locked
        ' The nationality list is disabled whatever Locked is.
        ComboNation.Enabled = False


        txtPinInc.ReadOnly = LockPin
        ' An empty spouse PIN box keeps its current ReadOnly state.
        If txtPinSpo.Text <> "" Then
            txtPinSpo.ReadOnly = LockPin
        End If
    End Sub
    ''' <summary>
    ''' Any resize re-maximizes the form and centers MainPanel horizontally. Left is an integer, so
    ''' a form width of 1366 and a panel width of 1001 give 683 − 500.5 = 182.5, which is stored as
    ''' 182 (round half to even). The outside submenu ends one pixel past MainPanel.Left, so the two
    ''' overlap by one pixel.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.WindowState = FormWindowState.Maximized
        MainPanel.Top = 0
        MainPanel.Left = Me.Width / 2 - MainPanel.Width / 2
        With FrmMain
            If .Submenu_Outside.Visible Then
                .Submenu_Outside.Left = (MainPanel.Left - .Submenu_Outside.Width + 1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds the lookup tables and event wiring the form uses, so it needs the controls to exist
    ''' already.
    ''' </summary>
    Private Sub ObjectSetting()
        FrmMain.CurrentX = 1

        _Country = New List(Of FrmUsrDetail.CountryCode)

        AllowPin = New ArrayList
        BlockPin = New ArrayList

        ' BlockPin holds a single 13-character entry. AllowPin starts empty and is refilled by
        ' PinLeave.
        BlockPin.Add("0xxxxxxxxxxxx")


        ' iChkBox maps each registered checkbox to its TagStr. rChkBox, filled below, maps each
        ' sub-option checkbox to its parent checkbox.
        iChkBox = New Dictionary(Of iChkBox, String)()
        rChkBox = New Dictionary(Of iChkBox, iChkBox)()

        AddHandler txtPinInc.Leave, AddressOf PinLeave
        AddHandler txtPinInc.TextChanged, AddressOf PinChange
        AddHandler txtPinSpo.Leave, AddressOf PinLeave
        AddHandler txtPinSpo.TextChanged, AddressOf PinChange

        AddHandler txtNameInc.Leave, AddressOf ChkName
        AddHandler txtNameSpo.Leave, AddressOf ChkName
        AddHandler txtSNameInc.Leave, AddressOf ChkName
        AddHandler txtSNameSpo.Leave, AddressOf ChkName

        AddHandler txtDateInc.Leave, AddressOf BirthdayThink
        AddHandler txtDateInc.Enter, AddressOf BirthdaySave
        AddHandler txtDateSpo.Leave, AddressOf BirthdayThink
        AddHandler txtDateSpo.Enter, AddressOf BirthdaySave
        AddHandler ChkBoxAlien.EnabledChanged, AddressOf BoxAlienEnable


        ' A panel's own checkboxes are registered if it has any. Only when it has none are its
        ' sub-panels searched, one level down. Click handlers are attached by tag: spouse-income
        ' tags at the top level, income-status tags in sub-panels.
        For Each pn In MainPanel.Controls.OfType(Of Panel)()
            Dim chkMatch As Boolean = False
            For Each chk In pn.Controls.OfType(Of iChkBox)()

                chkMatch = True
                iChkBox.Add(chk, chk.TagStr)
                AddHandler chk.KeyUp, AddressOf ChkboxSelect
                AddHandler chk.MouseUp, AddressOf ChkboxSelect


                If chk.TagStr = "SpoIncome" Or chk.TagStr = "SpoIncomeSub" Then
                    AddHandler chk.Click, AddressOf ChkboxClick
                End If

            Next
            If Not chkMatch Then
                For Each pnsub In pn.Controls.OfType(Of Panel)()
                    For Each chk In pnsub.Controls.OfType(Of iChkBox)()

                        chkMatch = True
                        iChkBox.Add(chk, chk.TagStr)
                        AddHandler chk.KeyUp, AddressOf ChkboxSelect
                        AddHandler chk.MouseUp, AddressOf ChkboxSelect


                        If chk.TagStr = "IncStatus" Or chk.TagStr = "IncSubStatus" Then
                            AddHandler chk.Click, AddressOf ChkboxClick
                        End If

                    Next
                Next
            End If
        Next

        ' Each sub-option has one parent. The three income sub-statuses go under ChkBoxStatInc1,
        ' spouse income subs 1, 2 and 5 under ChkBoxIncmSpo1, and 3 and 4 under ChkBoxIncmSpo2.
        rChkBox.Add(ChkBoxSubStatInc1, ChkBoxStatInc1)
        rChkBox.Add(ChkBoxSubStatInc2, ChkBoxStatInc1)
        rChkBox.Add(ChkBoxSubStatInc3, ChkBoxStatInc1)

        rChkBox.Add(ChkBoxInSubSpo1, ChkBoxIncmSpo1)
        rChkBox.Add(ChkBoxInSubSpo2, ChkBoxIncmSpo1)
        rChkBox.Add(ChkBoxInSubSpo5, ChkBoxIncmSpo1)
        rChkBox.Add(ChkBoxInSubSpo3, ChkBoxIncmSpo2)
        rChkBox.Add(ChkBoxInSubSpo4, ChkBoxIncmSpo2)

        Dim oSQLite As New Material.DB.SQLiteDatabase(Flag.DBPath)
        ' For each nation the subquery picks one code and drops that nation's rows under other
        ' codes, so each name normally appears once. The list is sorted by nation.
        Dim dt As DataTable = oSQLite.GetDataTable("select a.nation , a.code from country  a where a.code in ( select b.code  from  country b where b.nation = a.nation LIMIT 1 ) order by a.nation")
        For Each rw As Object In dt.Rows
            ' ComboNation and _Country get entries in the same order, so ComboNation.SelectedIndex
            ' is also an index into _Country.
            ComboNation.Items.Add(rw(0))

            Dim cCountry As New CountryCode
            With cCountry
                ._code = rw(1)
                ._desc = rw(0)
            End With
            _Country.Add(cCountry)
        Next

    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Controls must exist before ObjectSetting wires them, and layout then depends on the
        ' created MainPanel.
        Me.InitializeComponent()
        ObjectSetting()
        Me_Resize(Me, e)

        ' Both Flag sides are reset before LoadData, so edit mode starts from a clean state rather
        ' than from leftover values.
        Flag.inc.reset()
        Flag.spo.reset()
        If Flag.Edit Then
            LoadData()
        End If
    End Sub
    Private Sub PinChange(ByVal sender As Object, e As System.EventArgs)
        ' Checks the PIN as soon as the 13th character is typed, without waiting for the box to
        ' lose focus. A failed check clears the box, which raises TextChanged again with length 0
        ' and so does not loop.
        If sender.TextLength = 13 Then
            PinLeave(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Validates a PIN box when it is left, and skips an empty box. Each failure is thrown and
    ''' caught below, which clears the box and returns focus to it. E0180 and E0169 show a message
    ''' first. A PIN rejected by ChkHumanPin is thrown as E0253 with no message here.
    ''' </summary>
    Private Sub PinLeave(ByVal sender As Object, e As System.EventArgs)
        If sender.TextLength > 0 Then
            Try
                If Not sender.TextLength = 13 Then
                    Msg.Show("E0180", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Throw New Exception("E0180")
                Else
                    ' AllowPin is rebuilt just before ChkHumanPin runs. It holds "0991" for both
                    ' boxes, plus "0992" only for the income earner's box.
                    AllowPin.Clear()
                    AllowPin.Add("0991")
                    If sender.name = txtPinInc.Name Then
                        AllowPin.Add("0992")
                    End If
                End If

                If ChkHumanPin(sender.text) Then

                    Console.WriteLine(sender.name)
                    ' The earner and the spouse may not share the same PIN.
                    If sender.name = txtPinInc.Name AndAlso
                        sender.text = txtPinSpo.Text Then
                        Msg.Show("E0169", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Throw New Exception("E0169")
                    End If

                    If sender.name = txtPinSpo.Name AndAlso
                        sender.text = txtPinInc.Text Then
                        Msg.Show("E0169", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Throw New Exception("E0169")
                    End If

                    If sender Is txtPinInc Then
                        ' A "0992" PIN disables the middle name, surname and birth date boxes,
                        ' then raises PanelStatusEnabledChange with PanelStatus2 first. Any other
                        ' prefix raises it with PanelStatus1 first and enables ChkBoxStatInc3 only
                        ' for "0991".
                        If txtPinInc.Text.Substring(0, 4) = "0992" Then
                            txtMNameInc.Enabled = False
                            txtSNameInc.Enabled = False
                            txtDateInc.Enabled = False
                            RaiseEvent PanelStatusEnabledChange(PanelStatus2, PanelStatus1)
                        Else
                            RaiseEvent PanelStatusEnabledChange(PanelStatus1, PanelStatus2)
                            If txtPinInc.Text.Substring(0, 4) = "0991" Then
                                ChkBoxStatInc3.Enabled = True
                            Else
                                ChkBoxStatInc3.Enabled = False
                            End If
                        End If

                    End If

                Else

                    Throw New Exception("E0253")

                End If


            Catch ex As Exception

                sender.Clear()
                sender.Focus()
            End Try

        End If


    End Sub
End Class
