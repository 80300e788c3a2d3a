Imports System.Reflection

Public Class SignLetterTests

    ''' <summary>Presses btnSetFont and runs work on frmEdit from its own message loop; every message is answered.</summary>
    Private Shared Function OnEditor(ByVal f As frmMain, ByVal work As Action(Of frmEdit)) As List(Of String)
        ' btnUploadData is pressed first, which shows pnlUploadData, before btnSetFont opens
        ' frmEdit.
        f.btnUploadData.PerformClick()
        Return OnDialog(Of frmEdit)(Sub() f.btnSetFont.PerformClick(), work)
    End Function

    ''' <summary>Types a key into a control as a user would; True when the control refused it.</summary>
    Private Shared Function Refused(ByVal c As Control, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        c.GetType().GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
        ' The key is refused when the control's handler sets Handled.
        Return e.Handled
    End Function

    ''' <summary>Presses frmEdit's button that shows the text.</summary>
    Private Shared Sub Press(ByVal d As frmEdit, ByVal text As String)
        ' Single fails unless exactly one button shows that caption.
        d.Controls.OfType(Of Button)().Single(Function(b) b.Text = text).PerformClick()
    End Sub

    <Fact>
    Public Sub PanelSwitchesShowTheirPanelHighlightTheirButtonAndPlaceThePrintPopup()
        Dim f = StartMain()
        Try
            f.btnPriceList.PerformClick()
            ' Each panel button shows its panel and hides the one shown before, colours itself
            ' LightYellow and sets the other buttons back to Control.
            Assert.True(f.pnlPriceList.Visible)
            Assert.False(f.pnlChargeOnStList.Visible)
            Assert.Equal(System.Drawing.Color.LightYellow, f.btnPriceList.BackColor)
            Assert.Equal(SystemColors.Control, f.btnStandartStart.BackColor)
            f.btnUploadData.PerformClick()
            Assert.True(f.pnlUploadData.Visible)
            Assert.False(f.pnlPriceList.Visible)
            f.btnStandartStart.PerformClick()
            Assert.True(f.pnlChargeOnStList.Visible)
            Assert.Equal(System.Drawing.Color.LightYellow, f.btnStandartStart.BackColor)
            Assert.Equal(SystemColors.Control, f.btnUploadData.BackColor)
            Assert.True(f.btnPrint.Enabled)
            f.cmbInputMode.SelectedIndex = 1
            ' Input mode 1 shows Panel1 and hides PnlNumeric; mode 0 shows PnlNumeric again.
            Assert.True(f.Panel1.Visible)
            Assert.False(f.PnlNumeric.Visible)
            f.cmbInputMode.SelectedIndex = 0
            Assert.True(f.PnlNumeric.Visible)
            f.btnPrint.PerformClick()
            Dim p = Application.OpenForms.OfType(Of frmPrint)().Single()
            Assert.True(p.Visible)
            Dim b = f.btnPrint.PointToScreen(Point.Empty)
            ' The print popup opens 26 px below the button's bottom edge, with its left side
            ' within the button's width.
            Assert.InRange(p.Left, b.X, b.X + f.btnPrint.Width)
            Assert.Equal(b.Y + f.btnPrint.Height + 26, p.Top)
            p.Close()
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AutoMaintainBoxesLockAndCopyTheirFields()
        Dim f = StartMain()
        Try
            f.nmdLToXSize.Value = 12
            f.chkSizeAutoMaintain.Checked = True
            ' Checking an auto-maintain box locks the field it drives and copies the source field
            ' into it: 12 into nmd0ToXSize, 7 into nmdSTpToXSize.
            Assert.False(f.nmd0ToXSize.Enabled)
            Assert.Equal(12D, f.nmd0ToXSize.Value)
            f.chkSizeAutoMaintain.Checked = False
            Assert.True(f.nmd0ToXSize.Enabled)
            f.nmdEToXSize.Value = 7
            f.chkXFSAutoMaintain.Checked = True
            Assert.False(f.nmdSTpToXSize.Enabled)
            Assert.Equal(7D, f.nmdSTpToXSize.Value)
            f.chkAutoMaintain.Checked = True
            ' chkAutoMaintain locks the font family, bold and nmdKoToXSize together.
            Assert.False(f.cmbFontFamily.Enabled Or f.chkBold.Enabled Or f.nmdKoToXSize.Enabled)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FirstLetterIndexColoursTheSwatch()
        Dim f = StartMain()
        Try
            Assert.Equal(7, f.cmbFirstLetter.Items.Count)
            f.cmbFirstLetter.SelectedIndex = 3
            ' First-letter index 3 of the 7 entries colours the swatch blue.
            Assert.Equal(System.Drawing.Color.Blue, f.pnlCategory.BackColor)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SizeFieldsTakeDigitsAndOneSeparator()
        Dim f = StartMain()
        Try
            ' The first character of the current culture's decimal separator is the one the fields
            ' accept.
            Dim sep = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
            Assert.False(Refused(f.txt_X, "5"c))
            Assert.True(Refused(f.txt_X, "a"c))
            Assert.False(Refused(f.txt_X, sep))
            f.txt_X.Text = "1" & sep
            ' Once the text holds a separator, a second one is refused; txt_Y refuses a minus
            ' sign.
            Assert.True(Refused(f.txt_X, sep))
            Assert.True(Refused(f.txt_Y, "-"c))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CodeTableShowsTheDocumentUnitAndSavesMillimetres()
        ' The ruler is set to centimetres before frmMain is built, so the form must be created
        ' here instead of through StartMain.
        StartHost().ActiveDocument.Rulers.HUnits = Corel.Interop.CorelDRAW.cdrUnit.cdrCentimeter
        Dim f As New frmMain
        Answer(Sub() f.Show())
        Try
            Dim rows As New List(Of String)
            Dim shown = OnEditor(f, Sub(d)
                                        d.ComboBox1.SelectedIndex = 1
                                        ' ComboBox1 chooses the table that the grid shows; rows
                                        ' are read as their cell values joined by spaces.
                                        rows.Add(String.Join(" ", d.DataGridView1.Rows(1).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
                                        d.ComboBox1.SelectedIndex = 0
                                        rows.Add(String.Join(" ", d.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
                                        Dim g = d.DataGridView1
                                        g.CurrentCell = g.Rows(1).Cells(0)
                                        g.BeginEdit(True)
                                        ' 17.5 cm is typed in the current culture's format; moving
                                        ' to row 2 ends the edit, and it is saved as 175 mm.
                                        g.EditingControl.Text = (17.5).ToString()
                                        g.CurrentCell = g.Rows(2).Cells(0)
                                        Press(d, "Guardar")
                                    End Sub)
            ' Shown in centimetres: Ref 2's second row (150|75 mm), then Ref 1's first (100 mm).
            Assert.Equal({"15 " & (7.5).ToString() & " 2 15", "10 1 10"}, rows)
            Assert.Equal("Delete", shown.Last())
            Dim saved As New Xml.XmlDocument
            saved.Load(SettingsPath)
            Dim ref1 = saved.DocumentElement.FirstChild.ChildNodes(0)
            ' The first stored table holds the edited row as "100|175|200", in millimetres.
            Assert.Equal("100|175|200", ref1.Attributes("Values").Value)
            Assert.Equal("1|2|3", ref1.Attributes("Texts").Value)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CodeTableRefusesLettersAndSavingNoRowsAndReloads()
        Dim f = StartMain()
        Try
            Dim counts As New List(Of Integer), letter As Boolean
            Dim shown = OnEditor(f, Sub(d)
                                        Dim g = d.DataGridView1
                                        g.CurrentCell = g.Rows(0).Cells(1)
                                        g.BeginEdit(True)
                                        ' A letter typed into the grid's editing control is
                                        ' refused.
                                        letter = Refused(g.EditingControl, "x"c)
                                        g.EndEdit()
                                        For i = 1 To 3
                                            g.CurrentCell = g.Rows(0).Cells(0)
                                            ' Button1 removes the current row, so three presses on
                                            ' row 0 leave only the grid's new row.
                                            d.Button1.PerformClick()
                                        Next
                                        counts.Add(g.RowCount)
                                        Press(d, "Guardar")
                                        Press(d, "Repor")
                                        ' After saving with no rows is refused, Repor reloads the
                                        ' three rows, and the grid shows 4 rows including the new
                                        ' row.
                                        counts.Add(g.RowCount)
                                    End Sub)
            Assert.Equal("Não existem Linhas para serem escritas!", shown.Last())
            Assert.True(letter)
            ' Three rows removed leave only the new row; Repor loads them again.
            Assert.Equal({1, 4}, counts)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
