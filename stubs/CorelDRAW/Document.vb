' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' the document with its one page and layer, units, reference point, selection, user clicks,
' command groups with undo, and the small window and clipboard objects.

Public Class Document
    ''' <summary>The document a new, empty shape range works in.</summary>
    Friend Shared Current As Document

    Friend ReadOnly Page As Page
    Friend ReadOnly Selection As New List(Of Shape)
    Private ReadOnly mClicks As New Queue(Of PointD)
    Private ReadOnly mUndo As New Stack(Of List(Of Shape))
    Private mOpenGroups As Integer

    Public Property Name As String = "Graphic1"
    ''' <summary>The unit every coordinate and size is read and written in.</summary>
    Public Property Unit As cdrUnit = cdrUnit.cdrMillimeter
    ''' <summary>The point of a shape's box that GetPosition, SetPosition and SetSize work from.</summary>
    Public Property ReferencePoint As cdrReferencePoint = cdrReferencePoint.cdrBottomLeft
    Public ReadOnly Property Rulers As New Rulers
    Friend Closed As Boolean

    Friend Sub New()
        Page = New Page(Me)
        Current = Me
    End Sub

    Friend ReadOnly Property Layer As Layer
        Get
            Return Page.ActiveLayer
        End Get
    End Property

    Public ReadOnly Property ActivePage As Page
        Get
            Return Page
        End Get
    End Property

#Region "Units"
    Friend Shared Function MmPer(ByVal u As cdrUnit) As Double
        Select Case u
            Case cdrUnit.cdrCentimeter : Return 10
            Case cdrUnit.cdrMeter : Return 1000
            Case cdrUnit.cdrInch : Return 25.4
            Case cdrUnit.cdrFoot : Return 304.8
            Case cdrUnit.cdrYard : Return 914.4
        End Select
        Return 1
    End Function

    Friend Function ToMm(ByVal v As Double) As Double
        Return v * MmPer(Unit)
    End Function

    Friend Function FromMm(ByVal v As Double) As Double
        Return v / MmPer(Unit)
    End Function

    ''' <summary>A value given in FromUnit, in the document's unit.</summary>
    Public Function ToUnits(ByVal Value As Double, ByVal FromUnit As cdrUnit) As Double
        Return Value * MmPer(FromUnit) / MmPer(Unit)
    End Function
#End Region

#Region "Selection"
    Friend Sub SelectOnly(ByVal shapes As IEnumerable(Of Shape))
        Selection.Clear()
        AddSelect(shapes)
    End Sub

    Friend Sub AddSelect(ByVal shapes As IEnumerable(Of Shape))
        For Each s In shapes.ToList()
            Selection.Remove(s)
            If s.Owner IsNot Nothing Then Selection.Add(s)
        Next
    End Sub

    Friend Sub Unselect(ByVal s As Shape)
        Selection.Remove(s)
    End Sub

    ''' <summary>A selection shape holding the shapes selected now.</summary>
    Friend Function SelectionShape() As Shape
        Dim s As New Shape(Me, Shape.Kinds.Selection)
        s.Children.AddRange(Selection)
        Return s
    End Function

    ''' <summary>The shapes sorted back to front as the layer holds them (groups' children in their place).</summary>
    Friend Function InZOrder(ByVal shapes As IEnumerable(Of Shape)) As List(Of Shape)
        Dim all As New List(Of Shape)
        Dim walk As Action(Of List(Of Shape)) = Nothing
        walk = Sub(list)
                   For Each s In list
                       all.Add(s)
                       walk(s.Children)
                   Next
               End Sub
        walk(Layer.Items)
        Return shapes.Distinct().OrderBy(Function(s) all.IndexOf(s)).ToList()
    End Function

    Public ReadOnly Property SelectionInfo As SelectionInfo
        Get
            Return New SelectionInfo With {.Count = Selection.Count}
        End Get
    End Property
#End Region

#Region "User clicks"
    ''' <summary>Test hook: queues the point (document unit) the user will click next.</summary>
    Public Sub QueueUserClick(ByVal x As Double, ByVal y As Double)
        mClicks.Enqueue(New PointD(ToMm(x), ToMm(y)))
    End Sub

    ''' <summary>Takes the next queued click: 0 and its point; 1 (cancelled) when none is queued.</summary>
    Public Function GetUserClick(ByRef x As Double, ByRef y As Double, ByRef ShiftState As Integer, Optional ByVal TimeOut As Integer = 10,
                                 Optional ByVal Snap As Boolean = False, Optional ByVal CursorShape As cdrCursorShape = cdrCursorShape.cdrCursorPickNone) As Integer
        If mClicks.Count = 0 Then Return 1
        Dim p = mClicks.Dequeue()
        x = FromMm(p.x)
        y = FromMm(p.y)
        ShiftState = 0
        Return 0
    End Function
#End Region

    ''' <summary>Closes the document: the application has none open after it.</summary>
    Public Sub Close()
        Closed = True
    End Sub

#Region "Command groups and undo"
    ''' <summary>Records the drawing as it is now, to be restored by Undo. A group begun while one is
    ''' open (not yet ended) is part of it: Undo then reverts both.</summary>
    Public Sub BeginCommandGroup(Optional ByVal CommandName As String = "")
        mOpenGroups += 1
        If mOpenGroups > 1 Then Return
        Dim saved As New List(Of Shape)
        For Each s In Layer.Items
            saved.Add(s.Clone())
        Next
        mUndo.Push(saved)
    End Sub

    Public Sub EndCommandGroup()
        If mOpenGroups > 0 Then mOpenGroups -= 1
    End Sub

    ''' <summary>Puts back the drawing as the command group Levels back found it (0: nothing).</summary>
    Public Sub Undo(Optional ByVal Levels As Integer = 1)
        If mUndo.Count = 0 OrElse Levels < 1 Then Return
        For i = 2 To Math.Min(Levels, mUndo.Count)
            mUndo.Pop()
        Next
        Selection.Clear()
        Layer.Items.Clear()
        For Each s In mUndo.Pop()
            Layer.Items.Add(s)
            s.Owner = Layer.Items
        Next
    End Sub
#End Region

    ''' <summary>An export of the shapes (range 2: the selection; else the page) to a bitmap file, written by Finish.</summary>
    Public Function ExportBitmap(ByVal FileName As String, ByVal Filter As cdrFilter, Optional ByVal Range As cdrExportRange = 0,
                                 Optional ByVal ImageType As cdrImageType = cdrImageType.cdrPalettedImage, Optional ByVal Width As Integer = 0,
                                 Optional ByVal Height As Integer = 0, Optional ByVal ResolutionX As Integer = 72, Optional ByVal ResolutionY As Integer = 72,
                                 Optional ByVal AntiAliasing As cdrAntiAliasingType = cdrAntiAliasingType.cdrNoAntiAliasing,
                                 Optional ByVal Dithered As Boolean = False, Optional ByVal Transparent As Boolean = False,
                                 Optional ByVal UseColorProfile As Boolean = True, Optional ByVal MaintainLayers As Boolean = False,
                                 Optional ByVal Compression As cdrCompressionType = cdrCompressionType.cdrCompressionNone,
                                 Optional ByVal PaletteOptions As StructPaletteOptions = Nothing, Optional ByVal ExportArea As Object = Nothing) As ExportFilter
        Dim shapes = If(Range = CType(2, cdrExportRange), Selection.ToList(), Layer.Items.ToList())
        Return New ExportFilter With {.FileName = FileName, .Shapes = InZOrder(shapes), .Width = Width, .Height = Height,
                                      .Dpi = ResolutionX, .Colors = If(PaletteOptions Is Nothing, 256, PaletteOptions.NumColors)}
    End Function
End Class

Public Class Page
    Private ReadOnly mLayer As Layer

    Friend Sub New(ByVal doc As Document)
        mLayer = New Layer(doc)
    End Sub

    Public ReadOnly Property ActiveLayer As Layer
        Get
            Return mLayer
        End Get
    End Property

    Public ReadOnly Property Shapes As Shapes
        Get
            Return New Shapes(mLayer.Items)
        End Get
    End Property

    ''' <summary>Selects the shapes under the point (inside them, or their outline within Tolerance) and returns the selection.</summary>
    Public Function SelectShapesAtPoint(ByVal x As Double, ByVal y As Double, Optional ByVal SelectUnfilled As Boolean = False,
                                        Optional ByVal Tolerance As Double = 0) As Shape
        Dim doc = mLayer.Doc
        Dim tol = If(Tolerance > 0, doc.ToMm(Tolerance), Geometry.Margin)
        doc.SelectOnly(mLayer.Items.Where(Function(s) s.Hit(doc.ToMm(x), doc.ToMm(y), tol)))
        Return doc.SelectionShape()
    End Function

    ''' <summary>Selects the shapes inside the rectangle (Touching: also those that overlap it) and returns the selection.</summary>
    Public Function SelectShapesFromRectangle(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double,
                                              Optional ByVal Touching As Boolean = False) As Shape
        Dim doc = mLayer.Doc
        Dim r As New Box
        r.Add(doc.ToMm(x1), doc.ToMm(y1))
        r.Add(doc.ToMm(x2), doc.ToMm(y2))
        doc.SelectOnly(mLayer.Items.Where(Function(s)
                                              Dim b = s.Box()
                                              If b.Empty Then Return False
                                              If Touching Then Return b.L <= r.R AndAlso b.R >= r.L AndAlso b.B <= r.T AndAlso b.T >= r.B
                                              Return b.L >= r.L AndAlso b.R <= r.R AndAlso b.B >= r.B AndAlso b.T <= r.T
                                          End Function))
        Return doc.SelectionShape()
    End Function
End Class

Public Class Layer
    Friend ReadOnly Doc As Document
    ''' <summary>The layer's shapes, back to front.</summary>
    Friend ReadOnly Items As New List(Of Shape)

    Friend Sub New(ByVal doc As Document)
        Me.Doc = doc
    End Sub

    ''' <summary>Puts a new shape on top and makes it the selection.</summary>
    Friend Function Add(ByVal s As Shape) As Shape
        s.Owner = Items
        Items.Add(s)
        Doc.SelectOnly({s})
        Return s
    End Function

    Private Function AddPoints(ByVal pts As IEnumerable(Of PointD), ByVal closed As Boolean) As Shape
        Dim c As New Curve(Doc)
        c.AddPath(pts.Select(Function(p) New PointD(Doc.ToMm(p.x), Doc.ToMm(p.y))), closed)
        Return Add(New Shape(Doc, Shape.Kinds.Curve, c))
    End Function

    ''' <summary>An ellipse (Radius2 = 0: a circle) as a 64-node polygon, node 1 at angle 0 (right of the centre), going
    ''' counter-clockwise. Different start and end angles give an arc (a pie when Pie is set).</summary>
    Public Function CreateEllipse2(ByVal CenterX As Double, ByVal CenterY As Double, ByVal Radius1 As Double, Optional ByVal Radius2 As Double = 0,
                                   Optional ByVal StartAngle As Double = 90, Optional ByVal EndAngle As Double = 90, Optional ByVal Pie As Boolean = False) As Shape
        If Radius2 = 0 Then Radius2 = Radius1
        Dim sweep = ((EndAngle - StartAngle) Mod 360 + 360) Mod 360
        Dim pts As New List(Of PointD)
        If sweep = 0 Then
            For i = 0 To 63
                Dim a = i * Math.PI / 32
                pts.Add(New PointD(CenterX + Radius1 * Math.Cos(a), CenterY + Radius2 * Math.Sin(a)))
            Next
            Return AddPoints(pts, True)
        End If
        Dim n = Math.Max(2, CInt(Math.Ceiling(sweep / 360 * 64)))
        For i = 0 To n
            Dim a = (StartAngle + sweep * i / n) * Math.PI / 180
            pts.Add(New PointD(CenterX + Radius1 * Math.Cos(a), CenterY + Radius2 * Math.Sin(a)))
        Next
        If Pie Then pts.Add(New PointD(CenterX, CenterY))
        Return AddPoints(pts, Pie)
    End Function

    ''' <summary>A rectangle from its corner x, y (the lowest) with width and height; nodes 1 to 4 are bottom-left,
    ''' bottom-right, top-right, top-left. Corner radii are not drawn.</summary>
    Public Function CreateRectangle2(ByVal x As Double, ByVal y As Double, ByVal Width As Double, ByVal Height As Double,
                                     Optional ByVal RadiusUL As Double = 0, Optional ByVal RadiusUR As Double = 0,
                                     Optional ByVal RadiusLR As Double = 0, Optional ByVal RadiusLL As Double = 0) As Shape
        Dim l = Math.Min(x, x + Width), b = Math.Min(y, y + Height)
        Dim r = Math.Max(x, x + Width), t = Math.Max(y, y + Height)
        Return AddPoints({New PointD(l, b), New PointD(r, b), New PointD(r, t), New PointD(l, t)}, True)
    End Function

    Public Function CreateLineSegment(ByVal StartX As Double, ByVal StartY As Double, ByVal EndX As Double, ByVal EndY As Double) As Shape
        Return AddPoints({New PointD(StartX, StartY), New PointD(EndX, EndY)}, False)
    End Function

    Public Function CreateCurve(ByVal Source As Curve) As Shape
        Dim c = Source.Copy()
        c.Doc = Doc
        Return Add(New Shape(Doc, Shape.Kinds.Curve, c))
    End Function
End Class

Public Class Rulers
    ''' <summary>The rulers' unit: millimetres unless set.</summary>
    Public Property HUnits As cdrUnit = cdrUnit.cdrMillimeter
End Class

Public Class SelectionInfo
    Public Property Count As Integer
End Class

Public Class Window
    Public Sub Refresh()
    End Sub
End Class

Public Class WindowList
    Public Sub Refresh()
    End Sub
End Class

Public Class Documents
    Friend Sub New(ByVal count As Integer)
        Me.Count = count
    End Sub

    Public ReadOnly Property Count As Integer
End Class

Public Class Clipboard
    Public Sub Clear()
    End Sub
End Class
