Public Class iControlNaviUnder
    ''' <summary>
    ''' Backs ButtonReset; it is copied into btnReset.Visible both in New and on Load.
    ''' </summary>
    Private Flag_btnReset As Boolean
    Private NextPageName As String
    Private ClearAlertCodeID As String


    Public Property ClearAlertID() As String
        Get
            Return ClearAlertCodeID
        End Get
        Set(ByVal value As String)
            ClearAlertCodeID = value
        End Set
    End Property
    Public Property NextPage() As String
        Get
            Return NextPageName
        End Get
        Set(ByVal value As String)
            NextPageName = value
        End Set
    End Property
    Public Property ButtonReset() As Boolean
        Get
            Return Flag_btnReset
        End Get
        Set(ByVal value As Boolean)
            Flag_btnReset = value
        End Set
    End Property
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Passes the stored ClearAlertID to FrmMain along with the clicked button, so set
        ' ClearAlertID before this button can be clicked.
        FrmMain.NaviRemoveCur_MenuClick(sender, ClearAlertCodeID)
    End Sub
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        btnReset.Visible = Flag_btnReset
        AddHandler btnNext.MouseDown, Sub() btnNext.Focus()
    End Sub
    ''' <summary>
    ''' Applies ButtonReset again on Load, so a value set after construction takes effect here.
    ''' </summary>
    Public Sub Loading() Handles Me.Load
        btnReset.Visible = Flag_btnReset
    End Sub
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        FrmMain.NaviRemove_MenuClick(sender, False)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        FrmMain.Close()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Dim NextForm As Form = Nothing
        ' NextPage left unset is Nothing, which VB treats as equal to "", so it also goes to
        ' NextStep.
        If NextPage = "" Then
            FrmMain.NextStep()
        Else
            ' Each known page name maps to one fixed MainMenuClickSelect code; any other name does
            ' nothing.
            Select Case NextPage
                Case "FrmSelect_Income"
                    FrmMain.MainMenuClickSelect(122)
                Case "IncomeBegin"
                    FrmMain.MainMenuClickSelect(270)
                Case "TotalSum"
                    FrmMain.MainMenuClickSelect(535)
                Case "SaveFile"
                    FrmMain.MainMenuClickSelect(659)

            End Select
        End If
    End Sub
End Class
