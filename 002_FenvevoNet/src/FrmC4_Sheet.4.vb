Imports Material.DB

Partial Public Class FrmC4_Sheet
    Inherits System.Windows.Forms.Form

    Public ReadOnly Property FormName As String
        Get
            Return Me.Name
        End Get
    End Property

    ''' <summary>
    ''' Returns "OK" when ValueValidating passes and an empty string otherwise, so a caller can test
    ''' the result against "" to see whether the sheet validated.
    ''' </summary>
    Public Overrides Function ToString() As String
        If ValueValidating() Then Return "OK"
        Return ""
    End Function

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' fldToArr must run after InitializeComponent because it reads the designer-created text
        ' boxes; Tb424 starts empty and is the map that saveDB424 inserts into PND424.
        fldToArr()
        Tb424 = New Generic.Dictionary(Of String, String)
        toolTipMain = New ToolTip
    End Sub

    ''' <summary>
    ''' getDivStock runs first, and saved PND424 data is read only in edit mode; chkIncSpo runs last
    ''' so its enabled states see whatever LoadData put into field 12.
    ''' </summary>
    Private Sub FrmC4_Sheet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        getDivStock()
        If Flag.Edit Then LoadData()
        chkIncSpo()
    End Sub

    Private Sub fldToArr()
        ' Fld = ช่องกรอกหนึ่งแถวของกระดาษทำการ ตามลำดับคอลัมน์ 1..14 ของตาราง
        Fld = {txtPin, txt50, txt30, txt25, txt23, txt20, txt15, txt125, txt115, txt10, txt3, txt1_5, txtExc, txtNoCredit}
        ' สรุป fld0..fld35: 0-11 เงินปันผลตามอัตรา, 12-18 รวม/ยกเว้น 65 ปี/เครดิต, 19-30 ภาษีหัก ณ ที่จ่าย, 31-33, 34-35 เลขผู้จ่าย
        taxPayerInc = {txtDvd50Inc, txtDvd30Inc, txtDvd25Inc, txtDvd23Inc, txtDvd20Inc, txtDvd15Inc, txtDvd125Inc, txtDvd115Inc,
                       txtDvd10Inc, txtDvd3Inc, txtDvd1_5Inc, txtDvdNoCrdInc, txtDvdTotalInc, txtSub65Inc, txtBLDvdInc, txtCrdDvdInc,
                       txtWthExc65Inc, txtBLCrdInc, txtNetInc, txtTaxDvd50Inc, txtTaxDvd30Inc, txtTaxDvd25Inc, txtTaxDvd23Inc,
                       txtTaxDvd20Inc, txtTaxDvd15Inc, txtTaxDvd125Inc, txtTaxDvd115Inc, txtTaxDvd10Inc, txtTaxDvd3Inc, txtTaxDvd1_5Inc,
                       txtTaxDvdNoCrdInc, txtTaxTotalDvdInc, txtTaxCrdDvdInc, txtNetTaxInc, txtFirstPinInc, txtSecPinInc}
        ' Both summary arrays share one 36-slot layout, so an index names the same field for the
        ' taxpayer and the spouse, and code can switch sides just by switching arrays.
        taxPayerSpo = {txtDvd50Spo, txtDvd30Spo, txtDvd25Spo, txtDvd23Spo, txtDvd20Spo, txtDvd15Spo, txtDvd125Spo, txtDvd115Spo,
                       txtDvd10Spo, txtDvd3Spo, txtDvd1_5Spo, txtDvdNoCrdSpo, txtDvdTotalSpo, txtSub65Spo, txtBLDvdSpo, txtCrdDvdSpo,
                       txtWthExc65Spo, txtBLCrdSpo, txtNetSpo, txtTaxDvd50Spo, txtTaxDvd30Spo, txtTaxDvd25Spo, txtTaxDvd23Spo,
                       txtTaxDvd20Spo, txtTaxDvd15Spo, txtTaxDvd125Spo, txtTaxDvd115Spo, txtTaxDvd10Spo, txtTaxDvd3Spo, txtTaxDvd1_5Spo,
                       txtTaxDvdNoCrdSpo, txtTaxTotalDvdSpo, txtTaxCrdDvdSpo, txtNetTaxSpo, txtFirstPinSpo, txtSecPinSpo}
        ' iFld starts on the taxpayer side; setValue repoints it according to Tflag.
        iFld = taxPayerInc
    End Sub

    Private Sub LoadData()
        ' PND424 -> สรุป (คอลัมน์ตามลำดับช่อง 0..33 ของ AddcolTB424; ฝั่งคู่สมรสต่อท้าย Spo)
        Dim db As New SQLiteDatabase(Flag.DBPath)
        Dim dt As DataTable = db.GetDataTable("select * from PND424")
        ' Slot i reads column "f424_" plus col(i), with "Spo" appended for the spouse; for example
        ' slot 0 reads f424_Inc50 and f424_Inc50Spo from the first PND424 row only.
        Dim col() As String = {"Inc50", "Inc30", "Inc25", "Inc23", "Inc20", "Inc15", "Inc125", "Inc115", "Inc10", "Inc3", "Inc1_5",
                               "IncNCr", "TotInc", "65Amt", "Tot", "IncCr", "65AmtCr", "TotCr", "TotNet", "Wth50", "Wth30", "Wth25",
                               "Wth23", "Wth20", "Wth15", "Wth125", "Wth115", "Wth10", "Wth3", "Wth1_5", "WthNCr", "TotWth", "WthCr", "WthNet"}
        ' With no saved row, every field keeps its text, including the payer ids in slots 34 and
        ' 35.
        If dt.Rows.Count = 0 Then Exit Sub
        For i As Integer = 0 To 33
            taxPayerInc(i).Text = Util.ChkNull(dt.Rows(0)("f424_" & col(i)))
            taxPayerSpo(i).Text = Util.ChkNull(dt.Rows(0)("f424_" & col(i) & "Spo"))
            ' Only non-empty values are formatted, so blank database values stay blank on screen.
            If taxPayerInc(i).Text <> "" Then taxPayerInc(i).SetFormat()
            If taxPayerSpo(i).Text <> "" Then taxPayerSpo(i).SetFormat()
        Next
        For Each side As Object() In {taxPayerInc, taxPayerSpo}
            ' PAY_TYPE "0" selects the taxpayer and "1" the spouse; the first matching PND434_DET
            ' row fills both slots 34 and 35, and with no match those slots keep their text.
            dt = db.GetDataTable("select f434_Nid from PND434_DET where PAY_TYPE = '" & IIf(side Is taxPayerInc, "0", "1") & "'")
            If dt.Rows.Count > 0 Then side(34).Text = Util.ChkNull(dt.Rows(0)(0)) : side(35).Text = side(34).Text
        Next
    End Sub

    Private Sub setValue()
        ' The second-to-last row holds the sheet data; exactly two rows clears the sheet instead.
        Dim Row As Integer = dT.Rows.Count - 2
        Dim i As Integer
        Dim db As New SQLiteDatabase(Flag.DBPath)
        ' Any Tflag other than "Inc" or "Spo" leaves iFld unchanged when filling, but the clearing
        ' branch below then clears the spouse side.
        If Tflag = "Inc" Then
            iFld = taxPayerInc
        ElseIf Tflag = "Spo" Then
            iFld = taxPayerSpo
        End If
        ' For example, with five rows in dT, Row is 3 and fields come from row 3, while the spouse
        ' id still comes from row 0.
        If dT.Rows.Count - 2 <> 0 Then
            iFld(0).Text = Util.ChkNull(dT.Rows(Row)(2))  'PND424.f424_Nid
            iFld(1).Text = Util.ChkNull(dT.Rows(Row)(3)) 'PND424.f424_Nname
            iFld(2).Text = Util.ChkNull(dT.Rows(Row)(4))  'PND424.f424_Baht1 
            iFld(3).Text = Util.ChkNull(dT.Rows(Row)(5)) 'PND424.f424_Paid1'
            iFld(4).Text = Util.ChkNull(dT.Rows(Row)(6))  'PND424.f424_Baht2 
            iFld(5).Text = Util.ChkNull(dT.Rows(Row)(7))  'PND424.f424_Paid2 
            iFld(6).Text = Util.ChkNull(dT.Rows(Row)(8))  'PND424.f424_Baht3
            iFld(7).Text = Util.ChkNull(dT.Rows(Row)(9))  'PND424.f424_Paid3
            iFld(8).Text = Util.ChkNull(dT.Rows(Row)(10))  'PND424.f424_Baht4
            iFld(9).Text = Util.ChkNull(dT.Rows(Row)(11))  'PND424.f424_Paid4 
            iFld(10).Text = Util.ChkNull(dT.Rows(Row)(12))  'PND424.f424_Baht5
            iFld(11).Text = Util.ChkNull(dT.Rows(Row)(14))  'PND424.f424_Paid5
            ' Each amount's 10% credit goes 19 slots later, e.g. 5,000 in field 2 gives 500 in
            ' field 21. A zero or blank amount blanks both.
            For i = 0 To 11
                If iFld(i).ValueDbl <> 0 Then
                    iFld(i).SetFormat()
                    iFld(i + 19).Text = (iFld(i).ValueDbl * 0.1)
                    iFld(i + 19).SetFormat()
                Else
                    iFld(i).Text = ""
                    iFld(i + 19).Text = ""
                End If
            Next
            ' The dividend total and the tax total come from the form's txtSumDivd and txtTaxPay
            ' boxes rather than from summing slots 0 to 11.
            iFld(12).Text = txtSumDivd.Text
            iFld(31).Text = txtTaxPay.Text
            ' The spouse id comes from the first row, not from the data row, and fills both fields
            ' 34 and 35.
            iFld(34).Text = Util.ChkNull(dT.Rows(0)(1))   'PND424.f424_Spid 
            iFld(35).Text = iFld(34).Text
            ' Order matters: 14 needs 12 and 13, 18 needs 14 and 17, 33 needs 31 and 32.
            iFld(14).Text = iFld(12).ValueDbl - iFld(13).ValueDbl
            ' Slot 15 takes the credit total from txtSumTaxCrd, and slot 32 repeats it on the
            ' withholding side.
            iFld(15).Text = txtSumTaxCrd.ValueDbl
            iFld(32).Text = iFld(15).ValueDbl
            iFld(17).Text = iFld(15).ValueDbl - iFld(16).ValueDbl
            ' For example, 12 = 100,000 and 13 = 20,000 give 14 = 80,000; with 15 = 10,000 and 16
            ' = 2,000, slot 17 is 8,000 and slot 18 ends at 88,000.
            iFld(18).Text = iFld(14).ValueDbl + iFld(17).ValueDbl
            iFld(33).Text = iFld(31).ValueDbl + iFld(32).ValueDbl
            ' Formatting happens only after every derived value is computed, and only for fields
            ' that hold text.
            If iFld(12).Text <> "" Then iFld(12).SetFormat()
            If iFld(14).Text <> "" Then iFld(14).SetFormat()
            If iFld(15).Text <> "" Then iFld(15).Setformat()
            If iFld(17).Text <> "" Then iFld(17).setformat()
            If iFld(18).Text <> "" Then iFld(18).SetFormat()
            If iFld(31).Text <> "" Then iFld(31).SetFormat()
            If iFld(32).Text <> "" Then iFld(32).SetFormat()
            If iFld(33).Text <> "" Then iFld(33).SetFormat()
            ' Field 12 now has text, so the age-65 fields may need enabling.
            chkIncSpo()
        Else
            ' Fields 34 and 35 are left as they were.
            For i = 0 To 33
                ' Only slots 0 to 33 of the selected side are cleared.
                If Tflag = "Inc" Then
                    taxPayerInc(i).Text = ""
                Else
                    taxPayerSpo(i).Text = ""
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The result is that PND424 holds at most one row, built from Tb424.
    ''' </summary>
    Private Sub saveDB424()
        Dim db As New SQLiteDatabase("Config.ini")
        Dim Tsql As String
        Tsql = " SELECT f424_Nid FROM PND424 "
        db.SQLiteDatabase(Flag.DBPath)
        AddcolTB424()
        ' Every PND424 row is removed before the one new row is inserted. If Insert throws, the
        ' table stays empty and the error is only written to the console.
        db.ExecuteNonQuery("delete from PND424")
        Try
            AddcolTB424()
            db.Insert("PND424", Tb424)
        Catch ex As Exception
            Console.WriteLine(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counts filled value slots 0 to 33 only, so payer ids in 34 and 35 never make a page count as
    ''' entered; spouse fields count only when Flag.SpoHave is set.
    ''' </summary>
    Private Sub chkPageInput()
        Dim nText = 0
        For i = 0 To 33
            If taxPayerInc(i).Text <> "" Then nText += 1
            If Flag.SpoHave AndAlso taxPayerSpo(i).Text <> "" Then nText += 1
        Next
        pageInput = nText > 0
    End Sub

    Private Sub chkIncSpo()
        ' The flags are copied into form members before use, so the enable rules below read the
        ' latest Flag values each time this runs.
        getSpoIncomeType = Flag.SpoIncomeType
        getIncAgeOver = Flag.IncAgeOver
        getSpoAgeOver = Flag.SpoAgeOver
        ' ฝั่งคู่สมรสกรอกได้เมื่อรวมคำนวณภาษี (1, 3, 7); ช่องยกเว้น 65 ปีตามอายุ และเมื่อมีเงินปันผล
        btAddEditSpo.Enabled = getSpoIncomeType = 1 Or getSpoIncomeType = 3 Or getSpoIncomeType = 7
        ' And does not short-circuit, so both operands are always evaluated; a taxpayer over the
        ' age limit with field 12 empty still gets 13 and 16 disabled.
        taxPayerInc(13).Enabled = getIncAgeOver And taxPayerInc(12).Text <> ""
        taxPayerInc(16).Enabled = taxPayerInc(13).Enabled
        ' Spouse age fields also require btAddEditSpo to be enabled, so an income type outside 1,
        ' 3 and 7 disables them even when the spouse is over the age limit.
        taxPayerSpo(13).Enabled = btAddEditSpo.Enabled And getSpoAgeOver And taxPayerSpo(12).Text <> ""
        taxPayerSpo(16).Enabled = taxPayerSpo(13).Enabled
    End Sub

End Class
