' The form manages a changing list of iUC9x income entries in MainLayoutPanel, with an
' iHeadControl at the top and an iUC9Sum totals control kept after them. In edit mode the entries
' come from PND409_DET rows; otherwise the form starts with one blank entry. Each entry's events
' drive removal (OnRemoveIC_Click), re-totalling (ThinkSum) and the 190000 limit check (T65Input),
' which reads the T65i and T65s sums as ThinkSum last left them. Disabling the form tears down
' every entry, and enabling it adds one back. ValueValidating checks every entry before writing
' any of them to the database.
Imports iControlNavi
Imports Material

Partial Public Class FrmC9

    ''' <summary>
    ''' These hold the sums of txt65Inc and txt65Spo over all entries. ThinkSum resets and rebuilds
    ''' them, and T65Input compares them with 190000.
    ''' </summary>
    Private T65i As Decimal
    Private T65s As Decimal
    Protected FName As String

    ''' <summary>
    ''' Only AddButton_Click checks this cap. LoadData adds one entry per row without checking it.
    ''' </summary>
    Protected MaxIncome As Integer
    Protected iUI As List(Of iUC9x)
    Protected iHeadControl1 As iHeadControl
    Protected Friend WithEvents incomeTotol As iUC9Sum

    Public ReadOnly Property FormName() As String
        Get
            Return Me.Name
        End Get
    End Property

    ''' <summary>
    ''' This returns "OK" only when ValueValidating passes, so calling ToString also writes every
    ''' entry to the database.
    ''' </summary>
    Public Overrides Function ToString() As String
        If ValueValidating() Then Return "OK"
        Return ""
    End Function

    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        MyBase.OnActivated(e)
        MainLayoutPanel.Location = New Point(MainLayoutPanel.Location.X, Me.AutoScrollPosition.Y)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        MyBase.OnEnabledChanged(e)
        ' When ToggledByDialog reports true, the enable change is ignored, so entries are neither
        ' cleared nor added.
        If Material.Design.ToggledByDialog() Then Exit Sub
        If Not Me.Enabled Then
            ' Re-enabling goes through AddButton_Click, so it adds one blank entry or shows the
            ' cap message.
            RemoveObj()
        Else
            AddButton_Click()
        End If
    End Sub

    Sub New()
        InitializeComponent()

        MaxIncome = 3

        MainLayoutPanel.Top = 0

        FName = "FrmC9"
        Me.Name = "FrmC9"

        iUI = New List(Of iUC9x)
        iHeadControl1 = New iHeadControl(Nothing, False)
        iHeadControl1.lblHeadText.Text = "เงินได้จากการขายอสังหาริมทรัพย์ฯ"
        iHeadControl1.lbInc2.Visible = False
        iHeadControl1.lbSpo2.Visible = False

        incomeTotol = New iUC9Sum
        Dim FilterDic As IEnumerable(Of KeyValuePair(Of String, IncomeClass.x65))

        ' SpoIncomeType 1, 3 and 7 disable the spouse side of the totals, and 0, 2, 4, 5 and 6
        ' enable it. Any other value leaves DisableSpoSite unchanged.
        Select Case Flag.SpoIncomeType
            Case 0, 2, 4, 5, 6
                incomeTotol.DisableSpoSite = False
            Case 1, 3, 7
                incomeTotol.DisableSpoSite = True
        End Select

        MainLayoutPanel.Controls.Add(iHeadControl1)

        'ลบ 65 ทรัพย์สิน ออกจากรายการ
        FilterDic = From f In Flag.I65Dic
                    Where f.Value._SFC = "9"
        ' ToList copies the matching keys first, because removing from the dictionary while the
        ' live query enumerates it would break the enumeration.
        For Each f In FilterDic.ToList()
            Flag.I65Dic.Remove(f.Key)
        Next

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        ' If the saved table has no rows, LoadData returns False and one blank entry is added
        ' instead.
        If Flag.Edit Then
            If Not LoadData() Then AddIncomeObj()
        Else
            AddIncomeObj()
        End If

    End Sub

#Region "Add Remove Button"
    ''' <summary> ตรวจสอบจำนวนสมาชิก </summary>
    Protected Sub AddButton_Click() Handles incomeTotol.btnAddClick
        If iUI.Count >= MaxIncome Then
            Msg.Show("E0507", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
        Else
            AddIncomeObj()
        End If
    End Sub

    Protected Function AddIncomeObj(Optional ByVal r As DataRow = Nothing) As Boolean

        Dim iUC9xx = New iUC9x()
        ' NoLable is the entry's 1-based position. For example, the third entry gets 3.
        iUC9xx.NoLable = iUI.Count + 1
        If r IsNot Nothing Then iUC9xx.LoadData(r)

        AddHandler iUC9xx.RemovedButton_Click, AddressOf OnRemoveIC_Click
        AddHandler iUC9xx.FinalTotal, AddressOf ThinkSum
        AddHandler iUC9xx.Input65, AddressOf T65Input

        iUI.Add(iUC9xx)

        ' The totals control is removed and added again so it stays after the new entry in the
        ' panel's order.
        With MainLayoutPanel
            .Controls.Remove(incomeTotol)
            .Controls.Add(iUC9xx)
            .Controls.Add(incomeTotol)
        End With

        ' The first entry's btnRemoveDisable is True once a second entry exists and False while it
        ' is alone.
        If iUI.Count > 1 Then
            iUI(0).btnRemoveDisable = True
        Else
            iUI(0).btnRemoveDisable = False
        End If

        ReHeigth()
        Return True

    End Function


    Private Function LoadData() As Boolean

        Dim db As New Material.DB.SQLiteDatabase(Flag.DBPath)
        Dim dt As DataTable
        Dim q = "Select * From PND409_DET"
        dt = db.GetDataTable(q)
        For Each r As DataRow In dt.Rows
            AddIncomeObj(r)
        Next
        ' True means at least one row was loaded, and the totals are computed at once.
        If dt.Rows.Count > 0 Then
            ThinkSum()
            Return True
        End If
        Return False

    End Function

    ''' <summary>
    ''' รวมยอด
    ''' </summary>
    Protected Sub ThinkSum()
        'Clear Data
        T65i = 0
        T65s = 0

        Dim b1 As Double
        Dim b2 As Double
        Dim b1Cur As String = ""
        Dim b2Cur As String = ""

        ' The net values are added as Double and the 65 values as Decimal. The Cur strings join
        ' the raw texts only to tell whether any box has text.
        For Each r In iUI
            b1 += r.txtNetInc.ValueDbl
            b1Cur &= r.txtNetInc.Text
            b2 += r.txtNetSpo.ValueDbl
            b2Cur &= r.txtNetSpo.Text
            T65i += r.txt65Inc.ValueDec
            T65s += r.txt65Spo.ValueDec
        Next

        ' If every net box is empty, the total text stays "" even though b1 is 0. A total of -1500
        ' shows as formatted 1500, with C1F False carrying the sign.
        If b1Cur.Length > 0 Then b1Cur = CurFormat(Math.Abs(b1))
        If b2Cur.Length > 0 Then b2Cur = CurFormat(Math.Abs(b2))

        incomeTotol.T1 = b1
        incomeTotol.T2 = b2
        incomeTotol.C1F = IIf(b1 >= 0, True, False)
        incomeTotol.C2F = IIf(b2 >= 0, True, False)

        incomeTotol.txtTotalInc.Text = b1Cur
        incomeTotol.txtTotalSpo.Text = b2Cur
        incomeTotol.SetFlag()
    End Sub

    Protected Sub T65Input(sender As Object)
        Dim r = True
        ' The sender's name picks which sum to check: txt65Inc uses the filer's sum and any other
        ' name uses the spouse's. Going over 190000 clears the box and returns focus to it.
        If sender.name = "txt65Inc" Then
            If T65i > 190000 Then
                Msg.Show("E0052", "ผู้มีเงินได้", "ข้อความปฏิเสธ")
                r = False
            End If
        Else
            If T65s > 190000 Then
                Msg.Show("E0052", "คู่สมรส", "ข้อความปฏิเสธ")
                r = False
            End If
        End If
        If Not r Then
            sender.Clear()
            sender.Focus()
        End If
    End Sub

    ''' <summary>
    ''' ลบรายการเงินได้
    ''' </summary>
    Protected Sub OnRemoveIC_Click(ByVal sender As iUC9x)
        With MainLayoutPanel
            .Controls.Remove(sender)
            iUI.Remove(sender)
            sender.Dispose()
            Dim v = 1
            ' Remaining entries are renumbered from 1 in panel order. After the loop v equals
            ' count + 1, so v = 2 means one entry remains.
            For Each itm As iUC9x In .Controls.OfType(Of iUC9x)()
                itm.NoLable = v.ToString()
                v += 1
            Next
            If v = 2 Then
                For Each itm In .Controls.OfType(Of iUC9x)()
                    itm.btnRemoveDisable = False
                Next
            End If
            ReHeigth()
        End With
    End Sub

#End Region

#Region "Resize"

    Protected Sub ResizeMe(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Me.WindowState = FormWindowState.Maximized
        MainLayoutPanel.Top = 0
        ' The panel is centred across the form's width, and the outside submenu sits against its
        ' left edge with a one-pixel overlap.
        MainLayoutPanel.Left = Me.Width / 2 - MainLayoutPanel.Width / 2
        With FrmMain
            If .Submenu_Outside.Visible Then .Submenu_Outside.Left = MainLayoutPanel.Left - .Submenu_Outside.Width + 1
        End With

        ReHeigth()

    End Sub

    Protected Sub ReHeigth(Optional ByVal AddFlag As Boolean = False)
        With MainLayoutPanel
            ' The panel's height reaches the totals control plus 5 pixels. Nothing changes while
            ' the totals control is absent.
            If .Controls.IndexOf(incomeTotol) >= 0 Then
                .Height = incomeTotol.Bottom + 5
            End If
        End With
    End Sub

#End Region

    Sub RemoveObj()
        ' Because incomeTotol is WithEvents, assigning a new instance moves the btnAddClick
        ' handler to the new control.
        incomeTotol = New iUC9Sum()
        MainLayoutPanel.Controls.Clear()
        For Each iuc9 In iUI
            iuc9.DisposeObj()
        Next
        iUI.Clear()
        MainLayoutPanel.Controls.Add(iHeadControl1)
        MainLayoutPanel.Controls.Add(incomeTotol)
    End Sub


    Public Function ValueValidating() As Boolean
        ' The matching navigation item is marked incomplete first and marked complete again only
        ' if every entry validates and is saved.
        Dim x = Flag.NaviMenu.Where(Function(z) z.FormName = FName And z.Status)
        If x.Count > 0 Then x(0).Complete = False

        ' Every entry is validated before any is written, so one failure saves nothing.
        For Each itm In iUI
            If Not itm.ValidateValue() Then Return False
        Next

        For Each itm In iUI
            itm.InsertIncome2DB()
        Next

        incomeTotol.InsertIncome2DB()

        If x.Count > 0 Then x(0).Complete = True
        Return True
    End Function

End Class
