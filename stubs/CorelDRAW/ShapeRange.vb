' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' shape collections, shape ranges and the name/attribute search.

''' <summary>The shapes of a layer, group, selection or range (1-based).</summary>
Public Class Shapes
    Private ReadOnly mItems As List(Of Shape)

    Friend Sub New(ByVal items As List(Of Shape))
        mItems = items
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Shape
        Get
            Return mItems(Index - 1)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return mItems.Count
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator(Of Shape)
        Return mItems.ToList().GetEnumerator()
    End Function

    ''' <summary>The shapes whose name equals Name (when given), of the Type (cdrNoShape: any), that meet the Query;
    ''' Recursive looks into groups too.</summary>
    Public Function FindShapes(Optional ByVal Name As String = Nothing, Optional ByVal Type As cdrShapeType = cdrShapeType.cdrNoShape,
                               Optional ByVal Recursive As Boolean = True, Optional ByVal Query As String = Nothing) As ShapeRange
        Dim r As New ShapeRange
        Dim look As Action(Of List(Of Shape)) = Nothing
        look = Sub(list)
                   For Each s In list
                       If (String.IsNullOrEmpty(Name) OrElse s.Name = Name) AndAlso
                          (Type = cdrShapeType.cdrNoShape OrElse s.Type = Type) AndAlso Meets(s, Query) Then r.Items.Add(s)
                       If Recursive AndAlso s.Kind = Shape.Kinds.Group Then look(s.Children)
                   Next
               End Sub
        look(mItems)
        Return r
    End Function

    Public Function FindShape(Optional ByVal Name As String = Nothing, Optional ByVal Type As cdrShapeType = cdrShapeType.cdrNoShape,
                              Optional ByVal Recursive As Boolean = True, Optional ByVal Query As String = Nothing) As Shape
        Return FindShapes(Name, Type, Recursive, Query).Items.FirstOrDefault()
    End Function

    ''' <summary>The query rule: empty = all; `name is "X"` / `name like "X*"` joined by " or ";
    ''' ending in ")" = ";"-separated terms (the name's first ";" field, rgbred/rgbgreen/rgbblue:N, width:W);
    ''' with "*" = a Like pattern on the name; else the name starts with the query.</summary>
    Private Shared Function Meets(ByVal s As Shape, ByVal q As String) As Boolean
        Dim nm = If(s.Name, "")
        If String.IsNullOrEmpty(q) Then Return True
        If q.Contains("name is """) OrElse q.Contains("name like """) Then
            For Each alt In Split(q, " or ")
                alt = Trim(alt)
                Dim v = alt.Substring(alt.IndexOf("""") + 1).TrimEnd(""""c)
                If alt.StartsWith("name is ") AndAlso nm = v Then Return True
                If alt.StartsWith("name like ") AndAlso nm Like v Then Return True
            Next
            Return False
        End If
        If q.EndsWith(")") Then
            For Each term In Split(q.Substring(0, q.Length - 1), ";")
                If term = "" Then Continue For
                If Not term.Contains(":") Then
                    If Split(nm, ";")(0) <> term Then Return False
                    Continue For
                End If
                Dim key = LCase(Split(term, ":")(0)), value = Split(term, ":")(1)
                Dim col = If(s.Fill.Shown(), New Color With {.R = -1, .G = -1, .B = -1})
                Select Case key
                    Case "rgbred" : If col.R <> CInt(value) Then Return False
                    Case "rgbgreen" : If col.G <> CInt(value) Then Return False
                    Case "rgbblue" : If col.B <> CInt(value) Then Return False
                    Case "width"
                        Dim w As Double
                        If Not Double.TryParse(value, w) OrElse Math.Abs(s.SizeWidth - w) > 0.001 Then Return False
                    Case Else : Return False
                End Select
            Next
            Return True
        End If
        If q.Contains("*") Then Return nm Like q
        Return nm.StartsWith(q)
    End Function
End Class

''' <summary>A list of shapes to act on together.</summary>
Public Class ShapeRange
    Friend ReadOnly Items As New List(Of Shape)

    Private ReadOnly Property Doc As Document
        Get
            If Items.Count > 0 Then Return Items(0).Doc
            Return Document.Current
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return Items.Count
        End Get
    End Property

    Public ReadOnly Property Shapes As Shapes
        Get
            Return New Shapes(Items)
        End Get
    End Property

    Public Sub Remove(ByVal Index As Integer)
        Items.RemoveAt(Index - 1)
    End Sub

    ''' <summary>Adds a shape, or a selection's members.</summary>
    Public Sub Add(ByVal Shape As Shape)
        If Shape Is Nothing Then Return
        For Each s In Shape.Members()
            If Not Items.Contains(s) Then Items.Add(s)
        Next
    End Sub

    Public Sub CreateSelection()
        Doc.SelectOnly(Items)
    End Sub

    Public Sub AddToSelection()
        Doc.AddSelect(Items)
    End Sub

    Public Sub RemoveFromSelection()
        For Each s In Items
            Doc.Unselect(s)
        Next
    End Sub

    Public Sub Delete()
        For Each s In Items
            s.Remove()
        Next
    End Sub

    Public Sub OrderToBack()
        For Each s In Doc.InZOrder(Items).AsEnumerable().Reverse()
            s.OrderToBack()
        Next
    End Sub

    Public Sub RotateEx(ByVal Angle As Double, ByVal CenterX As Double, ByVal CenterY As Double)
        For Each s In Items
            s.RotateEx(Angle, CenterX, CenterY)
        Next
    End Sub

    ''' <summary>Left, bottom, width and height of all the shapes.</summary>
    Public Sub GetBoundingBox(ByRef x As Double, ByRef y As Double, ByRef Width As Double, ByRef Height As Double, Optional ByVal UseOutline As Boolean = False)
        Dim b As New Box
        For Each s In Items
            b.Add(s.Box())
        Next
        x = Doc.FromMm(If(b.Empty, 0, b.L))
        y = Doc.FromMm(If(b.Empty, 0, b.B))
        Width = Doc.FromMm(b.W)
        Height = Doc.FromMm(b.H)
    End Sub

    ''' <summary>Type 4 spreads the shapes so the gaps between them are equal across (first and last by x stay);
    ''' type 32 does the same down (by y).</summary>
    Public Sub Distribute(ByVal Type As cdrDistributeType, Optional ByVal PageExtent As Boolean = False)
        Dim across = (Type = CType(4, cdrDistributeType))
        If Not across AndAlso Type <> CType(32, cdrDistributeType) OrElse Items.Count < 3 Then Return
        Dim lo = Function(b As Box) If(across, b.L, b.B)
        Dim size = Function(b As Box) If(across, b.W, b.H)
        Dim order = Items.OrderBy(Function(s) lo(s.Box())).ToList()
        Dim first = order(0).Box(), last = order(order.Count - 1).Box()
        Dim gap = (lo(last) + size(last) - lo(first) - order.Sum(Function(s) size(s.Box()))) / (order.Count - 1)
        Dim at = lo(first) + size(first) + gap
        For Each s In order.Skip(1).Take(order.Count - 2)
            Dim d = at - lo(s.Box())
            If across Then s.Move(d, 0) Else s.Move(0, d)
            at += size(s.Box()) + gap
        Next
    End Sub
End Class
