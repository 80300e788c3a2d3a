''' <summary>
''' The print popup of the sign-letter panels; btnPrint_Click shows it and places it under its
''' button.
''' </summary>
Public Class frmPrint
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "Print"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ClientSize = New System.Drawing.Size(200, 100)
        Me.TopMost = True
    End Sub
End Class
