' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' plane geometry on point lists in millimetres; offsets and clipping through Clipper2.

Friend Module Geometry
    ''' <summary>Clipper works to a millionth of a millimetre.</summary>
    Private Const Digits As Integer = 6
    Friend Const Margin As Double = 0.001

    Friend Function Dist(ByVal a As PointD, ByVal b As PointD) As Double
        Return Math.Sqrt((a.x - b.x) ^ 2 + (a.y - b.y) ^ 2)
    End Function

    ''' <summary>Distance from p to the segment a-b.</summary>
    Friend Function SegDist(ByVal p As PointD, ByVal a As PointD, ByVal b As PointD) As Double
        Dim dx = b.x - a.x, dy = b.y - a.y
        Dim l2 = dx * dx + dy * dy
        Dim t = If(l2 = 0, 0, Math.Max(0, Math.Min(1, ((p.x - a.x) * dx + (p.y - a.y) * dy) / l2)))
        Return Dist(p, New PointD(a.x + t * dx, a.y + t * dy))
    End Function

    ''' <summary>Even-odd test of a point against one closed polygon.</summary>
    Friend Function Inside(ByVal poly As PathD, ByVal x As Double, ByVal y As Double) As Boolean
        Dim c = False
        Dim j = poly.Count - 1
        For i = 0 To poly.Count - 1
            If (poly(i).y > y) <> (poly(j).y > y) AndAlso
               x < (poly(j).x - poly(i).x) * (y - poly(i).y) / (poly(j).y - poly(i).y) + poly(i).x Then c = Not c
            j = i
        Next
        Return c
    End Function

    ''' <summary>Distance from a point to the nearest segment of the curve.</summary>
    Friend Function OutlineDist(ByVal c As Curve, ByVal x As Double, ByVal y As Double) As Double
        Dim p As New PointD(x, y)
        Dim best = Double.MaxValue
        For Each sp In c.Paths
            If sp.Nodes.Count = 1 Then best = Math.Min(best, Dist(p, sp.Nodes(0).Point))
            For Each s In sp.Segs()
                best = Math.Min(best, SegDist(p, s(0), s(1)))
            Next
        Next
        Return best
    End Function

    Friend Function Locate(ByVal c As Curve, ByVal x As Double, ByVal y As Double) As cdrPositionOfPointOverShape
        If OutlineDist(c, x, y) <= Margin Then Return cdrPositionOfPointOverShape.cdrOnMarginOfShape
        Dim n = c.Paths.Where(Function(sp) Inside(sp.Points(), x, y)).Count()
        Return If(n Mod 2 = 1, cdrPositionOfPointOverShape.cdrInsideShape, cdrPositionOfPointOverShape.cdrOutsideShape)
    End Function

    ''' <summary>Offsets closed paths (and, outward, open ones) by delta: positive grows, negative shrinks.</summary>
    Friend Function Offset(ByVal closed As PathsD, ByVal open As PathsD, ByVal delta As Double, ByVal join As JoinType, ByVal ends As EndType, ByVal miter As Double) As PathsD
        ' Areas are even-odd, as everywhere here: holes are made holes before offsetting.
        Dim areas = Clipper.Union(closed, New PathsD, FillRule.EvenOdd, Digits)
        Dim r = Clipper.InflatePaths(areas, delta, join, EndType.Polygon, miter, Digits)
        If delta > 0 AndAlso open.Count > 0 Then
            r = Clipper.Union(r, Clipper.InflatePaths(open, delta, join, ends, miter, Digits), FillRule.NonZero, Digits)
        End If
        Return r
    End Function

    ''' <summary>The parts of the subject paths inside the clip polygons: closed areas and open pieces.</summary>
    Friend Sub Clip(ByVal closed As PathsD, ByVal open As PathsD, ByVal clipBy As PathsD, ByRef closedOut As PathsD, ByRef openOut As PathsD)
        Dim cl As New ClipperD(Digits)
        cl.AddSubject(closed)
        cl.AddOpenSubject(open)
        cl.AddClip(clipBy)
        closedOut = New PathsD
        openOut = New PathsD
        cl.Execute(ClipType.Intersection, FillRule.EvenOdd, closedOut, openOut)
    End Sub
End Module

''' <summary>An axis-aligned box in millimetres; Empty until a point is added.</summary>
Friend Class Box
    Friend L As Double = Double.MaxValue, B As Double = Double.MaxValue
    Friend R As Double = Double.MinValue, T As Double = Double.MinValue

    Friend ReadOnly Property Empty As Boolean
        Get
            Return L > R
        End Get
    End Property

    Friend Sub Add(ByVal x As Double, ByVal y As Double)
        L = Math.Min(L, x) : R = Math.Max(R, x)
        B = Math.Min(B, y) : T = Math.Max(T, y)
    End Sub

    Friend Sub Add(ByVal other As Box)
        If Not other.Empty Then Add(other.L, other.B) : Add(other.R, other.T)
    End Sub

    Friend ReadOnly Property W As Double
        Get
            Return If(Empty, 0, R - L)
        End Get
    End Property

    Friend ReadOnly Property H As Double
        Get
            Return If(Empty, 0, T - B)
        End Get
    End Property

    ''' <summary>The box's point that a reference point names.</summary>
    Friend Function RefPoint(ByVal rp As cdrReferencePoint) As PointD
        If Empty Then Return New PointD(0, 0)
        If rp = cdrReferencePoint.cdrCenter Then Return New PointD((L + R) / 2, (B + T) / 2)
        Return New PointD(L, B)
    End Function
End Class
