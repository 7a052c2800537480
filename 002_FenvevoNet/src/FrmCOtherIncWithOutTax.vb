' A maximized data-entry form that shows one summary income row (SumF1), saves its two amounts to
' the IncomeC42Other table and reloads them. Each time the form is activated, LoadData checks
' IncomeSelect. If that table has rows and the summary row is not yet built, LoadUCF1 creates it,
' the navigation control is appended, and, when Edit is set, LoadDataUCF1 fills the row from the
' table. ToString runs ValueValidating, which resets Complete on the matching navigation entries,
' throws "byPass" when both amounts are empty, and otherwise marks them complete and calls
' Insert2DB. SumF1_Think and SumF2_Think add up same-named currency boxes across rows tagged F1 or
' F2 and write the total into the summary boxes.
Imports Material
Imports System.Data.SQLite
Imports Material.DB

Partial Public Class FrmCOtherIncWithOutTax
    Inherits Form

    Public FormName As String = "FrmCOtherIncWithOutTax"
    ''' <summary>
    ''' Set from Name in the constructor and matched against Flag.NaviMenu entries in
    ''' ValueValidating.
    ''' </summary>
    Dim FName As String
    ''' <summary>
    ''' Stays Nothing until LoadUCF1 runs, so a null check on it means "row not built yet" in
    ''' LoadData, OnEnabledChanged, ValueValidating and Insert2DB.
    ''' </summary>
    Dim SumF1 As iControlOtherIncomeN1
    Dim SumF2 As iControlOtherIncomeN1

    Dim UCF1 As List(Of iControlOtherIncomeN1)
    Dim UCF2 As List(Of iControlOtherIncomeN1)

    ''' <summary>
    ''' Four slots; the constructor fills only slots 0 and 1.
    ''' </summary>
    Dim iHDControl(3) As iHeadControl

    Dim iCtrlNaviUnder As iControlNaviUnder

    Dim t As String = "ภาษีอัตราร้อยละ5"

    Dim h() As String = {"เงินได้พึงประเมินที่ได้สิทธิเลือกเสียภาษีโดยไม่ต้องนำมารวมคำนวณภาษีกับเงินได้อื่นที่นำมาเป็นฐานในการคำนวณซื้อหน่วยลงทุน", "", ""}
    Dim words_m1() As String = {"เงินได้พึงประเมิน ที่นำมาเป็นฐานในการคำนวณซื้อหน่วยลงทุน", "", ""}
    Dim words_m2() As String = {Nothing, Nothing, Nothing}
    Dim words_m3() As String = {Nothing, Nothing, Nothing}

    ''' <summary>
    ''' Each entry is a pair of column names, bound to txtP1 and txtP2 in that order; the
    ''' constructor adds a single pair.
    ''' </summary>
    Dim db_f1 = New List(Of String())
    Dim db_f2 = New List(Of String())

    Protected Sub ResizeMe(sender As Object, e As EventArgs) Handles Me.Resize
        WindowState = FormWindowState.Maximized
        ' Centres the panel horizontally; for example, a form width of 1200 and a panel width of
        ' 800 give Left = 1200/2 - 800/2 = 200.
        MainLayoutPanel.Left = CInt(Me.Width / 2 - MainLayoutPanel.Width / 2)
        With My.Forms.FrmMain
            If .Submenu_Outside.Visible Then
                ' The +1 overlaps the panel by one pixel, so the outside submenu sits flush
                ' against the panel's left edge.
                .Submenu_Outside.Left = MainLayoutPanel.Left - .Submenu_Outside.Width + 1
            End If
        End With
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        WindowState = FormWindowState.Maximized
    End Sub

    Protected Overrides Sub OnDeactivate(e As EventArgs)
        MainLayoutPanel.Top = 0
        MyBase.OnDeactivate(e)
    End Sub

    Protected Overrides Sub OnActivated(e As EventArgs)
        WindowState = FormWindowState.Maximized
        MyBase.OnActivated(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ' The summary row is cleared when the form is disabled, unless
        ' Material.Design.ToggledByDialog reports that a dialog caused the change.
        If Not Me.Enabled AndAlso SumF1 IsNot Nothing AndAlso Not Material.Design.ToggledByDialog() Then
            SumF1.Clear()
        End If
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Name = "FrmCOtherIncWithOutTax"
        FName = Name
        FormName = Name


        ' Header 0 is the title and is added at once; header 1 is added later by LoadUCF1, just
        ' above the summary row.
        iHDControl(0) = New iHeadControl(Nothing, False) With {.HeadText = h(0), .ShowHeadTitleOnly = True, .BGColor = Color.White}
        iHDControl(0).Tag = "Title"
        iHDControl(1) = New iHeadControl(Nothing, False) With {.Tag = "UCF1", .HeadText = h(1), .ShowHeadTitleOnly = True, .ShowOwnTitle = True}

        MainLayoutPanel.Controls.Add(iHDControl(0))


        iCtrlNaviUnder = New iControlNaviUnder


        ' Index 0 of this list is read in LoadUCF1 to bind txtP1 and txtP2 to these columns.
        db_f1.Add({"IncomeInc26", "IncomeSpo26"})

    End Sub

    Private Sub SumF1_Think(sender As Material.Design.iTextCurrency, e As EventArgs)
        ' The sum covers every currency box that shares the sender's Name in rows tagged F1.
        ' tot_len tells "nothing typed" apart from zero: with boxes "1,000.00" and "", the total
        ' shows 1,000.00, but if every box is empty the total is "" rather than 0.00.
        Dim T1 = (From x In MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)() Where x.Tag = "F1")

        Dim value As Decimal = 0
        Dim tot_len As Integer = 0
        Dim uc As iControlOtherIncomeN1
        Dim txt As Design.iTextCurrency
        For Each uc In T1

            Dim T2 = (From t In uc.Controls.OfType(Of Design.iTextCurrency)() Where t.Name = sender.Name)
            For Each txt In T2
                Debug.Print(txt.Name & " <- " & txt.Text)
                tot_len += txt.TextLength
                value += txt.ValueDec
            Next
        Next

        ' A sender tagged "Inc" feeds txtP1; any other tag feeds txtP2.
        If sender.Tag = "Inc" Then
            SumF1.txtP1.Text = IIf(tot_len > 0, CurFormat(value), "")
        Else
            SumF1.txtP2.Text = IIf(tot_len > 0, CurFormat(value), "")
        End If
    End Sub

    Private Sub SumF2_Think(sender As Design.iTextCurrency, e As EventArgs)
        Dim T1 = (From x In MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)() Where x.Tag = "F2")
        Dim value As Decimal = 0
        Dim tot_len As Integer = 0
        Dim uc As iControlOtherIncomeN1
        Dim txt As Material.Design.iTextCurrency

        For Each uc In T1
            Dim T2 = (From t In uc.Controls.OfType(Of Material.Design.iTextCurrency)() Where t.Name = sender.Name)
            For Each txt In T2
                System.Diagnostics.Debug.Print(txt.Name & " <- " & txt.Text)
                tot_len += txt.TextLength
                value += txt.ValueDec
            Next
        Next
        ' TagID picks the column group (income, tax, or anything else) and Tag picks the P1 or P2
        ' side, so six target boxes are possible.
        Select Case sender.TagID
            Case "income"
                If sender.Tag = "Inc" Then
                    SumF2.txtP1.Text = IIf(tot_len > 0, CurFormat(value), "")
                Else
                    SumF2.txtP2.Text = IIf(tot_len > 0, CurFormat(value), "")
                End If
            Case "tax"
                If sender.Tag = "Inc" Then
                    SumF2.txtP1Tax.Text = IIf(tot_len > 0, CurFormat(value), "")
                Else
                    SumF2.txtP2Tax.Text = IIf(tot_len > 0, CurFormat(value), "")
                End If
            Case Else
                If sender.Tag = "Inc" Then
                    SumF2.txtP1With.Text = IIf(tot_len > 0, CurFormat(value), "")
                Else
                    SumF2.txtP2With.Text = IIf(tot_len > 0, CurFormat(value), "")
                End If
        End Select

    End Sub

    Public Overrides Function ToString() As String
        Try
            ' Returns "OK" on success and the exception message on failure, which includes
            ' "byPass" when both amounts are empty; it returns "" only when ValueValidating
            ' returns False.
            If ValueValidating() Then
                Return "OK"
            End If

        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function

    Public Overrides Function ValidateChildren() As Boolean
        Dim db As New SQLiteDatabase(DBPath)
        ' Stored rows are removed before base validation runs, so the table holds data again only
        ' after the next Insert2DB.
        db.ExecuteNonQuery("Delete From IncomeC42Other;")
        Return MyBase.ValidateChildren
    End Function

    Public Function ValueValidating() As Boolean

        ' ต้องประกาศตัวแปร ฟอร์มที่เปิดอยู่ และต้องใช้ตัวแปรนี้ เพื่อเทียบกับค่า Menu 

        'GET Form
        Dim Navis = From n In Flag.NaviMenu Where n.FormName = FName And n.Status = True
        Dim validate As Boolean = False
        For Each f In Navis
            ' Complete is reset first, so a thrown exception leaves the navigation entries marked
            ' incomplete.
            f.Complete = False

        Next

        '=================================================
        If SumF1 IsNot Nothing Then

            Dim tot_len As Integer = 0
            With SumF1
                tot_len += .txtP1.TextLength + .txtP2.TextLength


                If tot_len = 0 Then
                    ' Raised rather than returning False, so the caller gets the reason through
                    ' ToString and Insert2DB is skipped.
                    Throw New Exception("byPass")
                End If
            End With
        End If
        '=================================================

        For Each f In Navis
            f.Complete = True

        Next
        Insert2DB()

        Return True

    End Function

    Protected Function ValidateCharges(incSum As Double, spoSum As Double) As Boolean
        Insert2DB()
    End Function

    Protected Function LoadData() As Boolean Handles Me.Activated
        Dim db As New SQLiteDatabase(DBPath)
        ' Only the row count matters here; when IncomeSelect is empty, nothing is built and
        ' LoadData returns False.
        Dim dt = db.GetDataTable("Select fp2_Inc16 From IncomeSelect")
        If dt.Rows.Count > 0 Then

            ' The SumF1 check makes the controls get added only once, even though this runs on
            ' every activation.
            If SumF1 Is Nothing And dt.Rows.Count > 0 Then
                LoadUCF1()
                ' Added after LoadUCF1, so the navigation control comes after the summary row in
                ' the panel's control order.
                MainLayoutPanel.Controls.Add(iCtrlNaviUnder)
                If Edit = True Then

                    LoadDataUCF1()
                End If


            End If
            Return True
        Else
            Return False
        End If
    End Function

    Private Function LoadUCF1() As Boolean
        If SumF1 IsNot Nothing Then
            Return True
        End If
        MainLayoutPanel.Controls.Add(iHDControl(1))
        SumF1 = New iControlOtherIncomeN1 With {.Tag = "SumF1" _
                                          , .TextLine1 = words_m1(0) _
                                          , .TextLine2 = words_m2(0) _
                                          , .TextTaxDisable = True _
                                          , .AutoHight = True _
                                          , .DisableY65 = True _
                                          , .TextLine1B = Nothing
                      }

        ' The bound column names are what LoadDataUCF1 reads and what Insert2DB writes as
        ' dictionary keys.
        SumF1.txtP1.DBFieldName = db_f1(0)(0)
        SumF1.txtP2.DBFieldName = db_f1(0)(1)

        ' Spouse boxes are hidden before the row goes into the panel.
        SetSpoVisible(SumF1)
        MainLayoutPanel.Controls.Add(SumF1)
        Return True
    End Function

    Private Function LoadDataUCF1() As Boolean
        Dim db As New SQLiteDatabase(DBPath)
        Dim dt As DataTable = db.GetDataTable("Select * from IncomeC42Other")
        If SumF1 IsNot Nothing And dt.Rows.Count > 0 Then
            For Each f As Design.iTextCurrency In SumF1.Controls.OfType(Of Design.iTextCurrency)()
                ' Hidden boxes and boxes without a bound column are skipped; every remaining
                ' DBFieldName must exist as a column in IncomeC42Other.
                If f.Visible = True And f.DBFieldName IsNot Nothing Then
                    ' Only the first row is read, matching Insert2DB, which stores one row.
                    f.Text = dt(0).Item(f.DBFieldName).ToString
                    If f.TextLength > 0 Then
                        f.SetFormat("#,##0.00")
                    End If
                End If
            Next

            ' The totals boxes simply copy the single row's amounts.
            SumF1.txtP1Total.Text = SumF1.txtP1.Text
            SumF1.txtP2Total.Text = SumF1.txtP2.Text
        End If

        Return True
    End Function

    Public Function Insert2DB() As Boolean
        Dim db As New SQLiteDatabase(DBPath)

        Dim iDic As New Dictionary(Of String, String)

        If SumF1 IsNot Nothing Then
            With SumF1
                ' Empty boxes are left out of the dictionary, so only the filled columns get
                ' values in the inserted row.
                If .txtP1.TextLength > 0 Then
                    iDic.Add(.txtP1.DBFieldName, .txtP1.ValueDec)
                End If

                If .txtP2.TextLength > 0 Then
                    iDic.Add(.txtP2.DBFieldName, .txtP2.ValueDec)
                End If
            End With
        End If

        ' Clearing before inserting keeps at most one row from this form; if both boxes are empty,
        ' the insert receives an empty dictionary.
        db.ClearTable("IncomeC42Other")
        db.Insert("IncomeC42Other", iDic)
        Return True
    End Function

    Private Function SetSpoVisible(obj As iControlOtherIncomeN1) As Boolean
        ' For any SpoIncomeType other than 1, 3 or 7, every box tagged "Spo" is hidden and
        ' disabled, and LoadDataUCF1 then skips it.
        If Flag.SpoIncomeType <> 1 And Flag.SpoIncomeType <> 3 And Flag.SpoIncomeType <> 7 Then
            For Each t As Design.iTextCurrency In obj.Controls.OfType(Of Design.iTextCurrency)()
                If t.Tag = "Spo" Then
                    t.Visible = False
                    t.Enabled = False
                End If
            Next
        End If
        Return True
    End Function

End Class
