''' <summary>
''' Shows a QR code picture to scan with a phone.
''' </summary>
Public Class DlgQR
    Public Sub New(ByVal oQR As Bitmap)
        InitializeComponent()
        picQR.Image = oQR
    End Sub
End Class
