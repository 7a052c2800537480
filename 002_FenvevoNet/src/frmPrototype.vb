''' <summary>
''' Form that maximizes itself again on every resize, with a public xform field and a nested request
''' interface for value validation.
''' </summary>
Public Class FrmPrototype

    Public xform As System.Windows.Forms.Form


    Private Sub FrmPrototype_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Protected Sub ResizeMe(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize

        ' A restore or minimize also raises Resize, so it is undone here.
        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Initialize Form
    ''' </summary>
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.InitializeComponent()

    End Sub

   
    Public Interface request

        Function ValueValidating() As Boolean
    End Interface
End Class
