''' <summary>
''' Makes the user pick one of three radio options before continuing. Continue closes the form with
''' OK only when an option is checked, and the caller can then read which one was chosen. Cancel
''' closes the form with Cancel only after the user answers Yes to the warning prompt.
''' </summary>
Public Class FrmNoPhases
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If MessageBox.Show("Cancelling the phase process will not allow any of the reports, other " &
                           "than 'All' to run and is crutial to the operation of this program." &
                           "Are you sure you want to exit?", "Close Program",
                           MessageBoxButtons.YesNoCancel, MessageBoxIcon.Stop) = DialogResult.Yes Then
            ' Answering No or Cancel in the prompt leaves the form open.
            DialogResult = DialogResult.Cancel
            Close()
        End If
    End Sub

    Private Sub BtnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click

        If rbnImport.Checked = False And rbnManual.Checked = False And rbnAuto.Checked = False Then
            MsgBox("Select one of the options to continue.", MsgBoxStyle.OkOnly, "Invalid Entry")
            Exit Sub
        End If

        DialogResult = DialogResult.OK
    End Sub

    Private Sub FrmNoPhases_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FrmNoPhases_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Clearing all three each time the form is shown means no option starts out selected, so
        ' the check in BtnContinue_Click forces an explicit choice.
        rbnImport.Checked = False
        rbnManual.Checked = False
        rbnAuto.Checked = False
    End Sub
End Class
