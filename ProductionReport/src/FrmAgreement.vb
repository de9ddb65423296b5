''' <summary>
''' Shows the license agreement text from the application resources in a dialog whose window close
''' box is hidden, so the window's close control cannot dismiss it.
''' </summary>
Public Class FrmAgreement

    Private Sub FrmSoftwareLic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetDetails()

        Me.Icon = My.Resources.AppIcon
        Me.ControlBox = False

    End Sub
    Private Sub GetDetails()
        rtbLicense.Text = My.Resources.Agreement
    End Sub

    Private Sub BtnDecline_Click(sender As Object, e As EventArgs) Handles btnDecline.Click
        ' Only a Yes answer sets DialogResult to No, which closes the modal dialog; No or Cancel
        ' leave it open.
        If MessageBox.Show("Installation cannot continue without accepting the license agreement." + vbCrLf + "Cancel installation?", "obroRa Installation", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button2) = vbYes Then
            Me.DialogResult = DialogResult.No
        End If
    End Sub
End Class
