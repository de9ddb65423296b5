''' <summary>
''' Three buttons set the startup shop preference and close the dialog. Use Last remembers the last
''' shop. Set Default stores the selected shop's ID and refuses if none is selected. No Shop stores
''' neither.
''' </summary>
Public Class DlgStartup
    Private Sub BtnNoShop_Click(sender As Object, e As EventArgs) Handles btnNoShop.Click
        oClsUserPref.SaveLast = False
        oClsUserPref.ShopID = Nothing
        Me.Close()
    End Sub

    Private Sub BtnSetDefault_Click(sender As Object, e As EventArgs) Handles btnSetDefault.Click
        If oClsShop Is Nothing Then
            MsgBox("Must have a location selected for this option.")
            Exit Sub
        End If
        oClsUserPref.SaveLast = False
        oClsUserPref.ShopID = oClsShop.ID
        Me.Close()
    End Sub

    Private Sub BtnUseLast_Click(sender As Object, e As EventArgs) Handles btnUseLast.Click
        oClsUserPref.SaveLast = True
        oClsUserPref.ShopID = Nothing
        Me.Close()
    End Sub
End Class
