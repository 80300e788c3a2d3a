Imports System.Reflection

Public Class RasterMatrixTests

    ''' <summary>Red and blue 50 mm squares side by side, selected; the template, a 5 mm circle, at (300, 300).</summary>
    Private Shared Function Drawing() As Corel.Interop.CorelDRAW.Shape
        ' The template circle has radius 2.5, so it is 5 mm across and lies far from the squares,
        ' outside the selection.
        Dim layer = CorelApp.ActiveLayer
        Dim circle = layer.CreateEllipse2(300, 300, 2.5)
        circle.Fill.UniformColor.RGBAssign(0, 0, 0)
        Dim red = layer.CreateRectangle2(0, 0, 50, 50)
        red.Fill.UniformColor.RGBAssign(255, 0, 0)
        layer.CreateRectangle2(50, 0, 50, 50).Fill.UniformColor.RGBAssign(0, 0, 255)
        ' AddToSelection joins red to the blue square created just before it, so the two squares
        ' are the selection the dialog opens with.
        red.AddToSelection()
        Return circle
    End Function

    ''' <summary>Presses frmMain's button, runs work on the dialog from its own message loop, answers every message.</summary>
    Private Shared Function OnMatrBit(ByVal f As frmMain, ByVal work As Action(Of frmMatrBit)) As List(Of String)
        ' TestHost.OnDialog takes the press that opens the dialog and the work to run on it, and
        ' returns the messages shown.
        Return TestHost.OnDialog(Of frmMatrBit)(Sub() f.btnActiveObj2BinMatr.PerformClick(), work)
    End Function

    ''' <summary>Picks the template at (300, 300) with Button1 and builds the matrix with Button3.</summary>
    Private Shared Sub Build(ByVal d As frmMatrBit)
        ' The click is queued before Button1, so the pick that Button1 starts lands on the
        ' template at (300, 300).
        CorelApp.ActiveDocument.QueueUserClick(300, 300)
        d.Button1.PerformClick()
        d.Button3.PerformClick()
    End Sub

    ''' <summary>Raises a control's event as a user would, through its protected On… method.</summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        ' Reflection reaches On… methods that are protected, such as OnScroll or OnMouseClick,
        ' which code outside the control cannot call.
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>The page's copies (shapes under 10 mm) with x from l to r: "R,G,B" of their fill, and their boxes.</summary>
    Private Shared Function Copies(ByVal l As Double, ByVal r As Double, Optional ByRef boxes As List(Of Double()) = Nothing) As List(Of String)
        Dim found As New List(Of String)
        ' boxes is replaced on every call, so a list passed in earlier is never added to.
        boxes = New List(Of Double())
        For Each s In CorelApp.ActivePage.Shapes
            Dim x, y, w, h As Double
            s.GetBoundingBox(x, y, w, h)
            ' Only shapes under 10 wide count, which leaves out the 50 mm squares; the side is
            ' decided by the centre x, so a 5 mm copy at x 45 (centre 47.5) counts for 0 to 50.
            If w < 10 AndAlso x + w / 2 >= l AndAlso x + w / 2 <= r Then
                found.Add(s.Fill.UniformColor.RGBRed & "," & s.Fill.UniformColor.RGBGreen & "," & s.Fill.UniformColor.RGBBlue)
                boxes.Add({x, y, w, h})
            End If
        Next
        Return found
    End Function

    <Fact>
    Public Sub MatrixCopiesTheTemplateInThePreviewColoursHalvedWhileUnregistered()
        Dim f = StartMain()
        Try
            Drawing()
            Dim preview As Bitmap = Nothing, size As String = ""
            Dim shown = OnMatrBit(f, Sub(d)
                                        preview = New Bitmap(d.PictureBox1.Image)
                                        Build(d)
                                        size = d.Label4.Text
                                    End Sub)
            ' The 180 x 90 preview keeps the 2:1 shape of the 100 x 50 selection; (10, 45) lies in
            ' the red half and (170, 45) in the blue half.
            Assert.Equal(New Size(180, 90), preview.Size)
            Assert.Equal(System.Drawing.Color.FromArgb(255, 0, 0).ToArgb(), preview.GetPixel(10, 45).ToArgb())
            Assert.Equal(System.Drawing.Color.FromArgb(0, 0, 255).ToArgb(), preview.GetPixel(170, 45).ToArgb())
            Assert.Equal("5 мм х 5 мм", size)
            Assert.Contains(shown, Function(t) t.Contains("50 percent"))
            ' 20 columns by 10 rows fit; unregistered, 5 rows are built. The originals are deleted.
            Dim left = Copies(0, 50), right = Copies(50, 100)
            Assert.Equal(50, left.Count)
            Assert.Equal(50, right.Count)
            Assert.All(left, Sub(c) Assert.Equal("255,0,0", c))
            Assert.All(right, Sub(c) Assert.Equal("0,0,255", c))
            ' 50 + 50 copies plus the template circle make 101; the squares are gone.
            Assert.Equal(101, CorelApp.ActivePage.Shapes.Count)
            ' The matrix is an undo step of its own: a later step undone leaves it.
            CorelApp.ActivePage.Shapes(2).CreateSelection()
            Answer(Sub() f.btnConvertToEllipse.PerformClick())
            CorelApp.ActiveDocument.Undo()
            Assert.Equal(101, CorelApp.ActivePage.Shapes.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RemovedBackgroundGetsNoCopiesAndCheckBox1KeepsTheOriginals()
        Dim f = StartMain()
        Try
            Drawing()
            Dim label As String = ""
            OnMatrBit(f, Sub(d)
                            d.TrackBar1.Value = 100
                            ' Setting Value does not raise the scroll event, so OnScroll is raised
                            ' by hand for Label1 to show "100".
                            Raise(d.TrackBar1, "OnScroll", EventArgs.Empty)
                            label = d.Label1.Text
                            d.Button2.PerformClick()
                            ' After Button2, a left click at (10, 45) falls on the red half; the
                            ' preview's pixel (20, 20) then shows the dialog's BackColor, and the
                            ' build leaves the red side empty.
                            Raise(d.PictureBox1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 10, 45, 0))
                            Assert.Equal(d.BackColor.ToArgb(), New Bitmap(d.PictureBox1.Image).GetPixel(20, 20).ToArgb())
                            d.CheckBox1.Checked = True
                            Build(d)
                        End Sub)
            Assert.Equal("100", label)
            Assert.Empty(Copies(0, 49))
            Assert.Equal(50, Copies(51, 100).Count)
            ' CheckBox1 keeps the originals: 50 blue copies, the circle and the two squares make
            ' 53.
            Assert.Equal(53, CorelApp.ActivePage.Shapes.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GreyscaleWithBrightnessSizesCopiesByDarknessAndDeletesTheGlassParts()
        Dim f = StartMain()
        Try
            ' The template: the circle grouped with a glass part and a reflection part (named after LedToolColors.xml).
            Dim circle = Drawing()
            ' The selection is saved before grouping and restored after it, so the dialog still
            ' opens on the squares and not on the template group.
            Dim sel = CorelApp.ActiveSelectionRange
            Dim glass = CorelApp.ActiveLayer.CreateEllipse2(300, 300, 1)
            glass.Name = "LEDTool_Bulb_Glass"
            CorelApp.ActiveLayer.CreateEllipse2(300, 300, 0.5).Name = "LEDTool_Color_reflection"
            glass.AddToSelection()
            circle.AddToSelection()
            CorelApp.ActiveSelection.Group()
            sel.CreateSelection()
            Dim grey As New List(Of Integer)
            OnMatrBit(f, Sub(d)
                            d.CheckBox2.Checked = True
                            ' The green channel of the red half: 76 with CheckBox2 checked, 0 with
                            ' it unchecked, because pure red has no green.
                            grey.Add(New Bitmap(d.PictureBox1.Image).GetPixel(10, 45).G)
                            d.CheckBox2.Checked = False
                            grey.Add(New Bitmap(d.PictureBox1.Image).GetPixel(10, 45).G)
                            d.CheckBox2.Checked = True
                            d.CheckBox3.Checked = True
                            Build(d)
                        End Sub)
            ' Red greys to 76, blue to 28 (the darkest); unchecked, red is back. Blue copies keep
            ' the full 5 mm, red ones get 5 * (255 - 76) / (255 - 28).
            Assert.Equal({76, 0}, grey)
            Dim boxes As List(Of Double()) = Nothing
            Copies(0, 50, boxes)
            Assert.Equal(50, boxes.Count)
            ' Red copies scale by lightness against the darkest grey: 5 * (255 - 76) / (255 - 28)
            ' = 5 * 179 / 227, about 3.943 mm.
            Assert.All(boxes, Sub(b) Assert.Equal(5 * 179 / 227, b(2), 3))
            Copies(50, 100, boxes)
            Assert.All(boxes, Sub(b) Assert.Equal(5, b(2), 3))
            ' The copies lose the glass and reflection; the template keeps them.
            Dim parts As New List(Of Integer)
            For Each s In CorelApp.ActivePage.Shapes
                ' Shapes.Count counts the parts inside each page shape: each of the 100 copies
                ' holds one, and only the template group holds all three.
                parts.Add(s.Shapes.Count)
            Next
            Assert.Equal(100, parts.Where(Function(n) n = 1).Count())
            Assert.Equal(1, parts.Where(Function(n) n = 3).Count())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub StaggeredRowsShiftEveryOtherRowByHalfAPitch()
        Dim f = StartMain()
        Try
            ' A template 6 wide and 4 high at (400, 400).
            CorelApp.ActiveLayer.CreateRectangle2(400, 400, 6, 4).Fill.UniformColor.RGBAssign(0, 0, 0)
            Drawing()
            ' The layout and the picked template outlast a refresh of the preview.
            OnMatrBit(f, Sub(d)
                            d.ComboBox1.SelectedIndex = 1
                            CorelApp.ActiveDocument.QueueUserClick(403, 402)
                            d.Button1.PerformClick()
                            ' Button4 refreshes the preview between the pick and the build; the
                            ' layout from ComboBox1 and the picked template must still hold.
                            d.Button4.PerformClick()
                            d.Button3.PerformClick()
                        End Sub)
            Dim boxes As List(Of Double()) = Nothing
            Copies(-10, 110, boxes)
            ' Copies are grouped into rows by rounded y and sorted from highest to lowest, so
            ' rows(0) is the top row.
            Dim rows = boxes.GroupBy(Function(b) Math.Round(b(1), 3)).OrderByDescending(Function(g) g.Key).ToList()
            ' 9 rows, the pitch 6 times sin 60° apart, fit; unregistered, CInt(4.5) = 4 are built.
            Assert.Equal(4, rows.Count)
            ' Rows are 6 * sin 60°, about 5.196, apart.
            Assert.Equal(6 * Math.Sqrt(3) / 2, rows(0).Key - rows(1).Key, 2)
            ' The second row starts 3 to the right of the first, which is half of the 6 pitch.
            Assert.Equal(3, rows(1).Min(Function(b) b(0)) - rows(0).Min(Function(b) b(0)), 3)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ATemplateWithoutFillPickedAfterAFountainOneTakesThePixelColoursInItsOutline()
        Dim f = StartMain()
        Try
            ' Only the fountain's start colour is set here; the rectangle at (500, 500) has no
            ' fill at all.
            CorelApp.ActiveLayer.CreateRectangle2(400, 400, 5, 5).Fill.Fountain.StartColor.RGBAssign(0, 255, 0)
            CorelApp.ActiveLayer.CreateRectangle2(500, 500, 5, 5)
            Drawing()
            OnMatrBit(f, Sub(d)
                            CorelApp.ActiveDocument.QueueUserClick(402, 402)
                            d.Button1.PerformClick()
                            CorelApp.ActiveDocument.QueueUserClick(500, 502)
                            ' The second pick, at (500, 502), lies on the unfilled rectangle's
                            ' left edge and replaces the first, so it is the template used.
                            d.Button1.PerformClick()
                            d.Button3.PerformClick()
                        End Sub)
            Dim copies As New List(Of Corel.Interop.CorelDRAW.Shape)
            For Each s In CorelApp.ActivePage.Shapes
                Dim x, y, w, h As Double
                s.GetBoundingBox(x, y, w, h)
                ' x < 50 keeps only copies whose box starts on the red side.
                If x < 50 Then copies.Add(s)
            Next
            Assert.Equal(50, copies.Count)
            Assert.All(copies, Sub(s)
                                   Assert.Equal(Corel.Interop.CorelDRAW.cdrFillType.cdrNoFill, s.Fill.Type)
                                   ' The copies stay unfilled and take red, the colour under them,
                                   ' as their outline.
                                   Assert.Equal(255, s.Outline.Color.RGBRed)
                               End Sub)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DraggingThePreviewScrollsIt()
        Dim f = StartMain()
        Try
            CorelApp.ActiveLayer.CreateRectangle2(0, 0, 10, 100).Fill.UniformColor.RGBAssign(0, 128, 0)
            Dim scroll As Point
            OnMatrBit(f, Sub(d)
                            ' The drag runs from (50, 500) to (40, 400); moving 100 up sets
                            ' AutoScrollPosition to (0, -100), because WinForms reports scroll
                            ' offsets as negative numbers.
                            Raise(d.PictureBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 500, 0))
                            Raise(d.PictureBox1, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 400, 0))
                            scroll = d.Panel1.AutoScrollPosition
                        End Sub)
            Assert.Equal(New Point(0, -100), scroll)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MessagesWhenNothingIsSelectedOrPicked()
        Dim f = StartMain()
        Try
            ' frmMain opens no dialog without a selection.
            Assert.Equal({"Kein Objekt ausgewählt."}, OnMatrBit(f, Nothing))
            Drawing()
            ' A click on the empty page picks nothing; refreshing exports the selection the dialog
            ' opened with; Button3 then has no template.
            Dim shown = OnMatrBit(f, Sub(d)
                                        CorelApp.ActiveDocument.QueueUserClick(200, 200)
                                        d.Button1.PerformClick()
                                        d.Button4.PerformClick()
                                        d.Button3.PerformClick()
                                    End Sub)
            ' The three messages appear in this order during the run.
            Assert.Equal({"Создать растровую шкалу", "Object is not selected!", "Предварительно создайте объект на холсте!"}, shown)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
