' Adds rows of cutter shapes inside each selected outline in CorelDRAW and reports progress in a
' small pop-up window. cmdAddCutLine_Click builds the cutter, insets each selected shape with a
' contour, and lays evenly spaced horizontal guide lines across the inset. It passes each piece of
' a guide that falls inside the inset to Create_SelectedShape, which places rotated copies of the
' cutter along it. All of this runs inside one command group, so cmdUndo_Click can revert the
' whole run with one undo step. proggiForm and proggi are shared by showProg, Create_SelectedShape
' and the cleanup block.
Imports System.Math
Imports Corel.Interop.CorelDRAW
Imports cdrShape = Corel.Interop.CorelDRAW.Shape
Imports cdrShapeRange = Corel.Interop.CorelDRAW.ShapeRange
Imports cdrColor = Corel.Interop.CorelDRAW.Color
Imports cdrNode = Corel.Interop.CorelDRAW.Node

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Main Form Declarations "
    ''' <summary>
    ''' Read only by Create_SelectedShape. When True, each subpath gets NumberofPoints - 1 as its
    ''' last placement index, whatever the other checks chose.
    ''' </summary>
    Private m_shuttingdown As Boolean

    ''' <summary>
    ''' Pop-up window and bar shared by showProg and Create_SelectedShape; the cleanup in
    ''' cmdAddCutLine_Click resets the bar and hides the window.
    ''' </summary>
    Private proggiForm As System.Windows.Forms.Form
    Private proggi As ProgressBar



#End Region

    Private Sub cmdAddCutLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddCutLine.Click
        ' Any failure jumps to cleanup, which shows it, so Optimization and EventsEnabled are
        ' switched back on even after an error. On Error also clears an error left from an earlier
        ' step, so a refused selection shows only its own message.
        On Error GoTo cleanup
        If cdrApplication.ActiveShape Is Nothing Then
            MsgBox("No shape selected.", MsgBoxStyle.Exclamation)
        ElseIf cdrApplication.ActiveShape.Type = cdrShapeType.cdrGroupShape Then
            MsgBox("Text shapes are not supported, please convert to curve.", MsgBoxStyle.Exclamation)
        ElseIf cdrApplication.ActiveShape.Type = cdrShapeType.cdrBitmapShape Then
            MsgBox("Bitmap shapes are not supported, please trace first.", MsgBoxStyle.Exclamation)
        Else

            cdrApplication.ActiveDocument.Unit = m_Options.unit
            cdrApplication.ActiveDocument.BeginCommandGroup("Add Cutter Line")
            cdrApplication.Optimization = True
            cdrApplication.EventsEnabled = False

            ' Create_SelectedShape reads this box, so checking it keeps the end-inclusive count
            ' for open subpaths that are not nearly closed.
            chkFinalPick.Checked = True
            Dim colObj As cdrColor

            ' The selection is taken before MakeCutter runs, so the new cutter is not among the
            ' shapes looped over below.
            Dim sr As cdrShapeRange = cdrApplication.ActiveSelectionRange
            Dim s As cdrShape
            Dim shptocut As cdrShape

            If chkSanding.Checked = False Then
                MakeCutter()
                shptocut = cdrApplication.ActiveShape
            Else    'We are sanding
                '--------------------------------------

                MsgBox("please select the shape you want to sand first, then click OK", MsgBoxStyle.Information)
                Dim returnValue As Boolean
                Dim xClicked As Double
                Dim yClicked As Double
                Dim shiftState As Long
                returnValue = cdrApplication.ActiveDocument.GetUserClick(xClicked, yClicked, shiftState, 10, False, cdrCursorShape.cdrCursorPickNone)
                ' A non-zero result (Escape or the time-out) means nothing was clicked.
                If returnValue Then GoTo cleanup
                Dim s2 As cdrShape
                ' If the click hits several shapes, they are grouped so they can be duplicated as
                ' one cutter.
                s2 = cdrApplication.ActivePage.SelectShapesAtPoint(xClicked, yClicked, False, -1.0)
                If cdrApplication.ActiveShape Is Nothing Then
                    MsgBox("No shape selected.", MsgBoxStyle.Exclamation)
                    GoTo cleanup
                End If
                If s2.Shapes.Count > 1 Then
                    shptocut = s2.Group
                Else
                    shptocut = cdrApplication.ActiveShape
                End If
            End If


            Dim width As Double
            Dim height As Double
            ' The cutter size is measured once: its width sets the step along each row and its
            ' height sets the pitch between rows.
            shptocut.GetSize(width, height)
            Dim tmpWidth = width
            Dim tmpHeight = height

            colObj = New cdrColor
            For Each s In sr.Shapes
                '++++++++++++++++++++++++++++++++++++++++++++++
                'Get a temporary shape range for aligning the sanding lines to
                Dim TempShapeRange As cdrShapeRange
                TempShapeRange = New cdrShapeRange
                '++++++++++++++++++++++++++++++++++++++++++++++

                If chkSanding.Checked = True AndAlso optFILL.Checked = True Then
                    ' Only a uniform fill is copied; for other fills colObj keeps whatever it held
                    ' before.
                    If s.Fill.Type = cdrFillType.cdrUniformFill Then
                        colObj.CopyAssign(s.Fill.UniformColor)
                    End If
                End If

                Dim rotation As Double
                rotation = Convert.ToDouble(txt_Rotation.Value)
                Dim width2 As Double = Convert.ToDouble(txt_box2width.Value)
                Dim height2 As Double = Convert.ToDouble(txt_box2height.Value)
                Dim spacing As Double = Convert.ToDouble(txt_Spacing.Value)
                Dim cx, cy As Double

                ' The shape must be a curve before Curve.SubPaths can be read below.
                s.ConvertToCurves()

                If rotation <> 0 Then
                    cx = s.RotationCenterX
                    cy = s.RotationCenterY
                    ' The shape is rotated so the horizontal rows follow the chosen angle. It goes
                    ' into TempShapeRange, which is rotated back at the end together with every
                    ' cutter copy made for it.
                    s.RotateEx(rotation, cx, cy)
                    TempShapeRange.Add(s)
                End If


                ' Open subpaths are closed so each one bounds an area for the inward contour.
                For Each sp As SubPath In s.Curve.SubPaths
                    If sp.Closed = False Then
                        sp.Closed = True
                    End If
                Next
                'get a 1/2 millimetre
                Dim leftright2 As Single
                ' This half-millimetre margin, in document units, is kept at both ends of each
                ' guide line and above the first and below the last row.
                leftright2 = CType(cdrApplication.ActiveDocument.ToUnits(0.5, cdrUnit.cdrMillimeter), Single)
                Me.Cursor = Cursors.WaitCursor
                Dim createdWeldShape As cdrShapeRange
                Dim ssc As cdrShape
                ssc = Nothing

                '--------------------------------------
                cdrApplication.ActiveDocument.Unit = m_Options.unit
                cdrApplication.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrBottomLeft
                If chkSafe.Checked = True Then
                    ' The inset is width2 plus half the cutter height (safe mode) or half its
                    ' width, so a cutter centred on the inset still lies width2 inside the
                    ' original outline along that dimension.
                    createdWeldShape = s.CreateContour(cdrContourDirection.cdrContourToCenter, width2 + tmpHeight / 2, 1, cdrFountainFillBlendType.cdrDirectFountainFillBlend, Nothing, Nothing, Nothing, 0, 0, cdrContourEndCapType.cdrContourSquareCap, CType(4, cdrContourCornerType), 0).Separate
                Else
                    createdWeldShape = s.CreateContour(cdrContourDirection.cdrContourToCenter, width2 + tmpWidth / 2, 1, cdrFountainFillBlendType.cdrDirectFountainFillBlend, Nothing, Nothing, Nothing, 0, 0, cdrContourEndCapType.cdrContourSquareCap, CType(4, cdrContourCornerType), 0).Separate
                End If

                If Not createdWeldShape Is Nothing Then
                    ' Selecting the contour and dropping the source shape leaves the contour as
                    ' ActiveShape.
                    createdWeldShape.AddToSelection()
                    s.RemoveFromSelection()
                    ssc = cdrApplication.ActiveShape
                    Dim l, r, t, b As Double

                    ' The four values are used as x, y, width and height: r is added to l, and b
                    ' is divided as a height.
                    ssc.GetBoundingBox(l, t, r, b, False)

                    ' Example: b = 100, margin 0.5, height2 = 10, cutter height 5 gives Fix(99 /
                    ' 15) = 6 rows.
                    Dim iCountY As Integer = Fix((b - (leftright2 * 2)) / (height2 + tmpHeight))


                    If (iCountY <= 0) Then
                        iCountY = 1
                    End If

                    ' The gap is recomputed so the rows fill the inset exactly: (99 - 6 * 5) / 6 =
                    ' 11.5, so the pitch is 16.5, and i = 6 lands at t + 0.5 + 99, which is 0.5
                    ' below the top.
                    height2 = (b - (leftright2 * 2) - (iCountY * tmpHeight)) / iCountY

                    If (chkDemoVersion() = False) Then
                        iCountY = iCountY / 2
                        MsgBox("LEDTool can create 0 Cut Lines with the free version. Purchase the full version to create all the cut lines.", MsgBoxStyle.Information Or MsgBoxStyle.SystemModal)
                    End If
                    Dim i As Integer
                    Dim ln As cdrShape
                    Dim sectSSC As cdrShape
                    ' i runs from 0 to iCountY inclusive, so iCountY + 1 guide lines are drawn.
                    For i = 0 To iCountY
                        cdrApplication.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrBottomLeft

                        ' The guide line overshoots the inset by the margin on both sides, so the
                        ' intersection covers the full inside width.
                        ln = cdrApplication.ActiveLayer.CreateLineSegment(l - leftright2, t + leftright2 + ((tmpHeight + height2) * i), l + r + leftright2, t + leftright2 + ((tmpHeight + height2) * i))
                        ' The intersection keeps both sources and yields only the part of the line
                        ' inside the contour; when the line misses the contour it returns Nothing
                        ' and the row is skipped.
                        sectSSC = ssc.Intersect(ln, True, True)

                        ln.Delete()

                        If Not sectSSC Is Nothing Then
                            cdrApplication.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrCenter

                            If chkSanding.Checked = True AndAlso s.Fill.Type = cdrFillType.cdrUniformFill AndAlso optFILL.Checked = True Then
                                shptocut.Fill.ApplyUniformFill(colObj)
                            End If

                            ' Create_SelectedShape leaves the copies it placed selected, which is
                            ' how ActiveSelection picks them up on the next line.
                            Create_SelectedShape(sectSSC, spacing, tmpWidth, shptocut)
                            TempShapeRange.Add(cdrApplication.ActiveSelection)
                            sectSSC.Delete()
                        End If
                    Next i

                    ' The contour served only as a guide and is removed once all rows are done.
                    ssc.Delete()
                End If

                If rotation <> 0 Then
                    ' cx and cy are set only when rotation is non-zero, which is the only case
                    ' that uses them.
                    TempShapeRange.RotateEx(-rotation, cx, cy)
                End If

            Next s

            If chkSanding.Checked = False Then
                ' The generated cutter is only a template; when sanding, the cutter is the user's
                ' own shape and is kept.
                shptocut.Delete()
            End If
        End If

cleanup:
        ' Normal completion also falls through to here, with Err.Number at zero, so the tidy-up
        ' always runs.
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        ' EndCommandGroup closes the group opened above; the guard skips it when no document is
        ' open.
        If cdrApplication.Documents.Count > 0 Then
            cdrApplication.ActiveDocument.EndCommandGroup()
        End If
        proggi.Value = 0
        proggiForm.Hide()
        Me.Cursor = Cursors.Default
        cdrApplication.Clipboard.Clear()
        cdrApplication.Optimization = False
        cdrApplication.EventsEnabled = True


        If cdrApplication.Documents.Count > 0 Then

            cdrApplication.ActiveWindow.Refresh()
        End If

        cdrApplication.Application.Refresh()
        cdrApplication.Windows.Refresh()

        Me.Refresh()
    End Sub

    Private Sub Create_SelectedShape(ByVal ssc As cdrShape, ByVal width As Double, ByVal bwidth As Double, ByVal ActiveShape As cdrShape)

        Dim res As cdrShape
        Dim rot As Double
        Dim n As cdrNode
        Dim x, y As Double
        Dim NumberofPoints As Integer = 0
        Dim N2 As Integer
        Dim sndshp As cdrShapeRange
        Dim scap As SubPath

        Dim subLength As Double
        Dim spacload As Integer = 1
        Dim sr As cdrShapeRange = New cdrShapeRange

        Dim sxcap As cdrShape

        For Each scap In ssc.Curve.SubPaths
            subLength = scap.Length
            ' Example: a subpath 100 long, spacing 5 and cutter width 15 gives Fix(100 / 20) = 5
            ' steps of 0.2 in relative offset.
            NumberofPoints = CInt(Fix(subLength / (width + bwidth)))

            If scap.Closed = True Then
                ' On a closed path offset 1.0 is the same point as 0, so stopping at j = 4 avoids
                ' stacking two copies there.
                N2 = NumberofPoints - 1
            Else
                ' An open path whose ends are closer than the cutter width is treated as closed;
                ' otherwise j runs to 5 and the last copy goes on the end node.
                If CType(scap.StartNode.GetDistanceFrom(scap.EndNode), Single) < CType(bwidth, Single) Then
                    N2 = NumberofPoints - 1
                Else
                    N2 = NumberofPoints
                End If
            End If

            If chkFinalPick.Checked = False Then
                N2 = NumberofPoints - 1
            End If
            If m_shuttingdown = True Then
                N2 = NumberofPoints
            End If

            Me.Cursor = Cursors.WaitCursor
            showProg(NumberofPoints, "Cutter Line progress")
            proggi.Value = 0

            ' With m_shuttingdown set, N2 is first set to NumberofPoints and then lowered here,
            ' ending at NumberofPoints - 1.
            If m_shuttingdown = False Then
                N2 = N2
            Else
                N2 = N2 - 1
            End If
            ' A subpath no longer than one step gets a single unrotated copy at its midpoint.
            ' Because of this check, the loop below only runs when NumberofPoints is at least 1,
            ' so j / NumberofPoints never divides by zero.
            If scap.Length <= bwidth + width Then
                scap.GetPointPositionAt(x, y, 0.5, cdrSegmentOffsetType.cdrRelativeSegmentOffset)
                rot = 0
                res = ActiveShape.Duplicate(0, 0)
                res.SetPositionEx(cdrReferencePoint.cdrCenter, x, y)
                sr.Add(res)

                If chkNoCut.Checked = True Then
                    Dim CustomShape As cdrShape
                    CustomShape = res.CustomCommand("VBA", "NodeTextCommand")
                    CustomShape.Name = "Shape Numbers"
                    For Each n In res.Curve.Nodes
                        sxcap = cdrApplication.ActivePage.SelectShapesAtPoint(n.PositionX, n.PositionY, False)
                        sndshp = sxcap.Shapes.FindShapes(Nothing, cdrShapeType.cdrNoShape, True, "_Curve")
                        ' When more than one shape is found at a node, the node is tested against
                        ' the first subpath of the shape that then becomes active. If the node
                        ' lies inside, this copy is discarded and its other nodes are not checked.
                        If sndshp.Shapes.Count > 1 Then
                            sndshp.CreateSelection()
                            res.RemoveFromSelection()
                            If cdrApplication.ActiveShape.Curve.SubPaths(1).IsPointInside(n.PositionX, n.PositionY) Then
                                ' res was the last shape added, so removing item sr.Count drops it
                                ' from the result before it is deleted.
                                sr.Remove(sr.Count)
                                res.Delete()
                                Exit For
                            End If
                        End If
                        sndshp = Nothing
                        sxcap = Nothing
                    Next
                End If
            Else
                For j = 0 To N2
                    scap.GetPointPositionAt(x, y, j / NumberofPoints, cdrSegmentOffsetType.cdrRelativeSegmentOffset)
                    ' Subtracting 90 from the perpendicular angle turns each copy to lie along the
                    ' path direction at that point.
                    rot = CType(scap.GetPerpendicularAt(j / NumberofPoints, cdrSegmentOffsetType.cdrRelativeSegmentOffset) - 90, Single)

                    res = ActiveShape.Duplicate(0, 0)
                    res.SetPositionEx(cdrReferencePoint.cdrCenter, x, y)
                    res.Rotate(rot)
                    sr.Add(res)

                    If chkNoCut.Checked = True Then
                        Dim CustomShape As cdrShape
                        CustomShape = res.CustomCommand("VBA", "NodeTextCommand")
                        CustomShape.Name = "Shape Numbers"
                        For Each n In res.Curve.Nodes
                            sxcap = cdrApplication.ActivePage.SelectShapesAtPoint(n.PositionX, n.PositionY, False)
                            sndshp = sxcap.Shapes.FindShapes(Nothing, cdrShapeType.cdrNoShape, True, "_Curve")
                            If sndshp.Shapes.Count > 1 Then
                                sndshp.CreateSelection()
                                res.RemoveFromSelection()
                                If cdrApplication.ActiveShape.Curve.SubPaths(1).IsPointInside(n.PositionX, n.PositionY) Then
                                    sr.Remove(sr.Count)
                                    res.Delete()
                                    Exit For
                                End If
                            End If
                            sndshp = Nothing
                            sxcap = Nothing
                        Next
                    End If

                    ' j never goes above NumberofPoints, which showProg set as the bar's Maximum.
                    proggi.Value = j
                Next j
            End If
            proggi.Value = 0
            spacload = spacload + 1
        Next scap
        ' The copies are left selected so the caller can collect them through ActiveSelection.
        sr.CreateSelection()
        If chkNoCut.Checked = True Then
            ' Helper shapes made by the custom command are named "Shape Numbers"; page shapes
            ' matching the "*Number*" query are deleted once all subpaths are done.
            cdrApplication.ActivePage.Shapes.FindShapes(Nothing, cdrShapeType.cdrNoShape, True, "*Number*").Delete()
        End If
    End Sub


    ' Progress bar code
    Public Sub showProg(ByVal maxpr As Integer, ByVal title As String)

        ' The window is sized and shown again on each call, once per subpath, and stays centred
        ' and on top until the caller's cleanup hides it.
        With proggiForm
            .Width = 300
            .FormBorderStyle = FormBorderStyle.FixedToolWindow
            .Height = 65
            .StartPosition = FormStartPosition.CenterScreen
            .TopMost = True
            .Text = title
            .Show()
        End With

        With proggi
            .Visible = True
            .Width = 270
            .Left = 10
            .Top = 10
            .Height = 20
            ' The caller must keep Value within 0 to maxpr.
            .Maximum = maxpr


        End With

        proggiForm.Controls.Add(proggi)

    End Sub

    Private Sub cmdUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUndo.Click
        On Error GoTo cleanup
        cdrApplication.Optimization = True
        ' Because the cutter run is wrapped in a command group, this single undo step reverts the
        ' whole run.
        cdrApplication.ActiveDocument.Undo(1)
cleanup:
        cdrApplication.Optimization = False
        If cdrApplication.Documents.Count > 0 Then
            cdrApplication.ActiveWindow.Refresh()
        End If
        cdrApplication.Application.Refresh()
        cdrApplication.Windows.Refresh()
    End Sub


    ''' <summary>
    ''' Makes the cutter: one LED module as the LED module panel sets it, drawn at the origin and
    ''' left as the active shape.
    ''' </summary>
    Private Sub MakeCutter()
        DrawLedShape()
    End Sub

End Class
