' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' curves as polylines. A curve is a list of subpaths, a subpath a list of nodes (points, held
' in millimetres) and a Closed flag; every segment is straight.

Public Class Curve
    Friend Doc As Document
    Friend ReadOnly Paths As New List(Of SubPath)

    Friend Sub New(ByVal doc As Document)
        Me.Doc = doc
    End Sub

    ''' <summary>A curve from point lists (millimetres), all closed or all open.</summary>
    Friend Shared Function FromPaths(ByVal doc As Document, ByVal paths As PathsD, ByVal closed As Boolean) As Curve
        Dim c As New Curve(doc)
        For Each p In paths
            If p.Count > 0 Then c.AddPath(p, closed)
        Next
        Return c
    End Function

    Friend Function AddPath(ByVal pts As IEnumerable(Of PointD), ByVal closed As Boolean) As SubPath
        Dim sp As New SubPath With {.Curve = Me, .IsClosed = closed}
        For Each p In pts
            sp.Nodes.Add(New Node With {.X = p.x, .Y = p.y, .Path = sp})
        Next
        Paths.Add(sp)
        Return sp
    End Function

    Friend Function Copy() As Curve
        Dim c As New Curve(Doc)
        For Each sp In Paths
            c.AddPath(sp.Points(), sp.IsClosed)
        Next
        Return c
    End Function

    ''' <summary>Closed or open subpaths as point lists (millimetres).</summary>
    Friend Function ToPaths(ByVal closed As Boolean) As PathsD
        Dim r As New PathsD
        For Each sp In Paths
            If sp.IsClosed = closed Then r.Add(sp.Points())
        Next
        Return r
    End Function

    Friend Function AllNodes() As List(Of Node)
        Return Paths.SelectMany(Function(sp) sp.Nodes).ToList()
    End Function

    Public ReadOnly Property Nodes As Nodes
        Get
            Return New Nodes(Me)
        End Get
    End Property

    Public ReadOnly Property SubPaths As SubPaths
        Get
            Return New SubPaths(Paths)
        End Get
    End Property

    ''' <summary>Segment i runs from the node of absolute index i to the next node of its subpath.</summary>
    Public ReadOnly Property Segments(ByVal Index As Integer) As Segment
        Get
            Dim n = AllNodes()(Index - 1)
            Return New Segment With {.A = n, .B = n.Path.NextNode(n)}
        End Get
    End Property

    ''' <summary>The selected nodes, in node order.</summary>
    Public Function Selection() As NodeRange
        Dim r As New NodeRange
        r.Items.AddRange(AllNodes().Where(Function(n) n.Selected))
        Return r
    End Function

    Public Property Closed As Boolean
        Get
            Return Paths.Count > 0 AndAlso Paths.All(Function(sp) sp.IsClosed)
        End Get
        Set(ByVal value As Boolean)
            For Each sp In Paths
                sp.IsClosed = value
            Next
        End Set
    End Property

    ''' <summary>Where the point (document unit) lies: on the outline (within a micron), inside (even-odd over all subpaths) or outside.</summary>
    Public Function IsOnCurve(ByVal x As Double, ByVal y As Double) As cdrPositionOfPointOverShape
        Return Geometry.Locate(Me, Doc.ToMm(x), Doc.ToMm(y))
    End Function
End Class

Public Class SubPath
    Friend Curve As Curve
    Friend ReadOnly Nodes As New List(Of Node)
    Friend IsClosed As Boolean

    Friend Function Points() As PathD
        Dim p As New PathD
        For Each n In Nodes
            p.Add(New PointD(n.X, n.Y))
        Next
        Return p
    End Function

    Friend Function NextNode(ByVal n As Node) As Node
        Dim i = Nodes.IndexOf(n)
        If i < Nodes.Count - 1 Then Return Nodes(i + 1)
        Return If(IsClosed, Nodes(0), Nothing)
    End Function

    Friend Function PrevNode(ByVal n As Node) As Node
        Dim i = Nodes.IndexOf(n)
        If i > 0 Then Return Nodes(i - 1)
        Return If(IsClosed, Nodes(Nodes.Count - 1), Nothing)
    End Function

    ''' <summary>The segments as point pairs, the closing one included.</summary>
    Friend Function Segs() As List(Of PointD())
        Dim r As New List(Of PointD())
        Dim p = Points()
        For i = 0 To p.Count - 2
            r.Add({p(i), p(i + 1)})
        Next
        If IsClosed AndAlso p.Count > 1 Then r.Add({p(p.Count - 1), p(0)})
        Return r
    End Function

    Friend Function LengthMm() As Double
        Return Segs().Sum(Function(s) Geometry.Dist(s(0), s(1)))
    End Function

    Public Property Closed As Boolean
        Get
            Return IsClosed
        End Get
        Set(ByVal value As Boolean)
            IsClosed = value
        End Set
    End Property

    Public ReadOnly Property Length As Double
        Get
            Return Curve.Doc.FromMm(LengthMm())
        End Get
    End Property

    Public ReadOnly Property StartNode As Node
        Get
            Return Nodes(0)
        End Get
    End Property

    Public ReadOnly Property EndNode As Node
        Get
            Return Nodes(Nodes.Count - 1)
        End Get
    End Property

    ''' <summary>The segment that holds the point at a relative offset (0 to 1) along the path, and the point.</summary>
    Private Function Walk(ByVal Offset As Double, ByRef pt As PointD) As PointD()
        Dim segs = Me.Segs()
        If segs.Count = 0 Then
            pt = Nodes(0).Point
            Return {pt, pt}
        End If
        Dim togo = Math.Max(0, Math.Min(1, Offset)) * LengthMm()
        For Each s In segs
            Dim l = Geometry.Dist(s(0), s(1))
            If togo < l OrElse s Is segs(segs.Count - 1) Then
                Dim t = If(l > 0, Math.Min(1, togo / l), 0)
                pt = New PointD(s(0).x + (s(1).x - s(0).x) * t, s(0).y + (s(1).y - s(0).y) * t)
                Return s
            End If
            togo -= l
        Next
        Return Nothing
    End Function

    Public Sub GetPointPositionAt(ByRef x As Double, ByRef y As Double, Optional ByVal Offset As Double = 0, Optional ByVal OffsetType As cdrSegmentOffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset)
        Dim pt As PointD
        Walk(Offset, pt)
        x = Curve.Doc.FromMm(pt.x)
        y = Curve.Doc.FromMm(pt.y)
    End Sub

    ''' <summary>The direction (degrees, counter-clockwise from +x) square to the path at the offset: the path's direction there plus 90.</summary>
    Public Function GetPerpendicularAt(Optional ByVal Offset As Double = 0, Optional ByVal OffsetType As cdrSegmentOffsetType = cdrSegmentOffsetType.cdrRelativeSegmentOffset) As Double
        Dim pt As PointD
        Dim s = Walk(Offset, pt)
        Dim a = Math.Atan2(s(1).y - s(0).y, s(1).x - s(0).x) * 180 / Math.PI + 90
        Return (a + 360) Mod 360
    End Function

    Public Function IsPointInside(ByVal x As Double, ByVal y As Double) As Boolean
        Return Geometry.Inside(Points(), Curve.Doc.ToMm(x), Curve.Doc.ToMm(y))
    End Function

    Public Function GetCopy() As Curve
        Dim c As New Curve(Curve.Doc)
        c.AddPath(Points(), IsClosed)
        Return c
    End Function
End Class

Public Class Node
    Friend X, Y As Double
    Friend Path As SubPath

    ''' <summary>Whether the node is selected in the curve (a test sets it to pick nodes).</summary>
    Public Property Selected As Boolean

    Friend ReadOnly Property Point As PointD
        Get
            Return New PointD(X, Y)
        End Get
    End Property

    Public ReadOnly Property PositionX As Double
        Get
            Return Path.Curve.Doc.FromMm(X)
        End Get
    End Property

    Public ReadOnly Property PositionY As Double
        Get
            Return Path.Curve.Doc.FromMm(Y)
        End Get
    End Property

    ''' <summary>1-based index among all nodes of the curve.</summary>
    Public ReadOnly Property AbsoluteIndex As Integer
        Get
            Return Path.Curve.AllNodes().IndexOf(Me) + 1
        End Get
    End Property

    ''' <summary>A corner (the path turns by more than 15 degrees, or an open end) is a cusp; else smooth.</summary>
    Public ReadOnly Property Type As cdrNodeType
        Get
            Dim p = Path.PrevNode(Me), n = Path.NextNode(Me)
            If p Is Nothing OrElse n Is Nothing Then Return cdrNodeType.cdrCuspNode
            Dim a1 = Math.Atan2(Y - p.Y, X - p.X), a2 = Math.Atan2(n.Y - Y, n.X - X)
            Dim turn = Math.Abs(Math.IEEERemainder(a2 - a1, 2 * Math.PI)) * 180 / Math.PI
            Return If(turn > 15, cdrNodeType.cdrCuspNode, cdrNodeType.cdrSmoothNode)
        End Get
    End Property

    Public Function GetDistanceFrom(ByVal Node As Node) As Double
        Return Path.Curve.Doc.FromMm(Geometry.Dist(Point, Node.Point))
    End Function

    ''' <summary>Joins two ends of open subpaths of one curve by a straight segment; the two ends of one subpath close it.</summary>
    Public Sub ConnectWith(ByVal Target As Node)
        Dim a = Path, b = Target.Path
        If a Is b Then
            a.IsClosed = True
            Return
        End If
        If a.Nodes(0) Is Me Then a.Nodes.Reverse()
        If b.Nodes(0) IsNot Target Then b.Nodes.Reverse()
        If Geometry.Dist(Point, Target.Point) < 0.000001 Then b.Nodes.RemoveAt(0)
        For Each n In b.Nodes
            n.Path = a
            a.Nodes.Add(n)
        Next
        a.Curve.Paths.Remove(b)
    End Sub
End Class

Public Class Segment
    Friend A, B As Node

    Public Function GetCopy() As Curve
        Dim c As New Curve(A.Path.Curve.Doc)
        c.AddPath({A.Point, B.Point}, False)
        Return c
    End Function
End Class

Public Class Nodes
    Private ReadOnly mCurve As Curve

    Friend Sub New(ByVal c As Curve)
        mCurve = c
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Node
        Get
            Return mCurve.AllNodes()(Index - 1)
        End Get
    End Property

    Public Function All() As NodeRange
        Dim r As New NodeRange
        r.Items.AddRange(mCurve.AllNodes())
        Return r
    End Function

    Public Function GetEnumerator() As IEnumerator(Of Node)
        Return mCurve.AllNodes().GetEnumerator()
    End Function
End Class

Public Class NodeRange
    Friend ReadOnly Items As New List(Of Node)

    Public Sub Add(ByVal Node As Node)
        If Not Items.Contains(Node) Then Items.Add(Node)
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return Items.Count
        End Get
    End Property

    Public ReadOnly Property FirstNode As Node
        Get
            Return Items(0)
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator(Of Node)
        Return Items.ToList().GetEnumerator()
    End Function

    ''' <summary>Splits the path at each node: a closed path opens there, an open one parts in two (the node is doubled).</summary>
    Public Sub BreakApart()
        For Each n In Items
            Dim sp = n.Path
            Dim i = sp.Nodes.IndexOf(n)
            If sp.IsClosed Then
                Dim turned = sp.Nodes.Skip(i).Concat(sp.Nodes.Take(i)).ToList()
                sp.Nodes.Clear()
                sp.Nodes.AddRange(turned)
                sp.Nodes.Add(New Node With {.X = n.X, .Y = n.Y, .Path = sp})
                sp.IsClosed = False
            ElseIf i > 0 AndAlso i < sp.Nodes.Count - 1 Then
                Dim rest As New SubPath With {.Curve = sp.Curve}
                rest.Nodes.Add(New Node With {.X = n.X, .Y = n.Y, .Path = rest})
                For Each m In sp.Nodes.Skip(i + 1).ToList()
                    m.Path = rest
                    rest.Nodes.Add(m)
                Next
                sp.Nodes.RemoveRange(i + 1, sp.Nodes.Count - i - 1)
                sp.Curve.Paths.Insert(sp.Curve.Paths.IndexOf(sp) + 1, rest)
            End If
        Next
    End Sub

    ''' <summary>Drops nodes of the range that add nothing (doubled or in line with their neighbours); the shape stays as it is.</summary>
    Public Sub Smoothen(Optional ByVal Smoothness As Integer = 0)
        For Each n In Items
            Dim sp = n.Path
            If sp.Nodes.Count <= If(sp.IsClosed, 3, 2) Then Continue For
            Dim p = sp.PrevNode(n), q = sp.NextNode(n)
            If p Is Nothing OrElse q Is Nothing Then Continue For
            If Geometry.SegDist(n.Point, p.Point, q.Point) < 0.000001 Then sp.Nodes.Remove(n)
        Next
    End Sub
End Class

Public Class SubPaths
    Private ReadOnly mPaths As List(Of SubPath)

    Friend Sub New(ByVal paths As List(Of SubPath))
        mPaths = paths
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As SubPath
        Get
            Return mPaths(Index - 1)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return mPaths.Count
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator(Of SubPath)
        Return mPaths.ToList().GetEnumerator()
    End Function
End Class
