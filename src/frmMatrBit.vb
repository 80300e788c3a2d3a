' Turns the objects selected in a CorelDRAW document into a matrix of copies of a user-picked
' template shape, each copy coloured from one pixel of a small preview image. On load the
' selection is exported as a paletted bitmap 180 pixels wide, converted to 24-bit RGB and shown in
' PictureBox1. The user can then key out a background colour, switch the preview to greyscale and
' pick the template with Button1. Button3 lays a straight or staggered grid over the selection's
' bounding box, samples the preview at each cell's matching pixel, and duplicates and colours the
' template there. The handlers share state only through the form's fields, so a template must be
' picked and a preview built before Button3 runs.
Imports CorelDRAW = Corel.Interop.CorelDRAW
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Public Class frmMatrBit


    ''' <summary>
    ''' Ruler unit read on load; Button3 and SelectRealMold switch the document back to it after
    ''' working in millimetres.
    ''' </summary>
    Private docUnit As CorelDRAW.cdrUnit
    Private strUnit As String
    ''' <summary>
    ''' Step size of both spacing spinners, chosen per unit in frmMatrBit_Load.
    ''' </summary>
    Private dblTickUnit As Single
    Private selg As CorelDRAW.ShapeRange 'Группа выделенных объектов
    ''' <summary>
    ''' Width and height of the selection's bounding box in document units. Together with the two
    ''' coordinates below they map preview pixels to positions on the page.
    ''' </summary>
    Private selgw As Double
    Private selgh As Double
    ''' <summary>
    ''' Filled by GetBoundingBox while the reference point is bottom-left. Button3 treats globTop +
    ''' selgh as the upper edge and places rows downward from it.
    ''' </summary>
    Private globLeft As Double
    Private globTop As Double
    ''' <summary>
    ''' Preview size in pixels. The width is fixed at 180, and the height keeps the selection's
    ''' aspect ratio.
    ''' </summary>
    Private gridWidth As Integer
    Private gridHeight As Integer
    ''' <summary>
    ''' Key colour, set to the form's BackColor in Check. Background pixels are painted with it, and
    ''' Button3 places no copy where a sample matches it in RGB.
    ''' </summary>
    Private margin As Color
    Private selBgr As Color
    ''' <summary>
    ''' Export target of Check. It is reread on every refresh and deleted at the end of Button3.
    ''' </summary>
    Private corelpath As String = Environ("TEMP") & "\corldtmp.jpg"
    ''' <summary>
    ''' One-shot flag: Button2 sets it, and the next click on the preview uses it up, whether or not
    ''' the recolouring succeeds.
    ''' </summary>
    Private matrcheck As Boolean
    ''' <summary>
    ''' Template shape picked in SelectRealMold; Button3 duplicates it for every matrix cell.
    ''' </summary>
    Private outShape As CorelDRAW.Shape
    Private isObjCreated As Boolean
    ''' <summary>
    ''' Template size read while the document unit is millimetres. It is the full width used when
    ''' copies are scaled by brightness.
    ''' </summary>
    Private objWidth As Single
    Private objHeight As Single
    Private dragging As Boolean = False
    ''' <summary>
    ''' Cursor point inside the preview where a left-button drag began, used to scroll Panel1, not
    ''' to move the form.
    ''' </summary>
    Private formPos As Point = New Point
    ''' <summary>
    ''' Lowest grey level found by the greyscale pass. It is the dark end of the size scale when
    ''' copies are sized by darkness.
    ''' </summary>
    Private minBrght As Integer = 0
    Private progressForm As New Form
    Private pBar As New ProgressBar
    ''' <summary>
    ''' Template width and height converted into the document's own unit; Button3 uses them as the
    ''' cell size.
    ''' </summary>
    Private clickPX As Single
    Private clickPY As Single
    Private moveClickP As New Point
    ''' <summary>
    ''' Offset of the cursor from the form's top-left corner when a form drag starts, so the form
    ''' moves without jumping.
    ''' </summary>
    Private cvPX As Integer
    Private cvPY As Integer

    Public Sub New()
        InitializeComponent()
        ' The preview's MouseDown is wired here by hand, since PictureBox1_MouseDown has no
        ' Handles clause.
        AddHandler PictureBox1.MouseDown, AddressOf PictureBox1_MouseDown
    End Sub

    Private Sub frmMatrBit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Both values are screen coordinates, so the difference is the cursor's position relative
        ' to the form's corner.
        cvPX = Control.MousePosition.X - Me.Location.X
        cvPY = Control.MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub frmMatrBit_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Subtracting the stored offset keeps the same point of the form under the cursor
            ' while the left button is held.
            moveClickP = Control.MousePosition
            moveClickP.X -= cvPX
            moveClickP.Y -= cvPY
            Me.Location = moveClickP
        End If
    End Sub

    Private Sub frmMatrBit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not cdr.ActiveShape Is Nothing Then
                ' A bottom-left reference point makes GetBoundingBox below return the lower-left
                ' corner of the selection.
                cdr.ActiveDocument.ReferencePoint = CorelDRAW.cdrReferencePoint.cdrBottomLeft
                docUnit = cdr.ActiveDocument.Rulers.HUnits
                cdr.ActiveDocument.Unit = docUnit
                ' Each unit gets a label and a spinner step. Any unit not listed falls back to the
                ' millimetre label and a step of 1.
                If docUnit = CorelDRAW.cdrUnit.cdrMillimeter Then
                    strUnit = "мм"
                    dblTickUnit = 1
                ElseIf docUnit = CorelDRAW.cdrUnit.cdrCentimeter Then
                    strUnit = "cm"
                    dblTickUnit = 0.1
                ElseIf docUnit = CorelDRAW.cdrUnit.cdrMeter Then
                    strUnit = "m"
                    dblTickUnit = 0.001
                ElseIf docUnit = CorelDRAW.cdrUnit.cdrInch Then
                    strUnit = "inch"
                    dblTickUnit = 0.04
                ElseIf docUnit = CorelDRAW.cdrUnit.cdrFoot Then
                    strUnit = "ft"
                    dblTickUnit = 0.004
                ElseIf docUnit = CorelDRAW.cdrUnit.cdrYard Then
                    strUnit = "yd"
                    dblTickUnit = 0.001
                Else
                    strUnit = "мм"
                    dblTickUnit = 1
                End If

                Label2.Text = strUnit
                Label3.Text = strUnit

                NumericUpDown1.Increment = dblTickUnit
                NumericUpDown2.Increment = dblTickUnit
                cdr.ActiveDocument.Unit = docUnit
                ' The selection is kept so Button3 and Button4 can reselect, reorder or delete the
                ' original artwork later.
                selg = cdr.ActiveSelectionRange 'Сохраняет выделение
                selg.CreateSelection() 'Создает группу выделения
                selg.GetBoundingBox(globLeft, globTop, selgw, selgh, False) 'Получает координаты и размер описывающего прямоугольника
                gridWidth = 180 'Задает ширину холста для шкалы в пикселях
                ' One pixel stands for selgw / 180 document units on both axes. For example, a 100
                ' × 50 selection gives a 180 × 90 preview.
                gridHeight = CInt(selgh * gridWidth / selgw)
                ' Check exports the current selection, so it must run after the bounding box and
                ' grid size are set and before the form is shown.
                Check()
                Me.Visible = True
                'Иначе выход
            Else
                MsgBox("Не выделен объект в CorelDraw", 48)
                ' Returning here skips the direction list. The form is left without a direction
                ' choice, and no preview is built.
                Return
            End If

            matrcheck = False

            ComboBox1.Items.Clear()
            ComboBox1.Items.Add("сверху вниз")
            ComboBox1.Items.Add("слева направо")
            ' Setting the index fires ComboBox1_SelectedIndexChanged, which shows the picture for
            ' the top-to-bottom layout.
            ComboBox1.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message, 48, Me.Text)
        End Try
    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        'Курсор в зависимости от режима
        If matrcheck Then
            Me.Cursor = Cursors.Cross
        End If
    End Sub
    Private Sub frmMatrBit_MouseLeave(sender As System.Object, e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SelectCol(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        ' Any failure jumps to L0, which still clears the pick mode and turns cdr.Optimization
        ' off.
        On Error GoTo L0
        'Алгоритм выбора цвета фона
        If matrcheck Then
            Dim pixColor As Color, dist As Long

            ' Editing a copy lets PictureBox1 swap to the result in one step. Because the
            ' PictureBox is sized to its image in Check, e.X and e.Y are pixel coordinates.
            Dim bmp As New Drawing.Bitmap(PictureBox1.Image)

            selBgr = bmp.GetPixel(e.X, e.Y)

            Dim tolerance As Long = TrackBar1.Value
            ' Scanning starts at 1, so row 0 and column 0 are never recoloured.
            For y = 1 To gridHeight - 1
                For x = 1 To gridWidth - 1
                    pixColor = bmp.GetPixel(x, y)
                    ' Точный метод сравнения цветов: расчет евклидова расстояния в 3-мерном цветовом пространстве
                    dist = Math.Sqrt(((CLng(selBgr.R) - CLng(pixColor.R)) ^ 2) + ((CLng(selBgr.G) - CLng(pixColor.G)) ^ 2) + ((CLng(selBgr.B) - CLng(pixColor.B)) ^ 2))
                    ' The distance is rounded into a Long before comparison. Picking white
                    ' (255,255,255) and meeting (250,250,250) gives √75 ≈ 8.66, which becomes 9,
                    ' so the pixel is replaced at a tolerance of 9 or more.
                    If dist <= tolerance Then
                        bmp.SetPixel(x, y, margin)
                    End If
                Next
            Next
            PictureBox1.Image = bmp
        End If

L0:
        ' Runs on success and on error alike, so each Button2 press allows exactly one pick.
        matrcheck = False
        cdr.Optimization = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Each layout direction shows its own picture, and only one of the two is visible at a
        ' time.
        If ComboBox1.SelectedIndex = 0 Then
            PictureBox2.Visible = True
            PictureBox3.Visible = False
        End If
        If ComboBox1.SelectedIndex = 1 Then
            PictureBox3.Visible = True
            PictureBox2.Visible = False
        End If
    End Sub

    Private Sub Check()
        'Сохраняет результаты во временную папку
        Dim markobj As CorelDRAW.ExportFilter
        Dim tempDrImage As System.Drawing.Image
        Dim bmp2 As Bitmap

        ' An optimized palette limited to NumericUpDown3's colour count, with dithering off, gives
        ' flat colour areas, so a background tends to come out as a single colour that keying can
        ' remove.
        Dim StructPaletteOptions As CorelDRAW.StructPaletteOptions = cdr.CreateStructPaletteOptions
        With StructPaletteOptions
            .PaletteType = CorelDRAW.cdrImagePaletteType.cdrPaletteOptimized
            .DitherType = CorelDRAW.cdrDitherType.cdrDitherNone
            .NumColors = NumericUpDown3.Value
            .Smoothing = 0

        End With

        ' Exported at exactly gridWidth × gridHeight with anti-aliasing off, so each exported
        ' pixel is one sample cell and edges get no blended colours.
        markobj = cdr.ActiveDocument.ExportBitmap(corelpath, CorelDRAW.cdrFilter.cdrBMP, CType(2, CorelDRAW.cdrExportRange), CorelDRAW.cdrImageType.cdrPalettedImage, gridWidth, gridHeight, 96, 96, CorelDRAW.cdrAntiAliasingType.cdrNoAntiAliasing, False, False, False, False, CorelDRAW.cdrCompressionType.cdrCompressionNone, StructPaletteOptions, Nothing)
        markobj.Finish()

        'Перезаписывает изображение из файла c конвертацией в увязанную палитру
        tempDrImage = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(corelpath)))
        ' GDI+ refuses SetPixel on indexed bitmaps, so the paletted export is redrawn as 24-bit
        ' RGB before any keying or greyscale edits.
        bmp2 = CreateNonIndexedImage(tempDrImage)
        margin = Me.BackColor
        PictureBox1.Width = gridWidth
        PictureBox1.Height = gridHeight
        PictureBox1.Image = bmp2
        ' The image is read from the file's bytes, so the file stays free for the next export and
        ' for Button3 to delete it.
        tempDrImage.Dispose()
    End Sub

    ''' <summary>
    ''' Returns a 24-bit RGB bitmap of grid size with src drawn at its top-left corner. Anything
    ''' beyond gridWidth × gridHeight is cropped.
    ''' </summary>
    Public Function CreateNonIndexedImage(ByVal src As Image) As Bitmap
        Dim newBmp As Bitmap = New Bitmap(gridWidth, gridHeight, Imaging.PixelFormat.Format24bppRgb)

        Using gr As Graphics = Graphics.FromImage(newBmp)
            gr.DrawImage(src, 0, 0)
        End Using

        Return newBmp
    End Function

    'Включение границ для выделения
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        matrcheck = True
    End Sub

    'Выделяет настоящий контур
    Private Sub SelectRealMold(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            cdr.ActiveDocument.Unit = CorelDRAW.cdrUnit.cdrMillimeter
            Dim markobj As Boolean
            Dim xobj As Long
            Dim sngXobj As Double
            Dim sngYobj As Double
            ' Waits for the user to click in the CorelDRAW window and returns the clicked point in
            ' millimetres, the unit set just above.
            markobj = cdr.ActiveDocument.GetUserClick(sngXobj, sngYobj, xobj, 10, False, CType(2, CorelDRAW.cdrCursorShape))
            ' The shape under that point becomes the template. The check below tests
            ' cdr.ActiveShape, not this return value.
            outShape = cdr.ActivePage.SelectShapesAtPoint(sngXobj, sngYobj, False, -1)
            If cdr.ActiveShape Is Nothing Then
                MsgBox("Object is not selected!")
                Return
            Else
                objWidth = outShape.SizeWidth
                objHeight = outShape.SizeHeight

                cdr.ActiveDocument.Unit = docUnit
                ' Converts the millimetre size into the document unit now in effect. For example,
                ' a 5 mm template reads as 0.5 in a centimetre document.
                clickPX = cdr.ActiveDocument.ToUnits(objWidth, CorelDRAW.cdrUnit.cdrMillimeter)
                clickPY = cdr.ActiveDocument.ToUnits(objHeight, CorelDRAW.cdrUnit.cdrMillimeter)
                Label4.Text = Math.Round(clickPX, 3) & " " & strUnit & " х " & Math.Round(clickPY, 3) & " " & strUnit
                ' Button3 refuses to run until this flag is set.
                isObjCreated = True
                ' dragging records whether the template uses a fountain fill.
                If outShape.Fill.Type = CorelDRAW.cdrFillType.cdrFountainFill Then
                    dragging = True
                Else
                    dragging = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, 48, Me.Text)
        End Try
    End Sub

    'Текст трекбар
    Private Sub TrackBar1_Scroll(sender As System.Object, e As System.EventArgs) Handles TrackBar1.Scroll
        ' Shows the current keying tolerance next to the slider.
        Label1.Text = TrackBar1.Value
    End Sub

    Private Sub PictureBox1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim deltX As Integer = formPos.X - e.X
            Dim deltY As Integer = formPos.Y - e.Y
            ' Reading AutoScrollPosition returns negative offsets, while setting it takes positive
            ' ones, so subtracting the current value adds the drag distance to the existing
            ' scroll.
            Panel1.AutoScrollPosition = New Point(deltX - Panel1.AutoScrollPosition.X, deltY - Panel1.AutoScrollPosition.Y)
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        'Алгоритм нахождения наиболее темного пикселя на изображении
        If CheckBox2.Checked Then
            ' Starts above the brightest possible grey (255), so the first pixel always replaces
            ' it.
            minBrght = 300
            Dim obrr = New Bitmap(PictureBox1.Image)
            For y = 0 To obrr.Height - 1
                For x = 0 To obrr.Width - 1
                    Dim pixColor As Color = obrr.GetPixel(x, y)
                    Dim grey As Integer
                    ' Weighted luminance, rounded into an Integer. For example, (200,100,50) gives
                    ' 124.5, which rounds to 124. Because each pixel is written back with R = G =
                    ' B, Button3 can read brightness from col.R alone.
                    grey = pixColor.R * 0.3 + pixColor.G * 0.59 + pixColor.B * 0.11
                    If grey < minBrght Then
                        minBrght = grey
                    End If
                    obrr.SetPixel(x, y, System.Drawing.Color.FromArgb(grey, grey, grey))
                Next
            Next
            PictureBox1.Image = obrr
            CheckBox3.Enabled = True
        Else
            ' Unchecking re-exports the selection to get the colours back, since the greyscale
            ' pass overwrote the preview.
            Check()
            CheckBox3.Enabled = False
        End If
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Re-exports the selection the dialog opened with, at the current colour count, then
        ' reapplies greyscale if it is checked; the layout and the picked template stay.
        selg.CreateSelection()
        Check()
        ' Called directly, so a checked box reapplies greyscale to the new export. An unchecked
        ' box makes the handler call Check a second time.
        CheckBox2_CheckedChanged(Me.AcceptButton, e)
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Inverse sizing (CheckBox4) is only offered while darkness sizing (CheckBox3) is on.
        If CheckBox3.Checked Then
            CheckBox4.Enabled = True
        Else
            CheckBox4.Enabled = False
        End If
    End Sub

    Private Sub PictureBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        ' Same one-shot background pick as SelectCol, and bound to the same click event. Errors go
        ' to L0, which clears the pick mode.
        On Error GoTo L0
        'Алгоритм выбора цвета фона
        If matrcheck Then
            Dim pixelc As Color, dist As Long

            Dim pic As New Drawing.Bitmap(PictureBox1.Image)

            selBgr = pic.GetPixel(e.X, e.Y)

            Dim BColBag As Long = TrackBar1.Value
            For y = 1 To gridHeight - 1
                For x = 1 To gridWidth - 1
                    pixelc = pic.GetPixel(x, y)
                    ' Точный метод сравнения цветов: расчет евклидова расстояния в 3-мерном цветовом пространстве
                    dist = Math.Sqrt(((CLng(selBgr.R) - CLng(pixelc.R)) ^ 2) + ((CLng(selBgr.G) - CLng(pixelc.G)) ^ 2) + ((CLng(selBgr.B) - CLng(pixelc.B)) ^ 2))
                    If dist <= BColBag Then
                        pic.SetPixel(x, y, margin)
                    End If
                Next
            Next
            PictureBox1.Image = pic
        End If

L0:
        matrcheck = False
        cdr.Optimization = False
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim a As Double, s As Double, aH As Double
        Dim bh As Integer, roll As Integer
        ' Any runtime error jumps to L0, which reports it and always closes the command group,
        ' restores the CorelDRAW settings and closes the form.
        On Error GoTo L0
        cdr.ActiveDocument.Unit = docUnit
        If Not isObjCreated Then
            MsgBox("Предварительно создайте объект на холсте!", 64)
        Else
            If outShape Is Nothing Then
                MsgBox("Предварительно создайте объект на холсте!", 64)
            Else
                Dim fill As Boolean
                ' A template with no fill gets the sampled colour on its outline instead.
                If outShape.Fill.Type = CorelDRAW.cdrFillType.cdrNoFill Then
                    fill = True
                Else
                    fill = False
                End If
                ' All copies are grouped into one undoable step. Optimization and disabled events
                ' speed up the many duplicates and are restored at L0.
                cdr.ActiveDocument.BeginCommandGroup("LEDTool Matrix")
                cdr.Optimization = True
                cdr.EventsEnabled = False
                Dim col As Color
                Dim editP As Double
                Dim editW As Double
                Dim r As Double
                Dim editH As Double
                Dim pixWidth As Double
                Dim pixHeight As Double
                pixWidth = clickPX
                pixHeight = clickPY
                ' Spacing between copies, in document units, taken from the two spinners.
                editH = cdr.ActiveDocument.ToUnits(CDbl(NumericUpDown2.Value), docUnit)
                editW = cdr.ActiveDocument.ToUnits(CDbl(NumericUpDown1.Value), docUnit)

                Dim i As Integer = 0, j As Integer = 0
                Dim x1 As Double
                Dim x3 As Integer
                Dim y1 As Double
                Dim y3 As Integer, rol As Integer
                Dim aShape As CorelDRAW.Shape
                Dim orImage As New Bitmap(PictureBox1.Image)
                ' Column count is how many full pitches fit after the first copy. With selgw 100,
                ' pixWidth 5 and editW 5 this gives Fix(95 / 10) + 1 = 10 columns.
                rol = CInt(Fix((selgw - pixWidth) / (editW + pixWidth))) + 1
                Dim pix As Double
                Dim aw As Double
                ' Distance from the first copy's position to the last. x1 splits the leftover
                ' width equally on both sides to centre the row.
                aw = (editW + pixWidth) * (rol - 1)
                Dim bo As Double
                ' The same span in preview pixels, at 180 pixels per selgw. With selgw 100 and aw
                ' 90 this gives bo 162, x3 = (180 − 162) / 2 = 9 and r = 162 / 9 = 18 pixels
                ' between sampled columns.
                bo = aw * 180 / selgw
                x1 = (selgw - aw) / 2
                x3 = (gridWidth - bo) / 2
                ' With a single column, the Max avoids dividing by zero, and only j = 0 is ever
                ' used.
                r = bo / Math.Max(rol - 1, 1)
                ' If the copies span wider than the selection, sampling starts at the left edge.
                If x3 < 0 Then
                    x3 = 0
                End If
                ' Angle used by the staggered layout; its tangent sets the tighter row pitch
                ' below.
                pix = 1.0471975511965976

                If ComboBox1.SelectedIndex = 0 Then
                    roll = Fix((selgh - pixHeight) / (editH + pixHeight)) + 1
                    aH = (editH + pixHeight) * (roll - 1)
                    ' Vertical pixel spans use selgw too, because gridHeight was derived from that
                    ' same scale factor.
                    bh = aH * 180 / selgw
                    s = bh / Math.Max(roll - 1, 1)
                End If
                If ComboBox1.SelectedIndex = 1 Then
                    ' Chosen so that (pixHeight + editH) - a = (pixWidth + editW) * √3/2. With a
                    ' horizontal pitch of 10 mm, rows sit 8.66 mm apart and each odd row nests
                    ' into the gaps of the rows around it.
                    a = (pixHeight + editH) - (pixWidth + editW) * Math.Tan(pix) / 2
                    ' Same fitting rule as the columns, but with the reduced row pitch.
                    roll = Fix((selgh - pixHeight) / ((pixHeight + editH) - a)) + 1
                    'Размер по вертикали
                    aH = ((pixHeight + editH) - a) * (roll - 1)
                    bh = aH * 180 / selgw
                    s = bh / Math.Max(roll - 1, 1)
                End If

                y1 = (selgh - aH) / 2
                y3 = (gridHeight - bh) / 2
                If y3 < 0 Then
                    y3 = 0
                End If

                'Размещение строками (ComboBox1.Text = "Сверху вниз"). При каждой итерации будет расти время обработки и коммита изменений
                'Чем больше рисунок, тем больше и время обработки
                Me.Cursor = Cursors.WaitCursor
                ' The bar's maximum is the full row count, and it advances by one after each
                ' finished row.
                showProg(roll, "Progress fill")
                pBar.Value = 0
                ' When selfRegChecker returns False, only the first half of the rows, rounded, are
                ' built.
                If Not selfRegChecker() Then
                    roll = CInt(roll / 2)
                    MsgBox("Be careful! If you not registered user - plugin build up 50 percent matrix only", MsgBoxStyle.SystemModal Or MsgBoxStyle.Information)
                End If

                For i = 0 To roll - 1
                    For j = 0 To rol - 1
                        ' SetPosition works relative to the reference point, so each copy is
                        ' placed by its centre and the point is reset to bottom-left afterwards.
                        cdr.ActiveDocument.ReferencePoint = CorelDRAW.cdrReferencePoint.cdrCenter
                        Dim u As Integer
                        Dim w As Integer
                        Dim v As Integer
                        If ComboBox1.SelectedIndex = 0 Then
                            ' Preview column and row for this cell, clamped to the last pixel so
                            ' rounding can never read past the bitmap.
                            v = x3 + r * j
                            If v >= gridWidth Then
                                v = gridWidth - 1
                            End If
                            w = y3 + s * i
                            If w >= gridHeight Then
                                w = gridHeight - 1
                            End If
                            col = orImage.GetPixel(v, w)
                            Dim alpha As Byte = col.A
                            ' Pixels that are fully transparent or equal to the key colour get no
                            ' copy, which leaves keyed background areas empty.
                            If alpha.ToString = "0" Then
                                'Do nothing
                            ElseIf col.R = margin.R And col.G = margin.G And col.B = margin.B Then
                                'Do nothing
                            Else
                                'Операции с объектом
                                aShape = outShape.Duplicate(0, 0)
                                ' Columns advance right from the centred start x1, and rows
                                ' advance down from the top edge by one cell pitch each.
                                aShape.SetPosition(globLeft + x1 + ((pixWidth + editW) * j), globTop + selgh - y1 - ((pixHeight + editH) * i))
                                If dragging = False Then
                                    If fill = False Then
                                        aShape.Fill.UniformColor.RGBAssign(col.R, col.G, col.B)
                                    Else
                                        aShape.Outline.Color.RGBAssign(col.R, col.G, col.B)
                                    End If
                                Else
                                    aShape.Fill.Fountain.StartColor.RGBAssign(col.R, col.G, col.B)
                                End If
                                If CheckBox3.Checked Then
                                    If col.R < 255 Then
                                        ' Darker pixels make larger copies: the darkest pixel gets
                                        ' the full template width. For example, with minBrght 55
                                        ' and R 155, the width is objWidth × 100 / 200, which is
                                        ' half. White pixels (R = 255) keep their size.
                                        aShape.SetSize(objWidth * (CInt(255 - col.R)) / (255 - minBrght), 0)
                                        aShape.Fill.UniformColor.RGBAssign(0, 0, 0)
                                    End If
                                End If
                                If CheckBox4.Checked Then
                                    If col.R > 0 Then
                                        ' Inverse scale: brighter pixels make larger copies, and
                                        ' black (R = 0) keeps its size. When both boxes are
                                        ' checked, this runs second, so its size wins.
                                        aShape.SetSize(objWidth * col.R / 255, 0)
                                        aShape.Fill.UniformColor.RGBAssign(0, 0, 0)
                                    End If
                                End If
                                cdr.ActiveDocument.ReferencePoint = CorelDRAW.cdrReferencePoint.cdrBottomLeft
                            End If
                            'Размещение столбцами
                        End If

                        If ComboBox1.SelectedIndex = 1 Then
                            ' Odd rows shift right by half a pitch, both on the page (editP) and
                            ' in the preview (u), so they sample the gap between the columns
                            ' above.
                            If i Mod 2 = 0 Then
                                editP = 0
                                u = 0
                            Else
                                editP = (editW + pixWidth) / 2
                                u = r / 2
                            End If
                            v = x3 + u + r * j
                            If v >= gridWidth Then
                                v = gridWidth - 1
                            End If
                            w = y3 + s * i
                            If w >= gridHeight Then
                                w = gridHeight - 1
                            End If
                            col = orImage.GetPixel(v, w)
                            Dim alpha As Byte = col.A
                            If alpha.ToString = "0" Then
                                'Do nothing
                            ElseIf col.R = margin.R And col.G = margin.G And col.B = margin.B Then
                                'Do nothing
                            Else
                                'Операции с объектом
                                aShape = outShape.Duplicate(0, 0)
                                ' Rows are spaced by the reduced pitch (pixHeight + editH − a), so
                                ' staggered rows sit closer together than in the straight grid.
                                aShape.SetPosition(globLeft + editP + x1 + ((pixWidth + editW) * j), globTop + selgh - y1 - ((pixHeight + editH - a) * i))
                                If dragging = False Then
                                    If fill = False Then
                                        aShape.Fill.UniformColor.RGBAssign(col.R, col.G, col.B)
                                    Else
                                        aShape.Outline.Color.RGBAssign(col.R, col.G, col.B)
                                    End If
                                Else
                                    aShape.Fill.Fountain.StartColor.RGBAssign(col.R, col.G, col.B)
                                End If
                                If CheckBox3.Checked Then
                                    If col.R < 255 Then
                                        aShape.SetSize(objWidth * (CInt(255 - col.R)) / (255 - minBrght), 0)
                                        aShape.Fill.UniformColor.RGBAssign(0, 0, 0)
                                    End If
                                End If
                                If CheckBox4.Checked Then
                                    If col.R > 0 Then
                                        aShape.SetSize(objWidth * col.R / 255, 0)
                                        aShape.Fill.UniformColor.RGBAssign(0, 0, 0)
                                    End If
                                End If
                                cdr.ActiveDocument.ReferencePoint = CorelDRAW.cdrReferencePoint.cdrBottomLeft
                            End If
                        End If
                    Next
                    ' Marks this row as finished on the progress form.
                    pBar.Value = i
                Next
                ' The temp export is no longer needed once every copy has been placed.
                IO.File.Delete(corelpath)
                ' Sends the source artwork behind the new copies.
                selg.OrderToBack()
                If CheckBox3.Checked Then
                    Dim fdoc As New Xml.XmlDocument
                    fdoc.XmlResolver = Nothing
                    Dim colorfilepath As String
                    colorfilepath = Environ("TEMP") & "\LedToolColors.xml"
                    fdoc.Load(colorfilepath)
                    ' The colour name read from the XML file makes up part of the shape names
                    ' matched in the search below.
                    Dim LedToolColor = fdoc.DocumentElement("LedToolColor").InnerText
                    Dim newgroup As CorelDRAW.ShapeRange
                    Dim allnewobj As CorelDRAW.Shape
                    ' Selects every shape inside the selection's box, widened by 1 unit on each
                    ' side, and then drops the original artwork so only the new copies are
                    ' searched.
                    allnewobj = cdr.ActivePage.SelectShapesFromRectangle(globLeft - 1, globTop + selgh + 1, globLeft + selgw + 1, globTop - 1, True)
                    newgroup = cdr.ActiveSelectionRange
                    selg.RemoveFromSelection()
                    newgroup = cdr.ActiveSelectionRange
                    newgroup.Shapes.FindShapes(Nothing, CorelDRAW.cdrShapeType.cdrNoShape, True, "name is ""LEDTool_Bulb_Glass"" or name is ""LEDTool_Red_Bulb_Glass""").Delete()
                    newgroup.Shapes.FindShapes(Nothing, CorelDRAW.cdrShapeType.cdrNoShape, True, "name like """ & LedToolColor & "*"" or name is """ & LedToolColor & "_reflection""").Delete()

                End If

                ' The original artwork is kept only when CheckBox1 is ticked.
                If Not CheckBox1.Checked Then
                    selg.Delete()
                End If

            End If
        End If
L0:
        ' Reached on success and after any error, so cleanup below always runs, and an error is
        ' shown before the form closes.
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        If cdr.Documents.Count > 0 Then
            cdr.ActiveDocument.EndCommandGroup()
        End If
        pBar.Value = 0
        progressForm.Hide()
        Me.Cursor = Cursors.Default
        'clear clipboard
        cdr.Clipboard().Clear()

        ' Restores the settings switched off for the bulk duplication. Optimization must be off
        ' again for the screen refresh to take effect.
        cdr.Optimization = False
        cdr.EventsEnabled = True
        If cdr.Documents.Count > 0 Then
            cdr.ActiveWindow.Refresh()
        End If

        cdr.Application.Refresh()
        cdr.Windows.Refresh()
        ' The dialog closes after every run, whatever the result.
        Me.Close()

    End Sub
    'This function will prepare user form to display progressbar
    Sub showProg(ByVal maxpr As Integer, ByVal title As String)

        'set form properties
        With progressForm
            .Width = 300
            .FormBorderStyle = Windows.Forms.FormBorderStyle.FixedToolWindow
            .Height = 65
            .StartPosition = FormStartPosition.CenterScreen
            .TopMost = True
            .Text = title
            .Show()
        End With

        'set progressbar properties
        With pBar
            .Visible = True
            .Width = 270
            .Left = 10
            .Top = 10
            .Height = 20
            .Maximum = maxpr
        End With

        progressForm.Controls.Add(pBar)
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox5.CheckedChanged
        'Если выбрано создание квадратов - неизменные ширина и высота 
        If CheckBox5.Checked Then
            NumericUpDown2.Enabled = False
            ' Square cells: the height spinner is locked and follows the width, here and in
            ' NumericUpDown1_ValueChanged.
            NumericUpDown2.Value = NumericUpDown1.Value
        Else
            NumericUpDown2.Enabled = True
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If CheckBox5.Checked Then
            NumericUpDown2.Value = NumericUpDown1.Value
        End If
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The grabbed point of the picture. PictureBox1_MouseMove scrolls Panel1 by the cursor's
        ' move from it, so the point stays under the cursor.
        formPos = New Point(e.X, e.Y)
    End Sub

End Class
