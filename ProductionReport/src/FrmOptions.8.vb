' Event handlers for the production report options form, which edit the display settings of the
' report type selected in CbxReportTypes: its filter, column sort list, included phases, phase
' sort order, insurance sort order, and copying its column layout to other reports. Every edit is
' written at once with Data.DoCommand to a ProdSettings column named by a base name plus the
' report's DBName (e.g. Filter, Sort, PhaseSort). The same edit is also mirrored into the
' oClsProd.DisplayDic entry found by casting CbxReportTypes.SelectedValue to Byte, so a report
' type must be selected before these handlers run. Filter, sort and column updates key the row by
' oClsProd.ID, while phase and insurance settings key it by ShopID = oClsShop.ID. Selection-change
' handlers show or hide the move and remove buttons, which keeps the move handlers from stepping
' past either end of a list.
Imports System.Text

Partial Public Class FrmOptions
    Inherits Form

    Private Sub SavePhases()
        ' Saves the included phases as one comma-joined string, both in memory and in the
        ' database. It then rebuilds the phase-sort source list from those phases, so only
        ' included phases can be chosen for sorting.
        With oClsProd.DisplayDic(CType(CbxReportTypes.SelectedValue, Byte))
            .PhaseList = String.Join(",", LbxIncludedPhases.Items.Cast(Of String))
            ret = Data.DoCommand("UPDATE ProdSettings SET Phase" & .DBName & " = " & WQ(.PhaseList) & " WHERE ShopID = " & oClsShop.ID)
            LbxSortPhasesAvail.Items.Clear()
            LbxSortPhasesAvail.Items.AddRange(LbxIncludedPhases.Items.Cast(Of String).ToArray)
            PopulateSorting()
        End With
    End Sub

    Private Sub BtnDefaultFilter_Click(sender As Object, e As EventArgs) Handles btnDefaultFilter.Click
        If CbxReportTypes.SelectedIndex > -1 Then
            ' Only Yes proceeds. No and Cancel both leave the current filter untouched.
            If MessageBox.Show("This will replace the custom filter with the system default filter." & vbNewLine & vbNewLine &
                                              "Continue?", "Reset Filter", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                With oClsProd.DisplayDic(CType(CbxReportTypes.SelectedValue, Byte))
                    ' Select Case True runs the first branch whose RepID test is true. Report
                    ' types without a listed default get an empty filter.
                    Select Case True
                        Case .RepID = 4 : tbxFilter.Text = "AND (([Body Technician] = '' OR [Body Technician] = [TempBody])" & vbNewLine &
                                                     "AND ([Frame Technician]  = '' OR [Frame Technician] = [TempFrame])" & vbNewLine &
                                                     "AND ([Paint Technician]  = '' OR [Paint Technician] = [TempPaint])" & vbNewLine &
                                                     "AND ([Mechanical Technician]  = '' OR [Mechanical Technician] = [TempMech]))" & vbNewLine &
                                                     "AND [Scheduled Out] Is Not NULL"
                        Case .RepID = 7 : tbxFilter.Text = " And [Paint Technician] Is Not NULL And [Scheduled Out] Is Not NULL"
                        Case .RepID = 10 : tbxFilter.Text = "[Current Phase] LIKE 'X%'"
                        Case .RepID = 11 : tbxFilter.Text = "[Current Phase] LIKE 'W/%'"
                        Case .RepID = 13 : tbxFilter.Text = " And [Mechanical Technician] <> ''"
                        Case .RepID = 14 : tbxFilter.Text = "(([Codes] Is Not NULL And [Codes] <> '') OR [Current Phase] = 'Sublet')"
                        Case .RepID = 15 : tbxFilter.Text = "([Parts Received %] < 1 Or [Parts Received %] Is Null)"
                        Case .RepID = 17 : tbxFilter.Text = "[Current Phase] LIKE 'Warr%'"
                        Case Else : tbxFilter.Text = String.Empty
                    End Select
                    ' The database and the in-memory Filter are updated together so the current
                    ' session matches what is stored.
                    ret = Data.DoCommand($"UPDATE ProdSettings SET Filter{ .DBName } = { WQ(tbxFilter.Text) } WHERE ID = { oClsProd.ID }")
                    .Filter = tbxFilter.Text
                End With
                S.FullReset = True
            End If
        Else
            MsgBox("Select a report type to continue")
            CbxReportTypes.DroppedDown = True
        End If
    End Sub

    Private Sub TbxFilter_Leave(sender As Object, e As EventArgs) Handles tbxFilter.Leave
        ' Tag holds the last saved filter text, so leaving the box without changing it causes no
        ' database write. Tag is then reset to the newly saved text.
        If tbxFilter.Text <> tbxFilter.Tag Then
            With oClsProd.DisplayDic(CType(CbxReportTypes.SelectedValue, Byte))
                ret = Data.DoCommand($"UPDATE ProdSettings SET Filter{ .DBName } = { WQ(tbxFilter.Text) } WHERE ID = { oClsProd.ID }")
                .Filter = tbxFilter.Text
                tbxFilter.Tag = tbxFilter.Text
                S.FullReset = True
            End With
        End If
    End Sub

    Private Sub BtnHelpFilter_Click(sender As Object, e As EventArgs) Handles btnHelpFilter.Click
        ' Opens the filter help page in the application's own browser form, without showing it
        ' modally.
        Dim b As New FrmBrowser(New ClsBrowse With {.FilePath = "https://obdarex.com/crab/reportfilter.htm"}, "")
        b.Show()
    End Sub

    Private Sub BtnRemoveSort_Click(sender As Object, e As EventArgs) Handles btnRemSort.Click
        ' Item(0) assumes a selection. The button is visible only while an item is selected, per
        ' LvwSorting_SelectedIndexChanged.
        Dim lvwi As ListViewItem = lvwSorting.SelectedItems.Item(0)
        lvwi.Remove()
        SaveSorting()
    End Sub

    Private Sub BtnDesc_Click(sender As Object, e As EventArgs) Handles btnDesc.Click
        With lvwSorting.SelectedItems.Item(0).SubItems(1)
            ' The " (Desc)" suffix on the display text is the only record of direction.
            ' SaveSorting reads it back to emit " Desc".
            .Text += " (Desc)"
        End With
        ' Deselecting raises SelectedIndexChanged with no selection, which hides the direction
        ' buttons, so the suffix cannot be appended twice in a row.
        lvwSorting.SelectedItems.Item(0).Selected = False
        SaveSorting()
    End Sub

    Private Sub BtnAsc_Click(sender As Object, e As EventArgs) Handles btnAsc.Click
        With lvwSorting.SelectedItems.Item(0).SubItems(1)
            .Text = .Text.Replace(" (Desc)", "")
        End With
        lvwSorting.SelectedItems.Item(0).Selected = False
        SaveSorting()
    End Sub

    Private Sub LvwSorting_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwSorting.SelectedIndexChanged
        If lvwSorting.SelectedItems.Count = 0 Then
            btnRemSort.Visible = False
            btnSortUp.Visible = False
            btnSortDown.Visible = False
            btnAsc.Visible = False
            btnDesc.Visible = False
        Else
            btnRemSort.Visible = True
            ' Asc and Desc are mutually exclusive: exactly one shows, depending on whether the
            ' display text already ends in " (Desc)".
            btnAsc.Visible = lvwSorting.SelectedItems.Item(0).SubItems(1).Text.EndsWith(" (Desc)")
            btnDesc.Visible = Not lvwSorting.SelectedItems.Item(0).SubItems(1).Text.EndsWith(" (Desc)")
            ' Up is hidden on the first row and Down on the last. This keeps the move handlers
            ' from inserting at -1 or past the end.
            btnSortUp.Visible = lvwSorting.SelectedItems.Item(0).Index > 0
            btnSortDown.Visible = lvwSorting.SelectedItems.Item(0).Index < lvwSorting.Items.Count - 1
        End If
    End Sub

    Private Sub BtnSortUp_Click(sender As Object, e As EventArgs) Handles btnSortUp.Click
        Dim lvwi As ListViewItem = lvwSorting.SelectedItems.Item(0)
        ' The index is captured before removal, because a removed item no longer has a valid
        ' index.
        Dim i As Int16 = lvwSorting.SelectedItems.Item(0).Index
        lvwSorting.Items.Remove(lvwi)
        ' Removing then inserting at i - 1 swaps the item with its neighbour above. For example,
        ' an item at 2 ends up at 1 and the old row 1 becomes 2.
        lvwSorting.Items.Insert(i - 1, lvwi)
        SaveSorting()
    End Sub

    Private Sub BtnSortDown_Click(sender As Object, e As EventArgs) Handles btnSortDown.Click
        Dim lvwi As ListViewItem = lvwSorting.SelectedItems.Item(0)
        Dim i As Int16 = lvwSorting.SelectedItems.Item(0).Index
        lvwSorting.Items.Remove(lvwi)
        lvwSorting.Items.Insert(i + 1, lvwi)
        SaveSorting()
    End Sub

    Private Sub CbxSortCols_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxSortCols.SelectedIndexChanged
        ' Index 0 is treated as a placeholder entry. Every path resets the combo to it, so the
        ' same column can be picked again later.
        If cbxSortCols.SelectedIndex > 0 Then
            For Each lvwi As ListViewItem In lvwSorting.Items
                ' Duplicates are detected by comparing the combo's display text with each row's
                ' second column.
                If lvwi.SubItems.Item(1).Text = cbxSortCols.Text Then
                    MsgBox("This sorting column already exists")
                    cbxSortCols.SelectedIndex = 0
                    Exit Sub
                End If
            Next
            If MessageBox.Show("Add column " & WB(cbxSortCols.Text) & " to the sorting list?", "Sorting List", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The row's Text holds the column's SelectedValue, used by SaveSorting. Sub-item 1
                ' holds the displayed name, used for direction and duplicate checks.
                Dim lvwi As New ListViewItem With {.Text = cbxSortCols.SelectedValue}
                lvwi.SubItems.Add(cbxSortCols.Text)
                lvwSorting.Items.Add(lvwi)
                cbxSortCols.SelectedIndex = 0
                SaveSorting()
            End If
        Else
            cbxSortCols.SelectedIndex = 0
        End If
    End Sub

    Private Sub SaveSorting()
        Dim strCmd As String = ""
        ' Builds a comma list in row order, each entry being WB of the row's Text, plus " Desc"
        ' when its display text contains "(Desc)". For example, rows A then B (Desc) give WB(A) &
        ' "," & WB(B) & " Desc".
        For Each lvwi As ListViewItem In lvwSorting.Items
            If strCmd <> "" Then strCmd += ","
            Dim bDesc As Boolean = lvwi.SubItems(1).Text.Contains("(Desc)")
            strCmd += WB(lvwi.Text) & IIf(bDesc, " Desc", "")
        Next
        With oClsProd.DisplayDic(CType(CbxReportTypes.SelectedValue, Byte))
            ret = Data.DoCommand($"UPDATE ProdSettings SET Sort{ .DBName } = { WQ(strCmd) } WHERE ID = { oClsProd.ID }")
            .Sort = strCmd
        End With
        S.FullReset = True
    End Sub

    Private Sub BtnHelpAvailSort_Click(sender As Object, e As EventArgs) Handles btnHelpAvailSort.Click
        Dim b As New FrmBrowser(New ClsBrowse With {.FilePath = "https://obdarex.com/crab/reportsorting.htm"}, "")
        b.Show()
    End Sub

    Private Sub LbxSortPhasesAvail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxSortPhasesAvail.SelectedIndexChanged
        ' Selecting exactly one available phase clears the other list's selection, so only one
        ' list drives the add or remove action at a time.
        BtnAddPhaseSort.Visible = LbxSortPhasesAvail.SelectedItems.Count > 0
        If LbxSortPhasesAvail.SelectedItems.Count = 1 Then LbxSortPhasesSel.ClearSelected()
    End Sub

    Private Sub LbxSortPhasesSel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxSortPhasesSel.SelectedIndexChanged
        BtnRemovePhaseSort.Visible = LbxSortPhasesSel.SelectedItems.Count > 0
        If LbxSortPhasesSel.SelectedItems.Count = 1 Then
            LbxSortPhasesAvail.ClearSelected()
            ' The up and down buttons appear only when exactly one phase is selected, and are
            ' hidden at the matching end of the list.
            btnPhaseSortDown.Visible = LbxSortPhasesSel.SelectedIndex <> LbxSortPhasesSel.Items.Count - 1
            btnPhaseSortUp.Visible = LbxSortPhasesSel.SelectedIndex <> 0
        Else
            btnPhaseSortDown.Visible = False
            btnPhaseSortUp.Visible = False
        End If
    End Sub

    Private Sub LbxSortPhasesAvail_DoubleClick(sender As Object, e As EventArgs) Handles LbxSortPhasesAvail.DoubleClick, BtnAddPhaseSort.Click
        If LbxSortPhasesAvail.SelectedItems.Count = 0 Then
            MsgBox("Select one or more items to add to the included list", MsgBoxStyle.OkOnly, "Missing Selection")
            Exit Sub
        Else
            ' The selection is copied first because moving items out of the list changes
            ' SelectedItems while it is being enumerated.
            Dim a As List(Of String) = LbxSortPhasesAvail.SelectedItems.Cast(Of String).ToList
            For Each f As String In a
                LbxSortPhasesSel.Items.Add(f)
                ' Remove by value takes out the first matching string, so each selected phase
                ' moves from the available list to the sorted list.
                LbxSortPhasesAvail.Items.Remove(f)
            Next
        End If
        SavePhaseSort()
    End Sub

    Private Sub LbxSortPhasesSel_DoubleClick(sender As Object, e As EventArgs) Handles LbxSortPhasesSel.DoubleClick, BtnRemovePhaseSort.Click
        If LbxSortPhasesSel.SelectedItems.Count = 0 Then
            MsgBox("Select one or more items to remove from the included list", MsgBoxStyle.OkOnly, "Missing Selection")
            Exit Sub
        Else
            ' Same snapshot-then-move pattern as adding, in the opposite direction.
            Dim a As List(Of String) = LbxSortPhasesSel.SelectedItems.Cast(Of String).ToList
            For Each f As String In a
                LbxSortPhasesAvail.Items.Add(f)
                LbxSortPhasesSel.Items.Remove(f)
            Next
        End If
        SavePhaseSort()
    End Sub

    Private Sub BtnPhaseSortUp_Click(sender As Object, e As EventArgs) Handles btnPhaseSortUp.Click
        With LbxSortPhasesSel
            Dim j As Int16
            ' SelectedIndices is walked in ascending order, and each selected item is swapped with
            ' the one above it. For example, a selection {2,3} first becomes {1,3}, then {1,2}, so
            ' a block of items moves up together.
            For i As Int16 = 0 To .SelectedIndices.Count - 1
                j = .SelectedIndices(i)
                Dim selectedItem As Object = LbxSortPhasesSel.Items(j - 1)
                LbxSortPhasesSel.Items(j - 1) = LbxSortPhasesSel.Items(j)
                LbxSortPhasesSel.Items(j) = selectedItem
                LbxSortPhasesSel.SetSelected(j, False)
                LbxSortPhasesSel.SetSelected(j - 1, True)
            Next
            SavePhaseSort()
            LbxSortPhasesSel.Focus()
        End With
    End Sub

    Private Sub BtnPhaseSortDown_Click_1(sender As Object, e As EventArgs) Handles btnPhaseSortDown.Click
        With LbxSortPhasesSel
            Dim j As Int16
            ' The walk is descending so a lower selected item never swaps into a slot still held
            ' by another selected item. For example, {2,3} becomes {2,4}, then {3,4}.
            For i As Int16 = .SelectedIndices.Count - 1 To 0 Step -1
                j = .SelectedIndices(i)
                Dim selectedItem As Object = LbxSortPhasesSel.Items(j + 1)
                LbxSortPhasesSel.Items(j + 1) = LbxSortPhasesSel.Items(j)
                LbxSortPhasesSel.Items(j) = selectedItem
                LbxSortPhasesSel.SetSelected(j, False)
                LbxSortPhasesSel.SetSelected(j + 1, True)
            Next
            SavePhaseSort()
            LbxSortPhasesSel.Focus()
        End With

    End Sub

    Private Sub SavePhaseSort()
        With oClsProd.DisplayDic(CType(CbxReportTypes.SelectedValue, Byte))
            ' PhaseSort is rebuilt from scratch, mapping each phase name to its 0-based position
            ' in the sorted list.
            .PhaseSort.Clear()
            ' An empty list is stored as NULL and handled before the loop. With a Byte counter, 0
            ' To -1 could not be converted to the type.
            If LbxSortPhasesSel.Items.Count = 0 Then
                ret = Data.DoCommand("UPDATE ProdSettings SET PhaseSort" & .DBName & " = NULL WHERE ShopID = " & oClsShop.ID)
            Else
                For i As Byte = 0 To LbxSortPhasesSel.Items.Count - 1
                    .PhaseSort.Add(CStr(LbxSortPhasesSel.Items(i)), CByte(i))
                Next
                ' The stored value is the dictionary keys joined with commas.
                ret = Data.DoCommand("UPDATE ProdSettings SET PhaseSort" & .DBName & " = " & WQ(String.Join(",", .PhaseSort.Keys.ToArray)) & " WHERE ShopID = " & oClsShop.ID)
            End If

        End With
    End Sub

    Private Sub BtnPhaseSortingHelp_Click(sender As Object, e As EventArgs) Handles BtnPhaseSortingHelp.Click
        Dim b As New FrmBrowser(New ClsBrowse With {.FilePath = "https://obdarex.com/crab/phasesorthelp.htm"}, "")
        b.Show()
    End Sub

    Private Sub LbxSortInsAvail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxSortInsAvail.SelectedIndexChanged
        ' The insurance lists use the same show-and-hide pattern as the phase lists, but never
        ' clear each other's selection.
        BtnAddInsSort.Visible = LbxSortInsAvail.SelectedItems.Count > 0
    End Sub

    Private Sub LbxSortInsSel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxSortInsSel.SelectedIndexChanged
        If LbxSortInsSel.SelectedItems.Count > 0 Then
            BtnRemoveInsSort.Visible = True
            ' SelectedIndex is the lowest selected index, so Up is hidden once any selected row is
            ' first.
            btnInsSortUp.Visible = LbxSortInsSel.SelectedIndex > 0
            btnInsSortDown.Visible = LbxSortInsSel.SelectedIndex < LbxSortInsSel.Items.Count - 1
        Else
            BtnRemoveInsSort.Visible = False
            btnInsSortUp.Visible = False
            btnInsSortDown.Visible = False
        End If
    End Sub

    Private Sub BtnAddInsSort_Click(sender As Object, e As EventArgs) Handles LbxSortInsAvail.DoubleClick, BtnAddInsSort.Click
        ' Items are copied rather than moved, so an insurance name stays available. Names already
        ' present in the sorted list are skipped to avoid duplicates.
        For Each s As String In LbxSortInsAvail.SelectedItems
            If Not LbxSortInsSel.Items.Contains(s) Then LbxSortInsSel.Items.Add(s)
        Next
        LbxSortInsAvail.ClearSelected()
        SaveInsSort()
    End Sub

    Private Sub BtnRemoveInsSort_Click(sender As Object, e As EventArgs) Handles LbxSortInsSel.DoubleClick, BtnRemoveInsSort.Click
        ' The selection is copied into a list because removing items while enumerating
        ' SelectedItems would change that collection.
        Dim a As New List(Of String)
        For Each s As String In LbxSortInsSel.SelectedItems
            a.Add(s)
        Next
        For Each s As String In a
            LbxSortInsSel.Items.Remove(s)
        Next
        LbxSortInsSel.ClearSelected()
        SaveInsSort()
    End Sub

    Private Sub BtnInsSortUp_Click(sender As Object, e As EventArgs) Handles btnInsSortUp.Click
        With LbxSortInsSel
            Dim j As Int16
            ' Same ascending swap walk as the phase Up button, moving a selected block up one row.
            For i As Int16 = 0 To .SelectedIndices.Count - 1
                j = .SelectedIndices(i)
                Dim selectedItem As Object = .Items(j - 1)
                .Items(j - 1) = .Items(j)
                .Items(j) = selectedItem
                .SetSelected(j, False)
                .SetSelected(j - 1, True)
            Next
            SaveInsSort()
            .Focus()
        End With
    End Sub

    Private Sub BtnInsSortDown_Click(sender As Object, e As EventArgs) Handles btnInsSortDown.Click
        With LbxSortInsSel
            Dim j As Int16
            ' Returns without doing anything when the last selected row is already at the bottom,
            ' since j + 1 would point past the end.
            If .SelectedIndices.Count > 0 AndAlso .SelectedIndices(.SelectedIndices.Count - 1) = .Items.Count - 1 Then Exit Sub
            For i As Int16 = .SelectedIndices.Count - 1 To 0 Step -1
                j = .SelectedIndices(i)
                Dim selectedItem As Object = .Items(j + 1)
                .Items(j + 1) = .Items(j)
                .Items(j) = selectedItem
                .SetSelected(j, False)
                .SetSelected(j + 1, True)
            Next
            SaveInsSort()
            .Focus()
        End With
    End Sub

    Private Sub SaveInsSort()
        With oClsProd.DisplayDic(CType(CbxReportTypes.SelectedValue, Byte))
            ' Same rebuild as SavePhaseSort: name-to-position pairs, NULL when the list is empty,
            ' otherwise the comma-joined keys.
            .InsSort.Clear()
            If LbxSortInsSel.Items.Count = 0 Then
                ret = Data.DoCommand("UPDATE ProdSettings SET InsSort" & .DBName & " = NULL WHERE ShopID = " & oClsShop.ID)
            Else
                For i As Byte = 0 To LbxSortInsSel.Items.Count - 1
                    .InsSort.Add(CStr(LbxSortInsSel.Items(i)), CByte(i))
                Next
                ret = Data.DoCommand("UPDATE ProdSettings SET InsSort" & .DBName & " = " & WQ(String.Join(",", .InsSort.Keys.ToArray)) & " WHERE ShopID = " & oClsShop.ID)
            End If

        End With
    End Sub

    Private Sub LbxSortInsSel_DoubleClick(sender As Object, e As EventArgs) Handles LbxSortInsSel.DoubleClick
    End Sub

    Private Sub BtnInsSortingHelp_Click(sender As Object, e As EventArgs) Handles BtnInsSortingHelp.Click
        Dim b As New FrmBrowser(New ClsBrowse With {
                                .FilePath = "https://obdarex.com/crab/inssorthelp.htm"}, "")
        b.Show()
    End Sub

    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles BtnCopy.Click
        Dim sb As New StringBuilder
        sb.Append("This will copy the columns selected to show as well as the order listed to all other report types. This cannot be reversed but")
        sb.AppendLine(" all filter types can be edited after copying. This is recommended on the initial startup only.")
        sb.AppendLine()
        sb.AppendLine("Continue to copy?")
        ' Only Yes runs the copy. No and Cancel fall to the Else branch.
        If MsgBox(sb.ToString, MsgBoxStyle.YesNoCancel, "Column Alias Help") = MsgBoxResult.Yes Then
            ' The Using block disposes the progress dialog once the loop finishes.
            Using m As New DlgMsg("Update column data")
                m.Show()
                With oClsProd.DisplayDic(CType(CbxReportTypes.SelectedValue, Byte))
                    ' The current report's column names are joined once and reused for every
                    ' destination.
                    Dim cols As String = String.Join(",", .ColList.ToArray)
                    ' Widths are joined using the invariant number format. For example,
                    ' 1.5 and 2 give "1.5,2".
                    Dim wids As String = ClsProdSettings.JoinWidths(.WidList)
                    ' Only the reports checked in LvwDestReports are updated, each identified by
                    ' its row Text cast to Byte as a DisplayDic key.
                    For Each lvwi As ListViewItem In LvwDestReports.CheckedItems
                        m.Label1.Text = "Updating " & oClsProd.DisplayDic(CType(lvwi.Text, Byte)).Title & " Report"
                        ' DoEvents lets the dialog repaint its label between database updates.
                        Application.DoEvents()
                        ret = Data.DoCommand($"UPDATE ProdSettings SET Columns{oClsProd.DisplayDic(CType(lvwi.Text, Byte)).DBName} = {WQ(cols)},ColumnWidths{oClsProd.DisplayDic(CType(lvwi.Text, Byte)).DBName} = {WQ(wids)} WHERE ID = {oClsProd.ID}")
                        ' The in-memory ColList and WidList of each destination are assigned from
                        ' the current report, so the session matches the stored columns.
                        oClsProd.DisplayDic(CType(lvwi.Text, Byte)).ColList = .ColList
                        oClsProd.DisplayDic(CType(lvwi.Text, Byte)).WidList = .WidList
                    Next
                End With
            End Using
            MsgBox("All columns settings copied.", MsgBoxStyle.OkOnly, "Production Report Settings")
            S.FullReset = True
        Else
            MsgBox("Failed To copy 'Width'columns - no columns widths set for 'All Report'." & vbNewLine & "Column copy completed.", MsgBoxStyle.OkOnly, "Production Report Settings")
        End If
        sb.Clear()
    End Sub
End Class
