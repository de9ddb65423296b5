''' <summary>
''' Asks for the cell phone number a link is texted to; OK closes only on a full ten-digit number.
''' </summary>
Public Class DlgTextTo
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If Not mtbTextNo.MaskCompleted Then
            MsgBox("Please enter the full ten-digit cell phone number.", MsgBoxStyle.Exclamation, "Text link")
            Me.DialogResult = DialogResult.None
        End If
    End Sub
End Class
