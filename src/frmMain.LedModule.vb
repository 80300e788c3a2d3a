' Draws one LED module into the active CorelDRAW layer, choosing the shape from t13.SelectedIndex.
' Index 0 draws one circle filled with lg.BackColor. Index 6 draws a white circle with three
' coloured dots. Indices 1 to 5 draw a white rectangle with a grey outline, and when cb2 is
' checked they add dots filled with lg.BackColor and group them with the rectangle. Sizes come
' from t15, either as one diameter or as "WxH". Dot size is ledSize read as millimetres and
' converted to document units. Every result gets a colon-joined name starting with "img", and
' branches 1 to 5 turn it 90° when cb1 is checked.
Imports Corel.Interop

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Runs when btnDrawLedShape is clicked and draws one new module in the active layer. Nothing
    ''' earlier is removed.
    ''' </summary>
    Private Sub DrawLedShape() Handles btnDrawLedShape.Click

        ' The unit is set before anything is drawn, so every number read from the text boxes and
        ' passed to CreateEllipse2 or CreateRectangle2 is taken in Globals.DocumentUnit.
        Globals.CorelApp.ActiveDocument.Unit = Globals.DocumentUnit

        Dim c As New System.Drawing.Color                   'Представляет сведения о цвете.
        ' j1 and j2 are used only as the last two fields of the shape names.
        Dim j1, j2 As String
        j1 = Me.t16.Text
        j2 = Me.t17.Text


        ' Index 0 reads t15 as a diameter, and CreateEllipse2 gets rr/2 as the radius, so "10"
        ' gives a circle of radius 5 centred on the origin.
        If Me.t13.SelectedIndex = 0 Then  ' круг
            Dim rr As Double
            ' The trimmed text is converted implicitly to Double, so text that is not a number
            ' throws InvalidCastException here and nothing is drawn.
            rr = Trim(Me.t15.Text)
            Dim cо As CorelDRAW.Shape
            cо = Globals.CorelApp.ActiveLayer.CreateEllipse2(0, 0, rr / 2, 0, , , 0)                         '--| Создать выходную точку
            '-------------------------
            c = Me.lg.BackColor
            cо.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)                                       '--| цвет заполнения
            ' The name fields are the type text, the normalized diameter, the t14 text, j1 and j2.
            cо.Name = "img" + Me.t13.Text + ":" + Globals.NormalizeValue(rr.ToString) + ":" + Me.t14.Text + ":" + j1 + ":" + j2    ' имя
            ' The outline is kept only when the fill is exactly white, so a white circle stays
            ' visible. Any other colour loses its outline.
            If (c.R = 255 And c.G = 255 And c.B = 255) Then
            Else
                cо.Outline.SetNoOutline()
            End If
            cо.ConvertToCurves()
        End If

        ' Index 6 draws a white circle of diameter rr with red, green and blue dots spaced 120°
        ' apart on a smaller circle. cb1, cb2 and lg are not read in this branch.
        If Me.t13.SelectedIndex = 6 Then  ' растровый круг
            Dim rr As Double
            rr = Trim(Me.t15.Text)
            Dim re As Single
            ' ledSize is read as millimetres and converted to document units. Half of it becomes
            ' the radius of each coloured dot.
            re = (Globals.CorelApp.ActiveDocument.ToUnits(ledSize, Corel.Interop.CorelDRAW.cdrUnit.cdrMillimeter))            '--| пиксели
            Dim mx, mxp As CorelDRAW.Shape
            mx = Globals.CorelApp.ActiveLayer.CreateEllipse2(0, 0, rr / 2, 0, , , 0)
            mx.Fill.UniformColor.RGBAssign(255, 255, 255)
            mx.Outline.Color.RGBAssign(&HB2, &HB2, &HB2)
            mx.ConvertToCurves()
            Dim ma, mu, mk As CorelDRAW.Shape                                                   '-------| создание выходной точки, на грани диаметра 
            ' ma is a helper copy of the active shape. It is shrunk, its first node fixes where
            ' the first dot goes, and then it is deleted.
            ma = Globals.CorelApp.ActiveShape.Duplicate(0, 0)
            ' With the reference point at the centre, SetSize shrinks the helper around its own
            ' centre, so it stays concentric with mx. The point is set back to bottom-left right
            ' after.
            Globals.CorelApp.ActiveDocument.ReferencePoint = Corel.Interop.CorelDRAW.cdrReferencePoint.cdrCenter
            ' The width and height are rr/2/1.2, so for rr = 12 the helper is 5 across and the
            ' dots sit 2.5 from the centre.
            ma.SetSize(rr / 2 / 1.2, rr / 2 / 1.2)
            Globals.CorelApp.ActiveDocument.ReferencePoint = Corel.Interop.CorelDRAW.cdrReferencePoint.cdrBottomLeft
            ma.ConvertToCurves()
            ' The red dot is centred on the helper's first node, with radius re/2.
            mu = Globals.CorelApp.ActiveLayer.CreateEllipse2((ma.Curve.Nodes.All.FirstNode.PositionX), (ma.Curve.Nodes.All.FirstNode.PositionY), re / 2)
            ' The rotation centre is moved to the origin, where mx is centred, so Rotate swings
            ' the dot around the white circle instead of spinning it in place.
            mu.RotationCenterX = 0
            mu.RotationCenterY = 0
            mu.Fill.UniformColor.RGBAssign(&HFF, 0, 0)
            mu.Outline.SetNoOutline()
            mk = mu.Duplicate(0, 0)
            ' 360/3 is 120°. mk is mu turned a third of a turn, and mh is mk turned a further
            ' 120°, so the dots sit 120° apart.
            mk.Rotate(360 / 3)
            mk.Fill.UniformColor.RGBAssign(0, &HFF, 0)
            mk.Outline.SetNoOutline()
            Dim mh As CorelDRAW.Shape
            mh = mk.Duplicate(0, 0)
            mh.Rotate(360 / 3)
            mh.Fill.UniformColor.RGBAssign(0, 0, &HFF)
            mh.Outline.SetNoOutline()
            ' The helper is removed before the selection is built, so it does not end up in the
            ' group.
            ma.Delete()
            mx.CreateSelection()
            mu.AddToSelection()
            mk.AddToSelection()
            mh.AddToSelection()
            ' Here the type text is normalized and rr is written with CStr. Index 0 normalizes the
            ' diameter instead.
            Globals.CorelApp.ActiveSelection.Group.Name = "img" + Globals.NormalizeValue(Me.t13.Text) + ":" + CStr(rr) + ":" + Me.t14.Text + ":" + j1 + ":" + j2
        End If


        ' Index 1 reads t15 as "WxH", split on a lower-case "x", so "40x20" gives ra = 40 and rb =
        ' 20. Text without "x" makes index (1) throw IndexOutOfRangeException.
        If Me.t13.SelectedIndex = 1 Then  ' прямоугольник

            Dim ra As Double

            ra = Trim(Split(Me.t15.Text, "x")(0))

            Dim rаа As CorelDRAW.Shape
            Dim rbb As CorelDRAW.Shape
            Dim rca As CorelDRAW.Shape
            Dim rс As CorelDRAW.Shape
            Dim rb As Double
            Dim rba As Single

            rb = (Trim(Split(Me.t15.Text, "x")(1)))

            ' The rectangle spans 0 to ra across and 0 to rb up.
            rс = Globals.CorelApp.ActiveLayer.CreateRectangle2(0, 0, ra, rb, 0, 0, 0)
            rс.Fill.UniformColor.RGBAssign(&HFF, &HFF, &HFF)
            rс.Outline.Color.RGBAssign(&HB2, &HB2, &HB2)
            rс.ConvertToCurves()
            rba = (Globals.CorelApp.ActiveDocument.ToUnits(ledSize, Corel.Interop.CorelDRAW.cdrUnit.cdrMillimeter))    'mmToPixels:
            If Me.cb2.Checked = True Then
                ' One dot is placed at the rectangle centre, for example (20, 10) for 40x20.
                rаа = Globals.CorelApp.ActiveLayer.CreateEllipse2(ra / 2, rb / 2, rba / 2, 0, , , 0)

                c = Me.lg.BackColor
                rаа.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                ' The outline is removed only when all three channels are below 255. A colour with
                ' any channel at 255, such as pure red (255, 0, 0), keeps its outline.
                If c.R < 255 And c.G < 255 And c.B < 255 Then rаа.Outline.SetNoOutline()
                rс.CreateSelection()
                rаа.AddToSelection()
                rbb = Globals.CorelApp.ActiveSelection.Group
                ' Unlike index 0, the size field is the raw t15 text, so "40x20" is stored as
                ' typed.
                rbb.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            Else
                rс.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            End If

        End If

        ' Index 2 puts two dots inset from the short sides by half the height. For 40x10 they sit
        ' at (5, 5) and (35, 5).
        If Me.t13.SelectedIndex = 2 Then  ' восьми.Прям для РК без обводки

            Dim r7 As Double
            Dim r6 As Double

            r7 = Trim(Split(Me.t15.Text, "x")(0))
            r6 = Trim(Split(Me.t15.Text, "x")(1))

            Dim r9 As CorelDRAW.Shape
            Dim rа As CorelDRAW.Shape
            Dim rbb As CorelDRAW.Shape
            Dim ra2 As CorelDRAW.Shape
            Dim rс2 As Double
            Dim rс1 As Single

            r9 = Globals.CorelApp.ActiveLayer.CreateRectangle2(0, 0, r7, r6, 0, 0, 0)
            r9.Fill.UniformColor.RGBAssign(&HFF, &HFF, &HFF)
            r9.Outline.Color.RGBAssign(&HB2, &HB2, &HB2)
            r9.ConvertToCurves()
            rс1 = (Globals.CorelApp.ActiveDocument.ToUnits(ledSize, Corel.Interop.CorelDRAW.cdrUnit.cdrMillimeter))    'mmToPixels:**
            '-------------------------first сircul
            If Me.cb2.Checked = True Then
                rа = Globals.CorelApp.ActiveLayer.CreateEllipse2(r6 / 2, r6 / 2, rс1 / 2, 0, , , 0)

                c = Me.lg.BackColor
                rа.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                If c.R < 255 And c.G < 255 And c.B < 255 Then rа.Outline.SetNoOutline()
                '-----------------------------21

                ra2 = Globals.CorelApp.ActiveLayer.CreateEllipse2(r7 - r6 / 2, r6 / 2, rс1 / 2, 0, , , 0)
                c = Me.lg.BackColor
                ra2.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                If c.R < 255 And c.G < 255 And c.B < 255 Then ra2.Outline.SetNoOutline()
                '-------------------------------------------------
                r9.CreateSelection()
                rа.AddToSelection()
                ra2.AddToSelection()
                rbb = Globals.CorelApp.ActiveSelection.Group
                rbb.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            Else
                r9.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            End If
        End If


        ' Index 3 works like index 2 and adds a third dot at the centre. For 40x10 the dots sit at
        ' (5, 5), (35, 5) and (20, 5).
        If Me.t13.SelectedIndex = 3 Then  'Три.Kруга Для РК.Тест

            Dim ra9 As Double
            Dim ra8 As Double

            ra9 = Trim(Split(Me.t15.Text, "x")(0))
            ra8 = Trim(Split(Me.t15.Text, "x")(1))

            Dim r9 As CorelDRAW.Shape
            Dim r1 As CorelDRAW.Shape
            Dim rбб As CorelDRAW.Shape
            Dim rа1, ra3 As CorelDRAW.Shape
            Dim ra2 As CorelDRAW.Shape
            Dim rс2 As Double
            Dim rс1 As Single

            r9 = Globals.CorelApp.ActiveLayer.CreateRectangle2(0, 0, ra9, ra8, 0, 0, 0)
            r9.Fill.UniformColor.RGBAssign(&HFF, &HFF, &HFF)
            r9.Outline.Color.RGBAssign(&HB2, &HB2, &HB2)
            r9.ConvertToCurves()
            rс1 = (Globals.CorelApp.ActiveDocument.ToUnits(ledSize, Corel.Interop.CorelDRAW.cdrUnit.cdrMillimeter))    'mmToPixels:**
            '-------------------------first сircul
            If Me.cb2.Checked = True Then
                r1 = Globals.CorelApp.ActiveLayer.CreateEllipse2(ra8 / 2, ra8 / 2, rс1 / 2, 0, , , 0)

                c = Me.lg.BackColor
                r1.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                If c.R < 255 And c.G < 255 And c.B < 255 Then r1.Outline.SetNoOutline()
                '-----------------------------21

                ra2 = Globals.CorelApp.ActiveLayer.CreateEllipse2(ra9 - ra8 / 2, ra8 / 2, rс1 / 2, 0, , , 0)
                c = Me.lg.BackColor
                ra2.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                If c.R < 255 And c.G < 255 And c.B < 255 Then ra2.Outline.SetNoOutline()
                '-----------------------------22
                ra3 = Globals.CorelApp.ActiveLayer.CreateEllipse2(ra9 / 2, ra8 / 2, rс1 / 2, 0, , , 0)
                c = Me.lg.BackColor
                ra3.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                If c.R < 255 And c.G < 255 And c.B < 255 Then ra3.Outline.SetNoOutline()
                '-------------------------------------------------
                r9.CreateSelection()
                r1.AddToSelection()
                ra2.AddToSelection()
                ra3.AddToSelection()
                rбб = Globals.CorelApp.ActiveSelection.Group
                rбб.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            Else
                r9.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            End If
        End If

        ' Index 4 puts four dots at the corners of a half-size rectangle that shares the body's
        ' centre.
        If Me.t13.SelectedIndex = 4 Then  ' овальная дужка

            Dim r3 As Double
            Dim r4 As Double

            r3 = Trim(Split(Me.t15.Text, "x")(0))
            r4 = Trim(Split(Me.t15.Text, "x")(1))

            Dim r9 As CorelDRAW.Shape
            Dim rа As CorelDRAW.Shape
            Dim bt As CorelDRAW.Shape
            Dim rr As CorelDRAW.Shape
            Dim t1 As Single

            r9 = Globals.CorelApp.ActiveLayer.CreateRectangle2(0, 0, r3, r4, 0, 0, 0)
            r9.Fill.UniformColor.RGBAssign(&HFF, &HFF, &HFF)
            r9.Outline.Color.RGBAssign(&HB2, &HB2, &HB2)
            r9.ConvertToCurves()
            t1 = (Globals.CorelApp.ActiveDocument.ToUnits(ledSize, Corel.Interop.CorelDRAW.cdrUnit.cdrMillimeter))    'mmToPixels:**

            If Me.cb2.Checked = True Then
                Dim er As Integer         'концентрический
                Dim xx() As CorelDRAW.Shape
                Dim xx1 As CorelDRAW.Shape
                Dim xx2 As CorelDRAW.Shape
                Dim xx3 As CorelDRAW.Shape
                ' ra copies the active shape as a helper. It is halved about its centre and
                ' converted to curves, so its four corner nodes can be read.
                rа = Globals.CorelApp.ActiveShape.Duplicate(0, 0)
                Globals.CorelApp.ActiveDocument.ReferencePoint = Corel.Interop.CorelDRAW.cdrReferencePoint.cdrCenter
                rа.SetSize(r3 / 2, r4 / 2)
                rа.ConvertToCurves()
                Globals.CorelApp.ActiveDocument.ReferencePoint = Corel.Interop.CorelDRAW.cdrReferencePoint.cdrBottomLeft
                ' ReDim xx(4) gives slots 0 to 4. Only 1 to 4 are filled, matching the 1-based
                ' Nodes index used in the loop.
                ReDim xx(4)
                c = Me.lg.BackColor
                For er = 1 To 4
                    ' Each of the four corner nodes of the half-size rectangle gets a dot. For
                    ' 40x20 at the origin these are the corners of 10,5 to 30,15.
                    xx(er) = Globals.CorelApp.ActiveLayer.CreateEllipse2(rа.Curve.Nodes(er).PositionX, rа.Curve.Nodes(er).PositionY, t1 / 2, 0, , , 0)
                    xx(er).Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                    If c.R < 255 And c.G < 255 And c.B < 255 Then xx(er).Outline.SetNoOutline()
                Next er
                ' The helper is deleted before the group is built, so only the rectangle and the
                ' four dots are grouped.
                rа.Delete()
                r9.CreateSelection()
                For er = 1 To 4
                    xx(er).AddToSelection()
                Next er
                rr = Globals.CorelApp.ActiveSelection.Group
                rr.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            Else
                r9.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            End If
        End If

        ' Index 5 places end dots as in index 2, then blends between them to fill the row with
        ' more dots.
        If Me.t13.SelectedIndex = 5 Then ' вставка из JPG (20-21)  
            Dim r6 As Double
            Dim r7 As Double
            Dim r9 As CorelDRAW.Shape
            Dim rа As CorelDRAW.Shape
            Dim rbb As CorelDRAW.Shape
            Dim ra1 As CorelDRAW.Shape
            Dim ra2 As CorelDRAW.Shape
            Dim rс2 As Double
            Dim rс1 As Single
            Dim rс As CorelDRAW.ShapeRange

            ' Here the first field is the width (r6) and the second is the height (r7), the
            ' reverse of the variable roles in index 2.
            r6 = (Trim(Split(Me.t15.Text, "x")(0)))
            r7 = (Trim(Split(Me.t15.Text, "x")(1)))

            r9 = Globals.CorelApp.ActiveLayer.CreateRectangle2(0, 0, r6, r7, 0, 0, 0)
            r9.Fill.UniformColor.RGBAssign(&HFF, &HFF, &HFF)
            r9.Outline.Color.RGBAssign(&HB2, &HB2, &HB2)
            r9.ConvertToCurves()
            rс1 = Globals.CorelApp.ActiveDocument.ToUnits(ledSize, Corel.Interop.CorelDRAW.cdrUnit.cdrMillimeter)    'mmToPixels:**

            If Me.cb2.Checked = True Then


                ' For 40x10 the end dots sit at (5, 5) and (35, 5).
                ra1 = Globals.CorelApp.ActiveLayer.CreateEllipse2(r7 / 2, r7 / 2, rс1 / 2, 0, , , 0)

                c = Me.lg.BackColor
                ra1.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                If c.R < 255 And c.G < 255 And c.B < 255 Then ra1.Outline.SetNoOutline()
                '-----------------------------21

                ra2 = Globals.CorelApp.ActiveLayer.CreateEllipse2(r6 - r7 / 2, r7 / 2, rс1 / 2, 0, , , 0)
                c = Me.lg.BackColor
                ra2.Fill.UniformColor.RGBAssign(c.R, c.G, c.B)
                If c.R < 255 And c.G < 255 And c.B < 255 Then ra2.Outline.SetNoOutline()
                '-------------------------------------------------
                ra2.AddToSelection()
                ' The blend runs from the active shape to ra1 in 4 steps. Separate breaks it into
                ' shapes returned as the ShapeRange rc, so they can join the group below.
                rс = Globals.CorelApp.ActiveShape.CreateBlend(ra1, 4, Corel.Interop.CorelDRAW.cdrFountainFillBlendType.cdrDirectFountainFillBlend, Corel.Interop.CorelDRAW.cdrBlendMode.cdrBlendSteps, 0, 0, False, Nothing, False, 0, 0, False).Separate

                r9.CreateSelection()
                ra1.AddToSelection()
                ra2.AddToSelection()
                ' AddToSelection on the range adds all the separated blend shapes to the selection
                ' at once.
                rс.AddToSelection()
                rbb = Globals.CorelApp.ActiveSelection.Group
                rbb.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                If (Me.cb1.Checked = True) Then Globals.CorelApp.ActiveSelection.Rotate(90)
            Else
                r9.Name = "img" + Me.t13.Text + ":" + Me.t15.Text + ":" + Me.t14.Text + ":" + j1 + ":" + j2
                ' Without dots, the rectangle r9 itself is rotated.
                If (Me.cb1.Checked = True) Then r9.Rotate(90)
            End If
        End If
    End Sub

End Class
