''' <summary>
''' Computes top-left points that centre a control, either around a stored centre point or within a
''' form's width or height. CalculateCenterPoint must run before CenterLayout, which reads the
''' centre it stores. The parameterless CalculateLayoutX reads the public frmSize and ObjSize
''' fields, so callers set those first.
''' </summary>
Public Class InterfaceControl
    Private CenterPoint As Point
    Public frmSize As Size
    Public ObjSize As Size


    'this method returns the center point of the control.
    'NowPoint is topleft point of control.
    Public Function CalculateCenterPoint(ByVal ObjSize As Size, ByVal NowPoint As Point) As Point
        CenterPoint = New Point
        ' Halving gives a Double that is rounded into the Integer coordinate: a 25-wide control at
        ' X 10 gives 22.5, which rounds to even as 22.
        CenterPoint.X = NowPoint.X + ObjSize.Width / 2
        CenterPoint.Y = NowPoint.Y + ObjSize.Height / 2

        Return CenterPoint
    End Function

    'this method calculate Point for insert to control
    Public Function CenterLayout(ByVal ObjSize As Size) As Point
        Dim InsertPoint As New Point

        ' If CalculateCenterPoint has not been called, the centre is still (0,0), so the result
        ' comes out negative.
        InsertPoint.X = CenterPoint.X - ObjSize.Width / 2
        InsertPoint.Y = CenterPoint.Y - ObjSize.Height / 2

        Return InsertPoint

    End Function

    Public Function CalculateLayoutY(ByVal FormSize As Size, ByVal ObjectSize As Size) As Point
        Dim InsertPoint As New Point

        InsertPoint.X = 0
        ' X stays at the left edge; a 300-high form and a 50-high control give Y 125.
        InsertPoint.Y = FormSize.Height / 2 - ObjectSize.Height / 2

        Return InsertPoint
    End Function


    Public Function CalculateLayoutX(ByVal FormSize As Size, ByVal ObjectSize As Size) As Point
        Dim InsertPoint As New Point

        InsertPoint.X = FormSize.Width / 2 - ObjectSize.Width / 2
        InsertPoint.Y = 0
        Return InsertPoint
    End Function
    Public Overridable Function CalculateLayoutX(ByVal FormSize As Size, ByVal ObjectSize As Size, ByVal Ypoint As Integer) As Point
        Dim InsertPoint As New Point

        InsertPoint.X = FormSize.Width / 2 - ObjectSize.Width / 2
        InsertPoint.Y = 0 + Ypoint
        Return InsertPoint
    End Function

    Public Overridable Function CalculateLayoutX() As Point
        Dim InsertPoint As New Point

        InsertPoint.X = Me.frmSize.Width / 2 - Me.ObjSize.Width / 2
        InsertPoint.Y = 0
        Return InsertPoint
    End Function
End Class
