' Handlers on the main form that act on CorelDRAW through CorelApp: saving three size settings to
' an XML file, switching the layout panel, spacing selected shapes, swapping selected shapes for a
' template shape, turning curves into circles, resizing the window and opening helper dialogs.
' Each editing handler checks for an active shape first. The longer ones open one command group,
' turn off optimization and events, and show a progress window. They undo these steps in a shared
' cleanup block that On Error GoTo also reaches, so CorelDRAW is left responsive after a failure.
Imports System.Xml
Imports System.Runtime.InteropServices
Imports Corel.Interop.CorelDRAW
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be loaded with a root element that has lReader, lChip and hChip children before
    ''' saveSettings runs, because Item returns Nothing for a missing child and the
    ''' NullReferenceException ends up in the message box.
    ''' </summary>
    Dim xdoc As XmlDocument
    ''' <summary>
    ''' File path that saveSettings writes xdoc back to after each save.
    ''' </summary>
    Dim xPath As String
    ''' <summary>
    ''' Progress window that the shape loops show through showProg and hide in their cleanup blocks.
    ''' </summary>
    Private pbars As Form
    ''' <summary>
    ''' The loops raise its Value by one per shape, from 0 up to the shape count passed to showProg,
    ''' then set it back to 0.
    ''' </summary>
    Private prog As ProgressBar
    ''' <summary>
    ''' The width factor that frmMain_Load computes into SignLetterEntry (window width / 404).
    ''' </summary>
    ReadOnly Property width_factor As Int16
        Get
            Return SignLetterEntry
        End Get
    End Property
#Region "diverses Procs"
    ''' <summary>
    ''' Writes the three numeric inputs into xdoc and saves the file at once, so an error on any
    ''' line shows a message and nothing is saved.
    ''' </summary>
    Private Sub saveSettings(sender As Object, e As EventArgs) Handles btnSaveSettings.Click
        Try
            ' Switches the document to millimetres before converting, so ToUnits gives
            ' millimetres; the document keeps this unit afterwards.
            CorelApp.ActiveDocument.Unit = cdrUnit.cdrMillimeter
            ' ToUnits converts from InputUnit to the document unit; for example 1 entered with an
            ' inch InputUnit would be stored as 25.4.
            xdoc.DocumentElement.Item("lReader").InnerText = ToXmlValue(CStr(CorelApp.ActiveDocument.ToUnits(Convert.ToDouble(txtLReader.Value), InputUnit)))
            xdoc.DocumentElement.Item("lChip").InnerText = ToXmlValue(CStr(CorelApp.ActiveDocument.ToUnits(Convert.ToDouble(txtLChip.Value), InputUnit)))
            xdoc.DocumentElement.Item("hChip").InnerText = ToXmlValue(CStr(CorelApp.ActiveDocument.ToUnits(Convert.ToDouble(txtHChip.Value), InputUnit)))
            xdoc.Save(xPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal, Me.Text)
        End Try

    End Sub
    ''' <summary>
    ''' Shows only the manual layout panel, marks its menu item in light yellow and resets the other
    ''' three items to the control colour.
    ''' </summary>
    Private Sub ManualLayoutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManualLayoutToolStripMenuItem.Click
        pnlAutoLayout.Visible = False
        pnlManualLayout.Visible = True
        pnlLaserRow.Visible = False
        pnlDecal.Visible = False
        ManualLayoutToolStripMenuItem.BackColor = System.Drawing.Color.LightYellow
        AutoLayoutToolStripMenuItem.BackColor = SystemColors.Control
        mnLaserRowToolStripMenuItem.BackColor = SystemColors.Control
        DecalToolStripMenuItem.BackColor = SystemColors.Control
        ' The raster option is switched off for manual layout.
        chkUseRaster.Enabled = False
    End Sub
#End Region
#Region "BinMatr generieren von aktivem Objekt"
    Private Sub ActiveObj2BinMatr(sender As Object, e As EventArgs) Handles btnActiveObj2BinMatr.Click
        If CorelApp.ActiveShape Is Nothing Then

            MsgBox("Kein Objekt ausgewählt.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The main form stays minimized while the modal dialog is open and is restored once the
        ' dialog closes.
        Me.WindowState = FormWindowState.Minimized
        My.Forms.frmMatrBit.ShowDialog()
        ' Setting the My.Forms default instance to Nothing disposes it, so the next click opens a
        ' fresh dialog.
        My.Forms.frmMatrBit = Nothing
        Me.WindowState = FormWindowState.Normal

    End Sub
#End Region
#Region "BinMatr Formatierer"
    Private Sub toolStripButton5_Click(sender As Object, e As EventArgs) Handles toolStripButton5.Click

        ' Any error skips straight to the cleanup, and no message is shown.
        On Error GoTo bye
        If CorelApp.ActiveShape Is Nothing Then
            MsgBox("Kein Objekt ausgewählt.", MsgBoxStyle.Exclamation)
        Else
            With CorelApp.ActiveSelectionRange
                ' Spreads the current selection with the distribute type numbered 4.
                .Distribute(CType(4, cdrDistributeType), False)
            End With
        End If
' Cleanup reached on success and on error: it ends the command group, restores the cursor and
' CorelDRAW's optimization and event flags, and refreshes the windows.
bye:
        If CorelApp.Documents.Count > 0 Then
            CorelApp.ActiveDocument.EndCommandGroup()
        End If
        Cursor = System.Windows.Forms.Cursors.Default
        CorelApp.Optimization = False
        CorelApp.EventsEnabled = True

        If CorelApp.Documents.Count > 0 Then
            CorelApp.ActiveWindow.Refresh()
        End If
        CorelApp.Application.Refresh()
        CorelApp.Windows.Refresh()


    End Sub
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click

        On Error GoTo bye
        If CorelApp.ActiveShape Is Nothing Then
            MsgBox("Kein Objekt ausgewählt.", MsgBoxStyle.Exclamation)
        Else
            With CorelApp.ActiveSelectionRange
                ' Same as toolStripButton5_Click, except that it uses distribute type 32.
                .Distribute(CType(32, cdrDistributeType), False)
            End With
        End If
bye:
        If CorelApp.Documents.Count > 0 Then
            CorelApp.ActiveDocument.EndCommandGroup()
        End If
        Cursor = System.Windows.Forms.Cursors.Default
        CorelApp.Optimization = False
        CorelApp.EventsEnabled = True

        If CorelApp.Documents.Count > 0 Then
            CorelApp.ActiveWindow.Refresh()
        End If
        CorelApp.Application.Refresh()
        CorelApp.Windows.Refresh()


    End Sub
#End Region
#Region "ReplaceWithActiveShape"
    ''' <summary>
    ''' Replaces every shape found in the selection with a copy of the active shape. Each copy takes
    ''' the found shape's centre and rotation, and the active shape is deleted at the end.
    ''' </summary>
    Private Sub ReplaceWithActiveShape(sender As Object, e As EventArgs) Handles btnReplaceWithActiveShape.Click
        Dim x, y As Double
        On Error GoTo bye
        If CorelApp.ActiveShape Is Nothing Then
            MsgBox("Kein Laser/Reader-Objekt gefunden.", MsgBoxStyle.Exclamation)
        Else
            Dim oNew As Shape
            Dim i As Integer
            Dim oShp As Shape
            Dim oCont As ShapeRange
            With CorelApp.ActiveSelectionRange
                ' Collects the shapes inside the current selection; an empty result leads to the
                ' message below.
                oCont = .Shapes.FindShapes(Nothing, cdrShapeType.cdrNoShape, True, "")
            End With
            If oCont.Shapes.Count = 0 Then
                MsgBox("Kein Laser/Reader-Objekt gefunden.", MsgBoxStyle.Exclamation)
            Else
                ' Makes the whole replacement a single undo step; optimization and events stay off
                ' until the cleanup at bye turns them back on.
                CorelApp.ActiveDocument.BeginCommandGroup("")
                CorelApp.Optimization = True
                CorelApp.EventsEnabled = False
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                showProg(oCont.Shapes.Count, "")
                prog.Value = 0
                ' Must run before the loop, so the source is unrotated and positions are measured
                ' at the centre.
                PrepareReplace()
                Dim oSource As Shape = CorelApp.ActiveShape
                i = 0
                Dim angle As Double
                Dim oldPart, newPart As String
                For Each oShp In oCont.Shapes
                    ' Duplicate(0, 0) places the copy exactly on the source; it is moved next.
                    oNew = oSource.Duplicate(0, 0)
                    oShp.GetPosition(x, y)
                    angle = oShp.RotationAngle
                    oShp.Rotate(-angle)
                    oldPart = Split(oShp.Name, "")(3)
                    newPart = Split(oNew.Name, "")(3)
                    oShp.Delete()
                    oNew.SetPosition(x, y)
                    ' For example, a found shape centred at (50, 30) and rotated 45 degrees gives
                    ' a copy centred at (50, 30) and turned by 45 degrees from the source's level
                    ' angle 0.
                    oNew.Rotate(angle)
                    oNew.Name = Replace(oNew.Name, oldPart, newPart)
                    i += 1
                    prog.Value = i
                Next
                oSource.Delete()
                prog.Value = 0
            End If
        End If
' This cleanup runs both after normal completion and after any error, via On Error GoTo; an
' error is shown first.
bye:
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        If CorelApp.Documents.Count > 0 Then
            CorelApp.ActiveDocument.EndCommandGroup()
        End If
        Cursor = System.Windows.Forms.Cursors.Default
        pbars.Hide()
        CorelApp.Optimization = False
        CorelApp.EventsEnabled = True

        If CorelApp.Documents.Count > 0 Then
            CorelApp.ActiveWindow.Refresh()
        End If
        CorelApp.Application.Refresh()
        CorelApp.Windows.Refresh()

    End Sub
#End Region

#Region "Diverse Subs"

    ''' <summary>
    ''' Toggles between the wide width of 404 and the narrow width of 189, each scaled by
    ''' width_factor; with a factor of 2 that is 808 and 378. Any other width is left unchanged, and
    ''' the arrow image follows the new state.
    ''' </summary>
    Private Sub btn_RightStrip_Click(sender As Object, e As EventArgs) Handles btnMinimize.Click
        If Me.Width = 404 * width_factor Then
            Me.Width = 189 * width_factor
            btn_RightStrip.Image = My.Resources.ArrowCloseRigth
        ElseIf Me.Width = 189 * width_factor Then
            Me.Width = 404 * width_factor
            btn_RightStrip.Image = My.Resources.ArrowCloseLeft
        End If
    End Sub
#Region "Raster Program Break"
    ''' <summary>
    ''' When the layout grid is checked, the column, row and spacing inputs are enabled, while
    ''' ScanCoord and the raster option are switched off. Unchecking reverses the enabling but
    ''' leaves the raster option cleared.
    ''' </summary>
    Private Sub UseLayout_CheckedChanged(sender As Object, e As EventArgs) Handles UseLayout.CheckedChanged
        If UseLayout.Checked Then
            ScanCoord.Enabled = False
            txtColumns.Enabled = True
            txtRows.Enabled = True
            txtHDist.Enabled = True
            txtVDist.Enabled = True
            chkUseRaster.Checked = False
        Else
            ScanCoord.Enabled = True
            txtColumns.Enabled = False
            txtRows.Enabled = False
            txtHDist.Enabled = False
            txtVDist.Enabled = False
        End If
    End Sub
#End Region
#Region "Activate"
    Private Sub Activate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        If Not isSDKAbl Then
            My.Forms.frmActivate.ShowDialog()
        Else
            MsgBox("Ihr SDK ist bereits aktivert", MsgBoxStyle.Information)
        End If
        ' The dialog's default instance is reset on both branches, so the next click opens a new
        ' activation form.
        My.Forms.frmActivate = Nothing
    End Sub
#End Region

#End Region

#Region "convertToEllipse"
    ''' <summary>
    ''' Replaces each curve found in the selection with a circle of the same name and fill colour,
    ''' centred on the curve, whose radius is half the curve's width. The original curves are
    ''' deleted after the loop.
    ''' </summary>
    Private Sub convertToEllipse(sender As Object, e As EventArgs) Handles btnConvertToEllipse.Click
        Dim oEllips As Shape
        Dim oCont As ShapeRange
        Dim x, y, sz, sz1 As Double
        On Error GoTo ByeBye
        If CorelApp.ActiveShape Is Nothing Then
            MsgBox("Kein Laser/Reader-Objekt gefunden.", MsgBoxStyle.Exclamation)
        Else
            With CorelApp.ActiveSelectionRange
                oCont = .Shapes.FindShapes(Nothing, cdrShapeType.cdrNoShape, True, "")
            End With
            If oCont.Shapes.Count = 0 Then
                MsgBox("Kein Laser/Reader-Objekt gefunden.", MsgBoxStyle.Exclamation)
            Else
                ' Setting the reference point to the centre makes GetPosition return each curve's
                ' centre, which is then used as the circle's centre.
                CorelApp.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrCenter
                CorelApp.ActiveDocument.BeginCommandGroup("Punkt zu Kreis")
                CorelApp.Optimization = True
                CorelApp.EventsEnabled = False
                Cursor = System.Windows.Forms.Cursors.WaitCursor

                showProg(oCont.Shapes.Count, "Bin5ex")
                prog.Value = 0
                Dim y1 As Integer = 0
                ' Curves are gathered here and deleted together after the loop rather than inside
                ' it.
                Dim OBellips As New ShapeRange
                For Each oShp As Shape In oCont.Shapes
                    If oShp.Type = cdrShapeType.cdrCurveShape Then
                        OBellips.Add(oShp)
                        Dim ObjName As String = oShp.Name
                        Dim BGND As New Color
                        BGND.CopyAssign(oShp.Fill.UniformColor)
                        oShp.GetPosition(x, y)
                        oShp.GetSize(sz, sz1)
                        oEllips = CorelApp.ActiveLayer.CreateEllipse2(x, y, sz / 2, 0, 90, 90, False)
                        oEllips.Name = ObjName
                        oEllips.Fill.ApplyUniformFill(BGND)
                        ' The condition holds when any channel differs from 255, that is for every
                        ' colour except pure white. For example, (255, 255, 0) loses its outline,
                        ' while a white fill keeps the default outline so it stays visible.
                        If Not BGND.RGBRed = 255 Or Not BGND.RGBGreen = 255 Or Not BGND.RGBBlue = 255 Then
                            oEllips.Outline.Type = cdrOutlineType.cdrNoOutline
                        End If
                    End If
                    ' The progress counter goes up for every found shape, including shapes that
                    ' are not curves, so it reaches the total passed to showProg.
                    y1 += 1
                    prog.Value = y1
                Next
                OBellips.Delete()
                prog.Value = 0
            End If
        End If
ByeBye:
        If CorelApp.Documents.Count > 0 Then
            CorelApp.ActiveDocument.EndCommandGroup()
        End If
        Cursor = System.Windows.Forms.Cursors.Default
        pbars.Hide()
        CorelApp.Optimization = False
        CorelApp.EventsEnabled = True

        If CorelApp.Documents.Count > 0 Then
            CorelApp.ActiveWindow.Refresh()
        End If
        CorelApp.Application.Refresh()
        CorelApp.Windows.Refresh()

    End Sub
#End Region
    ''' <summary>
    ''' Prepares the source, the shape selected last: positions are read and set at the centre and
    ''' the source is turned back to angle 0, so each copy takes a found shape's centre and angle.
    ''' </summary>
    Private Sub PrepareReplace()
        Dim oSource As Shape = CorelApp.ActiveShape
        ' The source is rotated about its centre, so its centre stays where it was.
        CorelApp.ActiveDocument.ReferencePoint = cdrReferencePoint.cdrCenter
        oSource.Rotate(-oSource.RotationAngle)
    End Sub

End Class
