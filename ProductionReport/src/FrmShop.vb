''' <summary>
''' Edits or creates the shop record held in the shared oClsShop object and writes it to the Shops
''' table. The constructor and Load fill the boxes from oClsShop and copy each starting value into
''' the box's Tag, so every Leave handler can compare Text with Tag to spot a change or restore the
''' prior value after a rejected entry. Verify colours each required field's label, and once it has
''' run it sets oVerified so later Leave handlers re-check the form after each edit.
''' BtnContinue_Click verifies again, gathers column assignments in oStrings and either updates the
''' existing row or inserts a blank row and then updates that.
''' </summary>
Public Class FrmShop
    ''' <summary>
    ''' Decides whether GetNextEmpty may send focus to the AP contact box; it starts False.
    ''' </summary>
    Private oBilling As Boolean = False
    ''' <summary>
    ''' False until Verify first runs; after that each Leave handler (except the password one) and
    ''' CopyUser call Verify again so the label colours follow the edits.
    ''' </summary>
    Private oVerified As Boolean = False
    ''' <summary>
    ''' Holds "[Column] = value" fragments that BtnContinue_Click joins with commas into a SET
    ''' clause; Verify clears it, so each click starts from an empty list.
    ''' </summary>
    Private oStrings As New List(Of String)

    Public Sub New()
        InitializeComponent()
        Me.Icon = My.Resources.AppIcon
        Dim _location As String = "Shop"
        Dim _edit As String = "Edit "
        ' The checks run in order and a later match wins: a numeric CompanyID gives location
        ' wording, status 4 gives "Verify ", and a missing ID overrides the verb with "Create";
        ' for example an existing shop with no numeric CompanyID reads "Edit Shop".
        If IsNumeric(oClsUserPref.CompanyID) = True Then _location = "Location"
        If oClsShop?.StatusID = 4 Then _edit = "Verify "
        If oClsShop?.ID Is Nothing Then _edit = "Create"
        Me.Text = $"{_edit}{_location}"

        lblTitle.Text = FormatStringTitle($"{_edit}{_location}", 50)
        ' The shop-number field is shown here only for location wording with CompanyID 52; Load
        ' shows it again based on the shop's own CompanyID.
        If _location = "Location" Then
            If oClsUserPref.CompanyID = 52 Then
                lblShopNo.Visible = True
                tbxShopNo.Visible = True
            End If
        End If
    End Sub

    Private Sub FrmShop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            With oClsShop
                tbxShopName.Text = .ShopName
                ' A "Tbd" contact is left out of both the box and its Tag, so the box starts empty
                ' and GetNextEmpty and Verify treat the contact as missing.
                If .Contact <> "Tbd" Then tbxContact.Text = .Contact
                tbxTitle.Text = .ContactTitle
                If IsNumeric(.CompanyID) AndAlso .CompanyID = 52 Then
                    tbxShopNo.Visible = True
                    lblShopNo.Visible = True
                    tbxShopNo.Text = .ShopNo
                End If
                tbxAddress.Text = .Address
                tbxCity.Text = .City
                tbxState.Text = .State
                ' A new shop has no value yet where the places search found none; Mono's masked
                ' boxes take no Nothing, so those show empty.
                mtbZip.Text = If(.Zip, "")
                mtbPhone1.Text = If(.Phone1, "")
                mtbPhone3.Text = If(.Phone3, "")
                tbxContactEmail.Text = .ContactEmail
                tbxPassword.Text = .Password
                mtbBillingPhone.Text = If(.BillingPhone, "")
                tbxAPContact.Text = .APContact
                tbxAPEmail.Text = .APContactEmail

                ' These Tags keep the loaded values; the Leave handlers compare against them to
                ' detect edits and copy them back when input is rejected or cleared.
                tbxShopName.Tag = .ShopName
                If .Contact <> "Tbd" Then tbxContact.Tag = .Contact
                tbxTitle.Tag = .ContactTitle
                tbxShopNo.Tag = .ShopNo
                tbxAddress.Tag = .Address
                tbxCity.Tag = .City
                tbxState.Tag = .State
                mtbZip.Tag = .Zip
                mtbPhone1.Tag = .Phone1
                mtbPhone3.Tag = .Phone3
                tbxContactEmail.Tag = .ContactEmail
                tbxPassword.Tag = .Password
                mtbBillingPhone.Tag = .BillingPhone
                tbxAPContact.Tag = .APContact
                tbxAPEmail.Tag = .APContactEmail
                ' For an existing shop, verifying at once marks the missing fields and turns on
                ' live re-checking through oVerified.
                If IsNumeric(oClsShop.ID) = True Then
                    Verify()
                End If
            End With
        Catch ex As Exception
            ' A failure while loading is sent through TextSupport as a mail body; the form still
            ' opens with whatever was filled before the error.
            Dim oMail As New ClsEmail
            With oMail
                .Body = "Error at frmShop load" & vbCrLf & ex.Message
                TextSupport(oMail)
            End With
        End Try
    End Sub

    Private Sub FrmShop_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The offer to copy the signed-in user as contact is made only for a new shop and a user
        ' without MultiShop.
        If IsNumeric(oClsShop.ID) = False Then
            If oClsUserPref.MultiShop = False Then
                Dim rtn As DialogResult = MessageBox.Show("Are you the main contact for this shop?", "Create Contact", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If rtn = DialogResult.Yes Then CopyUser()
            End If
        End If
        ' Runs in Shown, not Load, because focus can only move to a control once the form is
        ' visible.
        GetNextEmpty()
    End Sub

    ''' <summary>
    ''' Focuses the first empty box in form order; the shop number counts only while visible and the
    ''' AP contact only while oBilling is True. The billing phone and AP email are never chosen, and
    ''' if nothing matches, focus stays where it is.
    ''' </summary>
    Private Sub GetNextEmpty()
        If String.IsNullOrEmpty(tbxShopName.Text) Then
            tbxShopName.Focus()
        ElseIf String.IsNullOrEmpty(tbxContact.Text) Then
            tbxContact.Focus()
        ElseIf String.IsNullOrEmpty(tbxTitle.Text) Then
            tbxTitle.Focus()
        ElseIf String.IsNullOrEmpty(tbxShopNo.Text) And tbxShopNo.Visible Then
            tbxShopNo.Focus()
        ElseIf String.IsNullOrEmpty(tbxAddress.Text) Then
            tbxAddress.Focus()
        ElseIf String.IsNullOrEmpty(tbxCity.Text) Then
            tbxCity.Focus()
        ElseIf String.IsNullOrEmpty(tbxState.Text) Then
            tbxState.Focus()
        ElseIf String.IsNullOrEmpty(mtbZip.Text) Then
            mtbZip.Focus()
        ElseIf String.IsNullOrEmpty(mtbPhone1.Text) Then
            mtbPhone1.Focus()
        ElseIf String.IsNullOrEmpty(mtbPhone3.Text) Then
            mtbPhone3.Focus()
        ElseIf String.IsNullOrEmpty(tbxContactEmail.Text) Then
            tbxContactEmail.Focus()
        ElseIf String.IsNullOrEmpty(tbxPassword.Text) Then
            tbxPassword.Focus()
        ElseIf String.IsNullOrEmpty(tbxAPContact.Text) And oBilling = True Then
            tbxAPContact.Focus()
        End If
    End Sub

    Private Sub FrmShop_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a Cancel result is questioned, and only for a new shop; any answer but Yes sets
        ' DialogResult to None. A confirmed BtnCancel_Click sets No, so this prompt does not
        ' appear a second time.
        If Me.DialogResult = DialogResult.Cancel Then
            If IsNumeric(oClsShop.ID) = True Then
                ' Shop already created
            Else
                Dim rtn As DialogResult = MessageBox.Show("Cancelling out of this form will terminate the installation and will require a restart of the program." & vbCrLf & "Are you sure you want to cancel the installation?", My.Application.Info.ProductName & " Installation", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                If rtn = DialogResult.Yes Then
                Else
                    Me.DialogResult = DialogResult.None
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by several plain text boxes. The first comparison ignores case, so an edit that only
    ''' changes letter case is left as typed and not treated as a change. A title of "gm" in any
    ''' case becomes "GM"; other titles are formatted with a limit of 30 and the other fields with
    ''' 50.
    ''' </summary>
    Private Sub TbxShopName_Leave(sender As TextBox, e As EventArgs) Handles tbxShopName.Leave, tbxTitle.Leave, tbxContact.Leave, tbxAddress.Leave, tbxCity.Leave, tbxAPContact.Leave
        If Not String.Compare(sender.Text, sender.Tag, True) = 0 Then
            If sender.Name = "tbxTitle" Then
                If sender.Text.ToUpper = "GM" Then
                    sender.Text = "GM"
                Else
                    sender.Text = FormatNames(sender.Text, 30)
                End If
            Else
                sender.Text = FormatNames(sender.Text, 50)
            End If
            ' This second comparison is case-sensitive and is made on the formatted text, so an
            ' edit that formatting turns back into the loaded value does not relabel the button.
            If sender.Text <> sender.Tag Then btnContinue.Text = "Save changes and close"
            If oVerified = True Then Verify()
        End If
    End Sub

    ''' <summary>
    ''' A numeric entry is padded to four digits, for example "7" becomes "0007"; PadLeft never
    ''' truncates, so "12345" stays as it is. A non-numeric entry is cleared and focus is sent back.
    ''' </summary>
    Private Sub TbxShopNo_Leave(sender As TextBox, e As EventArgs) Handles tbxShopNo.Leave
        If Not String.IsNullOrEmpty(tbxShopNo.Text) Then
            If IsNumeric(tbxShopNo.Text) Then
                tbxShopNo.Text = tbxShopNo.Text.PadLeft(4, "0")
                If sender.Text <> sender.Tag Then btnContinue.Text = "Save changes and close"
            Else
                MsgBox("Invalid entry - Must be numeric", vbOKOnly, "Invalid Entry")
                tbxShopNo.Text = String.Empty
                tbxShopNo.Focus()
            End If
        End If
        If oVerified = True Then Verify()
    End Sub

    ''' <summary>
    ''' An empty box gets its loaded value back, a two-character entry is checked against the States
    ''' table, and any other length is rejected and restored.
    ''' </summary>
    Private Sub TbxState_Leave(sender As TextBox, e As EventArgs) Handles tbxState.Leave
        If String.IsNullOrEmpty(sender.Text) Then
            sender.Text = sender.Tag
        ElseIf sender.Text.Length = 2 Then
            ret = Data.GetSingleValue($"SELECT ID FROM States WHERE ID = {WSQ(sender.Text)}")
            ' With no matching row the code is rejected; a match is stored in upper case before
            ' the change check.
            If ret.IsNothing Then
                MsgBox("Invalid entry. Must be a valid 2 letter state code.", vbOKOnly, "Invalid Entry")
                sender.Text = sender.Tag
            Else
                sender.Text = sender.Text.ToUpper
                If sender.Text <> sender.Tag Then btnContinue.Text = "Save changes and close"
            End If
        Else
            MsgBox("Invalid entry. Must be a valid 2 letter state code.", vbOKOnly, "Invalid Entry")
            sender.Text = sender.Tag
        End If
        If oVerified = True Then Verify()
    End Sub

    ''' <summary>
    ''' Clearing the zip restores the loaded value instead of leaving it blank; an invalid zip is
    ''' reported, restored and refocused.
    ''' </summary>
    Private Sub MtbZip_Leave(sender As MaskedTextBox, e As EventArgs) Handles mtbZip.Leave
        If String.IsNullOrEmpty(sender.Text) Then
            sender.Text = sender.Tag
        Else
            If RegExpressions.IsValidZip(sender.Text, False) = True Then
                If sender.Text <> sender.Tag Then btnContinue.Text = "Save changes and close"
            Else
                MessageBox.Show("Invalid zip code.", "Zip code validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                sender.Text = sender.Tag
                sender.Focus()
            End If
        End If
        If oVerified = True Then Verify()
    End Sub

    ''' <summary>
    ''' One handler for all three phone boxes, following the same restore-on-empty and
    ''' restore-on-invalid pattern as the zip.
    ''' </summary>
    Private Sub MtbPhones_Leave(sender As MaskedTextBox, e As EventArgs) Handles mtbPhone1.Leave, mtbPhone3.Leave, mtbBillingPhone.Leave
        If String.IsNullOrEmpty(sender.Text) Then
            sender.Text = sender.Tag
        Else
            If RegExpressions.IsValidPhone(sender.Text) Then
                If sender.Text <> sender.Tag Then btnContinue.Text = "Save changes and close"
            Else
                MessageBox.Show("Invalid phone number.", "Phone number validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                sender.Text = sender.Tag
                sender.Focus()
            End If
        End If
        If oVerified = True Then Verify()
    End Sub

    Private Sub TbxEmails_Leave(sender As TextBox, e As EventArgs) Handles tbxContactEmail.Leave, tbxAPEmail.Leave
        If String.IsNullOrEmpty(sender.Text) Then
            sender.Text = sender.Tag
        ElseIf (sender.Text.Length > 50) Then
            MsgBox("Exceeds maximum length (50)")
            sender.Text = sender.Tag
        Else
            If RegExpressions.IsValidEmail(sender.Text) = True Then
                sender.Text = sender.Text.ToLower
                If sender.Text <> sender.Tag Then btnContinue.Text = "Save changes and close"
            Else
                MsgBox("Invalid address", vbOKOnly, "Verify Email Address")
                sender.Text = sender.Tag
            End If
        End If
        If oVerified = True Then Verify()
    End Sub

    Private Sub tbxTitle_TextChanged(sender As Object, e As EventArgs) Handles tbxTitle.TextChanged

    End Sub


    ''' <summary>
    ''' Unlike the other handlers, clearing the password is accepted and marked as a change. It
    ''' never calls Verify, because the password is not a required field.
    ''' </summary>
    Private Sub TbxPassword_Leave(sender As Object, e As EventArgs) Handles tbxPassword.Leave
        If String.IsNullOrEmpty(sender.text) Then
            If sender.Text <> sender.Tag Then btnContinue.Text = "Save changes and close"
        ElseIf sender.Text.Length > 50 Then
            MsgBox("Exceeds maximum length (50)")
            sender.Text = sender.tag
        Else
            If sender.Text <> sender.Tag Then btnContinue.Text = "Save changes and close"
        End If
    End Sub

    ''' <summary>
    ''' Verify must pass first, and it also empties oStrings. Optional blank fields are written as
    ''' NULL, the shop number only when numeric, and CCCLocation comes from oClsShop rather than
    ''' from a box.
    ''' </summary>
    Private Sub BtnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        If Verify() Then
            oStrings.Add("[ShopName] = " & WQ(tbxShopName.Text))
            oStrings.Add("[Contact] = " & WQ(tbxContact.Text))
            oStrings.Add("[Title] = " & WQ(tbxTitle.Text))
            If IsNumeric(tbxShopNo.Text) Then oStrings.Add("[ShopNo] = " & WQ(tbxShopNo.Text))
            oStrings.Add("[Address] = " & WQ(tbxAddress.Text))
            oStrings.Add("[City] = " & WQ(tbxCity.Text))
            oStrings.Add("[State] = " & WQ(tbxState.Text))
            oStrings.Add("[Zip] = " & WQ(mtbZip.Text))
            oStrings.Add("[Phone1] = " & WQ(mtbPhone1.Text))
            oStrings.Add("[ContactEmail] = " & WQ(tbxContactEmail.Text))
            oStrings.Add("[Password] = " & If(String.IsNullOrEmpty(tbxPassword.Text), "NULL", WQ(tbxPassword.Text)))
            oStrings.Add("[Phone3] = " & If(String.IsNullOrEmpty(mtbPhone3.Text), "NULL", WQ(mtbPhone3.Text)))
            oStrings.Add("[APContact] = " & If(String.IsNullOrEmpty(tbxAPContact.Text), "NULL", WQ(tbxAPContact.Text)))
            oStrings.Add("[APEmail] = " & If(String.IsNullOrEmpty(tbxAPEmail.Text), "NULL", WQ(tbxAPEmail.Text)))
            oStrings.Add("[BillingPhone] = " & If(String.IsNullOrEmpty(mtbBillingPhone.Text), "NULL", WQ(mtbBillingPhone.Text)))
            If Not String.IsNullOrWhiteSpace(oClsShop.CCCLocation) Then oStrings.Add("[CCCLocation] = " & WQ(oClsShop.CCCLocation))

            ' A new shop also gets company, random number, start date and fixed Phone2Type and
            ' Active values.
            If Not IsNumeric(oClsShop.ID) Then
                If IsNumeric(oClsUser.CompanyID) Then oStrings.Add("[CompanyID] = " & oClsUser.CompanyID)
                oStrings.Add("[RandomNumber] = " & CreateRandom)
                oStrings.Add("[StartDate] = " & WQ(Today))
                oStrings.Add("[Phone2Type] = 4")
                oStrings.Add("[Active] = 1")
            End If
            If IsNumeric(oClsShop.ID) = True Then
                ' After the update, oClsShop is rebuilt from the same ID so that code using the
                ' shared object afterwards sees the saved row.
                ret = Data.DoCommand("UPDATE Shops SET " & String.Join(", ", oStrings) & " WHERE ID = " & oClsShop.ID)
                oClsShop = New ClsShop(oClsShop.ID)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                ' A row is first inserted with default values, and SCOPE_IDENTITY in the same
                ' batch returns its new ID so the gathered columns can be written to it.
                ret = Data.GetSingleValue("INSERT INTO Shops DEFAULT VALUES SELECT NEWID = SCOPE_IDENTITY()")
                ' Without a numeric ID nothing more happens: no message is shown and the form
                ' stays open. CShort throws an OverflowException for an ID above 32767.
                If IsNumeric(ret.Ret) Then
                    oInstShopID = CShort(ret.Ret)
                    ' Only a newly created shop gets status 4, the value the constructor checks
                    ' when it chooses the Verify wording.
                    oStrings.Add("[StatusID] = 4")
                    ret = Data.DoCommand("UPDATE Shops SET " & String.Join(",", oStrings) & " WHERE ID = " & oInstShopID)
                    ' On failure the message is shown and the form stays open; on success it
                    ' closes with OK.
                    If ret.ErrorFound = True Then
                        MsgBox("Error creating new shop: " & ret.ErrorInfo & vbCrLf & vbCrLf & "Contact supported at (555) 555-0100 for help.", vbOKOnly, "Create New Shop Error")
                    Else
                        MsgBox("New shop created successfully!", vbOKOnly, "Create New Shop")
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    End If
                End If
            End If
        End If
    End Sub

    Private Function Verify() As Boolean
        ' Clearing here is what resets the SET list before BtnContinue_Click refills it.
        oStrings.Clear()
        Dim incomplete As Boolean = False
        lblComplete.Visible = False
        ' Look for missing mandatory items and show the label in red on white if not filled out
        Try
            ' Check if required fields are filled
            If String.IsNullOrEmpty(tbxShopName.Text) Then
                incomplete = True
                lblShopName.BackColor = Color.White
                lblShopName.ForeColor = Color.Red
            Else
                lblShopName.BackColor = Color.SeaGreen
                lblShopName.ForeColor = Color.White
            End If
            If String.IsNullOrEmpty(tbxContact.Text) Then
                incomplete = True
                lblContact.BackColor = Color.White
                lblContact.ForeColor = Color.Red
            Else
                lblContact.BackColor = Color.SeaGreen
                lblContact.ForeColor = Color.White
            End If
            If String.IsNullOrEmpty(tbxTitle.Text) Then
                incomplete = True
                lblContactTitle.BackColor = Color.White
                lblContactTitle.ForeColor = Color.Red
            Else
                lblContactTitle.BackColor = Color.SeaGreen
                lblContactTitle.ForeColor = Color.White
            End If
            ' The shop number is required only while its box is visible.
            If tbxShopNo.Visible = True Then
                If String.IsNullOrEmpty(tbxShopNo.Text) Then
                    incomplete = True
                    lblShopNo.BackColor = Color.White
                    lblShopNo.ForeColor = Color.Red
                Else
                    lblShopNo.BackColor = Color.SeaGreen
                    lblShopNo.ForeColor = Color.White
                End If
            End If
            If String.IsNullOrEmpty(tbxAddress.Text) Then
                incomplete = True
                lblAddress.BackColor = Color.White
                lblAddress.ForeColor = Color.Red
            Else
                lblAddress.BackColor = Color.SeaGreen
                lblAddress.ForeColor = Color.White
            End If
            If String.IsNullOrEmpty(tbxCity.Text) Then
                incomplete = True
                lblCity.BackColor = Color.White
                lblCity.ForeColor = Color.Red
            Else
                lblCity.BackColor = Color.SeaGreen
                lblCity.ForeColor = Color.White
            End If
            If String.IsNullOrEmpty(tbxState.Text) Then
                incomplete = True
                lblState.BackColor = Color.White
                lblState.ForeColor = Color.Red
            Else
                lblState.BackColor = Color.SeaGreen
                lblState.ForeColor = Color.White
            End If
            ' The zip and main phone are judged by MaskCompleted rather than emptiness, so a
            ' partly typed masked value counts as missing.
            If Not mtbZip.MaskCompleted Then
                incomplete = True
                lblZip.BackColor = Color.White
                lblZip.ForeColor = Color.Red
            Else
                lblZip.BackColor = Color.SeaGreen
                lblZip.ForeColor = Color.White
            End If
            If Not mtbPhone1.MaskCompleted Then
                incomplete = True
                lblPhone.BackColor = Color.White
                lblPhone.ForeColor = Color.Red
            Else
                lblPhone.BackColor = Color.SeaGreen
                lblPhone.ForeColor = Color.White
            End If
            If String.IsNullOrEmpty(tbxContactEmail.Text) Then
                incomplete = True
                lblContactEmail.BackColor = Color.White
                lblContactEmail.ForeColor = Color.Red
            Else
                lblContactEmail.BackColor = Color.SeaGreen
                lblContactEmail.ForeColor = Color.White
            End If
        Catch ex As Exception
            AddErrorLogString("FrmShop/Verify/check for completion", "Error verifying shop info", ex.Message, "")
        End Try
        ' Set even after an exception in the checks, so live re-checking turns on regardless.
        oVerified = True
        ' If incomplete is true, show the complete statement in red
        lblComplete.Visible = incomplete
        ' Because Leave handlers set "Save changes and close" before calling Verify, once
        ' oVerified is True the button shows "Continue" after each such Leave.
        btnContinue.Text = "Continue"
        btnCancel.Visible = True
        If incomplete = True Then
            Return False
        Else
            ' Focus moves to Continue only when every required field is filled.
            btnContinue.Focus()
            Return True
        End If
    End Function

    ''' <summary>
    ''' A click in an empty zip box puts the caret at the start, and a click past the end of the
    ''' text snaps the caret to its end.
    ''' </summary>
    Private Sub MtbZip_MouseUp(sender As MaskedTextBox, e As MouseEventArgs) Handles mtbZip.MouseUp
        If sender.Text = "" Then
            sender.SelectionStart = 0
            sender.SelectionLength = 0
        ElseIf sender.SelectionStart > sender.Text.Length Then
            sender.SelectionStart = sender.Text.Length
            sender.SelectionLength = 0
        End If
    End Sub

    Private Sub MtbPhones_MouseUp(sender As MaskedTextBox, e As MouseEventArgs) Handles mtbPhone1.MouseUp, mtbPhone3.MouseUp, mtbBillingPhone.MouseUp
        ' A click in an empty phone box places the caret at index 1.
        If sender.Text.Length = 0 Then sender.SelectionStart = 1
    End Sub

    Private Sub BtnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        CopyUser()
    End Sub

    ''' <summary>
    ''' Writes the user's name, email and cell phone into both the boxes and oClsShop but leaves the
    ''' Tags alone, so later Leave checks still treat these values as changes from the loaded ones.
    ''' </summary>
    Private Sub CopyUser()
        tbxContact.Text = oClsUser.FirstName & " " & oClsUser.LastName
        oClsShop.Contact = tbxContact.Text
        tbxContactEmail.Text = oClsUser.Email
        oClsShop.ContactEmail = tbxContactEmail.Text
        mtbPhone3.Text = oClsUser.CellPhone
        oClsShop.Phone3 = mtbPhone3.Text
        GetNextEmpty()
        If oVerified = True Then Verify()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' An existing shop closes with Cancel without asking. For a new shop, Yes returns No, so
        ' FormClosing's Cancel prompt does not follow, and any other answer sets None.
        If IsNumeric(oClsShop.ID) = True Then
            Me.DialogResult = DialogResult.Cancel
        Else
            Dim rtn As DialogResult = MessageBox.Show("Cancelling out of this form will lose any shop information entered." & vbCrLf & "Cancel anyway?", "Billing Setup", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Hand)
            If rtn = DialogResult.Yes Then
                Me.DialogResult = DialogResult.No
            Else
                Me.DialogResult = DialogResult.None
            End If
        End If
    End Sub

End Class
