''' <summary>
''' Modal picker that lists each distinct technician name once, growing the list and form by 22
''' pixels per name. Choosing any entry closes the dialog with OK. Remove adds and selects a
''' "Remove" entry, so the caller reads that string as the selected item.
''' </summary>
Public Class FrmSelectTech
    Sub New(ByVal oList As List(Of String))

        InitializeComponent()
        Dim oSelectTech As New List(Of String)
        oSelectTech.AddRange(oList.Distinct)
        Dim y As Integer
        For y = 0 To oSelectTech.Count - 1
            lbxTechs.Items.Add(oSelectTech(y))
            lbxTechs.Height += 22
            Me.Height += 22
        Next

    End Sub

    Private Sub FrmSelectTech_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.AppIcon

    End Sub

    Private Sub LbxTechs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxTechs.SelectedIndexChanged
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles BtnRemove.Click
        lbxTechs.Items.Add("Remove")
        lbxTechs.SelectedItem = "Remove"
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
