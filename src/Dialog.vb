''' <summary>
''' The recolour popup; RecolorSameColor_Click shows it and places it under its button.
''' </summary>
Public Class Dialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Recolor"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ClientSize = New System.Drawing.Size(200, 100)
        Me.TopMost = True
    End Sub
End Class
