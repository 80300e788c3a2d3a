' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' shapes. A shape is a curve (its outline), a group (children), a bitmap (the outline it was
' made from and a pixel size) or a selection (the shapes selected when it was asked for).
' Coordinates are held in millimetres and read and written in the document's unit.

Public Class Shape
    Friend Enum Kinds
        Curve
        Group
        Bitmap
        Selection
    End Enum

    Friend Doc As Document
    Friend Kind As Kinds
    ''' <summary>The outline of a curve or bitmap shape.</summary>
    Friend Geo As Curve
    ''' <summary>A group's children, or a selection's members.</summary>
    Friend Children As New List(Of Shape)
    ''' <summary>The list that holds the shape: its layer's or its group's.</summary>
    Friend Owner As List(Of Shape)
    Friend PixelWidth, PixelHeight As Integer
    Friend Angle As Double
    Friend Center As PointD?
    Private mName As String = ""
    Private ReadOnly mFill As New Fill
    Private ReadOnly mOutline As New Outline

    Friend Sub New(ByVal doc As Document, ByVal kind As Kinds, Optional ByVal geo As Curve = Nothing)
        Me.Doc = doc
        Me.Kind = kind
        Me.Geo = geo
        If kind = Kinds.Group OrElse kind = Kinds.Selection Then
            mFill.Spread = Sub() PassOn(True)
            mOutline.Spread = Sub() PassOn(False)
        End If
    End Sub

    ''' <summary>A colour given to a group's or a selection's fill (or outline) is given to every shape in it.</summary>
    Private Sub PassOn(ByVal fill As Boolean)
        For Each c In Children
            If fill Then c.mFill.CopyFrom(mFill) Else c.mOutline.CopyFrom(mOutline)
            c.PassOn(fill)
        Next
    End Sub

    ''' <summary>The shape a selection stands for when it holds one or more shapes (its first).</summary>
    Friend ReadOnly Property Lead As Shape
        Get
            If Kind = Kinds.Selection AndAlso Children.Count > 0 Then Return Children(0)
            Return Me
        End Get
    End Property

    ''' <summary>The shape itself, or a selection's members.</summary>
    Friend Function Members() As List(Of Shape)
        If Kind = Kinds.Selection Then Return Children.ToList()
        Return New List(Of Shape) From {Me}
    End Function

    ''' <summary>The curve and bitmap shapes in and under this one.</summary>
    Friend Function Leaves() As List(Of Shape)
        If Kind = Kinds.Curve OrElse Kind = Kinds.Bitmap Then Return New List(Of Shape) From {Me}
        Return Children.SelectMany(Function(c) c.Leaves()).ToList()
    End Function

    Friend Function Clone() As Shape
        Dim s As New Shape(Doc, Kind, If(Geo Is Nothing, Nothing, Geo.Copy()))
        s.mName = mName
        s.mFill.CopyFrom(mFill)
        s.mOutline.CopyFrom(mOutline)
        s.PixelWidth = PixelWidth : s.PixelHeight = PixelHeight
        s.Angle = Angle : s.Center = Center
        For Each c In Children
            Dim cc = c.Clone()
            cc.Owner = s.Children
            s.Children.Add(cc)
        Next
        Return s
    End Function

    ''' <summary>Fill and outline taken over from another shape.</summary>
    Friend Sub StyleFrom(ByVal other As Shape)
        mFill.CopyFrom(other.Lead.mFill)
        mOutline.CopyFrom(other.Lead.mOutline)
    End Sub

    Friend Function Box() As Box
        Dim b As New Box
        For Each s In Leaves()
            For Each n In s.Geo.AllNodes()
                b.Add(n.X, n.Y)
            Next
        Next
        Return b
    End Function

    ''' <summary>Applies x' = a x + b y + e, y' = c x + d y + f to every point of the shape.</summary>
    Friend Sub Transform(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal e As Double, ByVal f As Double)
        If Geo IsNot Nothing Then
            For Each n In Geo.AllNodes()
                Dim x = n.X
                n.X = a * x + b * n.Y + e
                n.Y = c * x + d * n.Y + f
            Next
        End If
        If Center.HasValue Then
            Dim p = Center.Value
            Center = New PointD(a * p.x + b * p.y + e, c * p.x + d * p.y + f)
        End If
        For Each ch In Children
            ch.Transform(a, b, c, d, e, f)
        Next
    End Sub

    Friend Sub Move(ByVal dx As Double, ByVal dy As Double)
        Transform(1, 0, 0, 1, dx, dy)
    End Sub

    ''' <summary>Turns the shape by deg degrees (counter-clockwise) about a point (millimetres).</summary>
    Friend Sub Turn(ByVal deg As Double, ByVal cx As Double, ByVal cy As Double)
        Dim r = deg * Math.PI / 180, co = Math.Cos(r), si = Math.Sin(r)
        Transform(co, -si, si, co, cx - co * cx + si * cy, cy - si * cx - co * cy)
        AddAngle(deg)
    End Sub

    Private Sub AddAngle(ByVal deg As Double)
        If Kind <> Kinds.Selection Then Angle = ((Angle + deg) Mod 360 + 360) Mod 360
        For Each ch In Children
            ch.AddAngle(deg)
        Next
    End Sub

    ''' <summary>Puts a new shape into this shape's list, just above it.</summary>
    Friend Sub PlaceAbove(ByVal s As Shape)
        Dim list = If(Owner, Doc.Layer.Items)
        Dim i = list.IndexOf(Me)
        s.Owner = list
        list.Insert(If(i < 0, list.Count, i + 1), s)
    End Sub

    Friend Sub Remove()
        If Owner IsNot Nothing Then Owner.Remove(Me)
        Owner = Nothing
        Doc.Unselect(Me)
    End Sub

#Region "Kind and style"
    Public ReadOnly Property Type As cdrShapeType
        Get
            Select Case Lead.Kind
                Case Kinds.Curve : Return cdrShapeType.cdrCurveShape
                Case Kinds.Group : Return cdrShapeType.cdrGroupShape
                Case Kinds.Bitmap : Return cdrShapeType.cdrBitmapShape
            End Select
            Return cdrShapeType.cdrNoShape
        End Get
    End Property

    Public Property Name As String
        Get
            Return Lead.mName
        End Get
        Set(ByVal value As String)
            For Each s In Members()
                s.mName = value
            Next
        End Set
    End Property

    ''' <summary>A selection's own record shows its first shape's; what is given to it is passed on.</summary>
    Public ReadOnly Property Fill As Fill
        Get
            If Lead IsNot Me Then mFill.CopyFrom(Lead.mFill)
            Return mFill
        End Get
    End Property

    Public ReadOnly Property Outline As Outline
        Get
            If Lead IsNot Me Then mOutline.CopyFrom(Lead.mOutline)
            Return mOutline
        End Get
    End Property

    Public ReadOnly Property Curve As Curve
        Get
            Return Lead.Geo
        End Get
    End Property

    Public ReadOnly Property Shapes As Shapes
        Get
            Return New Shapes(Children)
        End Get
    End Property

    ''' <summary>A bitmap shape's image; Nothing for other shapes.</summary>
    Public ReadOnly Property Bitmap As Bitmap
        Get
            If Lead.Kind <> Kinds.Bitmap Then Return Nothing
            Return New Bitmap(Lead)
        End Get
    End Property

    ''' <summary>Every shape here is made of straight segments already.</summary>
    Public Sub ConvertToCurves()
    End Sub
#End Region

#Region "Selection"
    Public Property Selected As Boolean
        Get
            Return Doc.Selection.Contains(Me)
        End Get
        Set(ByVal value As Boolean)
            If value Then AddToSelection() Else RemoveFromSelection()
        End Set
    End Property

    Public Sub CreateSelection()
        Doc.SelectOnly(Members())
    End Sub

    Public Sub AddToSelection()
        Doc.AddSelect(Members())
    End Sub

    Public Sub RemoveFromSelection()
        For Each s In Members()
            Doc.Unselect(s)
        Next
    End Sub
#End Region

#Region "Size and position"
    Public ReadOnly Property SizeWidth As Double
        Get
            Return Doc.FromMm(Box().W)
        End Get
    End Property

    Public ReadOnly Property SizeHeight As Double
        Get
            Return Doc.FromMm(Box().H)
        End Get
    End Property

    Public Sub GetSize(ByRef Width As Double, ByRef Height As Double)
        Width = SizeWidth
        Height = SizeHeight
    End Sub

    ''' <summary>Left, bottom, width and height.</summary>
    Public Sub GetBoundingBox(ByRef x As Double, ByRef y As Double, ByRef Width As Double, ByRef Height As Double, Optional ByVal UseOutline As Boolean = False)
        Dim b = Box()
        x = Doc.FromMm(If(b.Empty, 0, b.L))
        y = Doc.FromMm(If(b.Empty, 0, b.B))
        Width = Doc.FromMm(b.W)
        Height = Doc.FromMm(b.H)
    End Sub

    ''' <summary>The point of the box that the document's reference point names.</summary>
    Public Sub GetPosition(ByRef PositionX As Double, ByRef PositionY As Double)
        Dim p = Box().RefPoint(Doc.ReferencePoint)
        PositionX = Doc.FromMm(p.x)
        PositionY = Doc.FromMm(p.y)
    End Sub

    Public Sub SetPosition(ByVal PositionX As Double, ByVal PositionY As Double)
        SetPositionEx(Doc.ReferencePoint, PositionX, PositionY)
    End Sub

    Public Sub SetPositionEx(ByVal ReferencePoint As cdrReferencePoint, ByVal x As Double, ByVal y As Double)
        Dim p = Box().RefPoint(ReferencePoint)
        Move(Doc.ToMm(x) - p.x, Doc.ToMm(y) - p.y)
    End Sub

    ''' <summary>Scales about the reference point; a height (or width) of 0 keeps the proportion.</summary>
    Public Sub SetSize(Optional ByVal Width As Double = 0, Optional ByVal Height As Double = 0)
        Dim b = Box()
        If b.Empty Then Return
        Dim sx = If(b.W > 0, Doc.ToMm(Width) / b.W, 1)
        Dim sy = If(b.H > 0, Doc.ToMm(Height) / b.H, 1)
        If Height = 0 Then sy = sx
        If Width = 0 Then sx = sy
        Dim p = b.RefPoint(Doc.ReferencePoint)
        Transform(sx, 0, 0, sy, p.x - sx * p.x, p.y - sy * p.y)
    End Sub

    ''' <summary>The size the shape had before it was rotated.</summary>
    Public ReadOnly Property OriginalWidth As Double
        Get
            Return Math.Round(Doc.FromMm(Lead.UnturnedBox().W), 9)
        End Get
    End Property

    Public ReadOnly Property OriginalHeight As Double
        Get
            Return Math.Round(Doc.FromMm(Lead.UnturnedBox().H), 9)
        End Get
    End Property

    Private Function UnturnedBox() As Box
        If Angle = 0 Then Return Box()
        Dim c = Clone()
        Dim p = Box().RefPoint(cdrReferencePoint.cdrCenter)
        c.Turn(-Angle, p.x, p.y)
        Return c.Box()
    End Function
#End Region

#Region "Rotation"
    ''' <summary>The shape's centre unless set.</summary>
    Public Property RotationCenterX As Double
        Get
            Return Doc.FromMm(RotCenter().x)
        End Get
        Set(ByVal value As Double)
            Center = New PointD(Doc.ToMm(value), RotCenter().y)
        End Set
    End Property

    Public Property RotationCenterY As Double
        Get
            Return Doc.FromMm(RotCenter().y)
        End Get
        Set(ByVal value As Double)
            Center = New PointD(RotCenter().x, Doc.ToMm(value))
        End Set
    End Property

    Private Function RotCenter() As PointD
        If Center.HasValue Then Return Center.Value
        Return Box().RefPoint(cdrReferencePoint.cdrCenter)
    End Function

    Public ReadOnly Property RotationAngle As Double
        Get
            Return Lead.Angle
        End Get
    End Property

    Public Sub Rotate(ByVal Angle As Double)
        Dim c = RotCenter()
        Turn(Angle, c.x, c.y)
    End Sub

    Public Sub RotateEx(ByVal Angle As Double, ByVal CenterX As Double, ByVal CenterY As Double)
        Turn(Angle, Doc.ToMm(CenterX), Doc.ToMm(CenterY))
    End Sub
#End Region

#Region "Inside tests"
    Public Function IsOnShape(ByVal x As Double, ByVal y As Double) As cdrPositionOfPointOverShape
        Dim r = cdrPositionOfPointOverShape.cdrOutsideShape
        For Each s In Leaves()
            Dim p = Geometry.Locate(s.Geo, Doc.ToMm(x), Doc.ToMm(y))
            If p = cdrPositionOfPointOverShape.cdrOnMarginOfShape Then Return p
            If p = cdrPositionOfPointOverShape.cdrInsideShape Then r = p
        Next
        Return r
    End Function

    ''' <summary>Whether a point (millimetres) is inside, or within tol of the outline.</summary>
    Friend Function Hit(ByVal x As Double, ByVal y As Double, ByVal tol As Double) As Boolean
        For Each s In Leaves()
            If Geometry.Locate(s.Geo, x, y) <> cdrPositionOfPointOverShape.cdrOutsideShape Then Return True
            If Geometry.OutlineDist(s.Geo, x, y) <= tol Then Return True
        Next
        Return False
    End Function
#End Region

#Region "Making and removing shapes"
    Public Sub Delete()
        For Each s In Members()
            s.Remove()
        Next
    End Sub

    Public Sub OrderToBack()
        For Each s In Members().AsEnumerable().Reverse()
            If s.Owner IsNot Nothing Then
                s.Owner.Remove(s)
                s.Owner.Insert(0, s)
            End If
        Next
    End Sub

    ''' <summary>A copy just above the original, moved by dx, dy; it becomes the selection.</summary>
    Public Function Duplicate(Optional ByVal OffsetX As Double = 0, Optional ByVal OffsetY As Double = 0) As Shape
        Dim copies As New List(Of Shape)
        For Each s In Members()
            Dim c = s.Clone()
            c.Move(Doc.ToMm(OffsetX), Doc.ToMm(OffsetY))
            s.PlaceAbove(c)
            copies.Add(c)
        Next
        Doc.SelectOnly(copies)
        If copies.Count = 1 Then Return copies(0)
        Return Doc.SelectionShape()
    End Function

    ''' <summary>Groups the shapes (a selection's members) into a new group, which becomes the selection.</summary>
    Public Function Group() As Shape
        Dim parts = Doc.InZOrder(Members())
        If parts.Count = 0 Then Return Nothing
        Dim g As New Shape(Doc, Kinds.Group)
        parts.Last().PlaceAbove(g)
        For Each s In parts
            s.Remove()
            s.Owner = g.Children
            g.Children.Add(s)
        Next
        Doc.SelectOnly({g})
        Return g
    End Function

    ''' <summary>One curve with the subpaths of all the shapes, in place of them; it becomes the selection.</summary>
    Public Function Combine() As Shape
        Dim parts = Doc.InZOrder(Members())
        If parts.Count = 0 Then Return Nothing
        Dim c As New Curve(Doc)
        For Each s In parts.SelectMany(Function(p) p.Leaves())
            For Each sp In s.Geo.Paths
                c.AddPath(sp.Points(), sp.IsClosed)
            Next
        Next
        Dim r As New Shape(Doc, Kinds.Curve, c)
        r.StyleFrom(parts(0))
        r.mName = parts(0).mName
        parts.Last().PlaceAbove(r)
        For Each s In parts
            s.Remove()
        Next
        Doc.SelectOnly({r})
        Return r
    End Function

    ''' <summary>One shape for each subpath, in place of the shape; they become the selection.</summary>
    Public Sub BreakApart()
        If Kind <> Kinds.Curve OrElse Geo.Paths.Count < 2 Then Return
        Dim parts As New List(Of Shape)
        For Each sp In Geo.Paths.AsEnumerable().Reverse()
            Dim c As New Curve(Doc)
            c.AddPath(sp.Points(), sp.IsClosed)
            Dim s As New Shape(Doc, Kinds.Curve, c)
            s.StyleFrom(Me)
            s.mName = mName
            PlaceAbove(s)
            parts.Insert(0, s)
        Next
        Remove()
        Doc.SelectOnly(parts)
    End Sub

    ''' <summary>Puts the children of this group, and of groups in it, in its place; they become the selection.</summary>
    Public Sub UngroupAllEx()
        If Kind <> Kinds.Group Then Return
        Dim parts = Leaves()
        For Each s In parts.AsEnumerable().Reverse()
            s.Owner = Nothing
            PlaceAbove(s)
        Next
        Remove()
        Doc.SelectOnly(parts)
    End Sub

    ''' <summary>What the two shapes have in common, as a new curve: the shared area, and the pieces of either
    ''' one's lines that lie inside the other's outline. Nothing when they miss.</summary>
    Public Function Intersect(ByVal TargetShape As Shape, Optional ByVal LeaveSource As Boolean = True, Optional ByVal LeaveTarget As Boolean = True) As Shape
        Dim areas As PathsD = Nothing, pieces As PathsD = Nothing, more As PathsD = Nothing
        Geometry.Clip(Paths(True), Paths(False), TargetShape.Paths(True), areas, pieces)
        Geometry.Clip(New PathsD, TargetShape.Paths(False), Paths(True), Nothing, more)
        pieces.AddRange(more)
        ' Pieces of a line keep the line's direction.
        Dim lines = Paths(False).Concat(TargetShape.Paths(False)).ToList()
        For Each p In pieces
            Dim a = lines(0)(0), b = lines(0).Last(), q0 = p(0), q1 = p.Last()
            If (q1.x - q0.x) * (b.x - a.x) + (q1.y - q0.y) * (b.y - a.y) < 0 Then p.Reverse()
        Next
        Dim r As Shape = Nothing
        If areas.Count + pieces.Count > 0 Then
            Dim c = Curve.FromPaths(Doc, areas, True)
            For Each p In pieces
                c.AddPath(p, False)
            Next
            r = New Shape(Doc, Kinds.Curve, c)
            r.StyleFrom(If(Paths(True).Count > 0, Me, TargetShape))
            Doc.Layer.Add(r)
        End If
        If Not LeaveSource Then Delete()
        If Not LeaveTarget Then TargetShape.Delete()
        Return r
    End Function

    ''' <summary>The closed (or open) subpaths of the shape and the shapes in it.</summary>
    Friend Function Paths(ByVal closed As Boolean) As PathsD
        Dim r As New PathsD
        For Each leaf In Leaves()
            r.AddRange(leaf.Geo.ToPaths(closed))
        Next
        Return r
    End Function

    ''' <summary>Contour: outlines offset inward (to the centre, or in) or outward by Offset, one per step.
    ''' Separate puts them into the drawing.</summary>
    Public Function CreateContour(ByVal Direction As cdrContourDirection, Optional ByVal Offset As Double = 1, Optional ByVal Steps As Integer = 1,
                                  Optional ByVal BlendType As cdrFountainFillBlendType = cdrFountainFillBlendType.cdrDirectFountainFillBlend,
                                  Optional ByVal OutlineColor As Color = Nothing, Optional ByVal FillColor As Color = Nothing, Optional ByVal FillColor2 As Color = Nothing,
                                  Optional ByVal SpacingAccel As Integer = 0, Optional ByVal ColorAccel As Integer = 0,
                                  Optional ByVal EndCapType As cdrContourEndCapType = cdrContourEndCapType.cdrContourButt,
                                  Optional ByVal CornerType As cdrContourCornerType = cdrContourCornerType.cdrAsIsContourCorner,
                                  Optional ByVal MiterLimit As Double = 0) As Effect
        Dim join = JoinType.Miter
        Select Case CornerType
            Case cdrContourCornerType.cdrContourRounded : join = JoinType.Round
            Case cdrContourCornerType.cdrBevelledContour : join = JoinType.Bevel
            Case cdrContourCornerType.cdrScalloped : join = JoinType.Square
        End Select
        Dim ends = EndType.Round
        If EndCapType = cdrContourEndCapType.cdrContourButt Then ends = EndType.Butt
        If EndCapType = cdrContourEndCapType.cdrContourSquareCap Then ends = EndType.Square
        Dim closed = Paths(True), open = Paths(False)
        Dim sign = If(Direction = cdrContourDirection.cdrOffsetOut, 1, -1)
        Dim fx As New Effect(Me)
        For k = 1 To Math.Max(1, Steps)
            Dim r = Geometry.Offset(closed, open, sign * k * Doc.ToMm(Offset), join, ends, Math.Max(2, MiterLimit))
            If r.Count = 0 Then Exit For
            Dim s As New Shape(Doc, Kinds.Curve, Curve.FromPaths(Doc, r, True))
            s.StyleFrom(Me)
            fx.Made.Add(s)
        Next
        Return fx
    End Function

    ''' <summary>Blend: Steps shapes between this one and the end shape, their centres, sizes and fill colours evenly stepped.</summary>
    Public Function CreateBlend(ByVal EndShape As Shape, Optional ByVal Steps As Integer = 20,
                                Optional ByVal ColorBlendType As cdrFountainFillBlendType = cdrFountainFillBlendType.cdrDirectFountainFillBlend,
                                Optional ByVal Mode As cdrBlendMode = cdrBlendMode.cdrBlendSteps, Optional ByVal Spacing As Double = 0,
                                Optional ByVal Angle As Double = 0, Optional ByVal [Loop] As Boolean = False, Optional ByVal Path As Shape = Nothing,
                                Optional ByVal RotateShapes As Boolean = False, Optional ByVal SpacingAccel As Integer = 0,
                                Optional ByVal ColorAccel As Integer = 0, Optional ByVal AccelSize As Boolean = False) As Effect
        Dim a = Box(), b = EndShape.Box()
        Dim ca = a.RefPoint(cdrReferencePoint.cdrCenter), cb = b.RefPoint(cdrReferencePoint.cdrCenter)
        Dim fx As New Effect(Me)
        For k = 1 To Steps
            Dim t = k / (Steps + 1)
            Dim s = Clone()
            s.Center = Nothing
            Dim sx = If(a.W > 0, (a.W + (b.W - a.W) * t) / a.W, 1)
            Dim sy = If(a.H > 0, (a.H + (b.H - a.H) * t) / a.H, 1)
            s.Transform(sx, 0, 0, sy, ca.x - sx * ca.x + (cb.x - ca.x) * t, ca.y - sy * ca.y + (cb.y - ca.y) * t)
            Dim f1 = mFill.UniformColor, f2 = EndShape.Fill.UniformColor
            If mFill.Type = cdrFillType.cdrUniformFill AndAlso EndShape.Fill.Type = cdrFillType.cdrUniformFill Then
                s.mFill.UniformColor.RGBAssign(CInt(f1.R + (f2.R - f1.R) * t), CInt(f1.G + (f2.G - f1.G) * t), CInt(f1.B + (f2.B - f1.B) * t))
            End If
            fx.Made.Add(s)
        Next
        Return fx
    End Function

    ''' <summary>A bitmap of the shape in its place: it keeps the outline and fill it was made from, and its pixel size follows the resolution.</summary>
    Public Function ConvertToBitmap(Optional ByVal BitCount As Integer = 24, Optional ByVal Grayscale As Boolean = False, Optional ByVal Dithered As Boolean = False,
                                    Optional ByVal TransparentBG As Boolean = False, Optional ByVal Resolution As Integer = 72,
                                    Optional ByVal AntiAliasing As cdrAntiAliasingType = cdrAntiAliasingType.cdrNoAntiAliasing,
                                    Optional ByVal UseColorProfile As Boolean = True, Optional ByVal MultiChannel As Boolean = False,
                                    Optional ByVal AlwaysOverprintBlack As Boolean = False, Optional ByVal OverprintBlackLimit As Integer = 95) As Shape
        Dim c As New Curve(Doc)
        For Each s In Leaves()
            For Each sp In s.Geo.Paths
                c.AddPath(sp.Points(), sp.IsClosed)
            Next
        Next
        Dim bmp As New Shape(Doc, Kinds.Bitmap, c)
        bmp.StyleFrom(If(Leaves().FirstOrDefault(), Me))
        bmp.mName = mName
        Dim b = Box()
        bmp.PixelWidth = Math.Max(1, CInt(Math.Ceiling(b.W / 25.4 * Resolution)))
        bmp.PixelHeight = Math.Max(1, CInt(Math.Ceiling(b.H / 25.4 * Resolution)))
        Lead.PlaceAbove(bmp)
        Delete()
        Doc.SelectOnly({bmp})
        Return bmp
    End Function

    ''' <summary>The "NodeTextCommand" macro puts a label shape (no outline of its own) on the page and returns it.</summary>
    Public Function CustomCommand(ByVal ComponentID As String, ByVal CommandID As String, ByVal ParamArray Parameters() As Object) As Shape
        If CommandID <> "NodeTextCommand" Then Return Nothing
        Dim label As New Shape(Doc, Kinds.Curve, New Curve(Doc))
        Doc.Layer.Items.Add(label)
        label.Owner = Doc.Layer.Items
        Return label
    End Function
#End Region
End Class

''' <summary>A contour or blend: the shapes it makes, put into the drawing by Separate.</summary>
Public Class Effect
    Private ReadOnly mSource As Shape
    Friend ReadOnly Made As New List(Of Shape)

    Friend Sub New(ByVal source As Shape)
        mSource = source
    End Sub

    ''' <summary>The made shapes, placed above the source and selected; Nothing when there are none.</summary>
    Public Function Separate() As ShapeRange
        If Made.Count = 0 Then Return Nothing
        Dim r As New ShapeRange
        For Each s In Made.AsEnumerable().Reverse()
            mSource.Lead.PlaceAbove(s)
        Next
        r.Items.AddRange(Made)
        r.CreateSelection()
        Return r
    End Function
End Class
