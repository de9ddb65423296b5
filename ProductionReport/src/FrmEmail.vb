''' <summary>
''' Edits a ClsEmail in a dialog. The constructor copies the object's recipient lists, subject,
''' body, attachments and copy flag into the form's controls. The user adds addresses through
''' dlgEmail and files through a file picker, and removes an entry by clicking it and answering Yes.
''' Only the OK handler writes back to the object, and the form closes with DialogResult.OK only
''' after every field has been copied. The caller then reads the result from NewEmail.
''' </summary>
Public Class FrmEmail

    'Yes, this form returns an object ClsEmail
    Public NewEmail As ClsEmail

    ''' <summary>
    ''' NewEmail keeps the caller's own instance, so the writes in OK_Button_Click land on the
    ''' object the caller holds. The lists go into the controls as arrays, so removing list box
    ''' items does not touch the object until OK is pressed.
    ''' </summary>
    Public Sub New(oClsEmail As ClsEmail)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        NewEmail = oClsEmail

        '
        'start setting initial values for form fields
        '
        With NewEmail
            lbxTo.Items.AddRange(.ToList.ToArray)
            lbxCC.Items.AddRange(.CCList.ToArray)
            lbxBCC.Items.AddRange(.BccList.ToArray)
            tbxSubject.Text = .Subject
            tbxBody.Text = .Body
            lbxAttach.Items.AddRange(.AttList.ToArray)
            chkSendCopy.Checked = .SendBCCCopy
        End With

    End Sub

    Private Sub BtnTo_Click(sender As Object, e As EventArgs) Handles btnTo.Click
        AddTo()
    End Sub

    Private Sub LbxTo_MouseClick(sender As Object, e As MouseEventArgs) Handles lbxTo.MouseClick
        ' A click that leaves exactly one item selected offers to delete that item. Yes removes
        ' it, while No and Cancel keep it. Any other click, such as one with nothing selected,
        ' opens the add-address dialog instead.
        If lbxTo.SelectedItems.Count = 1 Then
            Select Case MsgBox("Delete address: " & lbxTo.SelectedItems(0) & "?", MsgBoxStyle.YesNoCancel, "Create Email")
                Case MsgBoxResult.Yes
                    'remove this address
                    lbxTo.Items.RemoveAt(lbxTo.Items.IndexOf(lbxTo.SelectedItems(0)))
            End Select
            ' The selection is cleared whatever the answer. This makes a later click on empty
            ' space count as nothing selected, so it adds an address rather than asking again
            ' about the same item.
            lbxTo.SelectedItems.Clear()
        Else
            'add an address
            AddTo()
        End If
    End Sub

    ''' <summary>
    ''' Only an OK result adds the typed text, unchanged. The Using block disposes the dialog after
    ''' its text has been read. AddCC and AddBCC follow the same pattern for their own lists.
    ''' </summary>
    Private Sub AddTo()
        Using dlg As New dlgEmail
            If dlg.ShowDialog = DialogResult.OK Then
                'add the address to the list box
                lbxTo.Items.Add(dlg.tbxAddress.Text)
            End If
        End Using
    End Sub

    Private Sub BtnCc_Click(sender As Object, e As EventArgs) Handles btnCc.Click
        AddCC()
    End Sub

    Private Sub LbxCC_MouseClick(sender As Object, e As MouseEventArgs) Handles lbxCC.MouseClick
        If lbxCC.SelectedItems.Count = 1 Then
            Select Case MsgBox("Delete address: " & lbxCC.SelectedItems(0) & "?", MsgBoxStyle.YesNoCancel, "Create Email")
                Case MsgBoxResult.Yes
                    'remove this address
                    lbxCC.Items.RemoveAt(lbxCC.Items.IndexOf(lbxCC.SelectedItems(0)))
            End Select
            lbxCC.SelectedItems.Clear()
        Else
            'add an address
            AddCC()
        End If
    End Sub

    Private Sub AddCC()
        Using dlg As New dlgEmail
            If dlg.ShowDialog = DialogResult.OK Then
                'add the address to the list box
                lbxCC.Items.Add(dlg.tbxAddress.Text)
            End If
        End Using
    End Sub

    Private Sub BtnBcc_Click(sender As Object, e As EventArgs) Handles btnBcc.Click
        AddBCC()
    End Sub

    Private Sub LbxBCC_MouseClick(sender As Object, e As MouseEventArgs) Handles lbxBCC.MouseClick
        If lbxBCC.SelectedItems.Count = 1 Then
            Select Case MsgBox("Delete address: " & lbxBCC.SelectedItems(0) & "?", MsgBoxStyle.YesNoCancel, "Create Email")
                Case MsgBoxResult.Yes
                    'remove this address
                    lbxBCC.Items.RemoveAt(lbxBCC.Items.IndexOf(lbxBCC.SelectedItems(0)))
            End Select
            lbxBCC.SelectedItems.Clear()
        Else
            'add an address
            AddBCC()
        End If
    End Sub

    Private Sub AddBCC()
        Using dlg As New dlgEmail
            If dlg.ShowDialog = DialogResult.OK Then
                'add the address to the list box
                lbxBCC.Items.Add(dlg.tbxAddress.Text)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Clears the gray prompt text when the body gets focus, so the user types into an empty box.
    ''' Any body text that begins with the prompt is cleared as well.
    ''' </summary>
    Private Sub TbxBody_Enter(sender As Object, e As EventArgs) Handles tbxBody.Enter
        If tbxBody.Text.StartsWith("Enter your support issue or suggestion here.") Then
            tbxBody.ForeColor = Color.Black
            tbxBody.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Puts the gray prompt back when the body is left empty, but only when the first To entry
    ''' equals the fixed address compared here. For other recipients an empty body stays empty. This
    ''' prompt must match the text TbxBody_Enter checks for, or it would never be cleared.
    ''' </summary>
    Private Sub TbxBody_Leave(sender As Object, e As EventArgs) Handles tbxBody.Leave
        If lbxTo.Items.Count > 0 AndAlso lbxTo.Items(0) = "support@helpdesk.example" Then
            If tbxBody.Text = "" Then
                tbxBody.ForeColor = Color.Gray
                tbxBody.Text = "Enter your support issue or suggestion here."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Multiselect lets a single pick add several files. Each full path is appended in the order
    ''' the dialog returns them, and duplicates are not filtered.
    ''' </summary>
    Private Sub BtnAddAttach_Click(sender As Object, e As EventArgs) Handles btnAddAttach.Click
        Using dlg As New OpenFileDialog
            Try
                With dlg
                    .Title = "Select the file(s) you want to attach."
                    .Multiselect = True
                    .FileName = ""
                    If .ShowDialog = DialogResult.OK Then
                        For Each f In .FileNames
                            'try to stuff the new attachment into the list box
                            lbxAttach.Items.Add(f)
                        Next
                    End If
                End With
            Catch ex As ApplicationException
                MsgBox("Error adding attachments email. Contact support.")
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Unlike the address lists, a click here never opens an add dialog. Attachments come only from
    ''' BtnAddAttach_Click.
    ''' </summary>
    Private Sub LbxAttach_MouseClick(sender As Object, e As MouseEventArgs) Handles lbxAttach.MouseClick
        Try
            If lbxAttach.SelectedItems.Count = 1 Then
                Select Case MsgBox("Delete attachment: " & lbxAttach.SelectedItems(0) & "?", _
                                   MsgBoxStyle.YesNoCancel, "Create Email")
                    Case MsgBoxResult.Yes
                        'remove this attachment
                        lbxAttach.Items.RemoveAt(lbxAttach.Items.IndexOf(lbxAttach.SelectedItems(0)))
                End Select
            End If
            ' The selection is cleared after every click, so the next click on an item prompts
            ' again.
            lbxAttach.ClearSelected()
        Catch ex As ApplicationException
            MsgBox("Error with email attachments. Contact support.")
            'send text message to programmer
            Email.TextSupport(New ClsEmail With {.Body = "frmEmail/lbxAttach " & ex.Message})
        End Try
    End Sub

    ''' <summary>
    ''' Both checks run before anything is written. An empty To list stops here, and an empty
    ''' subject continues only on Yes, so NewEmail changes only after both checks pass.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        '
        'can't send a blank message
        '
        If lbxTo.Items.Count = 0 Then
            MessageBox.Show("You must have an email address to continue.", "Image Manager Email", _
                            MessageBoxButtons.OK)
            Exit Sub
        End If

        If tbxSubject.Text = "" Then
            Select Case MsgBox("Continue without a subject line?", MsgBoxStyle.YesNoCancel, "Create Email")
                Case MsgBoxResult.No, MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        '
        'try to create a string array of attachments
        '
        Try

            With NewEmail
                .Subject = tbxSubject.Text
                .Body = tbxBody.Text

                ' Each list is cleared and then refilled from its list box. Removals made in the
                ' form therefore carry over, and the object ends with exactly the items shown, in
                ' list order.
                .ToList.Clear()
                For Each sTo As String In lbxTo.Items
                    .ToList.Add(sTo)
                Next

                .CCList.Clear()
                For Each sCC As String In lbxCC.Items
                    .CCList.Add(sCC)
                Next

                .BccList.Clear()
                For Each sBCC As String In lbxBCC.Items
                    .BccList.Add(sBCC)
                Next

                .SendBCCCopy = chkSendCopy.Checked

                'start working with the attachments
                .AttList.Clear()
                If lbxAttach.Items.Count > 0 Then
                    For i As Byte = 0 To lbxAttach.Items.Count - 1
                        .AttList.Add(lbxAttach.Items(i))
                    Next
                End If

            End With

            'the end game
            DialogResult = DialogResult.OK
            ' DialogResult is set before Close so the caller's ShowDialog returns OK. An exception
            ' above skips both steps, which leaves the form open and NewEmail holding whichever
            ' fields were already assigned.
            Close()

        Catch ex As Exception
            MsgBox("Failed at creating email. Contact support at (555) 010-0199." & vbNewLine _
            & "Exception: " & ex.Message)
        End Try

    End Sub


End Class
