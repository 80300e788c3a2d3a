''' <summary>
''' Shows the program's name and version.
''' </summary>
Public Class About
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lblName spans 12 + 236 = 248 pixels. btnOK has no size set, so it keeps the default 75-pixel
    ''' width, and from x 173 it also ends at 248.
    ''' </summary>
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        Me.lblName = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblName.Location = New System.Drawing.Point(12, 12)
        Me.lblName.Size = New System.Drawing.Size(236, 40)
        Me.lblName.Text = My.Application.Info.ProductName & strCrLf & "Version " & My.Application.Info.Version.ToString
        ' Opened with ShowDialog, the button closes the form with OK, and AcceptButton lets Enter
        ' do the same.
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(173, 60)
        Me.btnOK.Text = "OK"
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(260, 95)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About " & My.Application.Info.Title
    End Sub
End Class
