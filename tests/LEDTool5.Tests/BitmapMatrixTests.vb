Imports Corel.Interop.CorelDRAW

Public Class BitmapMatrixTests

    ''' <summary>The centres of the LED modules on the page (the shapes DrawLedShape names "img…"), rounded.</summary>
    Friend Shared Function Centres() As List(Of Double())
        Dim r As New List(Of Double())
        For Each s As Shape In CorelApp.ActivePage.Shapes
            Dim x, y, w, h As Double
            s.GetBoundingBox(x, y, w, h)
            If s.Name Like "img*" Then r.Add({Math.Round(x + w / 2, 3), Math.Round(y + h / 2, 3)})
        Next
        Return r
    End Function

    Private Shared Function Column(ByVal c As List(Of Double()), ByVal i As Integer) As List(Of Double)
        Return c.Select(Function(p) p(i)).Distinct().OrderBy(Function(v) v).ToList()
    End Function

    <Fact>
    Public Sub RunFillsTheSelectedOutlineWithACentredGridHalvedAndUndoRemovesIt()
        Dim f = StartMain()
        Try
            Dim r = CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 50)
            Dim shown = Answer(Sub() f.cdrButtonRun.PerformClick())
            Assert.Equal({"COREL X4 problem, can create only half matrix"}, shown)
            ' Circles 10 across, 1 apart: 9 columns centred in 100 (6 … 94); of 5 rows (3 … 47), 3.
            Dim c = Centres()
            Assert.Equal(27, c.Count)
            Assert.Equal({6.0, 17, 28, 39, 50, 61, 72, 83, 94}, Column(c, 0))
            Assert.Equal({3.0, 14, 25}, Column(c, 1))
            ' The template is gone, the outline stays at the back.
            Assert.Equal(28, CorelApp.ActivePage.Shapes.Count)
            Assert.Same(r, CorelApp.ActivePage.Shapes(1))

            f.cdrButtonUndo.PerformClick()
            Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
            ' Run twice, undo once: only the second run goes.
            RunTwiceUndoOnce(f.cdrButtonRun, f.cdrButtonUndo)
            Assert.Equal(28, CorelApp.ActivePage.Shapes.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PickModeGivesEveryPartOfAGroupedTemplatesCopiesTheOutlinesFill()
        Dim f = StartMain()
        Try
            Dim r = CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 50)
            r.Fill.UniformColor.RGBAssign(200, 30, 30)
            CorelApp.ActiveLayer.CreateRectangle2(200, 0, 10, 10).Fill.UniformColor.RGBAssign(0, 200, 0)
            CorelApp.ActiveLayer.CreateEllipse2(205, 5, 3).Fill.UniformColor.RGBAssign(250, 250, 0)
            r.CreateSelection()
            f.chkPickObj.Checked = True
            f.radUseFill.Checked = True
            CorelApp.ActiveDocument.QueueUserClick(205, 5)
            Answer(Sub() f.cdrButtonRun.PerformClick())
            ' The two stacked shapes are grouped as the template; every part of every copy in the outline is red.
            Dim parts As New List(Of String)
            For Each s As Shape In CorelApp.ActivePage.Shapes
                Dim x, y, w, h As Double
                s.GetBoundingBox(x, y, w, h)
                If s.Type = cdrShapeType.cdrGroupShape AndAlso x < 100 Then
                    For Each p As Shape In s.Shapes
                        parts.Add(p.Fill.UniformColor.RGBRed & "," & p.Fill.UniformColor.RGBGreen & "," & p.Fill.UniformColor.RGBBlue)
                    Next
                End If
            Next
            Assert.Equal({"200,30,30"}, parts.Distinct())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StaggeredRowsInsetAndRefusals()
        Dim f = StartMain()
        Try
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 50)
            f.cboxTypeMatrix.SelectedIndex = 1
            Answer(Sub() f.cdrButtonRun.PerformClick())
            ' Rows (h0 + gapX)·sin 60° = 9.526 apart, every other one half a pitch (5.5) on.
            Dim c = Centres()
            Dim ys = Column(c, 1)
            Assert.Equal(3, ys.Count)
            Assert.Equal(9.526, ys(1) - ys(0), 2)
            Dim firstX = Function(y As Double) c.Where(Function(p) p(1) = y).Min(Function(p) p(0))
            Assert.Equal(6.0, firstX(ys(0)), 3)
            Assert.Equal(11.5, firstX(ys(1)), 3)
            Assert.Equal(6.0, firstX(ys(2)), 3)
            f.cdrButtonUndo.PerformClick()

            ' A margin of 10: the grid is centred in the 80 x 30 inset and the inset is deleted.
            f.cboxTypeMatrix.SelectedIndex = 0
            f.numContour.Value = 10
            CorelApp.ActivePage.Shapes(1).CreateSelection()
            Answer(Sub() f.cdrButtonRun.PerformClick())
            c = Centres()
            Assert.Equal({17.0, 28, 39, 50, 61, 72, 83}, Column(c, 0))
            Assert.Equal({14.0, 25}, Column(c, 1))
            Assert.Equal(15, CorelApp.ActivePage.Shapes.Count)
            f.cdrButtonUndo.PerformClick()

            ' Nothing selected, a group: refused, nothing drawn.
            Assert.Equal({"No shape selected"}, Answer(Sub() f.cdrButtonRun.PerformClick()))
            CorelApp.ActiveLayer.CreateRectangle2(200, 0, 10, 10)
            CorelApp.ActivePage.Shapes(1).AddToSelection()
            CorelApp.ActiveSelection.Group()
            Dim shown = Answer(Sub() f.cdrButtonRun.PerformClick())
            Assert.Equal({"Sorry, this script works with only one object at time and not group, work on this group"}, shown)
            Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
            ' With no document open there is nothing to run on or to undo.
            CorelApp.ActiveDocument.Close()
            Assert.Equal({"No shape selected"}, Answer(Sub() f.cdrButtonRun.PerformClick()))
            Assert.Empty(Answer(Sub() f.cdrButtonUndo.PerformClick()))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
