' Drives a CorelDRAW-hosted window for sign lettering. frmMain_Load picks a unit label and step
' sizes from the active document's horizontal ruler unit, sets the document to that unit, then
' fills the combo boxes from resource strings and from the XML file at strFilePath, converting
' stored millimetre values into that unit. Setting cmbCustomCat.SelectedIndex during load sets off
' a chain: the category handler fills cmbCustomSize, and selecting its first size fills txt_X and
' txt_Y. docXmlDoc, strFilePath, UnitBackup and StrPublic are shared by these steps. The form and
' several panels drag the window through the shared X/Y offset.
Imports System.Xml
Imports Corel.Interop.CorelDRAW

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' XML document that the load, category and size handlers each reload from strFilePath before
    ''' reading, so every read sees the file's current contents.
    ''' </summary>
    Dim docXmlDoc As XmlDocument
    Dim strFilePath As String
    ''' <summary>
    ''' Step for the ten size up-down controls, chosen in frmMain_Load from the ruler unit, e.g. 0.1
    ''' for centimetres.
    ''' </summary>
    Dim CustomSizeIncrement As Decimal
    ''' <summary>
    ''' Step for nmdEsHStart only, chosen per ruler unit alongside CustomSizeIncrement.
    ''' </summary>
    Dim CustomPosIncrement As Single
    Dim SignHeight As Double
    ''' <summary>
    ''' Form height divided by 350, rounded by CShort to the nearest whole number with ties to even,
    ''' e.g. 525 gives 1.5, which becomes 2.
    ''' </summary>
    Dim SignLetterArea As Short
    Dim SignLetterEntry As Short
    ''' <summary>
    ''' MousePoint, X and Y are shared by every drag handler: X and Y hold the cursor's offset from
    ''' the form's top-left corner, taken at mouse down.
    ''' </summary>
    Dim MousePoint As Point
    Dim X As Integer
    Dim Y As Integer

    ''' <summary>
    ''' Both coordinate boxes pass each keystroke through CheckInputNumber, so they follow the same
    ''' input rule.
    ''' </summary>
    Private Sub txt_X_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_X.KeyPress
        CheckInputNumber(txt_X, e)
    End Sub

    Private Sub txt_Y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Y.KeyPress
        CheckInputNumber(txt_Y, e)
    End Sub

#Region "Window drag"
    ''' <summary>
    ''' Records where inside the window the cursor grabbed it. Example: form at (100,50) and cursor
    ''' at (130,60) give X=30 and Y=10.
    ''' </summary>
    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        Me.X = MousePosition.X - Location.X
        Me.Y = MousePosition.Y - Location.Y
    End Sub

    ''' <summary>
    ''' While the left button is held, places the form at the cursor minus the grab offset, so the
    ''' grabbed point stays under the cursor. Continuing the example, cursor (200,90) moves the form
    ''' to (170,80).
    ''' </summary>
    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            MousePoint = MousePosition
            MousePoint.X = MousePoint.X - X
            MousePoint.Y = MousePoint.Y - Y
            Location = MousePoint
        End If
    End Sub

    ''' <summary>
    ''' Location here is the form's, not the panel's, so dragging a panel moves the whole window.
    ''' These pnlWeight handlers have no Handles clause and run only when attached with AddHandler.
    ''' </summary>
    Private Sub pnlWeight_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.X = MousePosition.X - Location.X
        Me.Y = MousePosition.Y - Location.Y
    End Sub

    Private Sub pnlWeight_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            MousePoint = MousePosition
            MousePoint.X = MousePoint.X - X
            MousePoint.Y = MousePoint.Y - Y
            Location = MousePoint
        End If
    End Sub

    ''' <summary>
    ''' Mouse down on this panel writes the same X/Y offset used by the form's own move handler.
    ''' </summary>
    Private Sub pnlCategory_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pnlCategory.MouseDown
        Me.X = MousePosition.X - Location.X
        Me.Y = MousePosition.Y - Location.Y
    End Sub

    Private Sub pnlCategory_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pnlCategory.MouseMove
        If e.Button = MouseButtons.Left Then
            MousePoint = MousePosition
            MousePoint.X = MousePoint.X - X
            MousePoint.Y = MousePoint.Y - Y
            Location = MousePoint
        End If
    End Sub

    Private Sub pnlJob_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.X = MousePosition.X - Location.X
        Me.Y = MousePosition.Y - Location.Y
    End Sub

    Private Sub pnlJob_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            MousePoint = MousePosition
            MousePoint.X = MousePoint.X - X
            MousePoint.Y = MousePoint.Y - Y
            Location = MousePoint
        End If
    End Sub

    Private Sub pnlLogout_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.X = MousePosition.X - Location.X
        Me.Y = MousePosition.Y - Location.Y
    End Sub

    Private Sub pnlLogout_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            MousePoint = MousePosition
            MousePoint.X = MousePoint.X - X
            MousePoint.Y = MousePoint.Y - Y
            Location = MousePoint
        End If
    End Sub

    Private Sub pnlMenu_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Me.X = MousePosition.X - Location.X
        Me.Y = MousePosition.Y - Location.Y
    End Sub

    Private Sub pnlMenu_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            MousePoint = MousePosition
            MousePoint.X = MousePoint.X - X
            MousePoint.Y = MousePoint.Y - Y
            Location = MousePoint
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Any error jumps to Err_Routine and exits quietly; e.Cancel is never set, so closing always
    ''' proceeds.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error GoTo Err_Routine
        ' Only when CorelDRAW is visible does it turn Optimization off and events on, then refresh
        ' the application and active window so the drawing is repainted in that state.
        If CorelDRAW.Application.Visible Then
            With CorelDRAW
                .Optimization = False
                .EventsEnabled = True
            End With
            CorelDRAW.Application.Refresh()
            CorelDRAW.ActiveWindow.Refresh()
        End If
Err_Routine:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Owner-drawn item: the icon is ImageList1's image at the item's own index, so the image list
    ''' must keep the item order added in frmMain_Load. The text starts 20 pixels in to clear the
    ''' icon drawn at left+3. Index -1 gets only a background.
    ''' </summary>
    Private Sub cmbFirstLetter_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbFirstLetter.DrawItem
        ' With Resume Next, a missing image skips only the DrawImage call, and the text and focus
        ' rectangle are still drawn.
        On Error Resume Next
        e.DrawBackground()
        If e.Index <> -1 Then
            e.Graphics.DrawImage(ImageList1.Images(e.Index), e.Bounds.Left + 3, e.Bounds.Top + 1)
            Using textBrush As New SolidBrush(e.ForeColor)
                e.Graphics.DrawString(cmbFirstLetter.Items(e.Index).ToString(), e.Font, textBrush, New RectangleF(e.Bounds.X + 20, e.Bounds.Y + 3, e.Bounds.Width, e.Bounds.Height))
            End Using
            e.DrawFocusRectangle()
        End If
    End Sub

    ''' <summary>
    ''' Gives every item the image list's image size. WinForms raises MeasureItem only when DrawMode
    ''' is OwnerDrawVariable.
    ''' </summary>
    Private Sub cmbFirstLetter_MeasureItem(ByVal sender As Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs) Handles cmbFirstLetter.MeasureItem
        On Error Resume Next
        e.ItemHeight = ImageList1.ImageSize.Height
        e.ItemWidth = ImageList1.ImageSize.Width
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Each ruler unit sets four things together: the unit label StrPublic, the size step,
            ' the position step and UnitBackup. Any unit not listed falls back to the millimetre
            ' settings.
            Select Case CorelDRAW.ActiveDocument.Rulers.HUnits
                Case cdrUnit.cdrMillimeter
                    StrPublic = LoadResString(1016479589)
                    CustomSizeIncrement = 1
                    CustomPosIncrement = 0.025
                    UnitBackup = cdrUnit.cdrMillimeter
                Case cdrUnit.cdrCentimeter
                    StrPublic = LoadResString(1016471768)
                    CustomSizeIncrement = 0.1
                    CustomPosIncrement = 0.003
                    UnitBackup = cdrUnit.cdrCentimeter
                Case cdrUnit.cdrMeter
                    StrPublic = LoadResString(1016471715)
                    CustomSizeIncrement = 0.001
                    CustomPosIncrement = 0.001
                    UnitBackup = cdrUnit.cdrMeter
                Case cdrUnit.cdrInch
                    StrPublic = LoadResString(1016471723)
                    CustomSizeIncrement = 0.04
                    CustomPosIncrement = 0.001
                    UnitBackup = cdrUnit.cdrInch
                Case cdrUnit.cdrFoot
                    StrPublic = LoadResString(1016471730)
                    CustomSizeIncrement = 0.004
                    CustomPosIncrement = 0.001
                    UnitBackup = cdrUnit.cdrFoot
                Case cdrUnit.cdrYard
                    StrPublic = LoadResString(1016471685)
                    CustomSizeIncrement = 0.001
                    CustomPosIncrement = 0.001
                    UnitBackup = cdrUnit.cdrYard
                Case Else
                    StrPublic = LoadResString(1016479589)
                    CustomSizeIncrement = 1
                    CustomPosIncrement = 0.025
                    UnitBackup = cdrUnit.cdrMillimeter
            End Select
            ' Form width over 404, rounded by CShort with ties to even, e.g. a width of 1010 gives
            ' 2.5 and so 2.
            SignLetterEntry = CShort(Me.Width / 404)
            SignLetterArea = CShort(Me.Height / 350)
            ' The window title depends only on the Boolean from IsVlastnik.
            If IsVlastnik() Then
                Me.Text = LoadResString(1016471755)
            Else
                Me.Text = LoadResString(1016471692)
            End If
            ' Must run before the ToUnits calls below and in the category handler. They pass
            ' cdrMillimeter as the source unit, so stored millimetre values come out in
            ' UnitBackup.
            CorelDRAW.ActiveDocument.Unit = UnitBackup
            'Inicializovanie mer pre velkost a polohu pisma
            nmdFToXSize.Increment = CustomSizeIncrement
            nmdLToXSize.Increment = CustomSizeIncrement
            nmd0ToXSize.Increment = CustomSizeIncrement
            nmdSTpToXSize.Increment = CustomSizeIncrement
            nmdEToXSize.Increment = CustomSizeIncrement
            nmdSePToXSize.Increment = CustomSizeIncrement
            nmdKoToXSize.Increment = CustomSizeIncrement
            nmdKuToXSize.Increment = CustomSizeIncrement
            nmdJaToXSize.Increment = CustomSizeIncrement
            nmdPeToXSize.Increment = CustomSizeIncrement
            'POSITION INCREMENT
            nmdEsHStart.Increment = CustomPosIncrement
            ' Ten boxes show the bare unit label; numMThird gets a resource prefix before it.
            numXFirstLetter.Text = StrPublic
            numXLastLetter.Text = StrPublic
            numX0.Text = StrPublic
            numSXThirdp.Text = StrPublic
            numXE.Text = StrPublic
            numSeXPeriod.Text = StrPublic
            numKoma.Text = StrPublic
            numKuHU.Text = StrPublic
            numJunior.Text = StrPublic
            numPee.Text = StrPublic
            numMThird.Text = LoadResString(1016471653) & StrPublic
            ' Categories are the children of the document element's first child, added in document
            ' order. Index k in cmbCustomCat therefore matches ChildNodes(k), which the category
            ' and size handlers rely on.
            docXmlDoc.Load(strFilePath)
            Dim rootNode As System.Xml.XmlNode = docXmlDoc.DocumentElement.FirstChild
            Dim k As Integer
            cmbCustomCat.Items.Clear()

            For k = 0 To rootNode.ChildNodes.Count - 1
                cmbCustomCat.Items.Add(rootNode.ChildNodes(k).InnerText)
            Next
            ' Raises cmbCustomCat_SelectedValueChanged here, before the lists below exist. If the
            ' XML has no categories, this line throws, the Catch shows the message, and every
            ' later step of Load is skipped.
            cmbCustomCat.SelectedIndex = 0
            cmbInputMode.Items.Clear()
            cmbInputMode.Items.Add(LoadResString(1016471658))
            cmbInputMode.Items.Add(LoadResString(1016471620))
            ' Raises the input-mode handler, which shows PnlNumeric for index 0.
            cmbInputMode.SelectedIndex = 0
            cmbFontFamily.Items.Clear()
            cmbFontFamily.Items.Add(LoadResString(1016471644))
            cmbFontFamily.Items.Add(LoadResString(1016471592))
            cmbFontFamily.Items.Add(LoadResString(1016471557))
            cmbFontFamily.Items.Add(LoadResString(1016471561))
            cmbFontFamily.SelectedIndex = 0

            cmbFirstLetter.Items.Clear()
            cmbFirstLetter.Items.Add(LoadResString(1016479484))
            cmbFirstLetter.Items.Add(LoadResString(1016479394))
            cmbFirstLetter.Items.Add(LoadResString(1016479430))
            cmbFirstLetter.Items.Add(LoadResString(1016479434))
            cmbFirstLetter.Items.Add(LoadResString(1016479455))
            cmbFirstLetter.Items.Add(LoadResString(1016479409))
            cmbFirstLetter.Items.Add(LoadResString(1016479364))
            ' Raises the colour handler, so pnlCategory starts red for index 0.
            cmbFirstLetter.SelectedIndex = 0
            ' Three pixels taller than the icon, leaving room for the text drawn 3 pixels below
            ' the item top.
            cmbFirstLetter.ItemHeight = ImageList1.ImageSize.Height + 3

            ' The element is looked up by name on the document element; its text is parsed by
            ' LoadData, then CDbl.
            SignHeight = CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472037)).InnerText))

            ' The ten size controls take their values from three stored elements in a repeating
            ' cycle, each converted from millimetres and rounded to 3 places. Example: 25 mm with
            ' the unit set to centimetres gives 2.5. A value outside a control's Minimum/Maximum
            ' throws, and the Catch skips the remaining assignments.
            nmdSePToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472042)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmdEToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472060)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmdSTpToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472002)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmdJaToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472042)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmdKuToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472060)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmdKoToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472002)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmdFToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472042)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmdLToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472060)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmd0ToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472002)).InnerText)), cdrUnit.cdrMillimeter), 3))
            nmdPeToXSize.Value = CDec(Math.Round(CorelDRAW.ActiveDocument.ToUnits(CDbl(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472060)).InnerText)), cdrUnit.cdrMillimeter), 3))
            ' numPeX takes the stored value with no unit conversion.
            numPeX.Value = CDec(LoadData(docXmlDoc.DocumentElement(LoadResString(1016472019)).InnerText))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Two separate checks: index 0 shows PnlNumeric, index 1 shows Panel1, and any other index
    ''' leaves both panels as they were.
    ''' </summary>
    Private Sub cmbInputMode_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbInputMode.SelectedValueChanged
        If cmbInputMode.SelectedIndex = 0 Then
            PnlNumeric.Visible = True
            Panel1.Visible = False
        End If
        If cmbInputMode.SelectedIndex = 1 Then
            Panel1.Visible = True
            PnlNumeric.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' While checked, locks the font family, bold option and nmdKoToXSize so they cannot be edited.
    ''' </summary>
    Private Sub chkAutoMaintain_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoMaintain.CheckedChanged
        If chkAutoMaintain.Checked Then
            cmbFontFamily.Enabled = False
            chkBold.Enabled = False
            nmdKoToXSize.Enabled = False
        Else
            cmbFontFamily.Enabled = True
            chkBold.Enabled = True
            nmdKoToXSize.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies nmdLToXSize into nmd0ToXSize once, when the box is checked. Later changes to
    ''' nmdLToXSize are not followed here.
    ''' </summary>
    Private Sub chkSizeAutoMaintain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSizeAutoMaintain.CheckedChanged
        If chkSizeAutoMaintain.Checked Then
            nmd0ToXSize.Enabled = False
            nmd0ToXSize.Value = nmdLToXSize.Value
        Else
            nmd0ToXSize.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the same event and writes the same value as the handler above, so in either order
    ''' nmd0ToXSize ends equal to nmdLToXSize.
    ''' </summary>
    Private Sub chkSizeAutoMaintain_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSizeAutoMaintain.CheckedChanged
        If chkSizeAutoMaintain.Checked Then
            nmd0ToXSize.Value = nmdLToXSize.Value
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for another pair: when checked, nmdSTpToXSize is locked and set to nmdEToXSize.
    ''' </summary>
    Private Sub chkXFSAutoMaintain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkXFSAutoMaintain.CheckedChanged
        If chkXFSAutoMaintain.Checked Then
            nmdSTpToXSize.Enabled = False
            nmdSTpToXSize.Value = nmdEToXSize.Value
        Else
            nmdSTpToXSize.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A click also toggles Checked and raises CheckedChanged, so this copy repeats the same value.
    ''' </summary>
    Private Sub chkXFSAutoMaintain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkXFSAutoMaintain.Click
        If chkXFSAutoMaintain.Checked Then
            nmdSTpToXSize.Value = nmdEToXSize.Value
        End If
    End Sub

    ''' <summary>
    ''' The four buttons act as tabs: each shows its own panel, hides the other three, marks itself
    ''' LightYellow, resets the rest to the Control colour and enables btnPrint.
    ''' </summary>
    Private Sub btnStandartStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStandartStart.Click
        pnlChargeOnStList.Visible = True
        pnlConnectToDataBase.Visible = False
        pnlPriceList.Visible = False
        pnlUploadData.Visible = False
        btnStandartStart.BackColor = System.Drawing.Color.LightYellow
        btnConnectToDataBase.BackColor = SystemColors.Control
        btnPriceList.BackColor = SystemColors.Control
        btnUploadData.BackColor = SystemColors.Control
        btnPrint.Enabled = True
    End Sub

    ''' <summary>
    ''' frmPrint is positioned after Show, under btnConnectToDataBase. Example: parent origin
    ''' (300,200), panel Left 5, button Left 10 and Bottom 40 give (315,266).
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        frmPrint.Show()
        Dim btnprintLeft As Long
        Dim ThisFormLeft As Long
        Dim btnprintTop As Long
        Dim ThisFormTop As Long

        ThisFormLeft = pnlConnectToDataBase.Parent.PointToScreen(Point.Empty).X
        ThisFormTop = btnConnectToDataBase.Parent.PointToScreen(Point.Empty).Y

        ' Converts to screen position from the screen position of the box that holds the panel and
        ' the button (which follows the window's scrolling), plus the panel's and the button's left
        ' edges. Top uses the button's bottom edge plus 26 pixels.
        btnprintLeft = btnConnectToDataBase.Left + pnlConnectToDataBase.Left
        btnprintTop = btnConnectToDataBase.Bottom
        frmPrint.Left = ThisFormLeft + btnprintLeft + 0
        frmPrint.Top = ThisFormTop + btnprintTop + 26
    End Sub

    Private Sub btnPriceList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPriceList.Click
        pnlChargeOnStList.Visible = False
        pnlConnectToDataBase.Visible = False
        pnlPriceList.Visible = True
        pnlUploadData.Visible = False
        btnPriceList.BackColor = System.Drawing.Color.LightYellow
        btnStandartStart.BackColor = SystemColors.Control
        btnConnectToDataBase.BackColor = SystemColors.Control
        btnUploadData.BackColor = SystemColors.Control
        btnPrint.Enabled = True
    End Sub

    Private Sub btnUploadData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUploadData.Click
        pnlChargeOnStList.Visible = False
        pnlConnectToDataBase.Visible = False
        pnlPriceList.Visible = False
        pnlUploadData.Visible = True
        btnUploadData.BackColor = System.Drawing.Color.LightYellow
        btnStandartStart.BackColor = SystemColors.Control
        btnConnectToDataBase.BackColor = SystemColors.Control
        btnPriceList.BackColor = SystemColors.Control
        btnPrint.Enabled = True
    End Sub

    Private Sub cmbCustomCat_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCustomCat.SelectedValueChanged
        Try
            Dim SignNodeList As String
            Dim node As String
            Dim nodeList() As String
            Dim SignNodeCustomList As String
            Dim nodeCustomList() As String
            Dim SignNodeCustom As String
            Dim Smat As Integer

            ' Reloads the file and reapplies UnitBackup before converting, so the sizes match the
            ' unit set at load.
            docXmlDoc.Load(strFilePath)
            CorelDRAW.ActiveDocument.Unit = UnitBackup
            Smat = cmbCustomCat.SelectedIndex
            cmbCustomSize.Items.Clear()
            ' Categories 0 and 6 use one size list: the attribute text is split on a resource
            ' separator, and each part is converted from millimetres and rounded to 3 places.
            ' Example: parts 500 and 800 with centimetres give 50 and 80.
            If cmbCustomCat.SelectedIndex = 0 Or cmbCustomCat.SelectedIndex = 6 Then
                SignNodeList = docXmlDoc.DocumentElement.FirstChild.ChildNodes(Smat).Attributes.GetNamedItem(LoadResString(1016475784)).InnerText
                nodeList = Split(SignNodeList, LoadResString(1016478267))
                For Each node In nodeList
                    cmbCustomSize.Items.Add(System.Math.Round(CorelDRAW.ActiveDocument.ToUnits(LoadData(node), cdrUnit.cdrMillimeter), 3))
                Next node
                cmbCustomSize.SelectedIndex = 0 'the sequence is important for changing text in lbltext label
                ' This label caption and the disabled nmdMThird mark the single-size categories.
                Label11.Text = LoadResString(1016471974) & StrPublic & LoadResString(1016471985)
                nmdMThird.Enabled = False
            End If

            ' Categories 1 to 5 pair two attribute lists by position, each item joining both
            ' values with a resource string. An index of 7 or more matches neither branch and
            ' leaves cmbCustomSize empty.
            If cmbCustomCat.SelectedIndex > 0 And _
                cmbCustomCat.SelectedIndex < 6 Then
                SignNodeCustomList = _
                docXmlDoc.DocumentElement.FirstChild.ChildNodes(Smat).Attributes.GetNamedItem(LoadResString(1016475770)).InnerText
                SignNodeCustom = _
                    docXmlDoc.DocumentElement.FirstChild.ChildNodes(Smat).Attributes.GetNamedItem(LoadResString(1016475714)).InnerText
                nodeCustomList = Split(SignNodeCustomList, LoadResString(1016478267))
                Dim k As Integer = 0
                For Each node In nodeCustomList
                    ' Re-splits the second list for each item and takes position k. A second list
                    ' shorter than the first throws, and the Catch reports it.
                    Dim Lenght As String = Split(SignNodeCustom, LoadResString(1016478267))(k)
                    cmbCustomSize.Items.Add(System.Math.Round(CorelDRAW.ActiveDocument.ToUnits(LoadData(node), cdrUnit.cdrMillimeter), 3) & LoadResString(1016471995) & System.Math.Round(CorelDRAW.ActiveDocument.ToUnits(LoadData(Lenght), cdrUnit.cdrMillimeter), 3))
                    k = k + 1
                Next node

                ' Raises cmbCustomSize_SelectedValueChanged, which reads
                ' cmbCustomCat.SelectedIndex, already updated by this point.
                cmbCustomSize.SelectedIndex = 0 'the sequence is important for changing text in lbltext label
                Label11.Text = LoadResString(1016471949) & StrPublic & LoadResString(1016471985)
                nmdMThird.Enabled = True
            End If
            ' Copies the category text into cmbFontSize.
            cmbFontSize.Text = cmbCustomCat.Text

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub cmbFirstLetter_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFirstLetter.SelectedValueChanged
        ' The colour is chosen by position, so the order of items added in frmMain_Load fixes each
        ' colour. Index -1 keeps the current colour.
        If cmbFirstLetter.SelectedIndex = 0 Then
            pnlCategory.BackColor = System.Drawing.Color.Red
        End If
        If cmbFirstLetter.SelectedIndex = 1 Then
            pnlCategory.BackColor = System.Drawing.Color.Orange
        End If
        If cmbFirstLetter.SelectedIndex = 2 Then
            pnlCategory.BackColor = System.Drawing.Color.Green
        End If
        If cmbFirstLetter.SelectedIndex = 3 Then
            pnlCategory.BackColor = System.Drawing.Color.Blue
        End If
        If cmbFirstLetter.SelectedIndex = 4 Then
            pnlCategory.BackColor = System.Drawing.Color.Yellow
        End If
        If cmbFirstLetter.SelectedIndex = 5 Then
            pnlCategory.BackColor = System.Drawing.Color.Violet
        End If
        If cmbFirstLetter.SelectedIndex = 6 Then
            pnlCategory.BackColor = System.Drawing.Color.White
        End If
    End Sub

    Private Sub cmbCustomSize_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbCustomSize.SelectedValueChanged
        Try
            Dim SignNodeSizeYList As String
            Dim SignNodeSizeXList As String
            Dim NodeSizeY As String
            Dim NodeSizeX As String
            ' The size index selects within the category's X and Y lists, which must each be at
            ' least as long as the list that filled cmbCustomSize.
            Dim SizeIndex As Integer = cmbCustomSize.SelectedIndex
            Dim Smat As Integer = cmbCustomCat.SelectedIndex

            docXmlDoc.Load(strFilePath)
            SignNodeSizeXList = _
               docXmlDoc.DocumentElement.FirstChild.ChildNodes(Smat).Attributes.GetNamedItem(LoadResString(1016475792)).InnerText
            ' X and Y come from separate attributes split on the same separator as the category
            ' lists and read at the same position. An index of -1 or past the end throws into the
            ' Catch.
            NodeSizeX = Split(SignNodeSizeXList, LoadResString(1016478267))(SizeIndex)
            SignNodeSizeYList = _
               docXmlDoc.DocumentElement.FirstChild.ChildNodes(Smat).Attributes.GetNamedItem(LoadResString(1016475800)).InnerText
            NodeSizeY = Split(SignNodeSizeYList, LoadResString(1016478267))(SizeIndex)
            ' Both values pass through LoadData before being shown.
            txt_X.Text = LoadData(NodeSizeX)
            txt_Y.Text = LoadData(NodeSizeY)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btnSetFont_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetFont.Click
        ' ShowDialog blocks until ConfigureForm closes. Then the frmEdit default instance is
        ' cleared, so the next access to My.Forms.frmEdit creates a new one.
        ConfigureForm.ShowDialog()
        My.Forms.frmEdit = Nothing
    End Sub
End Class
