' Runs the phase editor page of the options form. A list view holds one row per phase: the phase
' name is the item text and its alias is the second column, loaded from oClsProd.PhasesDic. Every
' edit changes the list view first and then calls SavePhaseEditing, which rebuilds PhasesDic, the
' joined strings and the distinct alias list from the rows. After any edit, the rows are the
' source of the settings. Alias changes then reach the per-report entries in DisplayDic and the
' ProdSettings row through DeleteAlias, ReplaceAlias and AddNewIfOldExists. These run after the
' save because they decide what to do from the refreshed distinct alias list.
Imports System.IO
Imports System.ComponentModel

Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

#Region "   DECLARATIONS"

#End Region

#Region "PHASE EDITOR"

#Region "   LOADER ROUTINES"

    'Phases

    Private Sub LoadPage8()
        ' Builds the page only on the first visit. LoadPhasesPage sets LoadPage8Done on both
        ' branches, so later visits keep the rows as they stand, including unsaved edits.
        If LoadPage8Done = False Then LoadPhasesPage()

    End Sub

    ''' <summary>
    ''' Fills the list view from PhasesDic, one row per key, with the value as the alias column.
    ''' Without production settings it shows a message and disables import, add and delete-all. The
    ''' done flag is still set, so the page is not retried on the next visit.
    ''' </summary>
    Private Sub LoadPhasesPage()

        If oClsProd Is Nothing Then
            MsgBox("Cannot continue without production settings.")
            btnPhaseImport.Enabled = False
            btnAddNewPhase.Enabled = False
            btnPhaseDelAll.Enabled = False
        Else
            lvwPhaseList.Items.Clear()

            For Each kvp As KeyValuePair(Of String, String) In oClsProd.PhasesDic
                Dim lvItem As New ListViewItem(kvp.Key, 0)
                lvItem.SubItems.Add(kvp.Value)
                lvwPhaseList.Items.Add(lvItem)
            Next

            ' Delete-all starts visible only when at least one phase was loaded. After that, the
            ' selection handler controls it by selection count.
            btnPhaseDelAll.Visible = lvwPhaseList.Items.Count > 0
        End If

        LoadPage8Done = True

        ' Splits the list view width evenly between the phase and alias columns. For example, a
        ' width of 300 gives two columns of 150.
        lvwPhaseList.Columns(0).Width = lvwPhaseList.Width / 2
        lvwPhaseList.Columns(1).Width = lvwPhaseList.Width / 2

    End Sub

    ''' <summary>
    ''' Reads a CSV with one phase per line. It applies the mode picked in FrmImportSelect to a copy
    ''' of PhasesDic, rewrites the list view from that copy, and saves.
    ''' </summary>
    Private Sub BtnPhaseImport_Click(sender As Object, e As EventArgs) Handles btnPhaseImport.Click
        'Import list of phases

        'This rebuilds dictionary using import file
        'this displays options for appending to list
        '1) Sync - adds new phases and removes all phases not found in import file
        '2) Import new - adds new phases to the list
        '3) Rebuild list - removes all and starts new list including "Completed"

        Dim oAllPhases As New List(Of String)

        ' Any answer but Yes, including Cancel or closing the box, leaves before a file is chosen.
        If MessageBox.Show("Rebuilding the phases list should only be done on the initial setup or whenever there are major changes to the phases list in CCC One." & vbNewLine & "You should save your settings before continuing since all changes are permanent." & vbNewLine & vbNewLine & "Continue with rebuilding the phases list?", "Phases Manager", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning) <> DialogResult.Yes Then Exit Sub

        Dim file As New OpenFileDialog With {.Filter = "CSV Files (*.CSV)|*.CSV|All Files (*.*)|*.*"}
        ' The dialog result is not tested. If the dialog is cancelled, FileName stays empty and
        ' the next check leaves.
        file.ShowDialog()

        If String.IsNullOrEmpty(file.FileName) Then Exit Sub

        ' The whole file is read as one string. It is split on the CR LF pair, and empty lines are
        ' dropped.
        Dim sText As String = My.Computer.FileSystem.ReadAllText(file.FileName)

        'break into phases alias strings
        Dim lines As String() = sText.Split({vbNewLine}, StringSplitOptions.RemoveEmptyEntries)

        ' Only double quotes at the ends of a line are trimmed, so a line "Paint" becomes Paint.
        ' Quotes inside the text stay.
        Dim allStrings As List(Of String) = lines.Select(Function(line) line.Trim(""""c)).ToList()

        ' This happens only when the file had no non-empty lines.
        If allStrings.Count = 0 Then
            MsgBox("Nothing found.")
            Exit Sub
        End If

        ' The count shown includes repeated lines, because duplicates are filtered only later,
        ' when they are added to the dictionary.
        If MessageBox.Show(allStrings.Count & " phases found. Continue to run import process?", "Import Phases", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub

        ' The Using block disposes the selection dialog. Cancelling it leaves the phases
        ' unchanged.
        Using frm As New FrmImportSelect
            If frm.ShowDialog() <> DialogResult.OK Then Exit Sub

            ' This works on a copy. The chosen mode only changes tmpDic and the list view, and
            ' oClsProd.PhasesDic is then rebuilt from the list view.
            Dim tmpDic As New Dictionary(Of String, String)(oClsProd.PhasesDic)

            ' Import new: existing phases keep their current alias. Only unseen phase names are
            ' added, with an alias from CleanPhaseAlias. ContainsKey also skips repeated lines in
            ' the file.
            If frm.RbnImportNew.Checked Then

                For Each [Alias] As String In allStrings

                    If tmpDic.ContainsKey([Alias]) = False Then tmpDic.Add([Alias], CleanPhaseAlias([Alias]))

                Next

            ElseIf frm.RbnImportSync.Checked Then

                '1st add new phases
                For Each [Alias] As String In allStrings

                    ' The first sync pass matches import new: it adds phases not yet present and
                    ' leaves existing aliases alone.
                    If tmpDic.ContainsKey([Alias]) = False Then tmpDic.Add([Alias], CleanPhaseAlias([Alias]))

                Next

                'now remove phases not found in the import
                For Each oPhase As String In tmpDic.Keys.ToList
                    ' The second pass loops over a ToList snapshot of the keys, because removing
                    ' entries while enumerating the live Keys collection would throw. A phase
                    ' stays only on an exact, case-sensitive match with an imported line.
                    If allStrings.IndexOf(oPhase) = -1 Then
                        ' The alias is read before the entry is removed. If no remaining phase
                        ' still uses that alias, it is recorded in oAllPhases.
                        Dim oVal As String = tmpDic(oPhase)
                        tmpDic.Remove(oPhase)
                        Dim tmpAliassList As List(Of String) = tmpDic.Values.Distinct.ToList
                        If tmpAliassList.IndexOf(oVal) = -1 Then
                            oAllPhases.Add(oVal)      'keep alias that is no longer in list
                        End If
                    End If
                Next
            ElseIf frm.RbnImportRebuild.Checked Then
                ' Rebuild clears the copy and calls DeletePhasesFromDB. That nulls every phase
                ' column for the shop and empties each report's phase list and sort before the
                ' imported phases are added.
                tmpDic.Clear()
                DeletePhasesFromDB()
                'now just add all
                For Each [Alias] As String In allStrings
                    If tmpDic.ContainsKey([Alias]) = False Then tmpDic.Add([Alias], CleanPhaseAlias([Alias]))
                Next

                ' The bracketed Completed key is appended after the imported phases, so a rebuilt
                ' list ends with that entry.
                tmpDic.Add("[Completed]", "Completed")

            End If

            ' The list view is rewritten from the copy. SavePhaseEditing then turns those rows
            ' into the new PhasesDic and alias lists.
            lvwPhaseList.Items.Clear()
            For Each kvp As KeyValuePair(Of String, String) In tmpDic
                Dim lvItem As New ListViewItem(kvp.Key)
                lvItem.SubItems.Add(kvp.Value)
                lvwPhaseList.Items.Add(lvItem)
            Next
            SavePhaseEditing()

        End Using
    End Sub

    ''' <summary>
    ''' After confirmation, the phase and sort columns are nulled in the database and the rows are
    ''' cleared. The message warns that every report loses its phases.
    ''' </summary>
    Private Sub BtnPhaseDelAll_Click(sender As Object, e As EventArgs) Handles btnPhaseDelAll.Click

        If MsgBox("Deleting the list of phases will remove all phases from all reports and have to be rebuilt again." & vbNewLine & "You should backup the settings first before continuing since these changes are permanent." & vbNewLine & vbNewLine & "Continue anyway?", MsgBoxStyle.YesNoCancel, "Delete Warning") <> MsgBoxResult.Yes Then Exit Sub
        ' On a database error, DeletePhasesFromDB reloads the page from PhasesDic, and the Clear
        ' below then empties the rows again.
        DeletePhasesFromDB()

        lvwPhaseList.Items.Clear()

    End Sub

    ''' <summary>
    ''' InputBox returns an empty string on Cancel, so a cancel and a blank entry both do nothing.
    ''' </summary>
    Private Sub BtnAddNewPhase_Click(sender As Object, e As EventArgs) Handles btnAddNewPhase.Click

        Dim oNewPhase As String = InputBox("Enter new phase:" & vbNewLine & "You should copy and paste the new phase from CCC to insure an exact match.", "Add Phase")
        If Not oNewPhase = "" Then
            ' The name is formatted before the duplicate check, so the check compares the stored
            ' form. The comparison ignores case, so Paint is rejected when paint exists.
            oNewPhase = FormatSentence(oNewPhase, Nothing, True)

            'check it's not already there
            For Each oItem As ListViewItem In lvwPhaseList.Items
                If String.Compare(oItem.Text, oNewPhase, True) = 0 Then
                    MsgBox(oNewPhase & " already exists.")
                    Exit Sub
                End If
            Next

            Dim lvItem As New ListViewItem(oNewPhase, 0)
            ' A new phase starts with its own name as its alias.
            lvItem.SubItems.Add(oNewPhase)
            lvwPhaseList.Items.Add(lvItem)

            SavePhaseEditing()

        End If

    End Sub

    ''' <summary>
    ''' Needs exactly one selected row; the selection handler shows this button only then. It
    ''' refuses when any row of oDt has a Current Phase equal to the selected row's alias.
    ''' </summary>
    Private Sub BtnDeletePhase_Click(sender As Object, e As EventArgs) Handles BtnDeletePhase.Click

        'check if phase is currently being used by sql
        For Each row As DataRow In oDt.Rows
            If row("Current Phase") = lvwPhaseList.SelectedItems(0).SubItems(1).Text Then
                MsgBox("This phase is currently being used and cannot be removed." & vbNewLine & "If you have any question about this contact support at (555) 010-0199.", MsgBoxStyle.OkOnly, "Phase Removal")
                Exit Sub
            End If
        Next

        If MsgBox("This will remove the selected phase as well as any reports that use that phase." & vbNewLine & "If this phase ever is found at startup, the system will prompt the user to add it and determine which report(s) it will be included on." & vbNewLine & "Are you sure you want to continue?", MsgBoxStyle.YesNoCancel, "Phase Removal") <> MsgBoxResult.Yes Then Exit Sub

        Try
            'Save settings sent to db
            Dim [Alias] As String = lvwPhaseList.SelectedItems(0).SubItems(1).Text
            ' The row is removed and saved before the alias check. That way PhaseAliasDistList
            ' lists only the aliases still used by other phases.
            lvwPhaseList.SelectedItems(0).Remove()

            SavePhaseEditing()
            ' An index of -1 means no remaining phase uses the alias. Only then is it stripped
            ' from every report list and from the database.
            Select Case CSByte(oClsProd.PhaseAliasDistList.IndexOf([Alias]))

                Case -1
                    'No more phases match this alias

                    DeleteAlias([Alias])

            End Select

        Catch ex As Exception

            ' An error here is reported after the row has already been removed from the list view.
            MsgBox("Error removing phases." & vbNewLine & "Error " & ex.Message, MsgBoxStyle.OkOnly, "System Error")

        End Try

    End Sub

    ''' <summary>
    ''' Changes only the phase name (item text). The alias column is left as it was.
    ''' </summary>
    Private Sub BtnEditPhase_Click(sender As Object, e As EventArgs) Handles btnEditPhase.Click
        Dim chg As New HashSet(Of String)

        Dim oSentPhase As String = InputBox("Edit phase " & vbNewLine & "This should only be edited when it Is Not an exact match to the CCC phase.", "Edit Phase", lvwPhaseList.SelectedItems(0).Text)
        If oSentPhase = "" Then
            Exit Sub
        End If

        ' A case-only change, such as paint to Paint, is taken as typed and saved without
        ' formatting. If the text is identical, nothing is saved.
        If String.Compare(oSentPhase, lvwPhaseList.SelectedItems(0).Text, True) = 0 Then      ' only different in case sense
            If Not String.Compare(oSentPhase, lvwPhaseList.SelectedItems(0).Text) = 0 Then
                'but case has changed then
                lvwPhaseList.SelectedItems(0).Text = oSentPhase         ' just accept change
                SavePhaseEditing()
            End If
            Exit Sub
        End If


        '  #1 Just change the PHASE name.
        '  BUT make sure there are no duplicates in the list in any case. Can't just test the key in dictionary because case sensitivity
        oSentPhase = FormatSentence(oSentPhase, Nothing, True)


        ' The check covers all rows, including the selected one. A formatted name that equals the
        ' current one is therefore reported as already existing.
        For Each oItem As ListViewItem In lvwPhaseList.Items
            If String.Compare(oItem.Text, oSentPhase, True) = 0 Then
                MsgBox(oSentPhase & " already exists.")
                Exit Sub
            End If
        Next

        'looks OK to change
        lvwPhaseList.SelectedItems(0).Text = oSentPhase
        SavePhaseEditing()

    End Sub

    ''' <summary>
    ''' Changes the alias column of one or more rows. aliasCount is the number of rows whose alias
    ''' equals the first selected row's alias, and several selected rows must all share that alias.
    ''' </summary>
    Private Sub BtnEditPhaseAlias_Click(sender As Object, e As EventArgs) Handles btnEditPhaseAlias.Click

        Dim OldAlias As String
        Dim aliasCount As Byte = 0  'Keep track of number of times the same alias is found in the list

        Select Case lvwPhaseList.SelectedItems.Count
            Case 0
                MsgBox("Make a selection to change", MsgBoxStyle.OkOnly, "Missing Selection")
                Exit Sub
            Case 1
                OldAlias = lvwPhaseList.SelectedItems(0).SubItems(1).Text

                For Each lvwi As ListViewItem In lvwPhaseList.Items      'count number of active
                    If lvwi.SubItems(1).Text = OldAlias Then aliasCount += 1
                Next
            Case Else
                OldAlias = lvwPhaseList.SelectedItems(0).SubItems(1).Text

                For Each lvwi As ListViewItem In lvwPhaseList.Items
                    If lvwi.SubItems(1).Text = OldAlias Then
                        aliasCount += 1
                    ElseIf lvwi.Selected Then
                        MsgBox("Multiple selections must have the same alias")
                        Exit Sub
                    End If
                Next
        End Select

        ' The box opens with the current alias. An empty result, which includes Cancel, leaves
        ' before anything changes.
        Dim oNewAlias As String = InputBox("Edit alias for phase", "Edit Phase Alias", lvwPhaseList.SelectedItems(0).SubItems(1).Text)

        If String.IsNullOrEmpty(oNewAlias) Then
            Exit Sub
        End If

        oNewAlias = FormatSentence(oNewAlias, OldAlias, True)

        ' Say alias Body is used by 3 rows. Selecting all 3 renames them without asking. Selecting
        ' 1 asks whether to rename all 3 or only that row. Selecting 2 asks whether to rename all
        ' 3 or just the 2 selected. When aliasCount is 1, only the selected row changes.
        If aliasCount > 1 Then
            If aliasCount = lvwPhaseList.SelectedItems.Count Then
                'all of them so just change them
                For Each lvwi As ListViewItem In lvwPhaseList.Items
                    If lvwi.SubItems(1).Text = OldAlias Then lvwi.SubItems(1).Text = oNewAlias
                Next

            ElseIf lvwPhaseList.SelectedItems.Count = 1 Then      ' only one so warn that there are more
                If MessageBox.Show("You have selected to change an alias that appears " & aliasCount & " times in your list." & vbNewLine & "Do you want to change them all?", "Phase Editing", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                    'yes  change them all
                    For Each lvwi As ListViewItem In lvwPhaseList.Items
                        If lvwi.SubItems(1).Text = OldAlias Then lvwi.SubItems(1).Text = oNewAlias
                    Next
                Else
                    'no only one
                    lvwPhaseList.SelectedItems(0).SubItems(1).Text = oNewAlias
                End If

            Else 'some number greater than one
                If MessageBox.Show("You have selected to change an alias that appears " & aliasCount & " times in your list but you only selected " & lvwPhaseList.SelectedItems.Count & " items." & vbNewLine & "Do you want to change them all?", "Phase Editing", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                    'yes  change them all
                    For Each lvwi As ListViewItem In lvwPhaseList.Items
                        If lvwi.SubItems(1).Text = OldAlias Then lvwi.SubItems(1).Text = oNewAlias
                    Next

                Else
                    'no change just selected ones
                    For Each si As ListViewItem In lvwPhaseList.SelectedItems
                        If si.SubItems(1).Text = OldAlias Then si.SubItems(1).Text = oNewAlias
                    Next
                End If
            End If

        Else
            lvwPhaseList.SelectedItems(0).SubItems(1).Text = oNewAlias

        End If

        ' The save runs first so the distinct list reflects the new aliases. If no phase still
        ' uses OldAlias, report lists rename it. If some rows kept it and the alias actually
        ' changed, the new alias is added next to it instead.
        SavePhaseEditing()

        'check if it's a new alias or an existing one
        If Not oClsProd.PhaseAliasDistList.Contains(OldAlias) Then
            ReplaceAlias(OldAlias, oNewAlias)
        ElseIf Not oNewAlias = OldAlias Then
            AddNewIfOldExists(OldAlias, oNewAlias)
        End If

    End Sub

    Private Sub LvwPhaseList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwPhaseList.SelectedIndexChanged

        ' Edit and delete read only SelectedItems(0), so they appear for exactly one selection.
        ' Alias editing handles several rows.
        btnEditPhase.Visible = lvwPhaseList.SelectedItems.Count = 1
        BtnDeletePhase.Visible = lvwPhaseList.SelectedItems.Count = 1

        btnEditPhaseAlias.Visible = lvwPhaseList.SelectedItems.Count > 0
        btnPhaseDelAll.Visible = lvwPhaseList.SelectedItems.Count > 0

    End Sub

    Private Sub LvwPhaseList_MouseDown(sender As Object, e As MouseEventArgs) Handles lvwPhaseList.MouseDown

        ' A right-click on any column of a row copies that row's alias (second column) to the
        ' clipboard. A short popup then confirms the copy.
        If e.Button = MouseButtons.Right Then
            Dim hti As ListViewHitTestInfo = Me.lvwPhaseList.HitTest(e.Location)
            If hti.Item IsNot Nothing AndAlso hti.SubItem IsNot Nothing Then
                Dim row As Short = hti.Item.Index
                Dim col As Short = hti.Item.SubItems.IndexOf(hti.SubItem)
                Clipboard.SetText(lvwPhaseList.Items(row).SubItems(1).Text)
                Dim frm As New DlgMini("Phase alias copied to clipboard", 2000, True)
                frm.Show()
                ' DoEvents lets the popup paint straight away.
                Application.DoEvents()
            End If
        End If

    End Sub

#End Region

#Region "   SUBS AND PROCEDURES"

    ''' <summary>
    ''' Sets every phase list and phase sort column of this shop's ProdSettings row to NULL in one
    ''' UPDATE.
    ''' </summary>
    Private Sub DeletePhasesFromDB()

        Dim oUpdateValues As New List(Of String)

        With oUpdateValues
            .Add("PhaseList = NULL")
            .Add("PhaseListAlias = NULL")
            .Add("PhaseAll = NULL")
            .Add("PhaseWriter = NULL")
            .Add("PhasePreProd = NULL")
            .Add("PhaseProd = NULL")
            .Add("PhaseRefinish = NULL")
            .Add("PhaseDetail = NULL")
            .Add("PhaseDisassembly = NULL")
            .Add("PhaseExpress = NULL")
            .Add("PhaseGo = NULL")
            .Add("PhaseMech = NULL")
            .Add("PhaseParts = NULL")
            .Add("PhaseSublet = NULL")
            .Add("PhaseTech = NULL")
            .Add("PhaseUnassigned = NULL")
            .Add("PhaseWait = NULL")
            .Add("PhaseIns = NULL")
            .Add("PhaseSortAll = NULL")
            .Add("PhaseSortWriter = NULL")
            .Add("PhaseSortPreProd = NULL")
            .Add("PhaseSortProd = NULL")
            .Add("PhaseSortRefinish = NULL")
            .Add("PhaseSortDetail = NULL")
            .Add("PhaseSortDisassembly = NULL")
            .Add("PhaseSortExpress = NULL")
            .Add("PhaseSortGo = NULL")
            .Add("PhaseSortMech = NULL")
            .Add("PhaseSortParts = NULL")
            .Add("PhaseSortSublet = NULL")
            .Add("PhaseSortTech = NULL")
            .Add("PhaseSortUnassigned = NULL")
            .Add("PhaseSortWait = NULL")
            .Add("PhaseSortIns = NULL")
        End With


        ret = Data.DoCommand("UPDATE ProdSettings SET " & String.Join(",", oUpdateValues.ToArray) & " WHERE ShopID = " & oClsShop.ID)
        ' On failure, the page is reloaded from PhasesDic so the rows show the existing settings.
        ' The in-memory report lists are left untouched.
        If ret.ErrorFound = True Then
            MsgBox("Failed to delete phases." & vbNewLine & "Error: " & ret.ErrorInfo & vbNewLine & "Phases will return to existing settings.", MsgBoxStyle.Critical, "Program Error")
            LoadPhasesPage()
            Exit Sub
        End If

        'empty all phase lists in dictionary
        For index As Byte = 0 To oClsProd.DisplayDic.Count - 1
            With oClsProd.DisplayDic(index)
                .PhaseList = String.Empty
                .PhaseSort.Clear()
            End With
        Next

        'remove all from list
        lvwPhaseList.Items.Clear()

    End Sub

    ''' <summary>
    ''' Strips one alias from report entries 0 through 17 of DisplayDic, so DisplayDic needs at
    ''' least 18 entries. It is called only once no phase maps to the alias.
    ''' </summary>
    Private Sub DeleteAlias(ByVal oSentAlias As String)

        'remove.Alias regardless of report. This should only be used when there are no more phases that match it.

        Dim oTmpList As List(Of String)

        'Remove from ProdSettings table
        For index As Byte = 0 To 17
            With oClsProd.DisplayDic(index)
                If Not String.IsNullOrEmpty(.PhaseList) Then       'remove from db lists
                    oTmpList = New List(Of String)
                    ' Each PhaseList is a comma-separated alias list. Removing Paint from
                    ' Body,Paint,Detail stores Body,Detail in the column named Phase plus the
                    ' entry's DBName.
                    oTmpList.AddRange(.PhaseList.Split(CChar(",")))
                    Dim sdx As SByte = oTmpList.IndexOf(oSentAlias)
                    If sdx > -1 Then
                        oTmpList.RemoveAt(sdx)
                        .PhaseList = String.Join(",", oTmpList.ToArray)
                        ret = Data.DoCommand("UPDATE ProdSettings SET Phase" & .DBName & " = " & WQ(.PhaseList) & " WHERE ShopID = " & oClsShop.ID)
                    End If
                End If

                ' The alias is removed from the sort keys. If one key remains, the sort is cleared
                ' and its column set to NULL. Otherwise the remaining keys are stored comma-joined
                ' in the PhaseSort column.
                If .PhaseSort.Count > 0 Then
                    If .PhaseSort.ContainsKey(oSentAlias) Then
                        oTmpList = New List(Of String)
                        oTmpList.AddRange(.PhaseSort.Keys)
                        oTmpList.Remove(oSentAlias)
                        .PhaseSort.Remove(oSentAlias)
                        If .PhaseSort.Count = 1 Then
                            .PhaseSort.Clear()
                            ret = Data.DoCommand("UPDATE ProdSettings SET Phasesort" & .DBName & " = NULL WHERE ShopID = " & oClsShop.ID)
                        Else
                            ret = Data.DoCommand("UPDATE ProdSettings SET PhaseSort" & .DBName & " = " & WQ(String.Join(",", .PhaseSort.Keys)) & " WHERE ShopID = " & oClsShop.ID)
                        End If
                    End If
                End If
            End With
        Next


    End Sub

    ''' <summary>
    ''' Renames an alias in place in report entries 0 through 17. The sort order is handled only for
    ''' entries whose PhaseList is not empty.
    ''' </summary>
    Private Sub ReplaceAlias(ByVal OldAlias As String, ByVal NewAlias As String)

        Dim oTmpList As List(Of String)

        'Replace Alias in ProdSettings table
        For index As Byte = 0 To 17
            With oClsProd.DisplayDic(index)
                If Not String.IsNullOrEmpty(.PhaseList) Then
                    oTmpList = New List(Of String)
                    oTmpList.AddRange(.PhaseList.Split(CChar(",")))
                    Dim sdx As SByte = oTmpList.IndexOf(OldAlias)
                    If sdx > -1 Then
                        ' Only the first occurrence is replaced, in place. For example, Body,Paint
                        ' with Paint renamed to Refinish becomes Body,Refinish, keeping its
                        ' position.
                        oTmpList.Item(sdx) = NewAlias       'replace old with new
                        .PhaseList = String.Join(",", oTmpList.ToArray)
                        ret = Data.DoCommand("UPDATE ProdSettings SET Phase" & .DBName & " = " & WQ(.PhaseList) & " WHERE ShopID = " & oClsShop.ID)
                    End If

                    If .PhaseSort.Count > 0 Then
                        If .PhaseSort.ContainsKey(OldAlias) Then
                            ' The sort keys are copied in enumeration order, the old key is
                            ' swapped for the new one, and the dictionary is refilled with each
                            ' key mapped to its position. For example, keys Body and Paint become
                            ' Body=0 and Refinish=1.
                            oTmpList = New List(Of String)
                            oTmpList.AddRange(.PhaseSort.Keys)
                            oTmpList.Item(oTmpList.IndexOf(OldAlias)) = NewAlias
                            .PhaseSort.Clear()
                            For i As Byte = 0 To oTmpList.Count - 1
                                .PhaseSort.Add(oTmpList.Item(i), i)
                            Next

                            If .PhaseSort.Count = 1 Then
                                .PhaseSort.Clear()
                                ret = Data.DoCommand("UPDATE ProdSettings SET Phasesort" & .DBName & " = NULL WHERE ShopID = " & oClsShop.ID)
                            Else
                                ret = Data.DoCommand("UPDATE ProdSettings SET PhaseSort" & .DBName & " = " & WQ(String.Join(",", oTmpList.ToArray)) & " WHERE ShopID = " & oClsShop.ID)
                            End If
                        End If
                    End If
                End If
            End With
        Next


    End Sub

    ''' <summary>
    ''' Used when some phases still map to the old alias. Each report list that contains OldAlias
    ''' gets NewAlias appended and keeps the old one. For example, Body,Paint becomes
    ''' Body,Paint,Refinish. Sort lists are not touched.
    ''' </summary>
    Private Sub AddNewIfOldExists(ByVal OldAlias As String, ByVal NewAlias As String)

        'need to add new alias to reports list if alias exists
        Dim oTmpList As List(Of String)

        'Add Alias in ProdSettings table
        For index As Byte = 0 To 17
            With oClsProd.DisplayDic(index)
                If Not String.IsNullOrEmpty(.PhaseList) Then
                    oTmpList = New List(Of String)
                    oTmpList.AddRange(.PhaseList.Split(CChar(",")))
                    Dim sdx As SByte = oTmpList.IndexOf(OldAlias)
                    If sdx > -1 Then            'add alias if it exists
                        oTmpList.Add(NewAlias)          'add new to list
                        .PhaseList = String.Join(",", oTmpList.ToArray)
                        ret = Data.DoCommand("UPDATE ProdSettings SET Phase" & .DBName & " = " & WQ(.PhaseList) & " WHERE ShopID = " & oClsShop.ID)
                    End If
                End If
            End With
        Next

    End Sub


    ''' <summary>
    ''' Rebuilds the production settings from the rows in list order. Phase names must be unique
    ''' with exact case, since Dictionary.Add throws on a duplicate key.
    ''' </summary>
    Private Sub SavePhaseEditing()
        'Called after any change made in the list

        'Rebuilds phases dictionary and creates dist list for aliases then sets as changed to save

        With oClsProd

            .PhasesDic.Clear()       'rebuild new phases dictionary
            .PhaseAliasDistList.Clear()

            .PhaseAliasDistList.Clear()

            For Each lvItem As ListViewItem In lvwPhaseList.Items       'add to dic from menu
                .PhasesDic.Add(lvItem.Text, lvItem.SubItems(1).Text)

            Next

            ' Keys and Values of one dictionary enumerate in matching order, so the nth alias
            ' belongs to the nth phase. For example, rows Frame to Body, Panel to Body and Paint
            ' to Paint give Frame,Panel,Paint and Body,Body,Paint, and a distinct list of Body and
            ' Paint.
            .PhaseString = String.Join(",", .PhasesDic.Keys.ToArray)
            .PhaseAliasString = String.Join(",", .PhasesDic.Values.ToArray)
            .PhaseAliasDistList.AddRange(.PhasesDic.Values.Distinct)        'create dist list for save to db
            S.FullReset = True

        End With

    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Opens the phases help page in the program's own browser form, not modeless-blocking the
    ''' options form.
    ''' </summary>
    Private Sub BtnPhaseListHelp_Click(sender As Object, e As EventArgs) Handles btnPhaseListHelp.Click
        Dim Browse As New ClsBrowse With {.FilePath = "https://help.vendor.example/crab/phaseshelp.htm"}
        Dim frm As New FrmBrowser(Browse, "")
        frm.Show()

    End Sub


End Class
