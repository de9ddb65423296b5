''' <summary>
''' The export's location matches no shop: lists the shops of the export's company so the user can
''' pick the one it belongs to. OK sets Info.ShopID.
''' </summary>
Public Class FrmSelectShop
    Private Sub FrmSelectShop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
        lblLocation.Text = "The export is for """ & Info.Locations & """. Which shop is it?"
        Dim oDT As DataTable = Data.GetParamData("SELECT ID, ShopName FROM Shops WHERE CompanyID = @CompanyID AND Active = 1 ORDER BY ShopName",
                                                  New Dictionary(Of String, Object) From {{"@CompanyID", Info.CompanyID}})
        lbxShops.DisplayMember = "ShopName"
        lbxShops.ValueMember = "ID"
        lbxShops.DataSource = oDT
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If lbxShops.SelectedValue Is Nothing Then
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        Info.ShopID = lbxShops.SelectedValue
    End Sub

    Private Sub LbxShops_DoubleClick(sender As Object, e As EventArgs) Handles lbxShops.DoubleClick
        btnOK.PerformClick()
    End Sub
End Class
