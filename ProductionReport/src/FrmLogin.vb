''' <summary>
''' A password dialog that grants access at one of three levels chosen by the constructor flags:
''' admin, parent company or shop. The load handler sets the prompt, and it hides the send-password
''' link at the admin and company levels. The OK handler compares the entry with fixed passwords
''' and, at shop level, with oClsShop.Password. It sets DialogResult to OK on a match and then
''' closes the form. The link handler emails the stored shop password to oClsShop's contact address
''' through SendSystemEmail.
''' </summary>
Public Class FrmLogin

    Dim oPassword As String

    Dim oReqCoPass As Boolean
    Dim oReqAdmin As Boolean
    ''' <summary>
    ''' oReqAdmin is checked before oReqCoPass in both Load and OK_Click, so passing both as True
    ''' behaves as admin only.
    ''' </summary>
    Public Sub New(Optional ByVal oReqAdmin As Boolean = False, Optional ByVal oReqCoPass As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()
        Me.oReqCoPass = oReqCoPass
        Me.oReqAdmin = oReqAdmin
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub FrmLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
        tbxPassword.Focus()
        If oReqAdmin Then
            PasswordLabel.Text = "Enter admin password:"
            llbSendPassword.Visible = False
        Else
            If oReqCoPass Then
                PasswordLabel.Text = "Enter parent company password:"
                llbSendPassword.Visible = False
            Else
                PasswordLabel.Text = "Enter shop password:"
            End If
        End If
    End Sub
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        ' An empty entry shows an error and leaves DialogResult unset, so the final branch only
        ' refocuses the box and skips the incorrect-password message.
        If tbxPassword.Text = "" Then
            MessageBox.Show("You must enter a password to continue or select cancel.", "Production Report Setup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf oReqAdmin Then
            If tbxPassword.Text = "<ADMIN_PASSWORD>" Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Else
            ' Each level also accepts the passwords of the levels above it: company accepts the
            ' admin or company password, and shop accepts admin, company or the shop's own
            ' password.
            If oReqCoPass Then
                If tbxPassword.Text = "<ADMIN_PASSWORD>" Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
                If tbxPassword.Text = "<COMPANY_PASSWORD>" Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            Else
                If tbxPassword.Text = "<ADMIN_PASSWORD>" Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
                If tbxPassword.Text = "<COMPANY_PASSWORD>" Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                End If
                ' The shop password is compared only when oClsShop exists, so without it only the
                ' two fixed passwords unlock shop level.
                If Not oClsShop Is Nothing Then
                    If oClsShop.Password = tbxPassword.Text Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    End If
                End If
            End If
        End If

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Me.Close()
        Else
            If tbxPassword.Text = String.Empty Then
                tbxPassword.Focus()
            Else
                ' A wrong entry is cleared so the user retypes the whole password rather than
                ' editing it.
                tbxPassword.Text = ""
                MsgBox("Incorrect password")
                tbxPassword.Focus()
            End If
        End If

    End Sub


    Private Sub TbxPassword_TextChanged(sender As Object, e As EventArgs) Handles tbxPassword.TextChanged

    End Sub

    Private Sub LlbSendPassword_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbSendPassword.LinkClicked

        If oReqCoPass Then

            MessageBox.Show("Contact support to obtain company password.", "Production Report Settings", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else


            ' Sending needs both a shop object and a non-empty contact email; otherwise the user
            ' is told to contact support instead.
            If oClsShop Is Nothing OrElse String.IsNullOrEmpty(oClsShop.ContactEmail) Then

                MsgBox("No contact email address listed. Contact support at (555) 555-0100")

            Else


                MsgBox("The password will be sent to the contact email: (" & oClsShop.ContactEmail & ")")

                'create email item
                If String.IsNullOrEmpty(oClsShop.Password) Then

                    MsgBox("No password for the Company setting has been entered.  Contact support at (555) 555-0100")
                Else

                    oClsEmail = New ClsEmail With {
                        .Subject = "obroRa company settings password request",
                        .Body = "Your password on file is:" & vbNewLine & vbNewLine & oClsShop.Password,
                        .ShowUI = False,
                        .SendBCCCopy = False
                    }
                    ' The shop's contact email is the only address added to the recipient list.
                    oClsEmail.ToList.Add(oClsShop.ContactEmail)

                    'send email
                    SendSystemEmail(oClsEmail)

                    oClsEmail = Nothing

                    MsgBox("Your password has been sent to: " & oClsShop.ContactEmail)

                End If
            End If
        End If

    End Sub
End Class
