' Fills numbered formula slots of the report control AxCryRep2 with figures for forms 406 and 407,
' read through SQLiteDatabase from the database at DBPath. Each method opens its own connection
' and runs aggregate queries on its form's detail table. It adds each main column to its matching
' "Spo" column and writes the result as "name = 'value'" text, with numbers formatted "##,##0.00"
' and missing values written as a single space. The two methods share only AxCryRep2 and DBPath:
' Frm406 writes from slot 401 upward and Frm407 from slot 501 upward.
Imports Material.DB
Imports Fenvevo.Net.Util
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class FrmSave
    Inherits Form

    ''' <summary>
    ''' Writes the 406 entries: the id, the figures for income code 602, up to two further grouped
    ''' income lines, and a grand total. Every entry goes to the next free slot, so the slot order
    ''' follows the order of the code below.
    ''' </summary>
    Private Sub Frm406()
        ' Each array holds two formula names, index 0 for the first grouped income row and index 1
        ' for the second, so at most two groups reach the report.
        Dim LsPayRate As String() = New String(1) {}, LsExpRate As String() = New String(1) {}, LscbPayFlag As String() = New String(1) {}, LscbExpFlag As String() = New String(1) {}, LstotIncExp As String() = New String(1) {}
        Dim LsExpRVal As String() = New String(1) {}
        Dim zDt As DataTable = New DataTable, zSql As String, zRowCount As Integer, LcGrendTolVal As Decimal, LbFlag As Boolean
        ' The counter is raised before each write, so the first slot used is 401.
        Dim LcPayTot As Decimal, LcExpTot As Decimal, LcNetTot As Decimal, LiSeqNo As Integer = 400
        Dim LcTot As Decimal, LcTotSpo As Decimal
        Dim db As New SQLiteDatabase(DBPath)

        LcGrendTolVal = 0

        ' The id comes from the first detail row: f406_Nid if set, else f406_NidSpo, else a blank.
        ' If the table is empty, no id entry is written and no slot is used.
        zDt = db.GetDataTable("Select * From PND406_DET")
        If zDt.Rows.Count > 0 Then
            If ChkNull(zDt.Rows(0)("f406_Nid")) <> "" Then
                LiSeqNo = LiSeqNo + 1
                AxCryRep2.Formulas(LiSeqNo) = "f406_Nid = '" & ChkNull(zDt.Rows(0)("f406_Nid")) & "'"
            Else
                If ChkNull(zDt.Rows(0)("f406_NidSpo")) <> "" Then
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f406_Nid = '" & ChkNull(zDt.Rows(0)("f406_NidSpo")) & "'"
                Else
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f406_Nid = ' '"
                End If
            End If
        End If


        ' An aggregate query with no GROUP BY returns exactly one row even when nothing matches.
        ' In that case every sum is null, so the Count check passes and the ChkNull tests below
        ' produce blanks.
        zSql = "Select sum(f406_Tot) as tot, sum(f406_TotSpo) as totSpo, sum(f406_Exp) as exp ,sum(f406_ExpSpo) as expSpo, sum(f406_Net) as net ,sum(f406_NetSpo) as netSpo,  f406_Nid,f406_PayFlag,f406_PayRate From PND406_DET where f406_IncCode = '602'"
        zDt = db.GetDataTable(zSql)
        If zDt.Rows.Count > 0 Then

            LcTot = 0 : LcTotSpo = 0
            If ChkNull(zDt.Rows(0)("tot")) <> "" Then LcTot = zDt.Rows(0)("tot")
            If ChkNull(zDt.Rows(0)("totSpo")) <> "" Then LcTotSpo = zDt.Rows(0)("totSpo")
            ' Main and spouse amounts are added after nulls become 0. For example, tot 1000 and
            ' totSpo 250.5 give 1250.5, which is written as "1,250.50".
            LcPayTot = CDec(LcTot + LcTotSpo)

            ' The slot is used whether a value or a blank is written, so later entries keep the
            ' same positions.
            LiSeqNo = LiSeqNo + 1
            If ChkNull(zDt.Rows(0)("tot")) <> "" Or ChkNull(zDt.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(LiSeqNo) = "f406_101 = '" & Format(LcPayTot, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(LiSeqNo) = "f406_101 = ' '"
            End If
            ' The checkbox pair is written only when an amount exists. A True PayFlag sets ckb_01
            ' to 0 and ckb_02 to 1, and a False one does the reverse.
            If ChkNull(zDt.Rows(0)("tot")) <> "" Or ChkNull(zDt.Rows(0)("totSpo")) <> "" Then
                LbFlag = ChkNTB(zDt.Rows(0)("f406_PayFlag"))
                If LbFlag Then
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f406_ckb_01 ='0'"
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f406_ckb_02 ='1'"
                Else
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f406_ckb_01 ='1'"
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f406_ckb_02 ='0'"
                End If
            End If

            LcTot = 0 : LcTotSpo = 0
            If ChkNull(zDt.Rows(0)("exp")) <> "" Then LcTot = zDt.Rows(0)("exp")
            If ChkNull(zDt.Rows(0)("expSpo")) <> "" Then LcTotSpo = zDt.Rows(0)("expSpo")
            LcExpTot = CDec(LcTot + LcTotSpo)
            LiSeqNo = LiSeqNo + 1
            If ChkNull(zDt.Rows(0)("exp")) <> "" Or ChkNull(zDt.Rows(0)("expSpo")) <> "" Then
                AxCryRep2.Formulas(LiSeqNo) = "f406_102 = '" & Format(LcExpTot, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(LiSeqNo) = "f406_102 = ' '"
            End If

            LcTot = 0 : LcTotSpo = 0
            If ChkNull(zDt.Rows(0)("net")) <> "" Then LcTot = zDt.Rows(0)("net")
            If ChkNull(zDt.Rows(0)("netSpo")) <> "" Then LcTotSpo = zDt.Rows(0)("netSpo")
            LcNetTot = CDec(LcTot + LcTotSpo)
            LiSeqNo = LiSeqNo + 1
            If ChkNull(zDt.Rows(0)("net")) <> "" Or ChkNull(zDt.Rows(0)("netSpo")) <> "" Then
                AxCryRep2.Formulas(LiSeqNo) = "f406_103 = '" & Format(LcNetTot, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(LiSeqNo) = "f406_103 = ' '"
            End If
            ' Only the net figure adds to the grand total; totals and expenses do not.
            LcGrendTolVal = LcGrendTolVal + LcNetTot

        End If
        ' Every other income code is grouped by pay flag, pay rate, expense rate and code, so each
        ' distinct combination becomes one row. The rows fill the two array positions in the order
        ' the query returns them.
        zSql = "Select sum(f406_Tot) as tot, sum(f406_TotSpo) as totSpo, sum(f406_Exp) as exp ,sum(f406_ExpSpo) as expSpo, sum(f406_Net) as net ,sum(f406_NetSpo) as netSpo,  f406_PayFlag,f406_PayRate,f406_IncCode From PND406_DET where f406_IncCode <> '602' group by  f406_PayFlag,f406_PayRate,f406_ExpRate , f406_IncCode "
        zDt = db.GetDataTable(zSql)

        LscbPayFlag(0) = "f406_ckb_03" : LscbPayFlag(1) = "f406_ckb_05" : LscbExpFlag(0) = "f406_ckb_04" : LscbExpFlag(1) = "f406_ckb_06"
        LstotIncExp(0) = "f406_104" : LstotIncExp(1) = "f406_107"
        LsExpRVal(0) = "f406_105" : LsExpRVal(1) = "f406_108"

        LsPayRate(0) = "f406_106" : LsPayRate(1) = "f406_109"
        LsExpRate(0) = "f406_Other_01" : LsExpRate(1) = "f406_Other_02"

        zRowCount = 0
        For Each R1 As DataRow In zDt.Rows
            ' Rows after the second are skipped entirely, so their net is also left out of the
            ' grand total. zRowCount still advances for them.
            If zRowCount < 2 Then
                If ChkNull(R1("tot")) <> "" Or ChkNull(R1("totSpo")) <> "" Then
                    ' zRowCount equals R1's position in zDt, so this reads R1's own pay flag.
                    LbFlag = ChkNTB(zDt.Rows(zRowCount)("f406_PayFlag"))
                    If LbFlag Then
                        LiSeqNo = LiSeqNo + 1
                        AxCryRep2.Formulas(LiSeqNo) = LscbPayFlag(zRowCount) & "='0'"
                        LiSeqNo = LiSeqNo + 1
                        AxCryRep2.Formulas(LiSeqNo) = LscbExpFlag(zRowCount) & "='1'"
                    Else
                        LiSeqNo = LiSeqNo + 1
                        AxCryRep2.Formulas(LiSeqNo) = LscbPayFlag(zRowCount) & "='1'"
                        LiSeqNo = LiSeqNo + 1
                        AxCryRep2.Formulas(LiSeqNo) = LscbExpFlag(zRowCount) & "='0'"
                    End If
                End If

                LcTot = 0 : LcTotSpo = 0
                If ChkNull(R1("tot")) <> "" Then LcTot = R1("tot")
                If ChkNull(R1("totSpo")) <> "" Then LcTotSpo = R1("totSpo")
                LcPayTot = CDec(LcTot + LcTotSpo)
                LiSeqNo = LiSeqNo + 1
                If ChkNull(R1("tot")) <> "" Or ChkNull(R1("totSpo")) <> "" Then
                    ' LstotIncExp, LsExpRVal and LsPayRate pick the total, expense and net field
                    ' names for this row's position.
                    AxCryRep2.Formulas(LiSeqNo) = LstotIncExp(zRowCount) & " = '" & Format(LcPayTot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(LiSeqNo) = LstotIncExp(zRowCount) & " = ' '"
                End If

                LcTot = 0 : LcTotSpo = 0
                If ChkNull(R1("exp")) <> "" Then LcTot = R1("exp")
                If ChkNull(R1("expSpo")) <> "" Then LcTotSpo = R1("expSpo")
                LcExpTot = CDec(LcTot + LcTotSpo)
                LiSeqNo = LiSeqNo + 1
                If ChkNull(R1("exp")) <> "" Or ChkNull(R1("expSpo")) <> "" Then
                    AxCryRep2.Formulas(LiSeqNo) = LsExpRVal(zRowCount) & " = '" & Format(LcExpTot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(LiSeqNo) = LsExpRVal(zRowCount) & " = ' '"
                End If

                LcTot = 0 : LcTotSpo = 0
                If ChkNull(R1("net")) <> "" Then LcTot = R1("net")
                If ChkNull(R1("netSpo")) <> "" Then LcTotSpo = R1("netSpo")
                LcNetTot = CDec(LcTot + LcTotSpo)
                LiSeqNo = LiSeqNo + 1
                If ChkNull(R1("net")) <> "" Or ChkNull(R1("netSpo")) <> "" Then
                    AxCryRep2.Formulas(LiSeqNo) = LsPayRate(zRowCount) & " = '" & Format(LcNetTot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(LiSeqNo) = LsPayRate(zRowCount) & " = ' '"
                End If
                LcGrendTolVal = LcGrendTolVal + LcNetTot
                ' The income code has its single quotes doubled so it stays inside the SQL
                ' literal. Each matching exprate row writes the same Other field into a new slot,
                ' with "..." appended to the description.
                Dim Dt1 As DataTable = db.GetDataTable("Select desc From exprate Where code = '" & Replace(ChkNull(R1("f406_IncCode")), "'", "''") & "'")
                For Each R2 As DataRow In Dt1.Rows
                    LiSeqNo = LiSeqNo + 1
                    If ChkNull(R2("desc")) <> "" Then
                        AxCryRep2.Formulas(LiSeqNo) = LsExpRate(zRowCount) & " = '" & R2("desc") & "...'"
                    Else
                        AxCryRep2.Formulas(LiSeqNo) = LsExpRate(zRowCount) & " = ' '"
                    End If
                Next
            End If
            ' Advances for every row, so the test above counts rows seen, not rows written.
            zRowCount = zRowCount + 1
        Next

        ' The grand total is the 602 net plus the net of the first two groups. For example, 500 +
        ' 300 + 200 gives "1,000.00". It is written only if the detail table has any row;
        ' otherwise a blank is written.
        LiSeqNo = LiSeqNo + 1
        If db.GetDataTable("Select * From PND406_DET").Rows.Count > 0 Then
            AxCryRep2.Formulas(LiSeqNo) = "f406_110 = '" & Format(LcGrendTolVal, "##,##0.00") & "'"
        Else
            AxCryRep2.Formulas(LiSeqNo) = "f406_110 = ' '"
        End If


    End Sub

    ''' <summary>
    ''' Writes the 407 entries for income code 700 starting at slot 501, in the same style as Frm406
    ''' but with one fixed income line and no grouped rows.
    ''' </summary>
    Private Sub Frm407()
        Dim LcPayTot As Decimal, LcExpTot As Decimal, LcNetTot As Decimal
        Dim LiSeqNo As Integer = 500
        Dim db As New SQLiteDatabase(DBPath)
        Dim dt1 As DataTable = New DataTable, zSql As String, LbFlag As Boolean
        Dim LcTot As Decimal, LcTotSpo As Decimal


        ' Without GROUP BY this returns one row even when no 700 row exists. The block below
        ' therefore always runs, and null columns turn into blanks.
        zSql = "Select sum(f407_Tot) as tot, sum(f407_TotSpo) as totSpo, sum(f407_Exp) as exp ,sum(f407_ExpSpo) as expSpo, sum(f407_Net) as net ,sum(f407_NetSpo) as netSpo,  f407_IncCode,f407_Nid,f407_NidSpo,f407_PayFlag,f407_PayRate  From PND407_DET where f407_IncCode = '700'"
        dt1 = db.GetDataTable(zSql)
        If dt1.Rows.Count > 0 Then
            ' Same fallback as for 406: f407_Nid, else f407_NidSpo, else a blank.
            If ChkNull(dt1.Rows(0)("f407_Nid")) <> "" Then
                LiSeqNo = LiSeqNo + 1
                AxCryRep2.Formulas(LiSeqNo) = "f407_Nid = '" & ChkNull(dt1.Rows(0)("f407_Nid")) & "'"
            Else
                If ChkNull(dt1.Rows(0)("f407_NidSpo")) <> "" Then
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f407_Nid = '" & ChkNull(dt1.Rows(0)("f407_NidSpo")) & "'"
                Else
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f407_Nid = ' '"
                End If
            End If


            LcTot = 0 : LcTotSpo = 0
            If ChkNull(dt1.Rows(0)("tot")) <> "" Then LcTot = dt1.Rows(0)("tot")
            If ChkNull(dt1.Rows(0)("totSpo")) <> "" Then LcTotSpo = dt1.Rows(0)("totSpo")
            LcPayTot = CDec(LcTot + LcTotSpo)

            LiSeqNo = LiSeqNo + 1
            If ChkNull(dt1.Rows(0)("tot")) <> "" Or ChkNull(dt1.Rows(0)("totSpo")) <> "" Then
                AxCryRep2.Formulas(LiSeqNo) = "f407_101 = '" & Format(LcPayTot, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(LiSeqNo) = "f407_101 = ' '"
            End If
            ' Checkbox pair as in Frm406, written only when a total exists. A True PayFlag gives 0
            ' and 1.
            If ChkNull(dt1.Rows(0)("tot")) <> "" Or ChkNull(dt1.Rows(0)("totSpo")) <> "" Then
                LbFlag = ChkNTB(dt1.Rows(0)("f407_PayFlag"))
                If LbFlag Then
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f407_ckb_01 ='0'"
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f407_ckb_02 ='1'"
                Else
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f407_ckb_01 ='1'"
                    LiSeqNo = LiSeqNo + 1
                    AxCryRep2.Formulas(LiSeqNo) = "f407_ckb_02 ='0'"
                End If
            End If


            LcTot = 0 : LcTotSpo = 0
            If ChkNull(dt1.Rows(0)("exp")) <> "" Then LcTot = dt1.Rows(0)("exp")
            If ChkNull(dt1.Rows(0)("expSpo")) <> "" Then LcTotSpo = dt1.Rows(0)("expSpo")
            LcExpTot = CDec(LcTot + LcTotSpo)
            LiSeqNo = LiSeqNo + 1
            If ChkNull(dt1.Rows(0)("exp")) <> "" Or ChkNull(dt1.Rows(0)("expSpo")) <> "" Then
                AxCryRep2.Formulas(LiSeqNo) = "f407_102 = '" & Format(LcExpTot, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(LiSeqNo) = "f407_102 = ' '"
            End If

            LcTot = 0 : LcTotSpo = 0
            If ChkNull(dt1.Rows(0)("net")) <> "" Then LcTot = dt1.Rows(0)("net")
            If ChkNull(dt1.Rows(0)("netSpo")) <> "" Then LcTotSpo = dt1.Rows(0)("netSpo")
            LcNetTot = CDec(LcTot + LcTotSpo)
            LiSeqNo = LiSeqNo + 1
            If ChkNull(dt1.Rows(0)("net")) <> "" Or ChkNull(dt1.Rows(0)("netSpo")) <> "" Then
                AxCryRep2.Formulas(LiSeqNo) = "f407_103 = '" & Format(LcNetTot, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(LiSeqNo) = "f407_103 = ' '"
            End If
            ' Looks up the description for the code taken from the aggregate row and writes
            ' f407_Other_01 once per matching exprate row, without the "..." suffix that Frm406
            ' adds.
            Dim Dt2 As DataTable = db.GetDataTable("Select desc From exprate Where code = '" & Replace(ChkNull(dt1.Rows(0)("f407_IncCode")), "'", "''") & "'")
            For Each R2 As DataRow In Dt2.Rows
                LiSeqNo = LiSeqNo + 1
                If ChkNull(R2("desc")) <> "" Then
                    AxCryRep2.Formulas(LiSeqNo) = "f407_Other_01 = '" & R2("desc") & "'"
                Else
                    AxCryRep2.Formulas(LiSeqNo) = "f407_Other_01 = ' '"
                End If
            Next
            ' Sums the net totals from PND407_Mas and writes f407_103 a second time in a later
            ' slot, after the detail-based value written above. The sum is taken over the whole
            ' master table, with no filter by income code.
            dt1 = db.GetDataTable("Select sum(f407_TotNet) as totNet,  sum(f407_TotNetSpo) as totNetSpo From PND407_Mas")
            If dt1.Rows.Count > 0 Then
                LcTot = 0 : LcTotSpo = 0
                If ChkNull(dt1.Rows(0)("totNet")) <> "" Then LcTot = dt1.Rows(0)("totNet")
                If ChkNull(dt1.Rows(0)("totNetSpo")) <> "" Then LcTotSpo = dt1.Rows(0)("totNetSpo")
                ' For example, totNet 800 and totNetSpo 200 give "1,000.00". If both sums are
                ' null, a blank is written instead.
                LcNetTot = CDec(LcTot + LcTotSpo)
                LiSeqNo = LiSeqNo + 1
                If ChkNull(dt1.Rows(0)("totNet")) <> "" Or ChkNull(dt1.Rows(0)("totNetSpo")) <> "" Then
                    AxCryRep2.Formulas(LiSeqNo) = "f407_103 = '" & Format(LcNetTot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(LiSeqNo) = "f407_103 = ' '"
                End If
            End If
        End If
    End Sub
End Class
