' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' the application object. CreateObject("CorelDRAW.Application") finds it by its ProgId; it
' starts with one empty document (one page, one layer), as the host does.

Imports System.Runtime.InteropServices

<ProgId("CorelDRAW.Application")>
Public Class Application
    Private ReadOnly mDoc As New Document
    Private ReadOnly mWindow As New Window

    Public Property Optimization As Boolean
    Public Property EventsEnabled As Boolean = True
    Public Property Visible As Boolean = True
    Public ReadOnly Property Windows As New WindowList
    Public ReadOnly Property Clipboard As New Clipboard

    Public ReadOnly Property Application As Application
        Get
            Return Me
        End Get
    End Property

    ''' <summary>The open document; Nothing once it is closed, as are the window, page, layer and selection.</summary>
    Public ReadOnly Property ActiveDocument As Document
        Get
            Return If(mDoc.Closed, Nothing, mDoc)
        End Get
    End Property

    Public ReadOnly Property Documents As Documents
        Get
            Return New Documents(If(mDoc.Closed, 0, 1))
        End Get
    End Property

    Public ReadOnly Property ActiveWindow As Window
        Get
            Return If(mDoc.Closed, Nothing, mWindow)
        End Get
    End Property

    Public ReadOnly Property ActivePage As Page
        Get
            Return ActiveDocument?.Page
        End Get
    End Property

    Public ReadOnly Property ActiveLayer As Layer
        Get
            Return ActiveDocument?.Layer
        End Get
    End Property

    ''' <summary>The shape selected last; Nothing with no selection.</summary>
    Public ReadOnly Property ActiveShape As Shape
        Get
            Return ActiveDocument?.Selection.LastOrDefault()
        End Get
    End Property

    ''' <summary>A selection shape whose Shapes are the selected shapes.</summary>
    Public ReadOnly Property ActiveSelection As Shape
        Get
            Return ActiveDocument?.SelectionShape()
        End Get
    End Property

    Public ReadOnly Property ActiveSelectionRange As ShapeRange
        Get
            If mDoc.Closed Then Return Nothing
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
