' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' the application object. CreateObject("CorelDRAW.Application") finds it by its ProgId; it
' starts with one empty document (one page, one layer), as the host does.

Imports System.Runtime.InteropServices

<ProgId("CorelDRAW.Application")>
Public Class Application
    Private ReadOnly mDoc As New Document

    Public Property Optimization As Boolean
    Public Property EventsEnabled As Boolean = True
    Public Property Visible As Boolean = True
    Public ReadOnly Property ActiveWindow As New Window
    Public ReadOnly Property Windows As New WindowList
    Public ReadOnly Property Documents As New Documents
    Public ReadOnly Property Clipboard As New Clipboard

    Public ReadOnly Property Application As Application
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property ActiveDocument As Document
        Get
            Return mDoc
        End Get
    End Property

    Public ReadOnly Property ActivePage As Page
        Get
            Return mDoc.Page
        End Get
    End Property

    Public ReadOnly Property ActiveLayer As Layer
        Get
            Return mDoc.Layer
        End Get
    End Property

    ''' <summary>The shape selected last; Nothing with no selection.</summary>
    Public ReadOnly Property ActiveShape As Shape
        Get
            Return mDoc.Selection.LastOrDefault()
        End Get
    End Property

    ''' <summary>A selection shape whose Shapes are the selected shapes.</summary>
    Public ReadOnly Property ActiveSelection As Shape
        Get
            Return mDoc.SelectionShape()
        End Get
    End Property

    Public ReadOnly Property ActiveSelectionRange As ShapeRange
        Get
            Dim r As New ShapeRange
            r.Items.AddRange(mDoc.Selection)
            Return r
        End Get
    End Property

    Public Sub Refresh()
    End Sub

    Public Function CreateRGBColor(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Color
        Dim c As New Color
        c.RGBAssign(Red, Green, Blue)
        Return c
    End Function

    Public Function CreateStructPaletteOptions() As StructPaletteOptions
        Return New StructPaletteOptions
    End Function
End Class
