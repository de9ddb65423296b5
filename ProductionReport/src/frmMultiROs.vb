Public Class frmMultiROs
    Public oRO As String
    Public Sub New(ByVal oList As List(Of ClsRO.ROAndAlias))

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        For AB As Short = 0 To oList.Count - 1
            Dim LItem As New System.Windows.Forms.ListViewItem(CStr(oList.Item(AB).RONumber))
            LItem.SubItems.Add(oList.Item(AB).RO)
            lvwROs.Items.Add(LItem)
        Next

        ' Hides the RO Number column so only RO shows, though each item's text still holds the
        ' number.
        lvwROs.Columns(0).Width = 0

    End Sub

    'Gets chosen RO and send back to form that called it.
    Private Sub lbxROList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwROs.ItemSelectionChanged
        oRO = lvwROs.SelectedItems.Item(0).Text
        ' Setting DialogResult closes the dialog as OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
