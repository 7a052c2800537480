''' <summary>
''' A menu entry label backed by a Navi record holding its text, target form name, tooltip and
''' flags. A click maps FormName to one of a fixed set of form instances and raises MenuClick with
''' it, so the handler decides what to open. Hovering highlights the label and shows the tooltip,
''' and resizing keeps the label filling the control.
''' </summary>
Public Class iControlNavi
    Public Nav As Navi
    Public Class Navi
        Public index As Int32
        Public MenuText As String
        Public ChkText As String
        Public FormName As String
        Public CodeID As String
        Public OwnSite As String
        Public Status As Boolean
        Public ToolTipStr As String
        Public Complete As Boolean = False
    End Class
    Public Sub New()
        ' This call is required by Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Nav = New Navi()
        Nav.FormName = Nothing
        Nav.MenuText = ""
        Nav.Status = False
        lbText.Text = Nav.MenuText
    End Sub
    Public Sub AddNavi(Navi As Navi)
        ' The record is kept by reference, so later lbMenuText changes are written into the
        ' caller's Navi object too.
        Me.Nav = Navi
        lbText.Text = Nav.MenuText
    End Sub

    Public Property lbMenuText() As String
        Get
            Return Nav.MenuText
        End Get
        Set(ByVal value As String)
            Nav.MenuText = value
            lbText.Text = value
        End Set
    End Property

    Private Sub lbText_MouseEnter(sender As Object, e As EventArgs) Handles lbText.MouseEnter
        lbText.BackColor = Color.GreenYellow
        ToolTip1.BackColor = Color.LightYellow
        If Nav.ToolTipStr IsNot Nothing Then
            ' The tip appears at the control's right edge, halfway down.
            ToolTip1.Show(Nav.ToolTipStr, lbText, Me.Width - 2, Me.Height / 2)
        End If

    End Sub

    Private Sub lbText_MouseLeave(sender As Object, e As EventArgs) Handles lbText.MouseLeave
        lbText.BackColor = Color.WhiteSmoke
        ToolTip1.RemoveAll()
    End Sub

    Public Sub CmdClick() Handles lbText.Click
        Dim frm As Object = Nothing
        ' A FormName that matches no case, or Nothing, leaves frm as Nothing, and MenuClick is
        ' still raised with it.
        Select Case Nav.FormName
            Case "FrmC1C2"
                frm = FrmC1C2
            Case "FrmC1C2_Attach"
                frm = FrmC1C2_Attach
            Case "FrmC4_Sheet"
                frm = FrmC4_Sheet
            Case "FrmC8LTFRMF"
                frm = FrmC8LTFRMF
            Case "FrmC9"
                frm = FrmC9
            Case "FrmC3"
                frm = FrmC3
            Case "FrmC4A"
                frm = FrmC4A
            Case "FrmC5"
                frm = FrmC5
            Case "FrmC6"
                frm = FrmC6
            Case "FrmC7"
                frm = FrmC7
            Case "FrmC8"
                frm = FrmC8
        End Select
        RaiseEvent MenuClick(frm)
    End Sub
    Protected Overrides Sub OnResize(e As System.EventArgs)
        ' Resizing the label to the whole control makes it cover the entire clickable area.
        lbText.Size = Me.Size
        MyBase.OnResize(e)
    End Sub

    Public Event MenuClick(ByVal Caller As Object)
End Class
