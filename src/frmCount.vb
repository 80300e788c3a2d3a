' Counts the tagged shapes in the current drawing selection, grouping them into rows by the fields
' encoded in each shape's name. The load handler fills a list view with per-row quantity,
' per-shape power and cable, and row totals, and it fills three labels with grand totals. The
' export button writes those rows and totals to a text file. Selecting a row reselects the
' matching shapes. The load handler stores srF and fixes the column order, and the later handlers
' rely on both.
Imports Corel.Interop.CorelDRAW

Public Class frmCount

    ''' <summary>
    ''' Holds the selection as it was when the form loaded; it is used only as the range to search.
    ''' </summary>
    Dim sr As ShapeRange
    ''' <summary>
    ''' Holds the tagged shapes found at load, which the row-selection handler searches again later.
    ''' </summary>
    Dim srF As ShapeRange

    Private Sub frmCount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The normal path also falls through into errorh, so the cursor, redraw and events are
        ' restored whether or not the count fails; a failure is shown.
        On Error GoTo errorh

        sr = cd.ActiveSelectionRange

        ' Searches the selection for the name "LedTool5_"; an empty result shows a warning and
        ' leaves the list empty.
        srF = sr.Shapes.FindShapes(,,, "LedTool5_")

        If srF.Shapes.Count = 0 Then
            MsgBox("No information stored inside selection.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        Else

            cd.Optimization = True
            cd.EventsEnabled = False

            ' Narrows the active selection to the tagged shapes, so the loop below consumes only
            ' them.
            srF.CreateSelection()

            Dim f As Integer = 0

            Dim Titolo As String
            Dim Strin As String
            Dim objInfo As String
            Dim currUnit As String

            ' Subitem indexes follow this column order: 0 is #, 1 is group, 2 is the colour
            ' swatch, 3 is the colour code, 4 is the description, 5 is the quantity, 6 is the
            ' power, 7 is the cable, 8 is the total cable and 9 is the total power; export and
            ' reselection read by these indexes.
            ListView1.Columns.Add("#", 30, HorizontalAlignment.Center)
            ListView1.Columns.Add("Group ID", 80, HorizontalAlignment.Center)
            ListView1.Columns.Add("", 20, HorizontalAlignment.Center)
            ListView1.Columns.Add("Color code", 70, HorizontalAlignment.Center)
            ListView1.Columns.Add("Color code description" + strCrLf + "(R G B)", 100, HorizontalAlignment.Center)
            ListView1.Columns.Add("Qty", 50, HorizontalAlignment.Center)
            ListView1.Columns.Add("Power (Watt)", 50, HorizontalAlignment.Center)
            ListView1.Columns.Add("Cable", 50, HorizontalAlignment.Center)
            ListView1.Columns.Add("Total Cable", 70, HorizontalAlignment.Center)
            ListView1.Columns.Add("Total Power", 70, HorizontalAlignment.Center)

            Dim LedxGroupTOT As Double = 0
            Dim CableTOT As Double
            Dim CableRow As Double
            Dim WattTOT As Double = 0
            Dim WattRow As Double = 0

            CableRow = 0
            CableTOT = 0

            Me.Cursor = Cursors.WaitCursor

            ' Each pass turns the shapes that share the first selected shape's name prefix into
            ' one row, then drops them from the selection until nothing is left.
            Do While cd.ActiveDocument.SelectionInfo.Count > 0

                ' The name is split on "_": field 1 is the group, 2 the colour code, 3 the
                ' description, 4 the power per shape and 5 the cable per shape; a name with fewer
                ' fields raises an error that errorh reports.
                Titolo = cd.ActiveSelection.Shapes.Item(1).Name
                Strin = Split(Titolo, "_")(1)
                objInfo = Split(Titolo, "_")(2)
                currUnit = Split(Titolo, "_")(3)

                Dim col1 As String = ConvertDecimal(Trim(Split(Titolo, "_")(4)))
                Dim col2 As String = ConvertDecimal(Trim(Split(Titolo, "_")(5)))


                ' This local sr hides the field of the same name; it matches the first four
                ' fields, so shapes whose power or cable fields differ still fall into this row.
                Dim sr As ShapeRange = cd.ActiveSelection.Shapes.FindShapes(,,, "LedTool5_" + Strin + "_" + objInfo + "_" + currUnit + "_")
                LedxGroupTOT += sr.Shapes.Count

                ' Per-shape values are multiplied by the row count, e.g. power "0.5" and cable
                ' "1.2" on 4 shapes give 2 watts and 4.8 cable for the row.
                WattRow = col1 * sr.Shapes.Count
                WattTOT += WattRow

                CableRow = col2 * sr.Shapes.Count
                CableTOT += CableRow


                'visualizzazione....

                ListView1.Items.Add(f + 1)
                ListView1.Items(f).SubItems.Add(Strin)
                ' Rows in the "NOT ASSIGNED" group get an uncoloured swatch; other rows colour
                ' subitem 2 from the colour code, which needs per-subitem styling switched on.
                If Strin = "NOT ASSIGNED" Then
                    ListView1.Items(f).SubItems.Add("")
                Else
                    ListView1.Items(f).SubItems.Add("")
                    ListView1.Items(f).UseItemStyleForSubItems = False
                    ListView1.Items(f).SubItems(2).BackColor = findcol(objInfo)
                End If

                ListView1.Items(f).SubItems.Add(objInfo)
                ListView1.Items(f).SubItems.Add(currUnit)
                ListView1.Items(f).SubItems.Add(sr.Shapes.Count.ToString())
                ListView1.Items(f).SubItems.Add(col1)
                ListView1.Items(f).SubItems.Add(col2)

                ListView1.Items(f).SubItems.Add(CableRow.ToString())
                ListView1.Items(f).SubItems.Add(WattRow.ToString())

                ' Removing the counted shapes shrinks the selection, and the loop depends on that
                ' to reach its end.
                sr.RemoveFromSelection()
                f += 1

            Loop

            Label2.Text = LedxGroupTOT
            Label4.Text = WattTOT
            Label6.Text = CableTOT

        End If


errorh:
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        If cd.Documents.Count > 0 Then
            cd.ActiveDocument.EndCommandGroup()
        End If

        Me.Cursor = Cursors.Default
        cd.Optimization = False
        cd.EventsEnabled = True

        If cd.Documents.Count > 0 Then
            cd.ActiveWindow.Refresh()
        End If

        cd.Application.Refresh()
        cd.Windows.Refresh()

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Maps an upper-case colour code to a swatch colour; any other string returns the default
    ''' Color value.
    ''' </summary>
    Function findcol(ByVal col2 As String) As System.Drawing.Color

        If col2 = "RED" Then
            findcol = System.Drawing.Color.Red
        End If
        If col2 = "GREEN" Then
            findcol = System.Drawing.Color.Green
        End If
        If col2 = "BLUE" Then
            findcol = System.Drawing.Color.Blue
        End If
        If col2 = "YELLOW" Then
            findcol = System.Drawing.Color.Yellow
        End If
        If col2 = "ORANGE" Then
            findcol = System.Drawing.Color.Orange
        End If
        If col2 = "VIOLET" Then
            findcol = System.Drawing.Color.Violet
        End If
        If col2 = "WHITE" Then
            findcol = System.Drawing.Color.White
        End If

    End Function

    ''' <summary>
    ''' Writes the list as text, with one header line, one line per row without the swatch column,
    ''' and then the three totals.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim objWriter As IO.StreamWriter
        Dim i As Integer
        Dim lngLen As Integer
        Dim Carattere As String


        'Creazione del delimitatore di colonna basato sulla 
        'configurazione regionale del sistema (es: "," o ";" o "-" etc)
        Dim ci As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        ' The field separator comes from the current culture's list separator, so the output
        ' splits correctly under the user's regional settings.
        Carattere = ci.TextInfo.ListSeparator.ToString
        lngLen = ListView1.Items.Count

        SaveFileDialog1.RestoreDirectory = True

        SaveFileDialog1.DefaultExt() = ".txt"
        SaveFileDialog1.Title = String.Empty
        SaveFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        ' Suggests the active document's name as the file name.
        SaveFileDialog1.FileName = cd.ActiveDocument.Name
        Try

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                objWriter = New IO.StreamWriter(SaveFileDialog1.FileName)

                objWriter.Write("#" & Carattere & "Group ID" & Carattere & _
                 "Color code" & Carattere & "Color code description" & Carattere & _
                 "Qty" & Carattere & "Power (Watt)" & Carattere & "Cable" & Carattere & _
                 "Total Cable len (meter)" & Carattere & "Total Power")

                ' A line break goes before each row rather than after it, and every field,
                ' including the last, is followed by the separator.
                For i = 0 To lngLen - 1
                    objWriter.WriteLine()
                    objWriter.Write(ListView1.Items.Item(i).Text & Carattere)
                    objWriter.Write(ListView1.Items.Item(i).SubItems(1).Text & Carattere)
                    objWriter.Write(ListView1.Items.Item(i).SubItems(3).Text & Carattere)
                    objWriter.Write(ListView1.Items.Item(i).SubItems(4).Text & Carattere)
                    objWriter.Write(ListView1.Items.Item(i).SubItems(5).Text & Carattere)
                    objWriter.Write(ListView1.Items.Item(i).SubItems(6).Text & Carattere)
                    objWriter.Write(ListView1.Items.Item(i).SubItems(7).Text & Carattere)
                    objWriter.Write(ListView1.Items.Item(i).SubItems(8).Text & Carattere)
                    objWriter.Write(ListView1.Items.Item(i).SubItems(9).Text & Carattere)
                Next

                ' The totals are read back from the labels that the load handler filled, so the
                ' file matches what the form shows.
                objWriter.WriteLine()
                objWriter.WriteLine()
                objWriter.Write("Total Leds:")
                objWriter.Write(Label2.Text.ToString())
                objWriter.WriteLine()
                objWriter.Write("Total cable (meter):")
                objWriter.Write(Label6.Text.ToString())
                objWriter.WriteLine()
                objWriter.Write("Total power (Watt):")
                objWriter.Write(Label4.Text.ToString())

                objWriter.Close()
                objWriter = Nothing
                MsgBox("File " + System.IO.Path.GetFileName(SaveFileDialog1.FileName) + " succesfully exported!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Me.Text)
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        Dim i As Integer
        Dim lngLen As Integer

        lngLen = ListView1.Items.Count

        ' Every selected row rebuilds its search from the group, colour code and description
        ' cells, at subitems 1, 3 and 4.
        For i = 0 To lngLen - 1

            If ListView1.Items.Item(i).Selected = True Then
                Dim Strin As String = ListView1.Items.Item(i).SubItems(1).Text
                Dim objInfo As String = ListView1.Items.Item(i).SubItems(3).Text
                Dim currUnit As String = ListView1.Items.Item(i).SubItems(4).Text


                ' Built in the order of the name's fields (group, colour code, description), as
                ' Load splits and searches them, so a picked row reselects the shapes it counted.
                ' Only srF, the tagged shapes found at load, is searched.
                srF.Shapes.FindShapes(,,, "LedTool5_" + Strin + "_" + objInfo + "_" + currUnit + "_").CreateSelection()
            End If

        Next

    End Sub

End Class
