''' <summary>
''' Dialog that collects a contact name, phone and email for a callback request, prefilling them
''' from oClsUser when it is set. Each field is tidied as focus leaves it: the name goes through
''' FormatSentence, the email is lowercased, and a ten-character phone is reformatted. On OK it
''' builds a message body from the non-empty fields and hands it to TextStripped, showing DlgMini
''' notices before and after. It then closes with OK.
''' </summary>
Public Class dlgCancel
    Sub New(ByVal oTitle As String)

        ' This call is required by the designer.
        InitializeComponent()
        lblTitle.Text = oTitle

        ' Add any initialization after the InitializeComponent() call.
        If Not oClsUser Is Nothing Then
            Dim nameList As New List(Of String)
            ' Empty name parts are skipped so the joined name has no stray spaces.
            If Not String.IsNullOrEmpty(oClsUser.FirstName) Then nameList.Add(oClsUser.FirstName)
            If Not String.IsNullOrEmpty(oClsUser.LastName) Then nameList.Add(oClsUser.LastName)
            tbxName.Text = String.Join(" ", nameList.ToArray())
            If oClsUser.Email IsNot Nothing Then tbxEmail.Text = oClsUser.Email
            MTBPhone.Text = oClsUser.CellPhone
        End If

    End Sub

    Private Sub TbxName_Leave(sender As Object, e As EventArgs) Handles tbxName.Leave
        tbxName.Text = FormatSentence(tbxName.Text, Nothing, True)
    End Sub

    Private Sub TbxEmail_Leave(sender As Object, e As EventArgs) Handles tbxEmail.Leave
        tbxEmail.Text = tbxEmail.Text.ToLower
    End Sub

    Private Sub TbxPhone_Leave(sender As Object, e As EventArgs) Handles MTBPhone.Leave
        If MTBPhone.Text.Length = 10 Then
            ' The later index is inserted first so index 3 is not shifted, e.g. 0123456789 becomes
            ' 012345-6789, then 012) 345-6789, and finally (012) 345-6789; only ten-character text
            ' is changed.
            MTBPhone.Text = "(" & MTBPhone.Text.Insert(6, "-").Insert(3, ") ")
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Sending runs when OK is clicked; the dialog then closes with OK below.
        If sender Is OK_Button Then
            ' All three fields must be empty before the confirmation is asked.
            If String.IsNullOrEmpty(tbxName.Text) And
               String.IsNullOrEmpty(MTBPhone.Text) And
               String.IsNullOrEmpty(tbxEmail.Text) Then
                If MessageBox.Show("Send message with no information?", "Send Message",
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> DialogResult.Yes Then
                    ' Resetting DialogResult keeps the dialog open so the user can fill in
                    ' details.
                    Me.DialogResult = DialogResult.None
                    tbxName.Focus()
                    Exit Sub
                End If
            End If

            Cursor = Cursors.WaitCursor
            Dim objForm As DlgMini
            objForm = New DlgMini("Please wait while a message is being sent to support", 0, True)
            objForm.Show()
            ' Lets the wait notice paint before the send blocks the UI thread.
            Application.DoEvents()
            Dim oEmail As New ClsEmail
            ' Empty fields are left out, so a name alone yields "Need callback assistance from: "
            ' followed by that name.
            oEmail.Body = "Need callback assistance" & IIf(String.IsNullOrEmpty(tbxName.Text), "", " from: " & tbxName.Text) & IIf(String.IsNullOrEmpty(MTBPhone.Text), "", " Phone: " & MTBPhone.Text) & IIf(String.IsNullOrEmpty(tbxEmail.Text), "", " Email: " & tbxEmail.Text)
            TextStripped(oEmail)
            objForm.Dispose()
            objForm = New DlgMini("Text message sent successfully", 3000, True)
            objForm.Show()
            Application.DoEvents()
            objForm.Dispose()
            Cursor = Cursors.Default
        End If
        Me.DialogResult = DialogResult.OK
    End Sub


    Private Sub MTBPhone_Enter(sender As Object, e As EventArgs) Handles MTBPhone.Enter
        ' Puts the caret at the start of the masked box so typing fills it from the first
        ' position.
        MTBPhone.SelectionStart = 0
    End Sub

    Private Sub DlgCancel_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        tbxName.Focus()
    End Sub
End Class
