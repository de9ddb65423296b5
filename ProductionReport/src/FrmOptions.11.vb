' Manages several option pages of a form: a tracker page that moves phases between tracked and
' untracked lists and edits three tracker values per phase, a report page with select-all and
' deselect-all checkboxes, and a page for removing shops from the user's shop list. Changes to
' tracker values and removals are written straight to the database through Data.DoCommand, while
' TrackerDic holds the in-memory tracker entries keyed by phase name. Help buttons open FrmBrowser
' with either a page address or embedded HTML.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports Helpers
Imports ExportDisplay
Imports Newtonsoft.Json
Imports ProductionReport.Common


Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the two phase lists from oClsProd.PhaseAliasDistList only the first time the page is
    ''' shown, because oPage29Loaded stays True afterwards. A phase with an entry in TrackerDic goes
    ''' to the tracked list and every other phase goes to the untracked list.
    ''' </summary>
    Private Sub LoadPage29()
        If Not oPage29Loaded Then
            Dim PhaseNames As New List(Of String)
            For Each phase As String In oClsProd.PhaseAliasDistList
                If TrackerDic.ContainsKey(phase) Then
                    lbxTracked.Items.Add(phase)
                Else
                    lbxNotTracked.Items.Add(phase)
                End If
            Next
            oPage29Loaded = True
        End If
    End Sub


    Private Sub LbxNotTracked_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxNotTracked.SelectedIndexChanged
        BtnAddTrack.Visible = lbxNotTracked.SelectedItems.Count = 1
        ' Clearing the other list fires its SelectedIndexChanged handler, which hides that list's
        ' button, so only one list has an active selection at a time.
        If lbxNotTracked.SelectedItems.Count = 1 Then
            lbxTracked.ClearSelected()
        End If
    End Sub

    Private Sub LbxTracked_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxTracked.SelectedIndexChanged
        Dim st As ClsTracker.Track
        If lbxTracked.SelectedItems.Count = 1 Then
            ' Only a tracked phase that has a TrackerDic entry loads its values. Each value must
            ' lie within its NumericUpDown's Minimum and Maximum, or the assignment throws.
            If TrackerDic.ContainsKey(lbxTracked.SelectedItem) Then
                st = TrackerDic(lbxTracked.SelectedItem)
                Nud1.Value = st.Track1
                Nud2.Value = st.Track2
                Nud3.Value = st.Track3
                st = Nothing
            End If
        End If
        BtnRemoveTrack.Visible = lbxTracked.SelectedItems.Count = 1
        tlpTrackData.Visible = lbxTracked.SelectedItems.Count = 1
        If lbxTracked.SelectedItems.Count = 1 Then
            lbxNotTracked.ClearSelected()
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected phase from the untracked list to the tracked list, then passes it to
    ''' ClsTracker.InsertNew.
    ''' </summary>
    Private Sub BtnAddTrack_Click(sender As Object, e As EventArgs) Handles BtnAddTrack.Click
        Dim Phase As String = lbxNotTracked.SelectedItem
        lbxNotTracked.Items.Remove(lbxNotTracked.SelectedItem)
        lbxTracked.Items.Add(Phase)
        Dim st As New ClsTracker
        st.InsertNew(Phase)
    End Sub

    Private Sub BtnRemoveTrack_Click(sender As Object, e As EventArgs) Handles BtnRemoveTrack.Click
        ' Only Yes removes the tracker; No and Cancel leave both lists and the database unchanged.
        If MsgBox("Removing a phase from the Tracker will lose all of its data." _
                  & vbNewLine & "Continue anyway?", vbYesNoCancel, "Remove Tracker") = vbYes Then
            Dim Phase As String = lbxTracked.SelectedItem
            lbxTracked.Items.Remove(lbxTracked.SelectedItem)
            lbxNotTracked.Items.Add(Phase)
            ' Deletes the Tracker rows for this shop and phase, matching the warning that all of
            ' the phase's data is lost.
            ret = Data.DoCommand("DELETE Tracker WHERE ShopID = " & oClsShop.ID & " AND Phase = " & WQ(Phase))
        End If
    End Sub

    ''' <summary>
    ''' Stores the new value both in the selected phase's TrackerDic entry and in the Tracker table.
    ''' Convert.ToByte rounds the decimal and throws for values outside 0 to 255.
    ''' </summary>
    Private Sub Nud1_MouseUp(sender As Object, e As MouseEventArgs) Handles Nud1.MouseUp
        TrackerDic(lbxTracked.SelectedItem).Track1 = Convert.ToByte(Nud1.Value)
        ret = Data.DoCommand("UPDATE Tracker Set Track1 = " & Nud1.Value & " WHERE ShopID = " & oClsShop.ID & " And Phase = " & WQ(lbxTracked.SelectedItem))

    End Sub
    Private Sub Nud2_MouseUp(sender As Object, e As MouseEventArgs) Handles Nud2.MouseUp
        TrackerDic(lbxTracked.SelectedItem).Track2 = Convert.ToByte(Nud2.Value)
        ret = Data.DoCommand("UPDATE Tracker Set Track2 = " & Nud2.Value & " WHERE ShopID = " & oClsShop.ID & " And Phase = " & WQ(lbxTracked.SelectedItem))
    End Sub
    Private Sub Nud3_MouseUp(sender As Object, e As MouseEventArgs) Handles Nud3.MouseUp
        TrackerDic(lbxTracked.SelectedItem).Track3 = Convert.ToByte(Nud3.Value)
        ret = Data.DoCommand("UPDATE Tracker Set Track3 = " & Nud3.Value & " WHERE ShopID = " & oClsShop.ID & " And Phase = " & WQ(lbxTracked.SelectedItem))
    End Sub

    Private Sub LlbHelpTracker_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbHelpTracker.LinkClicked
        Dim st As New ClsBrowse()
        st.FilePath = "https://helpdesk.example/crab/tracker.htm"
        Dim HelpFrm As New FrmBrowser(st, "")
        HelpFrm.Show()
    End Sub


    ''' <summary>
    ''' Returns the ProdSettings column names in table order, or Nothing when the query fails or
    ''' throws, so callers must check for Nothing. For example, with 10 columns the loop reads rows
    ''' 3 through 9 and returns 7 names.
    ''' </summary>
    Private Function GetTableColNames() As List(Of String)
        'the first 3 columns are shop ID, effective date and data date, so we will not include them in our list 
        Dim TableColNames As New List(Of String)
        Try
            ret = Data.GetData("SELECT Column_Name FROM information_schema.columns WHERE table_name = 'ProdSettings' Order BY ordinal_position")
            If ret.ErrorFound Then
                SendSQLError("PreShopStart/GetTableColNames", ret, True, True)
                S.SendLogReason.Add("Failed to retreive ProdSettings column names")
                Return Nothing
            End If
            For i As Byte = 3 To ret.RetData.Tables(0).Rows.Count - 1
                TableColNames.Add(ret.RetData.Tables(0).Rows(i).Item(0))
            Next
            Return TableColNames
        Catch ex As Exception
            S.SendLogReason.Add("Failed to build ProdSettings column names")
            Return Nothing
        End Try
    End Function

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LvwDestReports.SelectedIndexChanged

    End Sub
    Private Sub CbxSelectAllReports_CheckedChanged(sender As Object, e As EventArgs) Handles CbxSelectAllReports.CheckedChanged
        ' Only the checking of this box changes the items. Unchecking it leaves them alone, and it
        ' unchecks the opposite box so the two behave as alternatives.
        If CbxSelectAllReports.Checked Then
            For Each LvItem As ListViewItem In LvwDestReports.Items
                LvItem.Checked = True
            Next
            CbxDeSelectAllReports.Checked = False
        End If
    End Sub
    Private Sub CbxDeSelectAllReports_CheckedChanged(sender As Object, e As EventArgs) Handles CbxDeSelectAllReports.CheckedChanged
        If CbxDeSelectAllReports.Checked = True Then
            For Each LvItem As ListViewItem In LvwDestReports.Items
                LvItem.Checked = False
            Next
            CbxSelectAllReports.Checked = False
        End If
    End Sub

    Private Sub BtnViewVehicleProcess_Click(sender As Object, e As EventArgs) Handles BtnStartupFlow.Click
        Dim st As New ClsBrowse()
        st.FilePath = "https://helpdesk.example/crab/crabstartupflowchart.htm"
        Dim HelpFrm As New FrmBrowser(st, "")
        HelpFrm.Show()
    End Sub

    ''' <summary>
    ''' Shows the help from the embedded VehicleProcess HTML resource rather than from an address.
    ''' </summary>
    Private Sub Button19_Click_1(sender As Object, e As EventArgs) Handles Button19.Click
        Dim st As New ClsBrowse()
        st.HTML = My.Resources.VehicleProcess
        Dim HelpFrm As New FrmBrowser(st, "")
        HelpFrm.Show()
    End Sub

    Private Sub CbxShops_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CbxShops.SelectionChangeCommitted
        ' A selected value of 0 or less hides the remove button.
        BtnRemoveShop.Visible = CbxShops.SelectedValue > 0
    End Sub

    Private Sub BtnRemoveShop_Click(sender As Object, e As EventArgs) Handles BtnRemoveShop.Click
        If MsgBox("Remove the selected shop from your list of shops?", vbYesNoCancel, "Remove Shop") = vbYes Then
            ' The shop is removed from three places: the ID list, the bound table, and the
            ' comma-joined Shops string rebuilt below from the ID list.
            oClsUserPref.ShopsList.Remove(CShort(CbxShops.SelectedValue))
            For Each row As DataRow In oShopsDT.Rows
                If row("ID") = CbxShops.SelectedValue Then
                    oShopsDT.Rows.Remove(row)
                    ' Exit For is needed because the row was just removed from the collection
                    ' being enumerated, and continuing the loop would throw.
                    Exit For
                End If
            Next
            CbxShops.SelectedIndex = -1
            oClsUserPref.Shops = String.Join(",", oClsUserPref.ShopsList.ToArray)
            ' Flags that the shop list has changed so other code can reload it.
            S.ResetShops = True
        End If
    End Sub

End Class
