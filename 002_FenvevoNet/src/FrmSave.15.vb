' Fills the Crystal report control AxCryRep2 with text formulas built from two SQLite tables at
' Flag.DBPath. Other42 reads every row of IncomeC42 and then IncomeC42Other. For each pair of
' matching "Inc" and "Spo" columns it adds their numeric values and writes one formula. The
' formula index starts at 1500 and keeps rising over both tables, so the second table's slots
' follow straight after the first's.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AxCrystal

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

    Private Sub Other42()
        Dim sqlData As Material.DB.SQLiteDatabase
        Dim strSQL As String
        ' First Formulas slot to fill. Each IncomeC42 row uses 13 slots and each IncomeC42Other
        ' row uses one, so one row in each table fills 1500 to 1513.
        Dim index As Integer = 1500
        sqlData = New Material.DB.SQLiteDatabase(Flag.DBPath)
        Dim sum As Double
        Dim sumItem As String = ""
        sum = 0.0

        ' The query runs twice, once for the row count and once for the loop. A table with no rows
        ' writes no formulas and leaves index unchanged.
        strSQL = "select * from IncomeC42 "
        If sqlData.GetDataTable(strSQL).Rows.Count > 0 Then
            For Each item26 As DataRow In sqlData.GetDataTable(strSQL).Rows
                ' Val gives 0 for empty or non-numeric text, so a null cell, whose ToString is "",
                ' adds nothing to the sum.
                sum = Val(item26.Item("InclTolInc26").ToString())
                sum += Val(item26.Item("InclTolSpo26").ToString())
                ' The two raw strings are joined only to test whether both cells are empty. One
                ' empty cell and one "0" gives "0", so the formula shows 0.00 rather than a blank.
                sumItem = item26.Item("InclTolInc26").ToString() & item26.Item("InclTolSpo26").ToString()
                ' The value goes in single quotes as literal text: a single space when both cells
                ' are empty, otherwise the sum with thousands separators and two decimals. For
                ' example, "1200" and "300.5" give '1,500.50'.
                AxCryRep2.Formulas(index) = "fNo42_26i = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1

                sum = Val(item26.Item("InclTolInc27").ToString())
                sum += Val(item26.Item("InclTolSpo27").ToString())
                sumItem = item26.Item("InclTolInc27").ToString() & item26.Item("InclTolSpo27").ToString()
                AxCryRep2.Formulas(index) = "fNo42_27i = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1
                sum = Val(item26.Item("InclTolInc28").ToString())
                sum += Val(item26.Item("InclTolSpo28").ToString())
                sumItem = item26.Item("InclTolInc28").ToString() & item26.Item("InclTolSpo28").ToString()
                AxCryRep2.Formulas(index) = "fNo42_28i = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1

                ' The Sum columns feed the formula with suffix 29, after the per-period formulas
                ' 26, 27 and 28.
                sum = Val(item26.Item("InclTolIncSum").ToString())
                sum += Val(item26.Item("InclTolSpoSum").ToString())
                sumItem = item26.Item("InclTolIncSum").ToString() & item26.Item("InclTolSpoSum").ToString()
                AxCryRep2.Formulas(index) = "fNo42_29i = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1

                ' Each excl period writes two formulas in order: the Income pair to the plain
                ' name, then the Tax pair to the name ending _1.
                sum = Val(item26.Item("exclIncomeInc26").ToString())
                sum += Val(item26.Item("exclIncomeSpo26").ToString())
                sumItem = item26.Item("exclIncomeInc26").ToString() & item26.Item("exclIncomeSpo26").ToString()
                AxCryRep2.Formulas(index) = "fNo42_26 = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1
                sum = Val(item26.Item("exclTaxInc26").ToString())
                sum += Val(item26.Item("exclTaxSpo26").ToString())
                sumItem = item26.Item("exclTaxInc26").ToString() & item26.Item("exclTaxSpo26").ToString()
                AxCryRep2.Formulas(index) = "fNo42_26_1 = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1

                sum = Val(item26.Item("exclIncomeInc27").ToString())
                sum += Val(item26.Item("exclIncomeSpo27").ToString())
                sumItem = item26.Item("exclIncomeInc27").ToString() & item26.Item("exclIncomeSpo27").ToString()
                AxCryRep2.Formulas(index) = "fNo42_27 = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1
                sum = Val(item26.Item("exclTaxInc27").ToString())
                sum += Val(item26.Item("exclTaxSpo27").ToString())
                sumItem = item26.Item("exclTaxInc27").ToString() & item26.Item("exclTaxSpo27").ToString()
                AxCryRep2.Formulas(index) = "fNo42_27_1 = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1

                sum = Val(item26.Item("exclIncomeInc28").ToString())
                sum += Val(item26.Item("exclIncomeSpo28").ToString())
                sumItem = item26.Item("exclIncomeInc28").ToString() & item26.Item("exclIncomeSpo28").ToString()
                AxCryRep2.Formulas(index) = "fNo42_28 = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1
                sum = Val(item26.Item("exclTaxInc28").ToString())
                sum += Val(item26.Item("exclTaxSpo28").ToString())
                sumItem = item26.Item("exclTaxInc28").ToString() & item26.Item("exclTaxSpo28").ToString()
                AxCryRep2.Formulas(index) = "fNo42_28_1 = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1

                sum = Val(item26.Item("exclIncomeIncSum").ToString())
                sum += Val(item26.Item("exclIncomeSpoSum").ToString())
                sumItem = item26.Item("exclIncomeIncSum").ToString() & item26.Item("exclIncomeSpoSum").ToString()
                AxCryRep2.Formulas(index) = "fNo42_29 = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1
                sum = Val(item26.Item("exclTaxIncSum").ToString())
                sum += Val(item26.Item("exclTaxSpoSum").ToString())
                sumItem = item26.Item("exclTaxIncSum").ToString() & item26.Item("exclTaxSpoSum").ToString()
                AxCryRep2.Formulas(index) = "fNo42_29_1 = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                ' A further row writes the same formula names again at the next 13 slots.
                index += 1
            Next
        End If

        ' Uses the index value left by the first table, so this table's formulas always come after
        ' the IncomeC42 ones.
        strSQL = "select * from IncomeC42Other "
        If sqlData.GetDataTable(strSQL).Rows.Count > 0 Then
            For Each item As DataRow In sqlData.GetDataTable(strSQL).Rows
                sum = Val(item.Item("IncomeInc26").ToString())
                sum += Val(item.Item("IncomeSpo26").ToString())
                sumItem = item.Item("IncomeInc26").ToString() & item.Item("IncomeSpo26").ToString()
                ' Only period 26 is read here. Every row of this table writes the formula name
                ' fNo42_Other, each at its own slot.
                AxCryRep2.Formulas(index) = "fNo42_Other = '" & IIf(sumItem = "", " ", sum.ToString("#,##0.00")) & "'"
                index += 1
            Next
        End If

    End Sub
End Class
