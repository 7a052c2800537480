' A user control that takes a count from txtSonNum and up to seven 13-digit ID entries tagged
' "sonpin". Typing a count fills txtExtInc1, and txtExtSpo1 when it is visible, with 30000 per
' unit. It refuses counts above 7 or equal to zero and enables that many ID boxes in tab order.
' Each ID box is checked when it loses focus, and PinChange reports the result. Validate compares
' the count against the filled boxes, and LoadDataFromDB fills the boxes from the taxdeduction
' table when Flag.Edit is set.
Imports Material.Design
Imports Material.DB

Public Class iControlExtenChild7
    Public ES As ExtenClass
    Public Event ValueChange()
    Public Event PinChange(sender As Object, ObjCode As String)
    ''' <summary>
    ''' Handlers are attached after InitializeComponent so that the controls exist; only iTextNumber
    ''' boxes whose TagID is "sonpin" get the Leave check.
    ''' </summary>
    Public Sub New(ESx As ExtenClass)
        InitializeComponent()
        ES = ESx
        AddHandler ChkBox1.CheckStateChanged, AddressOf ChkBoxCheck
        AddHandler txtSonNum.TextChanged, AddressOf SonChanged
        For Each PIN As iTextNumber In Me.Controls.OfType(Of iTextNumber)()
            If PIN.TagID = "sonpin" Then AddHandler PIN.Leave, AddressOf innerChkPinSon
        Next
    End Sub
    Private Sub ChkBoxCheck(sender As Object, e As EventArgs)
        ' Only the checkbox tagged 1 drives txtSonNum; Unchecked converts to False and any other
        ' state to True.
        If sender.Tag = 1 Then
            txtSonNum.Enabled = sender.CheckState
            If txtSonNum.Enabled = True Then
                txtSonNum.Focus()
            End If
        End If
    End Sub

    Public Sub Clear()
        txtSonNum.Text = ""
        ChkBox1.CheckState = CheckState.Unchecked
    End Sub
    Private Sub SonChanged(sender As Object, e As EventArgs)
        Dim ValueBalance As Double
        If sender.Tag = 1 Then
            ' Each unit of the count is worth 30000, so a count of 2 shows 60,000.00.
            Dim Sonub As Double = 30000
            If sender.TextLength = 0 Then
                txtExtInc1.Clear()
                txtExtSpo1.Clear()
            End If
            If sender.TextLength > 0 Then
                txtExtInc1.Text = sender.ValueDbl * Sonub
                txtExtInc1.SetFormat("#,##0.00")
            End If
            ' The second amount box is filled only while VisibleAllTxtF2 leaves it shown.
            If txtExtSpo1.Visible = True Then
                If sender.TextLength > 0 Then
                    txtExtSpo1.Text = sender.ValueDbl * Sonub
                    txtExtSpo1.SetFormat("#,##0.00")
                End If
            End If
        End If
        ValueBalance = txtSonNum.ValueDbl
        ' Counts above 7 are refused, cleared and refocused.
        If ValueBalance > 7 Then
            Msg.Show("E0098", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
        End If
        ' A non-empty entry whose value is zero, such as "0", is refused the same way.
        If (sender.TextLength > 0 And sender.ValueDbl = 0) Then
            Msg.Show("E0173", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
        End If
        ' The ID boxes are enabled and ValueChange is raised only after the range checks, so
        ' listeners see the value that survived them.
        EnablePinSon(sender)
        RaiseEvent ValueChange()
    End Sub
    Public Property VisibleAllTxtF2 As Boolean
        Get
            Return txtExtSpo1.Visible
        End Get
        Set(value As Boolean)
            txtExtSpo1.Visible = value
        End Set
    End Property
    Private Sub iControlExtenChild_EnabledChanged(sender As Object, e As EventArgs) Handles MyBase.EnabledChanged
        ' Re-enabling the control wipes its entries unless ToggledByDialog reports true.
        If Me.Enabled = True And Not Material.Design.ToggledByDialog() Then
            Clear()
        End If
    End Sub
    Private Sub EnablePinSon(sender As Object)
        Dim Valuex As Double = sender.ValueDbl
        ' Tag "1" selects boxes tagged "un" and any other tag selects "sd"; they are ordered by
        ' TabIndex.
        Dim un As String = IIf(sender.tag = "1", "un", "sd")
        Dim SonPin = (From i As iTextNumber In Me.Controls.OfType(Of iTextNumber)() Where i.Tag = un).OrderBy(Function(i) i.TabIndex)
        For Each PIN As iTextNumber In SonPin
            ' Valuex counts down, so a count of 3 enables the first three boxes (3, 2, 1) and
            ' disables the rest (0, -1, ...).
            PIN.Enabled = IIf(Valuex > 0, True, False)
            Valuex = Valuex - 1
        Next
    End Sub
    '=========================================================================================================================
    Private Function innerChkDup(SenderObject As iTextNumber) As Boolean
        ' A duplicate is another "sonpin" box holding exactly the same text.
        Dim Main = (From i As iTextNumber In Me.Controls.OfType(Of iTextNumber)() Where i IsNot SenderObject And i.Text = SenderObject.Text And i.TagID = "sonpin")
        If Main.Count > 0 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Runs on Leave; an empty box is skipped and raises no PinChange.
    ''' </summary>
    Private Function innerChkPinSon(sender As Object, e As EventArgs) As Boolean
        If sender.TextLength > 0 Then
            Dim ObjectCode As String = ""
            Dim Temp As New ArrayList
            Temp.Add("09xxxxxxxxxxx")
            Try
                ' The checks run in a fixed order, and the first failure sets the code: the format
                ' check against the pattern list, then length 13, then duplicates, then equality
                ' with Flag.Nid or Flag.NidSpo.
                If Human.ChkHumanID(sender.text, Temp, Nothing, Nothing) Then
                    If sender.TextLength <> 13 Then
                        ObjectCode = "E0155"
                        Exit Try
                    End If
                    If innerChkDup(sender) Then
                        ObjectCode = "E1043"
                        Exit Try
                    End If
                    If sender.text = Flag.Nid Then
                        ObjectCode = "E1044"
                        Exit Try
                    End If
                    If sender.text = Flag.NidSpo Then
                        ObjectCode = "E1044"
                        Exit Try
                    End If
                Else
                    ObjectCode = "E0155"
                End If
            Catch ex As Exception
                ' Exceptions are mapped by exact message text. Any other message is refused
                ' as E0155.
                Select Case ex.Message
                    Case "EF", "EF099x"
                        ObjectCode = "E0313"
                    Case "EB"
                        ObjectCode = "E0155"
                    Case "EL"
                        ObjectCode = "E0155"
                    Case "EC"
                        ObjectCode = "E0155"
                    Case "Input string was not in a correct format."
                        ObjectCode = "E0155"
                    Case Else
                        ObjectCode = "E0155"
                End Select
            End Try
            ' On failure the box is cleared and refocused, but PinChange is still raised, so
            ' listeners hear of both outcomes.
            If ObjectCode.Length > 0 Then
                Msg.Show(ObjectCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                sender.Clear()
                sender.Focus()
                RaiseEvent PinChange(sender, ES.CodeID)
                Return False
            End If
            RaiseEvent PinChange(sender, ES.CodeID)
            Return True
        End If
    End Function
    Public Function Validate() As Boolean
        Dim ObjVal As Double = txtSonNum.ValueDbl
        ' Only boxes holding exactly 13 characters count as filled.
        Dim filledSonPins = (From i As iTextNumber In Me.Controls.OfType(Of iTextNumber)() Where i.TagID = "sonpin" And i.Text.Length = 13)
        Dim PinInc As String = Flag.inc._id
        Dim PinSpo As String = Flag.spo._id
        Dim Pinx, Pinx2, AlienSpo As Boolean
        ' The check passes outright if the 13-character income ID starts with "0991", or if the
        ' spouse is flagged alien; otherwise the spouse ID is tested for the same prefix.
        If PinInc.Length = 13 Then If PinInc.Substring(0, 4) = "0991" Then Pinx = True
        If Flag.SpoAlien Then
            AlienSpo = True
        Else
            If PinSpo.Length = 13 Then If PinSpo.Substring(0, 4) = "0991" Then Pinx2 = True
        End If

        If Pinx Or Pinx2 Or AlienSpo Then
            Return True
        Else
            ' Otherwise the count must equal the filled boxes: a count of 2 with two 13-character
            ' IDs passes, and with one it fails.
            If ObjVal = filledSonPins.Count Then Return True
        End If

        Return False
    End Function
    Public Function LoadDataFromDB() As Boolean
        ' The connection is built from Config.ini and then pointed at Flag.DBPath.
        Dim DBGov As New SQLiteDatabase("Config.ini")
        DBGov.SQLiteDatabase(Flag.DBPath)
        If Flag.Edit Then
            Dim SonPin = (From i As iTextNumber In Me.Controls.OfType(Of iTextNumber)() Where i.TagID = "sonpin")
            Dim SQLtext As String = "SELECT TaxD_ChdPin1,TaxD_ChdPin2,TaxD_ChdPin3,TaxD_ChdPin4,TaxD_ChdPin5,TaxD_ChdPin6,TaxD_ChdPin7 FROM taxdeduction "
            ' Each box reads the column named by its DBFieldName; if several rows come back, the
            ' last row's values remain.
            For Each ROW As DataRow In DBGov.GetDataTable(SQLtext).Rows
                For Each obj As iTextNumber In SonPin
                    ' The check only shows a message; the assignment below still runs.
                    If ROW(obj.DBFieldName) Is Nothing Then MsgBox("Nothing")
                    obj.Text = ROW(obj.DBFieldName).ToString
                Next
            Next
        End If
        Return True
    End Function
End Class
