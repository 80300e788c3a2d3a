' Places copies of a round LED template evenly along the outline of one selected closed shape, as
' a CorelDRAW add-in form. The halftone handler checks the selection, optionally insets a
' duplicate with an inward contour, and passes it to LEDTrace_Krummer_Offset_Maker. That method
' rasterises the duplicate, traces the bitmap back into one smoothed curve and leaves it as the
' active shape. The handler then takes a template, either a generated circle or an object the user
' clicks, and calls Create_SelectedShape along the whole curve or along each subpath split at its
' corners. Units, selection and the active shape are shared state, so each step reads what the
' previous one left selected.
Imports Core = Corel.Interop.CorelDRAW

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Set True in the per-subpath loop whenever a subpath is closed, and reset to False at the end
    ''' of each run.
    ''' </summary>
    Dim blnIsClosed As Boolean
    ''' <summary>
    ''' Hidden when a halftone run finishes.
    ''' </summary>
    Dim frmWait As Windows.Forms.Form

    Private Sub cmdHalfTone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHalfTone.Click

        If CorelDRAW.ActiveShape Is Nothing Then
            MsgBox("Please select an object before running square loop.", MsgBoxStyle.Exclamation)
            GoTo CleanUp
        End If

        If CorelDRAW.ActiveSelection.Shapes.Count > 1 Then
            MsgBox("Please select one object only", MsgBoxStyle.Exclamation)
            GoTo CleanUp
        End If

        If CorelDRAW.ActiveShape.Type = Core.cdrShapeType.cdrGroupShape Then
            MsgBox("Sorry, no support for groups currrently", MsgBoxStyle.Exclamation)
            GoTo CleanUp
        End If

        If CorelDRAW.ActiveShape.Type = Core.cdrShapeType.cdrBitmapShape Then
            MsgBox("Sorry, no support for text currrently", MsgBoxStyle.Exclamation)
            GoTo CleanUp
        End If

        ' Rectangles, ellipses and similar shapes become curves here so that the Curve.Closed test
        ' and the later tracing have a path to work on.
        If CorelDRAW.ActiveShape.Type <> Core.cdrShapeType.cdrCurveShape Then CorelDRAW.ActiveShape.ConvertToCurves()

        If Not CorelDRAW.ActiveShape.Curve.Closed Then
            MsgBox("Please select an closed path, then try again", MsgBoxStyle.Exclamation)
            GoTo CleanUp
        End If

        CorelDRAW.ActiveDocument.Unit = iUnit

        ' From here on, any runtime error jumps to EndOnError, which removes temporary shapes
        ' before the shared cleanup.
        On Error GoTo EndOnError
        CorelDRAW.Optimization = True
        CorelDRAW.EventsEnabled = False
        ' Wrapping the run in one command group lets LEDTrace_CmdUndo_Click undo the whole run
        ' with a single Undo(1).
        CorelDRAW.ActiveDocument.BeginCommandGroup("Working...")
        Dim oShape As Core.Shape
        Dim dblDens As Double
        Dim dblCont As Double

        Dim oRange As Core.ShapeRange

        Dim shObj As Core.Shape
        Dim shNewObj As Core.Shape
        shObj = CorelDRAW.ActiveShape
        oShape = Nothing

        ' Derives the contour width from the shape's narrowest chord and writes it into
        ' LEDTrace_num_Contour, so the value read below is the computed one.
        If cbDeleteStyleFill.Checked Then
            LEDTrace_get_Dichte()
        End If

        'Part for getting values from info windows
        CorelDRAW.ActiveDocument.Unit = iUnit
        dblDens = Convert.ToDouble(numDensity.Value)
        dblCont = Convert.ToDouble(LEDTrace_num_Contour.Value)

        Dim TC As New Core.Color
        ' The source's uniform colour is captured here, before duplicates are recoloured, so that
        ' later template fills can reuse it.
        If rb_LogoTrace_io_Davor.Checked AndAlso rb_LogoTrace_Linear_Variable.Checked Then
            If shObj.Fill.Type = Core.cdrFillType.cdrUniformFill Then
                TC.CopyAssign(shObj.Fill.UniformColor)
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        ' The work is done on a duplicate so the original keeps its fill; the name LEDTOOLTEMP
        ' lets the error path find and delete it if it is left over.
        Dim tempShape = shObj.Duplicate(0, 0)

        Dim shW As Double
        Dim shH As Double
        tempShape.GetSize(shW, shH)

        tempShape.CreateSelection()

        tempShape.Name = "LEDTOOLTEMP"

        If dblCont > 0 Then

            ' Builds a single inward contour step dblCont away from the edge and separates it from
            ' the duplicate, which is then deleted, so that the inset outline is what gets traced.
            oRange = tempShape.CreateContour(Core.cdrContourDirection.cdrContourToCenter, dblCont, 1, Core.cdrFountainFillBlendType.cdrDirectFountainFillBlend, Nothing, Nothing, Nothing, 0, 0, CType(2, Core.cdrContourEndCapType), CType(4, Core.cdrContourCornerType), 0).Separate
            If oRange Is Nothing Then
                MsgBox("Sorry, contour object couldn´t be created")
                GoTo EndOnError
            End If
            oRange.AddToSelection()
            tempShape.Delete()
        End If


        Dim TempObj As Core.Shape
        ' This is the inset contour when one was made, otherwise the selected duplicate.
        TempObj = CorelDRAW.ActiveShape
        TempObj.Outline.Type = Core.cdrOutlineType.cdrNoOutline
        TempObj.Fill.ApplyUniformFill(CorelDRAW.CreateRGBColor(0, 255, 0))
        Call LEDTrace_Krummer_Offset_Maker(TempObj)

        CorelDRAW.Optimization = True

        '-----------------------------------
        'Part for io 
        CorelDRAW.ActiveDocument.Unit = iUnit

        Dim ioShape As Core.Shape
        ioShape = CorelDRAW.ActiveShape

        ' With io_Nachher checked, the run ends with the traced curve and places no LEDs.
        If rb_LogoTrace_io_Nachher.Checked Then
            'Nothing here
        Else
            ' The traced, smoothed curve left active by LEDTrace_Krummer_Offset_Maker is the path
            ' the LEDs follow.
            shNewObj = CorelDRAW.ActiveShape

            Dim leftM As Double, topM As Double, M As Double, n As Double
            Dim TempShape2 As Core.Shape

            If rb_LogoTrace_io_Davor.Checked = False Then

                ' Creates the LED circle at the curve's first node and leaves it active, so it
                ' becomes the template.
                Call LEDTrace_Closed_Path_Ausrichten()
                TempShape2 = CorelDRAW.ActiveShape

            Else
                MsgBox("Please select the object you want apply the contour created before", MsgBoxStyle.Information)
                Dim PointX As Double, pointY As Double, tolerance As Long
                Dim myOK As Boolean
                myOK = False
                ' Waits for the user to click in the document and returns the clicked coordinates
                ' in PointX and pointY.
                myOK = CorelDRAW.ActiveDocument.GetUserClick(PointX, pointY, tolerance, 10, False, CType(2, Core.cdrCursorShape))

                Dim shPicked As Core.Shape
                shPicked = CorelDRAW.ActivePage.SelectShapesAtPoint(PointX, pointY)

                If CorelDRAW.ActiveShape Is Nothing Then
                    MsgBox("Please make sure to click on a object for processing", MsgBoxStyle.Exclamation)
                    GoTo EndOnError
                Else
                    ' When several shapes lie under the click, they are grouped so that one shape
                    ' can serve as the template.
                    If shPicked.Shapes.Count > 1 Then
                        TempShape2 = shPicked.Group()
                    Else
                        TempShape2 = CorelDRAW.ActiveShape
                    End If
                End If

            End If

            CorelDRAW.ActiveDocument.Unit = iUnit

            ' Only the template's width (M) is passed on as the placement size; the height is read
            ' but not used.
            TempShape2.GetSize(leftM, topM)
            M = leftM
            n = topM


            If Not rb_LogoTrace_io_einzeln.Checked Then

                If rb_LogoTrace_io_Davor.Checked AndAlso rb_LogoTrace_Linear_Variable.Checked Then
                    If shObj.Fill.Type = Core.cdrFillType.cdrUniformFill Then
                        TempShape2.Fill.ApplyUniformFill(TC)
                    End If
                End If
                Call LEDTrace_Krummer_Offset_Maker_mit_Size(shNewObj, dblDens, M, TempShape2)
            End If

            ' In this mode each subpath is copied to its own curve and broken apart at every cusp
            ' node, so copies are spaced along each corner-to-corner run separately instead of
            ' along the whole outline.
            If rb_LogoTrace_io_einzeln.Checked Then

                Dim nr2 As Core.SubPath
                Dim oNewCurve As Core.Curve
                Dim nr4 As Core.NodeRange
                Dim nr5 As Core.Node
                Dim shTempShape As Core.Shape

                For Each nr2 In shNewObj.Curve.SubPaths

                    If nr2.Closed Then
                        blnIsClosed = True
                    End If

                    nr4 = New Core.NodeRange

                    oNewCurve = nr2.GetCopy()
                    shTempShape = CorelDRAW.ActiveLayer.CreateCurve(oNewCurve)

                    For Each nr5 In shTempShape.Curve.Nodes
                        If nr5.Type = Core.cdrNodeType.cdrCuspNode Then

                            nr4.Add(nr5)

                        End If
                    Next
                    nr4.BreakApart()

                    CorelDRAW.ActiveDocument.ReferencePoint = Core.cdrReferencePoint.cdrCenter

                    If rb_LogoTrace_io_Davor.Checked AndAlso rb_LogoTrace_Linear_Variable.Checked Then
                        If shObj.Fill.Type = Core.cdrFillType.cdrUniformFill Then
                            TempShape2.Fill.ApplyUniformFill(TC)
                        End If
                    End If
                    Call LEDTrace_Krummer_Offset_Maker_mit_Size(shTempShape, dblDens, M, TempShape2)

                    ' The temporary per-subpath curve is removed once copies have been placed
                    ' along it.
                    shTempShape.Delete()
                Next

            End If

            ' Sends the source shape behind the placed copies.
            shObj.OrderToBack()
            ' Only the generated circle is deleted; an object the user picked as the template is
            ' kept.
            If rb_LogoTrace_io_Davor.Checked = False Then
                TempShape2.Delete()
            End If

            If cb_LogoTrace_ioDel.Checked = False Then
                shNewObj.Delete()
            End If
            blnIsClosed = False
        End If
EndOnError:

        ' The error path and the normal path both arrive here; leftovers are a bitmap from the
        ' trace or the LEDTOOLTEMP duplicate, whichever is active.
        If CorelDRAW.ActiveShape Is Nothing Then
            GoTo bottom
        End If

        If CorelDRAW.ActiveShape.Type = Core.cdrShapeType.cdrBitmapShape Then
            CorelDRAW.ActiveShape.Delete()
        End If

        ' This re-checks for Nothing because the bitmap deletion just above can leave nothing
        ' active.
        If Not CorelDRAW.ActiveShape Is Nothing AndAlso CorelDRAW.ActiveShape.Name = "LEDTOOLTEMP" Then
            CorelDRAW.ActiveShape.Delete()
        End If
bottom:
        shObj.OrderToBack()
CleanUp:
        ' The validation exits jump straight here, and the document count guards against a
        ' document that has since been closed.
        If CorelDRAW.Documents.Count > 0 Then
            CorelDRAW.ActiveDocument.EndCommandGroup()
        End If
        Me.Cursor = Cursors.Default
        frmWait.Hide()
        CorelDRAW.Clipboard.Clear()
        CorelDRAW.Optimization = False
        CorelDRAW.EventsEnabled = True
        If CorelDRAW.Documents.Count > 0 Then
            CorelDRAW.ActiveWindow.Refresh()
        End If
        CorelDRAW.Application.Refresh()
    End Sub

    Private Sub LEDTrace_CmdUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LEDTrace_CmdUndo.Click

        On Error GoTo EndOnError
        CorelDRAW.Optimization = True

        ' Reverts the last command, which after a halftone run is the whole grouped run; if this
        ' fails, the handler skips straight to the refresh.
        CorelDRAW.ActiveDocument.Undo(1)

EndOnError:
        CorelDRAW.Optimization = False
        If CorelDRAW.Documents.Count > 0 Then
            CorelDRAW.ActiveWindow.Refresh()
        End If

        CorelDRAW.Application.Refresh()
        CorelDRAW.Windows.Refresh()
    End Sub

    Private Sub LEDTrace_get_Dichte()

        ' Measurements are made in millimetres from the bottom-left corner, and the unit is
        ' switched back to iUnit before the result is stored.
        CorelDRAW.ActiveDocument.ReferencePoint = Core.cdrReferencePoint.cdrBottomLeft
        CorelDRAW.ActiveDocument.Unit = Core.cdrUnit.cdrMillimeter

        Dim shObj As Core.Shape
        shObj = CorelDRAW.ActiveShape

        Dim g1 As Core.Shape, g2 As Core.Shape, g3 As Core.Shape, g4 As Core.Shape, Sp As Core.SubPath
        Dim iY As Double, iX As Double, iW As Double, iH As Double
        Dim shortest As Single, chordLength As Single, contourWidth As Single

        shObj.GetBoundingBox(iX, iY, iW, iH)
        ' Builds a cross of two lines through the centre of the bounding box, each extending 1 mm
        ' past the box, so the lines fully span the shape.
        g4 = CorelDRAW.ActivePage.ActiveLayer.CreateLineSegment(iX - 1, iY + iH / 2, iX + iW + 1, iY + iH / 2)
        g3 = CorelDRAW.ActivePage.ActiveLayer.CreateLineSegment(iX + iW / 2, iY + iH + 1, iX + iW / 2, iY - 1)

        g4.AddToSelection()
        g1 = CorelDRAW.ActiveSelection.Combine
        ' Keeps only the parts of the cross that lie inside the shape; each remaining subpath is
        ' one chord.
        g2 = g1.Intersect(shObj, False, True)
        ' The start value only needs to exceed any real chord length. If Intersect leaves no
        ' sub-paths, contourWidth stays 0.
        shortest = 1000000
        For Each Sp In g2.Curve.SubPaths
            chordLength = Sp.Length
            If chordLength < shortest Then
                shortest = chordLength
            End If
            contourWidth = shortest
        Next
        g2.Delete()

        ' The \ operator rounds the Single to a whole number before halving it; for example, a
        ' shortest chord of 25 mm gives 12 - 3 = 9 mm, and chords under 8 mm end at 0 or below and
        ' are clamped to 0.
        contourWidth = contourWidth \ 2 - 3
        If contourWidth <= 0 Then
            contourWidth = 0
        End If

        CorelDRAW.ActiveDocument.Unit = iUnit
        ' contourWidth is in millimetres, so it is converted to the document unit just restored.
        LEDTrace_num_Contour.Value = CorelDRAW.ActiveDocument.ToUnits(contourWidth, Core.cdrUnit.cdrMillimeter)

        ' Reselects the original shape so the halftone handler's later reads of the active shape
        ' still find it.
        shObj.CreateSelection()
    End Sub

    Private Sub LEDTrace_Krummer_Offset_Maker(ByVal shNewObj As Core.Shape)

        Dim i As Integer
        i = Convert.ToInt32(LEDTrace_num_Krummer_Offset_Maker.Value)
        CorelDRAW.ActiveDocument.Unit = Core.cdrUnit.cdrMillimeter
        ' The parameter is replaced by whatever shape is active, so the caller must leave the
        ' shape to trace selected.
        shNewObj = CorelDRAW.ActiveShape
        Dim shW As Double
        Dim shH As Double

        shNewObj.GetSize(shW, shH)

        shNewObj.Fill.UniformColor.RGBAssign(0, 255, 0)

        'choosing bitmap size for higher quality subsequently leading to more accurate krummer curves
        Dim bitmap As Core.Shape

        ' Resolution falls as the area in square millimetres grows: under 900 (30 × 30) gives 200
        ' dpi, under 90000 gives 96, under 1000000 gives 36, and anything larger gives 10. For
        ' example, 50 × 40 = 2000 gives 96 dpi.
        If shW * shH < 900 Then
            bitmap = shNewObj.ConvertToBitmap(24, False, False, True, 200, Core.cdrAntiAliasingType.cdrNoAntiAliasing, False, False, False, 95)
        ElseIf shW * shH >= 900 And shW * shH < 90000 Then
            bitmap = shNewObj.ConvertToBitmap(24, False, False, True, 96, Core.cdrAntiAliasingType.cdrNoAntiAliasing, False, False, False, 95)
        ElseIf shW * shH >= 90000 And shW * shH < 1000000 Then
            bitmap = shNewObj.ConvertToBitmap(24, False, False, True, 36, Core.cdrAntiAliasingType.cdrNoAntiAliasing, False, False, False, 95)
        Else
            bitmap = shNewObj.ConvertToBitmap(24, False, False, True, 10, Core.cdrAntiAliasingType.cdrNoAntiAliasing, False, False, False, 95)
        End If

        On Error GoTo EndOnError
        bitmap.CreateSelection()


        Dim newShape As Core.Shape
        ' A line-drawing trace of the bitmap; after Finish, the traced result is read back as the
        ' active shape.
        Dim ts As Core.TraceSettings = bitmap.Bitmap.Trace(Core.cdrTraceType.cdrTraceLineDrawing, 1, 100, Core.cdrColorType.cdrColorMixed)
        ts.Finish()

        newShape = CorelDRAW.ActiveShape

        ' If the trace produced nothing, the bitmap is removed.
        If newShape Is Nothing Then
            bitmap.Delete()

        Else

            ' A trace that yields a group is ungrouped and combined so that one curve carries all
            ' the subpaths.
            If newShape.Type = Core.cdrShapeType.cdrGroupShape Then
                newShape.UngroupAllEx()
                CorelDRAW.ActiveSelection.Combine()
            End If
            newShape = CorelDRAW.ActiveShape
            ' Smooths every node by the amount set in LEDTrace_num_Krummer_Offset_Maker.
            newShape.Curve.Nodes.All.Smoothen(i)
        End If

EndOnError:
        CorelDRAW.Application.Refresh()

        CorelDRAW.ActiveWindow.Refresh()

    End Sub

    Private Sub LEDTrace_Count_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LEDTrace_btn_Wait_am_Mitte.Click

        If CorelDRAW.ActiveShape Is Nothing Then
            MsgBox("Please select a object before running this process", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim srun As Core.ShapeRange
        Dim shTextRun As Core.ShapeRange

        srun = CorelDRAW.ActiveSelectionRange

        ' Only proceeds when the selection holds at least one shape named JS9999; cdrNoShape lets
        ' any shape type match.
        shTextRun = srun.Shapes.FindShapes("JS9999", Core.cdrShapeType.cdrNoShape)

        If shTextRun.Shapes.Count = 0 Then
            MsgBox("Please select a object before running this process", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The main form stays minimised while the count dialog is modal.
        Me.WindowState = FormWindowState.Minimized
        My.Forms.frmCount.ShowDialog()
        Me.Cursor = Cursors.Default

        ' Setting the My.Forms default instance to Nothing disposes it, so the next use opens a
        ' fresh dialog.
        My.Forms.frmCount = Nothing

        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub LEDTrace_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LEDTrace_lb_close.Click
        LEDTrace_gb_krumme_Aktion.Show()
        Dim lw As Long
        lw = LEDTrace_gb_Krummer_Offset_Maker.Parent.PointToScreen(Point.Empty).X

        Dim da As Long, gb As Long
        da = LEDTrace_gb_Krummer_Offset_Maker.Parent.PointToScreen(Point.Empty).Y

        Dim dc As Long

        dc = LEDTrace_gb_Krummer_Offset_Maker.Left + LEDTrace_lb_close.Left
        gb = Me.LEDTrace_gb_Krummer_Offset_Maker.Bottom

        ' The panel is positioned in screen coordinates from the position of the panel that holds
        ' the group box (which follows the window's scrolling) plus the offsets of the controls inside it.
        LEDTrace_gb_krumme_Aktion.Left = lw + dc + 0
        ' For example, a parent at screen X 100, a group box at Left 10 and a label at Left 200
        ' place the panel at 310, with its top 26 pixels below the group box's bottom.
        LEDTrace_gb_krumme_Aktion.Top = da + gb + 26

    End Sub

    Private Sub LEDTracefrmMain_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LEDTracefrmMain_About.Click

        My.Forms.About.ShowDialog()
        ' Clears the default instance so each About click opens a new form.
        My.Forms.About = Nothing

    End Sub

    ''' <summary>
    ''' Makes the LED template: a circle of the settings file's LED diameter, centred on the first
    ''' node of the traced curve (the active shape). It is left as the active shape; the caller
    ''' deletes it after the run.
    ''' </summary>
    Private Sub LEDTrace_Closed_Path_Ausrichten()
        Dim nrFirst As Core.Node = CorelDRAW.ActiveShape.Curve.Nodes.All.FirstNode
        Dim dblLed As Double = CorelDRAW.ActiveDocument.ToUnits(ledSize, Core.cdrUnit.cdrMillimeter)
        ' CreateEllipse2 takes a centre and a radius, which is why the diameter, converted from
        ' millimetres to document units, is halved.
        CorelDRAW.ActiveLayer.CreateEllipse2(nrFirst.PositionX, nrFirst.PositionY, dblLed / 2).CreateSelection()
    End Sub

    ''' <summary>
    ''' Places copies of the template along every subpath of the shape, density apart and size
    ''' wide, as the cutter lines place theirs (Create_SelectedShape); the copies stay selected.
    ''' </summary>
    Private Sub LEDTrace_Krummer_Offset_Maker_mit_Size(ByVal shNewObj As Core.Shape, ByVal density As Double, ByVal size As Double, ByVal template As Core.Shape)
        Create_SelectedShape(shNewObj, density, size, template)
    End Sub

End Class
