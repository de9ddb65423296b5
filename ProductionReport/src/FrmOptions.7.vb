' Drives two pages of an options form: a column-alias editor and a per-report-type settings editor
' that covers shown columns, included phases and sort order. Each page loader fills list controls
' from the shared oClsProd settings object: ColumnNamesDic, DisplayDic and PhaseAliasDistList.
' Choosing a report type rebuilds every list on the report tabs from that type's DisplayDic entry.
' The move, add and remove handlers then change the lists and call SaveShow, SavePhases or
' SavePhaseSort to write the result back. LoadPage10 must run before a report type can be chosen,
' because it binds the report-type combo and the sort-column combo.
Imports ProductionReport.ClsProdSettings
Imports System.Text

Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    Private Sub LlbImportHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbImportHelp.LinkClicked
        ' Help pages open in a FrmBrowser shown with Show(), so the window is non-modal and the
        ' options form stays usable while it is open.
        Dim oBrowse As New FrmBrowser(New ClsBrowse With {.FilePath = "https://help.example/crab/importphases.htm"}, "")
        oBrowse.Show()
    End Sub
    Private Sub LlbVideoImportPhases_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbVideoImportPhases.LinkClicked
        Process.Start("https://www.youtube.com/watch?v=tkwSS_4iqoI")
    End Sub

    ''' <summary>
    ''' Fills the alias list at most once; after that Page9Loaded makes later calls return early, so
    ''' alias edits already made in the list are kept. Each row shows the database column name
    ''' (dictionary key) and its display alias (dictionary value).
    ''' </summary>
    Private Sub LoadPage9()
        If oClsProd Is Nothing Then
            MsgBox("Cannot continue without production settings.")
            Exit Sub
        End If

        If Page9Loaded Then Exit Sub
        lvwColAlias.Items.Clear()
        For Each kvp As KeyValuePair(Of String, String) In oClsProd.ColumnNamesDic
            Dim oItem As New ListViewItem With {.Text = kvp.Key}
            oItem.SubItems.Add(kvp.Value)
            lvwColAlias.Items.Add(oItem)
        Next
        ' "/" is floating division and the result is implicitly converted to an Integer width, so
        ' a list 301 px wide gives 150.5, which rounds to 150 for each column.
        lvwColAlias.Columns.Item(0).Width = lvwColAlias.Width / 2
        lvwColAlias.Columns.Item(1).Width = lvwColAlias.Width / 2
        Page9Loaded = True
    End Sub

    ''' <summary>
    ''' The edit button needs exactly one selected row. Revert is offered only when the alias
    ''' differs from the column name, so a row whose alias equals its column name hides it.
    ''' </summary>
    Private Sub LvwColAlias_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lvwColAlias.MouseUp
        If lvwColAlias.SelectedItems.Count <> 1 Then Exit Sub
        btnEditDisplayName.Visible = True
        btnRevertColAlias.Visible = (lvwColAlias.SelectedItems.Count = 1 AndAlso lvwColAlias.SelectedItems(0).Text <> lvwColAlias.SelectedItems(0).SubItems(1).Text)
    End Sub
    ''' <summary>
    ''' Clicking the surrounding table layout outside the list clears the list's selection.
    ''' </summary>
    Private Sub TlpColumns_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles tlp9.MouseUp
        lvwColAlias.SelectedIndices.Clear()
    End Sub

    ''' <summary>
    ''' Handles both the button and a double-click on the list. The new alias is written to the list
    ''' row, to ColumnNamesDic under the row's column name, and to the comma-joined
    ''' ColumnAliasString.
    ''' </summary>
    Private Sub BtnEditDisplayName_Click(sender As Object, e As EventArgs) Handles btnEditDisplayName.Click, lvwColAlias.DoubleClick
        If lvwColAlias.SelectedItems.Count = 1 Then
            Dim OldName As String = lvwColAlias.SelectedItems(0).SubItems(1).Text
            Dim sNewName As String = InputBox("Enter New title for this column", "Column Editor")
            ' InputBox returns an empty string on Cancel, so cancelling and entering nothing both
            ' leave the alias unchanged.
            If sNewName = "" Then Exit Sub
            ' Aliases are stored joined by commas in ColumnAliasString, so a comma inside an alias
            ' would add an extra separator to that string.
            If sNewName.Contains(",") Then
                MsgBox("Invalid character (cannnot use a comma)", , "Input Error")
                Exit Sub
            End If
            sNewName = FormatSentence(sNewName, OldName, True)
            ' String.Replace is case-sensitive, so each casing needs its own call; for example "Ro
            ' total" becomes "RO total".
            sNewName = sNewName.Replace("ro ", "RO ")
            sNewName = sNewName.Replace("Ro ", "RO ")
            sNewName = sNewName.Replace("RO ", "RO ")

            Dim SelIndex As Int16 = lvwColAlias.SelectedItems(0).Index
            lvwColAlias.SelectedItems(0).SubItems(1).Text = sNewName
            oClsProd.ColumnNamesDic.Item(lvwColAlias.SelectedItems(0).Text) = sNewName
            Dim str = String.Join(",", oClsProd.ColumnNamesDic.Values)
            ' Values are joined in dictionary enumeration order, so ColumnAliasString lists
            ' aliases in the same order as the column names in ColumnNamesDic.
            oClsProd.ColumnAliasString = String.Join(",", oClsProd.ColumnNamesDic.Values.ToArray)


            S.ResetColumns = True
            If ret.ErrorFound Then SendSQLError("Settings/Edit column alias", ret, True, True)
        Else
            MsgBox("Select 1 row to continue", , "Input Error")
        End If
    End Sub

    ''' <summary>
    ''' Uses SelectedItems(0) without a check; the revert button only becomes visible through the
    ''' one-row test in LvwColAlias_MouseUp.
    ''' </summary>
    Private Sub BtnRevertColAlias_Click(sender As Object, e As EventArgs) Handles btnRevertColAlias.Click
        ' Only Yes proceeds; both No and Cancel exit.
        If MessageBox.Show("Remove alias column name And revert back to the original name?", "Revert Column Name", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then Exit Sub
        ' Setting the alias back to the column name is the same state that LvwColAlias_MouseUp
        ' treats as having no alias.
        lvwColAlias.SelectedItems(0).SubItems(1).Text = lvwColAlias.SelectedItems(0).Text
        oClsProd.ColumnNamesDic.Item(lvwColAlias.SelectedItems(0).Text) = lvwColAlias.SelectedItems(0).Text
        oClsProd.ColumnAliasString = String.Join(",", oClsProd.ColumnNamesDic.Values.ToArray)
        S.ResetColumns = True
    End Sub

    Private Sub BtnAliasHelp_Click(sender As Object, e As EventArgs) Handles btnAliasHelp.Click
        Dim oBrowse As New FrmBrowser(New ClsBrowse With {.FilePath = "https://help.example/crab/columnshelp.htm"}, "")
        oBrowse.Show()
    End Sub
    ''' <summary>
    ''' The first call binds the report-type combo, switches the tabs to owner-drawn fixed-size mode
    ''' and builds the sort-column combo. Every call refreshes LbxSortInsAvail from oInsList and
    ''' clears the report-type selection.
    ''' </summary>
    Private Sub LoadPage10()
        If oClsProd Is Nothing Then
            MsgBox("Cannot continue without production settings.")
            Exit Sub
        End If

        If Not LoadPage10Done Then
            ' Sorting the DefaultView and calling ToTable produces a new table in ID order;
            ' oReportTypeDT is replaced by that sorted copy before it is bound.
            oReportTypeDT.DefaultView.Sort = "ID ASC"
            oReportTypeDT = oReportTypeDT.DefaultView.ToTable
            CbxReportTypes.DataSource = oReportTypeDT
            CbxReportTypes.DisplayMember = "Name"
            CbxReportTypes.ValueMember = "ID"

            LvwDestReports.Columns(1).Width = LvwDestReports.Width - 25
            TabReports.DrawMode = TabDrawMode.OwnerDrawFixed
            TabReports.SizeMode = TabSizeMode.Fixed

            ' The leading empty pair gives the sort combo a blank first entry, and index 0 selects
            ' it. Value (the alias) is displayed and Key (the column name) is the selected value.
            Dim l1 As New List(Of KeyValuePair(Of String, String)) From {
                New KeyValuePair(Of String, String)("", "")
            }
            l1.AddRange(oClsProd.ColumnNamesDic)
            Me.cbxSortCols.DataSource = New BindingSource(l1, Nothing)
            Me.cbxSortCols.DisplayMember = "Value"
            Me.cbxSortCols.ValueMember = "Key"
            cbxSortCols.SelectedIndex = 0
            LoadPage10Done = True
        End If
        LbxSortInsAvail.Items.Clear()
        LbxSortInsAvail.Items.AddRange(oInsList.ToArray)

        CbxReportTypes.Focus()
        ' Setting SelectedIndex to -1 still raises SelectedIndexChanged, but that handler returns
        ' early for index -1, so no report lists are rebuilt until the user picks a type.
        CbxReportTypes.SelectedIndex = -1
        TabReports.Visible = False
    End Sub

    ''' <summary>
    ''' Draws each tab as an equal-width cell: the client width is integer-divided by the tab count.
    ''' For example, 400 px and 3 tabs give 133 px cells, so tab 2 starts at x = 266. The selected
    ''' tab is filled light blue and the others use the control colour.
    ''' </summary>
    Private Sub TabReports_DrawItem(ByVal sender As Object,
    ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabReports.DrawItem
        ' sender is typed As Object, so these member calls are late-bound through With.
        With sender
            Dim ntabs = .TabCount
            ' Guards the integer division below against a zero tab count.
            If ntabs = 0 Then Exit Sub
            Dim cwidth = .ClientSize.Width
            Dim hwidth = cwidth \ ntabs
            Dim thei = .GetTabRect(0).Height
            Dim rect = New Rectangle(e.Index * hwidth, 0, hwidth, thei)
            'Make background for hot
            Dim lbgcol As Brush =
            If(e.Index = .SelectedIndex, Brushes.LightBlue, SystemBrushes.Control)
            e.Graphics.FillRectangle(lbgcol, rect)
            e.Graphics.DrawRectangle(Pens.Gray, rect)
            'Draw text and sides
            Dim tmo = .TabPages(e.Index).Text
            Dim sf = New StringFormat With {
                .Alignment = StringAlignment.Center,
                .LineAlignment = StringAlignment.Center
            }
            e.Graphics.DrawString(tmo, .Font, Brushes.Black, rect, sf)
        End With
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object,
    ByVal e As System.EventArgs) Handles MyBase.Resize

        If TabReports.TabCount > 0 Then
            ' Keeps ItemSize at the same per-tab width the draw handler computes, with a fixed
            ' height of 30. The value is held as Int16, up to 32767.
            Dim hmar As Int16 = TabReports.ClientSize.Width \ TabReports.TabCount
            TabReports.ItemSize = New Size(hmar, 30)
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds every list on the report tabs from the selected type's DisplayDic entry: shown and
    ''' hidden columns, included and available phases, phase and ins sort lists, destination reports
    ''' and the column sort list.
    ''' </summary>
    Private Sub CbxReportTypes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbxReportTypes.SelectedIndexChanged
        Dim DefaultPhaseList As New List(Of String)
        Dim SortList As New List(Of String)
        ' Skips calls where SelectedValue is not a numeric ID, such as during data binding or the
        ' -1 reset in LoadPage10.
        If Not IsNumeric(CbxReportTypes.SelectedValue) Then Exit Sub
        If CbxReportTypes.SelectedIndex = -1 Then Exit Sub
        lvwHideCol.Items.Clear()
        lvwShowCol.Items.Clear()
        LbxAvailablePhases.Items.Clear()
        LbxIncludedPhases.Items.Clear()
        lvwSorting.Items.Clear()
        tbxFilter.Text = String.Empty
        LbxSortInsSel.Items.Clear()

        oEnable = False

        ' CByte requires report IDs in the range 0–255.
        Dim oDisplayData = oClsProd.DisplayDic(CByte(CbxReportTypes.SelectedValue))

        TabReports.Visible = CbxReportTypes.SelectedIndex > -1
        lblColList.Visible = True
        cbxSortCols.Visible = True
        chkSelectAllPhases.Enabled = True
        btnDefaultFilter.Enabled = True
        tbxFilter.Enabled = True

        ' Sort is a comma-separated list whose entries are parsed below. For example, "[Name]
        ' Desc" is read as column Name, descending.
        If Not String.IsNullOrEmpty(oDisplayData.Sort) Then SortList.AddRange(oDisplayData.Sort.Split(",").ToList)
        tbxFilter.Text = oDisplayData.Filter
        ' Tag keeps a copy of the loaded filter text beside the editable box.
        tbxFilter.Tag = oDisplayData.Filter

        ' Report types 0, 1 and 12 disable the phase tab and put a placeholder line in the
        ' included list; every other type enables the tab.
        Select Case CbxReportTypes.SelectedValue
            Case 0, 1, 12
                TabReports.TabPages(1).Enabled = False
                LbxIncludedPhases.Items.Add("All phases included in this report")
            Case Else
                TabReports.TabPages(1).Enabled = True
        End Select

        For Each kvp As KeyValuePair(Of String, String) In oClsProd.ColumnNamesDic
            'From existing column names to add, if it is not in our list
            'Then add it to the complete list of ALL column options. 
            Dim oItem As New ListViewItem With {.Text = kvp.Key}
            oItem.SubItems.Add(kvp.Value)
            ' The hidden list receives every column in ColumnNamesDic that is not in the report's
            ' ColList. These items carry two subitems (name and alias) and no width.
            If Not oDisplayData.ColList.Contains(kvp.Key) Then lvwHideCol.Items.Add(oItem)
        Next
        ' The shown list is filled only when the report has saved columns; with none, every
        ' column is in the hidden list to choose from.
        If oDisplayData.ColList.Count > 0 Then
            ' Shown items get three subitems: name, alias and width. A column with no saved width
            ' gets 0.05, so five columns with three widths give 0.05 for the last two.
            For i1 As SByte = 0 To oDisplayData.ColList.Count - 1
                Dim oItem As New ListViewItem
                oItem.Text = oDisplayData.ColList(i1) 'Index 0: Database Column Name
                oItem.SubItems.Add(oClsProd.ColumnNamesDic(oDisplayData.ColList(i1))) 'Index 1: Display Name for reports representing data from [Column]
                If i1 >= oDisplayData.WidList.Count Then
                    oItem.SubItems.Add(0.05)
                Else
                    oItem.SubItems.Add(CStr(oDisplayData.WidList(i1))) 'Index 2: Column Width
                End If
                lvwShowCol.Items.Add(oItem)
            Next
        End If

        ' PhaseList is comma-separated; each entry is added to the included list and removed from
        ' the available list.
        DefaultPhaseList.AddRange(oDisplayData.PhaseList.Split(","))

        LbxAvailablePhases.Items.AddRange(oClsProd.PhaseAliasDistList.ToArray)

        For i2 As Byte = 0 To DefaultPhaseList.Count - 1
            LbxIncludedPhases.Items.Add(DefaultPhaseList(i2))
            LbxAvailablePhases.Items.Remove(DefaultPhaseList(i2))
            LbxAvailablePhases.Items.Remove(DefaultPhaseList(i2))
        Next
        LbxSortInsSel.Items.AddRange(oDisplayData.InsSort.Keys.ToArray())

        ' Rebuilds the phase-sort lists for the same report type.
        PopulateSorting()

        ' The destination list holds every report type except the current one, with the ID as item
        ' text and the name as subitem.
        LvwDestReports.Items.Clear()
        With oReportTypeDic
            For Each kvp As KeyValuePair(Of Byte, String) In oReportTypeDic
                If kvp.Key = oDisplayData.RepID Then Continue For
                Dim oItem As New ListViewItem(kvp.Key)
                oItem.SubItems.Add(kvp.Value)
                LvwDestReports.Items.Add(oItem)
            Next
        End With
        oDisplayData = Nothing

        If SortList.Count > 0 Then
            For iSort As Int16 = 0 To SortList.Count - 1
                ' Each entry is marked descending if it contains " Desc". Brackets and the marker
                ' are then stripped to get the column key, which is shown with its alias plus
                ' "(Desc)".
                Dim bDesc = SortList(iSort).Contains(" Desc")
                Dim sText As String = SortList(iSort).Replace("[", String.Empty).Replace("]", String.Empty).Replace(" Desc", String.Empty) 'Value from database with ColumnName 
                Dim oItem As New ListViewItem(sText, 0)
                oItem.SubItems.Add(oClsProd.ColumnNamesDic.Item(sText) & IIf(bDesc, " (Desc)", String.Empty)) 'This is the column alias text.
                lvwSorting.Items.Add(oItem)
            Next
        End If
        cbxSortCols.SelectedIndex = 0
        TabReports.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Available phases are the report's PhaseList, or every distinct phase alias when PhaseList is
    ''' empty. Selected phases are the PhaseSort keys. Any selected phase missing from the available
    ''' list is dropped, and SavePhaseSort then saves the trimmed selection.
    ''' </summary>
    Private Sub PopulateSorting()
        Dim ReloadPhaseSort As Boolean
        Dim oDisplayData = oClsProd.DisplayDic(CByte(CbxReportTypes.SelectedValue))

        LbxSortPhasesAvail.Items.Clear()
        LbxSortPhasesSel.Items.Clear()

        If String.IsNullOrEmpty(oDisplayData.PhaseList) Then
            LbxSortPhasesAvail.Items.AddRange(oClsProd.PhaseAliasDistList.ToArray)
        Else
            LbxSortPhasesAvail.Items.AddRange(oDisplayData.PhaseList.Split(","))
        End If

        LbxSortPhasesSel.Items.AddRange(oDisplayData.PhaseSort.Keys.ToArray)

        If LbxSortPhasesSel.Items.Count > 0 Then
            ' Iterates backwards so that RemoveAt does not shift the indices still to be visited.
            For i3 As SByte = LbxSortPhasesSel.Items.Count - 1 To 0 Step -1
                If LbxSortPhasesAvail.Items.Contains(LbxSortPhasesSel.Items(i3)) Then
                    LbxSortPhasesAvail.Items.Remove(LbxSortPhasesSel.Items(i3))
                Else
                    LbxSortPhasesSel.Items.RemoveAt(i3)
                    ReloadPhaseSort = True
                End If
            Next
        End If
        If ReloadPhaseSort Then SavePhaseSort()
        oDisplayData = Nothing
    End Sub

    Private Sub CbxReportTypes_KeyDown(sender As Object, e As KeyEventArgs)
        With CbxReportTypes
            ' Closes the combo's drop-down when a key is pressed.
            .DroppedDown = False
        End With
    End Sub

    Private Sub BtnHelpFilterType_Click(sender As Object, e As EventArgs) Handles btnHelpFilterType.Click
        ' Builds the help text in a StringBuilder, shows it in a message box, then clears the
        ' builder.
        Dim sb As New StringBuilder
        With sb
            .Append("This Is a list of the various report types that can be edited.")
            .AppendLine()
            .AppendLine("Select one of the report types in this list And it will populate all of the other lists for viewing And editing of those lists.")
            .AppendLine("Each filter type listed has its own set of options including columns (show And hide), phases to include And sort order.")
            MsgBox((.ToString), , "Report Types Help")
            .Clear()
        End With
    End Sub

    ''' <summary>
    ''' Selecting in either column list clears the other list's selection, so the show and hide
    ''' buttons act on one side at a time.
    ''' </summary>
    Private Sub LvwHideCol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwHideCol.SelectedIndexChanged
        btnShowCol.Visible = lvwHideCol.SelectedItems.Count <> 0
        If lvwHideCol.SelectedItems.Count > 0 Then lvwShowCol.SelectedItems.Clear()
    End Sub
    Private Sub LvwShowCol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwShowCol.SelectedIndexChanged
        btnHideCol.Visible = lvwShowCol.SelectedItems.Count <> 0
        If lvwShowCol.SelectedItems.Count > 0 Then
            lvwHideCol.SelectedItems.Clear()
            ' Down is hidden when the last row is selected and Up when the first is, so moves stay
            ' inside the list.
            btnDispDown.Visible = Not lvwShowCol.SelectedIndices.Contains(lvwShowCol.Items.Count - 1)
            btnDispUp.Visible = Not lvwShowCol.SelectedIndices.Contains(0)
        Else
            btnDispDown.Visible = False
            btnDispUp.Visible = False
        End If

    End Sub
    Private Sub BtnShowCol_Click(sender As Object, e As EventArgs) Handles btnShowCol.Click, lvwHideCol.DoubleClick
        For Each oItem As ListViewItem In lvwHideCol.SelectedItems
            ' Items that came from the hidden list at load have only two subitems; a default width
            ' of 0.05 is added so SaveShow can read subitem 2. Items that were shown before keep
            ' their width.
            If oItem.SubItems.Count = 2 Then oItem.SubItems.Add(0.05)
            lvwHideCol.Items.Remove(oItem)
            lvwShowCol.Items.Add(oItem)
        Next
        lvwShowCol.SelectedItems.Clear()
        SaveShow()
    End Sub
    Private Sub BtnHideCol_Click(sender As Object, e As EventArgs) Handles btnHideCol.Click, lvwShowCol.DoubleClick
        For Each oItem As ListViewItem In lvwShowCol.SelectedItems
            lvwShowCol.Items.Remove(oItem)
            lvwHideCol.Items.Add(oItem)
        Next
        lvwHideCol.SelectedItems.Clear()
        SaveShow()
    End Sub

    ''' <summary>
    ''' Each selected item is removed and reinserted one place higher, then SaveShow stores the new
    ''' order. The Up button is hidden when row 0 is selected.
    ''' </summary>
    Private Sub BtnDispUp_Click(sender As Object, e As EventArgs) Handles btnDispUp.Click
        Dim index As Byte
        For Each item As ListViewItem In lvwShowCol.SelectedItems
            index = item.Index
            lvwShowCol.Items.RemoveAt(index)
            lvwShowCol.Items.Insert(index - 1, item)
        Next
        SaveShow()
        lvwShowCol.Focus()
    End Sub
    ''' <summary>
    ''' Mirror of the Up handler, moving each selected item one place lower; Down is hidden when the
    ''' last row is selected.
    ''' </summary>
    Private Sub BtnDispDown_Click(sender As Object, e As EventArgs) Handles btnDispDown.Click
        Dim index As Byte
        For Each item As ListViewItem In lvwShowCol.SelectedItems
            index = item.Index
            lvwShowCol.Items.RemoveAt(index)
            lvwShowCol.Items.Insert(index + 1, item)
        Next
        SaveShow()
        lvwShowCol.Focus()
    End Sub
    ''' <summary>
    ''' Rebuilds ColList and WidList from the shown list in display order. It then writes both as
    ''' comma-joined text into the ProdSettings row whose ID is oClsProd.ID. For a DBName of
    ''' "Daily", the columns written are ColumnsDaily and ColumnWidthsDaily.
    ''' </summary>
    Private Sub SaveShow()
        Dim oDisplay = oClsProd.DisplayDic.Item(CByte(CbxReportTypes.SelectedValue))
        oDisplay.ColList.Clear() : oDisplay.WidList.Clear()
        Dim oItem As ListViewItem
        For i4 As Int16 = 0 To lvwShowCol.Items.Count - 1
            oItem = lvwShowCol.Items(i4)
            oDisplay.ColList.Add(oItem.Text)
            ' CDec needs every shown item to have a width subitem, which the load and show paths
            ' both supply.
            oDisplay.WidList.Add(CDec(oItem.SubItems(2).Text))
        Next
        ret = Data.DoCommand($"UPDATE ProdSettings SET Columns{oDisplay.DBName} = {WQ(String.Join(",", oDisplay.ColList.ToArray))},ColumnWidths{oDisplay.DBName} = {WQ(ClsProdSettings.JoinWidths(oDisplay.WidList))} WHERE ID = {oClsProd.ID}")
        S.FullReset = True
        oDisplay = Nothing
    End Sub

    Private Sub BtnShowColHelp_Click(sender As Object, e As EventArgs) Handles btnShowColHelp.Click
        Dim oBrowse As New FrmBrowser(New ClsBrowse With {.FilePath = "https://help.example/crab/columnshowhide.htm"}, "")
        oBrowse.Show()
    End Sub

    ''' <summary>
    ''' The add button appears only with a selection, and selecting here clears the included list's
    ''' selection.
    ''' </summary>
    Private Sub LbxAvailablePhases_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxAvailablePhases.SelectedIndexChanged
        BtnAddPhase.Visible = LbxAvailablePhases.SelectedItems.Count <> 0
        If LbxAvailablePhases.SelectedItems.Count > 0 Then LbxIncludedPhases.SelectedItems.Clear()
    End Sub

    ''' <summary>
    ''' Besides toggling the remove button, an empty selection here also hides the column Up and
    ''' Down buttons.
    ''' </summary>
    Private Sub LbxIncludedPhases_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxIncludedPhases.SelectedIndexChanged
        BtnRemovePhase.Visible = LbxIncludedPhases.SelectedItems.Count <> 0
        If LbxIncludedPhases.SelectedItems.Count > 0 Then
            LbxAvailablePhases.SelectedItems.Clear()
        Else
            btnDispDown.Visible = False
            btnDispUp.Visible = False
        End If
    End Sub

    Private Sub LbxAvailablePhases_DoubleClick(sender As Object, e As EventArgs) Handles LbxAvailablePhases.DoubleClick, BtnAddPhase.Click
        Dim TheObject = LbxAvailablePhases
        If TheObject.SelectedItems.Count = 0 Then
            MsgBox("Select one or more items to add to the included list", MsgBoxStyle.OkOnly, "Missing Selection")
        Else
            ' The selection is copied into a list first because removing items changes
            ' SelectedItems while it is being iterated.
            Dim oItemList As List(Of String) = TheObject.SelectedItems.Cast(Of String)().ToList()
            For Each sItem As String In oItemList
                LbxIncludedPhases.Items.Add(sItem)
                TheObject.Items.Remove(sItem)
            Next
            SavePhases()
        End If
    End Sub

    Private Sub LbxIncludedPhases_DoubleClick(sender As Object, e As EventArgs) Handles LbxIncludedPhases.DoubleClick, BtnRemovePhase.Click
        Dim TheObject = LbxIncludedPhases
        If TheObject.SelectedItems.Count = 0 Then
            MsgBox("Select one or more items to remove from the included list", MsgBoxStyle.OkOnly, "Missing Selection")
        Else
            ' Same copy-first pattern as adding; SavePhases then saves the reduced included list.
            Dim oItemList As List(Of String) = TheObject.SelectedItems.Cast(Of String)().ToList()
            For Each sItem As String In oItemList
                LbxAvailablePhases.Items.Add(sItem)
                TheObject.Items.Remove(sItem)
            Next
            SavePhases()
        End If
    End Sub

    Private Sub BtnHelpPhaseFilter_Click(sender As Object, e As EventArgs) Handles btnHelpPhaseFilt.Click
        Dim oBrowse As New FrmBrowser(New ClsBrowse With {.FilePath = "https://help.example/crab/reportphases.htm"}, "")
        oBrowse.Show()
    End Sub

End Class
