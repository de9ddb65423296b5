Public Class DlgMsg
    Public Sub New(ByVal oString As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Label1.Text = oString
    End Sub

    Public Sub SetProgress(ByVal value As Byte)
        ' The bar ends one above the argument: SetProgress(10) shows 11, capped at 50.
        Me.ProgressBar1.Value = Math.Min(value, Me.ProgressBar1.Maximum)
        Me.ProgressBar1.PerformStep()
        Me.ProgressBar1.Refresh()
    End Sub

End Class
