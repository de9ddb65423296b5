''' <summary>
''' Shows the caller's items, in list order, in a list box.
''' </summary>
Public Class FrmInvalidRO
    Sub New(oList As Generic.List(Of Object))
        InitializeComponent()
        For i As Short = 0 To oList.Count - 1
            lbxItems.Items.Add(oList.Item(i))
        Next
    End Sub

    Private Sub FrmInvalidRO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
    End Sub
End Class
