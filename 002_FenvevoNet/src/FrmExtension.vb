' Builds the form for deduction and exemption entries that apply after expenses, for both the
' income earner and the spouse, with a header control at the top of a flow layout panel. The
' constructor sets up the header and the empty control lists, then starts SelectExc on a
' background STA thread and returns without waiting for it. SelectExc fills the TaxD_ string
' fields from SQLite in edit mode only, and always fills the decimal limit and income totals.
' Because these fields are written on that thread, any code that reads them must wait for
' LoadThread. Check65 runs separately: it reads two age-related totals and shows warning W0003 for
' the earner or the spouse when a total falls below 190000.
Partial Public Class FrmExten : Inherits Form

#Region "Declare control"

    'รายการลดหย่อน

    'รายการหัก
    Dim Dbl4058Person, Dbl4058Wife As Decimal

    ''' <summary>
    ''' Every BLe flag in this group starts as True, so code that reads them sees True until some
    ''' assignment clears it.
    ''' </summary>
    Dim BLeMoneyInsuranceWife As Boolean = True ' จำนวนเงิน เบี้ยประกันชีวิต 
    Dim BLeMoneyInsurancePerson As Boolean = True 'จำนวนเงิน เบี้ยประกันชีวิต 

    Dim BLeMoneyBamnanWife As Boolean = True ' จำนวนเงิน เบี้ยประกัน บำนาญ
    Dim BLeMoneyBamnanPerson As Boolean = True ' จำนวนเงิน เบี้ยประกัน บำนาญ

    Dim BLeInsSpo As Boolean = True

    Dim BLeLoanPerson As Boolean = True, BLeLoanWife As Boolean = True  'Loan
    Dim BLeLTFPerson As Boolean = True, BLeLTFWife As Boolean = True 'กองทุนรวมเพื่อความยั่งยืน
    Dim BLeRMFPerson As Boolean = True, BLeRMFWife As Boolean = True 'กองทุนรวมเพื่อการเลี้ยงชีพ
    Dim BLeSocialPerson As Boolean = True, BLeSocialWife As Boolean = True 'เบี้ยประกันสังคม
    ''' <summary>
    ''' Both 401 texts start as empty strings rather than Nothing.
    ''' </summary>
    Dim Str401_Inc As String = "", Str401_Spo As String = "" 'ข้อความ 401

    '------------------------Other eStream---------------------------------'


    Dim DblCCTV, DblLimitCCTV, DblCCTVSpo, DblLimitCCTVSpo As Decimal, BLeCCTV, BLeCCTVSpo As Boolean
    Dim DblLimitBuyHealth As Decimal
    Dim DblLimitBuyHealthSpo As Decimal
    Dim DblInsurance, DblInsuranceSpo As Decimal

#End Region


#Region "Declare Object"

    Dim ExCount, InxSm, InxE1 As Integer
    Dim ChkSelect As Boolean
    ''' <summary>
    ''' Created in New and added to MainLayoutPanel before any other control.
    ''' </summary>
    Dim Header As iHeadControl

    Dim tIns As iControlExtenSimple
    Dim tIns1 As iControlExtenSimple

#End Region


#Region "Method"

#Region "Declare String"

    ''' <summary>
    ''' Most TaxD_ fields start as "", so they are not Nothing even when SelectExc skips the
    ''' edit-mode load.
    ''' </summary>
    Private TaxD_PmAllw As String = ""
    Private TaxD_AllwSpo As String = ""
    ''' <summary>
    ''' This field has no initializer, so it stays Nothing unless SelectExc runs with Flag.Edit set.
    ''' The same applies to TaxD_SsfAmtSpoSelf and TaxD_ChdAmtSpo.
    ''' </summary>
    Private TaxD_ChdAmt As String

    Private TaxD_DadAmt As String = ""
    Private TaxD_MomAmt As String = ""
    Private TaxD_DadPin As String = ""
    Private TaxD_MomPin As String = ""
    Private TaxD_DadPinH As String = ""
    Private TaxD_MomPinH As String = ""
    Private TaxD_Health As String = ""
    Private TaxD_InsAmt As String = ""
    Private TaxD_RetireInsAmt As String = ""
    Private TaxD_PvdAmt As String = ""
    Private TaxD_RmfAmt As String = ""
    Private TaxD_LtfAmt As String = ""
    Private TaxD_Loan As String = ""
    Private TaxD_SsfAmt As String = ""
    Private TaxD_SumAmt As String = ""

    Private TaxD_Travel As String = ""
    Private TaxD_RealEState As String = ""
    Private TaxD_RealEStateAmt As String = ""
    Private TaxD_BuyGift As String = ""
    Private TaxD_Saving As String = ""
    Private TaxD_SongkranTravel As String = ""
    Private TaxD_DECTravel As String = ""
    Private TaxD_OTop As String = ""
    Private TaxD_HomeRepairs As String = ""
    Private TaxD_CarRepairs As String = ""
    Private TaxD_BuyHealthIS As String = ""
    Private TaxD_BuyCCTV As String = ""
    Private TaxD_DebitCard As String = ""

    Private TaxD_SsfAmtSpoSelf As String

    Private TaxD_ChdAmtSpo As String
    Private TaxD_DadAmtSpo As String = ""
    Private TaxD_MomAmtSpo As String = ""
    Private TaxD_DadPinSpo As String = ""
    Private TaxD_MomPinSpo As String = ""
    Private TaxD_DadPinHSpo As String = ""
    Private TaxD_MomPinHSpo As String = ""
    Private TaxD_HealthSpo As String = ""
    Private TaxD_InsAmtSpo As String = ""
    Private TaxD_RetireInsAmtSpo As String = ""
    Private TaxD_PvdAmtSpo As String = ""
    Private TaxD_RmfAmtSpo As String = ""
    Private TaxD_LtfAmtSpo As String = ""
    Private TaxD_LoanSpo As String = ""
    Private TaxD_SsfAmtSpo As String = ""
    Private TaxD_SumAmtSpo As String = ""

    Private TaxD_TravelSpo As String = ""
    Private TaxD_RealEStateSpo As String = ""
    Private TaxD_RealEStateAmtSpo As String = ""
    Private TaxD_BuyGiftSpo As String = ""
    Private TaxD_SavingSpo As String = ""
    Private TaxD_SongkranTravelSpo As String = ""
    Private TaxD_DECTravelSpo As String = ""
    Private TaxD_OTopSpo As String = ""
    Private TaxD_HomeRepairsSpo As String = ""
    Private TaxD_CarRepairsSpo As String = ""
    Private TaxD_BuyHealthISSpo As String = ""
    Private TaxD_BuyCCTVSpo As String = ""
    Private TaxD_DebitCardSpo As String = ""

    ''' <summary>
    ''' Starts at -1, a value that no zero-based index can take.
    ''' </summary>
    Private inx_ictrl_acc As Integer = -1
    ''' <summary>
    ''' Holds the thread started in New that runs SelectExc.
    ''' </summary>
    Private LoadThread As Threading.Thread

#End Region


    ''' <summary>
    ''' Loads saved entries and totals from the SQLite database at Flag.DBPath, using its own
    ''' database object because it runs on the loader thread. Each query loops over every row and
    ''' overwrites the same fields, so with several rows the last row's values remain. With no rows
    ''' the fields keep whatever they held before.
    ''' </summary>
    Private Sub SelectExc()

        Dim db As New Material.DB.SQLiteDatabase("Config.ini")
        Dim SQL, SqlExcept As String
        ' The object is built from Config.ini and then pointed at Flag.DBPath, so every query
        ' below runs against that path.
        db.SQLiteDatabase(Flag.DBPath)

        ' Outside edit mode the TaxD_ fields keep their initial values; only the three total
        ' queries further down run.
        If Flag.Edit Then
            SQL = "select * from taxdeduction "
            For Each rowTaxD As DataRow In db.GetDataTable(SQL).Rows

                TaxD_ChdNum = ChkNull(rowTaxD("TaxD_ChdNum"))

                'รายการยกเว้นภาษี ผู้มีเงินได้
                TaxD_ChdAmt = ChkNull(rowTaxD("TaxD_ChdAmt"))
                TaxD_DadAmt = ChkNull(rowTaxD("TaxD_DadAmt"))
                TaxD_MomAmt = ChkNull(rowTaxD("TaxD_MomAmt"))
                TaxD_DadPin = ChkNull(rowTaxD("TaxD_DadPin"))
                TaxD_MomPin = ChkNull(rowTaxD("TaxD_MomPin"))
                TaxD_DadPinH = ChkNull(rowTaxD("TaxD_DadPinH"))
                TaxD_MomPinH = ChkNull(rowTaxD("TaxD_MomPinH"))
                TaxD_Health = ChkNull(rowTaxD("TaxD_Health"))
                TaxD_InsAmt = ChkNull(rowTaxD("TaxD_InsAmt"))
                TaxD_RetireInsAmt = ChkNull(rowTaxD("TaxD_RetireInsAmt"))
                TaxD_PvdAmt = ChkNull(rowTaxD("TaxD_PvdAmt"))
                TaxD_RmfAmt = ChkNull(rowTaxD("TaxD_RmfAmt"))
                TaxD_LtfAmt = ChkNull(rowTaxD("TaxD_LtfAmt"))
                TaxD_Loan = ChkNull(rowTaxD("TaxD_Loan"))
                TaxD_SsfAmt = ChkNull(rowTaxD("TaxD_SsfAmt"))
                TaxD_SumAmt = ChkNull(rowTaxD("TaxD_SumAmt"))

                TaxD_PmAllw = ChkNull(rowTaxD("TaxD_PmAllw"))
                TaxD_AllwSpo = ChkNull(rowTaxD("TaxD_AllwSpo"))

                ' This spouse field is read here, ahead of the spouse group below, and is still
                ' filled in the same pass.
                TaxD_ChdAmtSpo = ChkNull(rowTaxD("TaxD_ChdAmtSpo"))
                'รายการยกเว้นภาษี คู่สมรส
                TaxD_DadAmtSpo = ChkNull(rowTaxD("TaxD_DadAmtSpo"))
                TaxD_MomAmtSpo = ChkNull(rowTaxD("TaxD_MomAmtSpo"))
                TaxD_DadPinSpo = ChkNull(rowTaxD("TaxD_DadPinSpo"))
                TaxD_MomPinSpo = ChkNull(rowTaxD("TaxD_MomPinSpo"))
                TaxD_DadPinHSpo = ChkNull(rowTaxD("TaxD_DadPinHSpo"))
                TaxD_MomPinHSpo = ChkNull(rowTaxD("TaxD_MomPinHSpo"))
                TaxD_HealthSpo = ChkNull(rowTaxD("TaxD_HealthSpo"))
                TaxD_InsAmtSpo = ChkNull(rowTaxD("TaxD_InsAmtSpo"))
                TaxD_RetireInsAmtSpo = ChkNull(rowTaxD("TaxD_RetireInsAmtSpo"))
                TaxD_PvdAmtSpo = ChkNull(rowTaxD("TaxD_PvdAmtSpo"))
                TaxD_RmfAmtSpo = ChkNull(rowTaxD("TaxD_RmfAmtSpo"))
                TaxD_LtfAmtSpo = ChkNull(rowTaxD("TaxD_LtfAmtSpo"))
                TaxD_LoanSpo = ChkNull(rowTaxD("TaxD_LoanSpo"))
                TaxD_SsfAmtSpo = ChkNull(rowTaxD("TaxD_SsfAmtSpo"))
                TaxD_SumAmtSpo = ChkNull(rowTaxD("TaxD_SumAmtSpo"))
                ''-----------------------อื่นๆ eStream------------------------'

                'ผู้มีเงินได้
                TaxD_Travel = ChkNull(rowTaxD("TaxD_Travel"))
                TaxD_TravelSpo = ChkNull(rowTaxD("TaxD_TravelSpo"))
                TaxD_Saving = ChkNull(rowTaxD("TaxD_Saving"))
                TaxD_SavingSpo = ChkNull(rowTaxD("TaxD_SavingSpo"))
                TaxD_SongkranTravel = ChkNull(rowTaxD("TaxD_SongkranTravel"))
                TaxD_SongkranTravelSpo = ChkNull(rowTaxD("TaxD_SongkranTravelSpo"))
                TaxD_DECTravel = ChkNull(rowTaxD("TaxD_DECTravel"))
                TaxD_DECTravelSpo = ChkNull(rowTaxD("TaxD_DECTravelSpo"))
                TaxD_OTop = ChkNull(rowTaxD("TaxD_OTop"))
                TaxD_OTopSpo = ChkNull(rowTaxD("TaxD_OTopSpo"))
                TaxD_RealEState = ChkNull(rowTaxD("TaxD_RealEState"))
                TaxD_RealEStateSpo = ChkNull(rowTaxD("TaxD_RealEStateSpo"))
                TaxD_RealEStateAmt = ChkNull(rowTaxD("TaxD_RealEStateAmt"))
                TaxD_RealEStateAmtSpo = ChkNull(rowTaxD("TaxD_RealEStateAmtSpo"))
                TaxD_BuyGift = ChkNull(rowTaxD("TaxD_BuyGift"))
                TaxD_BuyGiftSpo = ChkNull(rowTaxD("TaxD_BuyGiftSpo"))
                TaxD_HomeRepairs = ChkNull(rowTaxD("TaxD_HomeRepairs"))
                TaxD_HomeRepairsSpo = ChkNull(rowTaxD("TaxD_HomeRepairsSpo"))
                TaxD_CarRepairs = ChkNull(rowTaxD("TaxD_CarRepairs"))
                TaxD_CarRepairsSpo = ChkNull(rowTaxD("TaxD_CarRepairsSpo"))
                TaxD_BuyHealthIS = ChkNull(rowTaxD("TaxD_BuyHealthIS"))
                TaxD_BuyHealthISSpo = ChkNull(rowTaxD("TaxD_BuyHealthISSpo"))
                TaxD_BuyCCTV = ChkNull(rowTaxD("TaxD_BuyCCTV"))
                TaxD_BuyCCTVSpo = ChkNull(rowTaxD("TaxD_BuyCCTVSpo"))
                TaxD_DebitCard = ChkNull(rowTaxD("TaxD_DebitCard"))
                TaxD_DebitCardSpo = ChkNull(rowTaxD("TaxD_DebitCardSpo"))

                ' TaxD_SsfAmtSpoSelf is read only here, so outside edit mode it stays Nothing.
                TaxD_SsfAmtSpoSelf = ChkNull(rowTaxD("TaxD_SsfAmtSpoSelf"))

            Next
        End If


        'CCTV
        SqlExcept = "select * from SumTrueExp5TO8"
        ' The totals are converted with Convert.ToDecimal; a value it cannot parse raises an
        ' exception on the loader thread and stops the remaining loads.
        For Each rowTaxD As DataRow In db.GetDataTable(SqlExcept).Rows

            ' TotExp and TotExpSpo become the CCTV limits for the earner and the spouse.
            DblLimitCCTV = Convert.ToDecimal(ChkNull(rowTaxD("TotExp")))
            DblLimitCCTVSpo = Convert.ToDecimal(ChkNull(rowTaxD("TotExpSpo")))

        Next

        'BuyGoods  
        SqlExcept = "select * from SumAllExp5TO8"
        For Each rowTaxD As DataRow In db.GetDataTable(SqlExcept).Rows

            ' Exp and ExpSpo become the debit card limits for the earner and the spouse.
            DblLimitDebitCard = Convert.ToDecimal(ChkNull(rowTaxD("Exp")))
            DblLimitDebitCardSpo = Convert.ToDecimal(ChkNull(rowTaxD("ExpSpo")))

        Next

        'Credit
        SqlExcept = "select * from SumIncome5TO8"
        For Each rowTaxD As DataRow In db.GetDataTable(SqlExcept).Rows

            ' IncIncome and SpoIncome become the earner and spouse amounts held in the Dbl4058
            ' fields.
            Dbl4058Person = Convert.ToDecimal(ChkNull(rowTaxD("IncIncome")))
            Dbl4058Wife = Convert.ToDecimal(ChkNull(rowTaxD("SpoIncome")))

        Next


    End Sub
    ''' <summary>
    ''' Builds the header and the empty control lists, then starts the loader thread. The
    ''' constructor returns before the TaxD_ fields and limits are loaded.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        'ส่วนหัว
        Header = New iHeadControl("รายการลดหย่อนและยกเว้นหลังจากหักค่าใช้จ่าย", True)
        ' Shows both column titles and moves the income title to x = 510.
        With Header
            .lbIncTitle.Visible = True
            .lbSpoTitle.Visible = True
            .lbIncTitle.Left = 510
        End With
        ' A FlowLayoutPanel places controls in the order they are added, so adding the header
        ' first keeps it above any rows added later.
        MainLayoutPanel.Controls.Add(Header)

        'ประกาศตัวแปร 
        T0L = New List(Of iControlExtenSimple)
        ' The control lists are created empty here, before the loader thread starts.
        T1L = New List(Of iControlExtenChild7)
        T2L = New List(Of iControlExtenParent)
        T3L = New List(Of iControlExtenSimple)
        TAL = New List(Of iControlExtenSimple)
        TBL = New List(Of iControlExtenRealEstate)

        ' SelectExc runs on this background thread; the constructor does not wait for it, and
        ' FrmExten_Activated joins it before it reads the TaxD_ fields or the limits.
        Dim t As New Threading.Thread(AddressOf SelectExc)
        LoadThread = t
        ' The apartment state must be set before Start; .NET throws if it is changed after the
        ' thread is running.
        t.SetApartmentState(Threading.ApartmentState.STA)
        ' As a background thread it does not keep the process alive once the foreground threads
        ' end.
        t.IsBackground = True
        t.Start()

    End Sub

    ''' <summary>
    ''' Reads the totals from sum_Person65 and sum_Wife65 and warns when an age-over flag is set but
    ''' the total is below 190000. Each total defaults to 0, so an empty result with the flag set
    ''' also produces the warning.
    ''' </summary>
    Private Sub Check65()
        Dim db As New Material.DB.SQLiteDatabase("Config.ini")
        Dim _sqlexec As String = ""
        Dim DblPerson65 As Decimal = 0
        Dim DblWife65 As Decimal = 0

        db.SQLiteDatabase(Flag.DBPath)
        _sqlexec = "select total from sum_Person65   "
        ' The query runs once for the row count and again to read the value. Only the first row's
        ' total is used, and it is converted to Decimal on assignment.
        If db.GetDataTable(_sqlexec).Rows.Count > 0 Then

            DblPerson65 = db.GetDataTable(_sqlexec).Rows(0).Item("total")

        End If
        _sqlexec = "select total from sum_Wife65   "
        If db.GetDataTable(_sqlexec).Rows.Count > 0 Then
            DblWife65 = db.GetDataTable(_sqlexec).Rows(0).Item("total")

        End If

        ' For example, if IncAgeOver is set and the total is 150000, W0003 is shown with the
        ' earner label. A total of exactly 190000 shows nothing, because the test is a strict
        ' less-than.
        If Flag.IncAgeOver Then
            If DblPerson65 < 190000 Then
                Msg.Show("W0003", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            End If
        End If

        ' The spouse check applies only to SpoIncomeType "1", "3" or "7". For example, type "2"
        ' skips the warning even when SpoAgeOver is set.
        If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Or Flag.SpoIncomeType = "7" Then
            If Flag.SpoAgeOver Then
                If DblWife65 < 190000 Then
                    ' Shows the same W0003 message as for the earner, with the spouse label in
                    ' place of the earner label.
                    Msg.Show("W0003", "คู่สมรส", "ข้อความปฏิเสธ")
                End If
            End If
        End If


    End Sub

#End Region

    Private Sub InitializeComponent()
        Me.MainLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.BackColor = System.Drawing.Color.White
        Me.MainLayoutPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainLayoutPanel.Location = New System.Drawing.Point(12, 12)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        Me.MainLayoutPanel.Size = New System.Drawing.Size(903, 438)
        Me.MainLayoutPanel.TabIndex = 0
        '
        'FrmExten
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 746)
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.Name = "FrmExten"
        Me.ResumeLayout(False)

    End Sub

End Class
