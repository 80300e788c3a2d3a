' Places copies of an image along the outlines of the selected shapes in CorelDRAW, either along
' the shapes' own paths or along outward or inward contour rings at growing offsets. The Done
' handler checks the active shape and, when two nodes are selected, joins the run between them
' into a named helper curve. It then gets the image, either drawn by ShowOriginal or clicked by
' the user, and hands each path, piece or ring to IOutlineIndividual. The kr field carries state
' from the handler into IOutlineIndividual, and the L1 block runs on every exit to delete the
' helper curve and restore the application. All edits sit in one command group, so the undo
' handler's single Undo removes a whole run.
Imports Corel.Interop.CorelDRAW

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set while splitting open paths once any closed subpath is met; IOutlineIndividual reads it,
    ''' and only the end of a successful run clears it.
    ''' </summary>
    Dim kr As Boolean
    ''' <summary>
    ''' Hidden by the cleanup at L1 on every exit from the Done handler.
    ''' </summary>
    Dim ks As Form
    ''' <summary>
    ''' Reset to 0 by the cleanup at L1 on every exit from the Done handler.
    ''' </summary>
    Dim kt As ProgressBar

    Private Sub DoneButtonv12_Click(sender As Object, e As EventArgs) Handles DoneButtonv12.Click
        ' Every rejection and every runtime error jumps to L1, so the cleanup always runs; it
        ' shows Err.Description only when an error caused the jump.
        On Error GoTo L1

        Dim contourDirection As cdrContourDirection
        Dim clickX As Double, clickY As Double
        Dim imageWidth As Double, imageHeight As Double

        ' Only a single active shape that is neither a group nor a bitmap goes on; each rejection
        ' shows a message and goes straight to cleanup.
        If CorelApplication.ActiveShape Is Nothing Then
            MsgBox(DecryptString(1016471866), MsgBoxStyle.Exclamation)
            GoTo L1
        ElseIf CorelApplication.ActiveShape.Type = cdrShapeType.cdrGroupShape Then
            MsgBox(DecryptString(1016471833), MsgBoxStyle.Exclamation)
            GoTo L1
        ElseIf CorelApplication.ActiveShape.Type = cdrShapeType.cdrBitmapShape Then
            MsgBox(DecryptString(1016472306), MsgBoxStyle.Exclamation)
            GoTo L1
        End If

        CorelApplication.ActiveDocument.Unit = DocumentUnit

        CorelApplication.ActiveDocument.Unit = DocumentUnit

        CorelApplication.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrCenter

        ' The sign of addingValue picks the contour direction and its magnitude is the base
        ' offset; copies is the number of rings, and a value of 0 or less creates none.
        Dim addingValue As Double = Convert.ToDouble(addingTextBox.Value)
        Dim contourStep As Double = Convert.ToDouble(ContourstepNud.Value)
        Dim spacing As Double = Convert.ToDouble(SpacingNud.Value)
        Dim copies As Integer = Convert.ToInt32(copiesNud.Value)
        ' Everything after this is one undo step, closed by EndCommandGroup at L1.
        CorelApplication.ActiveDocument.BeginCommandGroup(DecryptString(1016472102))
        CorelApplication.Optimization = True
        ' Optimization and suppressed events are both switched back at L1, whatever path the
        ' handler takes.
        CorelApplication.EventsEnabled = False

        'break button
        If CorelApplication.ActiveSelection.Shapes.Count = 1 Then
            ' Only with exactly one shape selected and exactly two of its nodes selected is the
            ' run between those nodes copied out and rejoined as one helper curve.
            Dim selectedShape As Shape = CorelApplication.ActiveShape
            selectedShape.ConvertToCurves()
            Dim selectedNodes As NodeRange = CorelApplication.ActiveShape.Curve.Selection
            If selectedNodes.Count = 2 Then
                Dim segmentRange As ShapeRange = New ShapeRange
                Dim nodeCount As Integer

                Dim shortcutNode1 As Integer
                Dim shortcutNode2 As Integer


                Dim segmentIndex As Integer
                Dim segmentNode As Node
                ' On the first node shortcutNode2 is still 0, so the inner loop is empty. Only the
                ' second pass copies segments, e.g. nodes 3 and 7 copy segments 3 to 6 as separate
                ' curves.
                For Each segmentNode In selectedNodes
                    nodeCount = nodeCount + 1
                    If nodeCount = 1 Then shortcutNode1 = segmentNode.AbsoluteIndex
                    If nodeCount = 2 Then shortcutNode2 = segmentNode.AbsoluteIndex
                    Dim segmentShape As Shape
                    Dim segmentCurve As Curve
                    For segmentIndex = shortcutNode1 To shortcutNode2 - 1
                        segmentCurve = selectedShape.Curve.Segments(segmentIndex).GetCopy
                        segmentShape = CorelApplication.ActiveLayer.CreateCurve(segmentCurve)
                        segmentShape.Selected = False
                        segmentRange.Add(segmentShape)
                    Next
                Next

                segmentRange.CreateSelection()
                Dim combinedShape As Shape = CorelApplication.ActiveSelection.Combine
                Dim searching As Boolean = True
                Dim startNode As Node
                Dim endNode As Node
                Dim connected As Boolean
                ' Each pass joins the end of the first open subpath to the start of the next open
                ' one and rescans; a pass that finds fewer than two open subpaths ends the loop,
                ' e.g. four pieces take three joins.
                While searching
                    startNode = Nothing
                    endNode = Nothing
                    connected = False
                    Dim openPath As SubPath
                    For Each openPath In combinedShape.Curve.SubPaths
                        If openPath.Closed = False Then
                            If endNode Is Nothing Then
                                startNode = openPath.StartNode
                                endNode = openPath.EndNode
                            Else
                                endNode.ConnectWith(openPath.StartNode)
                                connected = True
                                Exit For
                            End If
                        End If
                    Next
                    If connected = False Then
                        searching = False
                    End If
                End While
                ' The cleanup at L1 looks up this name to delete the helper curve.
                CorelApplication.ActiveShape.Name = DecryptString(1016472113)
            End If
        End If

        ' Read after the two-node step, so it holds whatever that step left selected; otherwise it
        ' is the user's own selection.
        Dim originalShape As ShapeRange = CorelApplication.ActiveSelectionRange
        Dim OriginalImage As Shape
        ' With AddLayers off, a fresh image is drawn and deleted at the end; with it on, the user
        ' clicks an existing image, which is kept.
        If AddLayers.Checked = False Then
            ShowOriginal()
            OriginalImage = CorelApplication.ActiveShape
        Else
            MsgBox("Select the original Image", MsgBoxStyle.Information)
            Dim userClicked As Boolean
            userClicked = False

            Dim shiftState As Long
            ' GetUserClick fills clickX and clickY with the clicked point used below.
            userClicked = CorelApplication.ActiveDocument.GetUserClick(clickX, clickY, shiftState)
            ' A non-zero result (Escape or the time-out) means nothing was clicked.
            If userClicked Then GoTo L1
            Dim pickedShape As Shape

            pickedShape = CorelApplication.ActivePage.SelectShapesAtPoint(clickX, clickY)

            If CorelApplication.ActiveShape Is Nothing Then
                MsgBox(DecryptString(1016472255), MsgBoxStyle.Exclamation)
                GoTo L1
            End If

            ' When several shapes lie under the click, they are grouped so the whole stack is used
            ' as one image.
            If pickedShape.Shapes.Count > 1 Then
                OriginalImage = pickedShape.Group
            Else
                OriginalImage = CorelApplication.ActiveShape
            End If

        End If


        ' Only the width is used further on: it is the pitch base for IOutlineIndividual and part
        ' of the gap between contour rings.
        OriginalImage.GetSize(imageWidth, imageHeight)

        Dim FirstWidth As Double = imageWidth

        Dim FirstHeight As Double = imageHeight

        Dim fillColor As New Corel.Interop.CorelDRAW.Color


        For Each currentShape As Shape In originalShape.Shapes

            If AddLayers.Checked = True Then
                ' The colour is copied only from a uniformly filled shape. The same uniform-fill
                ' check guards each ApplyUniformFill below, so the image takes the colour of the
                ' shape whose outline it follows.
                If ContourFillCheck.Checked = True Then
                    If currentShape.Fill.Type = cdrFillType.cdrUniformFill Then
                        fillColor.CopyAssign(currentShape.Fill.UniformColor)
                    End If
                End If
            End If

            currentShape.ConvertToCurves()

            ' Unless open paths are wanted, each shape is closed before contours are offset from
            ' it.
            If SetOpenCheckBox.Checked = False Then
                If currentShape.Curve.Closed = False Then
                    currentShape.Curve.Closed = True
                End If
            End If

            CorelApplication.ActiveDocument.Unit = DocumentUnit

            If SetOpenCheckBox.Checked = True Then
                If SplitupCheckBox.Checked = True Then
                    Dim pathShape As Shape

                    ' Each subpath is copied into its own temporary curve and broken apart at its
                    ' cusp nodes, so each run between corners is placed separately. The temporary
                    ' curve is deleted after placement.
                    For Each vpath As SubPath In currentShape.Curve.SubPaths
                        If vpath.Closed = True Then
                            ' Once set, kr stays True for the rest of the run, including later
                            ' shapes and subpaths.
                            kr = True
                        End If
                        Dim nr As NodeRange
                        nr = New NodeRange()
                        Dim pathCurve As Curve
                        pathCurve = vpath.GetCopy
                        pathShape = CorelApplication.ActiveLayer.CreateCurve(pathCurve)


                        For Each pathNode As Node In pathShape.Curve.Nodes
                            If pathNode.Type = cdrNodeType.cdrCuspNode Then
                                nr.Add(pathNode)
                            End If
                        Next

                        nr.BreakApart()

                        If AddLayers.Checked = True Then
                            If ContourFillCheck.Checked = True Then
                                If currentShape.Fill.Type = cdrFillType.cdrUniformFill Then
                                    OriginalImage.Fill.ApplyUniformFill(fillColor)
                                End If
                            End If
                        End If

                        IOutlineIndividual(pathShape, contourStep, FirstWidth, OriginalImage)

                        pathShape.Delete()

                    Next

                Else
                    If AddLayers.Checked = True Then
                        If ContourFillCheck.Checked = True Then
                            If currentShape.Fill.Type = cdrFillType.cdrUniformFill Then
                                OriginalImage.Fill.ApplyUniformFill(fillColor)
                            End If
                        End If
                    End If

                    IOutlineIndividual(currentShape, contourStep, FirstWidth, OriginalImage)

                End If

            End If


            'all outline
            If SetOpenCheckBox.Checked = False Then

                Dim contourCornerType As cdrContourCornerType

                ' Indices 0 to 3 map to rounded, bevelled, scalloped and as-is corners; any other
                ' index leaves the variable at its default value.
                If ContourCornertypeComboBox.SelectedIndex = 0 Then contourCornerType = cdrContourCornerType.cdrContourRounded
                If ContourCornertypeComboBox.SelectedIndex = 1 Then contourCornerType = cdrContourCornerType.cdrBevelledContour
                If ContourCornertypeComboBox.SelectedIndex = 2 Then contourCornerType = cdrContourCornerType.cdrScalloped
                If ContourCornertypeComboBox.SelectedIndex = 3 Then contourCornerType = cdrContourCornerType.cdrAsIsContourCorner

                ' A zero value counts as outward.
                If addingValue >= 0 Then
                    contourDirection = cdrContourDirection.cdrOffsetOut
                End If
                If addingValue < 0 Then
                    contourDirection = cdrContourDirection.cdrOffsetIn
                End If

                ' Each ring sits one image width plus spacing further out than the last. With
                ' adding 2, width 10 and spacing 3, the offsets are 7, 20 and 33.
                For contourIndex As Integer = 0 To copies - 1
                    currentShape.CreateSelection()

                    ' One step, butt end caps, the chosen corners and a miter limit of 15.
                    ' Separate detaches the contour into its own shapes, and Nothing means no
                    ' contour could be made.
                    Dim contourResult As ShapeRange = currentShape.CreateContour(contourDirection, Math.Abs(addingValue) + FirstWidth / 2 + (spacing + FirstWidth) * contourIndex, 1, , , , , , , cdrContourEndCapType.cdrContourButt, contourCornerType, 15).Separate

                    If contourResult Is Nothing = False Then


                        ' Moves the selection from the source shape to the contour, so ActiveShape
                        ' below is the contour.
                        contourResult.AddToSelection()
                        currentShape.RemoveFromSelection()

                        Dim RC2converted As Shape = CorelApplication.ActiveShape
                        RC2converted.Curve.Nodes.All.Smoothen(5)


                        ' A ring with several subpaths is broken into separate shapes, so the loop
                        ' below handles each one on its own.
                        If RC2converted.Curve.SubPaths.Count > 1 Then
                            RC2converted.BreakApart()
                        End If


                        Dim contourRange As ShapeRange = CorelApplication.ActiveSelectionRange

                        For Each contourShape As Shape In contourRange.Shapes


                            ' Split-up mode cuts each ring at its cusp nodes exactly as for open
                            ' paths above; otherwise the whole ring is passed on at once.
                            If SplitupCheckBox.Checked = True Then
                                Dim contourPathShape As Shape

                                For Each contourPath As SubPath In contourShape.Curve.SubPaths


                                    Dim contourNodes As NodeRange
                                    contourNodes = New NodeRange()
                                    Dim contourCurve As Curve
                                    contourCurve = contourPath.GetCopy
                                    contourPathShape = CorelApplication.ActiveLayer.CreateCurve(contourCurve)


                                    For Each contourNode As Node In contourPathShape.Curve.Nodes
                                        If contourNode.Type = cdrNodeType.cdrCuspNode Then
                                            contourNodes.Add(contourNode)
                                        End If
                                    Next

                                    contourNodes.BreakApart()

                                    If AddLayers.Checked = True Then
                                        If ContourFillCheck.Checked = True Then
                                            If currentShape.Fill.Type = cdrFillType.cdrUniformFill Then
                                                OriginalImage.Fill.ApplyUniformFill(fillColor)
                                            End If
                                        End If
                                    End If


                                    IOutlineIndividual(contourPathShape, contourStep, FirstWidth, OriginalImage)

                                    contourPathShape.Delete()


                                Next

                            Else
                                If AddLayers.Checked = True Then
                                    If ContourFillCheck.Checked = True Then
                                        If currentShape.Fill.Type = cdrFillType.cdrUniformFill Then
                                            OriginalImage.Fill.ApplyUniformFill(fillColor)
                                        End If
                                    End If
                                End If

                                IOutlineIndividual(contourShape, contourStep, FirstWidth, OriginalImage)

                            End If

                            ' Each ring is deleted after its copies are placed, so only the image
                            ' copies remain.
                            contourShape.Delete()
                        Next

                    End If
                Next

            End If

        Next


        If AddLayers.Checked = False Then
            ' The drawn image only served as the template for the copies.
            OriginalImage.Delete()
        End If
        ' Reached only on success; the rejection and error paths skip this reset.
        kr = False
L1:
        ' Cleanup shared by success, rejection and error.
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Dim helperShapes As ShapeRange

        ' Finds the two-node helper curve by the name given to it above.
        helperShapes = CorelApplication.ActiveDocument.ActivePage.Shapes.FindShapes(DecryptString(1016472113))


        If helperShapes.Count > 0 Then helperShapes.Delete()

        ' EndCommandGroup and the window refresh need an open document, so both are skipped when
        ' none is left.
        If CorelApplication.Documents.Count > 0 Then
            CorelApplication.ActiveDocument.EndCommandGroup()
        End If

        kt.Value = 0
        ks.Hide()
        Cursor = Cursors.Default

        ' The clipboard is cleared on every exit, along with the other resets here.
        CorelApplication.Clipboard.Clear()

        CorelApplication.Optimization = False
        CorelApplication.EventsEnabled = True

        If CorelApplication.Documents.Count > 0 Then CorelApplication.ActiveWindow.Refresh()

        CorelApplication.Application.Refresh()

        CorelApplication.Windows.Refresh()
        Refresh()

    End Sub

    Private Sub undoButtonv12_Click(sender As Object, e As EventArgs) Handles undoButtonv12.Click
        ' Any error skips to L0, so optimization is always switched back off.
        On Error GoTo L0

        CorelApplication.Optimization = True

        ' Undoes one step, which is a whole Done run because that run is a single command group.
        CorelApplication.ActiveDocument.Undo(1)


L0:
        CorelApplication.Optimization = False

        If CorelApplication.Documents.Count > 0 Then CorelApplication.ActiveWindow.Refresh()

        CorelApplication.Application.Refresh()

        CorelApplication.Windows.Refresh()

    End Sub
    ''' <summary>
    ''' The original image placed along the outlines: the LED module set on the module panel,
    ''' drawn at the origin and left as the active shape.
    ''' </summary>
    Private Sub ShowOriginal()
        DrawLedShape()
    End Sub

    ''' <summary>
    ''' Places copies of the image along every subpath of the shape at a pitch of width +
    ''' stepWidth, turned along the path, as the cutter lines place theirs; the copies are left
    ''' selected.
    ''' </summary>
    Private Sub IOutlineIndividual(ByVal shape As Shape, ByVal stepWidth As Double, ByVal width As Double, ByVal image As Shape)
        ' A piece split from a closed path (any contour; an open-path run when kr is set) leaves
        ' its last copy to the piece that starts there, so a corner gets one copy; an open path
        ' gets one at both ends.
        chkFinalPick.Checked = SetOpenCheckBox.Checked AndAlso Not kr
        Create_SelectedShape(shape, stepWidth, width, image)
    End Sub

End Class
