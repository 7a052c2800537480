''' <summary>
''' Test form for the iControl1 user control. On load it creates a second iControl1, adds it to
''' FlowLayoutPanel1, and gives both it and the designer-placed iControl11 FlowLayoutPanel2 as their
''' PanelForRemove. The buttons then act only on iControl11: they toggle PanelExprateVisible, show
''' the text of txtExpInc, and pass in a rate dictionary before setting RateOpen.
''' </summary>
Public Class FrmP1
    Dim xx As iControl1
    Private Sub FrmP1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeComponent()
        xx = New iControl1("", False)

        ' The PanelForRemove target must be set before the control joins FlowLayoutPanel1.
        xx.PanelForRemove = Me.FlowLayoutPanel2
        FlowLayoutPanel1.Controls.Add(xx)
        iControl11.PanelForRemove = Me.FlowLayoutPanel2
    End Sub
    Private Sub iControl11_dddd1(ByVal sender As Object)

    End Sub

    Private Sub iControl11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub iControl11_dddd(ByVal sender As Object)

    End Sub

    Private Sub iControl11_cccc(ByVal sender As Object)
        ' The checked member is looked up at run time on whatever object is passed in, so this
        ' needs Option Strict Off.
        MsgBox(sender.checked)
    End Sub

    Private Sub iControl11_Load_1(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub iControl11_Load_2(sender As Object, e As System.EventArgs) Handles iControl11.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        iControl11.PanelExprateVisible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox(iControl11.txtExpInc.Text)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        iControl11.PanelExprateVisible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim xx As New Dictionary(Of String, String)
        xx.Add("dd", "d")
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim d As New Dictionary(Of String, String)
        d.Add("1", "1")
        d.Add("2", "2")
        d.Add("3", "3")

        Dim b As New ArrayList
        b.Add(50)
        b.Add(100)
        Dim dd As New Dictionary(Of String, String)
        ' Keys and values are both strings, and each pair adds up to 100: "0" to "100", "50" to
        ' "50", "100" to "0".
        dd.Add("0", "100")

        dd.Add("50", "50")
        dd.Add("100", "0")

        iControl11.RateInInc = dd
        iControl11.RateOpen = True


    End Sub
End Class
