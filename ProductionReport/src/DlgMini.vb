''' <summary>
''' A small borderless note. With a time above zero it closes itself after that many milliseconds;
''' with 0 or less it stays until the caller closes or disposes it (lblText can be updated meanwhile).
''' </summary>
Public Class DlgMini
    Public Sub New(ByVal oMessage As String, ByVal oMilliseconds As Integer, ByVal oTopMost As Boolean)
        InitializeComponent()
        lblText.Text = oMessage
        Me.TopMost = oTopMost
        If oMilliseconds > 0 Then
            tmrClose.Interval = oMilliseconds
            tmrClose.Start()
        End If
    End Sub

    Private Sub TmrClose_Tick(sender As Object, e As EventArgs) Handles tmrClose.Tick
        tmrClose.Stop()
        Me.Close()
    End Sub
End Class
