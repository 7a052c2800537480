Imports Fenvevo.Net

''' <summary>Walks the program's steps as a user does: FrmMain's step bar, its sub-menu and the pages' own boxes.</summary>
Module Walk
    ''' <summary>Step bar X of each step (FrmMain.MainMenuClickSelect), index = step number.</summary>
    Public ReadOnly StepX As Integer() = {0, 15, 122, 270, 394, 535, 659}

    ''' <summary>Clicks step n on the step bar (PanelMenu), answering every message box with answer; True when the step's page is shown.</summary>
    Public Function ToStep(ByVal n As Integer, Optional ByVal answer As DialogResult = DialogResult.OK) As Boolean
        Answering(answer, Sub() CallPrivate(Pages.FrmMain, "PanelMenu_MouseDown", Pages.FrmMain.PanelMenu, New MouseEventArgs(MouseButtons.Left, 1, StepX(n), 5, 0)))
        Settle()
        Return Pages.FrmMain.CurrentX = n
    End Function

    ''' <summary>Starts the program and presses "เริ่มต้นบันทึกข้อมูล": step 1 is shown.</summary>
    Public Function StartNewReturn() As FrmUsrDetail
        StartMain()
        Pages.FrmStart.IButton1.PerformClick()
        Settle()
        Return Pages.FrmUsrDetail
    End Function

    ''' <summary>Step 1 for a married filer born on born (ddMMyyyy, B.E.) whose spouse, born 2510, has no income.</summary>
    Public Sub FillMarriedTaxpayer(ByVal frm As FrmUsrDetail, Optional ByVal born As String = "01012510")
        Answering(DialogResult.OK, Sub()
                                       Fill(frm.txtPinInc, "1101700203450")
                                       Fill(frm.txtNameInc, "สมชาย")
                                       Fill(frm.txtSNameInc, "ใจดี")
                                       Fill(frm.txtDateInc, born)
                                       Click(frm.ChkBoxStatInc1)
                                       Click(frm.ChkBoxSubStatInc2)
                                       Click(frm.ChkBoxSend1)
                                       Fill(frm.txtTitleSpo, "นาง")
                                       Fill(frm.txtPinSpo, "3101700203456")
                                       Fill(frm.txtNameSpo, "สมหญิง")
                                       Fill(frm.txtSNameSpo, "ใจดี")
                                       Fill(frm.txtDateSpo, "02022510")
                                       Click(frm.ChkBoxIncmSpo4)
                                       Click(frm.ChkBoxStatSpo1)
                                   End Sub)
    End Sub

    ''' <summary>
    ''' Steps 1-3: a married filer born on born, the spouse without income or, when spouseIncome
    ''' names a box of step 1 (ChkBoxInSubSpo3: 40(2)-40(8) taxed jointly), with that income; the
    ''' named boxes of step 2 ticked; step 3 shown.
    ''' </summary>
    Public Sub NewReturnWithIncomes(ByVal spouseIncome As String, ByVal born As String, ParamArray boxes As String())
        Dim detail = StartNewReturn()
        FillMarriedTaxpayer(detail, born)
        If spouseIncome <> "" Then Answering(DialogResult.OK, Sub() Click(detail.Controls.Find(spouseIncome, True).Single()))
        Assert.True(ToStep(2), String.Join(" | ", Messages))
        Answering(DialogResult.OK, Sub()
                                       For Each box In boxes
                                           Click(Pages.FrmSelect_Income.Controls.Find(box, True).Single())
                                       Next
                                   End Sub)
        Assert.True(ToStep(3), String.Join(" | ", Messages))
        Messages.Clear()
    End Sub

    ''' <summary>The income page of step 3, reached by its sub-menu entry.</summary>
    Public Function OpenIncome(Of T As Form)() As T
        ToIncome(SubMenu().First(Function(n) n.Nav.FormName = GetType(T).Name))
        Return CType(Pages.FrmMain.ActiveMdiChild, T)
    End Function

    ''' <summary>The sub-menu entries of step 3, in their order.</summary>
    Public Function SubMenu() As List(Of iNaviControl)
        Return Pages.FrmMain.PanelSubMenu.Controls.OfType(Of iNaviControl)().OrderBy(Function(n) n.index).ToList()
    End Function

    ''' <summary>Clicks a sub-menu entry of step 3, answering message boxes with OK.</summary>
    Public Sub ToIncome(ByVal entry As iNaviControl)
        Answering(DialogResult.OK, Sub() entry.iNaviControl_Click())
        Settle()
    End Sub
End Module
