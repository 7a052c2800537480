' Supports saving and printing the form's data. The user picks a target folder, which fills in a
' dated JSON file name and a matching txt name; the save and print buttons stay enabled only while
' both the folder and the file name are set. setFP reads the Firstpage, Country and TaxCal90
' tables from the SQLite file at Flag.DBPath and writes each value as a numbered formula string
' into the AxCryRep2 report control. TargetFolder is shared between SelectFolder and the folder
' link, and NamePerson and NamePersonSpo keep the names that setFP builds.
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports Material.DB
Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

#Region "event"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes FrmMain rather than only this form.
        FrmMain.Close()
    End Sub
    ''' <summary>
    ''' Runs on every text change of either box, so clearing the folder or the name turns both
    ''' buttons off again.
    ''' </summary>
    Private Sub btEnable(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDirPath.TextChanged, txtFileName.TextChanged
        If txtFileName.Text <> "" And txtDirPath.Text <> "" Then
            btSave.Enabled = True
            btPrint.Enabled = True
        Else
            btSave.Enabled = False
            btPrint.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the name as Nid, then the eight-digit yyyyMMdd date, then "90" or "91" for the income
    ''' type, then FormType minus one, then ".Json". For example, with IncomeType90 False and
    ''' FormType 2, the tail after the date is "911.Json".
    ''' </summary>
    Public Function getFileName() As String
        Dim DateSet As Date
        Dim DateSave As String
        DateSet = Date.Now
        DateSave = DateSet.ToString("yyyyMMdd")

        Dim TxpType As String
        If Flag.IncomeType90 = True Then
            TxpType = "90"
        Else
            TxpType = "91"
        End If

        ' The date string has no slashes, so the Replace and Trim leave the eight digits
        ' unchanged.
        getFileName = Flag.Nid & Trim(Replace(DateSave, "/", "")) & TxpType & (Flag.FormType - 1) & ".Json"
    End Function

    Private Sub lbLinkDir_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbLinkDir.LinkClicked
        ' TargetFolder is set by SelectFolder, so the link opens the folder that was last chosen.
        Call Process.Start("explorer.exe", TargetFolder)
    End Sub
    Function SelectFolder() As Boolean
        Dim FolderCls As FolderBrowserDialog = New FolderBrowserDialog
        Dim DiaLogRes As DialogResult
        With FolderCls
            .RootFolder = Environment.SpecialFolder.Desktop
            ' The dialog starts at the desktop and shows a prompt asking for the folder where the
            ' data files will be stored.
            .Description = "กําหนดไดเร็กทอรี่สําหรับจัดเก็บแฟ้มข้อมูล"
        End With
        DiaLogRes = FolderCls.ShowDialog
        If DiaLogRes = Windows.Forms.DialogResult.OK Then
            TargetFolder = FolderCls.SelectedPath
            ' Setting txtDirPath and txtFileName raises TextChanged, so btEnable enables Save and
            ' Print once both are filled.
            txtDirPath.Text = TargetFolder
            txtFileName.Text = getFileName()
            ' The txt name reuses the JSON name with its extension text swapped, for example
            ' "...911.Json" becomes "...911.txt".
            txtName.Text = Replace(getFileName, "Json", "txt")
            lbLinkDir.Text = txtDirPath.Text
            Return True
        Else
            ' Clearing the boxes on cancel makes btEnable disable both buttons. TargetFolder keeps
            ' its previous value.
            txtDirPath.Text = ""
            txtFileName.Text = ""
            lbLinkDir.Text = ""
            txtName.Text = ""
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the value as a Decimal, or 0 when the conversion throws (for example on DBNull or
    ''' non-numeric text), so callers can treat a missing amount as zero.
    ''' </summary>
    Function ChkNTO(ByVal obj As Object) As Decimal
        Try
            ChkNTO = CDec(obj)

        Catch ex As Exception
            ChkNTO = 0
        End Try
    End Function
    ''' <summary>
    ''' Returns the value as a Boolean, or False when the conversion throws.
    ''' </summary>
    Function ChkNTB(ByVal obj As Object) As Boolean
        Try
            ChkNTB = CBool(obj)

        Catch ex As Exception
            ChkNTB = False
        End Try
    End Function
#End Region
#Region "function"
    ''' <summary>
    ''' Loads the first-page and tax data into AxCryRep2.Formulas. Each entry is a string of the
    ''' form "name = 'value'", stored at consecutive indices starting at 1.
    ''' </summary>
    Private Sub setFP()
        Dim StrSql As String
        Dim TmpNamePerson As String
        Dim TmpNamePersonSpo As String
        Dim SpoBirthDate As String
        Dim BirthDate As String

        StrSql = "select * from Firstpage "
        TmpNamePerson = ""
        TmpNamePersonSpo = ""
        SpoBirthDate = ""
        BirthDate = ""

        Dim db As SQLiteDatabase
        db = New SQLiteDatabase(Flag.DBPath)
        Dim i As Integer
        Dim dr1 As DataTable
        ' The index is not reset inside the loop, so each further Firstpage row appends after the
        ' previous row's formulas, and the tax formula follows the last one.
        i = 0
        dr1 = New DataTable
        For Each dr As DataRow In db.GetDataTable(StrSql).Rows
            i = i + 1

            AxCryRep2.Formulas(i) = "100fp1_Pin   = '" & Util.ChkNull(dr!fp1_Pin) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "101fp1_BirthDate   = '" & Util.ChkNull(dr!fp1_BirthDate) & "'"
            ' The full name joins first, middle and last names with two spaces, skipping any empty
            ' part.
            If Util.ChkNull(dr!fp1_Name) <> "" Then
                TmpNamePerson = Util.ChkNull(dr!fp1_Name)
            End If
            If Util.ChkNull(dr!fp1_Mname) <> "" Then
                TmpNamePerson = TmpNamePerson & "  " & Util.ChkNull(dr!fp1_Mname)
            End If
            If Util.ChkNull(dr!fp1_Sname) <> "" Then
                TmpNamePerson = TmpNamePerson & "  " & Util.ChkNull(dr!fp1_sname)
            End If
            ' NamePerson and NamePersonSpo are fields, so the built names remain available after
            ' this method returns.
            NamePerson = TmpNamePerson
            i = i + 1
            AxCryRep2.Formulas(i) = "102NameLN = '" & TmpNamePerson & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_103 ='" & Util.ChkNull(dr!fp1_StatusCode) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_103_0 ='" & Util.ChkNull(dr!fp1_TxpStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_103_1 ='" & Util.ChkNull(dr!fp1_TxpStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_103_2 ='" & Util.ChkNull(dr!fp1_TxpStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_104 ='" & Util.ChkNull(dr!fp1_StatusCode) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_105 ='" & Util.ChkNull(dr!fp1_StatusCode) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_106 ='" & Util.ChkNull(dr!fp1_StatusCode) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_107 ='" & Util.ChkNull(dr!fp1_StatusCode) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_StatusCode_108 ='" & Util.ChkNull(dr!fp1_StatusCode) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_IndcForm_103 ='" & Util.ChkNull(dr!fp1_IndcForm) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_IndcForm_103_2 ='" & Util.ChkNull(dr!fp1_IndcForm) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_MarryStatus_101 ='" & Util.ChkNull(dr!fp1_MarryStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_MarryStatus_102 ='" & Util.ChkNull(dr!fp1_MarryStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_MarryStatus_103 ='" & Util.ChkNull(dr!fp1_MarryStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_MarryStatus_104 ='" & Util.ChkNull(dr!fp1_MarryStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoPin   = '" & Util.ChkNull(dr!fp1_SpoPin) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoBirthdate   = '" & Util.ChkNull(dr!fp1_SpoBirthdate) & "'"
            ' The spouse title is joined directly to the first name with no separator; the middle
            ' and last names follow with two spaces each.
            If Util.ChkNull(dr!fp1_SpoTitle) = "" Then
            Else
                TmpNamePersonSpo = Util.ChkNull(dr!fp1_SpoTitle)
            End If
            If Util.ChkNull(dr!fp1_SpoName) = "" Then
            Else
                TmpNamePersonSpo = TmpNamePersonSpo + Util.ChkNull(dr!fp1_SpoName)
            End If
            If Util.ChkNull(dr!fp1_SpoMname) = "" Then
            Else
                TmpNamePersonSpo = TmpNamePersonSpo & "  " & Util.ChkNull(dr!fp1_SpoMname)
            End If
            If Util.ChkNull(dr!fp1_SpoSname) = "" Then
            Else
                TmpNamePersonSpo = TmpNamePersonSpo & "  " & Util.ChkNull(dr!fp1_SpoSname)
            End If
            NamePersonSpo = TmpNamePersonSpo
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_NameLNSpo = '" & TmpNamePersonSpo & "'"

            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_101_1 ='" & Util.ChkNull(dr!fp1_SpoFrmStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_101_2 ='" & Util.ChkNull(dr!fp1_SpoFrmStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_101_3 ='" & Util.ChkNull(dr!fp1_SpoFrmStatus) & "'"
            ' Derived flag: '1' when the spouse status is 1, 2 or 7, otherwise '0'. Status 3 or 4
            ' sets the 102 flag below instead.
            If Util.ChkNull(dr!fp1_SpoFrmStatus) = "1" Or Util.ChkNull(dr!fp1_SpoFrmStatus) = "2" Or Util.ChkNull(dr!fp1_SpoFrmStatus) = "7" Then
                i = i + 1
                AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_101 ='1'"
            Else
                i = i + 1
                AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_101 ='0'"
            End If

            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_102_1 ='" & Util.ChkNull(dr!fp1_SpoFrmStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_102_2 ='" & Util.ChkNull(dr!fp1_SpoFrmStatus) & "'"
            If Util.ChkNull(dr!fp1_SpoFrmStatus) = "3" Or Util.ChkNull(dr!fp1_SpoFrmStatus) = "4" Then
                i = i + 1
                AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_102 ='1'"
            Else
                i = i + 1
                AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_102 ='0'"
            End If
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_103 ='" & Util.ChkNull(dr!fp1_SpoFrmStatus) & "'"
            i = i + 1
            AxCryRep2.Formulas(i) = "fp1_SpoFrmStatus_104 ='" & Util.ChkNull(dr!fp1_SpoFrmStatus) & "'"

            i = i + 1
            AxCryRep2.Formulas(i) = "fp_SpoPassNo ='" & Util.ChkNull(dr!fp1_SpoPassNo) & "'"
            ' Single quotes in the country code are doubled so the code can be placed inside the
            ' quoted SQL literal.
            dr1 = db.GetDataTable("select nation,formal From Country Where code ='" & Util.ChkNull(Replace(dr!fp1_SpoForNo & "", "'", "''") & "'"))
            ' When no country row matches, neither the nation nor the country formula is written
            ' and the index does not advance. An empty column is written as a single space.
            If dr1.Rows.Count > 0 Then
                i = i + 1
                If Util.ChkNull(dr1.Rows(0).Item("nation")) <> "" Then
                    AxCryRep2.Formulas(i) = "fp_SpoNation ='" & Util.ChkNull(dr1.Rows(0).Item("nation")) & "'"
                Else
                    AxCryRep2.Formulas(i) = "fp_SpoNation =' '"
                End If
                i = i + 1
                If Util.ChkNull(dr1.Rows(0).Item("formal")) <> "" Then
                    AxCryRep2.Formulas(i) = "fp_SpoCountry ='" & Util.ChkNull(dr1.Rows(0).Item("formal")) & "'"
                Else
                    AxCryRep2.Formulas(i) = "fp_SpoCountry =' '"
                End If
            End If
        Next
        'ยอดภาษีอากร
        Dim Rates As Decimal
        dr1 = db.GetDataTable(" Select TaxC_IndcTotTax,TaxC_NetTotTax From TaxCal90 ")
        If dr1.Rows.Count > 0 Then
            ' A zero or unconvertible TaxC_IndcTotTax sends the net tax to fp_AssGrty; any other
            ' value sends it to fp_OvrGrty. Only one of the two formulas is set.
            Rates = ChkNTO(dr1.Rows(0).Item("TaxC_IndcTotTax"))
            If Rates = 0 Then
                i = i + 1
                ' The "##,##0.00" format shows thousands separators and two decimals, so 12345.6
                ' becomes "12,345.60".
                AxCryRep2.Formulas(i) = "fp_AssGrty ='" & Format(ChkNTO(dr1.Rows(0).Item("TaxC_NetTotTax")), "##,##0.00") & "'"
            Else
                i = i + 1
                AxCryRep2.Formulas(i) = "fp_OvrGrty ='" & Format(ChkNTO(dr1.Rows(0).Item("TaxC_NetTotTax")), "##,##0.00") & "'"
            End If
        End If
    End Sub

#End Region
End Class
