' Holds the application-wide state shared across the program's forms: the filer record inc, the
' spouse record spo, the navigation menu, the list of selected deductions and the income
' dictionaries, plus paths and flags. The read-only properties read fields of inc and spo
' directly, so both records must be assigned before any of those properties is read. Each Ex*
' property asks ExListSelect whether ExList holds an enabled entry with a given code. IncomeType90
' and IncomeType91 classify the active NaviMenu entries by index.
Imports iControlNavi

Module Flag
    ''' <summary>
    ''' Both constants are passed as the title argument of Msg.Show, and Human's ID checks use
    ''' problem for every rejection they report.
    ''' </summary>
    Public Const warning As String = "ข้อความแจ้งเตือน"
    Public Const problem As String = "ข้อความปฏิเสธ"

    Public type As String
    Public client As String
    Public clientVer As String
    Public version As String
    Public Edit As Boolean
    Public Saved As Boolean
    ''' <summary>
    ''' Filer record. ChkHumanID_Income_Alert compares entered IDs against its _id, so it must be
    ''' assigned before that check runs with IncomeFlag True.
    ''' </summary>
    Public inc As Inc
    Public SPChk2558 As String = "การยื่นแบบแสดงรายการภาษีเงินได้บุคคลธรรมดาสำหรับ ห้างหุ้นส่วนสามัญ คณะบุคคลที่มิใช่นิติบุคคล วิสาหกิจชุมชนตาม พ.ร.บ.ส่งเสริมวิสาหกิจชุมชน พ.ศ.2548 ที่รองรับการยื่นรายงานบัญชีรับ-จ่ายของห้างหุ้นส่วนสามัญและคณะบุคคลที่มิใช่นิติบุคคล ท่านสามารถยื่นแบบฯได้ ณ สำนักงานสรรพากรพื้นที่สาขา กรมสรรพากรขออภัยในความไม่สะดวกมา ณ ที่นี้ "
    ''' <summary>
    ''' Spouse record. NidSpo and the Spo* properties other than SpoHave read it directly, so they
    ''' throw while it is Nothing.
    ''' </summary>
    Public spo As Spo
    Public InCal, InSave As Integer
    Public ErrStatus As Boolean
    Public InDisc As Integer
    ''' <summary>
    ''' Reads the married flag from the filer record inc, not from spo, so it works even before spo
    ''' is assigned.
    ''' </summary>
    Public ReadOnly Property SpoHave() As Boolean
        Get
            Return inc._married
        End Get
    End Property

    Public ReadOnly Property Nid() As String
        Get
            Return inc._id
        End Get
    End Property
    Public ReadOnly Property NidSpo() As String
        Get
            Return spo._id
        End Get
    End Property

    Public ReadOnly Property SpoIncomeType() As Double
        Get
            Return spo._incomeType
        End Get
    End Property
    Public ReadOnly Property SpoType() As Integer
        Get
            Return spo._status
        End Get
    End Property
    Public ReadOnly Property SpoAlien() As Boolean
        Get
            Return spo._alien
        End Get
    End Property
    Public ReadOnly Property SpoCountryCode() As String
        Get
            Return spo._nationId
        End Get
    End Property
    ''' <summary>
    ''' Returns the filer's _status as Double, while SpoType returns the spouse's _status as
    ''' Integer.
    ''' </summary>
    Public ReadOnly Property IncType() As Double
        Get
            Return inc._status
        End Get
    End Property
    Public ReadOnly Property IncAgeOver() As Boolean
        Get
            Return inc._ageOver
        End Get
    End Property
    Public ReadOnly Property SpoAgeOver() As Boolean
        Get
            Return spo._ageOver
        End Get
    End Property
    Public ReadOnly Property FormType() As Integer
        Get
            Return inc._sendType
        End Get
    End Property
    ''' <summary>
    ''' Returns True when at least one ExList entry has this CodeID and EFlag set. It returns False
    ''' both when no entry has the code and when the only matches are switched off, since ok is
    ''' never assigned. ExList must not be Nothing.
    ''' </summary>
    Private Function ExListSelect(ByVal code As String) As Boolean
        Dim ok As Boolean
        Dim [ENum] = From k As ExtenClass In ExList Where k.CodeID = code And k.EFlag = True
        If [ENum].Count > 0 Then Return True
        Return ok
    End Function
    ''' <summary>
    ''' True when every active menu entry has index 1, 13 or 16. With active indexes 1 and 13 the
    ''' counts give 1+1+0 = 2 = 2, so it is True. Adding an active index 5 gives 2 &lt; 3, so it is
    ''' False. It is also True when no entry is active, because 0 = 0.
    ''' </summary>
    Public Function IncomeType91() As Boolean
        Dim [ENum] = From c In NaviMenu Where c.index = 1 And c.Status = True
        Dim ENum2 = From c In NaviMenu Where c.index = 13 And c.Status = True
        Dim ENum3 = From c In NaviMenu Where c.index = 16 And c.Status = True
        Dim ENum0 = From c In NaviMenu Where c.Status = True
        If [ENum].Count + ENum2.Count + ENum3.Count = ENum0.Count Then Return True
        Return False
    End Function
    ''' <summary>
    ''' The three index groups are disjoint subsets of the active entries, so their sum can never
    ''' exceed ENum0.Count. This test is therefore the exact opposite of IncomeType91, and exactly
    ''' one of the two is True for any menu state.
    ''' </summary>
    Public Function IncomeType90() As Boolean
        Dim [ENum] = From c In NaviMenu Where c.index = 1 And c.Status = True
        Dim ENum2 = From c In NaviMenu Where c.index = 13 And c.Status = True
        Dim ENum3 = From c In NaviMenu Where c.index = 16 And c.Status = True
        Dim ENum0 = From c In NaviMenu Where c.Status = True
        If ENum0.Count > [ENum].Count + ENum2.Count + ENum3.Count Then Return True
        Return False
    End Function
    Public xtest As Dictionary(Of String, iControl1)
    Public I65Dic As Dictionary(Of String, IncomeClass.x65)
    ''' <summary>
    ''' Zeroes _65Inc and _65Spo on every entry whose _SFC equals Fc. Despite the name, the entries
    ''' stay in I65Dic. The query is evaluated as the loop runs, and only the values' members
    ''' change, not the dictionary itself.
    ''' </summary>
    Public Sub I65DicRemove(ByVal Fc As String)
        Dim [ENum] = From f In I65Dic Where f.Value._SFC = Fc
        For Each m In [ENum]
            m.Value._65Inc = 0
            m.Value._65Spo = 0
        Next

    End Sub
    Public ExListAll As List(Of ExtenStatus)
    ''' <summary>
    ''' Source for every Ex* property below. It must be filled before any of them is read.
    ''' </summary>
    Public ExList As List(Of ExtenClass)
    ''' <summary>
    ''' Drives IncomeType90 and IncomeType91 through each entry's index and Status.
    ''' </summary>
    Public NaviMenu As List(Of iControlNavi.Navi)
    Public IncList As Dictionary(Of String, Inclist)
    Public AppPath As String
    Public DBPath As String
    Public Income_1 As Boolean
    Public Income_2 As Boolean
    Public LTF As Boolean
    Public RMF As Boolean
    Public ExC1 As Boolean
    Public ExC2 As Boolean
    Public ExC3 As Boolean
    Public ExC4 As Boolean
    Public ExC5 As Boolean
    Public ExcPrvdFundInc As String
    Public ExcPrvdFundSpo As String
    Public TaxExpPerson As Double
    Public TaxExpSpo As Double
    Public ReChangeOn_SelectIncome_Ex As Boolean
    Public ReChangeOn_SelectIncome_In As Boolean
    ''' <summary>
    ''' Each Ex* property reruns ExListSelect on every read, so results follow later changes to
    ''' ExList. The code string must match an entry's CodeID exactly as written here.
    ''' </summary>
    Public ReadOnly Property ExSon() As Boolean
        Get
            Return ExListSelect("son")
        End Get
    End Property
    Public ReadOnly Property Ex65Year() As Boolean
        Get
            Return ExListSelect("65y")
        End Get

    End Property
    Public ReadOnly Property ExHome() As Boolean
        Get
            Return ExListSelect("home")
        End Get
    End Property
    Public ReadOnly Property ExSport() As Boolean
        Get
            Return ExListSelect("sport")
        End Get
    End Property
    Public ReadOnly Property ExDonate() As Boolean
        Get
            Return ExListSelect("donate")
        End Get
    End Property
    Public ReadOnly Property ExInsurance() As Boolean
        Get
            Return ExListSelect("Insurance")
        End Get
    End Property
    Public ReadOnly Property ExRMF() As Boolean
        Get
            Return ExListSelect("RMF")
        End Get

    End Property
    Public ReadOnly Property ExLTF() As Boolean
        Get
            Return ExListSelect("LTF")
        End Get
    End Property
    Public ReadOnly Property ExSocial() As Boolean
        Get
            Return ExListSelect("SocialInsurance")
        End Get
    End Property
    Public ReadOnly Property ExOTop() As Boolean
        Get
            Return ExListSelect("OTop")
        End Get
    End Property
    Public ReadOnly Property ExDECTravel() As Boolean
        Get
            Return ExListSelect("DECTravel")
        End Get
    End Property
    Public ReadOnly Property ExSongkran() As Boolean
        Get
            Return ExListSelect("Songkran")
        End Get
    End Property
    Public ReadOnly Property ExSaving() As Boolean
        Get
            Return ExListSelect("saving")
        End Get
    End Property
    Public ReadOnly Property ExCCTV() As Boolean
        Get
            Return ExListSelect("BuyCCTV")
        End Get
    End Property
    Public ReadOnly Property ExDebit() As Boolean
        Get
            Return ExListSelect("DebitCard")
        End Get
    End Property
    Public ReadOnly Property ExHomeRepair() As Boolean
        Get
            Return ExListSelect("HomeRepairFlood")
        End Get
    End Property
    Public ReadOnly Property ExCarRepair() As Boolean
        Get
            Return ExListSelect("CarRepairFlood")
        End Get
    End Property
    Public ReadOnly Property ExBuyHealth() As Boolean
        Get
            Return ExListSelect("BuyHealthInsurance")
        End Get
    End Property
    ''' <summary>
    ''' Like the others, it is False both when no FloodDonation entry exists and when that entry
    ''' exists with EFlag off.
    ''' </summary>
    Public ReadOnly Property ExFloodDonat() As Boolean
        Get
            Return ExListSelect("FloodDonation")
        End Get
    End Property

End Module
