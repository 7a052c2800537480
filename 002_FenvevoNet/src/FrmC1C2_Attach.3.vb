' Collects the form's income and tax input controls into two parallel 40-slot arrays, taxPayer for
' the controls whose names end in Inc and taxPayerSpo for those ending in Spo, so a slot number
' means the same field in both. fldToArr fills the arrays. getIndex and Clear read them, so
' fldToArr must run first. Both repoint the shared iFld field at one array or the other. ClearAll
' skips the arrays and walks the panels inside FlowLayoutPanel1 directly.
Imports Material.Design
Partial Public Class FrmC1C2_Attach
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' These Spo-side currency inputs are declared WithEvents so that Handles clauses can bind to
    ''' their events. fldToArr puts each one in a fixed slot of taxPayerSpo, for example
    ''' txtSalarySpo at 6 and txtNetSpo at 29.
    ''' </summary>
    Public WithEvents txtSalarySpo As Material.Design.iTextCurrency
    Public WithEvents txtTotalExpSpo As Material.Design.iTextCurrency
    Public WithEvents txtExp2Spo As Material.Design.iTextCurrency
    Public WithEvents txtBalancExp1Spo As Material.Design.iTextCurrency
    Public WithEvents txtExp1Spo As Material.Design.iTextCurrency
    Public WithEvents txtSaBaseSpo As Material.Design.iTextCurrency
    Public WithEvents txtSaTotalSpo As Material.Design.iTextCurrency
    Public WithEvents txtSaSpo As Material.Design.iTextCurrency
    Public WithEvents txtWthSpo As Material.Design.iTextCurrency
    Public WithEvents txtTaxOvrSpo As Material.Design.iTextCurrency
    Public WithEvents txtTaxFrSpo As Material.Design.iTextCurrency
    Public WithEvents txtIncomeSpo As Material.Design.iTextCurrency
    Public WithEvents txtExpAmtSpo As Material.Design.iTextCurrency
    Public WithEvents txtTaxAppdSpo As Material.Design.iTextCurrency
    Public WithEvents txtNetSpo As Material.Design.iTextCurrency


    ''' <summary>
    ''' Fills slots 0 to 39 of both arrays in the same order, so slot n holds the Inc control and
    ''' the Spo control for one field; getIndex reads each slot's Name.
    ''' </summary>
    Private Sub fldToArr()

        taxPayer(0) = txtNameEmpyr1Inc 'ชื่อนายจ้าง
        taxPayer(1) = txtYEmpyr1Inc    'ปี พ.ศ.
        taxPayer(2) = txtNameEmpyr2Inc 'ชื่อนายจ้าง2
        taxPayer(3) = txtYEmpyr2Inc    'ปี พ.ศ.
        taxPayer(4) = txtNameEmpyr3Inc 'ชื่อนายจ้าง3
        taxPayer(5) = txtYEmpyr3Inc    'ปี พ.ศ.
        taxPayer(6) = txtSalaryInc    'เงินเดือน ฯลฯ
        taxPayer(7) = txtPFInc        'เงินสะสมกองทุนสำรองเลี้ยงชีพ
        taxPayer(8) = txtLawInc       'เฉพาะส่วนที่เกินสิทธิตามกฎหมาย
        taxPayer(9) = txtTotalInc     'รวม
        taxPayer(10) = txtOterInc     'อื่น ๆ
        taxPayer(11) = txtTotalAInc   'รวม(ก)+(ข)

        taxPayer(12) = txtExpAge65Inc
        taxPayer(13) = txtBalanceInc
        ' Slots 14, 15, 20 and 22 hold the ckb controls; Clear's TextBox filter passes over any of
        ' these that is not a TextBox.
        taxPayer(14) = ckbSaLastMInc
        taxPayer(15) = ckbAverInc
        taxPayer(16) = txtSaInc       'รายได้พึงประเมินเงินเดือน
        taxPayer(17) = txtSaYearInc
        taxPayer(18) = txtSaTotalInc  'รวมเงินเดือนฯลฯ
        taxPayer(19) = txtSaBaseInc

        taxPayer(20) = ckbPayFInc
        taxPayer(21) = txtSaYear2Inc
        taxPayer(22) = ckbAver2Inc
        taxPayer(23) = txtExp1Inc      'ค่าใช้จ่าย(ก)
        taxPayer(24) = txtBalancExp1Inc
        taxPayer(25) = txtExp2Inc       'ค่าใช้จ่าย(ข)
        taxPayer(26) = txtTotalExpInc   'รวมค่าใช้จ่าย
        taxPayer(27) = txtIncomeInc     'เงินได้พึงประเมิน
        taxPayer(28) = txtExpAmtInc     'จำนวนเงินค่าใช้จ่าย
        taxPayer(29) = txtNetInc        'เงินได้หลักหักค่าใช้จ่าย
        taxPayer(30) = txtTaxFrInc      'ยกเว้นภาษีข้าราชการบำนาญ
        taxPayer(31) = txtWthInc        'หักจ่าย
        taxPayer(32) = txtTaxAppdInc    'ภาษีที่ชำระแล้ว
        taxPayer(33) = txtTaxOvrInc     'ชำระเกิน(ไม่ได้ขอคืน)
        taxPayer(34) = txtTotRetAmtInc  'รวมยอดที่ขอคืน
        taxPayer(35) = txtRetAmtInc     'จำนวนขอคืน
        taxPayer(36) = txtOther1Inc     'อื่นๆ
        taxPayer(37) = txtRet1Inc       'จำนวนขอคืน
        taxPayer(38) = txtOther2Inc     'อื่นๆ
        taxPayer(39) = txtRet2Inc       'จำนวนขอคืน

        '---------------------------------

        taxPayerSpo(0) = txtNameEmpyr1Spo 'ชื่อนายจ้าง
        ' This block mirrors the Inc block slot for slot, so a field added or moved must go at the
        ' same index in both blocks.
        taxPayerSpo(1) = txtYEmpyr1Spo    'ปี พ.ศ.
        taxPayerSpo(2) = txtNameEmpyr2Spo 'ชื่อนายจ้าง2
        taxPayerSpo(3) = txtYEmpyr2Spo    'ปี พ.ศ.
        taxPayerSpo(4) = txtNameEmpyr3Spo 'ชื่อนายจ้าง3
        taxPayerSpo(5) = txtYEmpyr3Spo    'ปี พ.ศ.
        taxPayerSpo(6) = txtSalarySpo    'เงินเดือน ฯลฯ
        taxPayerSpo(7) = txtPFSpo        'เงินสะสมกองทุนสำรองเลี้ยงชีพ
        taxPayerSpo(8) = txtLawSpo       'เฉพาะส่วนที่เกินสิทธิตามกฎหมาย
        taxPayerSpo(9) = txtTotalSpo     'รวม
        taxPayerSpo(10) = txtOterSpo     'อื่น ๆ
        taxPayerSpo(11) = txtTotalASpo   'รวม(ก)+(ข)

        taxPayerSpo(12) = txtExpAge65Spo
        taxPayerSpo(13) = txtBalanceSpo
        taxPayerSpo(14) = ckbSaLastMSpo
        taxPayerSpo(15) = ckbAverSpo
        taxPayerSpo(16) = txtSaSpo       'รายได้พึงประเมินเงินเดือน
        taxPayerSpo(17) = txtSaYearSpo
        taxPayerSpo(18) = txtSaTotalSpo  'รวมเงินเดือนฯลฯ
        taxPayerSpo(19) = txtSaBaseSpo

        taxPayerSpo(20) = ckbPayFSpo
        taxPayerSpo(21) = txtSaYear2Spo
        taxPayerSpo(22) = ckbAver2Spo
        taxPayerSpo(23) = txtExp1Spo      'ค่าใช้จ่าย(ก)
        taxPayerSpo(24) = txtBalancExp1Spo
        taxPayerSpo(25) = txtExp2Spo       'ค่าใช้จ่าย(ข)
        taxPayerSpo(26) = txtTotalExpSpo   'รวมค่าใช้จ่าย
        taxPayerSpo(27) = txtIncomeSpo     'เงินได้พึงประเมิน
        taxPayerSpo(28) = txtExpAmtSpo     'จำนวนเงินค่าใช้จ่าย
        taxPayerSpo(29) = txtNetSpo        'เงินได้หลักหักค่าใช้จ่าย
        taxPayerSpo(30) = txtTaxFrSpo      'ยกเว้นภาษีข้าราชการบำนาญ
        taxPayerSpo(31) = txtWthSpo        'หักจ่าย
        taxPayerSpo(32) = txtTaxAppdSpo    'ภาษีที่ชำระแล้ว
        taxPayerSpo(33) = txtTaxOvrSpo     'ชำระเกิน(ไม่ได้ขอคืน)
        taxPayerSpo(34) = txtTotRetAmtSpo  'รวมยอดที่ขอคืน
        taxPayerSpo(35) = txtRetAmtSpo     'จำนวนขอคืน

        taxPayerSpo(36) = txtOther1Spo     'อื่นๆ
        taxPayerSpo(37) = txtRet1Spo       'จำนวนขอคืน
        taxPayerSpo(38) = txtOther2Spo     'อื่นๆ
        taxPayerSpo(39) = txtRet2Spo       'จำนวนขอคืน
    End Sub

    ''' <summary>
    ''' The last three characters of the name choose the array, then slots 0 to 39 are scanned for
    ''' an exact Name match. For example, "txtNetSpo" gives suffix "Spo", selects taxPayerSpo and
    ''' returns 29.
    ''' </summary>
    Private Function getIndex(fldName As String) As Integer
        Dim rtnVal As Integer
        Dim suffix As String = Microsoft.VisualBasic.Right(fldName, 3)

        If suffix = "Inc" Then
            iFld = taxPayer
        ElseIf suffix = "Spo" Then
            iFld = taxPayerSpo
        End If
        ' The suffix is empty only when fldName is empty, and then the scan is skipped.
        If suffix <> "" Then
            For i As Integer = 0 To 39
                If fldName = iFld(i).Name Then
                    rtnVal = i
                    Exit For
                End If
            Next
        End If

        ' rtnVal keeps its default of 0 when no slot matches, the same value returned for a match
        ' at slot 0.
        Return rtnVal
    End Function

    ''' <summary>
    ''' Clears each TextBox that is a direct child of a Panel in FlowLayoutPanel1; text boxes nested
    ''' deeper are not reached.
    ''' </summary>
    Private Sub ClearAll(index As Integer)
        For Each pnl As Panel In FlowLayoutPanel1.Controls.OfType(Of Panel)()
            For Each fld As Object In pnl.Controls.OfType(Of TextBox)()
                ' This call is late bound because fld is typed Object.
                fld.clear()

            Next
        Next

    End Sub

    ''' <summary>
    ''' Empties the Text of each TextBox in taxPayer, then in taxPayerSpo, and leaves iFld pointing
    ''' at taxPayerSpo.
    ''' </summary>
    Private Sub Clear()

        iFld = taxPayer
        For Each fld As Object In iFld.OfType(Of TextBox)()
            fld.Text = ""
        Next

        iFld = taxPayerSpo
        For Each fld2 As Object In iFld.OfType(Of TextBox)()
            fld2.Text = ""
        Next

    End Sub


End Class
