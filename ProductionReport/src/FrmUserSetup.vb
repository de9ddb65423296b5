''' <summary>
''' Collects the details of a new user (first and last name or a description, cell phone and email)
''' and inserts them as one row in the Users table. Each field's Leave handler copies the accepted
''' text into oClsUser, so oClsUser holds the last accepted values. When a field is rejected, the
''' box is reset from oClsUser. Continue runs VerifyEntries and then CreateNewUser, and closes with
''' OK only when both succeed. The new ID is then stored in oInstUserID and oReg.UID.
''' </summary>
Public Class FrmUserSetup

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        oClsUser = New ClsUser
    End Sub

    Private Sub FrmUserSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.AppIcon
    End Sub

    Private Sub FrmUserSetup_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        tbxFirstName.Focus()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' When S.IsAdmin is true, the form closes with No and no prompt.
        If S.IsAdmin Then
            Me.DialogResult = DialogResult.No
            Return
        End If

        Application.DoEvents()
        If MessageBox.Show("This information is required for the program installation. Cancelling out of this form will terminate the program." &
            vbNewLine & "Are you sure you want to cancel the installation?", "Crab Installation",
                           MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning) = vbYes Then


            MessageBox.Show("You can restart the program at any time to continue.", "Crab Installation",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = DialogResult.No
        Else
            ' A No or Cancel answer sets the result to None, which keeps the form open.
            Me.DialogResult = DialogResult.None
        End If
    End Sub
    ''' <summary>
    ''' One handler covers all three boxes, so the description panel is rechecked after any edit.
    ''' </summary>
    Private Sub TbxFirstName_TextChanged(sender As Object, e As EventArgs) Handles tbxLastName.TextChanged, tbxFirstName.TextChanged, tbxDesc.TextChanged
        NameOrDesc_TextChanged()
    End Sub

    Private Sub NameOrDesc_TextChanged()
        ' The description panel shows only while both name boxes are empty; typing in either name
        ' hides it.
        pnlDesc.Visible = String.IsNullOrEmpty(tbxFirstName.Text) And String.IsNullOrEmpty(tbxLastName.Text)
    End Sub
    Private Sub TbxFirstName_Leave(sender As TextBox, e As EventArgs) Handles tbxFirstName.Leave
        ' An exact match means nothing changed, so the stored value and casing are left alone.
        If String.Compare(sender.Text, oClsUser.FirstName, False) = 0 Then    're-paact the same name
            Return
        End If
        ' A match that ignores case means the user retyped the same word with new casing, so that
        ' casing is kept rather than reformatted. For example, stored "Mcdonald" and typed
        ' "McDonald" keeps "McDonald".
        If String.Compare(sender.Text, oClsUser.FirstName, True) = 0 Then 'corrected capitalization
            oClsUser.FirstName = sender.Text
        Else
            ' Any other change is passed through FormatNames with 50, and the result is written
            ' back to both the box and oClsUser.
            sender.Text = FormatNames(sender.Text, 50)
            oClsUser.FirstName = sender.Text
        End If
    End Sub

    Private Sub TbxLastName_Leave(sender As Object, e As EventArgs) Handles tbxLastName.Leave
        ' Uses the same three-way comparison as the first name: exact match, then a case-only
        ' change, then anything else.
        If String.Compare(sender.Text, oClsUser.LastName, False) = 0 Then    're-paact the same name
            Return
        End If

        If String.Compare(sender.Text, oClsUser.LastName, True) = 0 Then 'corrected capitalization
            oClsUser.LastName = sender.Text
        Else
            sender.Text = FormatNames(sender.Text, 50)
            oClsUser.LastName = sender.Text
        End If
    End Sub

    Private Sub TbxDesc_Leave(sender As Object, e As EventArgs) Handles tbxDesc.Leave
        ' Uses the same three-way comparison, so a description whose casing was corrected is kept
        ' as typed.
        If String.Compare(sender.Text, oClsUser.Description, False) = 0 Then    're-paact the same name
            Return
        End If
        If String.Compare(sender.Text, oClsUser.Description, True) = 0 Then 'corrected capitalization
            oClsUser.Description = sender.Text
        Else
            sender.Text = FormatNames(sender.Text, 50)
            oClsUser.Description = sender.Text
        End If
    End Sub

    Private Sub MtbPhone_MouseUp(sender As MaskedTextBox, e As MouseEventArgs) Handles mtbPhone.MouseUp
        If sender.Text.Length = 0 Then
            ' On an empty box, the caret goes to index 1 instead of wherever the click landed.
            sender.SelectionStart = 1
        End If
    End Sub

    Private Sub MtbPhone_Leave(sender As Object, e As EventArgs) Handles mtbPhone.Leave
        ' Only a completed mask is stored, and only when it differs, ignoring case, from the
        ' current value.
        If mtbPhone.MaskCompleted Then
            'phone number must be different
            If String.Compare(oClsUser.CellPhone, mtbPhone.Text, True) <> 0 Then
                oClsUser.CellPhone = mtbPhone.Text.Trim
            End If
        Else
            If String.IsNullOrEmpty(mtbPhone.Text) Then
                sender.Tag = Nothing
            Else
                ' A partly filled number is rejected: the box is reset to the stored phone and
                ' focus returns to it.
                MsgBox("Incomplete phone number", , "Invalid Entry")
                mtbPhone.Text = oClsUser.CellPhone
                mtbPhone.Focus()
            End If
        End If
    End Sub

    Private Sub TbxEmail_TextChanged(sender As Object, e As EventArgs) Handles tbxEmail.TextChanged
        ' The shortcut fires only when the text is exactly "@" followed by one character, such as
        ' "@c".
        If tbxEmail.Text.StartsWith("@") And tbxEmail.Text.Length = 2 Then
            FillEmail()
        End If

    End Sub

    Private Sub FillEmail()
        ' The local part is built from the trimmed, lowercased first and last names. For example,
        ' "Ann" and "Lee" give "ann.lee".
        Dim sUName = tbxFirstName.Text.Trim.ToLower & "." & tbxLastName.Text.Trim.ToLower
        ' The letter after "@" chooses a domain, in either case. Any other letter leaves the text
        ' unchanged.
        Select Case tbxEmail.Text.ToUpper
            Case "@C"
                tbxEmail.Text = sUName & "@alphabody.example"
            Case "@S"
                tbxEmail.Text = sUName & "@betabody.example"
            Case "@G"
                tbxEmail.Text = sUName & "@gammabody.example"
            Case "@A"
                tbxEmail.Text = sUName & "@deltabody.example"
            Case "@K"
                tbxEmail.Text = sUName & "@epsilonbody.example"
        End Select
    End Sub

    Private Sub TbxEmail_Leave(sender As TextBox, e As EventArgs) Handles tbxEmail.Leave
        ' An empty box clears the stored email and skips validation.
        If tbxEmail.Text = String.Empty Then
            oClsUser.Email = Nothing
            Return
        End If
        ' Text over 60 characters is rejected and the stored value is restored.
        If tbxEmail.Text.Length > 60 Then
            MsgBox("Maximum 60 characters", , "Invalid Entry")
            tbxEmail.Text = oClsUser.Email
        Else
            ' The text is lowercased first, so the box always shows lowercase. It is validated
            ' only when it differs from the stored email.
            tbxEmail.Text = tbxEmail.Text.ToLower
            If String.Compare(oClsUser.Email, tbxEmail.Text, True) <> 0 Then
                If Not RegExpressions.IsValidEmail(tbxEmail.Text) Then
                    MsgBox("Invalid email address", , "Invalid Entry")
                    tbxEmail.Text = oClsUser.Email
                    tbxEmail.Focus()
                Else
                    oClsUser.Email = sender.Text
                End If
            End If
        End If
    End Sub

    Private Sub LlbCaseNote_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        MsgBox("This program will automatically proper case name and description. " &
               "If you want other than proper casing such as all caps or 'McC... then retype the same " &
               "word or correct the changes you want and the casing will stay as you typed it., ", , "Text Casing")

    End Sub
    Private Sub BtnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        ' The user row is inserted only after every field check passes. A failed insert leaves the
        ' form open.
        If VerifyEntries() Then
            If CreateNewUser() Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Function VerifyEntries() As Boolean
        ' A description alone is enough. Without one, both first and last names are required.
        If String.IsNullOrEmpty(tbxDesc.Text) Then
            If String.IsNullOrEmpty(tbxFirstName.Text) Or String.IsNullOrEmpty(tbxLastName.Text) Then
                MessageBox.Show("User's first and last names or description required to continue", "obroRa Setup",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
                tbxFirstName.Focus()
                Return False
            End If
        End If

        ' Checks run in order (names or description, then email, then phone), and focus goes to
        ' the first one that fails.
        If String.IsNullOrEmpty(tbxEmail.Text) Then
            MessageBox.Show("User's email address required to continue", "obroRa Setup",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            tbxEmail.Focus()
            Return False
        End If

        If String.IsNullOrEmpty(mtbPhone.Text) Then
            MessageBox.Show("User's cell phone required to continue", "obroRa Setup",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            mtbPhone.Focus()
            Return False
        End If


        Return True
    End Function

    Private Function CreateNewUser() As Boolean
        Dim lsFields As New List(Of String)
        Dim lsData As New List(Of String)
        Try
            ' When a first name is given, the first and last names are inserted and any
            ' description text is ignored. Otherwise only the description is inserted.
            If Not String.IsNullOrEmpty(tbxFirstName.Text) Then
                lsFields.Add("[FirstName]")
                lsData.Add(WQ(tbxFirstName.Text))
                lsFields.Add("[LastName]")
                lsData.Add(WQ(tbxLastName.Text))
            Else
                lsFields.Add("[Description]")
                lsData.Add(WQ(tbxDesc.Text))
            End If
            lsFields.Add("[CellPhone]")
            lsData.Add(WQ(mtbPhone.Text))
            lsFields.Add("[Email]")
            lsData.Add(WQ(tbxEmail.Text))

            ' The field list and value list are filled in the same order, so after joining each
            ' column lines up with its value.
            Dim sFields = String.Join(",", lsFields.ToArray)
            Dim sValues = String.Join(",", lsData.ToArray)
            ' One batch inserts the row and selects SCOPE_IDENTITY, which returns the new user's
            ' identity value as a single result.
            ret = Data.GetSingleValue("INSERT INTO [obroRaDB].[dbo].[Users] " & WP(sFields) &
                                      " VALUES" & WP(sValues) & " SELECT NEWID = SCOPE_IDENTITY()")
            ' Only a numeric result counts as success. Anything else is reported together with
            ' ret.ErrorInfo.
            If IsNumeric(ret.Ret) Then
                oInstUserID = CInt(ret.Ret)
                oReg.UID = CInt(ret.Ret)
                MsgBox("New user created successfully", , "New User")
                Return True
            Else
                MsgBox("Error creating user: " & ret.ErrorInfo, MsgBoxStyle.Critical, "Error")
                Return False
            End If

        Catch ex As Exception
            MsgBox("Error creating user: " & ex.Message, MsgBoxStyle.Critical, "Error")
            Return False
        End Try
    End Function


End Class
