''' <summary>
''' A form whose Load handler is empty, so loading runs none of its own code.
''' </summary>
Public Class frmWait
    Private Sub FrmWait_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
