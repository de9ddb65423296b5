''' <summary>
''' Requires an explicit import choice: each showing clears all three options and disables Continue,
''' and selecting any option enables it.
''' </summary>
Public Class FrmImportSelect
    Private Sub FrmImportSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub FrmImportSelect_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RbnImportNew.Checked = False
        RbnImportRebuild.Checked = False
        RbnImportSync.Checked = False
        ' Kept after the resets, because unchecking a previously selected option raises
        ' CheckedChanged and would re-enable Continue.
        BtnContinue.Enabled = False
    End Sub

    Private Sub RbnImportNew_CheckedChanged(sender As Object, e As EventArgs) Handles RbnImportNew.CheckedChanged, RbnImportSync.CheckedChanged, RbnImportRebuild.CheckedChanged
        BtnContinue.Enabled = True

    End Sub

End Class
