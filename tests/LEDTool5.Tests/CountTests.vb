''' <summary>
''' Checks the LED count window against shapes whose underscore-separated names carry a group, a
''' colour name, an RGB triple, a power and a cable length. A rectangle selection feeds the count
''' button, and frmCount's rows and totals are read inside the Answer callback while the window is
''' open. In that same callback, picking a row must reselect that row's shapes, and the export is
''' driven through a save dialog answered by SaveAs. A selection with no tagged name must give only
''' a message.
''' </summary>
Public Class CountTests

    ''' <summary>
    ''' A reply for Answer: Mono's save dialog (a CommonDialog+DialogForm) gets the path typed as its
    ''' file name and its Save button pressed; a message box gets OK; frmCount is left alone.
    ''' </summary>
    Private Shared Function SaveAs(ByVal path As String) As Action(Of Form)
        ' Mono's save dialog is recognised only by its type name, DialogForm. Any other window
        ' except frmCount is closed with OK.
        Return Sub(w)
                   If TypeOf w Is frmCount Then Return
                   If w.GetType().Name <> "DialogForm" Then
                       w.DialogResult = DialogResult.OK
                       Return
                   End If
                   ' The file name box is taken to be the first ComboBox with the DropDown style.
                   w.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   CType(w.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Each call draws count 5 x 5 rectangles at x = 10, 20, …, all inside the 0 to 100 by 0 to 10
    ''' rectangle that the tests select.
    ''' </summary>
    Private Shared Sub Tag(ByVal name As String, ByVal count As Integer)
        For i = 1 To count
            CorelApp.ActiveLayer.CreateRectangle2(i * 10, 0, 5, 5).Name = name
        Next
    End Sub

    <Fact>
    Public Sub CountListsGroupsAndColoursReselectsAPickedRowAndExportsTheTable()
        Dim f = StartMain()
        Try
            Tag("LedTool5_G1_RED_255 0 0_0.5_1", 3)
            Tag("LedTool5_G1_GREEN_0 255 0_0.2_2", 2)
            Tag("LedTool5_G2_RED_255 0 0_0.5_1", 1)
            ' This untagged shape is in the selection but must not show up in any row.
            Tag("JS9999", 1)
            CorelApp.ActivePage.SelectShapesFromRectangle(0, 0, 100, 10)
            Dim file = IO.Path.Combine(Root, "count.txt")
            ' Removes an earlier export so the read-back comes from this run.
            IO.File.Delete(file)
            Dim rows As New List(Of String), totals As String = Nothing, picked As String = Nothing
            Answer(Sub() f.LEDTrace_btn_Wait_am_Mitte.PerformClick(),
                   Sub(w)
                       Dim c = TryCast(w, frmCount)
                       If c Is Nothing Then Return
                       For Each it As ListViewItem In c.ListView1.Items
                           rows.Add(String.Join("|", it.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text)))
                       Next
                       totals = c.Label2.Text & "|" & c.Label4.Text & "|" & c.Label6.Text
                       ' Row index 1 is the G1 GREEN row, so its two shapes must become the
                       ' selection at once.
                       c.ListView1.Items(1).Selected = True
                       Dim sel = CorelApp.ActiveSelectionRange
                       picked = String.Join("|", Enumerable.Range(1, sel.Count).Select(Function(i) sel.Shapes(i).Name))
                       Answer(Sub() c.Button2.PerformClick(), SaveAs(file))
                       c.Button1.PerformClick()
                   End Sub)
            ' Qty, power and cable of one LED, total cable, total power.
            Assert.Equal({"1|G1||RED|255 0 0|3|0.5|1|3|1.5",
                          "2|G1||GREEN|0 255 0|2|0.2|2|4|0.4",
                          "3|G2||RED|255 0 0|1|0.5|1|1|0.5"}, rows)
            ' Totals: 3 + 2 + 1 = 6 LEDs, 1.5 + 0.4 + 0.5 = 2.4 W and 3 + 4 + 1 = 8 m of cable.
            ' 2.4 is formatted in the current culture.
            Assert.Equal("6|" & 2.4.ToString() & "|8", totals)
            Assert.Equal("LedTool5_G1_GREEN_0 255 0_0.2_2|LedTool5_G1_GREEN_0 255 0_0.2_2", picked)
            ' The export splits fields with the culture's list separator. The header and the
            ' second data row are compared, and that row ends in a separator, hence the trailing
            ' empty field.
            Dim sep = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
            Assert.Equal({"#", "Group ID", "Color code", "Color code description", "Qty", "Power (Watt)", "Cable", "Total Cable len (meter)", "Total Power",
                          "2", "G1", "GREEN", "0 255 0", "2", "0.2", "2", "4", "0.4", ""},
                         IO.File.ReadAllLines(file).Take(3).Where(Function(l, i) i <> 1).SelectMany(Function(l) Split(l, sep)))
            ' After the three rows come a blank line and the three total lines.
            Assert.Equal({"", "Total Leds:6", "Total cable (meter):8", "Total power (Watt):" & 2.4.ToString()}, IO.File.ReadAllLines(file).Skip(4))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CountSaysWhenNothingTaggedIsSelected()
        Dim f = StartMain()
        Try
            Tag("Plain", 1)
            Tag("JS9999", 1)
            CorelApp.ActivePage.SelectShapesFromRectangle(0, 0, 100, 10)
            ' Neither Plain nor JS9999 carries tagged data, so only the message is expected.
            Assert.Contains("No information stored inside selection.", Answer(Sub() f.LEDTrace_btn_Wait_am_Mitte.PerformClick()))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
