' Keeps a balance box in step with the income and withholding currency boxes, and shows a message
' when an editable spouse withholding box is entered while the spouse income type is 7. The
' constructor calls InitializeComponent first, because the handler loop reads Panel2's controls.
' Think routes each change by the sender's Tag and TagID, and ThinkX adds or subtracts two text
' amounts. FrmC3 sets its identifying values and income list in its constructor, then builds its
' controls only when Load runs.
Partial Public Class FrmC1x
    Inherits System.Windows.Forms.Form

    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel

    Public Sub New()
        InitializeComponent()

        ' Only currency boxes that sit directly in Panel2 are scanned, and both tags share the
        ' Think handler.
        For Each ee As Material.Design.iTextCurrency In Panel2.Controls.OfType(Of Material.Design.iTextCurrency)()
            If ee.TagID = "income" Then AddHandler ee.TextChanged, AddressOf Think
            If ee.TagID = "wth" Then AddHandler ee.TextChanged, AddressOf Think

        Next

        AddHandler txtWthPaySpo.Enter, AddressOf E_Enter
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
    End Sub
    Private Sub E_Enter(sender As Object, e As EventArgs)
        If Flag.SpoIncomeType = 7 AndAlso (Not txtWthPaySpo.ReadOnly And txtWthPaySpo.Enabled And txtWthPaySpo.Visible) Then
            MsgBox("")
        End If
    End Sub

    ''' <summary>
    ''' Reads Tag and TagID late-bound from sender, and returns 0, which the event ignores.
    ''' </summary>
    Private Function Think(sender As Object, e As EventArgs)
        If sender.tag = "inc" Then
            If sender.TagID = "income" Then
                ' Passing -1 turns the sum into a difference: "1000" and "65" give CurFormat(1000
                ' + 65 * -1), which is CurFormat(935).
                txtSaBalanceTaxInc.Text = ThinkX(txtSaIncomeInc.Text, txtSaWth65Inc.Text, -1)
            End If
            If sender.TagID = "wth" Then
                txtSaBalanceTaxInc.Text = txtSaIncomeInc.ValueDec - txtSaWth65Inc.ValueDec
            End If
        End If
        Return 0
    End Function


    Private Function ThinkX(tx1 As String, tx2 As String, Optional oper As Integer = 1) As String
        ' If both amounts are blank the result is blank, and if only the second is blank the first
        ' comes back unformatted.
        If tx1.Trim = "" And tx2.Trim = "" Then Return ""
        If tx2.Trim = "" Then Return tx1

        Dim x1, x2 As Decimal
        ' If TryParse fails, x1 stays 0.
        If tx1.Trim = "" Then x1 = 0 Else Decimal.TryParse(tx1, x1)
        If tx2.Trim = "" Then x2 = 0 Else Decimal.TryParse(tx2, x2)

        Return CurFormat(x1 + (x2 * oper))
    End Function

    Private Function Cbx(x As String) As Decimal

    End Function

End Class

Partial Public Class FrmC3

    Public Sub New()
        Me.CodeID = "T300"
        Me.FName = "FrmC3"
        Me.FCode = "3"
        Me.HeaderText = "40(3)"
        Me.Name = "FrmC3"

        Me.MaxIncome = 8
        iCList = IncomeInfo.GetIncomeDate("3", "")

    End Sub
    ''' <summary>
    ''' InitializeComponent runs here rather than in New, so the controls exist only after Load. The
    ''' fixed Height of 1000 is set after ResizeMe runs.
    ''' </summary>
    Private Sub MELoad(sender As Object, e As EventArgs) Handles Me.Load
        InitializeComponent()
        ResizeMe(Me, e)
        Me.Height = 1000
        Me.Name = "FrmC3"
    End Sub

End Class
