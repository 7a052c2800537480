''' <summary>
''' Lays out a header strip of labels: a main heading, a centre label with labels on its left and
''' right, and two title labels above four inc/spo labels. The properties switch groups of these
''' labels on or off, and BGColor repaints them together. ShowHeadTitleOnly, ShowOwnTitle and
''' ShowTitleOnly all change lbIncTitle's visibility, so the getters read that one shared flag.
''' </summary>
Public Class iHeadControl
    Public Property HeadText() As String

        Get
            Return lblHeadText.Text
        End Get

        Set(ByVal value As String)
            lblHeadText.Text = value
            ' In VB, comparing Nothing with "" is True, so an empty or null heading hides the
            ' label.
            If value = "" Or value Is Nothing Then
                lblHeadText.Visible = False
            Else
                lblHeadText.Visible = True
            End If
        End Set
    End Property
    Public Property P1HeadText() As String

        Get
            Return lbIncTitle.Text
        End Get

        Set(ByVal value As String)
            lbIncTitle.Text = value
        End Set
    End Property
    Public Property ShowHeadTitleOnly() As Boolean

        Get
            ' ShowOwnTitle = False also makes this True, even though the four inc/spo labels may
            ' still be visible.
            Return (Not lbIncTitle.Visible)
        End Get

        Set(ByVal value As Boolean)
            lbInc1.Visible = Not value
            lbSpo1.Visible = Not value
            lbInc2.Visible = Not value
            lbSpo2.Visible = Not value
            lbIncTitle.Visible = Not value
            lbSpoTitle.Visible = Not value
        End Set

    End Property
    Public Property ShowOwnTitle() As Boolean

        Get
            Return lbIncTitle.Visible
        End Get

        Set(ByVal value As Boolean)
            lbIncTitle.Visible = value
            lbSpoTitle.Visible = value
        End Set

    End Property

    Public Property BGColor() As System.Drawing.Color

        Get
            Return Me.BackColor
        End Get

        Set(ByVal value As System.Drawing.Color)
            MyBase.BackColor = value
            Me.lbC.BackColor = value
            Me.lbL.BackColor = value
            Me.lbR.BackColor = value
            Me.lblHeadText.BackColor = value
            Label6.BackColor = value
            ' The side labels drop their images, so only the plain colour shows.
            lbR.Image = Nothing
            lbL.Image = Nothing

            ' Only White changes the text colour; any other colour leaves the current fore colour
            ' as it was.
            If value = Color.White Then
                Me.lblHeadText.ForeColor = Color.Black
            End If
        End Set

    End Property
    Public Sub New(Optional ByVal HeadTitle As String = Nothing, Optional ByVal ShowHeadOnly As Boolean = False)

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lbL.Height = lbC.Height
        ' The end labels take the centre label's height and top, so the three form one even band.
        lbR.Height = lbC.Height

        lbL.Top = lbC.Top
        lbR.Top = lbC.Top

        ' Subtracting 1 makes each inc/spo label overlap the title's bottom edge by one pixel.
        lbInc1.Top = lbIncTitle.Bottom - 1
        lbInc2.Top = lbIncTitle.Bottom - 1
        lbSpo1.Top = lbIncTitle.Bottom - 1
        lbSpo2.Top = lbIncTitle.Bottom - 1

        If HeadTitle IsNot Nothing Then
            ' This sets Text directly, so the visibility rule in HeadText is not applied here.
            lblHeadText.Text = HeadTitle
        End If
        If ShowHeadOnly = True Then
            ' This has the same effect as setting ShowHeadTitleOnly to True.
            ShowTitleOnly()
        End If

        ' Only direct child labels get the handler; moving the mouse over any of them gives focus
        ' to the control.
        For Each cHead As Label In Me.Controls.OfType(Of Label)()
            AddHandler cHead.MouseMove, AddressOf ctrlHead_MouseMove
        Next
    End Sub

    Public Sub ShowTitleOnly()
        lbInc1.Visible = False
        lbSpo1.Visible = False

        lbInc2.Visible = False
        lbSpo2.Visible = False

        lbIncTitle.Visible = False
        lbSpoTitle.Visible = False
    End Sub

    Private Sub ctrlHead_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Me.Focus()
    End Sub

End Class
