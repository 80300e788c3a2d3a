Imports Corel.Interop.CorelDRAW

Public Class ContourTests

    ''' <summary>How far a point lies from the outline of the rectangle 0,0 – 100,50 (outside or in).</summary>
    Private Shared Function Gap(ByVal p As Double()) As Double
        Dim dx = Math.Max(0, Math.Max(-p(0), p(0) - 100)), dy = Math.Max(0, Math.Max(-p(1), p(1) - 50))
        If dx + dy > 0 Then Return Math.Round(Math.Sqrt(dx * dx + dy * dy), 1)
        Return Math.Round(Math.Min(Math.Min(p(0), 100 - p(0)), Math.Min(p(1), 50 - p(1))), 1)
    End Function

    Private Shared Function Run(ByVal f As frmMain) As List(Of Double())
        CorelApp.ActivePage.Shapes(1).CreateSelection()
        Answer(Sub() f.DoneButtonv12.PerformClick())
        Dim c = BitmapMatrixTests.Centres()
        ' Nothing but the outline and the LEDs: no contour, helper path or reference image.
        Assert.Equal(1 + c.Count, CorelApp.ActivePage.Shapes.Count)
        f.undoButtonv12.PerformClick()
        Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
        Return c
    End Function

    <Fact>
    Public Sub TwoCopiesOutwardMakeTwoRingsOfLedsAndUndoRemovesThem()
        Dim f = StartMain()
        Try
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 50)
            f.addingTextBox.Value = 2
            f.copiesNud.Value = 2
            Answer(Sub() f.DoneButtonv12.PerformClick())
            ' Circles 10 across: rings at 2 + 5 = 7 and 7 + 1 + 10 = 18, LEDs 10 + 1 apart
            ' (perimeters 344 and 413).
            Dim gaps = BitmapMatrixTests.Centres().Select(Function(p) Gap(p)).ToList()
            Assert.Equal(31, gaps.Where(Function(g) g = 7).Count)
            Assert.Equal(37, gaps.Where(Function(g) g = 18).Count)
            ' Nothing else is left: no contour, no reference image.
            Assert.Equal(1 + 31 + 37, CorelApp.ActivePage.Shapes.Count)

            f.undoButtonv12.PerformClick()
            Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
            ' Run twice, undo once: only the second run goes.
            f.copiesNud.Value = 1
            RunTwiceUndoOnce(f.DoneButtonv12, f.undoButtonv12)
            Assert.Equal(1 + 31, CorelApp.ActivePage.Shapes.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub InwardOpenPathsNodePairAndRefusals()
        Dim f = StartMain()
        Try
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 50)
            f.addingTextBox.Value = -2
            ' Inward: one ring 7 inside (86 x 36, 244 long).
            Dim c = Run(f)
            Assert.Equal(22, c.Count)
            Assert.All(c, Sub(p) Assert.Equal(7, Gap(p)))

            ' Open paths, split at the corners: the outline itself, one LED on each corner.
            f.SetOpenCheckBox.Checked = True
            f.SplitupCheckBox.Checked = True
            c = Run(f)
            Assert.Equal(9 + 4 + 9 + 4, c.Count)
            Assert.All(c, Sub(p) Assert.Equal(0, Gap(p)))
            Assert.Equal(c.Count, c.Select(Function(p) p(0) & ";" & p(1)).Distinct().Count)
            Assert.Contains(c, Function(p) p(0) = 100 AndAlso p(1) = 50)

            ' Two nodes selected: only the path from node 1 to node 3 (bottom, then right side),
            ' LEDs from end to end; the joined helper path is gone.
            f.SplitupCheckBox.Checked = False
            CorelApp.ActivePage.Shapes(1).Curve.Nodes(1).Selected = True
            CorelApp.ActivePage.Shapes(1).Curve.Nodes(3).Selected = True
            c = Run(f)
            Assert.Equal(14, c.Count)
            Assert.All(c, Sub(p) Assert.True(p(1) = 0 OrElse p(0) = 100))
            Assert.Contains(c, Function(p) p(0) = 0 AndAlso p(1) = 0)
            Assert.Contains(c, Function(p) p(0) = 100 AndAlso p(1) = 50)

            ' Nothing selected, a group: refused, nothing drawn.
            Assert.Equal({"1016471866"}, Answer(Sub() f.DoneButtonv12.PerformClick()))
            CorelApp.ActiveLayer.CreateRectangle2(200, 0, 10, 10)
            CorelApp.ActivePage.Shapes(1).AddToSelection()
            CorelApp.ActiveSelection.Group()
            Assert.Equal({"1016471833"}, Answer(Sub() f.DoneButtonv12.PerformClick()))
            Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
            ' With no document open there is nothing to undo.
            CorelApp.ActiveDocument.Close()
            Assert.Empty(Answer(Sub() f.undoButtonv12.PerformClick()))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
