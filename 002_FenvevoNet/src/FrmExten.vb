' Loads income and deduction totals from an SQLite database into Decimal fields of the form,
' checks them against income conditions, and builds child controls inside a flow panel. SelectData
' and SelectDataAttach fill the person and Spo/Wife totals that ValidateOnDemand reads, so both
' must run before validation or it sees zeros or stale values. Validation reports a failure by
' showing one message and setting Flag.ErrStatus. The two CreateObjExtenChild routines keep a
' caller-owned control list and MainLayoutPanel in step with Flag.ExList, wiring each new
' control's ValueChange to SumExp and PinChange to ChkPinDup.
Imports Material.DB
Imports Material.Utility

Partial Public Class FrmExten
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainLayoutPanel As System.Windows.Forms.FlowLayoutPanel

    ''' <summary>
    ''' Totals shared across the methods. SelectData sets each to 0 before its query, so a table
    ''' with no row leaves 0 rather than an earlier value.
    ''' </summary>
    Dim DblSumWife, DblSumPerson, DblExpPerson, DblExpWife, DblPayPerson, DblPayWife As Decimal
    ''' <summary>
    ''' DblSelect and DblSelectSpo come from the employer table in SelectDataAttach and decide
    ''' several branches of ValidateOnDemand. The Dbl401 values are filled by SelectData.
    ''' </summary>
    Dim Dbl401Person, Dbl401Wife, DblSelect, DblSelectSpo As Decimal
    Dim Dbl4028Person, Dbl4028Wife As Decimal
    ''' <summary>
    ''' Child count text for the type-7 controls. While it is Nothing, VB string comparison treats
    ''' it as equal to "", so CreateObjExtenChild7 skips parsing it.
    ''' </summary>
    Private TaxD_ChdNum As String

    Private Sub SelectData()
        Dim sql As New SQLiteDatabase("Config.ini")
        Dim sqlDb As New SQLiteDatabase(Flag.DBPath)
        Dim forSQL As String = ""
        ' The object is built from the config file and then pointed at Flag.DBPath by this call.
        ' Every query below goes through it.
        sql.SQLiteDatabase(Flag.DBPath)
        DblSumPerson = 0
        forSQL = "select total from sum_Person   "
        ' Each lookup runs its query twice, once for the row count and once for the value, and
        ' reads only the first row.
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            DblSumPerson = sql.GetDataTable(forSQL).Rows(0).Item("total")
        End If

        DblSumWife = 0
        forSQL = "select total from sum_Wife   "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            DblSumWife = sql.GetDataTable(forSQL).Rows(0).Item("total")
        End If


        DblExpPerson = 0
        forSQL = "select total from sum_except  "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            DblExpPerson = sql.GetDataTable(forSQL).Rows(0).Item("total")
        End If

        DblExpWife = 0
        forSQL = "select total from sum_exceptspo  "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            DblExpWife = sql.GetDataTable(forSQL).Rows(0).Item("total")
        End If

        DblPayPerson = 0
        forSQL = "select total from PayPerson15  "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            ' The refused 40(2) amount is subtracted only when PayPerson15 has a row and the
            ' PND4012 value is not null. For example, a total of 300000 with f401_QpdInc of 50000
            ' leaves 250000.
            DblPayPerson = sql.GetDataTable(forSQL).Rows(0).Item("total")
            'ตรวจสอบการปฏิเสธเก็บภาษี 40(2)
            Dim refDt As DataTable = sql.GetDataTable("select f401_QpdInc from PND4012")
            If refDt.Rows.Count > 0 Then
                If Not IsDBNull(refDt(0).Item(0)) Then
                    DblPayPerson -= Convert.ToDecimal(refDt(0).Item(0))
                End If
            End If
        End If

        DblPayWife = 0
        forSQL = "select total from PayWife15  "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            ' Same adjustment for the Spo side, using f401_QpdIncSpo.
            DblPayWife = sql.GetDataTable(forSQL).Rows(0).Item("total")
            'ตรวจสอบการปฏิเสธเก็บภาษี 40(2)
            Dim refDt As DataTable = sql.GetDataTable("select f401_QpdIncSpo from PND4012")
            If refDt.Rows.Count > 0 Then
                If Not IsDBNull(refDt(0).Item(0)) Then
                    DblPayWife -= Convert.ToDecimal(refDt(0).Item(0))
                End If
            End If
        End If

        Dbl401Person = 0
        forSQL = "select f401_Inc from PND4012  "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            ' Str401_Inc gets the text of f401_Inc when it is non-empty and "" otherwise. It keeps
            ' its prior value when PND4012 has no row. ValidateOnDemand tests it together with
            ' DblSelect.
            If ChkNull(sql.GetDataTable(forSQL).Rows(0).Item("f401_Inc")) <> "" Then
                Dbl401Person = sql.GetDataTable(forSQL).Rows(0).Item("f401_Inc")
                Str401_Inc = ChkNull(sql.GetDataTable(forSQL).Rows(0).Item("f401_Inc"))
            Else
                Str401_Inc = ""
            End If

        End If


        Dbl401Wife = 0
        forSQL = "select f401_IncSpo from PND4012  "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            If ChkNull(sql.GetDataTable(forSQL).Rows(0).Item("f401_IncSpo")) <> "" Then
                Dbl401Wife = sql.GetDataTable(forSQL).Rows(0).Item("f401_IncSpo")
                Str401_Spo = ChkNull(sql.GetDataTable(forSQL).Rows(0).Item("f401_IncSpo"))
            Else
                Str401_Spo = ""
            End If
        End If


        Dbl4028Person = 0
        forSQL = "select total from sum_Person90  "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            Dbl4028Person = sql.GetDataTable(forSQL).Rows(0).Item("total")
        End If

        Dbl4028Wife = 0
        forSQL = "select total from sum_Wife90 "
        If sql.GetDataTable(forSQL).Rows.Count > 0 Then
            Dbl4028Wife = sql.GetDataTable(forSQL).Rows(0).Item("total")
        End If

    End Sub


    Private Sub SelectDataAttach()
        Dim sql As New SQLiteDatabase("Config.ini")

        Dim dblNum As String = ""
        Dim dblNum01 As String = ""
        Dim SqlEmployer As String = "SELECT TotNet , TotNetSpo FROM employer  "

        ' Switches the connection to Flag.DBPath before querying, as in SelectData.
        sql.SQLiteDatabase(Flag.DBPath)

        If (sql.GetDataTable(SqlEmployer).Rows.Count > 0) Then

            dblNum = ChkNull(sql.GetDataTable(SqlEmployer).Rows(0).Item("TotNet"))
            dblNum01 = ChkNull(sql.GetDataTable(SqlEmployer).Rows(0).Item("TotNetSpo"))

            ' An empty TotNet leaves DblSelect at whatever it held before. Only a missing employer
            ' row resets both values to 0.
            If dblNum <> "" Then
                DblSelect = sql.GetDataTable(SqlEmployer).Rows(0).Item("TotNet")
            End If

            If dblNum01 <> "" Then
                DblSelectSpo = sql.GetDataTable(SqlEmployer).Rows(0).Item("TotNetSpo")
            End If
        Else
            dblNum = ""
            dblNum01 = ""
            DblSelect = 0
            DblSelectSpo = 0
        End If

    End Sub

    ''' <summary>
    ''' Relies on SelectData and SelectDataAttach having run first. The ElseIf chain shows at most
    ''' one message, for the first condition that holds. It signals failure only by setting
    ''' Flag.ErrStatus to True and never sets it back to False.
    ''' </summary>
    Public Overloads Function ValidateOnDemand() As Boolean

        Dim CountIncome, CountIncomeSpo As Decimal
        CountIncome = 0
        CountIncomeSpo = 0

        Dim sqlDb As New SQLiteDatabase("Config.ini")
        sqlDb.SQLiteDatabase(Flag.DBPath)
        'รายได้คนอื่นๆ
        Dim sqlStr As String = "select IncomeInc26,IncomeSpo26 from IncomeC42Other "
        Dim dt As DataTable = sqlDb.GetDataTable(sqlStr)

        ' With no IncomeC42Other row, the counted income stays 0, so the comparisons below use the
        ' pay totals alone.
        If dt.Rows.Count > 0 Then
            CountIncome = ChkNTO(dt.Rows(0).Item("IncomeInc26"))
            CountIncomeSpo = ChkNTO(dt.Rows(0).Item("IncomeSpo26"))
        End If

        Dim dbl408Inc As Decimal = 0
        Dim dbl408IncSpo As Decimal = 0
        sqlStr = "select f408R_Inc,f408L_Inc,f408R_IncSpo,f408L_IncSpo from LTFRMF "
        Dim dtLtfrmf As DataTable = sqlDb.GetDataTable(sqlStr)
        If dtLtfrmf.Rows.Count > 0 Then
            ' The two 408 amounts are summed for each side and added back in the income checks.
            dbl408Inc = ChkNTO(dtLtfrmf.Rows(0).Item("f408R_Inc")) + ChkNTO(dtLtfrmf.Rows(0).Item("f408L_Inc"))
            dbl408IncSpo = ChkNTO(dtLtfrmf.Rows(0).Item("f408R_IncSpo")) + ChkNTO(dtLtfrmf.Rows(0).Item("f408L_IncSpo"))
        End If


        ' Net income is pay minus counted income plus the 408 sum. For example, pay 100000,
        ' counted 100000 and 408 of 0 give 0, which fails when DblSelect is 0.
        If ((DblPayPerson - CountIncome + dbl408Inc) <= 0) And (DblSelect = 0) Then

            Msg.Show("E0545", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Flag.ErrStatus = True
        ElseIf DblSelect > 0 And Str401_Inc = "" Then

            Msg.Show("E0601", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Flag.ErrStatus = True
        ElseIf ((DblPayWife - CountIncomeSpo + dbl408IncSpo) <= 0) And (Flag.SpoIncomeType = "3") Then
            Msg.Show("E0541", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Flag.ErrStatus = True
        ElseIf ((DblPayWife - CountIncomeSpo) <= 0) And DblSelectSpo = 0 And (Flag.SpoIncomeType = "1") Then
            Msg.Show("E0339", "ของผู้มีเงินได้", "ข้อความปฏิเสธ")
            Flag.ErrStatus = True

        ElseIf DblSelectSpo > 0 And Str401_Spo = "" And (Flag.SpoIncomeType = "1") Then

            Msg.Show("E0601", "คู่สมรส", "ข้อความปฏิเสธ")
            Flag.ErrStatus = True

        End If

    End Function

    ''' <summary>
    ''' Builds one control per ExList item of TypeCode, in Index order. Controls already in xList are
    ''' reused, so their handlers and loaded data are not repeated. Items whose EFlag is off are
    ''' cleared and dropped from both the list and the panel.
    ''' </summary>
    Private Sub CreateObjExtenChild(ByRef xList As System.Collections.Generic.List(Of iControlExtenChild), ByVal TypeCode As String, ByVal FlagReadOnly As Boolean)

        With MainLayoutPanel

            ' Entries are visited in Index order, and each one is matched to an existing control
            ' by Type and CodeID.
            Dim Efilter = From E In Flag.ExList _
                         Where E.Type = TypeCode _
                         Order By E.Index

            For Each iEx In Efilter
                ' filterX is a deferred query, so Count and each filterX(0) run it again against
                ' the current xList.
                Dim filterX = From F In xList Where F.ES.Type = TypeCode And F.ES.CodeID = iEx.CodeID

                If iEx.EFlag = True Then
                    If filterX.Count = 0 Then
                        Dim iControlX As New iControlExtenChild(iEx)
                        ' The second text fields show only for SpoIncomeType "1" or "3", the same
                        ' types ValidateOnDemand checks for the Spo side.
                        If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Then
                            iControlX.VisibleAllTxtF2 = True
                        Else
                            iControlX.VisibleAllTxtF2 = False
                        End If

                        ' ValueChange is wired before loading and PinChange after. Any ValueChange
                        ' raised by LoadDataFromDB therefore reaches SumExp, while a PinChange
                        ' raised then does not reach ChkPinDup.
                        AddHandler iControlX.ValueChange, AddressOf Me.SumExp
                        iControlX.LoadDataFromDB()
                        AddHandler iControlX.PinChange, AddressOf Me.ChkPinDup
                        xList.Add(iControlX)
                        .Controls.Add(iControlX)
                    Else
                        .Controls.Add(filterX(0))
                    End If

                Else
                    ' xList.Remove comes last because filterX(0) queries xList again each time.
                    ' Removing the control from the list first would make the following filterX(0)
                    ' calls find nothing.
                    If filterX.Count > 0 Then
                        filterX(0).Clear()
                        .Controls.Remove(filterX(0))
                        xList.Remove(filterX(0))
                    End If

                End If

            Next

        End With

    End Sub

    ''' <summary>
    ''' Same synchronisation as CreateObjExtenChild, for iControlExtenChild7, with TaxD_ChdNum
    ''' seeded into each new control before it loads.
    ''' </summary>
    Private Sub CreateObjExtenChild7(ByRef xList As System.Collections.Generic.List(Of iControlExtenChild7), ByVal TypeCode As String, ByVal FlagReadOnly As Boolean)

        With MainLayoutPanel

            Dim Efilter = From E In Flag.ExList _
                         Where E.Type = TypeCode _
                         Order By E.Index

            For Each iEx In Efilter
                Dim filterX = From F In xList Where F.ES.Type = TypeCode And F.ES.CodeID = iEx.CodeID

                If iEx.EFlag = True Then
                    If filterX.Count = 0 Then
                        Dim iControlX As New iControlExtenChild7(iEx)
                        If Flag.SpoIncomeType = "1" Or Flag.SpoIncomeType = "3" Then
                            iControlX.VisibleAllTxtF2 = True
                        Else
                            iControlX.VisibleAllTxtF2 = False
                        End If
                        AddHandler iControlX.ValueChange, AddressOf Me.SumExp
                        ' The box is checked only for a count above zero. "2" checks it, while "0"
                        ' leaves it unchecked though the text is still set. A non-numeric string
                        ' makes Double.Parse throw.
                        If TaxD_ChdNum <> "" Then
                            If Double.Parse(TaxD_ChdNum) > 0 Then
                                CType(iControlX.ChkBox1(), CheckBox).Checked = True
                            End If
                        End If

                        ' Set before LoadDataFromDB, so values loaded from the database can
                        ' replace it. As in CreateObjExtenChild, ValueChange is wired before
                        ' loading and PinChange after.
                        CType(iControlX.txtSonNum(), TextBox).Text = TaxD_ChdNum
                        iControlX.LoadDataFromDB()
                        AddHandler iControlX.PinChange, AddressOf Me.ChkPinDup
                        xList.Add(iControlX)
                        .Controls.Add(iControlX)
                    Else
                        .Controls.Add(filterX(0))
                    End If

                Else
                    ' Same order as in CreateObjExtenChild: the list removal stays last so that
                    ' filterX(0) still finds the control.
                    If filterX.Count > 0 Then
                        filterX(0).Clear()
                        .Controls.Remove(filterX(0))
                        xList.Remove(filterX(0))
                    End If

                End If

            Next

        End With

    End Sub

End Class
