' Caches active rows of the exprate table for lookup by code prefix, and copies rows from imported
' DataTables into local SQLite tables. LoadIncomeInfo fills the module-level list that
' GetIncomeDate filters, so it must run first. Each converter walks every row of a source table
' and picks values either by column-name templates or by the source's own column names. It drops
' empty strings and inserts one dictionary per row through a new SQLiteDatabase on Flag.DBPath.
' Templates are filled with a single character taken from the source table name, so the table name
' format decides which columns are read.
Imports Material.DB

Module IncomeInfo
    ''' <summary>
    ''' Shared cache read by GetIncomeDate. It stays Nothing, or keeps its previous contents, when
    ''' LoadIncomeInfo finds no active rows.
    ''' </summary>
    Dim list As List(Of iControl1.IncItem)
    Public Function GetIncomeDate(FristCode As String, Optional pageFlag As String = "") As List(Of iControl1.IncItem)
        Dim INCLists As List(Of iControl1.IncItem) = New List(Of iControl1.IncItem)

        ' Like with a trailing * makes FristCode a prefix: "40" matches "401" and "40A" but not
        ' "140". Wildcard characters inside FristCode also act as patterns. An empty pageFlag
        ' turns the page filter off instead of selecting items whose page flag is empty.
        If pageFlag = "" Then
            Dim sth = From CInfo As iControl1.IncItem In list
                      Where CInfo.incCode Like FristCode & "*"

            INCLists.AddRange(sth)
        Else
            Dim sth = From CInfo As iControl1.IncItem In list
                      Where (CInfo.incCode Like FristCode & "*") And CInfo.incPageFlag = pageFlag

            INCLists.AddRange(sth)
        End If

        ' The result is a new list, so callers can add or remove entries without changing the
        ' cache.
        Return INCLists
    End Function

    Public Function LoadIncomeInfo() As Boolean
        Dim Info As iControl1.IncItem
        Dim sql As String = "select * from exprate where incActive='Y' Order by code asc;"
        Dim MySqlDB As New Material.DB.SQLiteDatabase("Config.ini")

        MySqlDB.SQLiteDatabase(Fenvevo.Net.Flag.DBPath)
        ' The query runs twice, once for the count and again for the loop. With no rows, list is
        ' not replaced.
        If MySqlDB.GetDataTable(sql).Rows.Count > 0 Then
            list = New List(Of iControl1.IncItem)
            For Each dr As DataRow In MySqlDB.GetDataTable(sql).Rows
                Try
                    Info = New iControl1.IncItem
                    Info.incCode = dr("code")
                    Info.incText = dr("desc")
                    Info.incExpRate = dr("PerExp")

                    Info.incExpMax = dr("maxExp")
                    Info.incInputRate = dr("perInput")
                    Info.incExp = dr("expFlag")
                    ' Column 8, the ninth counting from zero, is read by position rather than by
                    ' name, so the column order of exprate matters here. DBNull becomes an empty
                    ' string, as it does for group, while maxchoose falls back to 0.
                    Info.incPageFlag = IIf(dr(8) Is DBNull.Value, "", dr(8))
                    Info.incTrueFlag = dr("trueFlag")
                    Info.incGroup = IIf(dr("group") Is DBNull.Value, "", dr("group"))
                    Info.incMaxChoose = IIf(dr("maxchoose") Is DBNull.Value, 0, dr("maxchoose"))

                    Info.EcWhenMax = dr("ecode").ToString
                    Info.incMaxObj = dr("MaxObj")
                    ' Only the text "1" gives True. Any other value gives False, including DBNull,
                    ' whose ToString is an empty string.
                    Info.P100Fix = IIf(dr("P100Flag").ToString = "1", True, False)

                    Dim a As iControl1.IncItem = Info
                    Console.WriteLine("Code: " & a.incCode & " MaxObj:" & a.incMaxObj)
                    list.Add(a)
                Catch ex As Exception
                    ' A conversion failure in any row stops the whole load and leaves list partly
                    ' filled.
                    Throw ex
                End Try
            Next
        End If
        ' IncList is reset to an empty dictionary on every call, whether or not rows were found,
        ' and True is returned in every case.
        Fenvevo.Net.Flag.IncList = New Dictionary(Of String, Inclist)
        Return True
    End Function

    ''' <summary>
    ''' Turns each row of an income detail table into one IncomeObj record under IncomeObj field
    ''' names. It has no Return, so callers get the default False.
    ''' </summary>
    Function IncObjConvert(DT As DataTable) As Boolean
        ' The last character of the table name fills each {0}: for a table named incomce402, ObjId
        ' reads column f402_No.
        Dim Coln As String = DT.TableName().Substring(DT.TableName.Length - 1, 1)
        Dim fmap As New Dictionary(Of String, String)
        fmap.Add("ObjId", "f40{0}_No")
        fmap.Add("CodeInc", "f40{0}_IncCode")
        fmap.Add("TotIncome", "f40{0}_BfInc")
        fmap.Add("TotWth", "f40{0}_BfWth")
        fmap.Add("ExpRate", "f40{0}_ExpRate")
        fmap.Add("ExpTrue", "f40{0}_BfExp")
        fmap.Add("IncRate", "f40{0}_RateInc")
        fmap.Add("IncIncome", "f40{0}_Inc")
        fmap.Add("IncWth", "f40{0}_Wth")
        fmap.Add("Inc65", "f40{0}_65Amt")
        fmap.Add("IncTot", "f40{0}_Tot")
        fmap.Add("IncExp", "f40{0}_Exp")
        fmap.Add("IncNet", "f40{0}_Net")
        fmap.Add("IncNid", "f40{0}_Nid")

        fmap.Add("SpoRate", "f40{0}_RateIncSpo")
        fmap.Add("SpoIncome", "f40{0}_IncSpo")
        fmap.Add("SpoWth", "f40{0}_WthSpo")
        fmap.Add("Spo65", "f40{0}_65AmtSpo")
        fmap.Add("SpoTot", "f40{0}_TotSpo")
        fmap.Add("SpoExp", "f40{0}_ExpSpo")
        fmap.Add("SpoNet", "f40{0}_NetSpo")
        fmap.Add("SpoNid", "f40{0}_NidSpo")

        For Each row As DataRow In DT.Rows
            Dim dic As New Dictionary(Of String, String)
            For Each k As KeyValuePair(Of String, String) In fmap
                ' A missing column, an unreadable value or an empty value is skipped silently, so
                ' a row may insert with only some fields.
                Try
                    Dim value As String = row(String.Format(k.Value, Coln))
                    If (value.Length > 0) Then
                        dic.Add(k.Key, value)
                    End If
                Catch ex As Exception

                End Try
            Next
            ' Rows with no usable mapped value are not inserted. PayFlag and PayRate are read
            ' outside any Try, so a missing one aborts the conversion.
            If dic.Count > 0 Then
                Dim pay, payTrue As Boolean
                pay = CBool(row(String.Format("f40{0}_PayFlag", Coln)))
                payTrue = CBool(row(String.Format("f40{0}_PayRate", Coln)))
                Dim expVis As Boolean = pay Or payTrue

                ' Negating a VB Boolean gives 1 for True and 0 for False, so these flags are
                ' stored as "1" or "0". ExpVis is 1 when either flag is set.
                dic.Add("ExpChkPer", -pay)
                dic.Add("ExpChkTru", -payTrue)
                dic.Add("ExpVis", -expVis)
                Dim db As New SQLiteDatabase(Flag.DBPath)
                db.Insert("IncomeObj", dic)
            End If

        Next
    End Function

    ''' <summary>
    ''' Splits each row of a total table into an IncomeTotal record and, depending on the column
    ''' count, an expense record in IncomeTrueA or IncomeTrueB. Callers get the default False.
    ''' </summary>
    Function MasOTSConvert(DT As DataTable) As Boolean
        ' Index 9 is the character after the seven-letter prefix and "40": incomce405_total gives
        ' "5".
        Dim Coln As String = DT.TableName().Substring(9, 1) 'cur person num
        Dim fmapTotal As New Dictionary(Of String, String)
        Dim fmapTrue As New Dictionary(Of String, String)

        fmapTotal.Add("CodeInc", "f40{0}_No")
        fmapTotal.Add("IncNet", "f40{0}_TotNet")
        fmapTotal.Add("IncWth", "f40{0}_TotWth")
        fmapTotal.Add("SpoNet", "f40{0}_TotNetSpo")
        fmapTotal.Add("SpoWth", "f40{0}_TotWthSpo")
        ' A 13- or 14-column table yields eight expense fields built from Coln. A table with more
        ' than 30 columns yields 28 fields fixed to f408 names, whatever Coln is. Any other width
        ' leaves fmapTrue empty, so only totals are written.
        If DT.Columns.Count = 13 Or DT.Columns.Count = 14 Then
            fmapTrue.Add("IncServ", "f40{0}_ServiceExp")
            fmapTrue.Add("IncSaly", "f40{0}_SalaryExp")
            fmapTrue.Add("IncOther", "f40{0}_ExpOther")
            fmapTrue.Add("IncSum", "f40{0}_TotExp")
            fmapTrue.Add("SpoServ", "f40{0}_ServiceExpSpo")
            fmapTrue.Add("SpoSaly", "f40{0}_SalaryExpSpo")
            fmapTrue.Add("SpoOther", "f40{0}_ExpOtherSpo")
            fmapTrue.Add("SpoSum", "f40{0}_TotExpSpo")
        End If

        If DT.Columns.Count > 30 Then
            fmapTrue.Add("IncA1", "f408_FstYrProd")
            fmapTrue.Add("IncA2", "f408_BtwYrProd")
            fmapTrue.Add("IncAS", "f408_SumExp")
            fmapTrue.Add("IncA3", "f408_Balance")
            fmapTrue.Add("IncANet", "f408_TotExp")

            fmapTrue.Add("IncB1", "f408_SalaryExp")
            fmapTrue.Add("IncB2", "f408_ExpOther1")
            fmapTrue.Add("IncB3", "f408_ExpOther2")
            fmapTrue.Add("IncB4", "f408_ExpOther3")
            fmapTrue.Add("IncB5", "f408_ExpOther4")
            fmapTrue.Add("IncBNet", "f408_Net")
            fmapTrue.Add("IncABS", "f408_NetSum")

            fmapTrue.Add("SpoA1", "f408_FstYrProdSpo")
            fmapTrue.Add("SpoA2", "f408_BtwYrProdSpo")
            fmapTrue.Add("SpoAS", "f408_SumExpSpo")
            fmapTrue.Add("SpoA3", "f408_BalanceSpo")
            fmapTrue.Add("SpoANet", "f408_TotExpSpo")

            fmapTrue.Add("SpoB1", "f408_SalaryExpSpo")
            fmapTrue.Add("SpoB2", "f408_ExpOtherSpo1")
            fmapTrue.Add("SpoB3", "f408_ExpOtherSpo2")
            fmapTrue.Add("SpoB4", "f408_ExpOtherSpo3")
            fmapTrue.Add("SpoB5", "f408_ExpOtherSpo4")
            fmapTrue.Add("SpoBNet", "f408_NetSpo")
            fmapTrue.Add("SpoABS", "f408_NetSumSpo")

            fmapTrue.Add("info2", "f408_PayDesc1")
            fmapTrue.Add("info3", "f408_PayDesc2")
            fmapTrue.Add("info4", "f408_PayDesc3")
            fmapTrue.Add("info5", "f408_PayDesc4")

        End If
        For Each row As DataRow In DT.Rows
            Dim dic As New Dictionary(Of String, String)
            For Each k As KeyValuePair(Of String, String) In fmapTotal
                ' There is no Try here, so a missing column raises an exception that ends the
                ' whole conversion.
                Dim value As String = row(String.Format(k.Value, Coln))
                If (value.Length > 0) Then
                    dic.Add(k.Key, value)
                End If
            Next
            If dic.Count > 0 Then
                Dim db1 As New SQLiteDatabase(Flag.DBPath)
                db1.Insert("IncomeTotal", dic)
            End If
            If fmapTrue.Count > 0 Then
                ' The same dictionary is reused, so it must be cleared after the IncomeTotal
                ' insert or the total fields would carry into the expense record.
                dic.Clear()
                For Each k As KeyValuePair(Of String, String) In fmapTrue
                    Dim value As String = row(String.Format(k.Value, Coln))
                    If (value.Length > 0) Then
                        dic.Add(k.Key, value)
                    End If
                Next
                If dic.Count > 0 Then
                    Dim db2 As New SQLiteDatabase(Flag.DBPath)
                    ' Each expense record gets a built code; for example, Coln "8" gives T800.
                    dic.Add("CodeInc", String.Format("T{0}00", Coln))
                    ' fmapTrue can only hold 8 or 28 entries here, so the count shows which layout
                    ' was built: 8 goes to IncomeTrueA and 28 to IncomeTrueB.
                    If fmapTrue.Count = 8 Then
                        db2.Insert("IncomeTrueA", dic)
                    Else
                        db2.Insert("IncomeTrueB", dic)
                    End If
                End If
            End If

        Next
    End Function

    ''' <summary>
    ''' Copies every column of each row, under its own name, into a target table chosen from the
    ''' source table name. Names not listed are used unchanged as the target.
    ''' </summary>
    Function DexOTSConvert(DT As DataTable) As Boolean
        Dim tablename As String = ""
        Dim CheckBoxCol As New List(Of String)
        CheckBoxCol.Add("fp1_InterCode")
        CheckBoxCol.Add("pay_cond_fg")
        Select Case DT.TableName
            Case "incomce409"
                tablename = "PND409_DET"
            Case "incomce409_total"
                tablename = "PND409_MAS"
            Case "incomce424"
                tablename = "PND424"
            Case "incomce434"
                tablename = "PND434_DET"
            Case "incomce434_total"
                tablename = "PND434_MAS"
            Case "incomce408LTFRMF"
                tablename = "LTFRMF"
            Case Else
                tablename = DT.TableName
        End Select
        For Each row As DataRow In DT.Rows
            Dim dic As New Dictionary(Of String, String)
            For Each col As DataColumn In DT.Columns
                Try
                    Dim value As String = row(col.ColumnName)
                    ' Checkbox columns are normalised: only the text "True" becomes "1", and
                    ' everything else becomes "0".
                    If (CheckBoxCol.Contains(col.ColumnName) And Not value Is Nothing) Then
                        If value = "True" Then
                            value = "1"
                        Else
                            value = "0"
                        End If

                    End If

                    '處理重複資料
                    If tablename = "PND424" AndAlso col.ColumnName = "f424_NidSpo" Then
                        Continue For
                    End If

                    ' Empty strings are dropped, and any read or conversion error skips just that
                    ' column.
                    If value.Length > 0 Then
                        dic.Add(col.ColumnName, value)
                    End If
                Catch ex As Exception

                End Try
            Next

            If dic.Count > 0 Then
                Dim db As New SQLiteDatabase(Flag.DBPath)
                db.Insert(tablename, dic)
            End If
        Next
    End Function


    ''' <summary>
    ''' Builds one dictionary per row from fmap, using the table name's last character as
    ''' IncObjConvert does. None of them is kept, and the function always returns Nothing.
    ''' </summary>
    Function DataConvert(DT As DataTable, fmap As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Dim num As String = DT.TableName.Substring(DT.TableName.Length - 1, 1)
        For Each row As DataRow In DT.Rows
            Dim d As New Dictionary(Of String, String)
            For Each k As KeyValuePair(Of String, String) In fmap
                Try
                    Dim value As String = row(String.Format(k.Value, num))
                    If (value.Length > 0) Then
                        d.Add(k.Key, value)
                    End If
                Catch ex As Exception

                End Try
            Next
        Next
        Return Nothing

    End Function

End Module
