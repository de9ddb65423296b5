''' <summary>
''' Moves the dialog to screen position 100,100 each time it loads.
''' </summary>
Public Class DlgDownload
    Private Sub DlgDownload_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Location = New Point(100, 100)
    End Sub
End Class
