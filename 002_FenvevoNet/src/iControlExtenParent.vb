' Hosts four PIN boxes and four amount boxes, split into an Inc group and a Spo group, and binds
' them to the ExtenClass passed to the constructor. Typing in an amount box copies its number and
' text into ES through ObjSet and raises ValueChange. Leaving a PIN box runs txtPinDInc_Leavexx,
' which checks a filled box through innerChkPin (format, length, clash with Flag.Nid or
' Flag.NidSpo, duplicates) and fills or clears the paired amount; the constructor's handlers then
' raise the matching LeavePin event. For the ParentIns code, the Leave handlers on txtExp1Inc and
' txtExp1Spo and ValidateAfter cap each amount at 15000, and ChkErr records whether the last check
' rejected input.
Imports System.ComponentModel
Public Class iControlExtenParent
    ''' <summary>
    ''' Supplies the title, CodeID and DblExp values this control reads, and receives the four
    ''' amounts written by ObjSet; it is set once in the constructor.
    ''' </summary>
    Public ES As ExtenClass
    ''' <summary>
    ''' Raised after each text change in an amount box once ES has been updated, including text set
    ''' by code, such as the amount filled by SetObj65Value.
    ''' </summary>
    Public Event ValueChange()
    ''' <summary>
    ''' Set True by the Leave checks when they reject and clear a box, and False when a check
    ''' passes; paths that find nothing to do leave it unchanged, so it keeps the previous result.
    ''' </summary>
    Public ChkErr As Boolean
    ''' <summary>
    ''' Raised by innerChkPin whenever it checks a non-blank PIN, on both the accepted and the
    ''' rejected path, with the box and ES.CodeID.
    ''' </summary>
    Public Event PinChange(sender As Object, ObjCode As String)

    ''' <summary>
    ''' Raised on every Leave of the matching PIN box, whatever the check found, carrying ES.CodeID.
    ''' </summary>
    Public Event LeavePinDInc(sender As Object, codeID As String)
    Public Event LeavePinMInc(sender As Object, codeID As String)
    Public Event LeavePinDSpo(sender As Object, codeID As String)
    Public Event LeavePinMSpo(sender As Object, codeID As String)


    Public Sub New(ESx As ExtenClass)
        ' This call is required by the designer.
        Me.InitializeComponent()
        ' ES is assigned before any handler is attached, because ObjSet and the NewLeave handlers
        ' dereference it.
        ES = ESx
        LbTextTitle.Text = ES.Text
        ' ObjSet chooses which ES fields to write from each amount box's Tag.
        AddHandler txtExp1Inc.TextChanged, AddressOf ObjSet
        AddHandler txtExp2Inc.TextChanged, AddressOf ObjSet
        AddHandler txtExp1Spo.TextChanged, AddressOf ObjSet
        AddHandler txtExp2Spo.TextChanged, AddressOf ObjSet
        ' The Handles clause on txtPinDInc_Leavexx is attached when InitializeComponent assigns
        ' the WithEvents fields, before these lines run. On Leave, the check therefore finishes
        ' before the LeavePin events are raised, so listeners see the checked text, which may have
        ' been cleared.
        AddHandler txtPinDInc.Leave, AddressOf NewLeave1
        AddHandler txtPinMInc.Leave, AddressOf NewLeave2
        AddHandler txtPinDSpo.Leave, AddressOf NewLeave3
        AddHandler txtPinMSpo.Leave, AddressOf NewLeave4

    End Sub

    Protected Sub NewLeave1(sender As Object, e As System.EventArgs)
        RaiseEvent LeavePinDInc(sender, ES.CodeID)
    End Sub

    Protected Sub NewLeave2(sender As Object, e As System.EventArgs)
        RaiseEvent LeavePinMInc(sender, ES.CodeID)
    End Sub

    Protected Sub NewLeave3(sender As Object, e As System.EventArgs)
        RaiseEvent LeavePinDSpo(sender, ES.CodeID)
    End Sub

    Protected Sub NewLeave4(sender As Object, e As System.EventArgs)
        RaiseEvent LeavePinMSpo(sender, ES.CodeID)
    End Sub

    ''' <summary>
    ''' 0 = ไม่เปิดใช้งาน , 1 = เปิดใช้งาน
    ''' </summary>
    ''' <param name="Visible">0= false , 1 = True </param>
    ''' <remarks></remarks>
    Public Sub VisibleTxtF2(ByVal ObjName As String, ByVal Visible As Boolean)
        ' Matches only direct child controls, by exact Name through late binding. A name with no
        ' match changes nothing, and boxes inside nested containers are not found.
        For Each i In (From k In Me.Controls Where k.name = ObjName)
            i.Visible = Visible
        Next
    End Sub

    Public Property VisibleAllTxtF2() As Boolean
        Get
            ' True only when both second amount boxes are visible; setting it shows or hides both
            ' together.
            Return txtExp2Inc.Visible And txtExp2Spo.Visible
        End Get
        Set(ByVal Value As Boolean)
            txtExp2Inc.Visible = Value
            txtExp2Spo.Visible = Value
        End Set
    End Property
    Public Property VisibleAllTxtF3() As Boolean
        Get
            Return txtExp1Spo.Visible And txtExp2Spo.Visible
        End Get
        Set(ByVal Value As Boolean)
            ' Shows or hides both Spo amounts and, with the same value, enables or disables both
            ' Spo PIN boxes; the getter reads visibility only.
            txtExp1Spo.Visible = Value
            txtExp2Spo.Visible = Value
            txtPinDSpo.Enabled = Value
            txtPinMSpo.Enabled = Value
        End Set
    End Property
    Public Property VisibleAllTxtF4() As Boolean
        Get
            Return txtExp1Spo.Visible
        End Get
        Set(ByVal Value As Boolean)
            ' Like VisibleAllTxtF3 but for the first Spo amount only; the getter reads
            ' txtExp1Spo.Visible alone.
            txtExp1Spo.Visible = Value
            txtPinDSpo.Enabled = Value
            txtPinMSpo.Enabled = Value
        End Set
    End Property

    Public Property VisibleAllTxtF6() As Boolean
        Get
            Return txtExp2Inc.Visible And txtExp2Spo.Visible
        End Get
        Set(ByVal Value As Boolean)
            txtExp1Spo.Visible = False
            txtPinDSpo.Enabled = True
            txtPinMSpo.Enabled = True
        End Set
    End Property

    Public Property VisibleAllTxtF5() As Boolean
        Get
            ' Reads and sets ReadOnly, not Visible: True only when all four amount boxes are
            ' read-only.
            Return txtExp1Inc.ReadOnly And txtExp1Spo.ReadOnly And txtExp2Inc.ReadOnly And txtExp2Spo.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            txtExp1Inc.ReadOnly = Value
            txtExp1Spo.ReadOnly = Value
            txtExp2Inc.ReadOnly = Value
            txtExp2Spo.ReadOnly = Value
        End Set
    End Property

    ''' <summary>
    ''' Sender is late bound, so each box wired here must expose Tag, ValueDbl and Text. For the box
    ''' tagged Spo2, its ValueDbl() goes to ES.Spo2_Dbl and its raw text to ES.Spo2_Str. A Tag
    ''' outside the four cases writes nothing to ES, but ValueChange is still raised.
    ''' </summary>
    Private Sub ObjSet(sender As Object, e As EventArgs)
        Select Case (sender.tag)
            Case "Inc1" : ES.Inc1_Dbl = sender.ValueDbl() : ES.Inc1_Str = sender.text
            Case "Inc2" : ES.Inc2_Dbl = sender.ValueDbl() : ES.Inc2_Str = sender.text
            Case "Spo1" : ES.Spo1_Dbl = sender.ValueDbl() : ES.Spo1_Str = sender.text
            Case "Spo2" : ES.Spo2_Dbl = sender.ValueDbl() : ES.Spo2_Str = sender.text
        End Select
        RaiseEvent ValueChange()
    End Sub

    Public Sub Clear()
        ' Blanks each direct child of type iText or of a type derived from it.
        For Each i In (From k In Me.Controls.OfType(Of Material.Design.iText)())
            i.Text = ""
        Next
    End Sub

    Private Function innerChkDup(ByVal SenderObject As Material.Design.iTextNumber) As Boolean
        ' True when any other direct-child iTextNumber holds exactly the same text; the sender is
        ' excluded by reference. For example, two PIN boxes holding the same 13 digits make it
        ' True for either one. innerChkPin calls it only with non-blank text, so blank boxes never
        ' count as duplicates there.
        Dim P = (From i In Me.Controls.OfType(Of Material.Design.iTextNumber)() Where ((Not (i Is SenderObject)) And i.Text = SenderObject.Text))
        If P.Count > 0 Then Return True
        Return False
    End Function

    Private Sub SetObjParentInsValue(ByVal sender As Object)
        Dim UsageStatus As Boolean
        ' P is a deferred LINQ query, so each P.Count below reruns it against the current texts.
        ' It counts the blank iTextNumber boxes whose Tag equals the sender's Tag, and the step
        ' below acts only when exactly 2 of them are blank.
        Dim P = (From i In Me.Controls.OfType(Of Material.Design.iTextNumber)() Where CBool(i.Tag = sender.tag And i.Text = ""))
        Dim PAll = P
        UsageStatus = False
        ' For SpoIncomeType 2, 4 or 6, a second count covers all four PIN boxes. The filer's
        ' amount is then cleared only when all four are empty.
        If Flag.SpoIncomeType = 2 Or Flag.SpoIncomeType = 4 Or Flag.SpoIncomeType = 6 Then
            UsageStatus = True
            PAll = (From i In Me.Controls.OfType(Of Material.Design.iTextNumber)() Where i.Text = "")
        End If

        ' Example: with SpoIncomeType 4, both Inc PINs blank and one Spo PIN filled, P.Count is 2
        ' and the tag is inc, but UsageStatus is True and PAll.Count is 3, so txtExp1Inc keeps its
        ' amount. With SpoIncomeType 1 the same boxes would clear it.
        If P.Count = 2 Then
            If sender.tag = "inc" Then
                If (Not UsageStatus) Or PAll.Count = 4 Then txtExp1Inc.Text = ""
            ElseIf (UsageStatus) And PAll.Count = 4 Then
                txtExp1Spo.Text = ""
            Else
                txtExp1Spo.Text = ""
            End If
        End If

        ' Final sweep: when no iTextNumber box holds any text, both first amounts are cleared
        ' whatever SpoIncomeType is.
        Dim P2 = (From i In Me.Controls.OfType(Of Material.Design.iTextNumber)() Where i.Text <> "")
        If P2.Count = 0 Then
            txtExp1Inc.Clear()
            txtExp1Spo.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Maps each PIN box by Name to its amount box (D to Exp1, M to Exp2) and acts on the one
    ''' paired with sender. Flag 1 writes ES.DblExp in the format #,##0.00, and any other value
    ''' clears that amount. This Flag parameter hides the global Flag inside this method. A sender
    ''' whose name is not one of the four keys changes nothing.
    ''' </summary>
    Private Sub SetObj65Value(ByVal sender As Object, Optional ByVal Flag As Integer = 1)
        Dim PosD As Integer = InStr(sender.name, "D")
        Dim PosInc As Integer = InStr(sender.name, "Inc")
        Dim ObjList As New Dictionary(Of String, Material.Design.iTextCurrency)
        Dim P As IEnumerable(Of KeyValuePair(Of String, Material.Design.iTextCurrency))

        ObjList.Add(txtPinDInc.Name, txtExp1Inc)
        ObjList.Add(txtPinMInc.Name, txtExp2Inc)
        ObjList.Add(txtPinDSpo.Name, txtExp1Spo)
        ObjList.Add(txtPinMSpo.Name, txtExp2Spo)
        P = From i As KeyValuePair(Of String, Material.Design.iTextCurrency) In ObjList Where i.Key = sender.name

        If P.Count > 0 Then
            If Flag = 1 Then
                ' Names are dictionary keys and so unique, which means at most one pair can match.
                P(0).Value.Text = ES.DblExp
                P(0).Value.SetFormat("#,##0.00")
            Else
                P(0).Value.Clear()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks a PIN box only when its trimmed text is non-empty; otherwise it returns False with no
    ''' message or event. The checks run in order and the first failure wins through GoTo:
    ''' ChkHumanID with the single pattern in al, then a length of 13, then equality with Flag.Nid,
    ''' then with Flag.NidSpo, then a duplicate among the other iTextNumber boxes.
    ''' </summary>
    Private Function innerChkPin(ByVal sender As Object) As Boolean
        If sender.Text.Trim.Length > 0 Then
            Dim ErrCode As String = ""
            Dim al As New ArrayList
            al.Add("09xxxxxxxxxxx")
            Try
                If Human.ChkHumanID(sender.text, al, Nothing, Nothing) Then
                    If Not sender.TextLength = 13 Then ErrCode = "E0139" : GoTo ExitFunction
                    If sender.text = Flag.Nid Then ErrCode = "E0140" : GoTo ExitFunction
                    If sender.text = Flag.NidSpo Then ErrCode = "E0141" : GoTo ExitFunction
                    If innerChkDup(sender) Then ErrCode = "E0168" : GoTo ExitFunction
                Else
                    ErrCode = "E0155"
                End If

            Catch EXPX As Exception
                ' The exception is mapped by its exact message text. The case before the fallback
                ' matches the English message of FormatException.
                Select Case EXPX.Message
                    Case "EF", "EF099x" : ErrCode = "E0313"
                    Case "EB" : ErrCode = "E0139"
                    Case "DU" : ErrCode = "E0168"
                    Case "EL" : ErrCode = "E0139"
                    Case "EC" : ErrCode = "E0139"
                    Case "Input string was not in a correct format." : ErrCode = "E0155"
                    Case Else : ErrCode = "E0155"
                End Select
            End Try

' Reached both through GoTo and by falling through; an empty ErrCode means every check passed.
ExitFunction:
            ' On rejection the box is emptied and refocused, and PinChange still fires so
            ' listeners see the blank, then False is returned.
            If ErrCode.Length > 0 Then
                Msg.Show(ErrCode, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                sender.Clear() : sender.Focus()
                RaiseEvent PinChange(sender, ES.CodeID)
                Return False
            End If


            ' For ParentIns no amount is filled here; for every other code the paired amount is
            ' set from ES.DblExp.
            If ES.CodeID = "ParentIns" Then
            Else
                SetObj65Value(sender)
            End If
            RaiseEvent PinChange(sender, ES.CodeID)
            Return True
        End If

    End Function

    ''' <summary>
    ''' The checker wired to all four PIN boxes. A box with text goes to innerChkPin. A blank box
    ''' goes to SetObjParentInsValue under ParentIns, and under any other code clears its paired
    ''' amount through SetObj65Value with Flag 0. Text of only spaces has a length above zero, yet
    ''' innerChkPin then does nothing, so its paired amount stays.
    ''' </summary>
    Private Sub txtPinDInc_Leavexx(sender As Object, e As EventArgs) Handles txtPinMInc.Leave, txtPinDInc.Leave, txtPinDSpo.Leave, txtPinMSpo.Leave
        If sender.TextLength > 0 Then innerChkPin(sender) : Exit Sub
        If ES.CodeID = "ParentIns" Then SetObjParentInsValue(sender) : Exit Sub
        SetObj65Value(sender, 0)
    End Sub

    ''' <summary>
    ''' Checks this box against Human.ChkNID, the other PIN boxes through ChkDupNid, Flag.Nid, a
    ''' non-empty Flag.NidSpo and a leading 09. On the first failure it clears and refocuses the box
    ''' and sets ChkErr to True. For code 65y an accepted number fills txtExp1Inc from ES.DblExp.
    ''' </summary>
    Private Sub txtPinDInc_Leave(sender As Object, e As EventArgs)
        If Not Human.ChkNID(txtPinDInc.Text) Then
            Msg.Show("E0139", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinDInc.Text = "" : txtPinDInc.Focus() : ChkErr = True
        ElseIf ChkDupNid("PinDInc", txtPinDInc.Text) = False And txtPinDInc.Text <> "" Then
            txtPinDInc.Text = "" : txtPinDInc.Focus() : ChkErr = True
        ElseIf txtPinDInc.Text = Flag.Nid Then
            Msg.Show("E0140", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinDInc.Text = "" : txtPinDInc.Focus() : ChkErr = True
        ElseIf txtPinDInc.Text = Flag.NidSpo And Flag.NidSpo <> "" Then
            Msg.Show("E0141", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinDInc.Text = "" : txtPinDInc.Focus() : ChkErr = True
        ElseIf txtPinDInc.Text <> "" Then
            If txtPinDInc.Text.Substring(0, 2) = "09" Then
                Msg.Show("E0155", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtPinDInc.Text = "" : txtPinDInc.Focus() : ChkErr = True : Exit Sub
            End If
            If ES.CodeID = "65y" Then
                txtExp1Inc.Text = ES.DblExp
                txtExp1Inc.SetFormat("#,##0.00")
            End If
        Else
            ChkErr = False
        End If

        ' The failures above do not exit, so these steps still run on the now-blank box: for 65y
        ' txtExp1Inc is cleared. For ParentIns, types 1, 3 and 7 clear it when both Inc PINs are
        ' blank, and type 6 clears it only when all four are blank.
        If ES.CodeID = "65y" Then
            If txtPinDInc.Text = "" Then txtExp1Inc.Text = ""
        End If

        If ES.CodeID = "ParentIns" Then
            If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                If txtPinDInc.Text = "" And txtPinMInc.Text = "" Then txtExp1Inc.Text = "" : Exit Sub
            ElseIf Flag.SpoIncomeType = "6" Then
                If txtPinDInc.Text = "" And txtPinMInc.Text = "" And txtPinDSpo.Text = "" And txtPinMSpo.Text = "" Then txtExp1Inc.Text = "" : Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same check sequence for the M Inc box, but each failure also clears txtExp2Inc and exits at
    ''' once. An accepted number fills txtExp2Inc from ES.DblExp only for 65y. For a blank box,
    ''' ParentIns types 1, 3 and 7 clear txtExp1Inc when both Inc PINs are blank, while
    ''' non-ParentIns codes clear txtExp2Inc. ChkErr is reset to False only on the blank-box path.
    ''' </summary>
    Private Sub txtPinMInc_Leave(sender As Object, e As EventArgs)
        If Not Human.ChkNID(txtPinMInc.Text) Then
            Msg.Show("E0139", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinMInc.Text = "" : txtPinMInc.Focus()
            If txtPinMInc.Text = "" Then txtExp2Inc.Text = ""
            ChkErr = True : Exit Sub
        ElseIf ChkDupNid("PinMInc", txtPinMInc.Text) = False And txtPinMInc.Text <> "" Then
            txtPinMInc.Text = "" : txtPinMInc.Focus()
            If txtPinMInc.Text = "" Then txtExp2Inc.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinMInc.Text = Flag.Nid Then
            Msg.Show("E0140", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinMInc.Text = "" : txtPinMInc.Focus()
            If txtPinMInc.Text = "" Then txtExp2Inc.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinMInc.Text = Flag.NidSpo And Flag.NidSpo <> "" Then
            Msg.Show("E0141", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinMInc.Text = "" : txtPinMInc.Focus()
            If txtPinMInc.Text = "" Then txtExp2Inc.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinMInc.Text <> "" Then
            If txtPinMInc.Text.Substring(0, 2) = "09" Then
                Msg.Show("E0155", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtPinMInc.Text = "" : txtPinMInc.Focus()
                If txtPinMInc.Text = "" Then txtExp2Inc.Text = ""
                ChkErr = True : Exit Sub
            Else
                If ES.CodeID = "65y" Then txtExp2Inc.Text = ES.DblExp : txtExp2Inc.SetFormat("#,##0.00") : Exit Sub
            End If
        Else
            If ES.CodeID = "ParentIns" Then
                If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                    If txtPinDInc.Text = "" And txtPinMInc.Text = "" Then txtExp1Inc.Text = "" : Exit Sub
                    Exit Sub
                End If
            Else
                If txtPinMInc.Text = "" Then txtExp2Inc.Text = ""
            End If

            ChkErr = False
        End If
    End Sub
    ''' <summary>
    ''' Same checks for the D Spo box, clearing txtExp1Spo on each failure. After an accepted or
    ''' blank box, ParentIns types 1, 3 and 7 clear txtExp1Spo when both Spo PINs are blank and exit
    ''' without touching ChkErr. Other codes clear txtExp1Spo when this box is blank, and ChkErr
    ''' then resets to False.
    ''' </summary>
    Private Sub txtPinDSpo_Leave(sender As Object, e As EventArgs)
        If Not Human.ChkNID(txtPinDSpo.Text) Then
            Msg.Show("E0139", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinDSpo.Text = "" : txtPinDSpo.Focus()
            If txtPinDSpo.Text = "" Then txtExp1Spo.Text = ""
            ChkErr = True : Exit Sub
        ElseIf ChkDupNid("PinDSpo", txtPinDSpo.Text) = False And txtPinDSpo.Text <> "" Then
            txtPinDSpo.Text = "" : txtPinDSpo.Focus()
            If txtPinDSpo.Text = "" Then txtExp1Spo.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinDSpo.Text = Flag.Nid Then
            Msg.Show("E0140", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinDSpo.Text = "" : txtPinDSpo.Focus()
            If txtPinDSpo.Text = "" Then txtExp1Spo.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinDSpo.Text = Flag.NidSpo And Flag.NidSpo <> "" Then
            Msg.Show("E0141", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinDSpo.Text = "" : txtPinDSpo.Focus()
            If txtPinDSpo.Text = "" Then txtExp1Spo.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinDSpo.Text <> "" Then
            If txtPinDSpo.Text.Substring(0, 2) = "09" Then
                Msg.Show("E0155", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtPinDSpo.Text = "" : txtPinDSpo.Focus()
                If txtPinDSpo.Text = "" Then txtExp1Spo.Text = ""
                ChkErr = True : Exit Sub
            Else
                If ES.CodeID = "65y" Then txtExp1Spo.Text = ES.DblExp : txtExp1Spo.SetFormat("#,##0.00")
            End If
        End If

        If ES.CodeID = "ParentIns" Then
            If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                If txtPinMSpo.Text = "" And txtPinDSpo.Text = "" Then txtExp1Spo.Text = "" : Exit Sub
                Exit Sub
            End If
        Else : If txtPinDSpo.Text = "" Then txtExp1Spo.Text = ""
        End If

        ChkErr = False
    End Sub
    ''' <summary>
    ''' Same check sequence for the M Spo box, clearing txtExp2Spo on each failure and, for
    ''' non-ParentIns codes, when this box is blank. ParentIns types 1, 3 and 7 clear txtExp1Spo,
    ''' not txtExp2Spo, when both Spo PINs are blank.
    ''' </summary>
    Private Sub txtPinMSpo_Leave(sender As Object, e As EventArgs)
        If Not Human.ChkNID(txtPinMSpo.Text) Then
            Msg.Show("E0139", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinMSpo.Text = "" : txtPinMSpo.Focus()
            If txtPinMSpo.Text = "" Then txtExp2Spo.Text = ""
            ChkErr = True : Exit Sub
        ElseIf ChkDupNid("PinMSpo", txtPinMSpo.Text) = False And txtPinMSpo.Text <> "" Then
            txtPinMSpo.Text = "" : txtPinMSpo.Focus()
            If txtPinMSpo.Text = "" Then txtExp2Spo.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinMSpo.Text = Flag.Nid Then
            Msg.Show("E0140", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinMSpo.Text = "" : txtPinMSpo.Focus()
            If txtPinMSpo.Text = "" Then txtExp2Spo.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinMSpo.Text = Flag.NidSpo And Flag.NidSpo <> "" Then
            Msg.Show("E0141", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            txtPinMSpo.Text = "" : txtPinMSpo.Focus()
            If txtPinMSpo.Text = "" Then txtExp2Spo.Text = ""
            ChkErr = True : Exit Sub
        ElseIf txtPinMSpo.Text <> "" Then
            If txtPinMSpo.Text.Substring(0, 2) = "09" Then
                Msg.Show("E0155", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtPinMSpo.Text = "" : txtPinMSpo.Focus()
                If txtPinMSpo.Text = "" Then txtExp2Spo.Text = ""
                ChkErr = True : Exit Sub
            Else
                If ES.CodeID = "65y" Then txtExp2Spo.Text = ES.DblExp : txtExp2Spo.SetFormat("#,##0.00")
            End If
        End If

        If ES.CodeID = "ParentIns" Then
            If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
                If txtPinMSpo.Text = "" And txtPinDSpo.Text = "" Then txtExp1Spo.Text = "" : Exit Sub
                Exit Sub
            End If
        Else : If txtPinMSpo.Text = "" Then txtExp2Spo.Text = ""
        End If
        ChkErr = False
    End Sub

    ''' <summary>
    ''' Compares sendNid with the three other PIN boxes chosen by sender, ignoring blank ones, and
    ''' shows E0168 once per match, so a number repeated in two other boxes gives two messages.
    ''' Returns False on any match and True otherwise, including for an unknown sender string.
    ''' </summary>
    Public Function ChkDupNid(ByVal sender As String, ByVal sendNid As String)
        Dim rt As Boolean = True
        Select Case sender

            Case "PinDInc"
                If Not txtPinMInc.Text = "" And sendNid = txtPinMInc.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
                If Not txtPinMSpo.Text = "" And sendNid = txtPinMSpo.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
                If Not txtPinDSpo.Text = "" And sendNid = txtPinDSpo.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If

            Case "PinMInc"
                If Not txtPinDInc.Text = "" And sendNid = txtPinDInc.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
                If Not txtPinMSpo.Text = "" And sendNid = txtPinMSpo.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
                If Not txtPinDSpo.Text = "" And sendNid = txtPinDSpo.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If

            Case "PinDSpo"
                If Not txtPinDInc.Text = "" And sendNid = txtPinDInc.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
                If Not txtPinMSpo.Text = "" And sendNid = txtPinMSpo.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
                If Not txtPinMInc.Text = "" And sendNid = txtPinMInc.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If

            Case "PinMSpo"
                If Not txtPinDInc.Text = "" And sendNid = txtPinDInc.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
                If Not txtPinDSpo.Text = "" And sendNid = txtPinDSpo.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
                If Not txtPinMInc.Text = "" And sendNid = txtPinMInc.Text Then
                    Msg.Show("E0168", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : rt = False
                End If
        End Select
        Return rt
    End Function

    Private Sub txtPinDInc_TextChanged(sender As Object, e As EventArgs) Handles txtPinDInc.TextChanged

    End Sub

    ''' <summary>
    ''' Runs only for ParentIns. UpFlag lets an Inc amount stand with no Inc PIN when SpoIncomeType
    ''' is 2, 4 or 6 and a Spo PIN is filled. Without a usable PIN, any positive amount is refused
    ''' with E0543; otherwise the amount must be above zero and at most 15000. Example: 15000
    ''' passes, 15000.01 gives E0147, and text with a ValueDbl of 0 gives E0173. A zero or blank
    ''' amount with no PIN leaves ChkErr unchanged.
    ''' </summary>
    Private Sub txtExp1Inc_Leave(sender As Object, e As EventArgs) Handles txtExp1Inc.Leave
        If ES.CodeID = "ParentIns" Then
            Dim UpFlag As Boolean = False
            If Flag.SpoIncomeType = 6 Or Flag.SpoIncomeType = 4 Or Flag.SpoIncomeType = 2 Then
                If txtPinDSpo.Text <> "" Or txtPinMSpo.Text <> "" Then
                    UpFlag = True
                End If
            End If

            If txtPinDInc.Text = "" And txtPinMInc.Text = "" And (Not UpFlag) Then
                If txtExp1Inc.ValueDbl() > 0 Then
                    Msg.Show("E0543", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    txtExp1Inc.Text = "" : txtExp1Inc.Focus() : ChkErr = True
                End If
            ElseIf txtExp1Inc.ValueDbl() > 15000 Then
                Msg.Show("E0147", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtExp1Inc.Text = "" : txtExp1Inc.Focus() : ChkErr = True
            ElseIf txtExp1Inc.ValueDbl = 0 And Not (txtExp1Inc.Text = "") Then
                Msg.Show("E0173", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtExp1Inc.Text = "" : txtExp1Inc.Focus() : ChkErr = True
            Else
                ChkErr = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same limits for txtExp1Spo, but only the Spo PINs count and there is no SpoIncomeType
    ''' exception, so a positive Spo amount with both Spo PINs blank is always refused with E0542.
    ''' </summary>
    Private Sub txtExp1Spo_Leave(sender As Object, e As EventArgs) Handles txtExp1Spo.Leave
        If ES.CodeID = "ParentIns" Then
            If txtPinMSpo.Text = "" And txtPinDSpo.Text = "" Then
                If txtExp1Spo.ValueDbl() > 0 Then
                    Msg.Show("E0542", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    txtExp1Spo.Text = "" : txtExp1Spo.Focus() : ChkErr = True
                End If
            ElseIf txtExp1Spo.ValueDbl() > 15000 Then
                Msg.Show("E0147", "ของคู่สมรส", "ข้อความปฏิเสธ")
                txtExp1Spo.Text = "" : txtExp1Spo.Focus() : ChkErr = True
            ElseIf txtExp1Spo.ValueDbl = 0 And Not (txtExp1Spo.Text = "") Then
                Msg.Show("E0173", "ของคู่สมรส", "ข้อความปฏิเสธ")
                txtExp1Spo.Text = "" : txtExp1Spo.Focus() : ChkErr = True
            Else
                ChkErr = False
            End If
        End If


    End Sub

    Private Sub txtPinMInc_TextChanged(sender As Object, e As EventArgs) Handles txtPinMInc.TextChanged

    End Sub

    Private Sub txtPinDSpo_TextChanged(sender As Object, e As EventArgs) Handles txtPinDSpo.TextChanged

    End Sub

    ''' <summary>
    ''' Final pass, for ParentIns only: checks the Spo amount before the Inc amount and stops at the
    ''' first one above 15000, clearing and focusing it. Unlike the Leave handlers, it ignores PINs
    ''' and zero amounts and does not touch ChkErr. Every other code returns True.
    ''' </summary>
    Public Function ValidateAfter() As Boolean
        If ES.CodeID = "ParentIns" Then
            If txtExp1Spo.ValueDbl() > 15000 Then
                Msg.Show("E0147", "ของคู่สมรส", "ข้อความปฏิเสธ")
                txtExp1Spo.Text = "" : txtExp1Spo.Focus()
                Return False
            End If

            If txtExp1Inc.ValueDbl() > 15000 Then
                Msg.Show("E0147", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                txtExp1Inc.Text = "" : txtExp1Inc.Focus()
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub txtExp1Spo_TextChanged(sender As Object, e As EventArgs) Handles txtExp1Spo.TextChanged

    End Sub

    Private Sub txtPinMSpo_TextChanged(sender As Object, e As EventArgs) Handles txtPinMSpo.TextChanged

    End Sub

    Private Sub txtExp1Inc_TextChanged(sender As Object, e As EventArgs) Handles txtExp1Inc.TextChanged

    End Sub

    ''' <summary>
    ''' Re-enabling the control wipes its iText boxes unless Material.Design.ToggledByDialog()
    ''' reports True; disabling it leaves them as they are.
    ''' </summary>
    Private Sub iControlExtenParent_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True And Not Material.Design.ToggledByDialog() Then
            Me.Clear()
        End If
    End Sub
End Class
