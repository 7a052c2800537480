' Defines an abstract base form that lists income entries (iControl1) in a vertical
' FlowLayoutPanel. The panel order is header, entries, the two optional group-summary entries, the
' totals control, then an optional charges panel. Entries are rebuilt from the SQLite table
' IncomeObj on load, or a single blank entry is added, and each entry's events drive ThinkSum and
' its variants, which write totals into incomeTotol. Entries with codes 301, 3001 and 3002 are
' tagged "30X" and summarised by SumControl_Type1 (code 300), while code 3003 is tagged "300X" and
' summarised by SumControl_Type2 (code 3000); two timers copy the group figures into those
' summaries. ValueValidating checks every entry and the charges totals, then writes everything
' back to the database, and ToString reports its outcome.
Imports Material.Design
Imports Material.DB

Public MustInherit Class FrmAbstract : Inherits Form
    ''' <summary>
    ''' Set to iC.Count after each add and remove, so it counts the entries held in iC.
    ''' </summary>
    Public CountIncome As Integer = 0
    ''' <summary>
    ''' Sum of every ordinary entry's txt65Inc value, rebuilt by ThinkSum and checked against 190000
    ''' by T65Input.
    ''' </summary>
    Protected T65i As Double
    ''' <summary>
    ''' Spouse counterpart of T65i, summed from txt65Spo.
    ''' </summary>
    Protected T65s As Double
    ''' <summary>
    ''' Page code: it is the CodeInc prefix in the LIKE queries on IncomeObj, it is handed to each
    ''' new entry, and it is the key passed to Flag.I65DicRemove and matched in PayTrueIsNull.
    ''' </summary>
    Protected FCode As String
    Protected FName As String
    ''' <summary>
    ''' Key of this page's rows in IncomeTrueA or IncomeTrueB; it is given to incomeTotol and to the
    ''' charges panels, and the value "T800" makes LoadData read IncomeTrueB.
    ''' </summary>
    Protected CodeID As String
    Protected MarginTop As Integer = 35
    Protected HeaderText As String
    ''' <summary>
    ''' Set False when TrueStoryChange creates a charges panel and True when it removes one.
    ''' </summary>
    Protected ExpCancalFlag As Boolean
    ''' <summary>
    ''' Passed to the constructor of every ordinary entry.
    ''' </summary>
    Protected AllowNullPin As Boolean
    ''' <summary>
    ''' Cap on ordinary entries checked by AddButton_Click; because the test is Count &gt;=
    ''' MaxIncome, a value of 0 refuses every add from the button.
    ''' </summary>
    Protected MaxIncome As Integer
    ''' <summary>
    ''' Chooses the charges panel type: True gives iControlChargesEX8, False gives iControlCharges.
    ''' </summary>
    Protected ExPage As Boolean
    ''' <summary>
    ''' Entries in creation order; counts and sums exclude the two summary entries by reference
    ''' wherever they are taken.
    ''' </summary>
    Protected iC As List(Of iControl1)
    ''' <summary>
    ''' Item list handed to every entry created afterwards through AddItemList.
    ''' </summary>
    Protected iCList As List(Of iControl1.IncItem)
    ''' <summary>
    ''' Summary entries currently shown; created lazily and reset to Nothing by RemoveObj.
    ''' </summary>
    Protected SAL As List(Of iControl1)
    ''' <summary>
    ''' Matched against Flag.NaviMenu entries by ValueValidating to set their Complete flag.
    ''' </summary>
    Public ReadOnly Property FormName As String
        Get
            Return FName
        End Get
    End Property
    ''' <summary>
    ''' Summary of the "30X" group; it exists only while at least one entry carries that tag.
    ''' </summary>
    Protected Friend WithEvents SumControl_Type1 As iControl1
    ''' <summary>
    ''' Summary of the "300X" group; it exists only while at least one entry carries that tag.
    ''' </summary>
    Protected Friend WithEvents SumControl_Type2 As iControl1
    ''' <summary>
    ''' Totals control; every layout pass re-adds it after the entries and summaries, and its add
    ''' button runs AddButton_Click.
    ''' </summary>
    Protected Friend WithEvents incomeTotol As iControlSum
    Protected Friend WithEvents iHeadControl1 As iHeadControl
    ''' <summary>
    ''' Re-applies _65Setting(False) to each entry. When FCode is 3 it also restarts the timers that
    ''' Deactivate stopped, but only for summaries that exist.
    ''' </summary>
    Private Sub Me_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        For Each iC1 As iControl1 In iC
            iC1._65Setting(False)
        Next
        If FCode = 3 Then
            If SumControl_Type1 IsNot Nothing Then
                If TimerSum IsNot Nothing Then
                    TimerSum.Enabled = True
                End If
            End If
            If SumControl_Type2 IsNot Nothing Then
                If TimerTick IsNot Nothing Then
                    TimerTick.Enabled = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs the full validate-and-save in ValueValidating, so reading this value writes to the
    ''' database when validation passes. It returns "OK" on success, the exception message when an
    ''' entry throws, and an empty string when validation returns False.
    ''' </summary>
    Public Overrides Function ToString() As String
        Try
            If Me.ValueValidating Then
                Return "OK"
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function
    Protected Overrides Sub OnDeactivate(e As EventArgs)
        Me.MainLayoutPanel.Top = 0
        MyBase.OnDeactivate(e)

    End Sub
    ''' <summary>
    ''' The order matters here. The header and totals are added before any entry, so AddIncomeObj's
    ''' remove-and-re-add of incomeTotol always leaves entries above it.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        Flag.I65DicRemove(Me.FCode)
        MyBase.OnLoad(e)
        Me.InitializeComponent()
        incomeTotol.CodeID = Me.CodeID
        ResizeMe(Me, e)
        MainLayoutPanel.Controls.Add(iHeadControl1)
        MainLayoutPanel.Controls.Add(incomeTotol)
        Me.AutoScroll = True
        ' In edit mode LoadData rebuilds entries from IncomeObj. When it finds no rows, or when
        ' not editing, one blank entry is added so the page is never empty.
        If Flag.Edit Then
            If Not LoadData(FCode) Then
                AddButton_Click()
            End If
        Else
            AddButton_Click()
        End If
        ' HeadText is used as a format string, so a "{0}" placeholder in it receives HeaderText.
        iHeadControl1.HeadText = String.Format(iHeadControl1.HeadText, HeaderText)
    End Sub
    Private Sub HeaderFocus()
        ' Index 0 is the header, since OnLoad and RemoveObj always add it first.
        MainLayoutPanel.Controls(0).Focus()
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example a'b
    ''' becomes a''b; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function
    Private Sub RemoveDb()
        Dim xdb As New SQLiteDatabase(Flag.DBPath)
        ' Prefix match: with FCode "3" this deletes rows coded 3, 30, 300, 3000, 301 and so on.
        xdb.ExecuteNonQuery("Delete From IncomeObj Where CodeInc like '" & SqlText(FCode) & "%'")
    End Sub
    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ' Re-enabling the form resets the page, unless ToggledByDialog reports True. RemoveObj
        ' clears entries and their stored rows, then a fresh blank entry is added.
        If Me.Enabled And Not Material.Design.ToggledByDialog() Then
            RemoveObj()
            AddButton_Click()
        End If
    End Sub
    Private Sub Me_Load(sender As Object, e As EventArgs)

        Me.InitializeComponent()

    End Sub

    Public Overrides Function ValidateChildren() As Boolean
        ' Includes any summary entry in the panel. Each match is dropped from Flag.xtest and iC
        ' and gets DisposeObj before the base validation runs.
        Dim execute = From k In Me.MainLayoutPanel.Controls.OfType(Of iControl1)() Select k
        If execute.Count > 0 Then
            For Each item As iControl1 In execute
                Flag.xtest.Remove(item.Data._objID)
                iC.Remove(item)
                item.DisposeObj()
            Next
        End If
        Return MyBase.ValidateChildren()
    End Function

    Private Sub FrmAbstract_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' Stops summary refreshing while the form is inactive; Me_Activated turns the timers back
        ' on.
        If TimerSum.Enabled Then
            TimerSum.Enabled = False
        End If
        If TimerTick.Enabled Then
            TimerTick.Enabled = False
        End If
    End Sub
    Public Sub New()
        ' Assigning the WithEvents fields here attaches their Handles clauses, such as
        ' incomeTotol.btnAddClick and MainLayoutPanel.ControlAdded, before OnLoad runs
        ' InitializeComponent.
        iHeadControl1 = New iHeadControl(Nothing, False)
        incomeTotol = New iControlSum()
        MainLayoutPanel = New FlowLayoutPanel()
        iC = New List(Of iControl1)
        iCList = New List(Of iControl1.IncItem)

    End Sub
    Protected Sub ResizeMe(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        Me.WindowState = FormWindowState.Maximized
        ' Centres the panel horizontally, for example a 1200-pixel form and an 800-pixel panel
        ' give Left = 600 - 400 = 200.
        MainLayoutPanel.Left = Me.Width / 2 - (MainLayoutPanel.Width / 2)
        With FrmMain
            If .Submenu_Outside.Visible Then
                ' Keeps the main form's outside submenu flush against the panel's left edge,
                ' overlapping it by one pixel.
                .Submenu_Outside.Left = MainLayoutPanel.Left - .Submenu_Outside.Width + 1
            End If
        End With
        ReHeigth()
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Protected Sub CreateIncomeList()
        ' Only entries created after this call receive the new list.
        iCList = New List(Of iControl1.IncItem)
        iCList = IncomeInfo.GetIncomeDate("3", "")
    End Sub
    Protected Sub AddButton_Click() Handles incomeTotol.btnAddClick

        ' Only ordinary entries count, so the summaries do not use up the MaxIncome allowance;
        ' with MaxIncome 5 and five entries the sixth is refused with message E0507.
        Dim bcount = From t In iC Where t IsNot SumControl_Type1 And t IsNot SumControl_Type2
        If bcount.Count >= MaxIncome Then
            Msg.Show("E0507", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")

            Exit Sub
        End If
        AddIncomeObj()
    End Sub

    ''' <summary>
    ''' Builds one entry, wires its events, registers it in iC and Flag.xtest, and inserts it above
    ''' the summaries and totals. It always returns True.
    ''' </summary>
    Protected Function AddIncomeObj(Optional Item As IncomeClass = Nothing) As Boolean
        If Flag.xtest Is Nothing Then
            Flag.xtest = New Dictionary(Of String, iControl1)()
        End If
        Dim o As New iControl1(FCode, AllowNullPin)
        o.AddItemList(iCList)
        o.PanelExprateVisible = False
        Dim xCount = From xCon In iC Where xCon IsNot SumControl_Type1 And xCon IsNot SumControl_Type2

        ' The count is taken before iC.Add, so when two ordinary entries exist the new one is
        ' numbered 3.
        o.NoLable = xCount.Count + 1
        ' Only the load path passes an Item. A stored code from the grouped set tags the entry at
        ' once, so the timers and OnRemoveIC_Click see its group.
        If Item IsNot Nothing Then
            o.SetIncomeClass(Item)
            '<<=== Sum Tag Code ===>>

            If Item._code = "301" Or Item._code = "3001" Or Item._code = "3002" Or Item._code = "3003" Then
                ' IIf evaluates both branches and returns Object, which is converted to String
                ' here; 3003 maps to "300X" and the other three codes map to "30X".
                Dim tC As String = IIf(Item._code = "3003", "300X", "30X")
                o.Tag = tC
                AddHandler o.FinalTotalChange, AddressOf ThinkSumWithTag

            End If

            '<<========>>
        End If

        ' FinalTotal and FinalWithChange both route to ThinkSum, so any change in an entry's
        ' totals or withholding refreshes the totals control.
        AddHandler o.RemovedButton_Click, AddressOf OnRemoveIC_Click
        AddHandler o.Input65, AddressOf T65Input

        AddHandler o.FinalTotal, AddressOf ThinkSum
        AddHandler o.ResizePanel, AddressOf ResizeMainPanel
        AddHandler o.ExpTrueStory, AddressOf TrueStoryChange

        AddHandler o.ChkBoxExpChk, AddressOf ChkBoxExpChk
        AddHandler o.EventSelectIncome, AddressOf WhenSelectIncome
        AddHandler o.FinalWithChange, AddressOf ThinkSum

        iC.Add(o)
        ' Keyed by the entry's object id; Dictionary.Add throws if that id is already registered.
        Flag.xtest.Add(o.Data._objID, o)
        o.txtIncome.Focus()
        CountIncome = iC.Count

        ' Controls are placed in collection order, so the trailing controls are pulled out and
        ' re-added after the new entry to keep the order entries, Type2, Type1, totals, EX
        ' charges, charges.
        With MainLayoutPanel
            .Controls.Remove(IControlChargesEX)
            .Controls.Remove(IControlCharges1)
            .Controls.Remove(incomeTotol)
            .Controls.Add(o)
            '-----------
            .Controls.Remove(SumControl_Type1)
            .Controls.Remove(SumControl_Type2)
            If SumControl_Type2 IsNot Nothing Then
                .Controls.Add(SumControl_Type2)
            End If
            If SumControl_Type1 IsNot Nothing Then
                .Controls.Add(SumControl_Type1)
            End If
            '------------
            .Controls.Add(incomeTotol)

            If IControlChargesEX IsNot Nothing Then
                .Controls.Add(IControlChargesEX)
            End If
            If IControlCharges1 IsNot Nothing Then
                .Controls.Add(IControlCharges1)
            End If


        End With
        RePosition(o)
        ' With more than one entry, the first entry in iC gets btnRemoveDisable True; a sole entry
        ' gets False. OnRemoveIC_Click resets every entry to False once one remains.
        If iC.Count > 1 Then
            iC(0).btnRemoveDisable = True
        Else
            iC(0).btnRemoveDisable = False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Restores the same trailing order as AddIncomeObj; a control passed in is appended before the
    ''' summaries.
    ''' </summary>
    Protected Sub RePosition(Optional xControl As Object = Nothing)
        With MainLayoutPanel
            .Controls.Remove(IControlChargesEX)
            .Controls.Remove(IControlCharges1)
            .Controls.Remove(incomeTotol)
            If xControl IsNot Nothing Then
                .Controls.Add(xControl)

            End If
            .Controls.Remove(SumControl_Type1)
            .Controls.Remove(SumControl_Type2)
            If SumControl_Type2 IsNot Nothing Then
                .Controls.Add(SumControl_Type2)
            End If
            If SumControl_Type1 IsNot Nothing Then
                .Controls.Add(SumControl_Type1)
            End If

            .Controls.Add(incomeTotol)
            If IControlChargesEX IsNot Nothing Then
                .Controls.Add(IControlChargesEX)
            End If
            If IControlCharges1 IsNot Nothing Then
                .Controls.Add(IControlCharges1)
            End If
        End With
    End Sub
    ''' <summary>
    ''' The Boolean parameter named Flag hides the global Flag inside this method; True grows the
    ''' panel by 60 pixels and False shrinks it by 60.
    ''' </summary>
    Protected Sub ResizeMainPanel(ByVal sender As System.Object, ByVal Flag As Boolean)

        If Flag Then
            MainLayoutPanel.Height += 60
        Else
            MainLayoutPanel.Height -= 60
        End If
    End Sub
    Protected Sub MainLayoutPanel_ControlAdded(sender As Object, e As System.Windows.Forms.ControlEventArgs) Handles MainLayoutPanel.ControlAdded
        ReHeigth()
    End Sub

    Protected Sub MainLayoutPanel_ControlRemoved(sender As Object, e As System.Windows.Forms.ControlEventArgs) Handles MainLayoutPanel.ControlRemoved

    End Sub
    ''' <summary>
    ''' Sizes the panel to end just below its last trailing control. That is the charges panel plus
    ''' 10, else the EX panel plus 10, else the totals plus 5 when present; for example totals with
    ''' Bottom 640 give Height 645, and with none of them present the height is left unchanged.
    ''' </summary>
    Protected Sub ReHeigth(Optional AddFlag As Boolean = False)
        With MainLayoutPanel
            If IControlCharges1 IsNot Nothing Then
                .Height = IControlCharges1.Bottom + 10
            Else
                If IControlChargesEX IsNot Nothing Then
                    .Height = IControlChargesEX.Bottom + 10
                Else

                    If .Controls.IndexOf(incomeTotol) >= 0 Then
                        .Height = incomeTotol.Bottom + 5
                    End If

                End If
            End If


        End With
    End Sub
    Protected Sub ThinkSum()
        ' Reset on each call so T65Input always compares against the current sums, not a running
        ' total.
        T65i = 0
        T65s = 0
        Dim sumX, sumY As Double
        Dim sumIncWth, sumSpoWth As Double
        Dim execute = From x In iC Where x IsNot SumControl_Type1 And x IsNot SumControl_Type2

        ' For example two ordinary entries with final income 1000 and 2500 give sumX = 3500.
        For Each item As iControl1 In execute
            sumX += item.IncFinalIncome
            sumIncWth += item.IncFinalWth

            sumY += item.SpoFinalIncome
            sumSpoWth += item.SpoFinalWth
            T65i += item.txt65Inc.ValueDec
            T65s += item.txt65Spo.ValueDec

        Next
        ' While a summary exists, the income totals are written by ThinkSumWith and
        ' ThinkSumFor403_1/_2 instead. Withholding totals always come from here.
        If SumControl_Type1 Is Nothing And SumControl_Type2 Is Nothing Then
            incomeTotol.txtTotalInc.Text = CurFormat(sumX)
            incomeTotol.txtTotalSpo.Text = CurFormat(sumY)
        End If
        incomeTotol.txtTotalIncWth.Text = CurFormat(sumIncWth)
        incomeTotol.txtTotalSpoWth.Text = CurFormat(sumSpoWth)

    End Sub
    ''' <summary>
    ''' sender is late-bound, and its Name picks which sum to check: "txt65Inc" uses T65i, any other
    ''' name uses T65s. A sum above 190000, for example 120000 + 80000 = 200000, is rejected, and
    ''' the field is cleared and refocused; exactly 190000 passes.
    ''' </summary>
    Protected Sub T65Input(ByVal sender As Object)
        Dim isValid As Boolean = True
        If sender.name = "txt65Inc" Then
            If T65i > 190000 Then
                Msg.Show("E0052", "ผู้มีเงินได้", "ข้อความปฏิเสธ")
                isValid = False
            End If
        Else
            If T65s > 190000 Then
                Msg.Show("E0052", "คู่สมรส", "ข้อความปฏิเสธ")
                isValid = False
            End If
        End If
        If Not isValid Then
            sender.Clear()
            sender.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Detaches one entry, renumbers the rest, removes a summary whose group has become empty, and
    ''' removes the charges panel once no ChkBoxIndc2 is checked. Summary entries can be passed in
    ''' too; they are removed but not disposed here.
    ''' </summary>
    Protected Sub OnRemoveIC_Click(ByVal sender As iControl1)
        Dim s65Count As Integer
        Dim sumRowRemoved As Boolean
        Dim SumC1 = 0 : Dim SumC2 = 0

        With MainLayoutPanel
            Flag.xtest.Remove(sender.Data._objID)
            Flag.IncList.Remove(sender.Data._objID)

            ' The entry leaves the panel before the group counts below, so it is not counted as a
            ' remaining member of its group.
            .Controls.Remove(sender)
            iC.Remove(sender)
            If sender IsNot SumControl_Type1 And sender IsNot SumControl_Type2 Then
                sender.Dispose()
            End If
            sender = Nothing

            CountIncome = iC.Count

            '------------------ Rebind No Income----------------
            Dim No As Integer = 1

            ' Numbering follows panel order and skips the summaries, so after removing entry 2 of
            ' 1, 2, 3 the rest become 1 and 2.
            For Each cIb As iControl1 In .Controls.OfType(Of iControl1)()

                If SumControl_Type1 IsNot Nothing Then
                    If cIb.Tag = SumControl_Type1.Tag And cIb IsNot SumControl_Type1 Then
                        SumC1 += 1
                    End If
                End If
                If SumControl_Type2 IsNot Nothing Then
                    If cIb.Tag = SumControl_Type2.Tag And cIb IsNot SumControl_Type2 Then
                        SumC2 += 1
                    End If
                End If

                If cIb IsNot SumControl_Type1 And cIb IsNot SumControl_Type2 Then
                    cIb.NoLable = No.ToString
                    No += 1
                End If
            Next
            '----------------------------------------------

            sumRowRemoved = False
            ' An empty group takes its summary with it: its side is cleared, its database row is
            ' deleted through RemoveInDB, and the field is set to Nothing before the totals are
            ' recomputed.
            If SumC1 = 0 And SumControl_Type1 IsNot Nothing Then
                SumControl_Type1.ClearSide(0)
                .Controls.Remove(SumControl_Type1)
                iC.Remove(SumControl_Type1)
                SumControl_Type1.RemoveInDB()
                SumControl_Type1.Dispose()
                SumControl_Type1 = Nothing
                sumRowRemoved = True
            End If
            If SumC2 = 0 And SumControl_Type2 IsNot Nothing Then
                SumControl_Type2.ClearSide(0)
                .Controls.Remove(SumControl_Type2)
                iC.Remove(SumControl_Type2)
                SumControl_Type2.RemoveInDB()
                SumControl_Type2.Dispose()
                SumControl_Type2 = Nothing
                sumRowRemoved = True
            End If
            If sumRowRemoved Then
                ThinkSumWith()
                ThinkSum()
            End If

            ' No ends one past the last number given, so 2 means exactly one ordinary entry
            ' remains.
            If No = 2 Then 'OnlyOne
                For Each cIb As iControl1 In .Controls.OfType(Of iControl1)()
                    cIb.btnRemoveDisable = False
                Next
            End If


            ' IndexOf returns -1 when absent, and index 0 is the header, so > 0 means a charges
            ' panel is shown.
            If .Controls.IndexOf(IControlCharges1) > 0 Or .Controls.IndexOf(IControlChargesEX) > 0 Then
                s65Count = 0

                For Each in_C As iControl1 In Me.iC
                    If in_C.ChkBoxIndc2.CheckState = CheckState.Checked Then
                        s65Count += 1
                    End If
                Next

                If SumControl_Type1 IsNot Nothing Then
                    If SumControl_Type1.ChkBoxIndc2.CheckState = CheckState.Checked Then
                        s65Count += 1
                    End If
                End If

                ' No checked ChkBoxIndc2 remains on any entry or on the Type1 summary, so both
                ' charges panels and their stored rows are dropped.
                If s65Count = 0 Then

                    If IControlCharges1 IsNot Nothing Then
                        .Controls.Remove(IControlCharges1)
                        IControlCharges1.RemoveInDB()
                        IControlCharges1 = Nothing
                    End If

                    If IControlChargesEX IsNot Nothing Then
                        .Controls.Remove(IControlChargesEX)
                        IControlChargesEX.RemoveInDB()
                        IControlChargesEX = Nothing
                    End If

                End If
            End If            '<< 65 ก้อนสุดท้าย>>
            ReHeigth(False)
        End With
    End Sub
    ''' <summary>
    ''' Runs on TextChanged of Type1's txtNetInc and Type2's txtTotalInc, and writes only the income
    ''' total, for example 30000 from Type1 plus 12000 from Type2 gives 42000.
    ''' </summary>
    Protected Sub ThinkSumFor403_1()
        Dim sumX, sumY As Double
        If SumControl_Type1 IsNot Nothing Then
            sumX += SumControl_Type1.IncFinalIncome
            sumY += SumControl_Type1.SpoFinalIncome

        End If
        If SumControl_Type2 IsNot Nothing Then
            sumX += SumControl_Type2.txtTotalInc.ValueDbl
            sumY += SumControl_Type2.txtTotalSpo.ValueDbl
        End If
        incomeTotol.txtTotalInc.Text = CurFormat(sumX)
    End Sub
    ''' <summary>
    ''' Twin of ThinkSumFor403_1 for txtNetSpo and txtTotalSpo; it writes only the spouse total.
    ''' </summary>
    Protected Sub ThinkSumFor403_2()
        Dim sumX, sumY As Double
        If SumControl_Type1 IsNot Nothing Then
            sumX += SumControl_Type1.IncFinalIncome
            sumY += SumControl_Type1.SpoFinalIncome

        End If
        If SumControl_Type2 IsNot Nothing Then
            sumX += SumControl_Type2.txtTotalInc.ValueDbl
            sumY += SumControl_Type2.txtTotalSpo.ValueDbl
        End If
        incomeTotol.txtTotalSpo.Text = CurFormat(sumY)
    End Sub
    ''' <summary>
    ''' With any summary present, the income totals come only from the summaries, and ThinkSum then
    ''' refreshes withholding. With none, the totals control is cleared entirely.
    ''' </summary>
    Protected Sub ThinkSumWith()
        Dim sumX, sumY As Double
        If SumControl_Type1 IsNot Nothing Then
            sumX += SumControl_Type1.IncFinalIncome
            sumY += SumControl_Type1.SpoFinalIncome

        End If
        If SumControl_Type2 IsNot Nothing Then
            sumX += SumControl_Type2.txtTotalInc.ValueDbl
            sumY += SumControl_Type2.txtTotalSpo.ValueDbl
        End If
        If SumControl_Type1 IsNot Nothing Or SumControl_Type2 IsNot Nothing Then
            incomeTotol.txtTotalInc.Text = CurFormat(sumX)
            incomeTotol.txtTotalSpo.Text = CurFormat(sumY)
            ThinkSum()
        Else
            incomeTotol.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Subscribed to FinalTotalChange of entries in the "30X" and "300X" groups; sTag names the
    ''' entry's group.
    ''' </summary>
    Protected Sub ThinkSumWithTag(ByVal sTag As String, InCode As String, ObjId As String)

        Dim tagList = From l In iC Where l.Tag = sTag And l IsNot SumControl_Type1 And l IsNot SumControl_Type2
    End Sub

    ''' <summary>
    ''' Handles a code selection on an entry and keeps group membership, tags and summaries in step
    ''' with the chosen code.
    ''' </summary>
    Protected Sub WhenSelectIncome(sender As Object, InCode As String, ObjID As String)

        If SAL Is Nothing Then
            SAL = New List(Of iControl1)
        End If

        If InCode = "301" Or InCode = "3001" Or InCode = "3002" Or InCode = "3003" Then
            ' Holds Nothing when the target group's summary has not been created yet.
            Dim MyControl = IIf(InCode = "3003", SumControl_Type2, SumControl_Type1)
            Dim cTag As String = IIf(InCode = "3003", "300X", "30X")

            Dim mytagCount As Boolean = False

            ' The entry is switching between the two groups. Its tag is changed before the old
            ' group is queried, so the entry itself is not counted among the remaining old
            ' members.
            If (sender.tag = "300X" Or sender.tag = "30X") And sender.tag <> cTag Then
                mytagCount = True
                Dim oTag As String = sender.tag
                sender.tag = cTag
                Dim oldGroupRows = From x In iC Where x.Tag = oTag And x IsNot SumControl_Type1 And x IsNot SumControl_Type2
                ' For example, if the only "30X" entry switches to 3003, the old group is empty
                ' and SumControl_Type1 is removed through OnRemoveIC_Click.
                If oldGroupRows.Count = 0 Then
                    Dim xSide = IIf(oTag = "300X", SumControl_Type2, SumControl_Type1)
                    SAL.Remove(xSide)
                    If oTag = "30X" Then
                        If SumControl_Type1 IsNot Nothing Then
                            RemoveHandler SumControl_Type1.FinalTotalChange, AddressOf ThinkSumWith
                        End If
                    Else
                        If SumControl_Type2 IsNot Nothing Then
                            RemoveHandler SumControl_Type2.FinalTotalChange, AddressOf ThinkSumWith
                        End If
                    End If
                    If xSide IsNot Nothing Then
                        OnRemoveIC_Click(xSide)
                    End If
                    xSide = Nothing
                End If
            End If
            sender.tag = cTag
            ' The first entry to join a group creates that group's summary, and RePosition then
            ' moves it below the entries.
            If MyControl Is Nothing Then
                If cTag = "30X" Then
                    MyControl = AddSumControl_Type1()
                Else
                    MyControl = AddSumControl_Type2()
                End If
                MyControl.Tag = cTag
                SAL.Add(MyControl)
                MainLayoutPanel.Controls.Add(MyControl)
                RePosition()
            End If
            Dim xCItem = From x In iC Where x.ObjID = ObjID

            ' ObjID identifies the entry inside iC, and its FinalTotalChange is routed to
            ' ThinkSumWithTag.
            If xCItem.Count > 0 Then
                AddHandler xCItem(0).FinalTotalChange, AddressOf ThinkSumWithTag
            End If


        Else
            ' A code outside both groups clears the tag, so the timers and group counts no longer
            ' include this entry.
            sender.tag = ""
        End If
    End Sub

    ''' <summary>
    ''' Builds the code-300 summary entry, assigning the field itself and returning it. It starts
    ''' with rate 50, cap 100000 and withholding forced to 0.00. With reload True it restores object
    ''' id, checkboxes and amounts from IncomeObj; otherwise ChkBoxIndc1 starts checked.
    ''' </summary>
    Protected Function AddSumControl_Type1(Optional reload As Boolean = False) As iControl1
        SumControl_Type1 = New iControl1("", True)
        SumControl_Type1.Data._code = "300"
        SumControl_Type1.Data.f_Charges = True

        SumControl_Type1.Tag = "30X"
        SumControl_Type1.injectIncCode = "300"
        SumControl_Type1.InjectExpRate = "50"
        SumControl_Type1.injectExpMax = "100000"

        SumControl_Type1.SumMode(50, 2)
        SumControl_Type1.Label2.Text = "(เงินได้จากค่ากู๊ดวิลล์ ค่าลิทธิอย่างอื่น และค่าแห่งลิขสิทธิ์)"
        ' The combo index chosen depends on whether the spouse total is shown: index 1 of the
        ' spouse combo if it is, else index 2 of the income combo.
        If SumControl_Type1.txtTotalSpo.Visible Then
            SumControl_Type1.ComboRateSpo.SelectedIndex = 1
        Else
            SumControl_Type1.ComboRateInc.SelectedIndex = 2
        End If

        SumControl_Type1.txtExprate.Text = "50"
        SumControl_Type1.DestroyEvent()
        ' Starting TimerSum here lets TimerSum_Tick begin copying "30X" group figures into this
        ' summary.
        If Not TimerSum.Enabled Then
            TimerSum.Enabled = True
        End If

        If reload Then
            Dim xdb As New SQLiteDatabase(Flag.DBPath)

            Dim dtx As DataTable = xdb.GetDataTable("Select * from IncomeObj Where CodeInc = '" & SqlText(SumControl_Type1.injectIncCode) & "'")
            If dtx.Rows.Count > 0 Then
                SumControl_Type1.Data._objID = dtx(0)("ObjId").ToString

                SumControl_Type1.ChkBoxIndc1.CheckState = IIf(CBool(dtx(0)(SumControl_Type1.ChkBoxIndc1.DBFieldName)), CheckState.Checked, CheckState.Unchecked)
                SumControl_Type1.ChkBoxIndc2.CheckState = IIf(CBool(dtx(0)(SumControl_Type1.ChkBoxIndc2.DBFieldName)), CheckState.Checked, CheckState.Unchecked)

                ' Each text box is matched to its column through DBFieldName, and non-empty values
                ' are shown in #,##0.00 format.
                For Each pControl As iTextCurrency In SumControl_Type1.PanelIncom.Controls.OfType(Of iTextCurrency)()
                    pControl.Text = dtx(0)(pControl.DBFieldName).ToString
                    If pControl.TextLength > 0 Then
                        pControl.SetFormat("#,##0.00")

                    End If
                    Debug.WriteLine(pControl.Text)
                Next
                For Each pControl As iTextCurrency In SumControl_Type1.Panel_Exprate.Controls.OfType(Of iTextCurrency)()
                    pControl.Text = dtx(0)(pControl.DBFieldName).ToString
                    If pControl.TextLength > 0 Then
                        pControl.SetFormat("#,##0.00")
                    End If
                Next
            End If
        End If
        If Not reload Then
            SumControl_Type1.ChkBoxIndc1.Checked = True
        End If
        SumControl_Type1.txtWth.Text = "0.00"
        ' Only the net totals feed ThinkSumFor403_1 and ThinkSumFor403_2, so the summary's own
        ' figure reaches the totals control.
        AddHandler SumControl_Type1.ExpTrueStory, AddressOf TrueStoryChange
        AddHandler SumControl_Type1.txtNetInc.TextChanged, AddressOf ThinkSumFor403_1
        AddHandler SumControl_Type1.txtNetSpo.TextChanged, AddressOf ThinkSumFor403_2

        Return SumControl_Type1

    End Function
    ''' <summary>
    ''' Builds the code-3000 summary entry, with f_Charges False and withholding 0.00. With reload
    ''' True only the object id and the PanelIncom amounts are restored from IncomeObj.
    ''' </summary>
    Protected Function AddSumControl_Type2(Optional reload As Boolean = False) As iControl1
        SumControl_Type2 = New iControl1("", True)
        SumControl_Type2.Data._code = "3000"
        SumControl_Type2.Data.f_Charges = False
        SumControl_Type2.txtWth.Text = "0.00"
        SumControl_Type2.Tag = "300X"
        SumControl_Type2.injectIncCode = "3000"

        ' Starting TimerTick here lets TimerTick_Tick begin copying "300X" group figures into this
        ' summary.
        If Not TimerTick.Enabled Then
            TimerTick.Enabled = True
        End If

        SumControl_Type2.Label2.Text = "(เงินได้ที่มีลักษณะเป็นรายปี)"
        SumControl_Type2.SumMode(50, 1)

        SumControl_Type2.DestroyEvent()
        If reload Then
            Dim xdb As New SQLiteDatabase(Flag.DBPath)
            Dim dtx As DataTable = xdb.GetDataTable("Select * from IncomeObj Where CodeInc = '" & SqlText(SumControl_Type2.injectIncCode) & "'")
            If dtx.Rows.Count > 0 Then
                Console.WriteLine("IncRate:" & dtx(0)("IncRate"))
                SumControl_Type2.Data._objID = dtx(0)("ObjId").ToString
                For Each pControl As iTextCurrency In SumControl_Type2.PanelIncom.Controls.OfType(Of iTextCurrency)()
                    pControl.Text = dtx(0)(pControl.DBFieldName).ToString
                    If pControl.TextLength > 0 Then
                        pControl.SetFormat("#,##0.00")
                    End If
                Next
            End If
        End If
        ' Its totals feed the same combined income and spouse fields as Type1's net totals.
        AddHandler SumControl_Type2.txtTotalInc.TextChanged, AddressOf ThinkSumFor403_1
        AddHandler SumControl_Type2.txtTotalSpo.TextChanged, AddressOf ThinkSumFor403_2
        Return SumControl_Type2
    End Function

    Protected Sub ChkBoxExpChk(ByVal sender As Object, InCode As String, ObjID As String)
    End Sub

    ''' <summary>
    ''' Charges panel used when ExPage is False.
    ''' </summary>
    Protected Friend WithEvents IControlCharges1 As iControlCharges
    ''' <summary>
    ''' Charges panel used when ExPage is True; TrueStoryChange creates at most one of the two.
    ''' </summary>
    Protected Friend WithEvents IControlChargesEX As iControlChargesEX8

    ''' <summary>
    ''' have True shows a charges panel if none is present, and LoadFlag fills it from storage. have
    ''' False removes the panel, and deletes its IncomeTrueA or IncomeTrueB row for CodeID, only
    ''' when no entry and not the Type1 summary has ChkBoxIndc2 checked.
    ''' </summary>
    Protected Sub TrueStoryChange(ByVal have As Boolean, Optional LoadFlag As Boolean = False)
        With MainLayoutPanel
            If have Then
                If .Controls.IndexOf(IControlCharges1) > 0 Or .Controls.IndexOf(IControlChargesEX) > 0 Then
                Else
                    Dim spoFlag As Boolean
                    ' The spouse side of the panel is enabled only for income types 1, 3 and 7.
                    If Flag.spo._incomeType = 1 Or Flag.spo._incomeType = 3 Or Flag.spo._incomeType = 7 Then
                        spoFlag = True
                    End If
                    ExpCancalFlag = False
                    If ExPage Then
                        IControlChargesEX = New iControlChargesEX8
                        IControlChargesEX.CodeID = CodeID
                        If LoadFlag Then
                            IControlChargesEX.LoadData()
                        End If
                        .Controls.Add(IControlChargesEX)

                    Else
                        Me.IControlCharges1 = New iControlCharges With {.SetNumberLable = Me.FCode}
                        IControlCharges1.SpoSite = spoFlag
                        IControlCharges1.CodeID = CodeID
                        If LoadFlag Then
                            IControlCharges1.LoadData()
                        End If
                        .Controls.Add(IControlCharges1)
                    End If

                End If
            Else

                Dim s65Count As Integer
                For Each in_C As iControl1 In Me.iC
                    If in_C.ChkBoxIndc2.CheckState = CheckState.Checked Then
                        s65Count += 1
                    End If
                Next

                ' Type1 is never put into iC, so it is checked separately.
                If SumControl_Type1 IsNot Nothing Then
                    If SumControl_Type1.ChkBoxIndc2.CheckState = CheckState.Checked Then
                        s65Count += 1
                    End If
                End If

                If s65Count = 0 Then
                    Dim mDb As New SQLiteDatabase(Flag.DBPath)
                    Me.ExpCancalFlag = True
                    If ExPage Then
                        .Controls.Remove(IControlChargesEX)
                        Me.IControlChargesEX = Nothing
                        mDb.ExecuteNonQuery("Delete From IncomeTrueB Where CodeInc='" & SqlText(CodeID) & "'")
                    Else
                        .Controls.Remove(IControlCharges1)
                        Me.IControlCharges1 = Nothing
                        mDb.ExecuteNonQuery("Delete From IncomeTrueA Where CodeInc='" & SqlText(CodeID) & "'")
                    End If
                    ReHeigth()
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Maps the page code to a message code, for example "5" gives "E0067"; any other code gives an
    ''' empty string.
    ''' </summary>
    Protected Function PayTrueIsNull() As String
        Dim ePay As String = ""
        Select Case FCode
            Case "3"
                ePay = "E006A"
            Case "5"
                ePay = "E0067"
            Case "6"
                ePay = "E0068"
            Case "7"
                ePay = "E0069"
            Case "8"
                ePay = "E0070"
        End Select
        Return ePay
    End Function
    ''' <summary>
    ''' Validates entries, checks charges, then saves. The navigation entry is marked incomplete
    ''' first, so any failure or exception leaves it incomplete.
    ''' </summary>
    Public Function ValueValidating() As Boolean
        Dim sumInc, sumSpo As Double
        Dim nC = From n As iControlNavi.Navi In Flag.NaviMenu Where n.FormName = FName And n.Status = True

        If nC.Count > 0 Then
            nC(0).Complete = False
        End If
        Dim byControl As New List(Of iControl1)
        Dim execute = From d In iC Select d
        For Each item As iControl1 In execute
            ' An entry that throws "byPass" is collected and removed after the loop. If every
            ' entry throws it, the exception is rethrown, and any other exception propagates at
            ' once.
            Try
                If Not item.ValidateValue() Then Return False
                ' Only entries with f_CgTru contribute their charges to the sums compared in
                ' ValidateCharges.
                If item.Data.f_CgTru Then
                    sumInc += item.Data.Inc.d_chrg
                    sumSpo += item.Data.Spo.d_chrg
                End If
            Catch ex As Exception
                If ex.Message = "byPass" Then
                    byControl.Add(item)
                Else
                    Throw
                End If
                If iC.Count = byControl.Count Then
                    Throw ex
                End If
            End Try
        Next

        For Each item2 As iControl1 In byControl
            OnRemoveIC_Click(item2)
        Next

        ' While a summary exists, its charges replace the per-entry sums. Type1 with f_CgTru set
        ' and an empty txtExp fails with E0065.
        If SumControl_Type1 IsNot Nothing Or SumControl_Type2 IsNot Nothing Then
            sumInc = 0
            sumSpo = 0
            If SumControl_Type1 IsNot Nothing Then
                sumInc = SumControl_Type1.Data.Inc.d_chrg
                sumSpo = SumControl_Type1.Data.Spo.d_chrg
                If SumControl_Type1.Data.f_CgTru And SumControl_Type1.txtExp.Text = "" Then
                    SumControl_Type1.txtExp.Focus()
                    Msg.Show("E0065", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False

                End If
            End If
            If SumControl_Type2 IsNot Nothing Then
                sumInc += SumControl_Type2.Data.Inc.d_chrg
                sumSpo += SumControl_Type2.Data.Spo.d_chrg
            End If
        End If

        If Not ValidateCharges(sumInc, sumSpo) Then Return False

        ' Saving runs only after every check has passed: entries, summaries, totals, then
        ' whichever charges panel exists.
        For Each iCItem As iControl1 In iC
            iCItem.InsertIncome2DB()
        Next
        If SumControl_Type1 IsNot Nothing Then
            SumControl_Type1.InsertIncome2DB()
        End If
        If SumControl_Type2 IsNot Nothing Then
            SumControl_Type2.InsertIncome2DB()
        End If
        incomeTotol.Insert2DB()
        If Me.IControlCharges1 IsNot Nothing Then
            Me.IControlCharges1.Insert2DB()
        End If
        If Me.IControlChargesEX IsNot Nothing Then
            Me.IControlChargesEX.Insert2DB()
        End If
        If nC.Count > 0 Then
            nC(0).Complete = True
        End If
        Return True
    End Function
    ''' <summary>
    ''' Totals are compared after rounding to two decimal places. The spouse total is only checked when its field is
    ''' visible.
    ''' </summary>
    Protected Function ValidateCharges(ByVal IncSum As Double, SpoSum As Double) As Boolean
        Dim S65 As String = "ของคู่สมรส"
        ' Only one panel is checked, IControlCharges1 taking precedence, and with neither panel
        ' present the check passes. For example a sum of 1000.004 against a shown 1000.00 passes,
        ' since both round to 1000.
        If IControlCharges1 IsNot Nothing Then
            With IControlCharges1
                If Math.Round(IncSum, 2) <> Math.Round(.txtTotInc.ValueDbl, 2) Then
                    Msg.Show("E0066", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If
                If .txtTotSpo.Visible AndAlso Math.Round(SpoSum, 2) <> Math.Round(.txtTotSpo.ValueDbl, 2) Then
                    Msg.Show("E0066", S65, "ข้อความปฏิเสธ")
                    Return False
                End If
            End With
        Else
            If IControlChargesEX IsNot Nothing Then
                With IControlChargesEX
                    If Math.Round(IncSum, 2) <> Math.Round(.txtTotInc.ValueDbl, 2) Then
                        Msg.Show("E0066", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        Return False
                    End If
                    If .txtTotSpo.Visible AndAlso Math.Round(SpoSum, 2) <> Math.Round(.txtTotSpo.ValueDbl, 2) Then
                        Msg.Show("E0066", S65, "ข้อความปฏิเสธ")
                        Return False
                    End If
                End With
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the page from every IncomeObj row whose CodeInc starts with the given code. Rows
    ''' 300 and 3000 become summaries after all ordinary entries exist, and every other row becomes
    ''' an entry with only its object id and code set. It returns False when no rows match, so
    ''' OnLoad adds a blank entry.
    ''' </summary>
    Protected Function LoadData(ByVal FistIncomeCode As String) As Boolean
        Dim mDb As New SQLiteDatabase(Flag.DBPath)
        Dim dtx As DataTable = mDb.GetDataTable("Select * from IncomeObj Where CodeInc like '" & SqlText(FistIncomeCode) & "%'")

        If dtx.Rows.Count > 0 Then
            Dim ISC30 As Boolean = False
            Dim ISC300 As Boolean = False
            For Each mRow As DataRow In dtx.Rows
                Select Case mRow("CodeInc").ToString
                    Case "300", "3000"
                        If mRow("CodeInc").ToString = "300" Then
                            ISC30 = True
                        End If
                        If mRow("CodeInc").ToString = "3000" Then
                            ISC300 = True
                        End If
                    Case Else
                        Dim Item As New IncomeClass
                        Item._objID = mRow("ObjId").ToString
                        Item._code = mRow("CodeInc").ToString
                        AddIncomeObj(Item)
                End Select
            Next

            If ISC30 Then
                SumControl_Type1 = AddSumControl_Type1(True)

            End If
            If ISC300 Then
                SumControl_Type2 = AddSumControl_Type2(True)
            End If
            ' Runs before the summaries are added to the panel; ThinkSum below refreshes
            ' withholding once layout is done.
            If ISC30 Or ISC300 Then
                ThinkSumWith()
            End If
            If SAL Is Nothing Then
                SAL = New List(Of iControl1)
            End If
            If SumControl_Type1 IsNot Nothing Then
                SumControl_Type1.Tag = "30X"
                SAL.Add(SumControl_Type1)
                MainLayoutPanel.Controls.Add(SumControl_Type1)
            End If
            If SumControl_Type2 IsNot Nothing Then
                SumControl_Type2.Tag = "300X"
                SAL.Add(SumControl_Type2)
                MainLayoutPanel.Controls.Add(SumControl_Type2)
            End If
            RePosition()
            ThinkSum()
            dtx.Clear()

            ' A saved IncomeTrueB row (for CodeID "T800") or IncomeTrueA row brings back the
            ' charges panel and its stored data.
            If CodeID = "T800" Then
                dtx = mDb.GetDataTable("Select * from IncomeTrueB Where CodeInc = '" & SqlText(CodeID) & "'")
                If dtx.Rows.Count > 0 Then
                    Me.TrueStoryChange(True, True)
                End If
            Else
                dtx = mDb.GetDataTable("Select * from IncomeTrueA Where CodeInc = '" & SqlText(CodeID) & "'")
                If dtx.Rows.Count > 0 Then
                    Me.TrueStoryChange(True, True)
                End If
            End If
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Clears the page and its stored rows. The first entry's SFCode sets the prefix for resetting
    ''' Inc65 and Spo65, so iC must not be empty here.
    ''' </summary>
    Public Sub RemoveObj()
        Dim mDb As New SQLiteDatabase(Flag.DBPath)
        incomeTotol.Clear()
        MainLayoutPanel.Controls.Clear()
        mDb.ExecuteNonQuery("Update IncomeObj Set Inc65=Null,Spo65=Null Where CodeInc Like '" & SqlText(iC(0).SFCode) & "%'")
        RemoveDb()
        ' Each entry is disposed and unregistered from Flag.xtest before iC is emptied.
        For Each xc As iControl1 In iC
            xc.DisposeObj()
            xc.Dispose()
            Flag.xtest.Remove(xc.Data._objID)

        Next
        iC.Clear()
        If Me.IControlCharges1 IsNot Nothing Then
            Me.IControlCharges1.Clear()
            Me.IControlCharges1 = Nothing
        End If
        If Me.IControlChargesEX IsNot Nothing Then
            Me.IControlChargesEX.Clear()
            Me.IControlChargesEX = Nothing
        End If

        If SumControl_Type1 IsNot Nothing Then
            SumControl_Type1 = Nothing
        End If

        If SumControl_Type2 IsNot Nothing Then
            SumControl_Type2 = Nothing
        End If
        If SAL IsNot Nothing Then
            SAL = Nothing
        End If
        ' Header and totals go back first, so entries added afterwards land between them.
        MainLayoutPanel.Controls.Add(Me.iHeadControl1)
        MainLayoutPanel.Controls.Add(incomeTotol)
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs validation and save and discards the result.
        ValueValidating()
    End Sub

    Private Sub TimerSum_Tick(sender As Object, e As EventArgs) Handles TimerSum.Tick
        If SumControl_Type1 Is Nothing Then
            Exit Sub
        End If
        ' Only entries in iC are scanned, so the summary entry itself never adds to its own
        ' figures.
        Dim exSum = From q In iC Where q.Tag = "30X"
        Dim totalSum As Decimal
        Dim rowCount As Integer
        Dim totalIncSum As Decimal
        Dim totalSpoSum As Decimal
        Dim p1, p2 As Double
        For Each n In exSum
            rowCount += 1
            p1 += n.ComboRateInc.ToDbl
            p2 += n.ComboRateSpo.ToDbl

            totalSum += n.txtTotalInc.ValueDec + n.txtTotalSpo.ValueDec
            totalIncSum += n.txtTotalInc.ValueDec
            totalSpoSum += n.txtTotalSpo.ValueDec
        Next

        ' This is the mean of the income rates, and the spouse share is its complement. For
        ' example rates 50 and 70 give p1 = 120 / 200 * 100 = 60 and p2 = 40.
        p1 = (p1 / (rowCount * 100)) * 100
        p2 = 100 - p1

        With SumControl_Type1
            ' Index 3 of each combo is reserved for the computed rate. It is removed each tick and
            ' inserted again only when it differs from the current selection.
            If .ComboRateInc.Items.Count > 3 Then
                .ComboRateInc.Items.RemoveAt(3)
            End If
            If .ComboRateInc.SelectedValue <> p1 Then
                .ComboRateInc.Items.Insert(3, p1)
                .ComboRateInc.SelectedIndex = .ComboRateInc.Items.IndexOf(p1)
            End If
            If .ComboRateSpo.Items.Count > 3 Then
                .ComboRateSpo.Items.RemoveAt(3)
            End If
            If .ComboRateSpo.SelectedValue <> p2 Then
                .ComboRateSpo.Items.Insert(3, p2)
                .ComboRateSpo.SelectedIndex = .ComboRateSpo.Items.IndexOf(p2)
            End If

            ' For example "30X" entries with totals 1000/400 and 2000/0 give income 3400, own 3000
            ' and spouse 400.
            .txtIncome.Text = totalSum
            .txtIncomeInc.Text = totalIncSum
            .txtIncomeSpo.Text = totalSpoSum
        End With
        Debug.WriteLine("Page:[" & Me.FCode & "] Count:" & exSum.Count & "] p1:" & p1 & "  p2:" & p2 & " a:" & totalSum)

    End Sub

    Private Sub TimerTick_Tick(sender As Object, e As EventArgs) Handles TimerTick.Tick
        If SumControl_Type2 Is Nothing Then
            Exit Sub
        End If
        ' Same copy for the "300X" group, without rates: the own and spouse totals summed over its
        ' entries go into Type2's fields.
        Dim exSum = From q In iC Where q.Tag = "300X"
        Dim totalIncSum As Decimal
        Dim totalSpoSum As Decimal
        For Each n In exSum
            totalIncSum += n.txtTotalInc.ValueDec
            totalSpoSum += n.txtTotalSpo.ValueDec
        Next
        With SumControl_Type2
            .txtIncomeInc.Text = totalIncSum
            .txtIncomeSpo.Text = totalSpoSum
        End With
        Debug.WriteLine("TimerTick:[" & Me.FCode & "] Count:" & exSum.Count & "]")
    End Sub
End Class
