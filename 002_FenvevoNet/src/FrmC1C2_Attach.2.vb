' Fills and gates a form of employer income inputs kept as paired "Inc" and "Spo" field sets. On
' load, fldToArr runs before anything indexes the taxPayer and taxPayerSpo arrays. In edit mode,
' stored values are then read from the EMPLOYER table, and chkIncSpo decides which array entries
' accept input from the Flag income-type and age values. Each activation re-applies enablement to
' the Panel1 iText controls tagged "spo" and to the two age-65 fields, clearing any that end up
' disabled. Resize keeps FlowLayoutPanel1 placed and aligns FrmMain's outside submenu against it.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports Material
Imports Material.DB
Imports Material.Design
Imports Fenvevo.Net.ExtensionMethods

Partial Public Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reports validation as a string: "OK" when ValueValidating returns True and an empty string
    ''' otherwise, so a caller can test the form through ToString.
    ''' </summary>
    Public Overrides Function ToString() As String
        If (ValueValidating() = True) Then
            Return "OK"
        Else
            Return ""

        End If
    End Function
    Public ReadOnly Property FormName As String
        Get
            Return Me.Name
        End Get
    End Property
    ''' <summary>
    ''' Runs on every activation, after Load the first time, so the enable states set here override
    ''' those chkIncSpo set for the same controls.
    ''' </summary>
    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        MyBase.OnActivated(e)
        Timer1.Enabled = True

        ' Only income type 1 enables the "spo"-tagged boxes; any other value, including 0,
        ' disables all of them.
        Dim chkSpo As Boolean = IIf(Flag.spo._incomeType = 1, True, False)
        For Each txt As iText In Panel1.Controls.OfType(Of iText)()
            If txt.Tag = "spo" Then
                txt.Enabled = chkSpo
            End If
        Next
        txtExpAge65Inc.ReadOnly = Not Flag.IncAgeOver
        ' The Spo age field can open only while txtNameEmpyr1Spo is enabled; when it is but
        ' Flag.SpoHave is False, txtExpAge65Spo keeps whatever ReadOnly value it already had.
        If txtNameEmpyr1Spo.Enabled = True Then
            If Flag.SpoHave Then
                txtExpAge65Spo.ReadOnly = Not Flag.SpoAgeOver
            End If
        Else
            txtExpAge65Spo.ReadOnly = True
        End If
        ' Enabled is derived from ReadOnly, so a read-only age field is also greyed out; ReadOnly
        ' therefore has to be settled before these two lines.
        txtExpAge65Spo.Enabled = Not txtExpAge65Spo.ReadOnly
        txtExpAge65Inc.Enabled = Not txtExpAge65Inc.ReadOnly

        ' Clearing a field once it is disabled stops a stale figure from being kept after the age
        ' flag or income type changes between activations.
        If txtExpAge65Inc.Enabled = False Then
            txtExpAge65Inc.Clear()
        End If

        If txtExpAge65Spo.Enabled = False Then
            txtExpAge65Spo.Clear()
        End If


    End Sub
    ''' <summary>
    ''' CalculateLayoutX is given the current form and panel sizes and returns the panel's new
    ''' location.
    ''' </summary>
    Private Sub FrmC1C2_Attach_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Dim CIL As New InterfaceControl With {.frmSize = Me.Size, .ObjSize = Me.FlowLayoutPanel1.Size}
        With CIL
            FlowLayoutPanel1.Location = .CalculateLayoutX
        End With
        ' Maximizing here puts the form back to full size after any resize.
        Me.WindowState = FormWindowState.Maximized
        With FrmMain
            If .Submenu_Outside.Visible Then
                ' The submenu sits just left of the panel with a one-pixel overlap: with the panel
                ' at Left 300 and a 200-pixel submenu, Left becomes 101, putting its right edge at
                ' 301.
                .Submenu_Outside.Left = FlowLayoutPanel1.Left - .Submenu_Outside.Width + 1
            End If
        End With
    End Sub
    Private Sub FrmC1C2_Attach_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This must come first, since SetValueFld, chkIncSpo and the SetNullValIsZero calls below
        ' all index taxPayer and taxPayerSpo.
        fldToArr()


        If Flag.Edit Then
            ' Only edit mode reloads saved values; otherwise SetValueFld is skipped and the fields
            ' are left as they are.
            SetValueFld()
        End If

        ' This runs after loading, so the Spo checkbox gating in chkIncSpo sees any salary text
        ' just read from the database.
        chkIncSpo()


        ' Applied to entries 24 and 25 of both arrays after loading, so it works on the values
        ' read in edit mode.
        Util.SetNullValIsZero(taxPayer(24))
        Util.SetNullValIsZero(taxPayer(25))

        Util.SetNullValIsZero(taxPayerSpo(24))
        Util.SetNullValIsZero(taxPayerSpo(25))
        ' Focus goes to a label, so no input field is selected when the form opens.
        Label1.Focus()
    End Sub


    ''' <summary>
    ''' Copies EMPLOYER columns into the controls, passing each through Util.ChkNull, then calls
    ''' SetFormat on the non-empty entries that are not excluded.
    ''' </summary>
    Private Sub SetValueFld()
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim sql As String
        Dim dt As DataTable

        sql = " select * from EMPLOYER "
        dt = db.GetDataTable(sql)

        ' Every row writes the same controls, so with several rows the last one wins and with no
        ' rows the fields keep their prior text.
        For Each dw As DataRow In dt.Rows
            txtNameEmpyr1Inc.Text = Util.ChkNull(dw.Item("EmpName1"))
            txtYEmpyr1Inc.Text = Util.ChkNull(dw.Item("Year1"))
            txtNameEmpyr2Inc.Text = Util.ChkNull(dw.Item("EmpName2"))
            txtYEmpyr2Inc.Text = Util.ChkNull(dw.Item("Year2"))
            txtNameEmpyr3Inc.Text = Util.ChkNull(dw.Item("EmpName3"))
            txtYEmpyr3Inc.Text = Util.ChkNull(dw.Item("Year3"))
            txtSalaryInc.Text = Util.ChkNull(dw.Item("Grty"))
            txtPFInc.Text = Util.ChkNull(dw.Item("IncPf"))
            txtLawInc.Text = Util.ChkNull(dw.Item("EmpLawAll"))
            txtTotalInc.Text = Util.ChkNull(dw.Item("TotRec"))
            txtOterInc.Text = Util.ChkNull(dw.Item("OtrGrty"))
            txtTotalAInc.Text = Util.ChkNull(dw.Item("TotNet"))
            txtExpAge65Inc.Text = Util.ChkNull(dw.Item("eXAge65"))
            txtBalanceInc.Text = Util.ChkNull(dw.Item("DedAmt"))
            ' IndcSal "1" picks the last-month box and "2" the average box; any other value leaves
            ' both checkboxes as they were.
            Dim ckbIncSaTemp As String = Util.ChkNull(dw.Item("IndcSal"))
            If ckbIncSaTemp = "1" Then
                ckbSaLastMInc.CheckState = CheckState.Checked
                ckbAverInc.CheckState = CheckState.Unchecked
            End If
            If ckbIncSaTemp = "2" Then
                ckbSaLastMInc.CheckState = CheckState.Unchecked
                ckbAverInc.CheckState = CheckState.Checked
            End If
            Dim ckbSpoSaTemp As String = Util.ChkNull(dw.Item("IndcSalSpo"))
            If ckbSpoSaTemp = "1" Then
                ckbSaLastMSpo.CheckState = CheckState.Checked
                ckbAverSpo.CheckState = CheckState.Unchecked
            End If
            If ckbSpoSaTemp = "2" Then
                ckbSaLastMSpo.CheckState = CheckState.Unchecked
                ckbAverSpo.CheckState = CheckState.Checked
            End If
            txtSaInc.Text = Util.ChkNull(dw.Item("Salary"))
            txtSaYearInc.Text = Util.ChkNull(dw.Item("IndcYear"))
            txtSaYearSpo.Text = Util.ChkNull(dw.Item("IndcYearSpo"))
            ' The second year boxes mirror the year just read; no column is read for them.
            txtSaYear2Inc.Text = txtSaYearInc.Text
            txtSaYear2Spo.Text = txtSaYearSpo.Text
            txtSaTotalInc.Text = Util.ChkNull(dw.Item("CalSalary"))
            txtSaBaseInc.Text = Util.ChkNull(dw.Item("TotSal"))

            ' Unlike IndcSal, any IndcExp value other than "1", even an empty one, checks the
            ' Aver2 box.
            Dim incSaExp As String = Util.ChkNull(dw.Item("IndcExp"))
            If incSaExp = "1" Then
                ckbPayFInc.Checked = True
                ckbAver2Inc.Checked = False
            Else
                ckbPayFInc.Checked = False
                ckbAver2Inc.Checked = True
            End If

            Dim spoSaExp As String = Util.ChkNull(dw.Item("IndcExpSpo"))
            If spoSaExp = "1" Then
                ckbPayFSpo.Checked = True
                ckbAver2Spo.Checked = False
            Else
                ckbPayFSpo.Checked = False
                ckbAver2Spo.Checked = True
            End If

            txtExp1Inc.Text = Util.ChkNull(dw.Item("Exp1"))
            txtBalancExp1Inc.Text = Util.ChkNull(dw.Item("DedExp1"))
            txtExp2Inc.Text = Util.ChkNull(dw.Item("Exp2"))
            txtTotalExpInc.Text = Util.ChkNull(dw.Item("TotExp"))
            txtIncomeInc.Text = Util.ChkNull(dw.Item("DedExp"))
            txtExpAmtInc.Text = Util.ChkNull(dw.Item("ExpAmt"))
            txtNetInc.Text = Util.ChkNull(dw.Item("NetGrty"))
            txtTaxFrInc.Text = Util.ChkNull(dw.Item("TaxGrty"))
            txtWthInc.Text = Util.ChkNull(dw.Item("WthGrty"))
            txtTaxAppdInc.Text = Util.ChkNull(dw.Item("AssGrty"))
            txtTaxOvrInc.Text = Util.ChkNull(dw.Item("OvrGrty"))

            txtTotRetAmtInc.Text = Util.ChkNull(dw.Item("TotRetirAmt"))
            txtRetAmtInc.Text = Util.ChkNull(dw.Item("RetireAmt"))
            txtOther1Inc.Text = Util.ChkNull(dw.Item("OtherDet1"))
            txtRet1Inc.Text = Util.ChkNull(dw.Item("OtherAmt1"))
            txtOther2Inc.Text = Util.ChkNull(dw.Item("OtherDet2"))
            txtNameEmpyr1Spo.Text = Util.ChkNull(dw.Item("EmpNameSpo1"))
            txtYEmpyr1Spo.Text = Util.ChkNull(dw.Item("YearSpo1"))
            txtNameEmpyr2Spo.Text = Util.ChkNull(dw.Item("EmpNameSpo2"))
            txtYEmpyr2Spo.Text = Util.ChkNull(dw.Item("YearSpo2"))
            txtNameEmpyr3Spo.Text = Util.ChkNull(dw.Item("EmpNameSpo3"))
            txtYEmpyr3Spo.Text = Util.ChkNull(dw.Item("YearSpo3"))
            txtSalarySpo.Text = Util.ChkNull(dw.Item("GrtySpo"))
            txtPFSpo.Text = Util.ChkNull(dw.Item("IncPfSpo"))
            txtLawSpo.Text = Util.ChkNull(dw.Item("EmpLawAllSpo"))
            txtTotalSpo.Text = Util.ChkNull(dw.Item("TotRecSpo"))
            txtOterSpo.Text = Util.ChkNull(dw.Item("OtrGrtySpo"))
            txtTotalASpo.Text = Util.ChkNull(dw.Item("TotNetSpo"))
            txtExpAge65Spo.Text = Util.ChkNull(dw.Item("eXAge65Spo"))
            txtBalanceSpo.Text = Util.ChkNull(dw.Item("DedAmtSpo"))
            txtSaSpo.Text = Util.ChkNull(dw.Item("SalarySpo"))
            txtSaTotalSpo.Text = Util.ChkNull(dw.Item("CalSalarySpo"))
            txtSaBaseSpo.Text = Util.ChkNull(dw.Item("TotSalSpo"))
            txtExp1Spo.Text = Util.ChkNull(dw.Item("ExpSpo1"))
            txtBalancExp1Spo.Text = Util.ChkNull(dw.Item("DedExpSpo1"))
            txtExp2Spo.Text = Util.ChkNull(dw.Item("ExpSpo2"))
            txtTotalExpSpo.Text = Util.ChkNull(dw.Item("TotExpSpo"))
            txtIncomeSpo.Text = Util.ChkNull(dw.Item("DedExpSpo"))
            txtExpAmtSpo.Text = Util.ChkNull(dw.Item("ExpAmtSpo"))
            txtNetSpo.Text = Util.ChkNull(dw.Item("NetGrtySpo"))
            txtTaxFrSpo.Text = Util.ChkNull(dw.Item("TaxGrtySpo"))
            txtWthSpo.Text = Util.ChkNull(dw.Item("WthGrtySpo"))
            txtTaxAppdSpo.Text = Util.ChkNull(dw.Item("AssGrtySpo"))
            txtTaxOvrSpo.Text = Util.ChkNull(dw.Item("OvrGrtySpo"))

            txtTotRetAmtSpo.Text = Util.ChkNull(dw.Item("TotRetirAmtSpo"))
            txtRetAmtSpo.Text = Util.ChkNull(dw.Item("RetireAmtSpo"))
            txtOther1Spo.Text = Util.ChkNull(dw.Item("OtherDet1Spo"))
            txtRet1Spo.Text = Util.ChkNull(dw.Item("OtherAmt1Spo"))
            txtOther2Spo.Text = Util.ChkNull(dw.Item("OtherDet2Spo"))
            txtRet2Spo.Text = Util.ChkNull(dw.Item("OtherAmt2Spo"))
            txtRet2Inc.Text = Util.ChkNull(dw.Item("OtherAmt2"))
        Next
        ' iFld is reused as a cursor over each array in turn.
        iFld = taxPayer
        For i = 6 To taxPayer.Length - 1
            ' Entries 0 to 5 and the listed indices are never passed to SetFormat, and empty boxes
            ' are skipped so they stay blank; for example, entry 16 with text is formatted but
            ' entry 17 is not.
            If Not (i = 14 Or i = 15 Or i = 17 Or i = 20 Or i = 21 Or i = 22 Or i = 24 Or i = 36 Or i = 38) Then
                If iFld(i).Text <> "" Then
                    iFld(i).SetFormat()
                End If
            End If
        Next

        iFld = taxPayerSpo
        For i = 6 To taxPayerSpo.Length - 1
            If Not (i = 14 Or i = 15 Or i = 17 Or i = 20 Or i = 21 Or i = 22 Or i = 24 Or i = 36 Or i = 38) Then
                If iFld(i).Text <> "" Then
                    iFld(i).SetFormat()
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Sets which taxPayer and taxPayerSpo entries accept input, based on the Spo income type and
    ''' the two age-over values. It indexes entries 0 to 39 directly, so taxPayerSpo must hold at
    ''' least 40 controls.
    ''' </summary>
    Private Sub chkIncSpo()
        getSpoIncomeType = Flag.SpoIncomeType
        If getSpoIncomeType = 1 Then
            ' Type 1 opens the whole Spo set except entries 14 and 15.
            For i As Integer = 0 To 39
                taxPayerSpo(i).Enabled = True


            Next
            taxPayerSpo(14).Enabled = False
            taxPayerSpo(15).Enabled = False

            If getIncAgeOver Then
                taxPayer(12).Enabled = True
            Else
                taxPayer(12).Enabled = False
            End If
            If getSpoAgeOver Then
                taxPayerSpo(12).Enabled = True
            Else
                taxPayerSpo(12).Enabled = False
            End If

        ElseIf getSpoIncomeType = 3 Then
            ' Type 3 closes the Spo set, yet entry 12 can reopen below when getSpoAgeOver is True.
            For i As Integer = 0 To 39
                taxPayerSpo(i).Enabled = False

            Next
            If getIncAgeOver Then
                taxPayer(12).Enabled = True
            Else
                taxPayer(12).Enabled = False
            End If
            If getSpoAgeOver Then
                taxPayerSpo(12).Enabled = True
            Else
                taxPayerSpo(12).Enabled = False
            End If
        Else
            ' Any other type closes the Spo set, including entry 12; only taxPayer(12) is still
            ' decided by getIncAgeOver.
            For i As Integer = 0 To 39
                taxPayerSpo(i).Enabled = False

            Next
            If getIncAgeOver Then
                taxPayer(12).Enabled = True
            Else
                taxPayer(12).Enabled = False
            End If
        End If

        ' The four Spo method checkboxes are usable only when txtSalarySpo holds text, so they
        ' follow whatever salary text is present when chkIncSpo runs.
        ckbSaLastMSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAverSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbPayFSpo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
        ckbAver2Spo.Enabled = IIf(txtSalarySpo.TextLength > 0, True, False)
    End Sub

End Class
