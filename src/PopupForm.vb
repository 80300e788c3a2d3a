''' <summary>
''' A small tool window that a button shows and places under itself.
''' </summary>
Public MustInherit Class PopupForm
    Inherits System.Windows.Forms.Form

    Protected Sub New(ByVal title As String)
        Me.Text = title
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ClientSize = New System.Drawing.Size(200, 100)
        Me.TopMost = True
    End Sub
End Class
