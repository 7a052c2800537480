' Drives a tax-calculation form. Each time the form is activated, it shows or hides the spouse
' panel and enables or blanks the sport, donation, home, flood-donation and additional-payment
' inputs according to Flag settings. It then recomputes the totals by calling CalNo9, CalNo11,
' CalNo14, CalNo16 and CalNet in that order. ValueValidating checks the inputs against their caps
' only when Flag.InSave is "1", repeats that calculation chain, and hands off to SaveData, which
' replaces the contents of TAXCAL91 with one row. When Flag.Edit is set, Load restores saved
' values through SelectOldData91, and disabling the form outside a dialog toggle clears the inputs
' through ClearData.
Imports Fenvevo.Net.FrmCalTax91
Imports System.Xml.XPath
Imports Material.DB

Partial Public Class FrmCalTax91
    Inherits System.Windows.Forms.Form

    Private Sub FrmCalTax91_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This runs on every activation, so layout and field states are reapplied whenever the
        ' form comes to the front. The X position of MainLayoutPanel is kept, and its Y is set to
        ' AutoScrollPosition.Y, which WinForms reports as zero or negative once the form is
        ' scrolled.
        Panel1.Location = New Point(3, 3)
        FrmMain.IncomeMenuVisible(False, 0)
        MainLayoutPanel.Location = New Point(MainLayoutPanel.Location.X, Me.AutoScrollPosition.Y)

        ' Only spouse income type "1" shows the spouse panel. For any other type, the spouse home
        ' fields are blanked, so SaveData skips them, and Panel3 is moved to the fixed point (3,
        ' 446).
        If Flag.SpoIncomeType = "1" Then
            PanelWife.Visible = True
        Else
            PanelWife.Visible = False
            ITextBuildAmtSpo.Text = ""
            ITextCalBldSpo.Text = ""
            Panel3.Location = New Point(3, 446)
        End If

        ' The flag checks below run after SelectData, so a field whose flag is off ends up blank
        ' and disabled no matter what it held beforehand.
        SelectData()

        If Flag.ExSport = True Then
            ITextCurrency8.Enabled = True
        Else
            ITextCurrency8.Text = ""
            ITextCurrency8.Enabled = False
        End If

        If Flag.ExDonate = True Then
            ITextDonate.Enabled = True
        Else
            ITextDonate.Text = ""
            ITextDonate.Enabled = False
        End If

        If Flag.ExHome = True Then
            ITextBuildAmt.Enabled = True
            ITextCalBld.Enabled = True
            ITextBuildAmtSpo.Enabled = True
            ITextCalBldSpo.Enabled = True
        Else
            ITextBuildAmt.Text = ""
            ITextCalBld.Text = ""
            ITextBuildAmtSpo.Text = ""
            ITextCalBldSpo.Text = ""
            ITextBuildAmt.Enabled = False
            ITextCalBld.Enabled = False
            ITextBuildAmtSpo.Enabled = False
            ITextCalBldSpo.Enabled = False
        End If

        ' The flood-donation box is made read-only rather than disabled, and it is emptied
        ' whenever its flag is off.
        txtInputFloodDonate.ReadOnly = Not Flag.ExFloodDonat
        If Not Flag.ExFloodDonat Then txtInputFloodDonate.Clear() ' ลบค่าทุกอย่าง

        ' The additional-payment field is open only for form type "2". ValueValidating demands a
        ' value under the same condition.
        If Flag.FormType = "2" Then
            ITextAdd.Enabled = True
        Else
            ITextAdd.Text = ""
            ITextAdd.Enabled = False
        End If

        ' The two leave handlers are called directly, without any focus change, so whatever they
        ' derive from their inputs is refreshed before the CalNo9 to CalNet chain runs.
        ITextCurrency8_Leave()
        ITextDonate_Leave()
        CalNo9()
        CalNo11()
        CalNo14()
        CalNo16()
        CalNet()
    End Sub

    ''' <summary>
    ''' Returns False at the first failed check, after showing its message code; several checks also
    ''' blank the offending field and focus it. When InSave is not "1", no check runs and the data
    ''' is saved, returning True.
    ''' </summary>
    Public Function ValueValidating() As Boolean
        Dim conv1, conv2 As Decimal
        Dim convBuild1, convBuild2 As Decimal
        Dim convBuildSpo1 As Decimal
        If Flag.InSave = "1" Then

            If Flag.ExSport = True Then
                If ITextCurrency8.Text = "" Then
                    Msg.Show("E0310", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")

                    Return False
                End If
            End If

            If Flag.ExDonate = True Then
                If ITextDonate.Text = "" Then
                    Msg.Show("E0311", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")

                    Return False
                End If
                ' The donation cap is 10% of ITextTotalNo9, or 0 when that box is blank. The 0.001
                ' is added before rounding to 2 places. Example: 123,456.78 gives 12,345.678 +
                ' 0.001 = 12,345.679, which rounds to 12,345.68, so 12,345.68 passes and 12,345.69
                ' is rejected. With a blank total the cap rounds to 0, and any positive donation
                ' fails.
                conv1 = 0
                conv2 = 0

                If ITextTotalNo9.Text <> "" Then
                    conv1 = ITextTotalNo9.ValueDbl
                End If

                If ITextDonate.Text <> "" Then
                    conv2 = ITextDonate.ValueDbl
                    If conv2 > Math.Round(conv1 * 0.1 + 0.001, 2) Then
                        Msg.Show("E0126", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextDonate.Text = ""
                        ITextDonate.Focus()
                        Return False
                    End If
                End If
            End If

            If Flag.ExHome = True Then
                ' When the home flag is on, at least one of the owner or spouse property amounts
                ' must be filled in.
                If ITextBuildAmt.Text = "" And ITextBuildAmtSpo.Text = "" Then
                    Msg.Show("E0312", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Return False
                End If

                ' A price with no deduction is refused with E0312 if the price is zero, and with
                ' E0317 otherwise.
                If ITextCalBld.Text = "" And ITextBuildAmt.Text <> "" Then
                    If ITextBuildAmt.ValueDec = 0 Then
                        Msg.Show("E0312", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Else
                        Msg.Show("E0317", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    End If
                    Return False
                End If

                ' The cap is price × 0.1 / 5, which is 2% of the price; for example, 3,000,000
                ' gives 60,000. convBuild1 stays 0 when the price is blank, but the first test
                ' below also requires a price, so a blank price falls through to the 100,000 test.
                If ITextBuildAmt.Text <> "" Then
                    convBuild1 = ITextBuildAmt.ValueDbl * 0.1 / 5
                End If

                If ITextCalBld.Text <> "" Then
                    convBuild2 = ITextCalBld.ValueDbl
                    ' Both limits apply. Example: a price of 6,000,000 allows 120,000 under the 2%
                    ' rule, yet a deduction of 110,000 is still rejected by the fixed 100,000 cap.
                    If convBuild2 > convBuild1 And ITextBuildAmt.Text <> "" Then
                        Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextCalBld.Text = ""
                        ITextCalBld.Focus()
                        Return False
                    ElseIf convBuild2 > 100000 Then
                        Msg.Show("E0120", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextCalBld.Text = ""
                        ITextCalBld.Focus()
                        Return False
                    End If

                    ' A deduction entered without a price is refused only after the caps, so an
                    ' amount over 100,000 reports E0120 before this E0312.
                    If ITextBuildAmt.Text = "" Then
                        Msg.Show("E0312", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                        ITextBuildAmt.Focus()
                        Return False
                    End If

                End If

                ' Spouse income types "1", "3" and "7" get the same rules as the owner (2% of
                ' price and a 100,000 cap), with the spouse label passed to Msg.Show. The case
                ' where both amounts are blank was already handled above.
                If (Flag.SpoIncomeType = "1") Or (Flag.SpoIncomeType = "3") Or (Flag.SpoIncomeType = "7") Then
                    If ITextCalBldSpo.Text = "" And ITextBuildAmtSpo.Text <> "" Then
                        If ITextBuildAmtSpo.ValueDec = 0 Then
                            Msg.Show("E0312", "คู่สมรส", "ข้อความปฏิเสธ")
                        Else
                            Msg.Show("E0317", "คู่สมรส", "ข้อความปฏิเสธ")
                        End If
                        Return False
                    End If

                    If ITextBuildAmtSpo.Text <> "" Then
                        convBuildSpo1 = ITextBuildAmtSpo.ValueDbl * 0.1 / 5
                    End If

                    If ITextCalBldSpo.Text <> "" Then
                        Dim convBuildSpo2 As Decimal = ITextCalBldSpo.ValueDbl
                        If convBuildSpo2 > convBuildSpo1 And ITextBuildAmtSpo.Text <> "" Then
                            Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                            ITextCalBldSpo.Text = ""
                            ITextCalBldSpo.Focus()
                            Return False
                        ElseIf convBuildSpo2 > 100000 Then
                            Msg.Show("E0120", "คู่สมรส", "ข้อความปฏิเสธ")
                            ITextCalBldSpo.Text = ""
                            ITextCalBldSpo.Focus()
                            Return False
                        End If

                        If ITextBuildAmtSpo.Text = "" Then
                            Msg.Show("E0312", "คู่สมรส", "ข้อความปฏิเสธ")
                            ITextBuildAmtSpo.Focus()
                            Return False
                        End If

                    End If
                End If
            End If

            ' ValidateHouse runs for each property field that is visible, whatever the home flag
            ' says.
            If ITextBuildAmt.Visible AndAlso Not ValidateHouse(ITextBuildAmt) Then Return False
            If ITextBuildAmtSpo.Visible AndAlso Not ValidateHouse(ITextBuildAmtSpo) Then Return False

            If Flag.FormType = "2" Then
                If ITextAdd.Text = "" Then
                    Msg.Show("E0116", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    ITextAdd.Focus()
                    Return False
                End If
            End If

            ' The totals are recomputed after all checks pass, so SaveData stores values that
            ' match the validated inputs.
            CalNo9()
            CalNo11()
            CalNo14()
            CalNo16()
            CalNet()

            SaveData()
        Else
            SaveData()
        End If
        Return True
    End Function

    Private Sub FrmCalTax91_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub

    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        MyBase.OnEnabledChanged(e)
        ' Disabling the form ("ล้างข้อความ") clears the entry fields and works the totals out again.
        If Not Enabled And Not Material.Design.ToggledByDialog() Then
            ClearData()
        End If
    End Sub

    ''' <summary>
    ''' Blanks every user-entered field. Afterwards only ITextCurrency8_Leave and CalNet are re-run,
    ''' not the donation handler or the CalNo chain.
    ''' </summary>
    Private Sub ClearData()
        ITextCurrency8.Text = ""
        ITextDonate.Text = ""
        ITextBuildAmt.Text = ""
        ITextBuildAmtSpo.Text = ""
        ITextCalBld.Text = ""
        ITextCalBldSpo.Text = ""
        txtInputFloodDonate.Text = ""
        ITextAdd.Text = ""
        ITextCurrency8_Leave()
        CalNet()
    End Sub

    ''' <summary>
    ''' When Flag.Edit is set, saved values are loaded before the navigation control is appended.
    ''' That control goes last in MainLayoutPanel and carries "SaveFile" as its next page and
    ''' "W0034" as its clear-alert ID.
    ''' </summary>
    Private Sub FrmCalTax91_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitializeComponent()
        If Flag.Edit Then
            SelectOldData91()
        End If

        Dim ctrl As New iControlNaviUnder
        ctrl.NextPage = "SaveFile"
        ctrl.ClearAlertID = "W0034"
        MainLayoutPanel.Controls.Add(ctrl)
    End Sub

    ''' <summary>
    ''' Builds one row keyed by column name. A column is added only when its box is non-blank after
    ''' trimming, so blank inputs are left out of the insert rather than stored as zero. The
    ''' ValueDbl results are turned into text implicitly to fit the String dictionary.
    ''' </summary>
    Private Sub SaveData()
        Dim db As New SQLiteDatabase("Config.ini")

        Dim ins As New Dictionary(Of String, String)

        ins.Add("Nid", Flag.Nid)

        If ITextSalary.Text.Trim <> "" Then ins.Add("TaxC_AssInc", ITextSalary.ValueDbl)
        If ITextExcept.Text.Trim <> "" Then ins.Add("TaxC_ExcAmt", ITextExcept.ValueDbl)
        If ITextTotal1.Text.Trim <> "" Then ins.Add("TaxC_IncBfExp", ITextTotal1.ValueDbl)
        If ITextTotAfPay.Text.Trim <> "" Then ins.Add("TaxC_ExpAmt", ITextTotAfPay.ValueDbl)
        If ITextTotal2.Text.Trim <> "" Then ins.Add("TaxC_IncDedExp", ITextTotal2.ValueDbl)
        If ITextDecAmt.Text.Trim <> "" Then ins.Add("TaxC_TotPrnAllw", ITextDecAmt.ValueDbl)
        If ITextTotal3.Text.Trim <> "" Then ins.Add("TaxC_IncBfEdu", ITextTotal3.ValueDbl)
        If ITextCurrency8.Text.Trim <> "" Then ins.Add("TaxC_EduAmt1", ITextCurrency8.ValueDbl)
        If ITextEdu.Text.Trim <> "" Then ins.Add("TaxC_EduAmt", ITextEdu.ValueDbl)
        If ITextTotalNo9.Text.Trim <> "" Then ins.Add("TaxC_IncBfDon", ITextTotalNo9.ValueDbl)
        If ITextDonate.Text.Trim <> "" Then ins.Add("TaxC_DonAmt", ITextDonate.ValueDbl)
        If ITextTotalNo11.Text.Trim <> "" Then ins.Add("TaxC_NetInc", ITextTotalNo11.ValueDbl)
        If ITextTotalNo12.Text.Trim <> "" Then ins.Add("TaxC_NetIncTax", ITextTotalNo12.ValueDbl)
        If ITextBuildAmt.Text.Trim <> "" Then ins.Add("TaxC_PropPrc", ITextBuildAmt.ValueDbl)
        If ITextCalBld.Text.Trim <> "" Then ins.Add("TaxC_PropAmt", ITextCalBld.ValueDbl)
        If ITextBuildAmtSpo.Text.Trim <> "" Then ins.Add("TaxC_PropPrcSpo", ITextBuildAmtSpo.ValueDbl)
        If ITextCalBldSpo.Text.Trim <> "" Then ins.Add("TaxC_PropAmtSpo", ITextCalBldSpo.ValueDbl)


        If ITextDiffBld.Text.Trim <> "" Then ins.Add("TaxC_PropTax", ITextDiffBld.ValueDbl)
        If ITextWth.Text.Trim <> "" Then ins.Add("TaxC_WthTax", ITextWth.ValueDbl)
        ' Each checkbox pair maps Pay to "0" and Over to "1". If neither is checked the column is
        ' omitted, and if both are checked Pay wins.
        If IChkBoxPay15.Checked = True Then
            ins.Add("TaxC_IndcNetTax", "0")
        ElseIf IChkBoxOver15.Checked = True Then
            ins.Add("TaxC_IndcNetTax", "1")
        End If

        ' The flood fields are added whenever their control exists, even when blank, under each
        ' control's own DBFieldName. Dictionary.Add throws on a duplicate key, so those names must
        ' not match any other key here.
        If txtInputFloodDonate IsNot Nothing Then ins.Add(txtInputFloodDonate.DBFieldName, txtInputFloodDonate.ValueDbl)
        If txtThinkFloodDonate IsNot Nothing Then ins.Add(txtThinkFloodDonate.DBFieldName, txtThinkFloodDonate.ValueDbl)
        If txtAfetFloodDonate IsNot Nothing Then ins.Add(txtAfetFloodDonate.DBFieldName, txtAfetFloodDonate.ValueDbl)
        If ITextSumAfWth.Text.Trim <> "" Then ins.Add("TaxC_NetTax", ITextSumAfWth.ValueDbl)
        If ITextKo6.Text.Trim <> "" Then ins.Add("TaxC_AssTax", ITextKo6.ValueDbl)
        If ITextKo7.Text.Trim <> "" Then ins.Add("TaxC_OvrTax", ITextKo7.ValueDbl)
        If ITextAdd.Text.Trim <> "" Then ins.Add("TaxC_TaxPaid", ITextAdd.ValueDbl)

        If IChkBoxPay20.Checked = True Then
            ins.Add("TaxC_IndcSubTax", "0")
        ElseIf IChkBoxOver20.Checked = True Then
            ins.Add("TaxC_IndcSubTax", "1")
        End If

        If ITextTax20.Text.Trim <> "" Then ins.Add("TaxC_SubTax", ITextTax20.ValueDbl)
        If ITextMoneyAdd.Text.Trim <> "" Then ins.Add("TaxC_SurTax", ITextMoneyAdd.ValueDbl)

        If IChkBoxPay22.Checked = True Then
            ins.Add("TaxC_IndcTotTax", "0")
        ElseIf IChkBoxOver22.Checked = True Then
            ins.Add("TaxC_IndcTotTax", "1")
        End If

        If ITextTax22.Text.Trim <> "" Then ins.Add("TaxC_TotTax", ITextTax22.ValueDbl)

        ' All rows are deleted before the insert, so TAXCAL91 holds at most one row. If the insert
        ' fails, the table stays empty and only the message box reports it.
        db.SQLiteDatabase(Flag.DBPath)
        db.ExecuteNonQuery("delete from taxcal91")

        If db.Insert("TAXCAL91", ins) = False Then ' บันทึก
            MsgBox("ไม่สามารถบันทึกข้อมูลได้ TAXCAL91", MsgBoxStyle.OkOnly, "พบข้อผิดพลาด")
        End If

    End Sub

    ''' <summary>
    ''' Restores the user-entered fields from the first TaxCal91 row, if there is one, and formats
    ''' each restored value as #,##0.00.
    ''' </summary>
    Private Sub SelectOldData91()
        Dim db As SQLiteDatabase
        Dim sql As String
        Dim r As Integer
        sql = "select TaxC_EduAmt1,TaxC_DonAmt,TaxC_PropPrc,TaxC_PropAmt,TaxC_PropPrcSpo,TaxC_PropAmtSpo,TaxC_TaxPaid,"
        sql = sql & "TaxC_IncBfDon,TaxC_InputFloodDonate,TaxC_ThinkFloodDonate,TaxC_AfetFloodDonate"
        sql = sql & " from TaxCal91  ;"

        db = New SQLiteDatabase("Config.ini")
        db.SQLiteDatabase(Flag.DBPath)
        r = db.GetDataTable(sql).Rows.Count
        If r > 0 Then
            ' The two derived flood values are restored only when the input amount is present, and
            ' then CalFloodDonate recomputes from all three.
            If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_InputFloodDonate")) <> "" Then
                txtInputFloodDonate.Text = db.GetDataTable(sql).Rows(0)("TaxC_InputFloodDonate")
                txtInputFloodDonate.SetFormat("#,##0.00")

                If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_ThinkFloodDonate")) <> "" Then
                    txtThinkFloodDonate.Text = db.GetDataTable(sql).Rows(0)("TaxC_ThinkFloodDonate")
                    txtThinkFloodDonate.SetFormat("#,##0.00")
                End If

                If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_AfetFloodDonate")) <> "" Then
                    txtAfetFloodDonate.Text = db.GetDataTable(sql).Rows(0)("TaxC_AfetFloodDonate")
                    txtAfetFloodDonate.SetFormat("#,##0.00")
                End If

                CalFloodDonate()
            End If

            If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_EduAmt1")) <> "" Then
                ITextCurrency8.Text = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_EduAmt1"))
                ITextCurrency8_Leave()
                ITextCurrency8.SetFormat("#,##0.00")
            End If

            If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_DonAmt")) <> "" Then
                ITextDonate.Text = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_DonAmt"))
                ' The income before donation is restored together with the donation, before
                ' ITextDonate_Leave runs, so the handler sees both values.
                ITextTotalNo9.Text = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_IncBfDon"))
                ITextDonate_Leave()
                ITextDonate.SetFormat("#,##0.00")
            End If

            If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropPrc")) <> "" Then
                ITextBuildAmt.Text = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropPrc"))
                ' DblBuilder takes the raw column text here. The spouse counterpart instead takes
                ' ValueDbl after the text is set.
                DblBuilder = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropPrc"))
                ITextBuildAmt.SetFormat("#,##0.00")
            End If

            If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropAmt")) <> "" Then
                ITextCalBld.Text = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropAmt"))
                ITextCalBld.SetFormat("#,##0.00")
            End If

            ' Spouse property values are restored only for spouse income type "1", the only type
            ' for which Activated shows the spouse panel.
            If Flag.SpoIncomeType = "1" Then
                If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropPrcSpo")) <> "" Then
                    ITextBuildAmtSpo.Text = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropPrcSpo"))
                    DblBuilderSpo = ITextBuildAmtSpo.ValueDbl
                    ITextBuildAmtSpo.SetFormat("#,##0.00")
                End If

                If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropAmtSpo")) <> "" Then
                    ITextCalBldSpo.Text = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_PropAmtSpo"))
                    ITextCalBldSpo_Leave()
                    ITextCalBldSpo.SetFormat("#,##0.00")
                End If
            End If

            ' CalNet is re-run only when a paid-tax value was restored.
            If Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_TaxPaid")) <> "" Then
                ITextAdd.Text = Util.ChkNull(db.GetDataTable(sql).Rows(0)("TaxC_TaxPaid"))
                ITextAdd.SetFormat("#,##0.00")
                CalNet()
            End If

        End If
    End Sub

End Class
