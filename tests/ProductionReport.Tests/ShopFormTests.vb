Imports System.Reflection

''' <summary>FrmShop's checks of what is typed into the shop's boxes (RegExpressions).</summary>
Public Class ShopFormTests
    ''' <summary>
    ''' Calls the form's private Leave handler by name, with the box as sender, as leaving the box
    ''' would. A wrong name makes GetMethod return Nothing and the call throw.
    ''' </summary>
    Private Shared Sub Leave(form As Form, handler As String, box As Control)
        form.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {box, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ZipPhoneAndEmailAreCheckedWhenLeft()
        UseSeededShop()
        ' The user and the preferences of user 1 are set before FrmShop is created.
        Crab.oClsUser = New ClsUser(1)
        Crab.oClsUserPref = New ClsUserPref(1)
        Using ui As New UiDriver, shop As New FrmShop
            shop.Show()
            shop.mtbZip.Text = "627041234"
            Leave(shop, "MtbZip_Leave", shop.mtbZip)
            ' A full nine-digit zip is kept as typed, with no message.
            Assert.Equal("627041234", shop.mtbZip.Text)

            shop.mtbZip.Text = "6270"
            Leave(shop, "MtbZip_Leave", shop.mtbZip)
            Assert.Equal("62701", shop.mtbZip.Text)
            shop.mtbPhone1.Text = "217555"
            Leave(shop, "MtbPhones_Leave", shop.mtbPhone1)
            Assert.Equal("2175550100", shop.mtbPhone1.Text)
            shop.tbxContactEmail.Text = "Pat.Tester@Example"
            Leave(shop, "TbxEmails_Leave", shop.tbxContactEmail)
            Assert.Equal("pat.tester@example.com", shop.tbxContactEmail.Text)
            shop.tbxContactEmail.Text = "Owner@MainStreet.example"
            Leave(shop, "TbxEmails_Leave", shop.tbxContactEmail)
            Assert.Equal("owner@mainstreet.example", shop.tbxContactEmail.Text)
            Dim state = shop.tbxState.Text
            shop.tbxState.Text = "ILL"
            Leave(shop, "TbxState_Leave", shop.tbxState)
            ' An invalid state is refused, and the box returns to its previous value.
            Assert.Equal(state, shop.tbxState.Text)
            ' One message box for each corrected or refused entry, in this order.
            Assert.Equal({"MessageBox: Zip code validation", "MessageBox: Phone number validation", "MessageBox: Verify Email Address", "MessageBox: Invalid Entry"},
                         ui.Seen.ToArray)
        End Using
    End Sub
End Class
