' Builds and runs an income-entry form inside MainLayoutPanel. The form has two optional sections,
' each with three input rows and a read-only totals row, followed by a property-detail control and
' navigation buttons. On each activation LoadData builds or removes each section according to the
' navigation menu; in edit mode it fills the rows from the single IncomeC42 row. Edits in a row
' raise SumF1_Think or SumF2_Think, which re-total that field across the section's rows and push
' the combined withholding to the property detail. ValueValidating checks the entries, marks this
' form's navigation entries complete and rewrites IncomeC42 through Insert2DB, and ToString wraps
' it into a status string.
Imports Material
Imports Material.DB
Imports Material.Design
Imports Material.Win

Partial Public Class FrmC42

    ''' <summary>
    ''' FormName and FName both hold "FrmC42". ValueValidating uses FName as the key it matches
    ''' against the FormName of Flag.NaviMenu entries.
    ''' </summary>
    Public FormName As String
    Dim FName As String
    ''' <summary>
    ''' Read-only totals rows of the two sections. Each is Nothing while its section is not loaded,
    ''' which WithSum, Insert2DB and ValueValidating test for before reading it.
    ''' </summary>
    Dim SumF1 As iControlOtherIncomeN1
    Dim SumF2 As iControlOtherIncomeN1
    ''' <summary>
    ''' The three input rows of each section, in display order. A list is Nothing after RemoveUC,
    ''' which makes LoadUCF1 or LoadUCF2 rebuild the section on the next activation.
    ''' </summary>
    Dim UCF1 As List(Of iControlOtherIncomeN1)
    Dim UCF2 As List(Of iControlOtherIncomeN1)
    ''' <summary>
    ''' Slot 0 is the form title; slots 1 and 2 head section 1 and section 2 and are added and
    ''' removed together with their sections.
    ''' </summary>
    Dim iHDControl(3) As iHeadControl
    Dim iCtrlNaviUnder As iControlNaviUnder
    Dim FirstLoad As Boolean
    Dim iCPropertyDetail As iControlPropertyDetail
    ''' <summary>
    ''' Gates the W1139 warning in ValueValidating, which resets it to False after showing it, so
    ''' the warning appears once per True value.
    ''' </summary>
    Dim W1139 As Boolean
    Dim t As String = "ภาษีอัตราร้อยละ5"
    ''' <summary>
    ''' Header texts for the title and both sections, in the same order as iHDControl slots 0 to 2.
    ''' </summary>
    Dim h() As String = {"เงินได้จากการให้หรือการรับ(เฉพาะส่วนที่ไม่ได้ รับยกเว้นตามมาตรา 42(26)(27)(28))",
                         "เงินได้จากการให้หรือการรับ โดยเลือกนำมารวมคำนวณภาษีกับเงินได้อื่น ๆ",
                         "เงินได้จากการให้หรือการรับ โดยเลือกเสียภาษีในอัตราร้อยละ 5 ของเงินได้"}

    ''' <summary>
    ''' Row i shows words_m1(i) &amp; words_m2(i) as its first line and words_m3(i) as its second,
    ''' so the three arrays must keep the same length and order as the rows; the first two rows have
    ''' no second line.
    ''' </summary>
    Dim words_m1() As String = {"เงินได้จากการโอนกรรมสิทธิ์/สิทธิครอบครองในอสังหาริมทรัพย์",
                                "เงินได้ที่ได้รับจากการอุปการะ/จากการให้โดยเสน่หาจากบุพการี",
                                "เงินได้ที่ได้รับจากการโอนกรรมสิทธิ์/สิทธิครอบครองในอสังหาริมทรัพย์"}
    Dim words_m2() As String = {"ตามมาตรา 42(26)",
                                "ตามมาตรา 42(27)",
                                "โดยเสน่หาเนื่องในพิธี/ตามโอกาสแห่ง"}
    Dim words_m3() As String = {Nothing,
                                Nothing,
                                "ขนบธรรมเนียมประเพณีตามมาตรา 42(28)"}
    ''' <summary>
    ''' Column names for section 1, one array per row plus index 3 for the totals row. The positions
    ''' are taxpayer/spouse pairs: income (0,1), withholding (2,3), Y65 (4,5) and total (6,7). Rows
    ''' 1 and 2 hold Nothing at 2 and 3 because only row 0 gets a withholding box.
    ''' </summary>
    Dim db_f1 = New List(Of String())
    ''' <summary>
    ''' Same layout for section 2 with tax inserted: income (0,1), tax (2,3), withholding (4,5), Y65
    ''' (6,7) and total (8,9), with index 3 again being the totals row.
    ''' </summary>
    Dim db_f2 = New List(Of String())

    ''' <summary>
    ''' Keeps the form maximized and centres the panel horizontally, then lines up the main form's
    ''' outside submenu against the panel's left edge. Example: form width 1600 and panel width 1000
    ''' put the panel at Left 300; a 200-wide submenu then sits at Left 101, overlapping the panel
    ''' by one pixel.
    ''' </summary>
    Protected Sub ResizeMe(sender As Object, e As EventArgs) Handles Me.Resize
        Me.WindowState = FormWindowState.Maximized
        MainLayoutPanel.Left = Me.Width / 2 - MainLayoutPanel.Width / 2

        With FrmMain
            If .Submenu_Outside.Visible = True Then
                .Submenu_Outside.Left = (MainLayoutPanel.Left - .Submenu_Outside.Width) + 1
            End If
        End With
    End Sub
    ''' <summary>
    ''' Forces the maximized state once the form is first shown; ResizeMe keeps it on every later
    ''' resize.
    ''' </summary>
    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        Me.WindowState = FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' Only the title header is placed here. The section headers, rows and trailing controls are
    ''' added by LoadData on activation, which reads the db_f1 and db_f2 tables filled at the end of
    ''' this constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.Name = "FrmC42"
        FName = Me.Name
        FormName = Me.Name

        iHDControl(0) = New iHeadControl(Nothing, False) With {.HeadText = h(0), .ShowHeadTitleOnly = True, .BGColor = Color.White, .Tag = "Title"}
        iHDControl(1) = New iHeadControl(Nothing, False) With {.Tag = "UCF1", .HeadText = h(1), .ShowHeadTitleOnly = True, .ShowOwnTitle = True}
        iHDControl(2) = New iHeadControl(Nothing, False) With {.Tag = "UCF2", .HeadText = h(2), .ShowHeadTitleOnly = True, .ShowOwnTitle = True}

        MainLayoutPanel.Controls.Add(iHDControl(0))
        iCtrlNaviUnder = New iControlNaviUnder
        iCPropertyDetail = New iControlPropertyDetail


        db_f1.Add({"InclIncomeInc26", "InclIncomeSpo26", "InclWithInc26", "InclWithSpo26", "InclY65Inc26", "InclY65Spo26", "InclTolInc26", "InclTolSpo26"})
        db_f1.Add({"InclIncomeInc27", "InclIncomeSpo27", Nothing, Nothing, "InclY65Inc27", "InclY65Spo27", "InclTolInc27", "InclTolSpo27"})
        db_f1.Add({"InclIncomeInc28", "InclIncomeSpo28", Nothing, Nothing, "InclY65Inc28", "InclY65Spo28", "InclTolInc28", "InclTolSpo28"})
        db_f1.Add({"InclIncomeIncSum", "InclIncomeSpoSum", "InclWithIncSum", "InclWithSpoSum", "InclY65IncSum", "InclY65SpoSum", "InclTolIncSum", "InclTolSpoSum"})

        db_f2.Add({"exclIncomeInc26", "exclIncomeSpo26", "exclTaxInc26", "exclTaxSpo26", "exclWithInc26", "exclWithSpo26", "exclY65Inc26", "exclY65Spo26", "exclTolInc26", "exclTolSpo26"})
        db_f2.Add({"exclIncomeInc27", "exclIncomeSpo27", "exclTaxInc27", "exclTaxSpo27", "exclWithInc27", "exclWithSpo27", "exclY65Inc27", "exclY65Spo27", "exclTolInc27", "exclTolSpo27"})
        db_f2.Add({"exclIncomeInc28", "exclIncomeSpo28", "exclTaxInc28", "exclTaxSpo28", "exclWithInc28", "exclWithSpo28", "exclY65Inc28", "exclY65Spo28", "exclTolInc28", "exclTolSpo28"})
        db_f2.Add({"exclIncomeIncSum", "exclIncomeSpoSum", "exclTaxIncSum", "exclTaxSpoSum", "exclWithIncSum", "exclWithSpoSum", "exclY65IncSum", "exclY65SpoSum", "exclTolIncSum", "exclTolSpoSum"})
    End Sub
    ''' <summary>
    ''' Handles every change in a section-1 row. Across all panel rows tagged "F1" (SumF1 is tagged
    ''' "SumF1" and so is left out), it adds up the lengths and values of each currency box whose
    ''' Name equals the sender's. It then writes the total into the SumF1 box chosen by sender.TagID
    ''' and by sender.Tag, where "Inc" means taxpayer and anything else means spouse. Example: txtP1
    ''' holding 1,000.00 and 500.00 with the third row empty gives a formatted 1,500; all three
    ''' empty gives an empty total.
    ''' </summary>
    Private Sub SumF1_Think(sender As iTextCurrency, e As EventArgs)
        Dim SumValueDec As Decimal
        Dim SumTextLength As Integer

        ' The match on Name relies on each row naming its boxes alike, so the same column is
        ' summed down the three rows.
        For Each o In From x As iControlOtherIncomeN1 In MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)() Where x.Tag = "F1"
            For Each txt In (From x As iTextCurrency In o.Controls.OfType(Of iTextCurrency)() Where x.Name = sender.Name)
                Debug.Print(txt.Name & " <- " & txt.Text)
                SumTextLength += txt.TextLength
                SumValueDec += txt.ValueDec
            Next
        Next

        Select Case sender.TagID
            Case "income"
                If sender.Tag = "Inc" Then
                    ' An empty total stays empty so the TextLength tests in Insert2DB and
                    ' ValueValidating treat that side as not entered. Rows holding only zeros
                    ' still give a non-empty zero total, which ValueValidating turns into the
                    ' "byPass" outcome.
                    SumF1.txtP1.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")

                Else
                    SumF1.txtP2.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If
            Case "tax"
                If sender.Tag = "Inc" Then
                    SumF1.txtP1Tax.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                Else
                    SumF1.txtP2Tax.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If

            Case "y65"
                If sender.Tag = "Inc" Then
                    SumF1.txtP1Y65.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                Else
                    SumF1.txtP2Y65.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If

            Case "aftinc"
                If sender.Tag = "Inc" Then
                    SumF1.txtP1Total.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                Else
                    SumF1.txtP2Total.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If
            ' Everything not matched above is handled as withholding. The withholding of both
            ' sections is pushed to the property detail.
            Case Else
                If sender.Tag = "Inc" Then
                    SumF1.txtP1With.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                Else
                    SumF1.txtP2With.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If

                ' WithSum reads both totals rows, so the value pushed here already includes the
                ' withholding total just written and the other section's.
                iCPropertyDetail._SumTax = WithSum()

        End Select
    End Sub
    ''' <summary>
    ''' Totals section-2 rows tagged "F2" into SumF2 the same way SumF1_Think does for section 1.
    ''' Tax and withholding changes arrive here through the P1TaxChange, P2TaxChange, P1WithChange
    ''' and P2WithChange events wired in LoadUCF2.
    ''' </summary>
    Private Sub SumF2_Think(sender As iTextCurrency, e As EventArgs)
        Dim SumValueDec As Decimal
        Dim SumTextLength As Integer

        For Each o In From x As iControlOtherIncomeN1 In MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)() Where x.Tag = "F2"
            For Each txt In (From x As iTextCurrency In o.Controls.OfType(Of iTextCurrency)() Where x.Name = sender.Name)
                Debug.Print(txt.Name & " <- " & txt.Text)
                SumTextLength += txt.TextLength
                SumValueDec += txt.ValueDec
            Next
        Next

        Select Case sender.TagID
            Case "income"
                If sender.Tag = "Inc" Then
                    SumF2.txtP1.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")

                Else
                    SumF2.txtP2.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If
            Case "tax"
                If sender.Tag = "Inc" Then
                    SumF2.txtP1Tax.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                Else
                    SumF2.txtP2Tax.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If

            Case "y65"
                If sender.Tag = "Inc" Then
                    SumF2.txtP1Y65.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                Else
                    SumF2.txtP2Y65.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If

            Case "aftinc"
                If sender.Tag = "Inc" Then
                    SumF2.txtP1Total.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")

                Else
                    SumF2.txtP2Total.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If
            Case Else
                If sender.Tag = "Inc" Then
                    SumF2.txtP1With.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                Else
                    SumF2.txtP2With.Text = IIf(SumTextLength > 0, CurFormat(SumValueDec), "")
                End If
                ' Any TagID not listed lands here as withholding and refreshes the property
                ' detail's total, as in section 1.
                iCPropertyDetail._SumTax = WithSum()

        End Select
    End Sub
    ''' <summary>
    ''' Turns ValueValidating into a status: "OK" when it passes, "" when it rejects input after
    ''' showing a message, and the exception text, such as "byPass", when a check throws instead of
    ''' returning.
    ''' </summary>
    Public Overrides Function ToString() As String
        Try
            If ValueValidating() Then
                Return "OK"
            End If
        Catch ex As Exception
            Return ex.Message
        End Try
        Return ""
    End Function
    ''' <summary>
    ''' Empties IncomeC42 before the base validation runs, so stored values survive only if
    ''' Insert2DB writes them again.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        ''ลบข้อมูล
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        DB.ExecuteNonQuery("Delete From IncomeC42;")

        Return MyBase.ValidateChildren()
    End Function
    ''' <summary>
    ''' Checks section 1 and then section 2. It returns False at the first rejection after showing a
    ''' message, or throws "byPass" for zero-only totals and for no income at all. This form's
    ''' navigation entries are set incomplete first and set complete only after every check passes,
    ''' just before IncomeC42 is rewritten.
    ''' </summary>
    Public Function ValueValidating() As Boolean
        Dim F1_Text_Length As Integer
        Dim F2_Text_Length As Integer
        Dim YesF1_L1 As Boolean
        Dim YesF2_L1 As Boolean
        Dim Spo_F1_With As Boolean
        Dim Spo_F2_With As Boolean

        ' The query is deferred, so each For Each over it reads Flag.NaviMenu again.
        Dim NaviForm = From n As iControlNavi.Navi In Flag.NaviMenu Where n.FormName = FName And n.Status = True
        ' Each flag stays True for a section that is not loaded or has no income; when both are
        ' still True at the end the method throws "byPass".
        Spo_F1_With = True
        Spo_F2_With = True
        For Each f In NaviForm
            f.Complete = False
        Next
        If UCF1 IsNot Nothing Then
            Dim UCF1_Loop_Index As Integer
            For Each obj In UCF1
                UCF1_Loop_Index += 1
                F1_Text_Length += obj.txtP1.TextLength + obj.txtP2.TextLength
                ' The length is cumulative, so on the first pass it covers only row 0; YesF1_L1
                ' therefore means the first row has taxpayer or spouse income.
                If UCF1_Loop_Index = 1 And F1_Text_Length > 0 Then YesF1_L1 = True

                ' Only rows showing a withholding box must carry withholding beside their income.
                ' The taxpayer side is checked before the spouse side, and focus moves to the
                ' empty box.
                If obj.txtP1With.Visible Or obj.txtP2With.Visible Then
                    If obj.txtP1.TextLength > 0 And obj.txtP1With.TextLength = 0 Then
                        Msg.Show("E0054", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        obj.txtP1With.Focus()
                        Return False
                    End If
                    If obj.txtP2.TextLength > 0 And obj.txtP2With.TextLength = 0 Then
                        Msg.Show("E0054", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        obj.txtP2With.Focus() : Return False
                    End If
                End If
            Next
            If YesF1_L1 And iCPropertyDetail.ChkBoxState.CheckState = CheckState.Unchecked Then
                If W1139 Then Msg.Show("W1139", "", "ข้อความแจ้งเตือน") : W1139 = False
            End If
            ' Text with a zero value in a totals box means the rows were filled with zeros only.
            ' This is reported through the "byPass" exception rather than a message.
            If SumF1.txtP1.TextLength > 0 And SumF1.txtP1.ValueDec = 0 Then
                Throw New Exception("byPass")
            End If
            If SumF1.txtP2.TextLength > 0 And SumF1.txtP2.ValueDec = 0 Then
                Throw New Exception("byPass")
            End If
            If F1_Text_Length > 0 Then
                Spo_F1_With = False
                ' E1135 is raised when the property detail's tax total is more than the withholding
                ' of both sections, and only while its checkbox is ticked.
                If iCPropertyDetail.SumTax > WithSum() And iCPropertyDetail.ChkBoxState.Checked = True Then
                    Msg.Show("E1135", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : Return False
                End If
            End If
        End If

        If UCF2 IsNot Nothing Then
            Dim UCF2_Loop_Index As Integer
            For Each obj In UCF2

                UCF2_Loop_Index += 1
                F2_Text_Length += obj.txtP1.TextLength + obj.txtP2.TextLength
                If UCF2_Loop_Index = 1 And F2_Text_Length > 0 Then YesF2_L1 = True
                If obj.txtP1With.Visible Or obj.txtP2With.Visible Then
                    If obj.txtP1.TextLength > 0 And obj.txtP1With.TextLength = 0 Then
                        Msg.Show("E0054", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        obj.txtP1With.Focus()
                        Return False
                    End If
                    If obj.txtP2.TextLength > 0 And obj.txtP2With.TextLength = 0 Then
                        Msg.Show("E0054", "ของคู่สมรส", "ข้อความปฏิเสธ")
                        obj.txtP2With.Focus() : Return False
                    End If
                End If
            Next

            ' Section 2 runs the E1135 check against the same WithSum as section 1, so with income
            ' in both sections the same comparison is made twice.
            If F2_Text_Length > 0 Then
                Spo_F2_With = False
                If iCPropertyDetail.SumTax > WithSum() And iCPropertyDetail.ChkBoxState.Checked = True Then
                    Msg.Show("E1135", "ของผู้มีเงินได้", "ข้อความปฏิเสธ") : Return False
                End If
            End If

            ' Here the W1139 warning follows the E1135 check, so an E1135 rejection in section 2
            ' returns before the warning can show.
            If YesF2_L1 And iCPropertyDetail.ChkBoxState.CheckState = CheckState.Unchecked Then
                If W1139 Then Msg.Show("W1139", "", "ข้อความแจ้งเตือน") : W1139 = False
            End If


            If SumF2.txtP1.TextLength > 0 And SumF2.txtP1.ValueDec = 0 Then
                Throw New Exception("byPass")
            End If

            If SumF2.txtP2.TextLength > 0 And SumF2.txtP2.ValueDec = 0 Then
                Throw New Exception("byPass")
            End If
        End If


        ' Reached with both flags True when neither loaded section has income, or when no section
        ' is loaded at all.
        If Spo_F1_With And Spo_F2_With Then
            Throw New Exception("byPass")
        End If

        For Each f In NaviForm
            f.Complete = True
        Next

        ' Insert2DB runs only once every check has passed, replacing the stored row with the
        ' current entries.
        Insert2DB()
        Return True

    End Function
    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ' When the form is disabled by anything other than a dialog toggle, every input row, both
        ' totals rows and the property detail's input and table are cleared. A dialog that
        ' disables the form keeps the entries.
        If Me.Enabled = False And Not Material.Design.ToggledByDialog() Then
            If UCF1 IsNot Nothing Then
                For Each obj In UCF1 : obj.Clear() : Next
                SumF1.Clear()
            End If
            If UCF2 IsNot Nothing Then
                For Each obj In UCF2 : obj.Clear() : Next
                SumF2.Clear()
            End If
            If iCPropertyDetail IsNot Nothing Then
                iCPropertyDetail.ClearInput()
                iCPropertyDetail.ClearTable()
            End If
        End If


    End Sub


    ''' <summary>
    ''' Withholding on the transfers of both sections (taxpayer and spouse); the listed properties'
    ''' withholding may not exceed it.
    ''' </summary>
    Private Function WithSum() As Decimal
        ' The result accumulates in the function's implicit return variable, starting at 0, and a
        ' removed section adds nothing. Example: taxpayer 300 and spouse 200 withholding in
        ' section 1 plus taxpayer 100 in section 2 give 600.
        For Each s In {SumF1, SumF2}
            If s IsNot Nothing Then WithSum += s.txtP1With.ValueDec + s.txtP2With.ValueDec
        Next
    End Function

    Public Function TaxOnLostFocus(t As iText) As Object
        Dim Sender As Object
        Return Sender
    End Function
    Protected Function ValidateCharges(incSum As Double, spoSum As Double) As Boolean
        Insert2DB()
    End Function
    ''' <summary>
    ''' Runs on every activation. Navigation entries with index 14 and 15 decide whether section 1
    ''' and section 2 are built or removed. LoadUCF1 and LoadUCF2 return early when already built,
    ''' so repeated activation keeps the rows and their entries. Returns True when at least one
    ''' section is active.
    ''' </summary>
    Protected Function LoadData() As Boolean Handles Me.Activated
        Dim Loaded As Boolean = False
        Dim FFE = From f In Flag.NaviMenu Where f.index = 14 And f.Status = True
        If FFE.Count > 0 Then
            LoadUCF1()
            Loaded = True
        Else
            RemoveUC(UCF1)
        End If

        FFE = From f In Flag.NaviMenu Where f.index = 15 And f.Status = True
        If FFE.Count > 0 Then
            LoadUCF2()
            Loaded = True
        Else
            RemoveUC(UCF2)
        End If

        Dim DB As New SQLiteDatabase("Config.ini")
        DB.SQLiteDatabase(Flag.DBPath)
        ' An empty property table in the database also empties the property detail's on-screen
        ' table, so it does not show rows that are no longer stored.
        If DB.GetDataTable("select * from Property_Detail").Rows.Count = 0 Then
            If iCPropertyDetail IsNot Nothing Then
                iCPropertyDetail.ClearTable()
            End If

        End If

        MainLayoutPanel.Controls.Add(iCPropertyDetail)
        MainLayoutPanel.Controls.Add(iCtrlNaviUnder)
        ' The property list and the buttons go last, below rows added on this activation, and the
        ' panel ends below the buttons.
        MainLayoutPanel.Controls.SetChildIndex(iCPropertyDetail, MainLayoutPanel.Controls.Count - 1)
        MainLayoutPanel.Controls.SetChildIndex(iCtrlNaviUnder, MainLayoutPanel.Controls.Count - 1)
        ' The panel is sized to end just below the navigation buttons, after every add and remove
        ' above has settled the layout.
        MainLayoutPanel.Height = iCtrlNaviUnder.Bottom + iCtrlNaviUnder.Margin.Bottom
        Return Loaded

    End Function

    ''' <summary>
    ''' Returns early when UCF1 exists and three F1 rows are in the panel. Otherwise it adds the
    ''' section header, three rows wired to SumF1_Think, and then SumF1. The rows have
    ''' TextTaxDisable set, so section 1 carries no tax column.
    ''' </summary>
    Private Function LoadUCF1() As Boolean
        Dim Tag_Ctrl As String = "F1"
        Dim UC = From o In MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)() Where o.Tag = Tag_Ctrl

        If UCF1 IsNot Nothing And UC.Count = 3 Then Return True

        Dim DB As New SQLiteDatabase(Flag.DBPath)

        Dim dt = DB.GetDataTable("Select * from IncomeC42")
        MainLayoutPanel.Controls.Add(iHDControl(1))

        Dim UCOtherIncome(3) As iControlOtherIncomeN1
        UCF1 = New List(Of iControlOtherIncomeN1)
        ' Row i takes its column names from db_f1(i). Only row 0 gets a withholding box and its
        ' handlers, matching the Nothing entries in db_f1 rows 1 and 2.
        For i As Integer = 0 To 2
            UCOtherIncome(i) = New iControlOtherIncomeN1 With {.Tag = Tag_Ctrl, .TextLine1 = words_m1(i) & words_m2(i), .TextLine2 = words_m3(i), .TextTaxDisable = True, .AutoHight = True,
                                                               .TextLine1B = Nothing, .ObjectIDCode = "C42N" & i}
            UCOtherIncome(i).txtP1.DBFieldName = db_f1(i)(0)
            UCOtherIncome(i).txtP2.DBFieldName = db_f1(i)(1)

            UCOtherIncome(i).txtP1Y65.DBFieldName = db_f1(i)(4)
            UCOtherIncome(i).txtP2Y65.DBFieldName = db_f1(i)(5)

            UCOtherIncome(i).txtP1Total.DBFieldName = db_f1(i)(6)
            UCOtherIncome(i).txtP2Total.DBFieldName = db_f1(i)(7)

            AddHandler UCOtherIncome(i).P1Change, AddressOf SumF1_Think
            AddHandler UCOtherIncome(i).P2Change, AddressOf SumF1_Think

            AddHandler UCOtherIncome(i).txtP1Y65.TextChanged, AddressOf SumF1_Think
            AddHandler UCOtherIncome(i).txtP2Y65.TextChanged, AddressOf SumF1_Think

            AddHandler UCOtherIncome(i).txtP1Total.TextChanged, AddressOf SumF1_Think
            AddHandler UCOtherIncome(i).txtP2Total.TextChanged, AddressOf SumF1_Think

            If i = 0 Then
                UCOtherIncome(i).UseWithBox = True
                UCOtherIncome(i).txtP1With.DBFieldName = db_f1(i)(2)
                UCOtherIncome(i).txtP2With.DBFieldName = db_f1(i)(3)


                AddHandler UCOtherIncome(i).txtP1With.TextChanged, AddressOf SumF1_Think
                AddHandler UCOtherIncome(i).txtP2With.TextChanged, AddressOf SumF1_Think
            End If

            ' Spouse boxes are hidden before the row is added. Because they are hidden,
            ' LoadSetToText also skips them.
            SetSpoVisible(UCOtherIncome(i))
            MainLayoutPanel.Controls.Add(UCOtherIncome(i))
            UCF1.Add(UCOtherIncome(i))
        Next

        Dim Item_strTitle As String = ""

        ' SumF1 takes every column name from db_f1 index 3 and has all input disabled, so it
        ' changes only through SumF1_Think.
        SumF1 = New iControlOtherIncomeN1 With {.Tag = "SumF1", .TextLine1 = "ตามมาตรา 42(28)", .TextLine1B = "รวม", .ShowUpperText = True, .DisableUpperInput = True, .UseWithBox = True, .UseTaxBox = False,
                                                .BackColor = Color.LightBlue, .DisableAllInput = True}
        SetSpoVisible(SumF1)

        SumF1.txtP1.DBFieldName = db_f1(3)(0)
        SumF1.txtP2.DBFieldName = db_f1(3)(1)

        SumF1.txtP1With.DBFieldName = db_f1(3)(2)
        SumF1.txtP2With.DBFieldName = db_f1(3)(3)

        SumF1.txtP1Y65.DBFieldName = db_f1(3)(4)
        SumF1.txtP2Y65.DBFieldName = db_f1(3)(5)

        SumF1.txtP1Total.DBFieldName = db_f1(3)(6)
        SumF1.txtP2Total.DBFieldName = db_f1(3)(7)

        MainLayoutPanel.Controls.Add(SumF1)

        ' Panel children lay out in collection order. When section 2 already exists, its header,
        ' rows and totals are removed and re-added after SumF1 so section 1 stays above section 2.
        If UCF2 IsNot Nothing Then

            MainLayoutPanel.Controls.Remove(iHDControl(2))
            MainLayoutPanel.Controls.Add(iHDControl(2))
            For Each obj In UCF2
                MainLayoutPanel.Controls.Remove(obj)
                MainLayoutPanel.Controls.Add(obj)
            Next

            MainLayoutPanel.Controls.Remove(SumF2)
            MainLayoutPanel.Controls.Add(SumF2)

        End If

        ' In edit mode the new rows and totals are filled from the stored IncomeC42 row.
        If Flag.Edit = True Then
            LoadDataUCF1()
        End If

        Return True
    End Function
    ''' <summary>
    ''' Builds section 2 like LoadUCF1, but each row applies a 5 percent rate through TaxPercen, and
    ''' the tax and withholding events are wired. Only row 0 uses a withholding box. No reordering
    ''' is needed, because LoadData builds section 2 after section 1.
    ''' </summary>
    Private Function LoadUCF2() As Boolean

        Dim Tag_Ctrl As String = "F2"
        Dim UC = From o In MainLayoutPanel.Controls.OfType(Of iControlOtherIncomeN1)() Where o.Tag = Tag_Ctrl

        If UCF2 IsNot Nothing And UC.Count = 3 Then Return True

        Dim Title_PUCF2 As String = "ภาษีอัตราร้อยละ5"
        Dim Tax As Double = 5

        MainLayoutPanel.Controls.Add(iHDControl(2))
        Dim UCNew(3) As iControlOtherIncomeN1
        UCF2 = New List(Of iControlOtherIncomeN1)

        For i As Integer = 0 To 2
            UCNew(i) = New iControlOtherIncomeN1 With {.Tag = Tag_Ctrl, .TextLine1 = words_m1(i) & words_m2(i), .TextLine2 = words_m3(i),
                                  .TextLine2B = Title_PUCF2, .TextLine1B = Nothing, .TaxPercen = Tax, .AutoHight = True, .TaxNotThink = False,
                                  .UseWithBox = IIf(i = 0, True, False), .ObjectIDCode = "C42I" & i}
            ' The third row is made taller and given a tax box when its tax box is visible.
            If i = 2 And UCNew(i).txtP1Tax.Visible = True Then
                UCNew(i).Height = 130 : UCNew(i).TextLine3B = Nothing : UCNew(i).UseTaxBox = True
            End If

            UCNew(i).txtP1.DBFieldName = db_f2(i)(0)
            UCNew(i).txtP2.DBFieldName = db_f2(i)(1)
            UCNew(i).txtP1Tax.DBFieldName = db_f2(i)(2)
            UCNew(i).txtP2Tax.DBFieldName = db_f2(i)(3)
            UCNew(i).txtP1With.DBFieldName = db_f2(i)(4)
            UCNew(i).txtP2With.DBFieldName = db_f2(i)(5)
            UCNew(i).txtP1Y65.DBFieldName = db_f2(i)(6)
            UCNew(i).txtP2Y65.DBFieldName = db_f2(i)(7)
            UCNew(i).txtP1Total.DBFieldName = db_f2(i)(8)
            UCNew(i).txtP2Total.DBFieldName = db_f2(i)(9)


            AddHandler UCNew(i).P1Change, AddressOf SumF2_Think
            AddHandler UCNew(i).P2Change, AddressOf SumF2_Think

            AddHandler UCNew(i).P1TaxChange, AddressOf SumF2_Think
            AddHandler UCNew(i).P2TaxChange, AddressOf SumF2_Think

            AddHandler UCNew(i).P1WithChange, AddressOf SumF2_Think
            AddHandler UCNew(i).P2WithChange, AddressOf SumF2_Think

            AddHandler UCNew(i).txtP1Y65.TextChanged, AddressOf SumF2_Think
            AddHandler UCNew(i).txtP2Y65.TextChanged, AddressOf SumF2_Think

            AddHandler UCNew(i).txtP1Total.TextChanged, AddressOf SumF2_Think
            AddHandler UCNew(i).txtP2Total.TextChanged, AddressOf SumF2_Think

            SetSpoVisible(UCNew(i))

            MainLayoutPanel.Controls.Add(UCNew(i))
            UCF2.Add(UCNew(i))

        Next
        SumF2 = New iControlOtherIncomeN1 With {.UseWithBox = True, .Tag = "SumF2", .TextLine1B = "รวมเงินได้", .TextLine2B = "รวมหัก ณ ที่จ่าย", .TextLine3B = "รวมภาษี",
                                                .DisableAllInput = True, .BackColor = Color.LightBlue}
        SetSpoVisible(SumF2)

        SumF2.txtP1.DBFieldName = db_f2(3)(0)
        SumF2.txtP2.DBFieldName = db_f2(3)(1)
        SumF2.txtP1Tax.DBFieldName = db_f2(3)(2)
        SumF2.txtP2Tax.DBFieldName = db_f2(3)(3)
        SumF2.txtP1With.DBFieldName = db_f2(3)(4)
        SumF2.txtP2With.DBFieldName = db_f2(3)(5)
        SumF2.txtP1Y65.DBFieldName = db_f2(3)(6)
        SumF2.txtP2Y65.DBFieldName = db_f2(3)(7)
        SumF2.txtP1Total.DBFieldName = db_f2(3)(8)
        SumF2.txtP2Total.DBFieldName = db_f2(3)(9)

        MainLayoutPanel.Controls.Add(SumF2)

        ' After loading, the stored withholding totals are pushed to the property detail. WithSum
        ' includes section 1, which LoadData has already filled.
        If Flag.Edit = True Then
            LoadDataUCF2()
            iCPropertyDetail._SumTax = WithSum()
        End If

    End Function
    ''' <summary>
    ''' Reads IncomeC42 and fills section 1 and SumF1 from its first row; nothing changes when the
    ''' table is empty or the section is not loaded.
    ''' </summary>
    Private Function LoadDataUCF1() As Boolean

        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim dt = DB.GetDataTable("Select * from IncomeC42")

        If UCF1 IsNot Nothing And dt.Rows.Count > 0 Then
            For Each obj In UCF1
                LoadSetToText(obj, dt)
            Next
            LoadSetToText(SumF1, dt)
        End If

        Return True
    End Function
    ''' <summary>
    ''' Same as LoadDataUCF1 for section 2 and SumF2.
    ''' </summary>
    Private Function LoadDataUCF2() As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim dt = DB.GetDataTable("Select * from IncomeC42")

        If UCF2 IsNot Nothing And dt.Rows.Count > 0 Then
            For Each obj In UCF2
                LoadSetToText(obj, dt)
            Next
            LoadSetToText(SumF2, dt)
        End If

        Return True
    End Function
    ''' <summary>
    ''' Copies into each visible box that has a column name the value of that column in the first
    ''' row. A non-empty value is formatted with a thousands separator and two decimals, so 1500
    ''' shows as "1,500.00". Hidden spouse boxes and boxes without a column name are left as they
    ''' are.
    ''' </summary>
    Private Function LoadSetToText(UC As iControlOtherIncomeN1, dt As DataTable) As Boolean
        For Each txt In UC.Controls.OfType(Of iTextCurrency)()
            If txt.Visible And txt.DBFieldName IsNot Nothing Then
                txt.Text = dt(0)(txt.DBFieldName).ToString
                If txt.TextLength > 0 Then txt.SetFormat("#,##0.00")

            End If
        Next
    End Function
    ''' <summary>
    ''' Hides and disables every currency box tagged "Spo" unless Flag.SpoIncomeType is 1, 3 or 7.
    ''' </summary>
    Private Function SetSpoVisible(obj As iControlOtherIncomeN1) As Boolean
        If Flag.SpoIncomeType <> 1 Then
            If Flag.SpoIncomeType <> 3 Then
                If Flag.SpoIncomeType <> 7 Then
                    For Each txt In obj.Controls.OfType(Of iTextCurrency)()
                        If txt.Tag = "Spo" Then
                            txt.Visible = False : txt.Enabled = False
                        End If
                    Next
                End If
            End If
        End If
        Return True

    End Function
    ''' <summary>
    ''' Chooses the section by comparing the list's identity with UCF1, so any list other than UCF1
    ''' is treated as section 2. Setting the fields to Nothing makes the null checks elsewhere skip
    ''' the section and lets the next activation rebuild it.
    ''' </summary>
    Private Function RemoveUC(UCList As List(Of iControlOtherIncomeN1)) As Boolean

        If UCList IsNot Nothing Then
            For Each o In UCList
                MainLayoutPanel.Controls.Remove(o)
            Next

            If UCList Is UCF1 Then
                MainLayoutPanel.Controls.Remove(SumF1)
                MainLayoutPanel.Controls.Remove(iHDControl(1))
                SumF1 = Nothing : UCF1 = Nothing
            Else
                MainLayoutPanel.Controls.Remove(SumF2)
                MainLayoutPanel.Controls.Remove(iHDControl(2))
                SumF2 = Nothing : UCF2 = Nothing
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds one column-to-value dictionary from every box with text, then replaces the content of
    ''' IncomeC42 with a single row. Values go in as ValueDec converted to String. Dictionary.Add
    ''' throws on a repeated key, so every column name must stay unique across both sections, as it
    ''' is in db_f1 and db_f2.
    ''' </summary>
    Public Function Insert2DB() As Boolean
        Dim DB As New SQLiteDatabase(Flag.DBPath)
        Dim dict As New Dictionary(Of String, String)

        If UCF1 IsNot Nothing Then
            For Each obj In UCF1
                If obj.txtP1.TextLength > 0 Then dict.Add(obj.txtP1.DBFieldName, obj.txtP1.ValueDec)
                If obj.txtP2.TextLength > 0 Then dict.Add(obj.txtP2.DBFieldName, obj.txtP2.ValueDec)
                If obj.txtP1With.TextLength > 0 Then dict.Add(obj.txtP1With.DBFieldName, obj.txtP1With.ValueDec)
                If obj.txtP2With.TextLength > 0 Then dict.Add(obj.txtP2With.DBFieldName, obj.txtP2With.ValueDec)

                If obj.txtP1Y65.TextLength > 0 Then dict.Add(obj.txtP1Y65.DBFieldName, obj.txtP1Y65.ValueDec)
                If obj.txtP2Y65.TextLength > 0 Then dict.Add(obj.txtP2Y65.DBFieldName, obj.txtP2Y65.ValueDec)

                If obj.txtP1Total.TextLength > 0 Then dict.Add(obj.txtP1Total.DBFieldName, obj.txtP1Total.ValueDec)
                If obj.txtP2Total.TextLength > 0 Then dict.Add(obj.txtP2Total.DBFieldName, obj.txtP2Total.ValueDec)

            Next
            ' A side's totals columns are written as a group only when that side's income total
            ' has text, so a side with no income leaves all of its totals columns out of the row.
            If SumF1.txtP1.TextLength > 0 Then
                dict.Add(SumF1.txtP1.DBFieldName, SumF1.txtP1.ValueDec)

                dict.Add(SumF1.txtP1With.DBFieldName, SumF1.txtP1With.ValueDec)

                dict.Add(SumF1.txtP1Y65.DBFieldName, SumF1.txtP1Y65.ValueDec)

                dict.Add(SumF1.txtP1Total.DBFieldName, SumF1.txtP1Total.ValueDec)

            End If

            If SumF1.txtP2.TextLength > 0 Then

                dict.Add(SumF1.txtP2.DBFieldName, SumF1.txtP2.ValueDec)
                dict.Add(SumF1.txtP2With.DBFieldName, SumF1.txtP2With.ValueDec)

                dict.Add(SumF1.txtP2Y65.DBFieldName, SumF1.txtP2Y65.ValueDec)

                dict.Add(SumF1.txtP2Total.DBFieldName, SumF1.txtP2Total.ValueDec)

            End If
        End If


        If UCF2 IsNot Nothing Then
            For Each obj In UCF2
                If obj.txtP1.TextLength > 0 Then dict.Add(obj.txtP1.DBFieldName, obj.txtP1.ValueDec)
                If obj.txtP2.TextLength > 0 Then dict.Add(obj.txtP2.DBFieldName, obj.txtP2.ValueDec)

                If obj.txtP1Tax.TextLength > 0 Then dict.Add(obj.txtP1Tax.DBFieldName, obj.txtP1Tax.ValueDec)
                If obj.txtP2Tax.TextLength > 0 Then dict.Add(obj.txtP2Tax.DBFieldName, obj.txtP2Tax.ValueDec)

                If obj.txtP1With.TextLength > 0 Then dict.Add(obj.txtP1With.DBFieldName, obj.txtP1With.ValueDec)
                If obj.txtP2With.TextLength > 0 Then dict.Add(obj.txtP2With.DBFieldName, obj.txtP2With.ValueDec)

                If obj.txtP1Y65.TextLength > 0 Then dict.Add(obj.txtP1Y65.DBFieldName, obj.txtP1Y65.ValueDec)
                If obj.txtP2Y65.TextLength > 0 Then dict.Add(obj.txtP2Y65.DBFieldName, obj.txtP2Y65.ValueDec)

                If obj.txtP1Total.TextLength > 0 Then dict.Add(obj.txtP1Total.DBFieldName, obj.txtP1Total.ValueDec)
                If obj.txtP2Total.TextLength > 0 Then dict.Add(obj.txtP2Total.DBFieldName, obj.txtP2Total.ValueDec)

            Next
            ' Same grouping for section 2, with the tax totals added to each side's group.
            If SumF2.txtP1.TextLength > 0 Then

                dict.Add(SumF2.txtP1.DBFieldName, SumF2.txtP1.ValueDec)
                dict.Add(SumF2.txtP1Tax.DBFieldName, SumF2.txtP1Tax.ValueDec)
                dict.Add(SumF2.txtP1With.DBFieldName, SumF2.txtP1With.ValueDec)
                dict.Add(SumF2.txtP1Y65.DBFieldName, SumF2.txtP1Y65.ValueDec)
                dict.Add(SumF2.txtP1Total.DBFieldName, SumF2.txtP1Total.ValueDec)
            End If

            If SumF2.txtP2.TextLength > 0 Then
                dict.Add(SumF2.txtP2.DBFieldName, SumF2.txtP2.ValueDec)
                dict.Add(SumF2.txtP2Tax.DBFieldName, SumF2.txtP2Tax.ValueDec)
                dict.Add(SumF2.txtP2With.DBFieldName, SumF2.txtP2With.ValueDec)
                dict.Add(SumF2.txtP2Y65.DBFieldName, SumF2.txtP2Y65.ValueDec)
                dict.Add(SumF2.txtP2Total.DBFieldName, SumF2.txtP2Total.ValueDec)
            End If
        End If

        ' Clearing before inserting keeps the table at one row, which LoadSetToText relies on when
        ' it reads row 0.
        DB.ClearTable("IncomeC42")
        DB.Insert("IncomeC42", dict)
        Return True
    End Function
End Class
