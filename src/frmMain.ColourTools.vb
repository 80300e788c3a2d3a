' Handles form buttons that act on the active CorelDRAW document or write size settings to an XML
' file. The copy-colour handler and the select-same-colour, select-same-name and select-same-size
' handlers use the current selection or a click on the page. They switch off Optimization and
' EventsEnabled while working, and finish in a shared cleanup label that hides frmW, resets the
' cursor and refreshes the windows. The three Apply handlers convert a numeric control value into
' millimetres and store it as element text in xmlDoc. They then save the whole document to
' XmlFile.
Imports Corel.Interop.CorelDRAW
Imports System.Xml
Imports System.Math
Partial Public Class frmMain
    Inherits Form

#Region "Member"
    ''' <summary>
    ''' Settings document edited in memory by the Apply handlers and written back to XmlFile after
    ''' each change.
    ''' </summary>
    Dim xmlDoc As XmlDocument
    Dim XmlFile As String
    ''' <summary>
    ''' Hidden in every cleanup block, whether or not the handler showed it.
    ''' </summary>
    Dim frmW As Form
    ''' <summary>
    ''' Handlers call showProg with a total count, then set Value to the number of shapes handled so
    ''' far.
    ''' </summary>
    Dim myProgressBar As ProgressBar
#End Region

#Region "Xml"

#End Region

#Region "Einstellungen"
    ''' <summary>
    ''' Needs exactly one selected shape with a fill. Copies its uniform colour to each shape whose
    ''' name starts with c.sShape and whose centre lies inside the source outline, then deletes the
    ''' source. All changes form one undo group.
    ''' </summary>
    Private Sub CopyColorToSameColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyColorToSameColor.Click
        On Error GoTo hell
        If app.ActiveShape Is Nothing Then
            MsgBox(l.Language.GetString("msgGeneric_SelectObject"), MsgBoxStyle.Exclamation)
            GoTo hell
        End If
        If app.ActiveSelection.Shapes.Count > 1 Then
            MsgBox(l.Language.GetString("msgGeneric_SelectOnlyOneObject"), MsgBoxStyle.Exclamation)
            GoTo hell
        End If
        Dim x As Double
        Dim y As Double
        Dim w As Double
        Dim h As Double
        Dim row As Long
        ' The rectangle selection below treats (x, y) as the lower-left corner of the bounding box
        ' and y + h as its top.
        app.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrBottomLeft
        Dim sourceColor As New Color
        app.ActiveDocument.BeginCommandGroup(l.Language.GetString("copycolorSameColor"))
        app.Optimization = True
        app.EventsEnabled = False
        Dim s As Shape = app.ActiveShape
        ' Only a missing fill is rejected here; the colour copied below is read from UniformColor.
        If s.Fill.Type = cdrFillType.cdrNoFill Then
            MsgBox(l.Language.GetString("msgOnlyCopyOnObjectsWithUniformFill"), MsgBoxStyle.Exclamation)
            GoTo hell
        End If
        ' The colour is copied into a separate Color object before the loop, so each target gets
        ' the same source value.
        sourceColor.CopyAssign(s.Fill.UniformColor)
        s.GetBoundingBox(x, y, w, h)
        row = 0
        ' For x=10, y=20, w=30, h=40 the rectangle runs from (10, 60) to (40, 20). The result can
        ' include the source shape itself.
        Dim sr As Shape = app.ActiveDocument.ActivePage.SelectShapesFromRectangle(x, y + h, x + w, y, True)
        Dim max As Long = sr.Shapes.Count
        ' With the centre as reference point, GetPosition in the loop returns each shape's centre,
        ' and that point is tested against the source outline.
        app.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrCenter
        showProg(sr.Shapes.Count, l.Language.GetString("copycolorWorking"))
        myProgressBar.Value = 0
        For Each shp As Shape In sr.Shapes
            ' Split returns the whole name when it has no ";", so such a name must equal c.sShape
            ' exactly to match.
            If Split(shp.Name, ";")(0) = c.sShape Then
                shp.GetPosition(x, y)
                ' A shape that only partly overlaps the source is recoloured only if its centre
                ' falls inside the source outline.
                If s.IsOnShape(x, y) = cdrPositionOfPointOverShape.cdrInsideShape Then
                    shp.Fill.UniformColor.CopyAssign(sourceColor)
                End If
            End If
            row += 1
            myProgressBar.Value = row
        Next
        ' The source shape is removed after recolouring, so it serves only as the template for
        ' colour and area.
        s.Delete()
' The cleanup block runs on both success and error paths, shows an error, and restores
' Optimization and EventsEnabled, which would otherwise stay switched off.
hell:
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        If app.Documents.Count > 0 Then app.ActiveDocument.EndCommandGroup()
        Me.Cursor = Cursors.Default
        frmW.Hide()
        app.Optimization = False
        app.EventsEnabled = True
        If app.Documents.Count > 0 Then app.ActiveWindow.Refresh()
        app.Application.Refresh()
        app.ActiveWindow.Refresh()
    End Sub

    ''' <summary>
    ''' Show is non-modal, so the main form stays usable while the dialog is open.
    ''' </summary>
    Private Sub RecolorSameColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecolorSameColor.Click
        Dialog.Show()
        ' The dialog is shown first and then placed under the button: the screen left of the
        ' container's parent (which follows the scrolling) + button left + container left, and the
        ' container's screen top + button bottom + 26.
        Dim dLeft As Long = RecolorSameColor.Left + FormRecolorAladin.Left
        Dim dTop As Long = RecolorSameColor.Bottom
        Dialog.Left = FormRecolorAladin.Parent.PointToScreen(Point.Empty).X + dLeft + 0
        Dialog.Top = RecolorSameColor.Parent.PointToScreen(Point.Empty).Y + dTop + 26

    End Sub

    ''' <summary>
    ''' Waits for a click on the page and takes the clicked shape, choosing the narrowest one when
    ''' several overlap. Its uniform fill colour is converted to RGB, and shapes in the current
    ''' selection that match the query built from those values are selected.
    ''' </summary>
    Private Sub SelectSameColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSameColor.Click
        On Error GoTo hell
        If app.ActiveShape Is Nothing Then
            MsgBox(l.Language.GetString("msgGeneric_SelectObject"), MsgBoxStyle.Exclamation)
            GoTo hell
        End If
        Dim ss As ShapeRange = app.ActiveSelectionRange
        Dim s As Shape
        With app.ActiveSelectionRange
            Dim res As Boolean
            Dim mShift As Long
            Dim x As Double
            Dim y As Double
            res = Not app.ActiveDocument.GetUserClick(x:=x, y:=y, ShiftState:=mShift) = 0
            ' res is True when nothing was clicked (Escape or the time-out).
            If res Then GoTo hell
            app.Optimization = True
            app.EventsEnabled = False
            Me.Cursor = Cursors.WaitCursor
            ' Returns every shape under the clicked point, which can be several stacked shapes.
            s = app.ActivePage.SelectShapesAtPoint(x, y)
            If s.Shapes.Count > 1 Then
                ' The large start value lets the first real width replace it. For widths 50, 12
                ' and 30 the result is 12.
                Dim minwidth As Single = 1000000
                Dim cs As Shape
                Dim cw As Single
                For Each cs In s.Shapes
                    cw = cs.SizeWidth
                    If cw < minwidth Then minwidth = cw
                Next
                ' The query joins the text looked up for c.sObject, the smallest width and a
                ' closing parenthesis, and FindShape returns the first shape that matches.
                Dim [cstr] As String = l.Language.GetString(c.sObject) & minwidth & ")"
                Dim csNew As Shape = s.Shapes.FindShape(Query:=[cstr])
                s = csNew
            End If
            If s.Fill.Type <> cdrFillType.cdrUniformFill Then
                MsgBox(l.Language.GetString("copycolorNoFill"), MsgBoxStyle.Exclamation)
                GoTo hell
            End If
            Dim themeColor As New Color
            If s.Fill.Type = cdrFillType.cdrUniformFill Then
                themeColor.CopyAssign(s.Fill.UniformColor)
                ' Converting to RGB makes RGBRed, RGBGreen and RGBBlue usable in the query even
                ' when the fill is stored in another colour model.
                themeColor.ConvertToRGB()
            End If
            ' The search runs over the selection range from the With block, not the whole page.
            Dim found As ShapeRange = .Shapes.FindShapes(Query:=c.sShape & ";rgbred:" & themeColor.RGBRed & ";rgbgreen:" & themeColor.RGBGreen & ";rgbblue:" & themeColor.RGBBlue & ")")
            ' The selection changes only when more than one shape matches; a single match leaves
            ' the current selection as it is.
            If found.Count > 1 Then
                found.CreateSelection()
            End If
        End With
hell:
        If app.Documents.Count > 0 Then app.ActiveDocument.EndCommandGroup()
        Me.Cursor = Cursors.Default
        frmW.Hide()
        app.Optimization = False
        app.EventsEnabled = True
        If app.Documents.Count > 0 Then app.ActiveWindow.Refresh()
        app.Application.Refresh()
        app.ActiveWindow.Refresh()
    End Sub

    ''' <summary>
    ''' Takes the name of the clicked shape, or of the narrowest one if several overlap, and selects
    ''' every shape in the current selection with that name.
    ''' </summary>
    Private Sub SelectSameName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSameName.Click
        If app.ActiveShape Is Nothing Then
            MsgBox(l.Language.GetString("msgGeneric_SelectObject"), MsgBoxStyle.Exclamation)
            GoTo hell
        End If
        On Error GoTo hell
        With app.ActiveSelectionRange
            Dim res As Boolean
            Dim mShift As Integer
            Dim x As Double
            Dim y As Double
            res = Not app.ActiveDocument.GetUserClick(x, y, mShift) = 0
            If res Then GoTo hell
            app.Optimization = True
            app.EventsEnabled = False
            Me.Cursor = Cursors.WaitCursor
            Dim s As Shape = app.ActivePage.SelectShapesAtPoint(x, y)

            Dim n As String
            If s.Shapes.Count > 1 Then
                showProg(s.Shapes.Count, l.Language.GetString("copycolorSearchForSameName"))
                myProgressBar.Value = 0
                Dim i As Int16 = 0
                Dim minwidth As Single = 1000000
                Dim cs As Shape
                Dim cw As Single
                For Each cs In s.Shapes
                    cw = cs.SizeWidth
                    If cw < minwidth Then minwidth = cw
                    ' The bar advances once per shape under the click point, up to the count
                    ' passed to showProg.
                    myProgressBar.Value = i + 1
                    i += 1
                Next
                Dim [cstr] As String = l.Language.GetString(c.sObject) & minwidth & ")"
                Dim csNew As Shape = s.Shapes.FindShape(Query:=[cstr])
                s = csNew
                n = s.Name
            Else
                ' Shape collections here are indexed from 1, so this is the single shape found at
                ' the point.
                n = s.Shapes(1).Name
            End If
            ' FindShapes(Name:=n) is limited to the selection range from the With block.
            .Shapes.FindShapes(Name:=n).CreateSelection()
        End With
hell:
        If app.Documents.Count > 0 Then app.ActiveDocument.EndCommandGroup()
        Me.Cursor = Cursors.Default
        frmW.Hide()
        app.Optimization = False
        app.EventsEnabled = True
        If app.Documents.Count > 0 Then app.ActiveWindow.Refresh()
        app.Application.Refresh()
        app.ActiveWindow.Refresh()
    End Sub

    ''' <summary>
    ''' Selects every shape in the current selection whose OriginalWidth and OriginalHeight exactly
    ''' equal those of the clicked shape, or of the narrowest one when several overlap.
    ''' </summary>
    Private Sub SelectSameSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectSameSize.Click
        If app.ActiveShape Is Nothing Then
            MsgBox(l.Language.GetString("msgGeneric_SelectObject"), MsgBoxStyle.Exclamation)
            GoTo hell
        End If
        On Error GoTo hell
        ' The document unit is left as millimetres after the handler returns.
        app.ActiveDocument.Unit = cdrUnit.cdrMillimeter
        Dim h As Double
        Dim w As Double
        Dim i, isel As Integer
        With app.ActiveSelectionRange
            Dim mShift As Integer
            Dim x As Double
            Dim y As Double
            Dim res As Boolean
            res = Not app.ActiveDocument.GetUserClick(x, y, mShift) = 0
            If res Then GoTo hell
            app.Optimization = True
            app.EventsEnabled = False
            Me.Cursor = Cursors.WaitCursor
            Dim s As Shape = app.ActivePage.SelectShapesAtPoint(x, y)
            i = 0
            isel = 0
            If s.Shapes.Count > 1 Then
                Dim ti As Short = 0
                Dim minwidth As Double = 1000000
                Dim cs As Double
                ' Keeps the 1-based index of the narrowest shape. For widths 40, 15 and 25, isel
                ' ends at 2.
                For i = 1 To s.Shapes.Count
                    cs = s.Shapes.Item(i).SizeWidth
                    ' On a single-line If, both statements after the colon run only when the
                    ' condition is true, so isel changes together with minwidth.
                    If cs < minwidth Then minwidth = cs : isel = i
                    myProgressBar.Value = 1
                    ti = ti + 1
                Next
                Dim cssel As Shape = s.Shapes(isel)
                w = cssel.OriginalWidth
                h = cssel.OriginalHeight
            Else
                w = s.OriginalWidth
                h = s.OriginalHeight
            End If
            ' Matches are gathered first and then selected in one step, replacing the current
            ' selection.
            Dim sInSameSize As New ShapeRange
            For Each csx As Shape In .Shapes
                ' The comparison uses exact Double equality, so sizes that differ by rounding
                ' noise are not matched.
                If csx.OriginalWidth = w And csx.OriginalHeight = h Then
                    sInSameSize.Add(csx)
                End If
            Next
            sInSameSize.CreateSelection()
        End With
hell:
        If app.Documents.Count > 0 Then app.ActiveDocument.EndCommandGroup()
        Me.Cursor = Cursors.Default
        frmW.Hide()
        app.Optimization = False
        app.EventsEnabled = True
        If app.Documents.Count > 0 Then app.ActiveWindow.Refresh()
        app.Application.Refresh()
        app.ActiveWindow.Refresh()
    End Sub

    ''' <summary>
    ''' Converts the diameter from defaultUnit into the document unit, set to millimetres just
    ''' before. The result passes through addDotToString and is saved as element text.
    ''' </summary>
    Private Sub ButtonApplyToAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApplyToAll.Click
        Try
            app.ActiveDocument.Unit = cdrUnit.cdrMillimeter
            ' Item returns the first child element with that name. If the element is missing, the
            ' assignment throws and the Catch shows the message.
            xmlDoc.DocumentElement.Item(c.sDiameter).InnerText = addDotToString(app.ActiveDocument.ToUnits(CDbl(SabelDiameter.Value), defaultUnit))
            ' Save overwrites the whole file at XmlFile with the current state of xmlDoc.
            xmlDoc.Save(XmlFile)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Writes height, width and diameter from the Sabel controls. All three are converted the same
    ''' way before a single save.
    ''' </summary>
    Private Sub ButtonApplySizeToAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApplySizeToAll.Click
        Try
            app.ActiveDocument.Unit = cdrUnit.cdrMillimeter
            xmlDoc.DocumentElement.Item(c.sSabelHeight).InnerText = addDotToString(app.ActiveDocument.ToUnits(CDbl(NumericSabelHeight.Value), defaultUnit))
            xmlDoc.DocumentElement.Item(c.sSabelWidth).InnerText = addDotToString(app.ActiveDocument.ToUnits(CDbl(NumericSabelWidth.Value), defaultUnit))
            xmlDoc.DocumentElement.Item(c.sDiameter).InnerText = addDotToString(app.ActiveDocument.ToUnits(CDbl(NumericSabelDiameter.Value), defaultUnit))
            xmlDoc.Save(XmlFile)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same three elements as the Sabel handler but from the LED controls, so whichever
    ''' Apply button is clicked last decides the stored values.
    ''' </summary>
    Private Sub buttonApplySizeToAllLED_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonApplySizeToAllLED.Click
        Try
            app.ActiveDocument.Unit = cdrUnit.cdrMillimeter
            xmlDoc.DocumentElement.Item(c.sSabelHeight).InnerText = addDotToString(app.ActiveDocument.ToUnits(CDbl(NumericLEDheight.Value), defaultUnit))
            xmlDoc.DocumentElement.Item(c.sSabelWidth).InnerText = addDotToString(app.ActiveDocument.ToUnits(CDbl(NumericLEDwidth.Value), defaultUnit))
            xmlDoc.DocumentElement.Item(c.sDiameter).InnerText = addDotToString(app.ActiveDocument.ToUnits(CDbl(NumericLEDdiameter.Value), defaultUnit))
            xmlDoc.Save(XmlFile)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

#End Region


End Class
