Imports System.Math
Imports System.Environment
Imports Microsoft.Win32 'for registry access
Imports Corel.Interop.CorelDRAW
Partial Public Class frmMain
    Inherits Form

    Private frmProg As Form
    Private prgrsBar As ProgressBar

#Region "Form controls"

#Region "Run"
    Private Sub cdrButtonRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cdrButtonRun.Click
        Dim W As Double, H As Double
        Dim lx As Double, ly As Double
        Dim Xcenter As Double, YCenter As Double
        Dim click As Long
        Dim ok As Boolean
        Dim sh As Shape

        ' Every exit, including runtime errors, passes through sortie, which restores
        ' Optimization, EventsEnabled and the cursor.
        On Error GoTo sortie

        'Check if shape selected and if it is a group
        If cdrApp.ActiveShape Is Nothing Then
            MsgBox("No shape selected", MsgBoxStyle.Exclamation)
            GoTo sortie
        ElseIf cdrApp.ActiveShape.Type = cdrShapeType.cdrGroupShape Then
            MsgBox("Sorry, this script works with only one object at time and not group, work on this group", MsgBoxStyle.Exclamation)
            GoTo sortie
        ElseIf cdrApp.ActiveShape.Type = cdrShapeType.cdrBitmapShape Then
            MsgBox("Sorry, this script works with curves or symbols not text", MsgBoxStyle.Exclamation)
            GoTo sortie
        End If

        'change doc units
        cdrApp.ActiveDocument.Unit = prefs.docunits

        cdrApp.ActiveDocument.BeginCommandGroup("Create bitmap matrix")
        ' These are turned off for speed while many duplicates are created, and sortie turns them
        ' back on.
        cdrApp.Optimization = True
        cdrApp.EventsEnabled = False

        menuRibbonPrefs.Checked = True

        Dim sr As ShapeRange
        sr = cdrApp.ActiveSelectionRange

        'Check if user want make bitmap matrix from certain objects
        If chkPickObj.Checked = False Then
            'we proceed with all selected shape
            ShapeList()
            sh = cdrApp.ActiveShape
        Else
            'we will used only one object
            MsgBox("Pick your object among the selection", MsgBoxStyle.Information)
            ok = False
            ok = cdrApp.ActiveDocument.GetUserClick(lx, ly, click, 10, False, CType(2, cdrCursorShape))

            'get object list under mouse
            Dim us As Shape = cdrApp.ActivePage.SelectShapesAtPoint(lx, ly, False)

            'check if user cliked on at least one shape
            If cdrApp.ActiveShape Is Nothing Then
                MsgBox("No object pick", MsgBoxStyle.Exclamation)
                GoTo sortie
                'if user did not click, we stop
            ElseIf us.Shapes.Count > 1 Then
                sh = us.Group
            Else
                sh = cdrApp.ActiveShape
            End If
        End If


        'get original object size
        sh.GetSize(W, H)

        'send values to other variables
        Dim w0 As Double
        w0 = W
        Dim h0 As Double
        h0 = H

        'for each object in selection
        Dim s As Shape
        Dim col As New Corel.Interop.CorelDRAW.Color
        For Each s In sr.Shapes
            Dim dupeRangeAll As New ShapeRange 'stores all the dupes

            'If we use color, we apply object color to bitmap matrix
            If chkPickObj.Checked = True Then
                If radUseFill.Checked = True Then
                    If s.Fill.Type = cdrFillType.cdrUniformFill Then
                        ' The colour comes from each outline's uniform fill. Copies are recoloured
                        ' only when that outline has a uniform fill.
                        col.CopyAssign(s.Fill.UniformColor)
                    End If
                End If
            End If

            'get rotation value
            Dim RotatePoint As Double = CDbl(numSRotate.Value)

            'get contour value
            Dim contourOffset As Double = numContour.Value

            'get separation values
            Dim bmStepY As Double = numBSpacingY.Value
            Dim bmStepX As Double = numBSpacingX.Value

            'We convert object to curve
            s.ConvertToCurves()

            'this will rotate object if rotate option was choose (we will rotate each object with its own value)
            ' Shape.RotationCenterX of the Shape object represents the x coordinate of the center point of the shape rotation. 
            If RotatePoint <> 0 Then
                ' The centre is captured before rotating. The outline and every copy are later
                ' rotated back by the opposite angle around the same point, so the outline returns
                ' to its own orientation and the grid ends up tilted.
                Xcenter = s.RotationCenterX
                YCenter = s.RotationCenterY
                s.RotateEx(RotatePoint, Xcenter, YCenter)
                'We fill selection with rotate info
                dupeRangeAll.Add(s)
            End If

            'Now we check close subpath option
            For Each mySub As SubPath In s.Curve.SubPaths
                If mySub.Closed = False Then
                    mySub.Closed = True
                End If
            Next

            Dim offsetBase As Single = cdrApp.ActiveDocument.ToUnits(0.5, cdrUnit.cdrMillimeter)

            Cursor = Cursors.WaitCursor

            Dim contourCutter As Shape
            contourCutter = Nothing
            cdrApp.ActiveDocument.Unit = prefs.docunits
            cdrApp.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrBottomLeft
            If contourOffset > 0 Then
                'we create duplicate contour shape and separate it
                With s
                    Dim rangeCutter As ShapeRange
                    ' This builds an inward contour at the margin distance and separates it into
                    ' its own shape. That shape is only a cutter for the inside test and is
                    ' deleted after the grid is laid.
                    rangeCutter = .CreateContour(cdrContourDirection.cdrContourToCenter, contourOffset, 1, cdrFountainFillBlendType.cdrDirectFountainFillBlend, Nothing, Nothing, Nothing, 0, 0, , , Nothing).Separate
                    rangeCutter.AddToSelection()
                    s.RemoveFromSelection()
                    contourCutter = cdrApp.ActiveShape
                End With
            End If
            ' With no margin, the outline itself acts as the cutter, so it must not be deleted
            ' later.
            If contourOffset = 0 Then
                s.CreateSelection()
                contourCutter = cdrApp.ActiveShape
            End If

            Dim W1 As Double, H1 As Double
            Dim W2 As Double, H2 As Double
            contourCutter.GetBoundingBox(W1, H1, W2, H2, False)

            'Get W value for calculate dupe qty
            Dim r As Integer = 0
            Dim x As Integer = 0
            Dim q As Double
            ' Rows and columns are counted from the template size w0 by h0, so the column pitch is
            ' w0 + bmStepX. Assigning "/" to an Integer rounds rather than truncates. Example:
            ' width 100, w0 10, step 5 gives 90 / 15 = 6, and the loop lays out 7 columns.
            Dim repeatX As Integer = (W2 - w0) / (bmStepX + w0)
            ' This is the width actually covered by repeatX + 1 templates and their gaps. With the
            ' numbers above it is 15 * 6 + 10 = 100.
            Dim dipX As Double = (bmStepX + w0) * repeatX + w0
            ' Half of the leftover width goes on each side, which centres the grid in the cutter's
            ' bounding box.
            Dim bmCenter As Double = (W2 - dipX) / 2
            Dim degreeAngle As Double = PI / 3
            Dim bmCheckAngle As Double
            Dim repeatY As Integer
            Dim dipY As Double

            If cboxTypeMatrix.SelectedIndex = 0 Then
                'We check the Y length to calculate qty
                repeatY = (H2 - h0) / (bmStepY + h0)
                dipY = (bmStepY + h0) * repeatY + h0
            End If
            If cboxTypeMatrix.SelectedIndex = 1 Then
                ' Subtracting bmCheckAngle makes the staggered row pitch equal (h0 + bmStepX) *
                ' Tan(60°) / 2, so bmStepY drops out of it. Example: h0 10, bmStepX 5 gives a row
                ' pitch of about 12.99.
                bmCheckAngle = (bmStepY + h0) - (h0 + bmStepX) * Tan(degreeAngle) / 2
                'Now we can get true height
                repeatY = (H2 - h0) / (bmStepY + h0 - bmCheckAngle)
                dipY = (bmStepY + h0 - bmCheckAngle) * repeatY + h0
            End If
            Dim bmCenterY As Double = (H2 - dipY) / 2

            showProg(repeatY, "Processing :")
            prgrsBar.Value = 0
            If isOLETarget() = False Then
                repeatY = CInt(repeatY / 2)
                MsgBox("COREL X4 problem, can create only half matrix", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
            End If

            For r = 0 To repeatY
                For x = 0 To repeatX
                    ' The reference point is switched to centre for placement and back to
                    ' bottom-left only after a copy is made.
                    cdrApp.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrCenter
                    'we check if the center of the duplicated bitmap are inside  the base object
                    If cboxTypeMatrix.SelectedIndex = 0 Then
                        ' A copy is made only when its centre falls inside the cutter, so copies
                        ' at the edge can overhang the outline.
                        If contourCutter.Curve.IsOnCurve(W1 + w0 / 2 + bmCenter + (w0 + bmStepX) * x, H1 + bmCenterY + h0 / 2 + (h0 + bmStepY) * r) = cdrPositionOfPointOverShape.cdrInsideShape Then
                            Dim dupe As Shape = Nothing

                            dupe = sh.Duplicate

                            dupe.SetPositionEx(cdrReferencePoint.cdrCenter, W1 + w0 / 2 + bmCenter + (w0 + bmStepX) * x, H1 + bmCenterY + h0 / 2 + (h0 + bmStepY) * r)

                            'We fill selection with rotate info
                            If RotatePoint <> 0 Then
                                dupeRangeAll.Add(dupe)
                            End If

                            'we check fill properties
                            If chkPickObj.Checked = True Then
                                If s.Fill.Type = cdrFillType.cdrUniformFill Then
                                    If radUseFill.Checked = True Then
                                        dupe.Fill.ApplyUniformFill(col)
                                    End If
                                End If
                            End If
                            cdrApp.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrBottomLeft
                        End If
                    End If
                    If cboxTypeMatrix.SelectedIndex = 1 Then
                        ' Odd rows shift by half a column pitch, which gives the staggered layout.
                        If r Mod 2 = 0 Then
                            q = 0
                        Else
                            q = (bmStepX + w0) / 2
                        End If
                        If contourCutter.Curve.IsOnCurve(W1 + q + w0 / 2 + bmCenter + (w0 + bmStepX) * x, H1 + bmCenterY + h0 / 2 + (h0 + bmStepY - bmCheckAngle) * r) = cdrPositionOfPointOverShape.cdrInsideShape Then
                            Dim dupe As Shape = Nothing

                            dupe = sh.Duplicate

                            dupe.SetPositionEx(cdrReferencePoint.cdrCenter, W1 + q + w0 / 2 + bmCenter + (w0 + bmStepX) * x, H1 + bmCenterY + h0 / 2 + (h0 + bmStepY - bmCheckAngle) * r)

                            'We fill selection with rotate info
                            If RotatePoint <> 0 Then
                                dupeRangeAll.Add(dupe)
                            End If

                            'we check fill properties
                            If chkPickObj.Checked = True Then
                                If s.Fill.Type = cdrFillType.cdrUniformFill Then
                                    If radUseFill.Checked = True Then
                                        dupe.Fill.ApplyUniformFill(col)
                                    End If
                                End If
                            End If
                            cdrApp.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrBottomLeft
                        End If
                    End If
                Next
                prgrsBar.Value = r
            Next

            If contourOffset > 0 Then
                'we delete the contour
                contourCutter.Delete()
            End If

            'We finish by moving the object at the back
            s.OrderToBack()
            If RotatePoint <> 0 Then
                ' dupeRangeAll holds the outline and its copies only when the rotation is
                ' non-zero, so nothing is turned when the angle is zero.
                dupeRangeAll.RotateEx(-RotatePoint, Xcenter, YCenter)
            End If
        Next

        ' When every selected shape is filled, the template is removed after all outlines are
        ' done.
        If chkPickObj.Checked = False Then
            sh.Delete()
        End If

sortie:
        If cdrApp.Documents.Count > 0 Then cdrApp.ActiveDocument.EndCommandGroup()
        prgrsBar.Value = 0
        frmProg.Hide()
        Cursor = Cursors.Default
        cdrApp.Clipboard.Clear()
        cdrApp.Optimization = False
        cdrApp.EventsEnabled = True
        If cdrApp.Documents.Count > 0 Then cdrApp.ActiveWindow.Refresh()
        cdrApp.Application.Refresh()
        cdrApp.Windows.Refresh()
        Me.Refresh()
    End Sub

#End Region


#Region "Undo"
    Private Sub cdrButtonUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cdrButtonUndo.Click

        On Error GoTo sortie
        cdrApp.Optimization = True
        cdrApp.ActiveDocument.Undo(1)
sortie:
        cdrApp.Optimization = False
        If cdrApp.Documents.Count > 0 Then cdrApp.ActiveWindow.Refresh()
        cdrApp.Application.Refresh()
        cdrApp.Windows.Refresh()
    End Sub

#End Region


#End Region

    ''' <summary>
    ''' The template of the matrix: the LED module set on the module panel, drawn at the origin
    ''' and left as the active shape (the selected outlines are no longer selected).
    ''' </summary>
    Private Sub ShapeList()
        DrawLedShape()
    End Sub

End Class
