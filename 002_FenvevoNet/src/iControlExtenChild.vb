' A user control for two child counts, each scaled into amount fields, and for enabling and
' checking 13-digit child ID boxes. Each checkbox enables its count box. A count change fills the
' matching income and spouse amount boxes, refuses bad totals, enables that many ID boxes in the
' matching group and raises ValueChange. ID boxes tagged "sonpin" are checked when focus leaves
' them, and PinChange reports each check with ES.CodeID. Validate compares the counts with the
' filled ID boxes, and LoadDataFromDB fills the ID boxes when Flag.Edit is set.
Imports Material
Imports Material.Design
Imports Material.DB

Public Class iControlExtenChild
    ''' <summary>
    ''' Set by the constructor; only its CodeID is read, and it is sent with each PinChange.
    ''' </summary>
    Public ES As ExtenClass
    Public Event ValueChange()
    Public Event PinChange(sender As Object, ObjCode As String)

    Public Sub New(ESx As ExtenClass)
        ' This call is required by the designer.
        InitializeComponent()
        ES = ESx
        ' Add any initialization after the InitializeComponent() call.
        AddHandler ChkBox1.CheckStateChanged, AddressOf ChkBoxCheck
        AddHandler ChkBox2.CheckStateChanged, AddressOf ChkBoxCheck
        AddHandler txtSon1.TextChanged, AddressOf SonChanged
        AddHandler txtSon2.TextChanged, AddressOf SonChanged
        ' Only iTextNumber controls placed directly in Me.Controls are scanned, so only those ID
        ' boxes get the Leave check.
        For Each t As iTextNumber In Me.Controls.OfType(Of iTextNumber)()
            If t.TagID = "sonpin" Then AddHandler t.Leave, AddressOf innerChkPinSon
        Next
    End Sub


    Private Sub ChkBoxCheck(sender As Object, e As EventArgs)
        ' Tag 1 selects txtSon1 and any other tag selects txtSon2. CheckState converts to Boolean,
        ' so Checked enables the box and Unchecked disables it.
        If sender.Tag = 1 Then
            txtSon1.Enabled = sender.CheckState
            If txtSon1.Enabled Then txtSon1.Focus()
        Else
            txtSon2.Enabled = sender.CheckState
            If txtSon2.Enabled Then txtSon2.Focus()
            txtSon2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Clearing the count boxes re-enters SonChanged, which empties the amount boxes and disables
    ''' the ID boxes. Unchecking re-enters ChkBoxCheck, which disables the count boxes.
    ''' </summary>
    Public Sub Clear()
        txtSon1.Text = ""
        txtSon2.Text = ""
        ChkBox1.CheckState = CheckState.Unchecked
        ChkBox2.CheckState = CheckState.Unchecked
    End Sub
    

    ''' <summary>
    ''' Example: typing 2 in txtSon1 puts 2 × 15000 = 30000 in txtExtInc1, shown as 30,000.00, while
    ''' 2 in txtSon2 gives 34,000.00.
    ''' </summary>
    Private Sub SonChanged(sender As Object, e As EventArgs)
        Dim ExtIncValue1, ExtSpoValue1 As Double
        Dim ExtIncValue2, ExtSpoValue2 As Double
        If sender.Tag = 1 Then
            ExtIncValue1 = 15000
            If sender.TextLength = 0 Then
                txtExtInc1.Clear()
                txtExtSpo1.Clear()
            End If
            If sender.TextLength > 0 Then
                txtExtInc1.Text = sender.ValueDbl * ExtIncValue1
                txtExtInc1.SetFormat("#,##0.00")
            End If

            ' The spouse amount box is only filled while it is shown through VisibleAllTxtF2.
            If txtExtSpo1.Visible = True Then
                If sender.TextLength > 0 Then
                    txtExtSpo1.Text = sender.ValueDbl * ExtIncValue1
                    txtExtSpo1.SetFormat("#,##0.00")
                End If
            End If
        Else
            ExtIncValue2 = 17000
            If sender.TextLength = 0 Then
                txtExtInc2.Clear()
                txtExtSpo2.Clear()
            End If
            If sender.TextLength > 0 Then
                txtExtInc2.Text = sender.ValueDbl * ExtIncValue2
                txtExtInc2.SetFormat("#,##0.00")
            End If
            If txtExtSpo2.Visible = True Then
                If sender.TextLength > 0 Then
                    txtExtSpo2.Text = sender.ValueDbl * ExtIncValue2
                    txtExtSpo2.SetFormat("#,##0.00")
                End If
            End If
        End If

        ' Example: counts of 2 and 2 give 4, which is over 3, so the box just edited is cleared.
        ' That clearing re-enters this handler with empty text and empties its amount boxes.
        Dim PinControl As Double
        PinControl = txtSon1.ValueDbl + txtSon2.ValueDbl
        If PinControl > 3 Then
            Msg.Show("E0098", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
        End If

        ' Text such as "0" has a length but a value of zero, so it is refused in the same way.
        If sender.TextLength > 0 And sender.ValueDbl = 0 Then
            Msg.Show("E0173", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            sender.Clear()
            sender.Focus()
        End If
        ' This runs after any clearing, so the enabled ID boxes follow the count that remains.
        EnablePinSon(sender)
        RaiseEvent ValueChange()
    End Sub
    ''' <summary>
    ''' The getter reads only txtExtSpo2, while the setter shows or hides both spouse amount boxes.
    ''' </summary>
    Public Property VisibleAllTxtF2() As Boolean
        Get
            Return Me.txtExtSpo2.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.txtExtSpo1.Visible = value
            Me.txtExtSpo2.Visible = value
        End Set
    End Property
    Private Sub iControlExtenChild_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ' Enabling the control again wipes its entries, unless Material.Design.ToggledByDialog
        ' returns True.
        If Me.Enabled And Not Material.Design.ToggledByDialog() Then Me.Clear()
    End Sub

    Private Sub EnablePinSon(sender As Object)
        Dim UDTxt As String
        Dim MaxSon = sender.ValueDbl
        ' Tag "1" selects the ID boxes tagged "un" and any other tag selects those tagged "sd". In
        ' TabIndex order, the first MaxSon boxes are enabled: a count of 2 over three boxes
        ' enables the first two and disables the third.
        UDTxt = IIf(sender.tag = "1", "un", "sd")
        Dim uu = From i As iTextNumber In Me.Controls.OfType(Of iTextNumber)()
                 Where i.Tag = UDTxt
                 Order By i.TabIndex

        For Each i As iTextNumber In uu
            i.Enabled = IIf(MaxSon > 0, True, False)
            MaxSon = MaxSon - 1
        Next

    End Sub
    ''' <summary>
    ''' Returns True when any other sonpin box holds exactly the same text.
    ''' </summary>
    Private Function innerChkDup(SenderObject As iTextNumber) As Boolean
        Dim uu = From i As iTextNumber In Me.Controls.OfType(Of iTextNumber)() _
                    Where i IsNot SenderObject And i.Text = SenderObject.Text And i.TagID = "sonpin"
        If uu.Count > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Returns True at once when Flag.SpoAlien is set, or when a 13-character Flag.inc._id or
    ''' Flag.spo._id starts with "0991". Otherwise the count total must equal the number of sonpin
    ''' boxes holding 13 characters, so counts of 1 and 1 need two such boxes.
    ''' </summary>
    Public Function Validate() As Boolean
        Dim ChkBox1_Sd12_Sd3 As Double
        Dim Inc_Sd12, Spo_Sd12, Spo_Sd3 As Boolean

        ChkBox1_Sd12_Sd3 = txtSon1.ValueDbl + txtSon2.ValueDbl

        Dim uu = From i As iTextNumber In Me.Controls.OfType(Of iTextNumber)() _
                 Where i.TagID = "sonpin" And i.Text.Length = 13

        Dim nid As String = Flag.inc._id
        Dim nidSpo As String = Flag.spo._id
        If nid.Length = 13 Then
            If nid.Substring(0, 4) = "0991" Then Inc_Sd12 = True
        End If

        If Flag.SpoAlien Then
            Spo_Sd12 = True
        ElseIf nidSpo.Length = 13 Then
            If nidSpo.Substring(0, 4) = "0991" Then Spo_Sd3 = True
        End If
        If Inc_Sd12 Or Spo_Sd3 Or Spo_Sd12 Then Return True
        If ChkBox1_Sd12_Sd3 = uu.Count Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Runs on Leave. After Human.ChkHumanID accepts the text, the ID must still be 13 characters
    ''' long, unique among the boxes, and different from Flag.Nid and Flag.NidSpo. The first failed
    ''' check sets the message code.
    ''' </summary>
    Private Function innerChkPinSon(sender As Object, e As EventArgs) As Boolean
        Dim Msg99 As String
        If sender.TextLength > 0 Then
            'check id
            Msg99 = ""
            Dim idtypes As New ArrayList
            idtypes.Add("09xxxxxxxxxxx")
            Try
                If Human.ChkHumanID(sender.text, idtypes, Nothing, Nothing) Then
                    If sender.TextLength <> 13 Then Msg99 = "E0155" : Exit Try
                    If innerChkDup(DirectCast(sender, iTextNumber)) Then Msg99 = "E1043" : Exit Try
                    If sender.text = Flag.Nid Then Msg99 = "E1044" : Exit Try
                    If sender.text = Flag.NidSpo Then Msg99 = "E1044"
                Else
                    Msg99 = "E0155"
                End If
            Catch ex As Exception
                ' An exception whose message is not listed here is refused as E0155.
                Select Case ex.Message
                    Case "EF", "EF099x"
                        Msg99 = "E0313"
                    Case "EB"
                        Msg99 = "E0155"
                    Case "EL"
                        Msg99 = "E0155"
                    Case "EC"
                        Msg99 = "E0155"
                    Case "Input string was not in a correct format."
                        Msg99 = "E0155"
                    Case Else
                        Msg99 = "E0155"
                End Select
            End Try
            ' An empty code means every check passed. Otherwise the box is cleared and refocused,
            ' and PinChange is raised in both cases.
            If Msg99.Length > 0 Then
                Msg.Show(Msg99, "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                sender.Clear()
                sender.Focus()
                RaiseEvent PinChange(sender, ES.CodeID)
                Return False
            Else
                RaiseEvent PinChange(sender, ES.CodeID)
                Return True
            End If

        End If
    End Function
    ''' <summary>
    ''' Reads through Flag.DBPath and only when Flag.Edit is set. Each sonpin box's DBFieldName
    ''' selects one queried taxdeduction column, and when there are several rows the last row's
    ''' values remain.
    ''' </summary>
    Public Function LoadDataFromDB() As Boolean
        Dim db As New SQLiteDatabase("Config.ini")
        db.SQLiteDatabase(Flag.DBPath)
        If Flag.Edit Then
            Dim uuTextNumber = From t As iTextNumber In Me.Controls.OfType(Of iTextNumber)() Where t.TagID = "sonpin"
            Dim Query As String
            Dim dataTable As System.Data.DataTable
            Query = "select TaxD_ChdNoStdPin1,TaxD_ChdNoStdPin2,TaxD_ChdNoStdPin3,TaxD_ChdStdPin1,TaxD_ChdStdPin2,TaxD_ChdStdPin3 from taxdeduction "
            For Each RowData As System.Data.DataRow In db.GetDataTable(Query).Rows
                For Each txt As iTextNumber In uuTextNumber
                    If RowData(txt.DBFieldName) Is Nothing Then
                        MsgBox("Nothing")
                    End If
                    txt.Text = RowData(txt.DBFieldName).ToString
                Next
            Next
            Return True
        End If

    End Function


End Class
