''' <summary>
''' The info popup of the LED trace panel; LEDTrace_Info_Click shows it under its label.
''' </summary>
Public Class LEDTrace_gb_krumme_Aktion
    Inherits PopupForm

    Public Sub New()
        MyBase.New("Info")
    End Sub
End Class
