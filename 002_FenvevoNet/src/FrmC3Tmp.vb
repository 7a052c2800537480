' Hosts a stack of iControl1 income entries, at most MaxIncome, inside MainLayoutPanel, always
' followed by the incomeTotol summary control. The constructor loads the shared item list before
' Load. Load then sizes the layout, adds the summary and creates the first entry. New entries come
' from the summary's add button. Each entry raises events back to the form: removal renumbers the
' remaining entries, FinalTotal recomputes the four grand totals, and ResizePanel grows or shrinks
' the panel. Adding or removing panel controls re-fits the panel height to the summary's bottom
' edge.
Partial Public Class FrmC3Tmp
    Dim MaxIncome As Integer = 8
    Friend WithEvents incomeTotol As New iControlSum
    ''' <summary>
    ''' Entries in creation order; ThinkSum sums over this list, so removal must drop the entry here
    ''' as well as from the panel.
    ''' </summary>
    Private iC As New Generic.List(Of iControl1)
    ''' <summary>
    ''' One list handed to every new entry through AddItemList; it is filled once, in the
    ''' constructor.
    ''' </summary>
    Private iCList As Generic.List(Of iControl1.IncItem)
    Private Sub FrmC3_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If iC.Count > 0 Then
            iC(0).Transform()
        End If
    End Sub
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitializeComponent()
        ' Positions MainLayoutPanel before the summary and first entry exist.
        Me_Resize(Me, e)
        MainLayoutPanel.Controls.Add(incomeTotol)
        Me.AddButton_Click()
    End Sub
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim tmp As New Material.InterfaceControl With {.frmSize = Me.Size, .ObjSize = MainLayoutPanel.Size}
        MainLayoutPanel.Location = tmp.CalculateLayoutX
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = False
        MainLayoutPanel.Top = 0
        Me.AutoScroll = True
    End Sub
    Public Sub New()
        CreateIncomeList()
    End Sub
    Protected Sub CreateIncomeList()
        iCList = New Generic.List(Of iControl1.IncItem)
        ' Replaces the empty list from the line above with the result of GetIncomeDate.
        iCList = IncomeInfo.GetIncomeDate("3", "")
    End Sub
    Sub AddButton_Click() Handles incomeTotol.btnAddClick
        If iC.Count >= MaxIncome Then
            MsgBox("Over Max")
        Else
            Dim ic1 As New iControl1("", False)
            With ic1
                .PanelExprateVisible = False
                ' Numbers start at 1: the count is read before this entry is added to iC.
                .NoLable = iC.Count + 1
                .AddItemList(iCList)
                AddHandler .RemovedButton_Click, AddressOf OnRemoveIC_Click
                AddHandler .FinalTotal, AddressOf ThinkSum
                AddHandler .ResizePanel, AddressOf ResizeMainPanel
                iC.Add(ic1)
            End With
            ' Removing and re-adding the summary keeps it after the new entry, so it stays last;
            ' each change fires ControlAdded or ControlRemoved, which calls ReHeigth.
            With MainLayoutPanel
                .Controls.Remove(incomeTotol)
                .Controls.Add(ic1)
                .Controls.Add(incomeTotol)
            End With
            ' Sets btnRemoveDisable on the first entry to True once there are two or more entries,
            ' and to False when it is the only one.
            If iC.Count > 1 Then
                iC(0).btnRemoveDisable = True
            Else
                iC(0).btnRemoveDisable = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flag True adds 60 pixels to the panel height, False subtracts 60.
    ''' </summary>
    Private Sub ResizeMainPanel(ByVal sender As Object, ByVal Flag As Boolean)
        If Flag Then
            MainLayoutPanel.Height += 60
        Else
            MainLayoutPanel.Height -= 60
        End If
    End Sub
    Private Sub MainLayoutPanel_ControlAdded(sender As Object, e As ControlEventArgs) Handles MainLayoutPanel.ControlAdded
        ReHeigth()
    End Sub
    Private Sub MainLayoutPanel_ControlRemoved(sender As Object, e As ControlEventArgs) Handles MainLayoutPanel.ControlRemoved
        ReHeigth()
    End Sub
    Sub ReHeigth()
        With MainLayoutPanel
            ' The panel is re-fitted only while the summary is present, to 5 pixels below its
            ' bottom.
            If .Controls.IndexOf(incomeTotol) >= 0 Then
                .Height = incomeTotol.Bottom + 5
            End If
            Dim i As Integer = 1
            Dim ctl
            For Each ctl In .Controls()
                If ctl.GetType().Name = "iControl1" Then

                End If
                i += 1
            Next
        End With
    End Sub
    Private Sub IHeadControl2_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub IHeadControl1_Click(sender As Object, e As EventArgs) Handles IHeadControl1.Click

    End Sub
    ''' <summary>
    ''' Recomputes the totals from scratch over every entry on each FinalTotal event, so removed
    ''' entries drop out.
    ''' </summary>
    Private Sub ThinkSum()
        Dim SumFinalIncome As Double = 0
        Dim SumFinalWth As Double = 0
        Dim sumFinalSpoIncome As Double = 0
        Dim sumFinalSpoWth As Double = 0
        For Each Child In iC
            SumFinalIncome += Child.IncFinalIncome
            SumFinalWth += Child.IncFinalWth
            sumFinalSpoIncome += Child.SpoFinalIncome
            sumFinalSpoWth += Child.SpoFinalWth
        Next
        With incomeTotol
            .txtTotalInc.Text = CurFormat(SumFinalIncome)
            .txtTotalSpo.Text = CurFormat(sumFinalSpoIncome)
            .txtTotalIncWth.Text = CurFormat(SumFinalWth)
            .txtTotalSpoWth.Text = CurFormat(sumFinalSpoWth)
        End With
    End Sub

    Private Sub OnRemoveIC_Click(sender As iControl1)
        MainLayoutPanel.Controls.Remove(sender)
        iC.Remove(sender)
        sender.Dispose()
        Dim i As Integer = 1
        ' Renumbers by panel order; i finishes at entry count + 1, so i = 2 means one entry
        ' remains and its btnRemoveDisable is reset to False.
        For Each child As iControl1 In MainLayoutPanel.Controls.OfType(Of iControl1)
            child.NoLable = i.ToString
            i += 1
        Next
        If i = 2 Then
            For Each child As iControl1 In MainLayoutPanel.Controls.OfType(Of iControl1)
                child.btnRemoveDisable = False
            Next
        End If
    End Sub

    Private Sub MainLayoutPanel_Paint(sender As Object, e As PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub
End Class
