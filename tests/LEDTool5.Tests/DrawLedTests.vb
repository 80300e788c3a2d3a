Imports Corel.Interop.CorelDRAW

Public Class DrawLedTests

    ''' <summary>Centre x, centre y, width and height of a shape.</summary>
    Friend Shared Function Place(ByVal s As Shape) As Double()
        ' GetBoundingBox gives the box's corner and size; the corner plus half the width and
        ' height is the centre, and rounding to three places lets tests compare whole arrays such
        ' as {0, 0, 10, 10} exactly.
        Dim x, y, w, h As Double
        s.GetBoundingBox(x, y, w, h)
        Return {Math.Round(x + w / 2, 3), Math.Round(y + h / 2, 3), Math.Round(w, 3), Math.Round(h, 3)}
    End Function

    Private Shared Function Draw(ByVal f As frmMain, ByVal kind As Integer, ByVal size As String, Optional ByVal dots As Boolean = True, Optional ByVal turn As Boolean = False) As Shape
        ' The count taken first lets the helper check that the press added exactly one shape and
        ' return it as the shape at index before + 1.
        Dim before = CorelApp.ActivePage.Shapes.Count
        f.t13.SelectedIndex = kind : f.t15.Text = size : f.cb2.Checked = dots : f.cb1.Checked = turn
        ' The draw button must finish without any message in Answer's list.
        Assert.Empty(Answer(Sub() f.btnDrawLedShape.PerformClick()))
        Assert.Equal(before + 1, CorelApp.ActivePage.Shapes.Count)
        Return CorelApp.ActivePage.Shapes(before + 1)
    End Function

    <Fact>
    Public Sub EachPressDrawsOneModuleOfTheTypedSizeColourAndNameAndMovingTheMouseDrawsNothing()
        Dim f = StartMain()
        Try
            f.lg.BackColor = System.Drawing.Color.FromArgb(0, 128, 255)
            f.t14.Text = "A" : f.t16.Text = "B" : f.t17.Text = "C"
            Dim s = Draw(f, 0, "10")
            Assert.Equal(cdrShapeType.cdrCurveShape, s.Type)
            Assert.Equal({0.0, 0, 10, 10}, Place(s))
            Assert.Equal({0, 128, 255}, {s.Fill.UniformColor.RGBRed, s.Fill.UniformColor.RGBGreen, s.Fill.UniformColor.RGBBlue})
            Assert.Equal(cdrOutlineType.cdrNoOutline, s.Outline.Type)
            Assert.Equal("imgcircle:10:A:B:C", s.Name)
            Assert.True(s.Selected)
            ' One size per kind index 0 to 6; kinds 2 and 3 both take 40x10.
            Dim sizes = {"10", "20x10", "40x10", "40x10", "40x20", "70x10", "12"}
            For k = 0 To 6
                ' w is the text before the first "x"; h is the second field of the size joined to
                ' itself, so "10" reads "10x10" and gives a 10 x 10 square, while "20x10" reads
                ' "20x10x20x10" and gives 10.
                Dim w = CDbl(Split(sizes(k), "x")(0)), h = CDbl(Split(sizes(k) & "x" & sizes(k), "x")(1))
                Assert.Equal({w, h}, Place(Draw(f, k, sizes(k))).Skip(2))
            Next
            Dim count = CorelApp.ActivePage.Shapes.Count
            ' OnMouseMove is protected, so reflection raises it; the unchanged shape count shows
            ' that moving the mouse draws nothing.
            f.GetType().GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New MouseEventArgs(MouseButtons.None, 0, 20, 20, 0)})
            Assert.Equal(count, CorelApp.ActivePage.Shapes.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DotsOfTheSettingsDiameterRotationAndTheBlendKind()
        Dim f = StartMain()
        Try
            Dim xml As New Xml.XmlDocument
            xml.Load(SettingsPath)
            ' Diameter is written into the settings file before drawing, and the dots below come
            ' out 4 across.
            xml.DocumentElement("Diameter").InnerText = "4"
            xml.Save(SettingsPath)
            ' Two dots of the LED diameter, half the height in from each end, in a white module.
            Dim g = Draw(f, 2, "40x10")
            Assert.Equal(cdrShapeType.cdrGroupShape, g.Type)
            Assert.Equal({255, 255, 255}, {g.Shapes(1).Fill.UniformColor.RGBRed, g.Shapes(1).Fill.UniformColor.RGBGreen, g.Shapes(1).Fill.UniformColor.RGBBlue})
            ' For the 40 x 10 module, half the height is 5: the first dot's centre is x 5, the
            ' second's is 40 - 5 = 35, both at y 5.
            Assert.Equal({5.0, 5, 4, 4}, Place(g.Shapes(2)))
            Assert.Equal({35.0, 5, 4, 4}, Place(g.Shapes(3)))
            Assert.Equal(255, g.Shapes(2).Fill.UniformColor.RGBRed)
            ' Without dots the module is the plain rectangle; turned, it stands upright.
            Dim r = Draw(f, 2, "40x10", False, True)
            Assert.Equal(cdrShapeType.cdrCurveShape, r.Type)
            ' Turned, the 40 x 10 module measures 10 wide and 40 high; the next line shows that
            ' the dots setting does not change this.
            Assert.Equal({20.0, 5, 10, 40}, Place(r))
            Assert.Equal({20.0, 5, 10, 40}, Place(Draw(f, 2, "40x10", True, True)))
            ' The blend kind fills the row between its two end dots with four more.
            Dim b = Draw(f, 5, "70x10")
            ' Shapes 2 to 7 are the six dots; their x centres run from 5 to 70 - 5 = 65 in five
            ' equal gaps of (65 - 5) / 5 = 12.
            Dim xs = Enumerable.Range(2, 6).Select(Function(i) Place(b.Shapes(i))(0)).OrderBy(Function(x) x)
            Assert.Equal({5.0, 17, 29, 41, 53, 65}, xs)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
