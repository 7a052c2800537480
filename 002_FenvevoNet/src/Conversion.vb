''' <summary>
''' Turns numbers and numeric text into "#,##0.00" strings and switches negative amounts between a
''' leading minus and parentheses, with commas removed first. ObjFrmMap looks up a form object by
''' its name. The string overload of CurFormat returns "" for empty or unparsable input instead of
''' throwing.
''' </summary>
Module Conversion

    ''' <summary>
    ''' The dictionary maps "k" to 1000 and "m" to 1000000, and the matching multiplier is shown in
    ''' a message box.
    ''' </summary>
    Function NC(ByVal number As String) As Double

        Dim Dict = New Dictionary(Of String, Double)()
        Dict.Add("k", 1000)
        Dict.Add("m", 1000000)
        Dim myValue = Dict.Where(Function(n) n.Key = number)
        MsgBox(myValue(0).Value)
    End Function

    ''' <summary>
    ''' CDbl parses with the current culture. For example, "1234.5" gives "1,234.50", "" gives "",
    ''' and "abc" is caught and gives "".
    ''' </summary>
    Public Function CurFormat(ByVal xString As String) As String

        Dim xS As String = ""
        If xString.Length > 0 Then

            Try
                Dim xD As Double = CDbl(xString)
                xS = Format(xD, "#,##0.00").ToString
            Catch ex As Exception
                Return ""
            End Try

        End If

        Return xS

    End Function

    ''' <summary>
    ''' A negative value keeps the leading minus, for example -1234.5 gives "-1,234.50".
    ''' </summary>
    Public Function CurFormat(ByVal xDouble As Double) As String
        Dim xS As String = Format(xDouble, "#,##0.00").ToString
        If xDouble < 0 Then

        End If
        Return xS
    End Function

    Public Function CurFormat(ByVal xDouble As Decimal) As String
        Dim xS As String = Format(xDouble, "#,##0.00").ToString
        If xDouble < 0 Then

        End If
        Return xS
    End Function


    ''' <summary>
    ''' Commas are removed before either branch. "(1,234.50)" becomes "-1234.50", and a leading
    ''' minus goes the other way, so "-1234.50" becomes "(1234.50)". Text with neither sign is
    ''' returned without its commas.
    ''' </summary>
    Public Function Cur2Dbl(ByVal value As String) As String
        value = value.Replace(",", "")
        Dim s As String = value
        If value.Length > 0 Then
            If value.IndexOf(")") > 0 Then
                s = value.Replace("(", "-").Replace(")", "")
            ElseIf value.IndexOf("-") = 0 Then
                s = "(" & value.Replace("-", "") & ")"
            End If
        End If
        Return s
    End Function

    ''' <summary>
    ''' This works like Cur2Dbl, but Nothing gives "" and the minus branch also formats the number.
    ''' For example, "-1234.5" gives "(1,234.50)". Replace removes every "-", not only the leading
    ''' one.
    ''' </summary>
    Public Function Cur2Str(ByVal value As String) As String

        If value Is Nothing Then
            Return ""
        End If
        value = value.Replace(",", "")
        Dim s As String = value
        Debug.Print("value.IndexOf(-) = " & value.IndexOf("-"))
        If value.Length > 0 Then
            If value.IndexOf(")") > 0 Then
                s = value.Replace("(", "-").Replace(")", "")
            ElseIf value.IndexOf("-") = 0 Then
                s = "(" & CurFormat(value.Replace("-", "")) & ")"
            End If
        End If

        Return s

    End Function

    ''' <summary>
    ''' Unknown names and any exception both give Nothing. Known names return the project's default
    ''' form instance of that name.
    ''' </summary>
    Public Function ObjFrmMap(ByVal Name As String) As Object
        Try

            Select Case Name
                Case "FrmC3"
                    Return FrmC3
                Case "FrmC4A"
                    Return FrmC4A
                Case "FrmC5"
                    Return FrmC5
                Case "FrmC6"
                    Return FrmC6
                Case "FrmC7"
                    Return FrmC7
                Case "FrmC8"
                    Return FrmC8
                Case "FrmC9"
                    Return FrmC9
                Case "FrmC1C2"
                    Return FrmC1C2
                Case "FrmC4_Sheet"
                    Return FrmC4_Sheet
                Case "FrmC8LTFRMF"
                    Return FrmC8LTFRMF
                Case "FrmC1C2_Attach"
                    Return FrmC1C2_Attach
                Case "FrmC42"
                    Return FrmC42
                Case "FrmCOtherIncWithOutTax"
                    Return FrmCOtherIncWithOutTax
            End Select

        Catch ex As Exception
            Return Nothing
        End Try

        Return Nothing

    End Function

End Module
