' Runs a step-by-step tax filing wizard as an MDI parent: a clickable image strip picks a step by
' the x position of the click, and a row of income tabs built from Flag.NaviMenu picks a page
' inside step 3. ActiveChildren is the one gate for changing pages: it hides the current page only
' when its ValueValidating allows it, shows the new page and raises ImageChangeOnPageChange so the
' strip image follows. CurrentX holds the step number and MainMenuClickSelect reads it to decide
' which moves are allowed, while CurrentIncome holds the selected tab. Shared state lives in the
' Flag module and in SQLite tables at Flag.DBPath. The constructor must create ImageMenu before
' Load fills it, and Load must set Flag.DBPath and load the messages before any step runs.
Imports Material
Imports Material.DB
Imports System.Threading
Imports System.ComponentModel
Imports System.Xml

Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the selected income tab, kept as text. It is set from an Integer in SubMenu_Click,
    ''' compared with each tab's index in reColorSubmenu, and compared and incremented as a number
    ''' in NextStep through implicit conversion.
    ''' </summary>
    Public CurrentIncome As String
    ''' <summary>
    ''' Step of the wizard now shown, where 0 is the start page and 1 to 6 are the strip steps.
    ''' ActiveChildren sets it from the page's Tag, and each branch of MainMenuClickSelect then sets
    ''' it again.
    ''' </summary>
    Public CurrentX As Integer
    ''' <summary>
    ''' Typed Object so that ValueValidating and Hide bind late on whichever page was active. A page
    ''' without ValueValidating throws, and ActiveChildren then hides it anyway.
    ''' </summary>
    Private LastActiveForm As Object
    ''' <summary>
    ''' Page last shown through ActiveChildren. NaviRemove_MenuClick clears it,
    ''' NaviRemoveCur_MenuClick toggles it, and step 4 of MainMenuClickSelect checks it.
    ''' </summary>
    Private CurrentActiveForm As Form
    ''' <summary>
    ''' Snapshot of the frame size taken in TitleLayout before PageLayout centres the panels against
    ''' it.
    ''' </summary>
    Dim FormSize As Size
    ''' <summary>
    ''' Maps a page's Tag text to the strip image it shows. The key "" also maps to menu_3.
    ''' </summary>
    Dim ImageMenu As Dictionary(Of String, Image)
    ''' <summary>
    ''' Height of MenuStrip1 as designed, recorded in Load so that SubMenuOpen(False) and Button4
    ''' can collapse the strip back to it after IncomeMenuVisible has grown it.
    ''' </summary>
    Dim MenuH As Integer
    ''' <summary>
    ''' Raised by ActiveChildren after a new page is shown, and handled in this form to swap the
    ''' strip image.
    ''' </summary>
    Private Event ImageChangeOnPageChange(ByVal f As Form, ByVal g As Integer)
    Private Sub PanelMenu_BackgroundImageChanged(sender As Object, e As EventArgs) Handles PanelMenu.BackgroundImageChanged
    End Sub
    ''' <summary>
    ''' Looks up the page's Tag among the ImageMenu keys. For example, a page tagged "4" gets
    ''' menu_4, while a Tag such as "9" finds no key and falls back to menu_0.
    ''' </summary>
    Private Sub Me_ImageChangeOnPageChange(f As Form, g As Integer) Handles Me.ImageChangeOnPageChange
        Dim totalImg = From i In ImageMenu Where i.Key = f.Tag Select i.Value
        If totalImg.Count > 0 Then
            Me.PanelMenu.BackgroundImage = totalImg(0)
        Else
            PanelMenu.BackgroundImage = My.Resources.menu_0
        End If
    End Sub

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Flag.client copies this title below, so the version and tax year text must be set first.
        Me.Text = "version " & My.Resources.client_version & " - ปีภาษี " & My.Resources.tax_year
        ' Captured before any sub menu can resize the strip, so that it holds the collapsed
        ' height.
        MenuH = MenuStrip1.Height
        Dim TestFlag As Boolean = False
        ' When TestFlag is False the path is Setting.db under the application directory. When it
        ' is True, the path is the first cell of the table read from the test XML files.
        If TestFlag Then
            Dim DT As New DataTable
            DT.TableName = "dbconfig"
            With DT
                DT.ReadXmlSchema(".\Config\DBConfigTestSc.xml")
                DT.ReadXml(".\Config\DBConfigTest.xml")
                Flag.DBPath = DT(0)(0)
            End With
        Else
            ' Every database call in this form goes to Flag.DBPath, so it must be set before
            ' anything else touches data.
            Flag.DBPath = My.Application.Info.DirectoryPath & "\Config\Setting.db"
        End If

        Flag.client = Me.Text
        Flag.clientVer = My.Resources.client_version
        Flag.version = My.Resources.versionMapOnline

        Flag.AppPath = My.Application.Info.DirectoryPath
        ' The message table must be loaded before anything calls Msg.Show or Msg.MsgCode. If
        ' loading fails, End stops the whole application at once, without the OnClosing prompt.
        If Msg.LoadMessage() <> True Then
            MsgBox("error message object: Load on failed", MsgBoxStyle.Critical, "Critical")
            End
        End If

        ' A failure while loading income info is shown to the user, and the form is then asked to
        ' close.
        Try
            IncomeInfo.LoadIncomeInfo()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Critical Error")

            Me.Close()
        End Try


        ' Resets the step counter before the first page is shown.
        CurrentX = 0
        ' The keys are page Tag texts. Each key must be distinct because Dictionary.Add throws on
        ' a repeated key, so this block can only run once per instance.
        ImageMenu.Add("0", My.Resources.menu_0)
        ImageMenu.Add("1", My.Resources.menu_1)
        ImageMenu.Add("2", My.Resources.menu_2)
        ImageMenu.Add("3", My.Resources.menu_3)
        ImageMenu.Add("", My.Resources.menu_3)
        ImageMenu.Add("4", My.Resources.menu_4)
        ImageMenu.Add("5", My.Resources.menu_5)
        ImageMenu.Add("6", My.Resources.menu_6)

        ' The start page is shown first. No page is active yet, so ActiveChildren lets it through
        ' without a validation check.
        ActiveChildren(FrmStart)
    End Sub
    ''' <summary>
    ''' Handles both Load and Resize, so the panels are re-centred whenever the frame changes size.
    ''' With no active page, the page positioning inside PageLayout throws and its Try swallows the
    ''' error, while the panel positions above it are still set.
    ''' </summary>
    Private Sub TitleLayout() Handles Me.Load, Me.Resize
        FormSize = Me.Size
        PageLayout(Me.ActiveMdiChild)
    End Sub
    Private Sub PageLayout(ByVal xForm As Form)
        ' "/" gives a Double and assigning it to Left rounds it to even. For example, a width of
        ' 1024 and a title width of 400 give 512 - 200 - 10 = 302. A PanelMenu width of 781 gives
        ' 512 - 390.5 = 121.5, which becomes 122.
        TitleImage.Left = (FormSize.Width / 2) - (TitleImage.Width / 2) - 10
        PanelMenuBG.Width = MenuStrip1.Width
        PanelMenu.Left = (FormSize.Width / 2) - (PanelMenu.Width / 2)
        ' The sub menu starts 10 pixels to the right of the strip, so its tabs line up inside it.
        PanelSubMenu.Left = PanelMenu.Left + 10
        Panel_left.Left = 0
        ' Keeps the right panel flush with the right end of MenuStrip1 at any width.
        Panel_right.Left = MenuStrip1.Right - Panel_right.Width

        Dim iTop As Integer = 0
        Try
            iTop = 0
            ' InterfaceControl works out the page's location from the frame size and the page
            ' size. Top is then forced to 0, so the page always sits at the top of the client
            ' area.
            Dim Cal As New Material.InterfaceControl
            Cal.frmSize = FormSize
            Cal.ObjSize = xForm.Size
            With Cal
                xForm.Location = .CalculateLayoutX
                xForm.Top = iTop
            End With
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Returns True when the switch took place. It returns False when the page being left refused
    ''' through ValueValidating, and then nothing is shown and CurrentX is left as it was.
    ''' </summary>
    Function ActiveChildren(ByVal xForm As Form) As Boolean
        Dim AllowSwitchForm As Boolean = True

        ' With no active page, the switch is always allowed.
        If Me.ActiveMdiChild IsNot Nothing Then
            LastActiveForm = Me.ActiveMdiChild
            ' Mono raises Activated again only for a page it deactivated, and deactivates the page
            ' it leaves only while that page holds the focus. The step bar first takes the focus
            ' out of the page, as here, so that a button of the page (which took the focus on
            ' mouse down) is not given it back when the page is shown again.
            PanelMenu.Focus()
            ActiveControl = LastActiveForm
            ' A page returning True is hidden and the switch goes on, while False keeps it on
            ' screen and blocks the switch. If the call throws, for example because the page has
            ' no such member, the page is hidden and the switch is allowed.
            Try
                If LastActiveForm.ValueValidating Then
                    LastActiveForm.Hide()
                Else
                    AllowSwitchForm = False
                End If
            Catch ex As Exception
                LastActiveForm.Hide()
            End Try

        End If

        If AllowSwitchForm Then
            Console.WriteLine(xForm.Name)

            ' Tag is converted to Integer here, so a page's Tag must hold a number text. Callers
            ' in MainMenuClickSelect then overwrite CurrentX with the step they chose.
            CurrentX = xForm.Tag
            CurrentActiveForm = xForm
            ' The parent is set on every show, so a default form instance that was closed and
            ' recreated is attached again. Manual start position stops Windows from choosing its
            ' own location for the page.
            xForm.MdiParent = Me
            xForm.StartPosition = FormStartPosition.Manual
            xForm.Show()
            ' Raised only after Show, so the handler sees the new page's Tag. The strip image is
            ' updated even when the caller does not set it itself.
            RaiseEvent ImageChangeOnPageChange(xForm, 1)
        End If
        Return AllowSwitchForm
    End Function
    ''' <summary>
    ''' Each pass takes index 0 because a closed child leaves MdiChildren and the next one moves to
    ''' the front. The number of passes is fixed from the count before the first close.
    ''' </summary>
    Function RemoveChildren() As Boolean
        If Me.MdiChildren.Count > 0 Then
            For i = 0 To Me.MdiChildren.Count - 1
                Me.MdiChildren(0).Hide()
                Me.MdiChildren(0).Close()
            Next
        End If
    End Function

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        LastActiveForm = Nothing
        CurrentActiveForm = Nothing
        ' ImageMenu must exist before Load runs, since Load adds the images straight into it.
        ImageMenu = New Dictionary(Of String, Image)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles lbMenuSwitch.Click
        ' Shows the income tabs and rebuilds them from Flag.NaviMenu.
        IncomeMenuVisible(True)
    End Sub
    ''' <summary>
    ''' xPoint is the x pixel of the click inside PanelMenu, and each Case band is one step. For
    ''' example, 300 falls in 270 To 380, which is step 3, and pixels in the gaps between bands,
    ''' such as 110, do nothing. A step opens only from a later step or, for steps 2 to 5, from the
    ''' step just before it, while step 6 opens only from step 5. Each band also sets the
    ''' Flag.InCal, InSave and InDisc values for its step.
    ''' </summary>
    Sub MainMenuClickSelect(xPoint As Integer)
        With Me.PanelMenu
            Select Case xPoint
                Case 15 To 108
                    Flag.InCal = 0
                    Flag.InSave = 0
                    Flag.InDisc = 0
                    ' Step 1 can only be reached back from step 2 or later. The start page at 0
                    ' cannot jump here from the strip.
                    If CurrentX > 1 Then
                        If Me.ActiveChildren(FrmUsrDetail) Then
                            .BackgroundImage = My.Resources.menu_1
                            CurrentX = 1
                            SubMenuOpen(False)
                        End If
                    End If
                Case 122 To 256
                    Flag.InCal = 0
                    Flag.InSave = 0
                    Flag.InDisc = 0
                    ' Step 2 opens from step 1 or from any step after 2.
                    If CurrentX = 1 Or CurrentX >= 3 Then
                        If Me.ActiveChildren(FrmSelect_Income) Then
                            IncomeMenuVisible(False)
                            .BackgroundImage = My.Resources.menu_2
                            CurrentX = 2
                            SubMenuOpen(False)
                        End If
                    End If
                Case 270 To 380
                    Flag.InCal = 0
                    Flag.InSave = 0
                    Flag.InDisc = 0
                    If CurrentX = 2 Or CurrentX >= 4 Then
                        ' The income selection page must pass its own validation, and at least one
                        ' NaviMenu entry must be selected (Status True). Otherwise E0048 is shown
                        ' and the step stays as it was.
                        If FrmSelect_Income.ValueValidating Then

                            Dim cInc As Integer = 0
                            Dim cInc40_1 = From j In Flag.NaviMenu Where j.Status Select j
                            cInc = cInc40_1.Count

                            If cInc = 0 Then
                                Call Msg.Show("E0048", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                            Else
                                ' IncomeMenuVisible(True) builds the tabs and clicks the first
                                ' one, so step 3 ends on the first income page rather than on
                                ' FrmPrototype.
                                If Me.ActiveChildren(FrmPrototype) Then
                                    CurrentX = 3
                                    IncomeMenuVisible(True)
                                    .BackgroundImage = My.Resources.menu_3
                                End If
                            End If
                        End If
                    End If
                Case 394 To 522
                    Flag.InCal = 0
                    Flag.InSave = 1
                    Flag.InDisc = 1
                    ' If CurrentActiveForm is Nothing, the exception is only logged and the checks
                    ' below still run. An empty ToString leaves the method.
                    If CurrentX = 3 Or CurrentX >= 5 Then
                        Try
                            If CurrentActiveForm.ToString = "" Then
                                Exit Sub
                            End If
                        Catch ex As Exception
                            Console.WriteLine("ex:" & ex.Message)
                        End Try
                        ' Every selected income page must be marked Complete. Only the first
                        ' incomplete entry's message is shown, because of Exit For, and the step
                        ' does not change.
                        Dim chks = From x In Flag.NaviMenu Where x.Status And Not x.Complete Select x

                        If chks.Count > 0 Then
                            For Each x In chks
                                Msg.Show(x.CodeID, x.OwnSite, "ข้อความปฏิเสธ")
                                Exit For
                            Next
                        Else
                            ' The spouse check and the over-65 check must both pass before the
                            ' deduction page opens.
                            If ChkIncome40_1() Then
                                If Chk65YearInput() Then
                                    If Me.ActiveChildren(FrmExten) Then
                                        IncomeMenuVisible(False)
                                        SubMenuOpen(False)
                                        .BackgroundImage = My.Resources.menu_4
                                        CurrentX = 4
                                        FrmExten.ValidateOnDemand()
                                    End If
                                End If
                            End If
                        End If

                    End If

                Case 535 To 646
                    Flag.InCal = 1
                    Flag.InSave = 1
                    Flag.InDisc = 0
                    If CurrentX = 4 Or CurrentX >= 6 Then

                        Dim complate As Boolean = True
                        ' Because complate is True, this condition holds whatever
                        ' FrmAccReport.Complete returns. Or still evaluates both sides, so
                        ' Complete is read every time.
                        If FrmAccReport.Complete Or complate Then
                            Dim conf As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)

                            ' True only when arriving forward from step 4, and False when coming
                            ' back from step 6. It limits the I0014 notice below to the first
                            ' arrival.
                            Dim bl As Boolean = IIf(CurrentX < 5, True, False)
                            Dim chk As Boolean = False
                            ' Type 91 takes priority when both flags are set. The other type's
                            ' results table is emptied first, even if the page switch is then
                            ' refused, so only one type's results remain.
                            If Flag.IncomeType91 Then
                                Flag.type = "91"
                                conf.ExecuteNonQuery("delete from TaxCal90")
                                If Me.ActiveChildren(FrmCalTax91) Then
                                    chk = True
                                    IncomeMenuVisible(False)
                                End If
                            ElseIf Flag.IncomeType90 Then
                                Flag.type = "90"
                                conf.ExecuteNonQuery("delete from TaxCal91")
                                If Me.ActiveChildren(FrmCalTax90) Then
                                    chk = True
                                    IncomeMenuVisible(False)
                                End If
                            End If
                            If chk Then
                                .BackgroundImage = My.Resources.menu_5
                                ' For example, with IncType 2, Ex65Year True and arrival from step
                                ' 4, I0014 is shown. Coming back from step 6 sets bl to False, so
                                ' the notice is not repeated.
                                If (Flag.IncomeType90 Or Flag.IncomeType91) AndAlso (Flag.IncType < 3 And bl And Flag.Ex65Year) Then
                                    Msg.Show("I0014", "ของผู้มีเงินได้", "ข้อความแจ้งเตือน")
                                End If
                                CurrentX = 5
                            End If

                        End If
                    End If
                Case 659 To 763
                    Flag.InSave = 1
                    Flag.InDisc = 0
                    ' The save page opens only from step 5.
                    If CurrentX = 5 Then
                        If Me.ActiveChildren(FrmSave) Then
                            .BackgroundImage = My.Resources.menu_6
                            CurrentX = 6
                            IncomeMenuVisible(False)
                        End If
                    End If
            End Select

        End With
    End Sub
    Private Sub PanelMenu_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelMenu.Click
        ' Taking the focus away from the page before switching follows the Mono focus rule
        ' described in ActiveChildren. e.X is relative to PanelMenu, which is what the bands in
        ' MainMenuClickSelect expect.
        PanelMenu.Focus()
        MainMenuClickSelect(e.X)
    End Sub
    ''' <summary>
    ''' Blocks the step only when the spouse income type is 1 and the first PND4012 row has a null
    ''' f401_IncSpo. With no rows, or any other spouse type, the check passes.
    ''' </summary>
    Private Function ChkIncome40_1() As Boolean
        Dim Con As New SQLiteDatabase("Config.ini")
        Dim Mydt As DataTable
        Dim SQLstr As String = "select * from PND4012   "

        Con.SQLiteDatabase(Flag.DBPath)
        Mydt = Con.GetDataTable(SQLstr)
        If Mydt.Rows.Count > 0 Then
            If Flag.SpoIncomeType = 1 Then
                If IsDBNull(Mydt.Rows(0)("f401_IncSpo")) Then
                    Msg.Show("E0537", "ขอคู่สมรส", "ข้อความปฏิเสธ")
                    Return False
                End If
            End If
        End If
        Return True
    End Function
    Private Function Chk65YearInput() As Boolean
        ' When returning from a later step, the over-65 checks are skipped.
        If CurrentX > 4 Then Return True
        Dim Con As New SQLiteDatabase("Config.ini")
        Dim SQLstr As String = ""

        Dim Mytotal As Decimal = 0
        Dim Mystotal As Decimal = 0
        SQLstr = ""

        Con.SQLiteDatabase(Flag.DBPath)
        SQLstr = "select total from sum_Person65   "
        ' Each total comes from the first row only and stays 0 when the table is empty, which the
        ' branches below treat as nothing entered.
        If Con.GetDataTable(SQLstr).Rows.Count > 0 Then
            Mytotal = Con.GetDataTable(SQLstr).Rows(0).Item("total")
        End If
        SQLstr = "select total from sum_Wife65   "
        If Con.GetDataTable(SQLstr).Rows.Count > 0 Then
            Mystotal = Con.GetDataTable(SQLstr).Rows(0).Item("total")
        End If

        ' When the total is 0, OK on the W0012 prompt blocks the step so the amount can be
        ' entered, while Cancel lets the step go on. A total strictly between 0 and 190000 only
        ' shows I0011. For example, 150000 shows the notice and continues, and 190000 shows
        ' nothing.
        If Flag.IncAgeOver Then
            If Mytotal = 0 Then
                Dim MeSS As String = "W0012"

                ' The message text receives a line break as {0} and the party label as {1}.
                Dim Response As MsgBoxResult = MsgBox(MeSS & ":" & String.Format(Msg.MsgCode(MeSS), vbCr, "ผู้มีเงินได้"), MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")
                If Response = MsgBoxResult.Ok Then
                    Return False
                End If
            ElseIf Mytotal > 0 And Mytotal < 190000 Then
                Msg.Show("I0011", "ผู้มีเงินได้", "ข้อความแจ้งเตือน")
            End If
        End If

        ' The same rules apply to the spouse, but only when the spouse income type is "1" or "3"
        ' and the spouse is flagged as over age.
        If (Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3") AndAlso Flag.SpoAgeOver Then
            If Mystotal = 0 Then
                Dim MeSS As String = "W0012"

                Dim Response As MsgBoxResult = MsgBox(MeSS & ":" & String.Format(Msg.MsgCode(MeSS), vbCr, "คู่สมรส"), MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")
                If Response = MsgBoxResult.Ok Then
                    Return False
                End If

            ElseIf Mystotal > 0 And Mystotal < 190000 Then
                Msg.Show("I0011", "คู่สมรส", "ข้อความแจ้งเตือน")
            End If
        End If
        Return True
    End Function

    Private Sub lbHide_Click(sender As Object, e As EventArgs)
        IncomeMenuVisible()
    End Sub

    ''' <summary>
    ''' Every control in PanelSubMenu is cast to iNaviControl, so the panel must hold only such
    ''' tabs. All tabs are reset to slate gray and the one whose index equals CurrentIncome turns
    ''' blue.
    ''' </summary>
    Public Sub reColorSubmenu(ByVal FormName As String)

        Dim c = From ctrl As Object In PanelSubMenu.Controls Select CType(ctrl, iNaviControl)
        For Each SubMenuSData As iNaviControl In c
            SubMenuSData.LabelName.BackColor = Color.SlateGray
            If SubMenuSData.index = CurrentIncome Then
                SubMenuSData.LabelName.BackColor = Color.DodgerBlue
            End If
        Next

    End Sub
    ''' <summary>
    ''' CurrentIncome changes only when the switch succeeds, but CurrentX is set to 3 in every case
    ''' because the tabs belong to step 3.
    ''' </summary>
    Sub SubMenu_Click(n As Object, indexCurrent As Integer)
        If ActiveChildren(n) Then
            CurrentIncome = indexCurrent
            reColorSubmenu(n.FormName)
        End If
        CurrentX = 3
    End Sub
    ''' <summary>
    ''' When the page switch is refused, CurrentIncome is stepped back by one.
    ''' </summary>
    Sub SubMenu_Click(n As Object)

        If ActiveChildren(n) Then
            reColorSubmenu(n.FormName)
        Else
            CurrentIncome = CurrentIncome - 1
        End If
        CurrentX = 3

    End Sub
    ''' <summary>
    ''' Opening only makes the sub menu visible, since IncomeMenuVisible does the sizing. Closing
    ''' collapses the strip to width 100 at its recorded height and fits the background panel to it.
    ''' </summary>
    Sub SubMenuOpen(ByVal Open As Boolean)
        PanelSubMenu.Visible = Open
        If Open Then
        Else
            MenuStrip1.Size = New Size(100, MenuH)
            PanelMenuBG.Height = MenuStrip1.Height - PanelMenuBG.Top
        End If
    End Sub
    ''' <summary>
    ''' byPass skips the W0007 prompt, and a Response of 1 is OK. MdiChildren returns an array, so
    ''' closing and disposing children inside the loop does not disturb the enumeration. The start
    ''' page shown afterwards is the default instance, which VB recreates if it was disposed.
    ''' </summary>
    Public Sub NaviRemove_MenuClick(ByVal Caller As Object, Optional ByVal byPass As Boolean = False)
        Dim Response As Integer
        Dim bMeg As String = String.Format(Msg.MsgCode("W0007"), vbCr)

        If byPass Then
            Response = 1
        Else
            Response = MsgBox(bMeg, MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")
        End If

        If Response = 1 Then
            For Each childform As System.Windows.Forms.Form In Me.MdiChildren
                childform.ValidateChildren()
                childform.Close()
                childform.Dispose()
            Next
            LastActiveForm = Nothing
            CurrentActiveForm = Nothing
            ActiveChildren(FrmStart)
            IncomeMenuVisible(False)

        End If
    End Sub

    ''' <summary>
    ''' ecode replaces the default W0025 message, and the code is prefixed to the text. On OK the
    ''' current page is disabled and then enabled again, which raises its EnabledChanged twice. This
    ''' requires a page to have been shown.
    ''' </summary>
    Public Sub NaviRemoveCur_MenuClick(ByVal Caller As Object, Optional ByVal ecode As String = "")
        Dim msgecode As String = "W0025"
        If ecode <> "" Then
            msgecode = ecode
        End If
        Dim Response As Integer
        Dim bMeg As String = msgecode & ": " & String.Format(Msg.MsgCode(msgecode), vbCr)
        Response = MsgBox(bMeg, MsgBoxStyle.OkCancel, "ข้อความแจ้งเตือน")

        If Response = 1 Then
            Dim cur As Form = Me.CurrentActiveForm
            cur.Enabled = False
            cur.Enabled = True
        End If
    End Sub

    Private Sub NaviHide_MenuClick(ByVal Caller As Object) Handles NaviHide.MenuClick
        IncomeMenuVisible(False)
    End Sub

    ''' <summary>
    ''' Every page is closed except the personal details, income selection and deduction pages,
    ''' which are skipped in the loop. The selection and deduction pages, along with both tax
    ''' calculation pages, are then closed explicitly. The table deletes run on three background
    ''' threads and the method returns without waiting for them, so rows may still exist right after
    ''' it returns.
    ''' </summary>
    Sub ClearAllIncome()

        For Each chform As Form In MdiChildren.Where(Function(b) b.Name <> "FrmUsrDetail" And b.Name <> "FrmSelect_Income" And b.Name <> "FrmExten")
            chform.ValidateChildren()
            chform.Close()
        Next

        If Flag.ExList IsNot Nothing Then Flag.ExList.Clear()
        If Flag.I65Dic IsNot Nothing Then Flag.I65Dic.Clear()
        If Flag.IncList IsNot Nothing Then Flag.IncList.Clear()
        Flag.Edit = False

        FrmSelect_Income.Close()
        FrmExten.Close()
        FrmCalTax90.Close()
        FrmCalTax91.Close()

        Dim x1 As New Thread(AddressOf RemoveDataInDB_1)
        x1.SetApartmentState(ApartmentState.STA)
        Dim x2 As New Thread(AddressOf RemoveDataInDB_2)
        x2.SetApartmentState(ApartmentState.STA)
        Dim x3 As New Thread(AddressOf RemoveDataInDB_3)
        x3.SetApartmentState(ApartmentState.STA)
        x1.IsBackground = True
        x2.IsBackground = True
        x3.IsBackground = True
        x1.Start()
        x2.Start()
        x3.Start()

    End Sub

    ''' <summary>
    ''' Each thread opens its own SQLiteDatabase on Flag.DBPath. The three table lists do not
    ''' overlap, so no table is deleted by two threads.
    ''' </summary>
    Private Sub RemoveDataInDB_1()
        Dim conf As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)

        conf.ExecuteNonQuery("delete from TaxCal91")
        conf.ExecuteNonQuery("delete from incomeObj")
        conf.ExecuteNonQuery("delete from IncomeTotal")

        conf.ExecuteNonQuery("delete from pnd409_mas")
        conf.ExecuteNonQuery("delete from pnd409_det")

    End Sub
    Private Sub RemoveDataInDB_2()
        Dim conf As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)

        conf.ExecuteNonQuery("delete from employer")
        conf.ExecuteNonQuery("delete from firstpage")
        conf.ExecuteNonQuery("delete from LTFRMF")

        conf.ExecuteNonQuery("delete from PND4012")
        conf.ExecuteNonQuery("delete from PND424")
        conf.ExecuteNonQuery("delete from IncomeSelect")
    End Sub
    Private Sub RemoveDataInDB_3()
        Dim conf As SQLiteDatabase = New SQLiteDatabase(Flag.DBPath)

        conf.ExecuteNonQuery("delete from PND434_MAS")
        conf.ExecuteNonQuery("delete from PND434_DET")
        conf.ExecuteNonQuery("delete from TaxCal90")
        conf.ExecuteNonQuery("delete from IncomeTrueA")
        conf.ExecuteNonQuery("delete from IncomeTrueB")

        conf.ExecuteNonQuery("delete from AccReport")

        conf.ExecuteNonQuery("delete from IncomeC42")
        conf.ExecuteNonQuery("delete from IncomeC42Other")

        conf.ExecuteNonQuery("delete from Property_Detail")
    End Sub


    ''' <summary>
    ''' VisibleFlag shows or hides the NaviHide bar and builds or tears down the tabs. A nonzero SF
    ''' keeps the existing tabs but still resizes the strip and clicks the first tab. NaviMenu is
    ''' created empty when missing so that the queries below do not fail.
    ''' </summary>
    Public Sub IncomeMenuVisible(Optional ByVal VisibleFlag As Boolean = True, Optional ByVal SF As Integer = 0)

        With Me.NaviHide
            .Visible = VisibleFlag
        End With
        If Flag.NaviMenu Is Nothing Then
            Flag.NaviMenu = New List(Of iControlNavi.Navi)
        End If
        If VisibleFlag Then


            ' The old tabs are disposed and one tab is made per distinct FormName, taking selected
            ' entries in index order and numbering them 0, 1, 2 and so on. For example, entries
            ' FrmA, FrmC1C2, FrmC1C2 and FrmB give three tabs numbered 0 to 2, with "(2)" added to
            ' the FrmC1C2 tab.
            If Flag.NaviMenu.Count > 0 And SF = 0 Then
                DisposeSubMenu()


                Dim CurNaviMenu As New ArrayList

                Dim KK As Integer = 0

                Dim activeSteps = From i In Flag.NaviMenu Where i.Status Order By i.index Select i
                For Each NavigatorData In activeSteps
                    Dim myForm = From j In CurNaviMenu Where j = NavigatorData.FormName Select j
                    If myForm.Count = 0 Then
                        CurNaviMenu.Add(NavigatorData.FormName)
                        Dim MenuControlAdd As New iNaviControl With {.index = KK}
                        With MenuControlAdd
                            .AddNavi(NavigatorData)
                            AddHandler .MenuClick, AddressOf Me.SubMenu_Click
                            Me.PanelSubMenu.Controls.Add(MenuControlAdd)
                        End With
                        SubMenuOpen(True)
                        KK += 1
                    Else
                        ' A repeated FormName renames the tab that already exists instead of
                        ' adding one. For FrmC1C2, "(2)" is appended once per repeat, and
                        ' FrmC8LTFRMF gets a fixed label.
                        Dim MyiControlNavi = From c As Object In Me.Submenu_inside.Controls Let ctr = CType(c, iControlNavi) Where ctr.Nav.FormName = NavigatorData.FormName Select ctr
                        If MyiControlNavi.Count > 0 Then
                            If NavigatorData.FormName = "FrmC1C2" Then
                                MyiControlNavi(0).lbMenuText = MyiControlNavi(0).lbMenuText + "(2)"
                            End If
                            If NavigatorData.FormName = "FrmC8LTFRMF" Then
                                MyiControlNavi(0).lbMenuText = String.Format("ค่าขาย{0}RMF/LTF", vbLf)
                            End If
                        End If
                        Dim MyNavi = From c As Object In Me.PanelSubMenu.Controls Let ctr = CType(c, iNaviControl) Where ctr.Nav.FormName = NavigatorData.FormName Select ctr
                        If MyNavi.Count > 0 Then
                            If NavigatorData.FormName = "FrmC1C2" Then
                                MyNavi(0).LabelText = MyNavi(0).LabelText + "(2)"
                            End If
                            If NavigatorData.FormName = "FrmC8LTFRMF" Then
                                MyNavi(0).LabelText = "มาตรา 40(8) ค่าขาย RMF/LTF"
                            End If
                        End If


                    End If
                Next

            End If
            Dim wid, w As Integer
            For Each c As iNaviControl In Me.PanelSubMenu.Controls
                w += c.Width
            Next
            ' If the controls plus a 20 pixel margin do not fit on one line, the sub menu is made two
            ' rows high instead of one to show the wrapped tabs. A row is a tab's height, which
            ' scales to the font, and its 1 pixel margin; the strip ends 1 pixel below the sub menu.
            Dim rowH As Integer = If(PanelSubMenu.Controls.Count = 0, 23, PanelSubMenu.Controls(0).Height + 1)
            ' For example, three 200 pixel tabs sum to 600, and with 20 added that exceeds a 580
            ' pixel panel, so the panel becomes two rows high.
            If w + 20 > PanelSubMenu.Width Then
                PanelSubMenu.Height = 2 * rowH
            Else
                PanelSubMenu.Height = rowH
            End If
            ' The strip height is set to reach 1 pixel below the sub menu. For example, with a
            ' PanelMenuBG.Top of 30 and a PanelSubMenu.Bottom of 104, the strip becomes 135 high
            ' and PanelMenuBG becomes 105.
            wid = PanelMenuBG.Top + PanelSubMenu.Bottom + 1

            MenuStrip1.Size = New Size(101, wid)
            PanelMenuBG.Height = MenuStrip1.Height - PanelMenuBG.Top
            If Me.PanelSubMenu.Controls.Count > 0 Then
                Dim naviC = From n As iNaviControl In Me.PanelSubMenu.Controls.OfType(Of iNaviControl)() Select n
                ' Calls the first tab's click routine, so showing the menu also moves to the first
                ' income page.
                If naviC.Count > 0 Then
                    naviC(0).iNaviControl_Click()
                End If

            End If


        Else
            ' The tabs are disposed before the collection is cleared.
            DisposeSubMenu()
            Me.PanelSubMenu.Controls.Clear()
        End If
    End Sub

    Private Sub DisposeSubMenu()
        ' ToList takes a snapshot because disposing a control removes it from
        ' PanelSubMenu.Controls, which would change the live collection while it is being walked.
        For Each oldC As Control In Me.PanelSubMenu.Controls.Cast(Of Control)().ToList()
            oldC.Dispose()
        Next
    End Sub



    Private Sub ObjectSetting()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        FrmAccReport.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Shows one message box per entry in Flag.xtest, listing its calculated income,
        ' withholding and charge fields for the taxpayer and the spouse.
        If Flag.xtest.Count > 0 Then
            Dim iCn1 = (From ic As KeyValuePair(Of String, iControl1) In Flag.xtest Select ic.Value)
            For Each ic1 As iControl1 In iCn1
                Dim s As String = ""

                s &= String.Format("ObjID: {1}{0}", vbCr, ic1.Data._objID)
                s &= String.Format("InCode: {1}{0}", vbCr, ic1.Data._code)
                s &= String.Format("incPer: {1}{0}", vbCr, ic1.Data.Inc.d_percent)
                s &= String.Format("spoPer: {1}{0}", vbCr, ic1.Data.Spo.d_percent)


                s &= String.Format("Charges: {1}{0}", vbCr, ic1.Data.f_Charges)
                s &= String.Format("ChaRate: {1}{0}", vbCr, ic1.Data.d_ch_rate)
                s &= String.Format("Charg_1: {1}{0}", vbCr, ic1.Data.f_CgPer)
                s &= String.Format("Charg_2: {1}{0}", vbCr, ic1.Data.f_CgTru)
                s &= String.Format("Chag_tot: {1}{0}", vbCr, ic1.Data.d_CgTru)

                s &= String.Format("All-----------{0}", vbCr)
                s &= String.Format("   Income: {1}{0}", vbCr, ic1.Data.d_income)
                s &= String.Format("   AllWth: {1}{0}", vbCr, ic1.Data.d_wth)

                s &= String.Format("Inc-----------{0}", vbCr)
                s &= String.Format("   Income: {1}{0}", vbCr, ic1.Data.Inc.d_income)
                s &= String.Format("      Wth: {1}{0}", vbCr, ic1.Data.Inc.d_wth)
                s &= String.Format("    Wth65: {1}{0}", vbCr, ic1.Data.Inc.d_wth65)
                s &= String.Format("    Tot_1: {1}{0}", vbCr, ic1.Data.Inc.d_tot1)
                s &= String.Format("      Chg: {1}{0}", vbCr, ic1.Data.Inc.d_chrg)
                s &= String.Format("      Net: {1}{0}", vbCr, ic1.Data.Inc.d_chnet)
                s &= String.Format("      Pin: {1}{0}", vbCr, ic1.Data.Inc.s_pin)

                s &= String.Format("Spo-----------{0}", vbCr)
                s &= String.Format("   Income: {1}{0}", vbCr, ic1.Data.Spo.d_income)
                s &= String.Format("      Wth: {1}{0}", vbCr, ic1.Data.Spo.d_wth)
                s &= String.Format("    Wth65: {1}{0}", vbCr, ic1.Data.Spo.d_wth65)
                s &= String.Format("    Tot_1: {1}{0}", vbCr, ic1.Data.Spo.d_tot1)
                s &= String.Format("      Chg: {1}{0}", vbCr, ic1.Data.Spo.d_chrg)
                s &= String.Format("      Net: {1}{0}", vbCr, ic1.Data.Spo.d_chnet)
                s &= String.Format("      Pin: {1}{0}", vbCr, ic1.Data.Spo.s_pin)

                MsgBox(s)
            Next
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Sets the strip to a fixed height of 120 and fits the background panel to it.
        MenuStrip1.Size = New Size(101, 120)
        PanelMenuBG.Height = MenuStrip1.Height - PanelMenuBG.Top
    End Sub

    Protected Overrides Sub OnClosing(e As CancelEventArgs)
        Dim MGSS As String = ""
        Dim Response As Integer
        Dim IncomeNeedSave As Boolean = Flag.Saved
        If Not IncomeNeedSave Then
            MGSS = "ท่านยังมิได้ทำการจัดเก็บข้อมูล "
        End If
        ' When Flag.Saved is False, the unsaved-data phrase is placed in front of the E0315
        ' confirmation text.
        Dim bMeg As String = String.Format("{0}" & Msg.MsgCode("E0315"), MGSS)
        Response = MsgBox(bMeg, MsgBoxStyle.OkCancel, "ยืนยัน")
        ' A Response of 2 is Cancel and keeps the form open. Otherwise the shared test data and
        ' the message table are released. MyBase runs last so that Closing handlers see the final
        ' e.Cancel.
        If Response = 2 Then
            e.Cancel = True
        Else
            Flag.xtest = Nothing
            Msg.Clar()
        End If

        MyBase.OnClosing(e)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Collapses the strip back to the height recorded in Load.
        MenuStrip1.Size = New Size(100, MenuH)

        PanelMenuBG.Height = MenuStrip1.Height - PanelMenuBG.Top


    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        ' Removing and re-adding the sender moves it to the end of the panel's control collection.
        Me.PanelSubMenu.Controls.Remove(sender)
        Me.PanelSubMenu.Controls.Add(sender)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        Dim iiControl = New iNaviControl
        ' Adds an empty tab to the sub menu.
        Me.PanelSubMenu.Controls.Add(iiControl)
    End Sub


    Public Sub NextStep()
        ' The count includes every control in PanelSubMenu. For example, with three tabs,
        ' CurrentIncome "1" clicks tab 2, while "2" is the last tab and moves on to the step 4
        ' band at pixel 394.
        If CurrentIncome < PanelSubMenu.Controls.Count - 1 Then
            Dim c = From i In PanelSubMenu.Controls.OfType(Of iNaviControl)() Where i.index = CurrentIncome + 1
            c(0).iNaviControl_Click()
        Else
            MainMenuClickSelect(394)
        End If
    End Sub

    ''' <summary>
    ''' Runs on mouse down, so the panel holds the focus before its Click handler switches pages.
    ''' </summary>
    Private Sub PanelMenu_Enter(sender As Object, e As EventArgs) Handles PanelMenu.MouseDown
        Me.PanelMenu.Focus()
    End Sub

    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        MsgBox(CurrentX & " : " & Me.CurrentX.ToString)
    End Sub

    Private Sub TitleImage_MouseDown(sender As Object, e As MouseEventArgs) Handles TitleImage.MouseDown
        ' A right click on the title shows the silent version number from the resources.
        If e.Button = MouseButtons.Right Then
            MsgBox("Silent Version:" & My.Resources.SlientVersion)
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Try
            ' Opens the property report for a fixed year in a new, non-modal report form. Any
            ' error is shown in a message box.
            Dim reportForm As New FrmReport
            reportForm.Type = "property_report"
            reportForm.Year = "2560"
            reportForm.Show()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
