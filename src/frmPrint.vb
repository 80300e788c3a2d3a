''' <summary>
''' The print popup of the sign-letter panels; btnPrint_Click shows it and places it under its
''' button.
''' </summary>
Public Class frmPrint
    Inherits PopupForm

    Public Sub New()
        MyBase.New("Print")
    End Sub
End Class
