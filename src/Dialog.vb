''' <summary>
''' The recolour popup; RecolorSameColor_Click shows it and places it under its button.
''' </summary>
Public Class Dialog
    Inherits PopupForm

    Public Sub New()
        MyBase.New("Recolor")
    End Sub
End Class
