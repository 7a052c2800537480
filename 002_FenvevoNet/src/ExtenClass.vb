''' <summary>One deduction box of step 2 (Flag.ExList) and the amounts its row on FrmExten holds.</summary>
Public Class ExtenClass
    Public [Type] As String
    Public Text As String
    Public Index As Integer
    Public LimitMax As Double
    Public LimitMin As Double
    Public ECodeMax As String
    Public ECodeMin As String
    Public CodeID As String
    Public DbField As String
    Public EFlag As Boolean
    Public TypeII As String
    Public DblExp As Decimal
    Public Inc1_Dbl As Decimal
    Public Inc1_Str As String
    Public Spo1_Dbl As Decimal
    Public Spo1_Str As String
    Public Inc2_Dbl As Decimal
    Public Inc2_Str As String
    Public Spo2_Dbl As Decimal
    Public Spo2_Str As String
End Class

''' <summary>State of every deduction check box of step 2 (Flag.ExListAll).</summary>
Public Structure ExtenStatus
    Public ChkBoxNM As String
    Public Text As String
    Public Status As Boolean
    Public TabIndex As Integer
End Structure
