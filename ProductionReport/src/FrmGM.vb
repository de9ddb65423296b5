''' <summary>
''' Shows and edits the shop's contact name, phone and email, keeping each label in step with its
''' Common.oClsShop field. Load fills the labels from the shop; each edit link writes both label and
''' field only on non-empty InputBox input, and BtnMe copies all three from oClsUser.
''' </summary>
Public Class FrmGM

    Private Sub llbEditName_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbEditName.LinkClicked
        Dim sInput = InputBox("Enter name", , "")
        If Not String.IsNullOrEmpty(sInput) Then

            ' Lowercasing first lets ToTitleCase recase all-caps input, so "JOHN SMITH" becomes
            ' "John Smith"; the shop field then takes this cased text rather than the raw input.
            LblName.Text = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(sInput.ToLower)
            Common.oClsShop.Contact = LblName.Text
        End If

    End Sub

    Private Sub llbEditPhone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbEditPhone.LinkClicked
        Dim sNum = InputBox("Enter phone number (numbers only) ")
        If Not String.IsNullOrEmpty(sNum) Then
            If IsNumeric(sNum) Then
                ' Only exactly ten characters are stored, e.g. "5551234567"; any other length
                ' keeps the old number and shows a message.
                If sNum.Length = 10 Then
                    Common.oClsShop.ContactPhone = sNum
                    LblPhone.Text = FormatPhone(sNum)
                Else
                    MsgBox("Must be 10 digits")
                End If
            Else
                MsgBox("Must be numeric")
            End If
        End If
    End Sub

    Private Sub llbEditEmail_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbEditEmail.LinkClicked
        Dim sInput = InputBox("Enter email address")
        If Not String.IsNullOrEmpty(sInput) Then
            LblEmail.Text = sInput.ToLower
            Common.oClsShop.ContactEmail = LblEmail.Text
        End If
    End Sub

    Private Sub FrmGM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblName.Text = Common.oClsShop.Contact
        ' FormatPhone is applied for display only; the shop keeps the raw digits.
        LblPhone.Text = FormatPhone(Common.oClsShop.ContactPhone)
        LblEmail.Text = Common.oClsShop.ContactEmail
    End Sub

    Private Sub BtnMe_Click(sender As Object, e As EventArgs) Handles BtnMe.Click
        With Common.oClsShop
            .Contact = oClsUser.FirstName & " " & oClsUser.LastName
            LblName.Text = .Contact
            .ContactPhone = oClsUser.CellPhone
            LblPhone.Text = FormatPhone(.ContactPhone)
            .ContactEmail = oClsUser.Email
            LblEmail.Text = .ContactEmail
        End With
    End Sub
End Class
