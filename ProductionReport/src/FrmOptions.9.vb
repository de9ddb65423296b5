' Backs two pages of the options form: one copies chosen production-settings columns from one
' settings row to another, and the other edits which phases count as body or reassembly workload.
' On the copy page, LoadPage11 fills the two company lists. A company choice fills its shop list
' through BuildSQLActive or BuildSQLTest, and a destination company builds the column checklists
' in LoadCheckBoxes. BtnCopySettings then turns the checked columns into one UPDATE that joins the
' source and destination rows. The shared flag oLoading mutes SetCheckbox during bulk check
' changes, and oWlLoaded stops SaveWLPhases from running while SyncPhases rebuilds the workload
' lists.
Imports System.Text

Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    Private Sub LoadPage11()
        ' The column names are fetched once and cached in oProdSettingsColumns; LoadCheckBoxes
        ' assigns them to tabs by their position in this list.
        If oProdSettingsColumns.Count = 0 Then
            oProdSettingsColumns = GetTableColNames()
        End If
        ' Both check boxes start checked, so the first company queries read obroRaDB rather than
        ' obroRaDBTest.
        chkSourceActive.Checked = True
        chkDestActive.Checked = True
        Call LoadSourceCo()
        Call LoadDestCo()
    End Sub
    ''' <summary>
    ''' Setting Checked in code raises no MouseUp, so LoadPage11 reloads each list once rather than
    ''' twice; a mouse click reloads only the matching company list.
    ''' </summary>
    Private Sub ChkSourceActive_MouseUp(sender As Object, e As MouseEventArgs) Handles chkSourceActive.MouseUp
        Call LoadSourceCo()
    End Sub
    Private Sub ChkDestActive_MouseUp(sender As Object, e As MouseEventArgs) Handles chkDestActive.MouseUp
        Call LoadDestCo()
    End Sub
    Private Sub LoadSourceCo()
        ' The unions add ID 1 'No Company' and ID 0 with a blank name;
        ' CbxSourceCo_SelectedValueChanged treats 0 as no choice and 1 as shops with no company.
        ret = Data.GetData("SELECT ID,CompanyName FROM " & IIf(chkSourceActive.Checked, "obroRaDB", "obroRaDBTest") & ".dbo.Companies Union Select 1,'No Company' Union SELECT 0,''")
        cbxSourceCo.DataSource = ret.RetData.Tables(0)
        cbxSourceCo.DisplayMember = "CompanyName"
        cbxSourceCo.ValueMember = "ID"
    End Sub
    Private Sub LoadDestCo()
        ret = Data.GetData("SELECT ID,CompanyName FROM " & IIf(chkDestActive.Checked, "obroRaDB", "obroRaDBTest") & ".dbo.Companies Union Select 1,'No Company' Union SELECT 0,''")
        cbxDestCo.DataSource = ret.RetData.Tables(0)
        cbxDestCo.DisplayMember = "CompanyName"
        cbxDestCo.ValueMember = "ID"
    End Sub
    Private Sub CbxSourceCo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbxSourceCo.SelectedValueChanged
        ' While DataSource is bound before ValueMember is set, SelectedValue can hold a row object
        ' rather than an ID, and this check drops such values.
        If Not IsNumeric(cbxSourceCo.SelectedValue) Then Exit Sub
        ' 0 clears the shop list, 1 lists shops without a company, and any other value is used as
        ' a company ID in the shop query.
        Select Case cbxSourceCo.SelectedValue
            Case 0
                cbxSource.DataSource = Nothing
            Case 1
                'Take care of no company
                If chkSourceActive.Checked Then
                    ret = Data.GetData(BuildSQLActive(Nothing))
                Else
                    ret = Data.GetData(BuildSQLTest(Nothing))
                End If
                cbxSource.DataSource = ret.RetData.Tables(0)

            Case Else
                If chkSourceActive.Checked Then
                    ret = Data.GetData(BuildSQLActive(cbxSourceCo.SelectedValue))
                Else
                    ret = Data.GetData(BuildSQLTest(cbxSourceCo.SelectedValue))
                End If
                cbxSource.DataSource = ret.RetData.Tables(0)
        End Select
        ' "Shops" and "ID" are the column aliases produced by BuildSQLActive and BuildSQLTest.
        If cbxSource.DataSource IsNot Nothing Then
            cbxSource.DisplayMember = "Shops"
            cbxSource.ValueMember = "ID"
        End If
    End Sub
    Private Sub CbxDestCo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbxDestCo.SelectedValueChanged
        If Not IsNumeric(cbxDestCo.SelectedValue) Then Exit Sub
        Select Case cbxDestCo.SelectedValue
            Case 0
                cbxDest.DataSource = Nothing
            Case 1
                'Take care of no company
                If chkDestActive.Checked Then
                    ret = Data.GetData(BuildSQLActive(Nothing))
                Else
                    ret = Data.GetData(BuildSQLTest(Nothing))
                End If
                cbxDest.DataSource = ret.RetData.Tables(0)
            Case Else
                If chkDestActive.Checked Then
                    ret = Data.GetData(BuildSQLActive(cbxDestCo.SelectedValue))
                Else
                    ret = Data.GetData(BuildSQLTest(cbxDestCo.SelectedValue))
                End If
                cbxDest.DataSource = ret.RetData.Tables(0)
        End Select
        ' Same shop-list logic as the source side; the destination side also resets the column
        ' checklists below.
        If cbxDest.DataSource IsNot Nothing Then
            cbxDest.DisplayMember = "Shops"
            cbxDest.ValueMember = "ID"
        End If
        'need to clear out settings after this selected value changed
        If cbxDestCo.SelectedValue = 0 Then
            lvwProdMisc.Items.Clear()
            lvwProdFilters.Items.Clear()
            lvwProdPhases.Items.Clear()
            lvwProdSorting.Items.Clear()
            lvwProdCols.Items.Clear()
            lvwProdColWidths.Items.Clear()
            lvwProdAuto.Items.Clear()
        Else
            Call LoadCheckBoxes()
        End If
    End Sub
    Private Sub CbxSource_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbxSource.SelectedValueChanged
        ' Cleared first so a row from an earlier shop cannot remain once the new value is not
        ' numeric; BtnCopySettings refuses to copy while this is Nothing.
        oSourceDR = Nothing
        If Not IsNumeric(cbxSource.SelectedValue) Then Exit Sub
        ' Reads from the database chosen by the source Active box, so it must agree with the
        ' database that filled cbxSource.
        ret = Data.GetSingleRow("SELECT * FROM " & IIf(chkSourceActive.Checked, "obroRaDB", "obroRaDBTest") & ".dbo.ProdSettings WHERE ID = " & cbxSource.SelectedValue)
        oSourceDR = ret.RetRow
    End Sub
    ''' <summary>
    ''' Builds the shop-list query, and the Sequence column fixes the row order. For a company: 0
    ''' blank, 1 system settings (the row with no shop and no company), 2 blank separator, 3 that
    ''' company's own settings, 4 its shops. Example for company 7 with shops A (12) and B (15): '',
    ''' System Settings, '', the company name, 'A (12)', 'B (15)'.
    ''' </summary>
    Private Function BuildSQLActive(ByVal oCoID As Object) As String
        Dim work As New List(Of String)
        If IsNumeric(oCoID) Then
            'add shops with company, system config, company config, no company, then blank line
            work.Add("SELECT 4 As Sequence, P.ID, S.ShopName + ' (' + cast(S.ID as varchar) + ')' As Shops FROM obroRaDB.dbo.Shops S LEFT Join obroRaDB.dbo.ProdSettings P on P.shopID = S.id WHERE S.CompanyID = " & oCoID & " And P.ID Is Not NULL")
            work.Add("UNION")
            ' If no system row exists, the subquery gives NULL, and BtnCopySettings rejects that
            ' as DBNull.
            work.Add("SELECT 1 as Sequence,(SELECT ID FROM obroRaDB.dbo.ProdSettings WHERE ShopID Is NULL and CompanyID Is NULL) as 'ID', 'System Settings' As Shops")
            work.Add("UNION")
            work.Add("SELECT 3 as Sequence,(SELECT ID FROM obroRaDB.dbo.ProdSettings WHERE ShopID Is NULL and CompanyID = " & oCoID & ") as 'ID', (SELECT CompanyName FROM Companies WHERE ID = " & oCoID & ") As 'Shops'")
            work.Add("UNION")
            ' In SQL Server, the '' in this ID column converts to 0 under the UNION, so the blank
            ' rows carry ID 0, which the copy button treats as no choice.
            work.Add("SELECT 0,'',''")
            work.Add("UNION")
            work.Add("SELECT 2,'',''")
            work.Add("Order by Sequence, Shops")
        Else
            'add shops without company, system config, no company, then blank line
            work.Add("SELECT 3 As Sequence, P.ID, S.ShopName + ' (' + cast(S.ID as varchar) + ')' As Shops FROM obroRaDB.dbo.Shops S LEFT Join obroRaDB.dbo.ProdSettings P on p.shopID = S.id WHERE S.CompanyID Is NULL And P.ID Is Not NULL")
            work.Add("UNION")
            work.Add("SELECT 1 as Sequence,(SELECT ID FROM obroRaDB.dbo.ProdSettings WHERE ShopID Is NULL and CompanyID Is NULL) as 'ID', 'System Settings' As Shops")
            work.Add("UNION")
            work.Add("SELECT 0,'',''")
            work.Add("UNION")
            work.Add("SELECT 2,'',''")
            work.Add("Order by Sequence, Shops")
        End If
        ' The parts are joined with spaces into one statement.
        Return String.Join(" ", work.ToArray())
    End Function
    ''' <summary>
    ''' Same row layout and Sequence order as BuildSQLActive, with every table read from
    ''' obroRaDBTest.
    ''' </summary>
    Private Function BuildSQLTest(ByVal oCoID As Object) As String
        Dim work As New List(Of String)

        If IsNumeric(oCoID) Then
            'add shops with company, system config, company config, no company, then blank line
            work.Add("SELECT 4 As Sequence, P.ID, S.ShopName + ' (' + cast(S.ID as varchar) + ')' As Shops FROM obroRaDBTest.dbo.Shops S LEFT Join obroRaDBTest.dbo.ProdSettings P on P.shopID = S.id WHERE S.CompanyID = " & oCoID & " And P.ID Is Not NULL")
            work.Add("UNION")
            work.Add("SELECT 1 as Sequence,(SELECT ID FROM obroRaDBTest.dbo.ProdSettings WHERE ShopID Is NULL and CompanyID Is NULL) as 'ID', 'System Settings' As Shops")
            work.Add("UNION")
            work.Add("SELECT 3 as Sequence,(SELECT ID FROM obroRaDBTest.dbo.ProdSettings WHERE ShopID Is NULL and CompanyID = " & oCoID & ") as 'ID', (SELECT CompanyName FROM obroRaDBTest.dbo.Companies WHERE ID = " & oCoID & ") As 'Shops'")
            work.Add("UNION")
            work.Add("SELECT 0,'',''")
            work.Add("UNION")
            work.Add("SELECT 2,'',''")
            work.Add("Order by Sequence, Shops")
        Else
            'add shops without company, system config, no company, then blank line
            work.Add("SELECT 3 As Sequence, P.ID, S.ShopName + ' (' + cast(S.ID as varchar) + ')' As Shops FROM obroRaDBTest.dbo.Shops S LEFT Join obroRaDBTest.dbo.ProdSettings P on p.shopID = S.id WHERE S.CompanyID Is NULL And P.ID Is Not NULL")
            work.Add("UNION")
            work.Add("SELECT 1 as Sequence,(SELECT ID FROM obroRaDBTest.dbo.ProdSettings WHERE ShopID Is NULL and CompanyID Is NULL) as 'ID', 'System Settings' As Shops")
            work.Add("UNION")
            work.Add("SELECT 0,'',''")
            work.Add("UNION")
            work.Add("SELECT 2,'',''")
            work.Add("Order by Sequence, Shops")
        End If
        Return String.Join(" ", work.ToArray())
    End Function
    Private Sub LoadCheckBoxes()
        lvwProdMisc.Items.Clear()
        lvwProdFilters.Items.Clear()
        lvwProdPhases.Items.Clear()
        lvwProdSorting.Items.Clear()
        lvwProdCols.Items.Clear()
        lvwProdColWidths.Items.Clear()
        lvwProdAuto.Items.Clear()

        ' Keeps each item's ItemChecked event from running SetCheckbox while the lists are filled.
        oLoading = True
        ' Column position decides the tab: 0–6 misc, 7–20 phases, 21–36 sorting, 37–52 filters,
        ' 53–68 columns, 69–84 widths, 89 onward auto. Positions 85–88 go into no list, so they
        ' can never be copied.
        For c As Int16 = 0 To oProdSettingsColumns.Count - 1
            Dim oItem As New ListViewItem With {.Text = oProdSettingsColumns(c)}
            Select Case c
                Case 0 To 6
                    lvwProdMisc.Items.Add(oItem)
                    Select Case c
                        Case 0, 1
                            ' Columns 0 and 1 and all phase columns start checked only when the
                            ' destination ID is above 49; for destination 50 they are checked, and
                            ' for 12 they stay unchecked.
                            If cbxDest.SelectedValue > 49 Then oItem.Checked = True
                        Case 2 To 6
                            oItem.Checked = True
                    End Select
                Case 7 To 20
                    lvwProdPhases.Items.Add(oItem)
                    If cbxDest.SelectedValue > 49 Then oItem.Checked = True
                Case 21 To 36
                    lvwProdSorting.Items.Add(oItem)
                    oItem.Checked = True
                Case 37 To 52
                    lvwProdFilters.Items.Add(oItem)
                    oItem.Checked = True
                Case 53 To 68
                    lvwProdCols.Items.Add(oItem)
                    oItem.Checked = True
                Case 69 To 84
                    lvwProdColWidths.Items.Add(oItem)
                    oItem.Checked = True

                Case 89 To 93
                    lvwProdAuto.Items.Add(oItem)
                    oItem.Checked = True
                ' Every column from position 94 onward is listed under auto but starts unchecked.
                Case 94 To oProdSettingsColumns.Count - 1
                    lvwProdAuto.Items.Add(oItem)
                    oItem.Checked = False
            End Select
        Next
        oLoading = False
        ' Called after oLoading is cleared, so the tri-state box shows the current tab's list.
        Call SetCheckbox()
    End Sub
    Private Sub TabProdSetting_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabProdSetting.SelectedIndexChanged
        Call SetCheckbox()
    End Sub
    Private Sub LvwProdPhases_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvwProdMisc.ItemChecked, lvwProdPhases.ItemChecked, lvwProdSorting.ItemChecked, lvwProdFilters.ItemChecked, lvwProdCols.ItemChecked, lvwProdColWidths.ItemChecked, lvwProdAuto.ItemChecked
        Call SetCheckbox()
    End Sub
    ''' <summary>
    ''' Puts chkAll in Checked, Unchecked or Indeterminate to reflect the visible tab's list.
    ''' </summary>
    Private Sub SetCheckbox()
        If oLoading Then Exit Sub
        Dim oList As ListView = Nothing
        ' The first item sets the state, and the first item that differs turns it back to
        ' Indeterminate and ends the loop. Example: checked, checked, unchecked gives Checked,
        ' Checked, then Indeterminate. An empty list leaves it Indeterminate.
        Dim oCheckFlag As CheckState = CheckState.Indeterminate

        ' The tab order here must match the order in ChkAll_MouseUp and the lists filled in
        ' LoadCheckBoxes.
        Select Case tabProdSetting.SelectedIndex
            Case 0
                oList = lvwProdMisc : Exit Select
            Case 1
                oList = lvwProdPhases : Exit Select
            Case 2
                oList = lvwProdSorting : Exit Select
            Case 3
                oList = lvwProdFilters : Exit Select
            Case 4
                oList = lvwProdCols : Exit Select
            Case 5
                oList = lvwProdColWidths : Exit Select
            Case 6
                oList = lvwProdAuto : Exit Select
        End Select
        If oList Is Nothing Then Exit Sub
        For Each oItem As ListViewItem In oList.Items
            Select Case oCheckFlag
                Case CheckState.Indeterminate
                    oCheckFlag = IIf(oItem.Checked, CheckState.Checked, CheckState.Unchecked)
                Case CheckState.Checked
                    If oItem.Checked Then Continue For
                    oCheckFlag = CheckState.Indeterminate
                    Exit For
                Case CheckState.Unchecked
                    If Not oItem.Checked Then Continue For
                    oCheckFlag = CheckState.Indeterminate
                    Exit For
            End Select
        Next
        chkAll.CheckState = oCheckFlag
    End Sub
    Private Sub ChkAll_MouseUp(sender As Object, e As MouseEventArgs) Handles chkAll.MouseUp
        ' Mutes SetCheckbox while every item is changed, and recomputes once at the end.
        oLoading = True
        ' An indeterminate click result becomes Unchecked, so the loop below always applies one
        ' definite value, since Checked is False then.
        If chkAll.CheckState = CheckState.Indeterminate Then chkAll.CheckState = CheckState.Unchecked
        Select Case tabProdSetting.SelectedIndex
            Case 0
                For Each oItem As ListViewItem In lvwProdMisc.Items
                    oItem.Checked = chkAll.Checked
                Next
            Case 1
                For Each oItem As ListViewItem In lvwProdPhases.Items
                    oItem.Checked = chkAll.Checked
                Next
            Case 2
                For Each oItem As ListViewItem In lvwProdSorting.Items
                    oItem.Checked = chkAll.Checked
                Next
            Case 3
                For Each oItem As ListViewItem In lvwProdFilters.Items
                    oItem.Checked = chkAll.Checked
                Next
            Case 4
                For Each oItem As ListViewItem In lvwProdCols.Items
                    oItem.Checked = chkAll.Checked
                Next
            Case 5
                For Each oItem As ListViewItem In lvwProdColWidths.Items
                    oItem.Checked = chkAll.Checked
                Next
            Case 6
                For Each oItem As ListViewItem In lvwProdAuto.Items
                    oItem.Checked = chkAll.Checked
                Next
        End Select
        oLoading = False
        SetCheckbox()
    End Sub
    Private Sub BtnCopySettings_Click(sender As Object, e As EventArgs) Handles btnCopySettings.Click
        'transfer production settings
        If MessageBox.Show("This will copy all of the selected settings and will overwrite the settings to the destination shop and cannot be reversed." & vbNewLine &
                           "You should do a backup of your settings before you continue." & vbNewLine &
                           "Are your sure you want to continue?", "Report Settings Copy", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        ' ID 0 comes from the blank rows, and DBNull from a system or company row that was not
        ' found.
        If IsDBNull(cbxSource.SelectedValue) OrElse cbxSource.SelectedValue = 0 Then
            MessageBox.Show("A source option must be selected.", "Copy Report Settings", MessageBoxButtons.OK)
            Exit Sub
        End If
        If IsDBNull(cbxDest.SelectedValue) OrElse cbxDest.SelectedValue = 0 Then
            MessageBox.Show("A destination option must be selected.", "Copy Report Settings", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' oSourceDR is set only when a numeric source shop was read, so this blocks a copy from a
        ' source that never loaded.
        If oSourceDR Is Nothing Then
            MessageBox.Show("A source option must be selected.", "Copy Report Settings", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim oCheckList As New List(Of String)

        ' Every tab adds its checked columns, not just the visible one; each becomes "Col =
        ' T2.Col" so the destination takes the source's value.
        For Each oItem As ListViewItem In lvwProdMisc.CheckedItems
            oCheckList.Add(oItem.Text & " = T2." & oItem.Text)
        Next
        For Each oItem As ListViewItem In lvwProdPhases.CheckedItems
            oCheckList.Add(oItem.Text & " = T2." & oItem.Text)
        Next
        For Each oItem As ListViewItem In lvwProdSorting.CheckedItems
            oCheckList.Add(oItem.Text & " = T2." & oItem.Text)
        Next
        For Each oItem As ListViewItem In lvwProdFilters.CheckedItems
            oCheckList.Add(oItem.Text & " = T2." & oItem.Text)
        Next
        For Each oItem As ListViewItem In lvwProdCols.CheckedItems
            oCheckList.Add(oItem.Text & " = T2." & oItem.Text)
        Next
        For Each oItem As ListViewItem In lvwProdColWidths.CheckedItems
            oCheckList.Add(oItem.Text & " = T2." & oItem.Text)
        Next
        For Each oItem As ListViewItem In lvwProdAuto.CheckedItems
            oCheckList.Add(oItem.Text & " = T2." & oItem.Text)
        Next
        ' With nothing checked, the SET list is empty, the statement fails, and the Catch reports
        ' the error.
        Try
            Dim work As New StringBuilder
            With work
                .Append("UPDATE T1 SET ")
                .Append(String.Join(",", oCheckList.ToArray()))
                ' The destination database follows the destination Active box and the source
                ' database follows the source box, so a copy can cross between obroRaDB and
                ' obroRaDBTest. Example: source 5 and destination 9 give "UPDATE T1 SET ColA =
                ' T2.ColA FROM … T1 JOIN … T2 ON T2.ID = 5 AND T1.ID = 9".
                .Append(" FROM obroRaDB" & IIf(chkDestActive.Checked, "", "Test") & ".dbo.ProdSettings T1")
                .Append(" JOIN obroRaDB" & IIf(chkSourceActive.Checked, "", "Test") & ".dbo.ProdSettings T2")
                .Append(" ON T2.ID = " & cbxSource.SelectedValue)
                .Append(" AND T1.ID = " & cbxDest.SelectedValue)
                ' The success message depends only on no exception being thrown here; the returned
                ' ret is not checked.
                ret = Data.DoCommand(.ToString())
            End With
            lblTranProdFromID.Text = "Updating complete"
            MsgBox("Settings from " & cbxSource.Text & " have been copied to " & cbxDest.Text & " settings successful!", MsgBoxStyle.OkOnly, "Report Settings Copied")
        Catch ex As Exception
            MsgBox("Error transferring Production Settings" & vbNewLine & "Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Any key press closes the drop-down; the same applies to the other three lists below.
    ''' </summary>
    Private Sub CbxSourceCo_KeyDown(sender As Object, e As KeyEventArgs) Handles cbxSourceCo.KeyDown
        cbxSourceCo.DroppedDown = False
    End Sub
    Private Sub CbxDestCo_KeyDown(sender As Object, e As KeyEventArgs) Handles cbxDestCo.KeyDown
        cbxDestCo.DroppedDown = False
    End Sub
    Private Sub CbxSource_KeyDown(sender As Object, e As KeyEventArgs) Handles cbxSource.KeyDown
        cbxSource.DroppedDown = False
    End Sub
    Private Sub CbxDest_KeyDown(sender As Object, e As KeyEventArgs) Handles cbxDest.KeyDown
        cbxDest.DroppedDown = False
    End Sub
    Private Sub LoadPage12()
        ' SyncPhases reads phase lists from oClsProd, so the page cannot load without it.
        If oClsProd Is Nothing Then
            MsgBox("Cannot continue without production settings.")
            Exit Sub
        End If

        Try
            SyncPhases()
            ' A NumericUpDown throws if the value is outside its Minimum and Maximum, and the
            ' Catch reports that as a load error.
            nudRO.Value = oClsShop.ROHoursPCT.Value
            nudBody.Value = oClsShop.TechPCT.Value
            ' Set only after the values load, so ItemChecked can save changes from then on.
            oWlLoaded = True
        Catch ex As Exception
            MsgBox("Error loading workload." & vbNewLine & "EX message: " & ex.Message, , "Error Message")
        End Try

    End Sub
    Private Sub SyncPhases()
        ' Cleared so the checked items added below do not fire SaveWLPhases halfway through the
        ' rebuild.
        oWlLoaded = False
        lvwWLBody.Items.Clear()
        lvwWLReassy.Items.Clear()

        With oClsProd
            ' With no distinct phase aliases, both lists stay empty.
            If .PhaseAliasDistList.Count > 0 Then
                'Load body and reassemby
                Dim oWLBody As New List(Of String)
                If Not String.IsNullOrEmpty(.WLBodyPhases) Then
                    ' Split does not trim, so names must match exactly; SaveWLPhases writes them
                    ' with no spaces to keep that true.
                    oWLBody.AddRange(.WLBodyPhases.Split(","c))
                End If

                Dim oWLReassy As New List(Of String)
                If Not String.IsNullOrEmpty(.WLReassemblyPhases) Then oWLReassy.AddRange(.WLReassemblyPhases.Split(","c))

                ' Each phase goes checked into body if it is named there, otherwise checked into
                ' reassembly, otherwise unchecked into both; a phase in both strings shows only
                ' under body. Example: P1, P2, P3 with body "P1" and reassembly "P2" give body P1
                ' checked and P3, and reassembly P2 checked and P3.
                For c As Int16 = 0 To .PhaseAliasDistList.Count - 1
                    If oWLBody.Contains(.PhaseAliasDistList(c)) Then
                        Dim item As New ListViewItem
                        item.Text = .PhaseAliasDistList(c)
                        item.Checked = True
                        lvwWLBody.Items.Add(item)
                    ElseIf oWLReassy.Contains(.PhaseAliasDistList(c)) Then
                        Dim item As New ListViewItem
                        item.Text = .PhaseAliasDistList(c)
                        item.Checked = True
                        lvwWLReassy.Items.Add(item)
                    Else
                        lvwWLBody.Items.Add(New ListViewItem(.PhaseAliasDistList(c)))
                        lvwWLReassy.Items.Add(New ListViewItem(.PhaseAliasDistList(c)))
                    End If
                Next
            End If
        End With

        oWlLoaded = True
    End Sub
    ''' <summary>
    ''' Stores the checked phases of each workload list, joined with commas and no spaces, the form
    ''' SyncPhases splits.
    ''' </summary>
    Private Sub SaveWLPhases()
        ' CheckedItems is cast so LINQ can read each item's text.
        oClsProd.WLBodyPhases = String.Join(",", lvwWLBody.CheckedItems.Cast(Of ListViewItem).Select(Function(i) i.Text))
        oClsProd.WLReassemblyPhases = String.Join(",", lvwWLReassy.CheckedItems.Cast(Of ListViewItem).Select(Function(i) i.Text))
    End Sub
    ''' <summary>
    ''' Each check change saves both lists and rebuilds them, so a phase checked in one list drops
    ''' out of the other. Example: checking P3 under body saves "P1,P3" and removes P3 from
    ''' reassembly.
    ''' </summary>
    Private Sub LvwWLoad_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvwWLBody.ItemChecked, lvwWLReassy.ItemChecked
        If oWlLoaded Then
            SaveWLPhases()
            SyncPhases()
        End If
    End Sub
End Class
