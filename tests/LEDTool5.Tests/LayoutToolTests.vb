Imports Corel.Interop.CorelDRAW

Public Class LayoutToolTests

    ''' <summary>
    ''' Shared wrapper over ColourToolTests.Rect; when no colour is given, r, g and b default to 0,
    ''' 0 and 255.
    ''' </summary>
    Private Shared Function Rect(ByVal name As String, ByVal x As Double, ByVal y As Double, ByVal w As Double, ByVal h As Double,
                                 Optional ByVal r As Integer = 0, Optional ByVal g As Integer = 0, Optional ByVal b As Integer = 255) As Shape
        Return ColourToolTests.Rect(name, x, y, w, h, r, g, b)
    End Function

    <Fact>
    Public Sub SaveWritesReaderAndChipSizesInMillimetres()
        Dim f = StartMain()
        Try
            ' The unit is centimetres, so 12.5, 1 and 0.75 are saved as 125, 10 and 7.5: ten times
            ' larger, in millimetres.
            UnitBackup = cdrUnit.cdrCentimeter
            f.txtLReader.Value = 12.5D
            f.txtLChip.Value = 1D
            f.txtHChip.Value = 0.75D
            Assert.Empty(Answer(Sub() f.btnSaveSettings.PerformClick()))
            Dim x As New Xml.XmlDocument
            x.Load(SettingsPath)
            Assert.Equal({"125", "10", "7.5"}, {x.DocumentElement("lReader").InnerText, x.DocumentElement("lChip").InnerText, x.DocumentElement("hChip").InnerText})
        Finally
            ' Set back to millimetres in Finally, so a failed assert cannot pass centimetres on to
            ' later tests.
            UnitBackup = cdrUnit.cdrMillimeter
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ManualLayoutShowsItsPanelWhereLayoutAndScannedCoordinatesExcludeEachOther()
        Dim f = StartMain()
        Try
            f.ManualLayoutToolStripMenuItem.PerformClick()
            ' Only the manual layout panel stays visible; the auto layout, laser row and decal
            ' panels are hidden.
            Assert.Equal({False, True, False, False}, {f.pnlAutoLayout.Visible, f.pnlManualLayout.Visible, f.pnlLaserRow.Visible, f.pnlDecal.Visible})
            Assert.Equal(System.Drawing.Color.LightYellow, f.ManualLayoutToolStripMenuItem.BackColor)
            Assert.Equal(SystemColors.Control, f.AutoLayoutToolStripMenuItem.BackColor)
            ' chkUseRaster is disabled here, yet setting Checked in code still works; the next
            ' assert shows that turning UseLayout on clears it.
            Assert.False(f.chkUseRaster.Enabled)
            f.chkUseRaster.Checked = True
            f.UseLayout.Checked = True
            ' UseLayout on disables ScanCoord and enables txtColumns and txtVDist; turning it off
            ' reverses all three.
            Assert.Equal({False, True, True, False}, {f.ScanCoord.Enabled, f.txtColumns.Enabled, f.txtVDist.Enabled, f.chkUseRaster.Checked})
            f.UseLayout.Checked = False
            Assert.Equal({True, False, False}, {f.ScanCoord.Enabled, f.txtColumns.Enabled, f.txtVDist.Enabled})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RightStripCollapsesAndExpands()
        Dim f = StartMain()
        Try
            ' Integer division gives the form's scale factor, so every width is checked as a
            ' multiple of k: at a width of 808, k is 2 and the collapsed width must be 378.
            Dim k = f.Width \ 404
            f.btn_RightStrip.PerformClick()
            Assert.Equal(189 * k, f.Width)
            f.btn_RightStrip.PerformClick()
            Assert.Equal(404 * k, f.Width)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DistributeSpreadsTheSelectionAcrossAndDown()
        Dim f = StartMain()
        Try
            ' Three 2-wide boxes, with a at x 0 and c at x 20, span 0 to 22 across; b lies between
            ' them and is 4 high at y 30.
            Dim a = Rect("a", 0, 0, 2, 2), b = Rect("b", 3, 30, 2, 4), c = Rect("c", 20, 12, 2, 2)
            ColourToolTests.SelectOnly(a, b, c)
            Dim x, y, w, h As Double
            f.toolStripButton5.PerformClick()
            b.GetBoundingBox(x, y, w, h)
            ' Spread across: (22 - 6) / 2 = 8 of gap on each side, so b moves to x 2 + 8 = 10 and
            ' keeps y 30; rounding hides the floating-point error.
            Assert.Equal({10.0, 30.0}, {Math.Round(x, 6), y})
            f.ToolStripButton4.PerformClick()
            c.GetBoundingBox(x, y, w, h)
            ' Spread down over 0 to 34: (34 - 8) / 2 = 13 of gap, so c moves to y 2 + 13 = 15 and
            ' keeps x 20.
            Assert.Equal({20.0, 15.0}, {x, Math.Round(y, 6)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ReplaceStopsAtItsEmptiedNameSeparator()
        Dim f = StartMain()
        Try
            Dim t1 = Rect("LED;1;2;old", 0, 0, 2, 2), t2 = Rect("LED;1;2;old", 10, 0, 2, 2), source = Rect("LED;1;2;new", 20, 0, 4, 4)
            source.Rotate(30)
            ColourToolTests.SelectOnly(t1, t2, source)
            ' The run ends on an IndexOutOfRangeException, and its message is the only one shown;
            ' the asserts below pin what had already happened.
            Assert.Equal({New IndexOutOfRangeException().Message}, Answer(Sub() f.btnReplaceWithActiveShape.PerformClick()))
            Assert.Equal(0.0, source.RotationAngle, 6)
            ' With the centre as reference point, GetPosition returns box centres, so t2's box at
            ' (10, 0), 2 x 2, reads (11, 1) and is unmoved.
            Assert.Equal(cdrReferencePoint.cdrCenter, CorelApp.ActiveDocument.ReferencePoint)
            Dim x, y As Double
            t2.GetPosition(x, y)
            Assert.Equal({11.0, 1.0}, {x, y})
            ' The targets keep their page order and their name.
            Assert.Equal({t1, t2}, {CorelApp.ActivePage.Shapes(1), CorelApp.ActivePage.Shapes(2)})
            Assert.Equal("LED;1;2;old", t2.Name)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PointsBecomeCirclesAsWideAsThemAtTheirCentres()
        Dim f = StartMain()
        Try
            ' The red point is 3 x 2 at (10, 10); the white one is 4 x 4.
            Dim red = Rect("LED;r", 10, 10, 3, 2, 255, 0, 0), white = Rect("LED;w", 20, 10, 4, 4, 255, 255, 255)
            ColourToolTests.SelectOnly(red, white)
            Assert.Empty(Answer(Sub() f.btnConvertToEllipse.PerformClick()))
            Dim shapes = CorelApp.ActivePage.Shapes
            Assert.Equal(2, shapes.Count)
            Dim r = shapes.FindShape(Name:="LED;r"), w = shapes.FindShape(Name:="LED;w")
            Dim x, y, sw, sh As Double
            r.GetPosition(x, y)
            r.GetSize(sw, sh)
            ' The red point becomes a circle as wide as its width, 3 x 3, centred where its box
            ' was: 10 + 1.5 = 11.5 and 10 + 1 = 11.
            Assert.Equal({11.5, 11.0, 3.0, 3.0}, {x, y, sw, sh}.Select(Function(v) Math.Round(v, 6)))
            Assert.Equal(255, r.Fill.UniformColor.RGBRed)
            Assert.Equal(cdrOutlineType.cdrNoOutline, r.Outline.Type)
            ' The red circle has no outline, while the white one has a solid outline and stays 4
            ' wide.
            Assert.Equal(cdrOutlineType.cdrSolidOutline, w.Outline.Type)
            Assert.Equal(4.0, w.SizeWidth, 6)
            ' Another point converted, then undone in the host: only that conversion goes.
            ColourToolTests.SelectOnly(Rect("LED;p", 40, 10, 2, 2))
            Answer(Sub() f.btnConvertToEllipse.PerformClick())
            ' The host's own Undo takes back only the last conversion; the red circle converted
            ' before it is still 3 high.
            CorelApp.ActiveDocument.Undo()
            Assert.Equal(3.0, shapes.FindShape(Name:="LED;r").SizeHeight, 6)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LayoutToolsSayWhenNothingIsSelected()
        Dim f = StartMain()
        Try
            ' A shape exists but nothing is selected, so each tool must answer with a message and
            ' leave the page at one shape.
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 1, 1).RemoveFromSelection()
            Assert.Equal({"Kein Objekt ausgewählt."}, Answer(Sub() f.toolStripButton5.PerformClick()))
            Assert.Equal({"Kein Objekt ausgewählt."}, Answer(Sub() f.ToolStripButton4.PerformClick()))
            Assert.Equal({"Kein Laser/Reader-Objekt gefunden."}, Answer(Sub() f.btnReplaceWithActiveShape.PerformClick()))
            Assert.Equal({"Kein Laser/Reader-Objekt gefunden."}, Answer(Sub() f.btnConvertToEllipse.PerformClick()))
            Assert.Equal({"Kein Objekt ausgewählt."}, Answer(Sub() f.btnActiveObj2BinMatr.PerformClick()))
            Assert.Equal(1, CorelApp.ActivePage.Shapes.Count)
            ' With no document open they say the same.
            CorelApp.ActiveDocument.Close()
            Assert.Equal({"Kein Objekt ausgewählt."}, Answer(Sub() f.toolStripButton5.PerformClick()))
            Assert.Equal({"Kein Laser/Reader-Objekt gefunden."}, Answer(Sub() f.btnReplaceWithActiveShape.PerformClick()))
            Assert.Equal({"Kein Laser/Reader-Objekt gefunden."}, Answer(Sub() f.btnConvertToEllipse.PerformClick()))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RasterMatrixAndActivationOpenTheirDialogs()
        Dim f = StartMain()
        Try
            Rect("LED", 0, 0, 10, 10)
            ' The caption is read from a fresh frmMatrBit so the test can find it among the
            ' messages the press shows.
            Dim matr = New frmMatrBit().Text
            Assert.Contains(matr, Answer(Sub() f.btnActiveObj2BinMatr.PerformClick()))
            Assert.Equal(FormWindowState.Normal, f.WindowState)
            Assert.Equal({"Activate"}, Answer(Sub() f.btnActivate.PerformClick()))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
