''' <summary>
''' Acts as one navigation button that holds a Navi record (form name, menu text, status) and a
''' public index. AddNavi loads the record and widens the control for long text, and LabelText
''' changes the text later. A click turns the stored form name into the matching form's default
''' instance and raises MenuClick with that form and the index. If no name matches, the caller
''' passed is Nothing.
''' </summary>
Public Class iNaviControl
    ''' <summary>
    ''' ลำดับของปุ่ม
    ''' </summary>
    Public index As Integer
    ''' <summary>
    ''' ตัวแปรที่เก็บข้อมูลของปุ่ม
    ''' </summary>
    Public Nav As iControlNavi.Navi
    ''' <summary>
    ''' Constructure
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Nav = New iControlNavi.Navi
        Nav.FormName = Nothing
        Nav.MenuText = ""
        Nav.Status = False

        Me.LabelName.Text = Nav.MenuText
        ' LabelBack starts hidden at LabelName's left edge; AddNavi copies its width to LabelName.
        Me.LabelBack.Left = Me.LabelName.Left
        Me.LabelBack.Visible = False
    End Sub
    ''' <summary>
    ''' Add Navi เพื่อกำหนดค่าให้กับปุ่ม
    ''' </summary>
    Public Sub AddNavi(ByVal Navi As iControlNavi.Navi)
        Nav = Navi
        Me.LabelName.Text = Nav.MenuText
        Me.LabelBack.Text = Navi.MenuText
        ' Text longer than 13 characters, for example 20, makes LabelName take LabelBack's width
        ' and the control 3 px wider than that. Shorter text keeps the current widths.
        If Nav.MenuText.Length > 13 Then
            Me.LabelName.Width = Me.LabelBack.Width
            Me.Width = Me.LabelName.Width + 3
        End If
    End Sub
    ''' <summary>
    ''' คือ Event สำหรับส่งค่ากลับไปทำงานยัง  Fenvevo
    ''' </summary>
    Public Event MenuClick(ByVal Caller As Object, ByVal indexCurrent As Integer)
    ''' <summary>
    ''' Property LabelText เพื่อการดึงค่า และกำหนดค่าให้กับลาเบล
    ''' </summary>
    Public Property LabelText() As String
        Get
            Return Me.Nav.MenuText
        End Get
        Set(ByVal value As String)
            ' The growth uses the old MenuText length before the new value is stored. For example,
            ' an old 20-character text adds 40 px, and each later long value adds more.
            If value.Length > 14 Then
                Me.Width = Me.Width + Nav.MenuText.Length * 2
                Me.LabelName.Width = Me.Width - 4
            End If
            Nav.MenuText = value
            Me.LabelName.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Click event สำหรับการส่งค่ากลับไป
    ''' </summary>
    Public Sub iNaviControl_Click() Handles LabelName.Click, Me.Click
        Dim a As Object = Nothing

        ' A null or unlisted FormName matches no case, so a stays Nothing.
        Select Case Nav.FormName
            Case "FrmC1C2"
                a = FrmC1C2
            Case "FrmC1C2_Attach"
                a = FrmC1C2_Attach
            Case "FrmC4_Sheet"
                a = FrmC4_Sheet
            Case "FrmC8LTFRMF"
                a = FrmC8LTFRMF
            Case "FrmC9"
                a = FrmC9
            Case "FrmC3"
                a = FrmC3
            Case "FrmC4A"
                a = FrmC4A
            Case "FrmC5"
                a = FrmC5
            Case "FrmC6"
                a = FrmC6
            Case "FrmC7"
                a = FrmC7
            Case "FrmC8"
                a = FrmC8
            Case "FrmC42"
                a = FrmC42
            Case "FrmCOtherIncWithOutTax"
                a = FrmCOtherIncWithOutTax
        End Select
        ' index is whatever the owner assigned to the public field.
        RaiseEvent MenuClick(a, index)
    End Sub

    Private Sub iNaviControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelName.MouseDown, Me.MouseDown
        ' Focus goes to whichever control was pressed, the label or the control itself.
        sender.Focus()
    End Sub

    Private Sub iNaviControl_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
    End Sub

End Class
