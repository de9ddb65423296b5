''' <summary>
''' Asks for one e-mail address; OK closes the dialog only when the address is valid.
''' </summary>
Public Class dlgEmail
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If Not RegExpressions.IsValidEmail(tbxAddress.Text.Trim) Then
            MsgBox("Please enter a valid e-mail address.", MsgBoxStyle.Exclamation, "E-mail address")
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        tbxAddress.Text = tbxAddress.Text.Trim
    End Sub
End Class
