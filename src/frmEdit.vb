' Views and edits lists of lengths and text entries stored as pipe-separated attributes in an XML
' file on the system drive, using the active CorelDRAW document to convert the lengths between
' units. Loading fills the combo box from the child nodes of the root's first child. Each
' selection re-reads the file and rebuilds the grid from the matching node: indexes 0 and 6 get
' three columns, and indexes 1 to 5 get four. Saving walks the grid, joins each column back with
' "|", writes the node's attributes and overwrites the file. The combo index picks the same node
' in both directions, and the document's unit must be set before each conversion, because ToUnits
' converts into whatever unit the document has at that moment.
Imports System.IO
Imports System.Xml
Imports Corel.Interop.CorelDRAW

Public Class frmEdit
    ''' <summary>
    ''' Shared by selection and saving: each selection reloads it from disk, and saving edits
    ''' attributes on this same instance before writing it out.
    ''' </summary>
    Private xml As XmlDocument = New XmlDocument
    ''' <summary>
    ''' Built once, and both reading and writing use it, so the file always lives in the _LED_Tool_
    ''' folder of the system drive.
    ''' </summary>
    Private senv As String = Environ("SystemDrive") & "\_LED_Tool_\Assinaturas.Xml"
    ''' <summary>
    ''' Holds the grid's current editing control so the key handler can pass it to SomenteNumeros.
    ''' </summary>
    Dim MyTextBox As TextBox

    ''' <summary>
    ''' Rebuilds the combo list from the file and then selects the first entry, which raises
    ''' SelectedIndexChanged and so fills the grid; Button3 also calls it to reload.
    ''' </summary>
    Private Sub frmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Label3.Text = InfoAssinatura

            xml.Load(senv)

            ' The combo position of each entry equals its child index under this node, and every
            ' other method relies on that match through ComboBox1.SelectedIndex.
            Dim nodeass = xml.DocumentElement.FirstChild

            ComboBox1.Items.Clear()

            For i = 0 To nodeass.ChildNodes.Count - 1
                ComboBox1.Items.Add(nodeass.ChildNodes(i).InnerText)
            Next

            ' With no child nodes this assignment throws, and the Catch only shows the message,
            ' leaving the grid empty.
            ComboBox1.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid and picture for the chosen node; an index outside 0 to 6, such as -1 while
    ''' the list is cleared, leaves both unchanged.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            Dim pval = Environ("SystemDrive") & "\_LED_Tool_\Assinaturas.Xml"

            ' Reading from disk each time means the grid shows the last saved state, not unsaved
            ' grid edits.
            xml.Load(senv)

            ' Lengths in the file are millimetres, and ToUnits converts them into the document's
            ' current unit, so that unit has to be set to Unidade first.
            CorelApp.ActiveDocument.Unit = Unidade

            Dim Ind = ComboBox1.SelectedIndex
            ' The edited cell is left first, so the grid can clear its columns under it.
            DataGridView1.CurrentCell = Nothing

            If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 6 Then
                DataGridView1.Columns.Clear()
                DataGridView1.Rows.Clear()

                DataGridView1.Columns.Add("custom1", "Valores")
                DataGridView1.Columns.Add("custom2", "Textos")
                DataGridView1.Columns.Add("custom3", "Tamanhos")

                DataGridView1.Columns(0).Width = 75
                DataGridView1.Columns(1).Width = 75
                DataGridView1.Columns(2).Width = 75

                Dim FVA As String
                Dim FVT As String
                Dim FVMT As String

                ' Any missing attribute makes GetNamedItem return Nothing, and reading InnerText
                ' then throws into the Catch.
                FVA = xml.DocumentElement.FirstChild.ChildNodes(Ind).Attributes.GetNamedItem("Values").InnerText
                FVT = xml.DocumentElement.FirstChild.ChildNodes(Ind).Attributes.GetNamedItem("Texts").InnerText
                FVMT = xml.DocumentElement.FirstChild.ChildNodes(Ind).Attributes.GetNamedItem("MTexts").InnerText

                ' The number of rows comes from the Values list alone, so Texts and MTexts need at
                ' least as many entries, or indexing them throws and the grid stays partly filled.
                Dim aa = Split(FVA, "|", -1, CompareMethod.Binary).Length

                For i = 0 To aa - 1
                    Dim en = Split(FVA, "|", -1, CompareMethod.Binary)(i)
                    Dim et = Split(FVT, "|", -1, CompareMethod.Binary)(i)
                    Dim em = Split(FVMT, "|", -1, CompareMethod.Binary)(i)

                    ' Only the first column is converted: with Values "10|25" and a document unit
                    ' of centimetres, the rows start with 1 and 2.5, rounded to three decimals.
                    Dim r1() As String = {CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ConverteDecimal(en)), cdrUnit.cdrMillimeter), 3)), ConverteDecimal(et), ConverteDecimal(em)}

                    DataGridView1.Rows.Add(r1)
                Next
            End If

            ' The four-column layout holds two lengths per row, Values1 and Values2, each
            ' converted from millimetres the same way.
            If ComboBox1.SelectedIndex > 0 And ComboBox1.SelectedIndex < 6 Then
                DataGridView1.Columns.Clear()
                DataGridView1.Rows.Clear()

                DataGridView1.Columns.Add("custom1", "Largura")
                DataGridView1.Columns.Add("custom1", "Profundidade")
                DataGridView1.Columns.Add("custom2", "Textos")
                DataGridView1.Columns.Add("custom3", "Tamanhos")

                DataGridView1.Columns(0).Width = 58
                DataGridView1.Columns(1).Width = 58
                DataGridView1.Columns(2).Width = 58
                DataGridView1.Columns(3).Width = 50

                Dim FVA1 As String
                Dim FVA2 As String
                Dim FVT As String
                Dim FVMT As String


                FVA1 = xml.DocumentElement.FirstChild.ChildNodes(Ind).Attributes.GetNamedItem("Values1").InnerText
                FVA2 = xml.DocumentElement.FirstChild.ChildNodes(Ind).Attributes.GetNamedItem("Values2").InnerText
                FVT = xml.DocumentElement.FirstChild.ChildNodes(Ind).Attributes.GetNamedItem("Texts").InnerText
                FVMT = xml.DocumentElement.FirstChild.ChildNodes(Ind).Attributes.GetNamedItem("MTexts").InnerText


                ' As above, Values1 fixes the row count, and the other three lists are indexed
                ' with the same i.
                Dim aa = Split(FVA1, "|", -1, CompareMethod.Binary).Length

                For i = 0 To aa - 1
                    Dim en1 = Split(FVA1, "|", -1, CompareMethod.Binary)(i)
                    Dim en2 = Split(FVA2, "|", -1, CompareMethod.Binary)(i)
                    Dim et = Split(FVT, "|", -1, CompareMethod.Binary)(i)
                    Dim em = Split(FVMT, "|", -1, CompareMethod.Binary)(i)

                    Dim m1() As String = {CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ConverteDecimal(en1)), cdrUnit.cdrMillimeter), 3)), CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ConverteDecimal(en2)), cdrUnit.cdrMillimeter), 3)), ConverteDecimal(et), ConverteDecimal(em)}

                    DataGridView1.Rows.Add(m1)
                Next
            End If
            ' The grid began editing its first cell while it was filled: the editor shows its value.
            DataGridView1.RefreshEdit()

            ' Each index from 0 to 6 has its own diagram.
            If ComboBox1.SelectedIndex = 0 Then
                PictureBox1.Image = My.Resources.Resources.HIX2
            End If
            If ComboBox1.SelectedIndex = 1 Then
                PictureBox1.Image = My.Resources.Resources.PR
            End If
            If ComboBox1.SelectedIndex = 2 Then
                PictureBox1.Image = My.Resources.Resources.HIZ2
            End If
            If ComboBox1.SelectedIndex = 3 Then
                PictureBox1.Image = My.Resources.Resources.HI7
            End If
            If ComboBox1.SelectedIndex = 4 Then
                PictureBox1.Image = My.Resources.Resources.HI2
            End If
            If ComboBox1.SelectedIndex = 5 Then
                PictureBox1.Image = My.Resources.Resources.HI4
            End If
            If ComboBox1.SelectedIndex = 6 Then
                PictureBox1.Image = My.Resources.Resources.HIX3
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads from disk, which discards unsaved grid edits, then returns to the entry the user was
    ''' on. The load selects index 0 first, so the grid is rebuilt twice when c is not 0.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim c As Integer = ComboBox1.SelectedIndex
        Me.frmEdit_Load(Me.AcceptButton, e)
        ComboBox1.SelectedIndex = c
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Errors are ignored, so if the current row cannot be removed, the click does nothing.
        On Error Resume Next
        Dim er = MsgBox("Deseja Remover a Linha?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question)

        If er = vbOK Then
            DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
        End If
    End Sub


    ''' <summary>
    ''' Writes the grid back into the selected node's attributes only after the user confirms.
    ''' Lengths are converted from Unidade into millimetres before they are stored.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim eip = MsgBox("Tem a Certeza que deseja guardar as alterações efectuadas?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, Nothing)

        If eip = vbOK Then
            Try
                ' From here on ToUnits converts into millimetres, and the unit stays millimetres
                ' until the next selection change sets Unidade again.
                CorelApp.ActiveDocument.Unit = cdrUnit.cdrMillimeter

                Dim Ind = ComboBox1.SelectedIndex

                Dim r As Integer
                Dim c As Integer
                Dim t As String


                If DataGridView1.Columns.Count = 0 Then
                    MsgBox("Não existem Linhas para serem escritas!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' The loops below stop at RowCount - 2 and never read the last grid row, so fewer
                ' than two rows leaves nothing to write.
                If DataGridView1.RowCount <= 1 Then
                    MsgBox("Não existem Linhas para serem escritas!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' Normalizes every read cell first: an empty cell becomes 0, and one trailing "|"
                ' or "/" is cut, so "12|" becomes "12". Without this, a stray "|" would add an
                ' extra list entry when the columns are joined.
                For r = 0 To DataGridView1.RowCount - 2
                    For c = 0 To DataGridView1.Rows(r).Cells.Count - 1
                        If DataGridView1.Rows(r).Cells(c).Value Is Nothing Then
                            DataGridView1.Rows(r).Cells(c).Value = 0
                        End If

                        t = Strings.Right(CStr(DataGridView1.Rows(r).Cells(c).Value), 1)
                        If t = "|" Or t = "/" Then
                            DataGridView1.Rows(r).Cells(c).Value = _
                            DataGridView1.Rows(r).Cells(c).Value.ToString. _
                            Substring(0, DataGridView1.Rows(r).Cells(c).Value.ToString.Length - 1)
                        End If
                    Next
                Next


                ' The first row starts each joined string, and every later row appends "|" and its
                ' value, so rows 5 and 7.5 give "5|7.5" after conversion.
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 6 Then
                    Dim ova1 As String
                    ova1 = ConverteDecimal(DataGridView1.Rows(0).Cells(0).Value.ToString)

                    ' ova1 is a String, so 0 is stored as "0", which CDbl below accepts.
                    If ova1 = String.Empty Then
                        ova1 = 0
                    End If

                    ' Converts from Unidade into the document's millimetres, rounds to three
                    ' places and passes the result through CortaCasas.
                    ova1 = CortaCasas(CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ova1), Unidade), 3)))

                    Dim ent1 As String

                    ent1 = CortaCasas(DataGridView1.Rows(0).Cells(1).Value.ToString)
                    If ent1 = String.Empty Then
                        ent1 = 0
                    End If


                    Dim ent3 As String

                    ent3 = CortaCasas(DataGridView1.Rows(0).Cells(2).Value.ToString)
                    If ent3 = String.Empty Then
                        ent3 = 0
                    End If

                    For r = 1 To DataGridView1.RowCount - 2

                        Dim ent11 As String

                        ent11 = ConverteDecimal(DataGridView1.Rows(r).Cells(0).Value.ToString)
                        ' Conversion runs only on a non-empty result, and an empty one is written
                        ' as 0, so each row still adds one entry and the lists keep equal lengths.
                        If ent11 <> String.Empty Then ent11 = CortaCasas(CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ent11), Unidade), 3)))

                        If ent11 = String.Empty Then
                            ent11 = 0
                        End If

                        ova1 += "|" & ent11

                        Dim ent12 As String

                        ent12 = CortaCasas(DataGridView1.Rows(r).Cells(1).Value.ToString)
                        If ent12 = String.Empty Then
                            ent12 = 0
                        End If

                        ent1 += "|" & ent12

                        Dim ent33 As String

                        ent33 = CortaCasas(DataGridView1.Rows(r).Cells(2).Value.ToString)
                        If ent33 = String.Empty Then
                            ent33 = 0
                        End If

                        ent3 += "|" & ent33
                    Next

                    ' All three attributes are replaced together, which keeps their entry counts
                    ' aligned for the next load.
                    xml.DocumentElement.FirstChild.ChildNodes(Ind). _
                    Attributes.GetNamedItem("Values").InnerText = ova1
                    xml.DocumentElement.FirstChild.ChildNodes(Ind). _
                    Attributes.GetNamedItem("Texts").InnerText = ent1
                    xml.DocumentElement.FirstChild.ChildNodes(Ind). _
                    Attributes.GetNamedItem("MTexts").InnerText = ent3

                    ' Resets file attributes such as read-only so the save can overwrite the file.
                    File.SetAttributes(senv, FileAttributes.Normal)
                    xml.Save(senv)

                    MsgBox("Delete", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
                End If

                ' Same joining for the four-column layout, with the first two columns converted as
                ' lengths and the last two stored as text.
                If ComboBox1.SelectedIndex > 0 And ComboBox1.SelectedIndex < 6 Then

                    Dim ent As String

                    ent = ConverteDecimal(DataGridView1.Rows(0).Cells(0).Value.ToString)
                    ent = CortaCasas(CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ent), Unidade), 3)))

                    Dim ent22 As String
                    ent22 = ConverteDecimal(DataGridView1.Rows(0).Cells(1).Value.ToString)
                    ent22 = CortaCasas(CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ent22), Unidade), 3)))

                    Dim ent2 As String
                    ent2 = CortaCasas(DataGridView1.Rows(0).Cells(2).Value.ToString)

                    ' The cut above removed only one character, so a first-row text of "5||"
                    ' reaches here as "5|" and leaves as "5".
                    t = Strings.Right(ent2, 1)
                    If t = "|" Or t = "/" Then
                        ent2 = ent2.Substring(0, ent2.Length - 1)
                    End If

                    Dim ent23 As String
                    ent23 = CortaCasas(DataGridView1.Rows(0).Cells(3).Value.ToString)

                    For r = 1 To DataGridView1.RowCount - 2

                        Dim ent222 As String

                        ent222 = ConverteDecimal(DataGridView1.Rows(r).Cells(0).Value.ToString)
                        ' An empty result skips conversion and is written as 0 just below, so
                        ' every row adds one entry to each list.
                        If ent222 <> String.Empty Then ent222 = CortaCasas(CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ent222), Unidade), 3)))

                        Dim ent233 As String

                        ent233 = ConverteDecimal(DataGridView1.Rows(r).Cells(1).Value.ToString)
                        If ent233 <> String.Empty Then ent233 = CortaCasas(CStr(Math.Round(CorelApp.ActiveDocument.ToUnits(CDbl(ent233), Unidade), 3)))

                        If ent222 = String.Empty Then
                            ent222 = 0
                        End If

                        If ent233 = String.Empty Then
                            ent233 = 0
                        End If

                        Dim ent122 As String
                        If Not DataGridView1.Rows(r).Cells(2).Value Is Nothing Then
                            ent122 = CortaCasas(DataGridView1.Rows(r).Cells(2).Value.ToString)
                        Else
                            ent122 = 0
                        End If

                        Dim ent133 As String
                        If Not DataGridView1.Rows(r).Cells(3).Value Is Nothing Then
                            ent133 = CortaCasas(DataGridView1.Rows(r).Cells(3).Value.ToString)
                        Else
                            ent133 = 0
                        End If

                        ent += "|" & ent222
                        ent22 += "|" & ent233
                        ent2 += "|" & ent122
                        ent23 += "|" & ent133

                    Next

                    ' Writes all four lists back to the node's attributes; the row count of
                    ' Values1 decides how many rows the next load shows.
                    xml.DocumentElement.FirstChild.ChildNodes(Ind). _
                    Attributes.GetNamedItem("Values1").InnerText = ent
                    xml.DocumentElement.FirstChild.ChildNodes(Ind). _
                    Attributes.GetNamedItem("Values2").InnerText = ent22
                    xml.DocumentElement.FirstChild.ChildNodes(Ind). _
                    Attributes.GetNamedItem("Texts").InnerText = ent2
                    xml.DocumentElement.FirstChild.ChildNodes(Ind). _
                    Attributes.GetNamedItem("MTexts").InnerText = ent23

                    File.SetAttributes(senv, FileAttributes.Normal)
                    xml.Save(senv)

                    MsgBox("Delete", MsgBoxStyle.Information)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The grid can reuse one editing control across cells, so the handler is removed before it is
    ''' added again, leaving at most one KeyPress subscription.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' All columns are added by name and header, which gives text box columns, so the cast
        ' holds for the editors this form creates.
        MyTextBox = CType(e.Control, TextBox)
        RemoveHandler MyTextBox.KeyPress, AddressOf MyTextBox_KeyPress
        AddHandler MyTextBox.KeyPress, AddressOf MyTextBox_KeyPress
    End Sub


    Private Sub MyTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' A current cell always has a column index of 0 or more, so keys typed in any column go
        ' through SomenteNumeros.
        If DataGridView1.CurrentCell.ColumnIndex >= 0 Then
            SomenteNumeros(MyTextBox, e)
        End If
    End Sub
End Class
