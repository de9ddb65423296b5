' Lets the user pick a contact method and fills in the details for it. Each radio button for
' person, phone, email or text shows only the inputs that method needs, relabels the shared name
' box, and calls BuildNote. The checkboxes, COD flag, contact calendar and estimated-lines box
' also call BuildNote, so the note follows every edit. GetTableColNames reads the InsCos column
' names from the database schema.
Partial Public Class FrmTarget
    Inherits System.Windows.Forms.Form

    Private Sub RbnPerson_CheckedChanged(sender As Object, e As EventArgs) Handles rbnPerson.CheckedChanged
        ' CheckedChanged also fires on the button being cleared, and this guard ignores it, so
        ' BuildNote runs once per switch.
        If rbnPerson.Checked Then
            rbnSpoke.Visible = False
            rbnMessage.Visible = False
            lblName.Visible = True
            lblName.Text = "Name:"
            tbxNameOrAddress.Visible = True
            lblPhone.Visible = False
            mtbPhone.Visible = False
            BuildNote()
        End If
    End Sub

    Private Sub RbnPhone_CheckedChanged(sender As Object, e As EventArgs) Handles rbnPhone.CheckedChanged
        If rbnPhone.Checked Then
            ' Only phone mode shows the spoke and message options, since they describe how a call
            ' went.
            rbnSpoke.Visible = True
            rbnMessage.Visible = True
            lblName.Visible = True
            lblName.Text = "Name:"
            tbxNameOrAddress.Visible = True
            lblPhone.Visible = True
            mtbPhone.Visible = True
            BuildNote()
        End If
    End Sub

    Private Sub RbnEmail_CheckedChanged(sender As Object, e As EventArgs) Handles rbnEmail.CheckedChanged
        If rbnEmail.Checked Then
            rbnSpoke.Visible = False
            rbnMessage.Visible = False
            lblName.Visible = True
            ' Email mode reuses the name box to hold the address.
            lblName.Text = "Email address:"
            tbxNameOrAddress.Visible = True
            lblPhone.Visible = False
            mtbPhone.Visible = False
            BuildNote()
        End If
    End Sub

    Private Sub RbnText_CheckedChanged(sender As Object, e As EventArgs) Handles rbnText.CheckedChanged
        If rbnText.Checked Then
            rbnSpoke.Visible = False
            rbnMessage.Visible = False
            ' Text mode needs only the phone number, so the name box is hidden.
            lblName.Visible = False
            tbxNameOrAddress.Visible = False
            lblPhone.Visible = True
            mtbPhone.Visible = True
            BuildNote()
        End If
    End Sub

    ''' <summary>
    ''' One handler covers three controls and rebuilds the note after a mouse release on any of
    ''' them.
    ''' </summary>
    Private Sub CbxUsed_MouseUp(sender As Object, e As MouseEventArgs) Handles cbxUsed.MouseUp, cbxAM.MouseUp, cbxRecon.MouseUp
        BuildNote()
    End Sub

    Private Sub ChkCOD_CheckedChanged(sender As Object, e As EventArgs) Handles chkCOD.CheckedChanged
        BuildNote()
    End Sub

    Private Sub CalContact_DateChanged(sender As Object, e As DateRangeEventArgs) Handles calContact.DateChanged
        BuildNote()
    End Sub

    Private Sub TbxEstLines_TextChanged(sender As Object, e As EventArgs) Handles tbxEstLines.TextChanged
        BuildNote()
    End Sub

    Private Sub LblMonth1Cust_Click(sender As Object, e As EventArgs) Handles lblMonth1.Click

    End Sub

    Private Sub LblMonth2Cust_Click(sender As Object, e As EventArgs) Handles lblMonth2.Click

    End Sub

    'Build a list of InsCos column names
    Private Function GetTableColNames() As List(Of String)
        Dim ListCol As New List(Of String)
        Try
            ' The query lists column names in the order the table declares them, and its result
            ' goes into the shared ret.
            ret = Data.GetData("SELECT Column_Name " &
                               "FROM information_schema.columns " &
                               "WHERE table_name = 'InsCos' " &
                               "Order BY ordinal_position")
            ' On error the function returns Nothing, not an empty list, so callers must check for
            ' Nothing.
            If ret.ErrorFound Then
                Errors.SendSQLError("PreShopStart/GetTableColNames", ret, True, True)
                S.SendLogReason.Add("Failed to retreive InsCos column names")
                Return Nothing
            End If
            ' The loop starts at index 3 and skips the first three columns, so ten columns give
            ' seven names. With fewer than four columns the list comes back empty. A Byte counter
            ' cannot pass 255, so a longer list overflows into the Catch.
            For r As Byte = 3 To ret.RetData.Tables(0).Rows.Count - 1
                ListCol.Add(ret.RetData.Tables(0).Rows(r)(0))
            Next
            Return ListCol
        Catch
            S.SendLogReason.Add("Failed to build InsCos column names")
            Return Nothing
        End Try
    End Function

    Private Sub Label45_Click(sender As Object, e As EventArgs) Handles Label45.Click

    End Sub
End Class
