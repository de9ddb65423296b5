Public Class FrmDevMessage

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Icon = My.Resources.AppIcon
        lblNote.Text = oclsUser.Note

    End Sub

    Private Sub BtnNoShow_Click(sender As Object, e As EventArgs) Handles BtnNoShow.Click

        ' Clearing the note keeps it from being shown again.
        oclsUser.Note = Nothing
        Call Close()

    End Sub

End Class
