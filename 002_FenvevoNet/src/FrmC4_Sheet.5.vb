' Gathers the dividend income and withholding figures typed on this sheet into the Tb424
' collection, for both the filer and the spouse, and decides whether the sheet's navigation step
' may be left. AddcolTB424 rebuilds Tb424 from scratch: it takes an f424_Nid value from the
' database and adds one entry per filled text box. ValueValidating first clears the Complete flag
' on this form's Flag.NaviMenu entry and calls chkPageInput. It refuses while FlowLayoutPanel1 is
' visible. Otherwise, depending on Flag.InDisc and pageInput, it calls saveDB424 and marks the
' step complete.
Imports Material.DB
Partial Public Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

#Region "Declare"
#End Region

#Region "Function"
    ''' <summary>
    ''' Tb424 ends up holding only keys whose box has text, so a blank field leaves its key absent
    ''' rather than set to zero. f424_Nid is the one key added on every call.
    ''' </summary>
    Private Sub AddcolTB424()
        ' Opens the SQLite file at Flag.DBPath; the connection is only used for the single lookup
        ' below.
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim dt As New DataTable()
        Dim f434_Nid As String
        ' Starts empty so f424_Nid still gets a value when no PAY_TYPE '0' row exists or its
        ' f434_Nid is blank.
        f434_Nid = ""

        ' Only the first returned row is looked at; any further PAY_TYPE '0' rows are ignored.
        dt = db.GetDataTable("select * from PND434_DET Where PAY_TYPE='0'") ' ปัจจัยใหม่--
        If dt.Rows.Count > 0 Then
            ' The value is copied only when Util.ChkNull gives back a non-empty string; otherwise
            ' f434_Nid keeps its empty default.
            If Util.ChkNull(dt.Rows(0)("f434_Nid")) <> "" Then
                f434_Nid = dt.Rows(0)("f434_Nid")
            End If
        End If

        ' Clearing first means values from an earlier call don't linger, including those from
        ' boxes the user has since emptied.
        Tb424.Clear()
        Tb424.Add("f424_Nid", f434_Nid)

        ' The test is on Text, not on the number, so a box showing "0" still adds f424_Inc50 = 0,
        ' while an empty box adds nothing. Each pair below follows the same rule, with the income
        ' box going to an Inc key and the tax box to a Wth key.
        If txtDvd50Inc.Text <> "" Then
            Tb424.Add("f424_Inc50", txtDvd50Inc.ValueDbl)
        End If
        If txtTaxDvd50Inc.Text <> "" Then
            Tb424.Add("f424_Wth50", txtTaxDvd50Inc.ValueDbl)
        End If

        If txtDvd30Inc.Text <> "" Then
            Tb424.Add("f424_Inc30", txtDvd30Inc.ValueDbl)
        End If
        If txtTaxDvd30Inc.Text <> "" Then
            Tb424.Add("f424_Wth30", txtTaxDvd30Inc.ValueDbl)
        End If

        If txtDvd25Inc.Text <> "" Then
            Tb424.Add("f424_Inc25", txtDvd25Inc.ValueDbl)
        End If
        If txtTaxDvd25Inc.Text <> "" Then
            Tb424.Add("f424_Wth25", txtTaxDvd25Inc.ValueDbl)
        End If

        If txtDvd23Inc.Text <> "" Then
            Tb424.Add("f424_Inc23", txtDvd23Inc.ValueDbl)
        End If
        If txtTaxDvd23Inc.Text <> "" Then
            Tb424.Add("f424_Wth23", txtTaxDvd23Inc.ValueDbl)
        End If

        If txtDvd20Inc.Text <> "" Then
            Tb424.Add("f424_Inc20", txtDvd20Inc.ValueDbl)
        End If
        If txtTaxDvd20Inc.Text <> "" Then
            Tb424.Add("f424_Wth20", txtTaxDvd20Inc.ValueDbl)
        End If

        If txtDvd15Inc.Text <> "" Then
            Tb424.Add("f424_Inc15", txtDvd15Inc.ValueDbl)
        End If
        If txtTaxDvd15Inc.Text <> "" Then
            Tb424.Add("f424_Wth15", txtTaxDvd15Inc.ValueDbl)
        End If

        If txtDvd125Inc.Text <> "" Then
            Tb424.Add("f424_Inc125", txtDvd125Inc.ValueDbl)
        End If
        If txtTaxDvd125Inc.Text <> "" Then
            Tb424.Add("f424_Wth125", txtTaxDvd125Inc.ValueDbl)
        End If

        If txtDvd115Inc.Text <> "" Then
            Tb424.Add("f424_Inc115", txtDvd115Inc.ValueDbl)
        End If
        If txtTaxDvd115Inc.Text <> "" Then
            Tb424.Add("f424_Wth115", txtTaxDvd115Inc.ValueDbl)
        End If

        If txtDvd10Inc.Text <> "" Then
            Tb424.Add("f424_Inc10", txtDvd10Inc.ValueDbl)
        End If
        If txtTaxDvd10Inc.Text <> "" Then
            Tb424.Add("f424_Wth10", txtTaxDvd10Inc.ValueDbl)
        End If

        If txtDvd3Inc.Text <> "" Then
            Tb424.Add("f424_Inc3", txtDvd3Inc.ValueDbl)
        End If
        If txtTaxDvd3Inc.Text <> "" Then
            Tb424.Add("f424_Wth3", txtTaxDvd3Inc.ValueDbl)
        End If

        ' The 1_5 suffix is carried unchanged from the box names into f424_Inc1_5 and f424_Wth1_5.
        If txtDvd1_5Inc.Text <> "" Then
            Tb424.Add("f424_Inc1_5", txtDvd1_5Inc.ValueDbl)
        End If
        If txtTaxDvd1_5Inc.Text <> "" Then
            Tb424.Add("f424_Wth1_5", txtTaxDvd1_5Inc.ValueDbl)
        End If

        ' The NoCrd boxes map to keys with the shorter NCr suffix.
        If txtDvdNoCrdInc.Text <> "" Then
            Tb424.Add("f424_IncNCr", txtDvdNoCrdInc.ValueDbl)
        End If
        If txtTaxDvdNoCrdInc.Text <> "" Then
            Tb424.Add("f424_WthNCr", txtTaxDvdNoCrdInc.ValueDbl)
        End If

        ' Totals are stored as shown in their boxes; nothing here adds up the rate rows or checks
        ' them against these totals.
        If txtDvdTotalInc.Text <> "" Then
            Tb424.Add("f424_TotInc", txtDvdTotalInc.ValueDbl)
        End If

        If txtTaxTotalDvdInc.Text <> "" Then
            Tb424.Add("f424_TotWth", txtTaxTotalDvdInc.ValueDbl)
        End If
        ' The Sub65 box maps to f424_65Amt, and below, WthExc65 maps to f424_65AmtCr; the box and
        ' key names don't share a stem, so edits must keep this pairing.
        If txtSub65Inc.Text <> "" Then
            Tb424.Add("f424_65Amt", txtSub65Inc.ValueDbl)
        End If

        ' The BLDvd box goes to f424_Tot, and BLCrd below goes to f424_TotCr.
        If txtBLDvdInc.Text <> "" Then
            Tb424.Add("f424_Tot", txtBLDvdInc.ValueDbl)
        End If

        If txtCrdDvdInc.Text <> "" Then
            Tb424.Add("f424_IncCr", txtCrdDvdInc.ValueDbl)
        End If
        If txtTaxCrdDvdInc.Text <> "" Then
            Tb424.Add("f424_WthCr", txtTaxCrdDvdInc.ValueDbl)
        End If

        If txtWthExc65Inc.Text <> "" Then
            Tb424.Add("f424_65AmtCr", txtWthExc65Inc.ValueDbl)
        End If
        If txtBLCrdInc.Text <> "" Then
            Tb424.Add("f424_TotCr", txtBLCrdInc.ValueDbl)
        End If
        If txtNetInc.Text <> "" Then
            Tb424.Add("f424_TotNet", txtNetInc.ValueDbl)
        End If
        If txtNetTaxInc.Text <> "" Then
            Tb424.Add("f424_WthNet", txtNetTaxInc.ValueDbl)
        End If
        '-----------------------------------------------------------------------------ของคู่สมรส-----------------------------------------------------------------------------------------------

        If txtDvd50Spo.Text <> "" Then
            ' The spouse block mirrors the filer block line for line, with Spo appended to both
            ' box and key names, under the same skip-when-empty rule.
            Tb424.Add("f424_Inc50Spo", txtDvd50Spo.ValueDbl)
        End If
        If txtTaxDvd50Spo.Text <> "" Then
            Tb424.Add("f424_Wth50Spo", txtTaxDvd50Spo.ValueDbl)
        End If

        If txtDvd30Spo.Text <> "" Then
            Tb424.Add("f424_Inc30Spo", txtDvd30Spo.ValueDbl)
        End If
        If txtTaxDvd30Spo.Text <> "" Then
            Tb424.Add("f424_Wth30Spo", txtTaxDvd30Spo.ValueDbl)
        End If

        If txtDvd25Spo.Text <> "" Then
            Tb424.Add("f424_Inc25Spo", txtDvd25Spo.ValueDbl)
        End If
        If txtTaxDvd25Spo.Text <> "" Then
            Tb424.Add("f424_Wth25Spo", txtTaxDvd25Spo.ValueDbl)
        End If

        If txtDvd23Spo.Text <> "" Then
            Tb424.Add("f424_Inc23Spo", txtDvd23Spo.ValueDbl)
        End If
        If txtTaxDvd23Spo.Text <> "" Then
            Tb424.Add("f424_Wth23Spo", txtTaxDvd23Spo.ValueDbl)
        End If

        If txtDvd20Spo.Text <> "" Then
            Tb424.Add("f424_Inc20Spo", txtDvd20Spo.ValueDbl)
        End If
        If txtTaxDvd20Spo.Text <> "" Then
            Tb424.Add("f424_Wth20Spo", txtTaxDvd20Spo.ValueDbl)
        End If

        If txtDvd15Spo.Text <> "" Then
            Tb424.Add("f424_Inc15Spo", txtDvd15Spo.ValueDbl)
        End If
        If txtTaxDvd15Spo.Text <> "" Then
            Tb424.Add("f424_Wth15Spo", txtTaxDvd15Spo.ValueDbl)
        End If

        If txtDvd125Spo.Text <> "" Then
            Tb424.Add("f424_Inc125Spo", txtDvd125Spo.ValueDbl)
        End If
        If txtTaxDvd125Spo.Text <> "" Then
            Tb424.Add("f424_Wth125Spo", txtTaxDvd125Spo.ValueDbl)
        End If

        If txtDvd115Spo.Text <> "" Then
            Tb424.Add("f424_Inc115Spo", txtDvd115Spo.ValueDbl)
        End If
        If txtTaxDvd115Spo.Text <> "" Then
            Tb424.Add("f424_Wth115Spo", txtTaxDvd115Spo.ValueDbl)
        End If

        If txtDvd10Spo.Text <> "" Then
            Tb424.Add("f424_Inc10Spo", txtDvd10Spo.ValueDbl)
        End If
        If txtTaxDvd10Spo.Text <> "" Then
            Tb424.Add("f424_Wth10Spo", txtTaxDvd10Spo.ValueDbl)
        End If

        If txtDvd3Spo.Text <> "" Then
            Tb424.Add("f424_Inc3Spo", txtDvd3Spo.ValueDbl)
        End If
        If txtTaxDvd3Spo.Text <> "" Then
            Tb424.Add("f424_Wth3Spo", txtTaxDvd3Spo.ValueDbl)
        End If

        If txtDvd1_5Spo.Text <> "" Then
            Tb424.Add("f424_Inc1_5Spo", txtDvd1_5Spo.ValueDbl)
        End If
        If txtTaxDvd1_5Spo.Text <> "" Then
            Tb424.Add("f424_Wth1_5Spo", txtTaxDvd1_5Spo.ValueDbl)
        End If

        If txtDvdNoCrdSpo.Text <> "" Then
            Tb424.Add("f424_IncNCrSpo", txtDvdNoCrdSpo.ValueDbl)
        End If
        If txtTaxDvdNoCrdSpo.Text <> "" Then
            Tb424.Add("f424_WthNCrSpo", txtTaxDvdNoCrdSpo.ValueDbl)
        End If

        If txtDvdTotalSpo.Text <> "" Then
            Tb424.Add("f424_TotIncSpo", txtDvdTotalSpo.ValueDbl)
        End If

        If txtTaxTotalDvdSpo.Text <> "" Then
            Tb424.Add("f424_TotWthSpo", txtTaxTotalDvdSpo.ValueDbl)
        End If
        If txtSub65Spo.Text <> "" Then
            Tb424.Add("f424_65AmtSpo", txtSub65Spo.ValueDbl)
        End If

        If txtBLDvdSpo.Text <> "" Then
            Tb424.Add("f424_TotSpo", txtBLDvdSpo.ValueDbl)
        End If

        If txtCrdDvdSpo.Text <> "" Then
            Tb424.Add("f424_IncCrSpo", txtCrdDvdSpo.ValueDbl)
        End If
        If txtTaxCrdDvdSpo.Text <> "" Then
            Tb424.Add("f424_WthCrSpo", txtTaxCrdDvdSpo.ValueDbl)
        End If

        If txtWthExc65Spo.Text <> "" Then
            Tb424.Add("f424_65AmtCrSpo", txtWthExc65Spo.ValueDbl)
        End If
        If txtBLCrdSpo.Text <> "" Then
            Tb424.Add("f424_TotCrSpo", txtBLCrdSpo.ValueDbl)
        End If

        If txtNetSpo.Text <> "" Then
            Tb424.Add("f424_TotNetSpo", txtNetSpo.ValueDbl)
        End If
        If txtNetTaxSpo.Text <> "" Then
            Tb424.Add("f424_WthNetSpo", txtNetTaxSpo.ValueDbl)
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when this form has a NaviMenu entry and the sheet panel is hidden. In
    ''' addition, either Flag.InDisc is not 1, or pageInput is set. The step is marked complete only
    ''' when saveDB424 has been called.
    ''' </summary>
    Public Function ValueValidating() As Boolean
        ' The LINQ query is deferred, so each Count and _Step(0) below runs the filter over
        ' Flag.NaviMenu again.
        Dim _Step = From p In Flag.NaviMenu
                    Where p.FormName = "FrmC4_Sheet"

        Dim chk As Boolean = True
        If _Step.Count > 0 Then
            ' Cleared up front, so every early False return leaves the step not complete.
            _Step(0).Complete = False
        End If
        ' This is called before pageInput is read in both branches below.
        chkPageInput()
        If _Step.Count > 0 Then
            Me.Label41.Focus() ' กันการ Getfoccus
            '----------------------------------เช็คหน้ากระดาษทำการ--------------------------------------------------------------------------------------------------------------------
            If Me.FlowLayoutPanel1.Visible Then
                ' chkSheet is forced to False, so whenever FlowLayoutPanel1 is visible, the
                ' warning always shows and nothing is saved.
                chkSheet = False
                If chkSheet = False Then
                    MsgBox("กรุณากดปุ่มออกจากหน้ากระดาษทำการก่อน", MsgBoxStyle.OkOnly, "แจ้งเตือน")
                    Return False
                End If
            End If
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------------------
            If Flag.InDisc = 1 Then '----2.ข้อความปฏิเสธ--------------------
                ' If InDisc is 1 and pageInput is set, saveDB424 runs and the step is completed.
                If pageInput Then '-------------เคยกดบันทึกค่าใน C6_6------ต้องเก็บข้อมูลทั้งหมดใน การบันทึกค่า-------
                    saveDB424()
                    If _Step.Count > 0 Then
                        _Step(0).Complete = True
                    End If
                    Return True
                Else
                    ' Without pageInput, the E0532 message is shown and InDisc is reset to 0, so
                    ' the next call takes the other branch.
                    Msg.Show("E0532", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
                    Flag.InDisc = 0
                    Return False
                End If
            Else '----1.ข้อความยินยอม--------------------

                ' In this branch, True is returned even when pageInput is False. In that case
                ' nothing is saved and the step stays not complete.
                If pageInput Then '-------------เคยกดบันทึกค่าใน C6_6------ต้องเก็บข้อมูลทั้งหมดใน การบันทึกค่า-------
                    saveDB424()
                    If _Step.Count > 0 Then
                        _Step(0).Complete = True
                    End If
                End If
                Return True
            End If

        End If

        ' Reached only when Flag.NaviMenu has no entry with FormName "FrmC4_Sheet"; nothing is
        ' checked or saved in that case.
        Return False
    End Function

#End Region
End Class
