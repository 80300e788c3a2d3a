Imports Corel.Interop.CorelDRAW

Public Class CutterLineTests

    <Fact>
    Public Sub RowsOfCuttersInsideTheOutlineHalvedUnregisteredAndUndone()
        Dim f = StartMain()
        Try
            ' The cutter is the LED module panel's: a plain 6 x 4 rectangle.
            f.t13.SelectedIndex = 1 : f.t15.Text = "6x4" : f.cb2.Checked = False
            f.txt_box2width.Value = 2 : f.txt_box2height.Value = 5 : f.txt_Spacing.Value = 1
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 60)
            Dim msgs = Answer(Sub() f.cmdAddCutLine.PerformClick())
            Assert.Contains("free version", Assert.Single(msgs))
            Dim copies As New List(Of Double())
            For i = 2 To CorelApp.ActivePage.Shapes.Count
                copies.Add(DrawLedTests.Place(CorelApp.ActivePage.Shapes(i)))
            Next
            ' Inset 2 + 3: lines from 5 to 95 across, 5 rows at a pitch of 9.8 up, of which 3 are
            ' drawn unregistered; 13 cutters a row, 7.5 apart. The cutter itself is gone.
            Assert.Equal(39, copies.Count)
            Assert.All(copies, Sub(c) Assert.Equal({6.0, 4}, c.Skip(2)))
            Assert.Equal({5.5, 15.3, 25.1}, copies.Select(Function(c) c(1)).Distinct().OrderBy(Function(y) y))
            Assert.Equal(Enumerable.Range(0, 13).Select(Function(k) 5 + k * 7.5), copies.Select(Function(c) c(0)).Distinct().OrderBy(Function(x) x))
            Assert.Empty(Answer(Sub() f.cmdUndo.PerformClick()))
            Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
            ' Run twice, undo once: only the second run goes.
            RunTwiceUndoOnce(f.cmdAddCutLine, f.cmdUndo)
            Assert.Equal(40, CorelApp.ActivePage.Shapes.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub NothingSelectedAGroupOrABitmapIsRefused()
        Dim f = StartMain()
        Try
            ' An error left in Err by an earlier step is not shown again.
            Err.Number = 91
            Assert.Equal({"No shape selected."}, Answer(Sub() f.cmdAddCutLine.PerformClick()))
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 40, 40)
            CorelApp.ActiveLayer.CreateRectangle2(50, 0, 40, 40).AddToSelection()
            CorelApp.ActivePage.Shapes(1).AddToSelection()
            CorelApp.ActiveSelection.Group()
            Assert.Equal({"Text shapes are not supported, please convert to curve."}, Answer(Sub() f.cmdAddCutLine.PerformClick()))
            CorelApp.ActiveShape.ConvertToBitmap()
            Assert.Equal({"Bitmap shapes are not supported, please trace first."}, Answer(Sub() f.cmdAddCutLine.PerformClick()))
            Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
            ' With no document open there is nothing to run on or to undo.
            CorelApp.ActiveDocument.Close()
            Assert.Equal({"No shape selected."}, Answer(Sub() f.cmdAddCutLine.PerformClick()))
            Assert.Empty(Answer(Sub() f.cmdUndo.PerformClick()))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
