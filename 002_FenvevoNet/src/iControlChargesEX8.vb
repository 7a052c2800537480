' Backs a data-entry panel of income and expense amounts in two parallel columns (Inc and Spo),
' keeping subtotal fields recalculated as amounts are typed and storing one row per CodeID in the
' SQLite table IncomeTrueB. The constructor indexes focusable fields by TabIndex for Enter-key
' navigation and hooks fields whose Tag contains "A00" to the subtotal handler, which picks the
' source fields and target by exact tag and sums them through _SumFiled. Transform shows or hides
' the Spo column from Flag.SpoIncomeType. CodeID must be set before LoadData, Insert2DB or
' RemoveInDB, since each filters on it.
Imports Material.DB
Public Class iControlChargesEX8
    Public CodeID As String
    Public Sub New()

        InitializeComponent()
        Dim x As Material.Design.iText
        ' Only tab-stop iText fields placed directly in a Panel are indexed and hooked; fields
        ' elsewhere get neither Enter navigation nor subtotal updates.
        For Each p In Me.Controls.OfType(Of Panel)()
            For Each x In p.Controls.OfType(Of Material.Design.iText)()
                If x.TabStop Then
                    dict.Add(x.TabIndex, x)
                    AddHandler x.KeyDown, AddressOf _KeyDown
                    ' InStr matches "A00" anywhere in the tag, while _TextChanged_A00 reacts only
                    ' to the exact tags it lists.
                    If x.Tag IsNot Nothing AndAlso InStr(x.Tag, "A00") > 0 Then
                        AddHandler x.TextChanged, AddressOf _TextChanged_A00
                    End If
                End If
            Next
        Next
        ' Runs after the handlers are attached, so the Spo column starts hidden or shown according
        ' to Flag.SpoIncomeType.
        Transform()
        AddHandler IText1.TextChanged, AddressOf EtcChange
        AddHandler IText2.TextChanged, AddressOf EtcChange
        AddHandler IText3.TextChanged, AddressOf EtcChange
        AddHandler IText4.TextChanged, AddressOf EtcChange
    End Sub
    ''' <summary>
    ''' Maps TabIndex to field for _KeyDown; two tab-stop fields sharing a TabIndex make the
    ''' constructor throw on Add.
    ''' </summary>
    Dim dict As New Dictionary(Of Integer, Control)
    ''' <summary>
    ''' Sums the listed fields into SFiled; with Plus False every second item is subtracted, and the
    ''' running total is clamped to zero after each step. Example: 500 then 700 gives 500 - 700 =
    ''' -200, shown as 0. If every source is empty, SFiled is cleared rather than showing 0.00.
    ''' </summary>
    Private Sub _SumFiled(a As List(Of Material.Design.iTextCurrency), SFiled As Material.Design.iTextCurrency, Optional Plus As Boolean = True)
        Dim IsZero As String = ""
        Dim x As Double = 0
        Dim C As Integer = 0
        For Each c2 In a
            Dim NP As Integer = 1
            C += 1
            If Not Plus And C Mod 2 = 0 Then
                NP *= -1
            End If
            x += c2.ValueDbl * NP
            If x < 0 Then x = 0
            IsZero &= c2.Text
        Next
        If IsZero = "" Then
            SFiled.Clear()
        Else
            SFiled.Text = CurFormat(x)
        End If
    End Sub
    ''' <summary>
    ''' Each tag picks its source fields and the subtotal they fill; A003 and A004 subtract the
    ''' third line from the first total. If a target field also carries one of these tags, setting
    ''' its text re-enters this handler, so totals cascade upward.
    ''' </summary>
    Private Sub _TextChanged_A00(sender As Object, e As EventArgs)

        Dim List_ As New List(Of Material.Design.iTextCurrency)
        Dim t As Object = Nothing
        Dim OP As Boolean = True
        Select Case sender.tag
            Case "A001"
                List_.Add(txtExpA1Inc)
                List_.Add(txtExpA2Inc)
                t = txtExpATInc
            Case "A002"
                List_.Add(txtExpA1Spo)
                List_.Add(txtExpA2Spo)
                t = txtExpATSpo
            Case "A003"
                List_.Add(txtExpATInc)
                List_.Add(txtExpA3Inc)
                t = txtExpASInc
                OP = False
            Case "A004"
                List_.Add(txtExpATSpo)
                List_.Add(txtExpA3Spo)
                t = txtExpASSpo
                OP = False
            Case "A005"
                List_.Add(txtExpB1Inc)
                List_.Add(txtExpB2Inc)
                List_.Add(txtExpB3Inc)
                List_.Add(txtExpB4Inc)
                List_.Add(txtExpB5Inc)
                t = txtExpBTInc
            Case "A006"
                List_.Add(txtExpB1Spo)
                List_.Add(txtExpB2Spo)
                List_.Add(txtExpB3Spo)
                List_.Add(txtExpB4Spo)
                List_.Add(txtExpB5Spo)
                t = txtExpBTSpo
            Case "A00A"
                List_.Add(txtExpASInc)
                List_.Add(txtExpBTInc)
                t = txtTotInc
            Case "A00B"
                List_.Add(txtExpASSpo)
                List_.Add(txtExpBTSpo)
                t = txtTotSpo
        End Select

        _SumFiled(List_, t, OP)

    End Sub
    Private Sub _TextChanged_A002(sender As Object, e As EventArgs)
        txtExpATSpo.Text = txtExpA1Spo.ValueDbl + txtExpA2Spo.ValueDbl
    End Sub
    Private Sub _KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyData = Keys.Enter Then
            ' Enter on index 23 or above wraps to index 0, and fields that cannot take focus are
            ' skipped. Every index below that must be in dict for the jump to work.
            Dim i As Integer = sender.TabIndex
            Do
                i += 1
                If i >= 24 Then i = 0
            Loop Until i = sender.TabIndex OrElse dict(i).CanFocus
            dict(i).Focus()

        End If
    End Sub
    Public Function RemoveInDB() As Boolean

        Dim DBPersonal = New SQLiteDatabase(Flag.DBPath)
        ' Single quotes in CodeID are doubled so the value stays inside the SQL string literal.
        Return DBPersonal.Delete("IncomeTrueB", "CodeInc = '" & Replace(CodeID, "'", "''") & "'")
    End Function
    Public Function LoadData() As Boolean
        Dim Tbl = "IncomeTrueA"
        Dim SqlStr = "Select * from IncomeTrueB where CodeInc = '" & Replace(CodeID, "'", "''") & "'"
        Dim DBPersonal = New SQLiteDatabase(Flag.DBPath)
        Dim Data = DBPersonal.GetDataTable(SqlStr)
        ' With no saved row the fields are left untouched and the function still returns True.
        If Data.Rows.Count > 0 Then 'Master Data
            Dim x As Material.Design.iText
            Dim ys = From y In Me.Controls.OfType(Of Panel)()
            For Each y In ys
                For Each c As Material.Design.iTextCurrency In y.Controls.OfType(Of Material.Design.iTextCurrency)()
                    ' Hidden fields are skipped, so Spo values are not loaded while Transform
                    ' keeps that column hidden. Each visible field's DBFieldName must be a column
                    ' of IncomeTrueB, or Item throws.
                    If c.DBFieldName IsNot Nothing And c.Visible Then
                        c.Text = Data.Rows(0).Item(c.DBFieldName).ToString
                        If c.Text.Length > 0 Then
                            c.SetFormat("#,##0.00")
                        End If
                    End If
                Next
                For Each x In y.Controls.OfType(Of Material.Design.iText)()
                    If x.DBFieldName IsNot Nothing And x.Visible Then
                        x.Text = Data.Rows(0).Item(x.DBFieldName).ToString
                    End If
                Next
            Next
        End If
        Return True
    End Function
    Public Function Insert2DB() As Boolean Handles Button1.Click
        Dim y = (From i In Me.Controls.OfType(Of Panel)() From x In i.Controls.OfType(Of Material.Design.iText)()
            Select i, x)
        ' This local dictionary shadows the TabIndex field dict; a repeated DBFieldName makes Add
        ' throw.
        Dim dict = New Dictionary(Of String, String)
        For Each fi In y
            ' In Visual Basic, Nothing compares equal to "", so fields with no DBFieldName or no
            ' text are left out, whether visible or not.
            If fi.x.DBFieldName <> "" And fi.x.Text <> "" Then
                ' Tagged fields are stored as numbers via Cur2Dbl; untagged ones keep their raw
                ' text.
                If Not fi.x.Tag = "" Then
                    dict.Add(fi.x.DBFieldName, Cur2Dbl(fi.x.Text))
                Else
                    dict.Add(fi.x.DBFieldName, fi.x.Text)
                End If
            End If
        Next
        ' When nothing is filled in, no write occurs and any stored row for CodeID is kept.
        If dict.Count > 0 Then
            Dim Tbl = "IncomeTrueB"
            Dim DBPersonal = New SQLiteDatabase(Flag.DBPath)
            Dim SqlCmd As String = "select * from " & Tbl & " where CodeInc='" & Replace(CodeID, "'", "''") & "'"
            If DBPersonal.GetDataTable(SqlCmd).Rows.Count > 0 Then
                ' Saving replaces the existing row: it is deleted, then a fresh one is inserted
                ' with CodeInc added.
                DBPersonal.ExecuteNonQuery("delete from " & Tbl & " where CodeInc='" & Replace(CodeID, "'", "''") & "'")
            End If
            dict.Add("CodeInc", CodeID)
            Return DBPersonal.Insert(Tbl, dict)
        End If
        Return True
    End Function
    Public Function SpoSiteDisable(Flag As Boolean) As Boolean
        Dim Ac = From t In PanelSpo.Controls.OfType(Of Material.Design.iText)() Order By t.TabIndex

        For Each x In Ac
            x.Visible = Flag
        Next
    End Function
    ''' <summary>
    ''' Only SpoIncomeType values 1, 3 and 7 show the Spo column; any other value hides it.
    ''' </summary>
    Public Function Transform() As Integer
        Dim F As Boolean = False
        Select Case Flag.SpoIncomeType
            Case 1, 3, 7
                F = True
        End Select
        SpoSiteDisable(F)
        Return Flag.SpoIncomeType
    End Function
    Public Function EtcChange(sender As Object, e As EventArgs) As Boolean
        ' This local Flag hides the Flag module for the rest of the method.
        Dim Flag As Boolean = IIf(sender.TextLength > 0, True, False)
        Dim Color As Color = IIf(Flag = True, Color.White, Color.WhiteSmoke)
        ' A non-empty D2 to D5 field enables the matching B row in both columns and paints it
        ' white; clearing it greys the row out.
        Select Case sender.TagID
            Case "D2"
                txtExpB2Inc.Enabled = Flag
                txtExpB2Spo.Enabled = Flag
                txtExpB2Inc.BackColor = Color
                txtExpB2Spo.BackColor = Color
            Case "D3"
                txtExpB3Inc.Enabled = Flag
                txtExpB3Spo.Enabled = Flag
                txtExpB3Inc.BackColor = Color
                txtExpB3Spo.BackColor = Color
            Case "D4"
                txtExpB4Inc.Enabled = Flag
                txtExpB4Spo.Enabled = Flag
                txtExpB4Inc.BackColor = Color
                txtExpB4Spo.BackColor = Color
            Case "D5"
                txtExpB5Inc.Enabled = Flag
                txtExpB5Spo.Enabled = Flag
                txtExpB5Inc.BackColor = Color
                txtExpB5Spo.BackColor = Color
        End Select
    End Function
    Public Function ValueValidating() As Boolean

    End Function
    ''' <summary>
    ''' Only fields in these three panels are cleared.
    ''' </summary>
    Public Sub Clear()
        For Each a As Material.Design.iText In PanelInc.Controls.OfType(Of Material.Design.iText)()
            a.Clear()
        Next
        For Each a As Material.Design.iText In PanelSpo.Controls.OfType(Of Material.Design.iText)()
            a.Clear()
        Next
        For Each a As Material.Design.iText In PanelInfo.Controls.OfType(Of Material.Design.iText)()
            a.Clear()
        Next
    End Sub
End Class
