' Stand-in for the Corel.Interop.CorelDRAW interop assembly (a plain model, not the host):
' colours, fills and outlines.

''' <summary>An RGB colour. A colour that belongs to a fill or an outline switches it on when set.</summary>
Public Class Color
    Friend R, G, B As Integer
    Friend OnChange As Action

    Public ReadOnly Property RGBRed As Integer
        Get
            Return R
        End Get
    End Property

    Public ReadOnly Property RGBGreen As Integer
        Get
            Return G
        End Get
    End Property

    Public ReadOnly Property RGBBlue As Integer
        Get
            Return B
        End Get
    End Property

    Public Sub RGBAssign(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer)
        R = Red : G = Green : B = Blue
        If OnChange IsNot Nothing Then OnChange()
    End Sub

    Public Sub CopyAssign(ByVal Source As Color)
        RGBAssign(Source.R, Source.G, Source.B)
    End Sub

    ''' <summary>Takes another colour's values without switching anything on.</summary>
    Friend Sub Take(ByVal Source As Color)
        R = Source.R : G = Source.G : B = Source.B
    End Sub

    ''' <summary>Every colour here is RGB already.</summary>
    Public Sub ConvertToRGB()
    End Sub

    Friend Function ToDrawing() As System.Drawing.Color
        Return System.Drawing.Color.FromArgb(R, G, B)
    End Function
End Class

Public Class FountainFill
    Public ReadOnly StartColor As New Color
End Class

''' <summary>No fill at first, as the host's default style has it. A group's or a selection's passes a colour given to it on (Spread).</summary>
Public Class Fill
    Public Property Type As cdrFillType = cdrFillType.cdrNoFill
    Public ReadOnly UniformColor As New Color
    Public ReadOnly Fountain As New FountainFill
    Friend Spread As Action

    Public Sub New()
        UniformColor.OnChange = Sub() SwitchTo(cdrFillType.cdrUniformFill)
        Fountain.StartColor.OnChange = Sub() SwitchTo(cdrFillType.cdrFountainFill)
    End Sub

    Private Sub SwitchTo(ByVal fillType As cdrFillType)
        Type = fillType
        If Spread IsNot Nothing Then Spread()
    End Sub

    Public Sub ApplyUniformFill(ByVal Color As Color)
        UniformColor.CopyAssign(Color)
    End Sub

    Friend Sub CopyFrom(ByVal other As Fill)
        UniformColor.Take(other.UniformColor)
        Fountain.StartColor.Take(other.Fountain.StartColor)
        Type = other.Type
    End Sub

    ''' <summary>The colour the area shows, Nothing without a fill.</summary>
    Friend Function Shown() As Color
        If Type = cdrFillType.cdrUniformFill Then Return UniformColor
        If Type = cdrFillType.cdrFountainFill Then Return Fountain.StartColor
        Return Nothing
    End Function
End Class

''' <summary>A black hairline at first. A group's or a selection's passes a colour given to it on (Spread).</summary>
Public Class Outline
    Public Property Type As cdrOutlineType = cdrOutlineType.cdrSolidOutline
    Public ReadOnly Color As New Color
    Friend Spread As Action

    Public Sub New()
        Color.OnChange = Sub()
                             Type = cdrOutlineType.cdrSolidOutline
                             If Spread IsNot Nothing Then Spread()
                         End Sub
    End Sub

    Public Sub SetNoOutline()
        Type = cdrOutlineType.cdrNoOutline
    End Sub

    Friend Sub CopyFrom(ByVal other As Outline)
        Color.Take(other.Color)
        Type = other.Type
    End Sub
End Class
