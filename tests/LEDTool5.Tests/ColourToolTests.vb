Imports Corel.Interop.CorelDRAW

''' <summary>
''' Each test starts the main form with StartMain, builds named rectangles on the active layer and
''' presses one button through Answer. Answer returns the texts of the message boxes the click
''' shows, so an empty result means the click ran without a message. The form is disposed in Finally
''' even when an assertion fails.
''' </summary>
Public Class ColourToolTests

    ''' <summary>A filled rectangle (millimetres) with a name; fill r = -1 leaves it unfilled.</summary>
    Friend Shared Function Rect(ByVal name As String, ByVal x As Double, ByVal y As Double, ByVal w As Double, ByVal h As Double,
                                Optional ByVal r As Integer = 0, Optional ByVal g As Integer = 0, Optional ByVal b As Integer = 255) As Shape
        Dim s = CorelApp.ActiveLayer.CreateRectangle2(x, y, w, h)
        s.Name = name
        ' Any negative r leaves the shape unfilled. Otherwise the defaults give pure blue (0, 0,
        ' 255), which later asserts read back to prove a shape was not recoloured.
        If r >= 0 Then s.Fill.UniformColor.RGBAssign(r, g, b)
        Return s
    End Function

    ''' <summary>
    ''' Called with no shapes, the range stays empty and CreateSelection selects nothing, which is
    ''' how tests clear the selection. ShapeRange.Add skips a shape already in the range.
    ''' </summary>
    Friend Shared Sub SelectOnly(ByVal ParamArray shapes() As Shape)
        Dim sr As New ShapeRange
        For Each s In shapes
            sr.Add(s)
        Next
        sr.CreateSelection()
    End Sub

    ''' <summary>
    ''' Uses the function name as its result variable and keeps the order of the selection range, so
    ''' Assert.Equal also checks the order.
    ''' </summary>
    Private Shared Function Selected() As List(Of Shape)
        Selected = New List(Of Shape)
        For Each s As Shape In CorelApp.ActiveSelectionRange.Shapes
            Selected.Add(s)
        Next
    End Function

    <Fact>
    Public Sub CopyColourGivesTheTemplateColourToTheLedsWhoseCentreIsInside()
        Dim f = StartMain()
        Try
            ' The template spans 0 to 20. The outside LED overlaps it at 19.5 to 21.5, but its
            ' centre, 20.5, lies beyond it. The shape named Text has its centre, 9,9, inside but
            ' is not an LED name, so both must stay blue.
            Dim inside = Rect("LED;1", 5, 5, 2, 2), outside = Rect("LED;1", 19.5, 5, 2, 2), other = Rect("Text", 8, 8, 2, 2)
            Dim template = Rect("Template", 0, 0, 20, 20, 255, 0, 0)
            Assert.Empty(Answer(Sub() f.CopyColorToSameColor.PerformClick()))
            Assert.Equal({255, 0, 0}, {inside.Fill.UniformColor.RGBRed, inside.Fill.UniformColor.RGBGreen, inside.Fill.UniformColor.RGBBlue})
            Assert.Equal(255, outside.Fill.UniformColor.RGBBlue)
            Assert.Equal(255, other.Fill.UniformColor.RGBBlue)
            ' No shape may be added or removed, and Optimization must be switched back off after
            ' the run.
            Assert.Equal(3, CorelApp.ActivePage.Shapes.Count)
            Assert.False(CorelApp.Optimization)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CopyColourChecksTheSelectionAndTheTemplateFill()
        Dim f = StartMain()
        Try
            Dim a = Rect("LED", 0, 0, 2, 2), b = Rect("LED", 5, 0, 2, 2), bare = Rect("Template", 0, 0, 20, 20, -1)
            ' An empty call clears the selection for the first refusal.
            SelectOnly()
            Assert.Equal({"Please select an object first."}, Answer(Sub() f.CopyColorToSameColor.PerformClick()))
            SelectOnly(a, b)
            Assert.Equal({"Please select only one object."}, Answer(Sub() f.CopyColorToSameColor.PerformClick()))
            SelectOnly(bare)
            Assert.Equal({"The colour can only be copied from an object with a uniform fill."}, Answer(Sub() f.CopyColorToSameColor.PerformClick()))
            ' The refusals draw nothing and must leave Optimization off and events on.
            Assert.Equal(3, CorelApp.ActivePage.Shapes.Count)
            Assert.False(CorelApp.Optimization)
            Assert.True(CorelApp.EventsEnabled)
        Finally
            f.Dispose()
        End Try
    End Sub

    ''' <summary>Two red LEDs of one name and size, a blue one, and a wide blue LED under the first.</summary>
    Private Shared Function Board(ByRef red1 As Shape, ByRef red2 As Shape, ByRef blue As Shape) As Shape
        Dim wide = Rect("LED;wide", 0, 0, 50, 50)
        red1 = Rect("LED;a", 10, 10, 2.5, 3, 255, 0, 0)
        red2 = Rect("LED;a", 20, 10, 2.5, 3, 255, 0, 0)
        blue = Rect("LED;b", 30, 10, 2.5, 2)
        SelectOnly(wide, red1, red2, blue)
        ' The click at 11,11 falls inside both wide (0 to 50) and red1 (10 to 12.5 by 10 to 13),
        ' so the narrower red1 must be the picked shape. red1 and red2 share the name LED;a, the
        ' size 2.5 x 3 and red. blue differs in name, height and colour.
        CorelApp.ActiveDocument.QueueUserClick(11, 11)
        Return wide
    End Function

    <Fact>
    Public Sub SameColourSelectsTheLedsOfTheNarrowestShapeUnderTheClick()
        Dim f = StartMain()
        Try
            Dim red1 As Shape = Nothing, red2 As Shape = Nothing, blue As Shape = Nothing
            Board(red1, red2, blue)
            Answer(Sub() f.SelectSameColor.PerformClick())
            Assert.Equal({red1, red2}, Selected())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SameNameSelectsTheShapesOfTheNarrowestShapesName()
        Dim f = StartMain()
        Try
            Dim red1 As Shape = Nothing, red2 As Shape = Nothing, blue As Shape = Nothing
            Board(red1, red2, blue)
            ' With blue made red, a match by colour would include it. Only its name, LED;b, keeps
            ' it out.
            blue.Fill.UniformColor.RGBAssign(255, 0, 0)
            Answer(Sub() f.SelectSameName.PerformClick())
            Assert.Equal({red1, red2}, Selected())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SameSizeSelectsTheShapesOfTheNarrowestShapesSize()
        Dim f = StartMain()
        Try
            Dim red1 As Shape = Nothing, red2 As Shape = Nothing, blue As Shape = Nothing
            Board(red1, red2, blue)
            ' red2 now has a different name but still shares red1's 2.5 x 3 size, so it stays
            ' selected. blue, at 2.5 x 2, does not.
            red2.Name = "LED;c"
            Answer(Sub() f.SelectSameSize.PerformClick())
            Assert.Equal({red1, red2}, Selected())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SelectToolsAskForASelectionAndSameColourForAFill()
        Dim f = StartMain()
        Try
            For Each b In {f.SelectSameColor, f.SelectSameName, f.SelectSameSize}
                Assert.Equal({"Please select an object first."}, Answer(Sub() b.PerformClick()))
            Next
            Dim bare = Rect("LED", 0, 0, 5, 5, -1)
            CorelApp.ActiveDocument.QueueUserClick(2, 2)
            Assert.Equal({"The picked object has no uniform fill."}, Answer(Sub() f.SelectSameColor.PerformClick()))
            Assert.False(CorelApp.Optimization)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RecolourShowsItsPopupUnderItsButton()
        Dim f = StartMain()
        Try
            f.pnlParts.AutoScrollPosition = f.FormRecolorAladin.Location
            f.RecolorSameColor.PerformClick()
            Dim d = System.Windows.Forms.Application.OpenForms.OfType(Of Dialog).Single()
            Assert.True(d.Visible)
            Dim b = f.RecolorSameColor.PointToScreen(System.Drawing.Point.Empty)
            Assert.Equal(b.X, d.Left)
            ' The popup's left edge lines up with the button's left edge on screen, and its top
            ' sits 26 below the button's bottom edge.
            Assert.Equal(b.Y + f.RecolorSameColor.Height + 26, d.Top)
            d.Close()
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SizeButtonsWriteMillimetresToTheSettingsFile()
        Dim f = StartMain()
        Try
            ' The form's values count as centimetres here. 1.5, 2 and 0.25 cm must be written as
            ' 15, 20 and 2.5 mm. Finally restores millimetres for the other tests.
            UnitBackup = cdrUnit.cdrCentimeter
            f.NumericSabelHeight.Value = 1.5D
            f.NumericSabelWidth.Value = 2D
            f.NumericSabelDiameter.Value = 0.25D
            Assert.Empty(Answer(Sub() f.ButtonApplySizeToAll.PerformClick()))
            Dim x As New Xml.XmlDocument
            x.Load(SettingsPath)
            Assert.Equal({"15", "20", "2.5"}, {x.DocumentElement("SabelHeight").InnerText, x.DocumentElement("SabelWidth").InnerText, x.DocumentElement("Diameter").InnerText})
        Finally
            UnitBackup = cdrUnit.cdrMillimeter
            f.Dispose()
        End Try
    End Sub

End Class
