''' <summary>The income code, group and rates chosen on one iControl1 row (Flag.IncList, keyed by ObjId).</summary>
Public Class Inclist
    Public ObjId As String
    Public IncCode As String
    Public Group As String
    Public RateInc As Double
    Public RateSpo As Double
    Public Exp As Boolean
    Public TrueCase As Boolean
End Class
