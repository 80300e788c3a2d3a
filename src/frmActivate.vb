''' <summary>
''' The activation dialog. It takes a key but accepts none, so the copy stays unregistered.
''' </summary>
Public Class frmActivate
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents btnActivateKey As System.Windows.Forms.Button

    Public Sub New()
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.btnActivateKey = New System.Windows.Forms.Button
        Me.txtKey.Location = New System.Drawing.Point(12, 12)
        Me.txtKey.Size = New System.Drawing.Size(236, 20)
        ' From x 173 the button's default 75-pixel width ends at 248, the same right edge as the
        ' 12 + 236 key box. FixedDialog keeps this layout from being resized.
        Me.btnActivateKey.Location = New System.Drawing.Point(173, 40)
        Me.btnActivateKey.Text = "Activate"
        Me.ClientSize = New System.Drawing.Size(260, 75)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.btnActivateKey)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Activate"
    End Sub

    ''' <summary>
    ''' Every click shows the same exclamation message, titled with the form's caption, whatever was
    ''' typed. The form stays open and nothing is registered, so IsVlastnik keeps returning False.
    ''' </summary>
    Private Sub btnActivateKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivateKey.Click
        MsgBox("The key was not accepted.", MsgBoxStyle.Exclamation, Me.Text)
    End Sub
End Class
