''' <summary>
''' Returns True only when x is strictly greater than y.
''' </summary>
Module ModChk
    Public Function xOverY(x As Double, y As Double) As Boolean
        If x > y Then
            Return True
        End If
        Return False
    End Function
End Module
