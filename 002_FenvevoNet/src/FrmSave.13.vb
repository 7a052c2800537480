' Fills the No8 formula fields of the AxCryRep2 report control from two SQLite tables. It first
' reads the detail rows of PND409_DET and uses the first three. For each of those rows it adds the
' filer and spouse columns of each amount and writes the formatted sums, plus a year, into
' numbered formula slots. It then reads the first row of PND409_MAS to write the net total and the
' two status checkboxes. A single running index, I2, chooses the slot for every assignment, so the
' slot numbers depend on how many rows each query returns.
Imports System.Data.SqlClient
Imports Material.DB
Imports Microsoft.Reporting.WinForms

Partial Public Class FrmSave
    Inherits System.Windows.Forms.Form

#Region "Methods"

    Private Sub No8()

        Dim db1 As SQLiteDatabase

        ' Each array holds the formula names for one figure, indexed by detail row 0 to 2. arrB1_2
        ' holds the year fields and the others hold amounts.
        Dim arrB1(2) As String ' totInc
        Dim arrB1_1(2) As String
        Dim arrB1_2(2) As String
        Dim arrB1_3(2) As String
        Dim arrB1_4(2) As String
        Dim arrB1_5(2) As String

        arrB1(0) = "fNo8_101"
        arrB1(1) = "fNo8_102"
        arrB1(2) = "fNo8_103"

        arrB1_1(0) = "fNo8_201"
        arrB1_1(1) = "fNo8_202"
        arrB1_1(2) = "fNo8_203"

        arrB1_2(0) = "fNo8_y1"
        arrB1_2(1) = "fNo8_y2"
        arrB1_2(2) = "fNo8_y3"

        arrB1_3(0) = "fNo8_301"
        arrB1_3(1) = "fNo8_302"
        arrB1_3(2) = "fNo8_303"

        arrB1_4(0) = "fNo8_401"
        arrB1_4(1) = "fNo8_402"
        arrB1_4(2) = "fNo8_403"

        arrB1_5(0) = "fNo8_501"
        arrB1_5(1) = "fNo8_502"
        arrB1_5(2) = "fNo8_503"

        db1 = New SQLiteDatabase(Flag.DBPath)
        Dim dt2 As New DataTable
        Dim dr2 As DataRow
        Dim SQL2, Tv2 As String
        Dim counter2 As Integer


        ' I2 is incremented before each write, so the first formula lands in slot 901. Three
        ' detail rows use six slots each (901–918), then fNo8_x2 takes 919 and the checkboxes take
        ' 920–921. With only one detail row, fNo8_x2 would move to slot 907.
        Dim I2 As Integer = 900

        Dim B2_1, B2_2, B_tot, totNetTax As Decimal
        totNetTax = 0D


        counter2 = 0

        SQL2 = " Select f409_Tot As totInc,f409_TotSpo as totSpo, f409_Exp as BfExp," _
             & "f409_ExpSpo as BfExpSpo, " _
             & " f409_Tax as Tax , f409_TaxSpo as TaxSpo, " _
             & " f409_Wth as Wth ,f409_WthSpo as WthSpo, " _
             & " f409_NetTax as NetTax, f409_NetTaxSpo as NetTaxSpo, " _
             & " f409_IncCode,f409_Yr,f409_YrSpo   From PND409_DET  "


        dt2 = db1.GetDataTable(SQL2)

        For Each dr2 In dt2.Rows

            ' Only the first three rows are mapped, in the order the query returns them, since the
            ' query has no ORDER BY. Later rows are read but ignored.
            If counter2 < 3 Then

                ' A value that Util.ChkNull turns into an empty string counts as zero in the sum.
                If Util.ChkNull(dr2("totInc")) <> "" Then
                    B2_1 = CDec(dr2("totInc"))
                Else
                    B2_1 = 0D
                End If

                If Util.ChkNull(dr2("totSpo")) <> "" Then
                    B2_2 = CDec(dr2("totSpo"))
                Else
                    B2_2 = 0D
                End If

                ' For example, totInc 1000 and totSpo 250.50 give row 0 the formula "fNo8_101 =
                ' '1,250.50'".
                B_tot = B2_1 + B2_2

                I2 += 1
                ' The field is blank only when both columns are blank, so a real zero still prints
                ' as 0.00.
                If (Util.ChkNull(dr2("totInc")) <> "") Or (Util.ChkNull(dr2("totSpo")) <> "") Then
                    AxCryRep2.Formulas(I2) = arrB1(counter2) & " = '" & Format(B_tot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(I2) = arrB1(counter2) & " = ' '"
                End If


                If Util.ChkNull(dr2("BfExp")) <> "" Then
                    B2_1 = CDec(dr2("BfExp"))
                Else
                    B2_1 = 0D
                End If

                If Util.ChkNull(dr2("BfExpSpo")) <> "" Then
                    B2_2 = CDec(dr2("BfExpSpo"))
                Else
                    B2_2 = 0D
                End If

                B_tot = B2_1 + B2_2

                I2 += 1
                ' BfExp fills the 20x names, because arrB1_2 is kept for the year.
                If (Util.ChkNull(dr2("BfExp")) <> "") Or (Util.ChkNull(dr2("BfExpSpo")) <> "") Then
                    AxCryRep2.Formulas(I2) = arrB1_1(counter2) & " = '" & Format(B_tot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(I2) = arrB1_1(counter2) & " = ' '"
                End If


                If Util.ChkNull(dr2("Tax")) <> "" Then
                    B2_1 = CDec(dr2("Tax"))
                Else
                    B2_1 = 0D
                End If

                If Util.ChkNull(dr2("TaxSpo")) <> "" Then
                    B2_2 = CDec(dr2("TaxSpo"))
                Else
                    B2_2 = 0D
                End If

                B_tot = B2_1 + B2_2

                I2 += 1
                ' Tax goes to the 30x names, Wth to 40x and NetTax to 50x. This mapping must match
                ' the field layout of the report.
                If (Util.ChkNull(dr2("Tax")) <> "") Or (Util.ChkNull(dr2("TaxSpo")) <> "") Then
                    AxCryRep2.Formulas(I2) = arrB1_3(counter2) & " = '" & Format(B_tot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(I2) = arrB1_3(counter2) & " = ' '"
                End If

                If Util.ChkNull(dr2("Wth")) <> "" Then
                    B2_1 = CDec(dr2("Wth"))
                Else
                    B2_1 = 0D
                End If

                If Util.ChkNull(dr2("WthSpo")) <> "" Then
                    B2_2 = CDec(dr2("WthSpo"))
                Else
                    B2_2 = 0D
                End If

                B_tot = B2_1 + B2_2

                I2 += 1
                If (Util.ChkNull(dr2("Wth")) <> "") Or (Util.ChkNull(dr2("WthSpo")) <> "") Then
                    AxCryRep2.Formulas(I2) = arrB1_4(counter2) & " = '" & Format(B_tot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(I2) = arrB1_4(counter2) & " = ' '"
                End If

                If Util.ChkNull(dr2("NetTax")) <> "" Then
                    B2_1 = CDec(dr2("NetTax"))
                Else
                    B2_1 = 0D
                End If

                If Util.ChkNull(dr2("NetTaxSpo")) <> "" Then
                    B2_2 = CDec(dr2("NetTaxSpo"))
                Else
                    B2_2 = 0D
                End If

                B_tot = B2_1 + B2_2

                I2 += 1
                If (Util.ChkNull(dr2("NetTax")) <> "") Or (Util.ChkNull(dr2("NetTaxSpo")) <> "") Then
                    AxCryRep2.Formulas(I2) = arrB1_5(counter2) & " = '" & Format(B_tot, "##,##0.00") & "'"
                Else
                    AxCryRep2.Formulas(I2) = arrB1_5(counter2) & " = ' '"
                End If

                totNetTax += B_tot

                Tv2 = ""
                ' The filer's year is used when present, otherwise the spouse's year.
                If Util.ChkNull(dr2("f409_Yr")) <> "" Then
                    Tv2 = Util.ChkNull(dr2("f409_Yr"))
                Else
                    Tv2 = Util.ChkNull(dr2("f409_YrSpo"))
                End If

                I2 += 1
                If Tv2 <> "" Then
                    AxCryRep2.Formulas(I2) = arrB1_2(counter2) & " = '" & Tv2 & "'"
                Else
                    AxCryRep2.Formulas(I2) = arrB1_2(counter2) & " = ' '"
                End If
            End If 'end if ของ If counter2 < 3 Then

            ' The counter advances for every row, so once it reaches 3 all later rows skip the
            ' block.
            counter2 += 1

        Next

        SQL2 = " Select f409_TotNet as totNet, f409_TotNetSpo as totNetSpo, f409_StatusNet " _
             & " From PND409_MAS "

        dt2 = db1.GetDataTable(SQL2)

        ' Only the first master row is used. When the table is empty, no net or checkbox formulas
        ' are written.
        If dt2.Rows.Count > 0 Then

            If Util.ChkNull(dt2.Rows(0)("totNet")) <> "" Then
                B2_1 = CDec(dt2.Rows(0)("totNet"))
            Else
                B2_1 = 0D
            End If

            If Util.ChkNull(dt2.Rows(0)("totNetSpo")) <> "" Then
                B2_2 = CDec(dt2.Rows(0)("totNetSpo"))
            Else
                B2_2 = 0D
            End If

            B_tot = 0D


            B_tot = B2_1 + B2_2

            ' The sign is dropped: totNet -300 with totNetSpo 0 prints as 300.00.
            B_tot = Math.Abs(B_tot)

            I2 += 1
            ' The field is left blank only when both the filer and spouse values are blank.
            If (Util.ChkNull(dt2.Rows(0)("totNet")) <> "") Or (Util.ChkNull(dt2.Rows(0)("totNetSpo")) <> "") Then
                AxCryRep2.Formulas(I2) = "fNo8_x2 = '" & Format(B_tot, "##,##0.00") & "'"
            Else
                AxCryRep2.Formulas(I2) = "fNo8_x2 = ' '"
            End If

            Tv2 = Util.ChkNull(dt2.Rows(0)("f409_StatusNet"))

            ' A status of "1" ticks ckb1 and any other non-empty status ticks ckb2. An empty
            ' status writes neither checkbox formula.
            If Tv2 <> "" Then
                If Tv2 = "1" Then
                    I2 += 1
                    AxCryRep2.Formulas(I2) = "fNo8_ckb1 = '1'"
                    I2 += 1
                    AxCryRep2.Formulas(I2) = "fNo8_ckb2 = '0'"

                Else
                    I2 += 1
                    AxCryRep2.Formulas(I2) = "fNo8_ckb1 = '0'"
                    I2 += 1
                    AxCryRep2.Formulas(I2) = "fNo8_ckb2 = '1'"
                End If
            End If

        End If

    End Sub

#End Region

End Class
