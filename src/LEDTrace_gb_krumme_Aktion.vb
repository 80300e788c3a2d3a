''' <summary>
''' The info popup of the LED trace panel; LEDTrace_Info_after_Clic shows it under its label.
''' </summary>
Public Class LEDTrace_gb_krumme_Aktion
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Info"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ClientSize = New System.Drawing.Size(200, 100)
        Me.TopMost = True
    End Sub
End Class
