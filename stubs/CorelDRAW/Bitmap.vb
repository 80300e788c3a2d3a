' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' bitmap shapes and their trace, bitmap export and its palette options.

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO

''' <summary>The image of a bitmap shape.</summary>
Public Class Bitmap
    Private ReadOnly mShape As Shape

    Friend Sub New(ByVal s As Shape)
        mShape = s
    End Sub

    Public Function Trace(ByVal TraceType As cdrTraceType, Optional ByVal Smoothing As Integer = 50, Optional ByVal DetailLevelPercent As Integer = 50,
                          Optional ByVal ColorMode As cdrColorType = cdrColorType.cdrColorMixed) As TraceSettings
        Return New TraceSettings With {.Source = mShape}
    End Function
End Class

Public Class TraceSettings
    Friend Source As Shape

    ''' <summary>Replaces the bitmap with the traced curve: the filled outline the bitmap was made from, in the bitmap's
    ''' fill and without outline. The curve becomes the selection.</summary>
    Public Sub Finish()
        If Source.Owner Is Nothing Then Return
        Dim s As New Shape(Source.Doc, Shape.Kinds.Curve, Source.Geo.Copy())
        s.Curve.Closed = True
        s.Fill.CopyFrom(Source.Fill)
        s.Outline.SetNoOutline()
        Source.PlaceAbove(s)
        Source.Remove()
        Source.Doc.SelectOnly({s})
    End Sub
End Class

Public Class StructPaletteOptions
    Public Property PaletteType As cdrImagePaletteType = cdrImagePaletteType.cdrPaletteOptimized
    Public Property DitherType As cdrDitherType = cdrDitherType.cdrDitherNone
    Public Property NumColors As Integer = 256
    Public Property Smoothing As Integer
End Class

''' <summary>A pending export: Finish draws the shapes' fills on white at the asked pixel size, keeps the
''' NumColors most used colours (every pixel takes the nearest) and writes an 8-bit BMP through managed file IO.</summary>
Public Class ExportFilter
    Friend FileName As String
    Friend Shapes As List(Of Shape)
    Friend Width, Height, Dpi, Colors As Integer

    Public Sub Finish()
        Dim b As New Box
        For Each s In Shapes
            b.Add(s.Box())
        Next
        If Width <= 0 Then Width = Math.Max(1, CInt(b.W / 25.4 * Dpi))
        If Height <= 0 Then Height = Math.Max(1, CInt(b.H / 25.4 * Dpi))
        Using img As New System.Drawing.Bitmap(Width, Height, Imaging.PixelFormat.Format24bppRgb)
            Using g = Graphics.FromImage(img)
                g.Clear(System.Drawing.Color.White)
                g.SmoothingMode = SmoothingMode.None
                Dim sx = Width / Math.Max(b.W, 0.000001), sy = Height / Math.Max(b.H, 0.000001)
                For Each leaf In Shapes.SelectMany(Function(s) s.Leaves())
                    Dim col = leaf.Fill.Shown()
                    If col Is Nothing Then Continue For
                    Using path As New GraphicsPath(FillMode.Alternate), brush As New SolidBrush(col.ToDrawing())
                        For Each p In leaf.Geo.ToPaths(True)
                            If p.Count > 2 Then path.AddPolygon(p.Select(Function(q) New PointF(CSng((q.x - b.L) * sx), CSng((b.T - q.y) * sy))).ToArray())
                        Next
                        g.FillPath(brush, path)
                    End Using
                Next
            End Using
            File.WriteAllBytes(FileName, Bmp8(img))
        End Using
    End Sub

    ''' <summary>The image as an 8-bit palette BMP file of at most Colors colours.</summary>
    Private Function Bmp8(ByVal img As System.Drawing.Bitmap) As Byte()
        Dim pix(Width * Height - 1) As Integer
        For y = 0 To Height - 1
            For x = 0 To Width - 1
                pix(y * Width + x) = img.GetPixel(x, y).ToArgb() And &HFFFFFF
            Next
        Next
        Dim palette = pix.GroupBy(Function(c) c).OrderByDescending(Function(grp) grp.Count()).Select(Function(grp) grp.Key).
                          Take(Math.Max(1, Math.Min(256, Colors))).ToList()
        Dim nearest As New Dictionary(Of Integer, Byte)
        For Each c In pix.Distinct()
            nearest(c) = CByte(Enumerable.Range(0, palette.Count).OrderBy(Function(i) ColorDist(c, palette(i))).First())
        Next
        Dim stride = ((Width + 3) \ 4) * 4
        Using ms As New MemoryStream, w As New BinaryWriter(ms)
            Dim offset = 14 + 40 + 256 * 4
            w.Write(CShort(&H4D42)) : w.Write(offset + stride * Height) : w.Write(0) : w.Write(offset)
            w.Write(40) : w.Write(Width) : w.Write(Height) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write(0) : w.Write(stride * Height) : w.Write(3780) : w.Write(3780) : w.Write(256) : w.Write(0)
            For i = 0 To 255
                w.Write(If(i < palette.Count, palette(i), &HFFFFFF))
            Next
            For y = Height - 1 To 0 Step -1
                For x = 0 To stride - 1
                    w.Write(If(x < Width, nearest(pix(y * Width + x)), CByte(0)))
                Next
            Next
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function ColorDist(ByVal a As Integer, ByVal b As Integer) As Integer
        Dim dr = (a >> 16 And 255) - (b >> 16 And 255), dg = (a >> 8 And 255) - (b >> 8 And 255), db = (a And 255) - (b And 255)
        Return dr * dr + dg * dg + db * db
    End Function
End Class
