''' <summary>
''' Checks a typed password against the one the caller passes to the constructor, which is kept in
''' oPassword. The dialog closes with OK only when the entry matches exactly, and the Cancel button
''' closes it with Cancel. An empty or wrong entry shows a message, clears the box and refocuses it,
''' so the dialog stays open for another try.
''' </summary>
Public Class DlgPwd
    Dim oPassword As String

    Private Sub DlgPwd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tbxPassword.Focus()
    End Sub

    Private Sub DlgPwd_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Focus set during Load can be lost before the form becomes visible, so it is requested
        ' again once the form is shown.
        tbxPassword.Focus()
    End Sub

    Public Sub New(ByVal oPassword As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.oPassword = oPassword
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If String.IsNullOrEmpty(tbxPassword.Text) Then
            MessageBox.Show("Enter a password to continue", "Password Verification", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbxPassword.Text = ""
            tbxPassword.Focus()
        Else
            If tbxPassword.Text = oPassword Then
                Me.DialogResult = DialogResult.OK
            Else
                MessageBox.Show("Invalid password", "Password Verification", MessageBoxButtons.OK, MessageBoxIcon.Error)
                tbxPassword.Text = ""
                tbxPassword.Focus()
            End If
        End If

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
