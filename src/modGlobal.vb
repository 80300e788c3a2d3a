''' <summary>
''' The one key rule of the numeric fields: digits, one decimal separator and control keys.
''' </summary>
Public Module modGlobal

    Public Sub ValidateKeyPress(ByVal box As Control, ByVal e As KeyPressEventArgs)
        Dim separator As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then Exit Sub
        If e.KeyChar = separator And Not box.Text.Contains(separator) Then Exit Sub
        e.Handled = True
    End Sub

    Public Sub CheckInputNumber(ByVal box As Control, ByVal e As KeyPressEventArgs)
        ValidateKeyPress(box, e)
    End Sub

    Public Sub SomenteNumeros(ByVal box As Control, ByVal e As KeyPressEventArgs)
        ValidateKeyPress(box, e)
    End Sub

End Module
