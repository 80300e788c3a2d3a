''' <summary>
''' Runs frmMain's LED trace on CorelDRAW shapes and checks where the LEDs land, that
''' LEDTrace_CmdUndo removes them, and which selections are refused. Leds reads back the result as
''' the box centres of every page shape after the first. The tests therefore need the traced
''' original to stay at index 1, and the first test asserts this. The contour comes either from
''' LEDTrace_num_Contour or, with cbDeleteStyleFill checked, from the shape's shortest chord. The
''' last test opens the info window by raising the label's click and reads the about window through
''' Answer's handler.
''' </summary>
Public Class LedTraceTests

    ''' <summary>The centres of the shapes on the page after the first (the original, at the back).</summary>
    Private Shared Function Leds() As List(Of PointF)
        Dim r As New List(Of PointF)
        For i = 2 To CorelApp.ActivePage.Shapes.Count
            Dim x, y, w, h As Double
            CorelApp.ActivePage.Shapes(i).GetBoundingBox(x, y, w, h)
            r.Add(New PointF(CSng(x + w / 2), CSng(y + h / 2)))
        Next
        Return r
    End Function

    <Fact>
    Public Sub TraceLeavesLedsAlongTheInsetOutlineAndUndoRemovesThem()
        Dim f = StartMain()
        Try
            Dim shape = CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 60)
            f.LEDTrace_num_Contour.Value = 5
            Assert.Empty(Answer(Sub() f.cmdHalfTone.PerformClick()))
            Assert.Same(shape, CorelApp.ActivePage.Shapes(1))
            ' 280 mm of inset outline, a 5 mm LED every 10 mm of gap: 18 LEDs, each 5 mm across, on the outline.
            Dim placed = Leds()
            Assert.Equal(18, placed.Count)
            Assert.All(placed, Sub(p) Assert.True(Math.Abs(p.X - 5) < 0.01 OrElse Math.Abs(p.X - 95) < 0.01 OrElse Math.Abs(p.Y - 5) < 0.01 OrElse Math.Abs(p.Y - 55) < 0.01))
            Assert.Equal(5, CorelApp.ActivePage.Shapes(2).SizeWidth, 6)
            f.LEDTrace_CmdUndo.PerformClick()
            Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
            ' Run twice, undo once: only the second run goes.
            RunTwiceUndoOnce(f.cmdHalfTone, f.LEDTrace_CmdUndo)
            Assert.Equal(1 + 18, CorelApp.ActivePage.Shapes.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AutoContourTakesHalfTheShortestChordAndEachPathIsPlacedCornerToCorner()
        Dim f = StartMain()
        Try
            ' Chords 100 and 40 mm: 40 \ 2 - 3 = 17 mm, which leaves a 66 x 6 mm outline.
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 40)
            f.cbDeleteStyleFill.Checked = True
            Answer(Sub() f.cmdHalfTone.PerformClick())
            Assert.Equal(17D, f.LEDTrace_num_Contour.Value)
            Assert.Equal(9, Leds().Count)
            Assert.All(Leds(), Sub(p) Assert.InRange(p.X, 16.99, 83.01))
            ' Each path, broken at its corners: every side starts with an LED on its corner.
            f.LEDTrace_CmdUndo.PerformClick()
            f.cbDeleteStyleFill.Checked = False
            f.LEDTrace_num_Contour.Value = 5
            CorelApp.ActivePage.Shapes(1).Delete()
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 100, 60)
            f.rb_LogoTrace_io_einzeln.Checked = True
            Answer(Sub() f.cmdHalfTone.PerformClick())
            Assert.Equal(4, Leds().Where(Function(p) (p.X = 5 OrElse p.X = 95) AndAlso (p.Y = 5 OrElse p.Y = 55)).Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TraceRefusesWhatItCannotTrace()
        Dim f = StartMain()
        Try
            Dim click = Function() Answer(Sub() f.cmdHalfTone.PerformClick()).Single()
            Assert.Equal("Please select an object before running square loop.", click())
            Dim a = CorelApp.ActiveLayer.CreateRectangle2(0, 0, 10, 10)
            Dim b = CorelApp.ActiveLayer.CreateRectangle2(20, 0, 10, 10)
            a.AddToSelection()
            Assert.Equal("Please select one object only", click())
            a.AddToSelection()
            CorelApp.ActiveSelection.Group()
            Assert.Equal("Sorry, no support for groups currrently", click())
            CorelApp.ActiveLayer.CreateLineSegment(0, 20, 30, 20)
            Assert.Equal("Please select an closed path, then try again", click())
            Assert.Equal(2, CorelApp.ActivePage.Shapes.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub InfoOpensUnderItsLabelAndAboutShowsNameAndVersion()
        Dim f = StartMain()
        Try
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.LEDTrace_lb_close, {EventArgs.Empty})
            Dim info = Application.OpenForms.OfType(Of LEDTrace_gb_krumme_Aktion)().Single()
            Dim label = f.LEDTrace_lb_close.Parent.RectangleToScreen(f.LEDTrace_lb_close.Bounds)
            Assert.Equal(label.Left, info.Left)
            Assert.InRange(info.Top, label.Bottom, label.Bottom + 60)
            info.Close()
            Dim text As String = Nothing
            Answer(Sub() f.LEDTracefrmMain_About.PerformClick(), Sub(w)
                                                                     text = w.Controls(0).Text
                                                                     w.DialogResult = DialogResult.OK
                                                                 End Sub)
            Dim program = GetType(frmMain).Assembly
            Assert.Equal(program.GetName().Name & vbCrLf & "Version " & program.GetName().Version.ToString, text)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
