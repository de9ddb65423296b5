Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

#Region "Groups (page 13)"
    ''' <summary>Opens on the writer groups.</summary>
    Private Sub LoadPage13()
        ' ShowGroups records the kind in oGroupType and fills the names list, so the page opens on
        ' writer groups with nothing selected.
        ShowGroups("Writer")
    End Sub

    ''' <summary>The groups of one kind, as ClsProdSettings parsed them from ProdSettings.</summary>
    Private Function GroupsOf(oKind As String) As ClsGroups.Groups
        ' Each kind's Groups object is created on Crab the first time it is asked for, so callers
        ' never get Nothing back. Any kind other than "Tech" or "Painter" maps to the writer
        ' groups, including an unexpected string.
        Select Case oKind
            Case "Tech"
                If Crab.oTechGroups Is Nothing Then Crab.oTechGroups = New ClsGroups.Groups
                Return Crab.oTechGroups
            Case "Painter"
                If Crab.oPainterGroups Is Nothing Then Crab.oPainterGroups = New ClsGroups.Groups
                Return Crab.oPainterGroups
            Case Else
                If Crab.oWriterGroups Is Nothing Then Crab.oWriterGroups = New ClsGroups.Groups
                Return Crab.oWriterGroups
        End Select
    End Function

    ''' <summary>
    ''' oGroupType is set here, and SelectedGroup, SaveGroups and the add button read it afterwards.
    ''' The names are listed in the same order as fz, so a row index in the list is also an index
    ''' into fz.
    ''' </summary>
    Private Sub ShowGroups(oKind As String)
        oGroupType = oKind
        Label1.Text = oKind & " groups"
        lbxGroupNames.Items.Clear()
        ' The list order must match fz exactly, because SelectedGroup maps
        ' lbxGroupNames.SelectedIndex to fz by position.
        For Each oGroup As ClsGroups.Group In GroupsOf(oKind).fz
            lbxGroupNames.Items.Add(oGroup.Name)
        Next
    End Sub

    ''' <summary>
    ''' No group chosen: the member list is empty and only a new group can be added.
    ''' </summary>
    Private Sub ClearGroups()
        ' Clearing the selection can raise the names list's SelectedIndexChanged handler. The
        ' lines after it set the same empty state directly, so the result does not depend on
        ' whether that event fires.
        lbxGroupNames.ClearSelected()
        lbxGroupMembers.Items.Clear()
        btnEditGroupName.Enabled = False
        btnDelGroupName.Enabled = False
        btnAddGroupMember.Enabled = False
        btnEditGroupMember.Enabled = False
        btnDelGroupMember.Enabled = False
    End Sub

    ''' <summary>
    ''' The buttons are told apart by reference, and any sender other than the Tech or Paint button
    ''' shows the writer groups. ShowGroups runs first so that ClearGroups acts on the refilled
    ''' list.
    ''' </summary>
    Private Sub GroupKind_Click(sender As Object, e As EventArgs) Handles btnWriterGroup.Click, btnTechGroup.Click, btnPaintGroup.Click
        ShowGroups(If(sender Is btnTechGroup, "Tech", If(sender Is btnPaintGroup, "Painter", "Writer")))
        ClearGroups()
    End Sub

    ''' <summary>The group picked in the names list, or Nothing.</summary>
    Private Function SelectedGroup() As ClsGroups.Group
        ' A SelectedIndex of -1 means no row is chosen; returning Nothing lets every caller bail
        ' out with one check.
        If lbxGroupNames.SelectedIndex < 0 Then Return Nothing
        ' This relies on the names list mirroring fz by position: picking the third name returns
        ' fz(2).
        Return GroupsOf(oGroupType).fz(lbxGroupNames.SelectedIndex)
    End Function

    ''' <summary>
    ''' The group-level buttons are enabled only when a group is picked. Member edit and delete stay
    ''' off because the member list has just been refilled with no member selected.
    ''' </summary>
    Private Sub LbxGroupNames_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxGroupNames.SelectedIndexChanged
        Dim oGroup = SelectedGroup()
        lbxGroupMembers.Items.Clear()
        ' The members are added as an array, so the list is a snapshot. Changes to Members show up
        ' only when SaveGroups refills the names list and reselects the group, which runs this
        ' handler again.
        If oGroup IsNot Nothing Then lbxGroupMembers.Items.AddRange(oGroup.Members.ToArray)
        btnEditGroupName.Enabled = oGroup IsNot Nothing
        btnDelGroupName.Enabled = oGroup IsNot Nothing
        btnAddGroupMember.Enabled = oGroup IsNot Nothing
        btnEditGroupMember.Enabled = False
        btnDelGroupMember.Enabled = False
    End Sub

    Private Sub LbxGroupMembers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxGroupMembers.SelectedIndexChanged
        ' Editing or deleting a member needs a member row; SelectedIndex is -1 when there is none.
        btnEditGroupMember.Enabled = lbxGroupMembers.SelectedIndex > -1
        btnDelGroupMember.Enabled = lbxGroupMembers.SelectedIndex > -1
    End Sub

    ''' <summary>
    ''' A name for a group or a member; commas and slashes would split the saved group string.
    ''' Nothing when cancelled.
    ''' </summary>
    Private Function AskGroupText(oPrompt As String, oDefault As String) As String
        ' InputBox gives an empty string on Cancel, so cancelling and entering only spaces both
        ' trim to empty and return Nothing.
        Dim oText As String = InputBox(oPrompt, "Group Setup", oDefault).Trim
        If oText = String.Empty Then Return Nothing
        ' A comma separates a group name from its members and a slash separates groups in the
        ' saved string. Either character inside a name would split it into extra fields when read
        ' back; "Day/Night" would read as two groups.
        If oText.IndexOfAny({","c, "/"c}) > -1 Then
            MsgBox("Invalid character (cannot use a comma or a slash)", , "Input Error")
            Return Nothing
        End If
        Return oText
    End Function

    ''' <summary>
    ''' Saves the groups of the kind shown in the format ClsProdSettings reads ("Name,member,member"
    ''' joined by "/"), with each group's filter on its column, and shows them again.
    ''' </summary>
    Private Sub SaveGroups()
        ' The column is chosen by kind: Tech uses [Body Technician], Painter uses [Paint
        ' Technician], and everything else uses [Estimator], the same fallback as GroupsOf.
        Dim oColumn As String = If(oGroupType = "Tech", "[Body Technician]", If(oGroupType = "Painter", "[Paint Technician]", "[Estimator]"))
        For Each oGroup In GroupsOf(oGroupType).fz
            ' Every group's filter is rebuilt from its members, each passed through WSQ and joined
            ' by commas inside In(...). A group with no members gets Nothing as its filter. For
            ' example, a Tech group with members A and B gets "[Body Technician] In(" followed by
            ' WSQ(A), a comma, WSQ(B) and ")".
            oGroup.Filter = If(oGroup.Members.Count = 0, Nothing, $"{oColumn} In({String.Join(",", oGroup.Members.Select(Function(m) CStr(WSQ(m))))})")
        Next
        ' Each group becomes its name followed by its members, comma-joined, and the groups are
        ' joined by slashes. Day (Ann, Bob) and Night (no members) give "Day,Ann,Bob/Night".
        Dim oStr As String = String.Join("/", GroupsOf(oGroupType).fz.Select(Function(g) String.Join(",", {g.Name}.Concat(g.Members))))
        ' The string goes to the oClsProd property of the kind being shown, chosen with the same
        ' fallback to writer as GroupsOf.
        Select Case oGroupType
            Case "Tech" : oClsProd.TechGroupStr = oStr
            Case "Painter" : oClsProd.PainterGroupStr = oStr
            Case Else : oClsProd.WriterGroupStr = oStr
        End Select
        ' The index is taken before ShowGroups refills the list, because refilling and ClearGroups
        ' drop the selection.
        Dim oIndex As Integer = lbxGroupNames.SelectedIndex
        ShowGroups(oGroupType)
        ClearGroups()
        ' Reselecting raises the names list handler, which refills the members and sets the
        ' buttons. An index of -1 leaves nothing selected, and an index past the shortened list is
        ' skipped.
        If oIndex < lbxGroupNames.Items.Count Then lbxGroupNames.SelectedIndex = oIndex
    End Sub

    Private Sub BtnAddGroupName_Click(sender As Object, e As EventArgs) Handles btnAddGroupName.Click
        Dim oName As String = AskGroupText($"Name of the new {oGroupType.ToLower} group:", "")
        If oName Is Nothing Then Exit Sub
        ' The new group has no members, so SaveGroups gives it a Nothing filter and saves just its
        ' name. It is listed last, and the last row is then selected, which enables adding
        ' members.
        GroupsOf(oGroupType).fz.Add(New ClsGroups.Group With {.Name = oName})
        SaveGroups()
        lbxGroupNames.SelectedIndex = lbxGroupNames.Items.Count - 1
    End Sub

    ''' <summary>
    ''' The group is renamed in place and keeps its position in fz, so SaveGroups reselects it by
    ''' index.
    ''' </summary>
    Private Sub BtnEditGroupName_Click(sender As Object, e As EventArgs) Handles btnEditGroupName.Click
        Dim oGroup = SelectedGroup()
        If oGroup Is Nothing Then Exit Sub
        Dim oName As String = AskGroupText("New name of the group:", oGroup.Name)
        If oName Is Nothing Then Exit Sub
        oGroup.Name = oName
        SaveGroups()
    End Sub

    Private Sub BtnDelGroupName_Click(sender As Object, e As EventArgs) Handles btnDelGroupName.Click
        Dim oGroup = SelectedGroup()
        If oGroup Is Nothing Then Exit Sub
        ' Only an explicit Yes deletes; No and Cancel both exit.
        If MsgBox($"Delete the group {oGroup.Name}?", vbYesNoCancel, "Group Setup") <> vbYes Then Exit Sub
        GroupsOf(oGroupType).fz.Remove(oGroup)
        ' Clearing the selection before SaveGroups makes the remembered index -1. Nothing is
        ' selected afterwards, rather than the group that moved into the deleted slot.
        lbxGroupNames.ClearSelected()
        SaveGroups()
    End Sub

    Private Sub BtnAddGroupMember_Click(sender As Object, e As EventArgs) Handles btnAddGroupMember.Click
        Dim oGroup = SelectedGroup()
        If oGroup Is Nothing Then Exit Sub
        ' The member text ends up inside the filter on the kind's column, so it must match what
        ' the grid shows. Nothing stops the same name from being added twice.
        Dim oName As String = AskGroupText("Name of the member, as the grid shows it:", "")
        If oName Is Nothing Then Exit Sub
        oGroup.Members.Add(oName)
        SaveGroups()
    End Sub

    Private Sub BtnEditGroupMember_Click(sender As Object, e As EventArgs) Handles btnEditGroupMember.Click
        Dim oGroup = SelectedGroup()
        ' The member list was filled from Members in order, so its SelectedIndex indexes Members
        ' directly.
        Dim oIndex As Integer = lbxGroupMembers.SelectedIndex
        If oGroup Is Nothing OrElse oIndex < 0 Then Exit Sub
        Dim oName As String = AskGroupText("Name of the member, as the grid shows it:", oGroup.Members(oIndex))
        If oName Is Nothing Then Exit Sub
        oGroup.Members(oIndex) = oName
        SaveGroups()
    End Sub

    Private Sub BtnDelGroupMember_Click(sender As Object, e As EventArgs) Handles btnDelGroupMember.Click
        Dim oGroup = SelectedGroup()
        If oGroup Is Nothing OrElse lbxGroupMembers.SelectedIndex < 0 Then Exit Sub
        ' The member is removed by its position, and SaveGroups then rebuilds the filter without
        ' it.
        oGroup.Members.RemoveAt(lbxGroupMembers.SelectedIndex)
        SaveGroups()
    End Sub
#End Region

#Region "Data aliases (page 14)"
    ''' <summary>Which aliases page 14 shows: "Writer", "Tech", "Painter" or "Mech".</summary>
    Private oAliasKind As String

    ''' <summary>Opens on the writer aliases.</summary>
    Private Sub LoadPage14()
        ' ShowAliases records the kind in oAliasKind and lists that kind's name-to-alias pairs.
        ShowAliases("Writer")
    End Sub

    ''' <summary>Name to alias, as ClsProdSettings parsed them from ProdSettings.</summary>
    Private Function AliasesOf(oKind As String) As Dictionary(Of String, String)
        ' The add, edit and remove handlers change the dictionary this returns. SaveAliases reads
        ' it again through this function to build the saved string.
        Select Case oKind
            Case "Tech" : Return oClsProd.TechAliasDic
            Case "Painter" : Return oClsProd.PainterAliasDic
            Case "Mech" : Return oClsProd.MechAliasDic
            Case Else : Return oClsProd.WriterAliasDic
        End Select
    End Function

    ''' <summary>
    ''' Each row shows the name in the item text and the alias in the second column. The edit and
    ''' remove buttons are hidden because the refilled list has no selection.
    ''' </summary>
    Private Sub ShowAliases(oKind As String)
        oAliasKind = oKind
        lblDataAliasTitle.Text = oKind & " aliases"
        lvwDataAliases.Items.Clear()
        For Each oAlias In AliasesOf(oKind)
            lvwDataAliases.Items.Add(New ListViewItem({oAlias.Key, oAlias.Value}))
        Next
        btnEditAlias.Visible = False
        btnRemoveData.Visible = False
    End Sub

    Private Sub AliasKind_Click(sender As Object, e As EventArgs) Handles btnWriterAlias.Click, btnTechAlias.Click, btnPainterAlias.Click, btnMechAlias.Click
        ' Each button's Tag indexes the kind array: 0 is Writer, 1 Tech, 2 Painter and 3 Mech.
        ShowAliases({"Writer", "Tech", "Painter", "Mech"}(CInt(CType(sender, Button).Tag)))
    End Sub

    Private Sub LvwDataAliases_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwDataAliases.SelectedIndexChanged
        ' Edit and remove act on exactly one row, so both buttons appear only for a single
        ' selection.
        btnEditAlias.Visible = lvwDataAliases.SelectedItems.Count = 1
        btnRemoveData.Visible = lvwDataAliases.SelectedItems.Count = 1
    End Sub

    ''' <summary>
    ''' Saves the aliases shown in the format ClsProdSettings reads ("NAME\Alias" joined by "+");
    ''' the next import shows the new names.
    ''' </summary>
    Private Sub SaveAliases()
        ' Each entry becomes its key, a backslash and its alias, and entries are joined by plus
        ' signs. SMITH J shown as John and DOE A shown as Ann give "SMITH J\John+DOE A\Ann".
        Dim oStr As String = String.Join("+", AliasesOf(oAliasKind).Select(Function(a) a.Key & "\" & a.Value))
        Select Case oAliasKind
            Case "Tech" : oClsProd.TechAliasStr = oStr
            Case "Painter" : oClsProd.PainterAliasStr = oStr
            Case "Mech" : oClsProd.MechAliasStr = oStr
            Case Else : oClsProd.WriterAliasStr = oStr
        End Select
        ' Relisting shows the saved dictionary and hides the row buttons again.
        ShowAliases(oAliasKind)
    End Sub

    ''' <summary>The alias typed, or Nothing when cancelled or taken by another name.</summary>
    Private Function AskAlias(oName As String, oDefault As String) As String
        ' The alias is trimmed, and Cancel or blank input returns Nothing.
        Dim oAlias As String = InputBox($"Show {oName} as:", "Data Alias Manager", oDefault).Trim
        If oAlias = String.Empty Then Return Nothing
        ' A backslash splits a name from its alias and a plus splits entries in the saved string,
        ' so both characters are refused.
        If oAlias.IndexOfAny({"+"c, "\"c}) > -1 Then
            MsgBox("Invalid character (cannot use + or \)", , "Input Error")
            Return Nothing
        End If
        ' An alias must be unique among the other names, ignoring case. If JONES is shown as Bob,
        ' giving SMITH the alias "bob" is refused, while re-entering JONES's own alias passes
        ' because JONES's own entry is skipped.
        If AliasesOf(oAliasKind).Any(Function(a) a.Key <> oName AndAlso String.Compare(a.Value, oAlias, True) = 0) Then
            MessageBox.Show($"{oAlias} already exists and cannot be used for another person.", "Duplicate Entry", MessageBoxButtons.OK)
            Return Nothing
        End If
        Return oAlias
    End Function

    Private Sub BtnAddData_Click(sender As Object, e As EventArgs) Handles btnAddData.Click
        ' Names are trimmed and upper-cased before being used as keys, so "Smith " becomes SMITH.
        ' An empty name, or one already in the dictionary, ends silently without asking for an
        ' alias.
        Dim oName As String = InputBox("Name as exported from CCC:", "Data Alias Manager").Trim.ToUpper
        If oName = String.Empty OrElse AliasesOf(oAliasKind).ContainsKey(oName) Then Exit Sub
        Dim oAlias As String = AskAlias(oName, "")
        If oAlias Is Nothing Then Exit Sub
        AliasesOf(oAliasKind).Add(oName, oAlias)
        SaveAliases()
    End Sub

    Private Sub BtnEditAlias_Click(sender As Object, e As EventArgs) Handles btnEditAlias.Click
        If lvwDataAliases.SelectedItems.Count <> 1 Then Exit Sub
        ' ShowAliases put the key in the item text, so the first column holds the dictionary key.
        Dim oName As String = lvwDataAliases.SelectedItems(0).Text
        ' The current alias is offered as the default, and AskAlias skips this name's own entry in
        ' its duplicate check.
        Dim oAlias As String = AskAlias(oName, AliasesOf(oAliasKind)(oName))
        If oAlias Is Nothing Then Exit Sub
        AliasesOf(oAliasKind)(oName) = oAlias
        SaveAliases()
    End Sub

    Private Sub BtnRemoveData_Click(sender As Object, e As EventArgs) Handles btnRemoveData.Click
        If lvwDataAliases.SelectedItems.Count <> 1 Then Exit Sub
        ' The entry is removed by the key shown in the first column.
        AliasesOf(oAliasKind).Remove(lvwDataAliases.SelectedItems(0).Text)
        SaveAliases()
    End Sub
#End Region

#Region "Insurance aliases (page 15)"
    ''' <summary>Lists the insurance company names and the alias each is shown as (InsAlias).</summary>
    Private Sub LoadPage15()
        lvwInsCoAlias.Items.Clear()
        ' Rows come back ordered by Name. On an error the failure is passed to SendSQLError and
        ' the list stays empty.
        ret = Data.GetData("SELECT Name, Alias FROM InsAlias ORDER BY Name")
        If ret.ErrorFound Then
            SendSQLError("Load insurance aliases", ret, True, False)
            Exit Sub
        End If
        ' Only the first table of the result is read; each row gives the company name as item text
        ' and its alias as the second column.
        For Each oRow As DataRow In ret.RetData.Tables(0).Rows
            lvwInsCoAlias.Items.Add(New ListViewItem({oRow("Name").ToString, oRow("Alias").ToString}))
        Next
    End Sub

    Private Sub LvwInsCoAlias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwInsCoAlias.SelectedIndexChanged
        ' Edit and remove act on exactly one row, so both buttons appear only for a single
        ' selection.
        btnEditInsAlias.Visible = lvwInsCoAlias.SelectedItems.Count = 1
        btnRemoveInsAlias.Visible = lvwInsCoAlias.SelectedItems.Count = 1
    End Sub

    Private Sub BtnEditInsAlias_Click(sender As Object, e As EventArgs) Handles btnEditInsAlias.Click
        If lvwInsCoAlias.SelectedItems.Count <> 1 Then Exit Sub
        Dim oName As String = lvwInsCoAlias.SelectedItems(0).Text
        ' The current alias from the second column is offered as the default.
        Dim oAlias As String = InputBox($"Show {oName} as:", "Insurance Company Aliases", lvwInsCoAlias.SelectedItems(0).SubItems(1).Text).Trim
        ' Cancel or blank input leaves the alias unchanged.
        If oAlias = String.Empty Then Exit Sub
        ' The table row is updated with parameters. oInsAliasDic is then changed to match, so
        ' lookups in memory agree with the table, and the page is reloaded from the table.
        Data.GetParamData("UPDATE InsAlias SET Alias = @Alias WHERE Name = @Name", New Dictionary(Of String, Object) From {{"@Alias", oAlias}, {"@Name", oName}})
        oInsAliasDic(oName) = oAlias
        LoadPage15()
    End Sub

    Private Sub BtnRemoveInsAlias_Click(sender As Object, e As EventArgs) Handles btnRemoveInsAlias.Click
        If lvwInsCoAlias.SelectedItems.Count <> 1 Then Exit Sub
        Dim oName As String = lvwInsCoAlias.SelectedItems(0).Text
        ' The row is deleted from InsAlias and the name is removed from oInsAliasDic, keeping the
        ' two in step before the list is reloaded.
        Data.GetParamData("DELETE FROM InsAlias WHERE Name = @Name", New Dictionary(Of String, Object) From {{"@Name", oName}})
        oInsAliasDic.Remove(oName)
        LoadPage15()
    End Sub
#End Region

#Region "Backup and restore (page 16)"
    ''' <summary>Lists this shop's saved settings snapshots, newest first.</summary>
    Private Sub LoadPage16()
        lvwBackups.Items.Clear()
        ' Only snapshots whose ShopID is the current shop are listed, newest first by BUDate.
        Dim oDT As DataTable = Data.GetParamData("SELECT ID, BUDate FROM SettingsBackups WHERE ShopID = @ShopID ORDER BY BUDate DESC",
                                                 New Dictionary(Of String, Object) From {{"@ShopID", oClsShop.ID}})
        For Each oRow As DataRow In oDT.Rows
            ' The first column holds the snapshot ID as text, which restore and delete parse back
            ' with CInt. The date uses the "g" format, the current culture's short date and short
            ' time.
            lvwBackups.Items.Add(New ListViewItem({oRow("ID").ToString, CDate(oRow("BUDate")).ToString("g")}))
        Next
    End Sub

    ''' <summary>Keeps the shop's ProdSettings row, as XML of its columns, as a new snapshot.</summary>
    Private Sub BtnSaveToBackup_Click(sender As Object, e As EventArgs) Handles btnSaveToBackup.Click
        ' SELECT * captures every column of the shop's row, including ID, ShopID and CompanyID;
        ' restore later skips those three.
        Dim oDT As DataTable = Data.GetParamData("SELECT * FROM ProdSettings WHERE ShopID = @ShopID", New Dictionary(Of String, Object) From {{"@ShopID", oClsShop.ID}})
        ' DataTable.WriteXml needs a table name to serialise, so one is set first.
        oDT.TableName = "ProdSettings"
        Using oXML As New IO.StringWriter
            ' WriteSchema stores the column definitions with the data, so ReadXml on restore can
            ' rebuild the table without a predefined schema.
            oDT.WriteXml(oXML, XmlWriteMode.WriteSchema)
            ' The XML text is stored with the shop and the current time, which becomes the listed
            ' date.
            Data.GetParamData("INSERT INTO SettingsBackups (ShopID, BUDate, Settings) VALUES (@ShopID, @BUDate, @Settings)",
                              New Dictionary(Of String, Object) From {{"@ShopID", oClsShop.ID}, {"@BUDate", Now}, {"@Settings", oXML.ToString}})
        End Using
        ' Reloading puts the new snapshot at the top of the list, since the list is sorted newest
        ' first.
        LoadPage16()
    End Sub

    ''' <summary>Writes the chosen snapshot back over the shop's ProdSettings row and reloads it.</summary>
    Private Sub BtnRestoreFromBackup_Click(sender As Object, e As EventArgs) Handles btnRestoreFromBackup.Click
        If lvwBackups.SelectedItems.Count <> 1 Then Exit Sub
        ' Only an explicit Yes restores. The prompt names the snapshot by its displayed date.
        If MsgBox($"Replace this shop's settings with the backup of {lvwBackups.SelectedItems(0).SubItems(1).Text}?", vbYesNoCancel, "Production Settings Backup Manager") <> vbYes Then Exit Sub
        Dim oBackup As DataTable = Data.GetParamData("SELECT Settings FROM SettingsBackups WHERE ID = @ID", New Dictionary(Of String, Object) From {{"@ID", CInt(lvwBackups.SelectedItems(0).Text)}})
        Dim oDT As New DataTable
        ' ReadXml rebuilds the columns from the stored schema, and only the first row is used
        ' below.
        oDT.ReadXml(New IO.StringReader(CStr(oBackup.Rows(0)("Settings"))))
        ' ID, ShopID and CompanyID are left out, compared in upper case, so the update keeps the
        ' current row's identity and ownership and copies only the setting columns.
        Dim oCols = oDT.Columns.Cast(Of DataColumn).Where(Function(c) Not {"ID", "SHOPID", "COMPANYID"}.Contains(c.ColumnName.ToUpper)).ToList
        Dim oParams As New Dictionary(Of String, Object) From {{"@ShopID", oClsShop.ID}}
        ' The parameters @p0, @p1 and so on follow the column order, the same order the SET list
        ' is built in.
        For i As Integer = 0 To oCols.Count - 1
            oParams.Add("@p" & i, oDT.Rows(0)(oCols(i)))
        Next
        ' With snapshot columns ID, ShopID, A and B, this gives "UPDATE ProdSettings SET [A] =
        ' @p0, [B] = @p1 WHERE ShopID = @ShopID". The column names come from the stored schema.
        Data.GetParamData($"UPDATE ProdSettings SET {String.Join(", ", oCols.Select(Function(c, i) $"[{c.ColumnName}] = @p{i}"))} WHERE ShopID = @ShopID", oParams)
        ' A new ClsProdSettings replaces the one loaded before the restore, and FullReset is set
        ' on S.
        Crab.oClsProd = New ClsProdSettings
        S.FullReset = True
        MsgBox("Settings restored", , "Production Settings Backup Manager")
    End Sub

    Private Sub BtnDelBU_Click(sender As Object, e As EventArgs) Handles BtnDelBU.Click
        If lvwBackups.SelectedItems.Count <> 1 Then Exit Sub
        ' ShopID is also in the WHERE clause, so a backup ID belonging to another shop deletes
        ' nothing.
        Data.GetParamData("DELETE FROM SettingsBackups WHERE ID = @ID AND ShopID = @ShopID", New Dictionary(Of String, Object) From {{"@ID", CInt(lvwBackups.SelectedItems(0).Text)}, {"@ShopID", oClsShop.ID}})
        LoadPage16()
    End Sub
#End Region

#Region "Sublet catalogue (page 17)"
    ''' <summary>
    ''' Each code button shows its category title; the item list stays empty until a code is
    ''' picked.
    ''' </summary>
    Private Sub LoadPage17()
        ' Only buttons with a Tag are relabelled; the Tag is the category code. A code with no
        ' entry in CodeTitlesDic shows the code itself, and every button returns to the unpicked
        ' colours.
        For Each oBtn As Control In tlpSubletButtons.Controls.OfType(Of Button).Where(Function(b) b.Tag IsNot Nothing)
            Dim oCode As String = CStr(oBtn.Tag)
            oBtn.Text = If(oClsSublet.CodeTitlesDic.ContainsKey(oCode), oClsSublet.CodeTitlesDic(oCode), oCode)
            oBtn.BackColor = Color.DarkOrange
            oBtn.ForeColor = Color.Black
        Next
        lvwSublet.Items.Clear()
    End Sub

    ''' <summary>
    ''' Left button: lists the code's items. Right button: renames the category (the label the
    ''' page says to right-click), saved with the other titles.
    ''' </summary>
    Private Sub SubletCode_MouseDown(sender As Button, e As MouseEventArgs) Handles Button1.MouseDown, Button2.MouseDown, Button3.MouseDown, Button4.MouseDown, Button5.MouseDown, Button6.MouseDown, Button7.MouseDown, Button8.MouseDown, Button9.MouseDown, Button10.MouseDown, Button11.MouseDown, Button12.MouseDown, Button13.MouseDown, Button14.MouseDown, Button15.MouseDown, Button16.MouseDown, Button17.MouseDown
        ' The Tag holds the code, and the same code names the SubletSettings column that
        ' SaveSublet writes.
        Dim oCode As String = CStr(sender.Tag)
        If e.Button = MouseButtons.Right Then
            Dim oTitle As String = InputBox("New name of the sublet category:", "Sublet Manager", sender.Text).Trim
            ' Cancel, blank input or a title with a comma is ignored without a message, because
            ' the titles are saved comma-joined.
            If oTitle = String.Empty OrElse oTitle.Contains(",") Then Exit Sub
            oClsSublet.CodeTitlesDic(oCode) = oTitle
            ' All titles, in CodeTitlesDic's enumeration order, are joined by commas, passed
            ' through WSQ and written to the Titles column of the row with oClsSublet.ID.
            ret = Data.DoCommand("UPDATE SubletSettings SET Titles = " & WSQ(Join(oClsSublet.CodeTitlesDic.Values.ToArray, ",")) & " WHERE ID = " & oClsSublet.ID)
            sender.Text = oTitle
            S.ResetSubletMenu = True
            Exit Sub
        End If
        ' Every control in the panel is reset to the unpicked colours before the picked button is
        ' highlighted in blue.
        For Each oBtn As Control In tlpSubletButtons.Controls
            oBtn.BackColor = Color.DarkOrange
            oBtn.ForeColor = Color.Black
        Next
        sender.BackColor = Color.Blue
        sender.ForeColor = Color.White
        ' oColLetter keeps the picked code, which BtnAddSublet and SaveSublet read. Until a code
        ' is left-clicked it is Nothing, and adding is refused.
        oColLetter = oCode
        ShowSubletItems(-1)
        btnAddSublet.Visible = True
    End Sub

    Private Sub ShowSubletItems(oSelected As Integer)
        lvwSublet.Items.Clear()
        ' Empty entries are skipped, so list positions can differ from positions in the stored
        ' list. For that reason the handlers rebuild the items from the visible list through
        ' SubletItems.
        For Each oItem In oClsSublet.CodeItemsDic(oColLetter).Where(Function(i) i <> String.Empty)
            lvwSublet.Items.Add(oItem)
        Next
        ' An out-of-range index, such as -1 or one past a shortened list, leaves nothing selected.
        If oSelected > -1 AndAlso oSelected < lvwSublet.Items.Count Then lvwSublet.Items(oSelected).Selected = True
        ' The handler is called directly so the buttons always match the new selection, whether or
        ' not the list raised its own event.
        LvwSublet_SelectedIndexChanged(lvwSublet, EventArgs.Empty)
    End Sub

    Private Sub LvwSublet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwSublet.SelectedIndexChanged
        Dim oOne As Boolean = lvwSublet.SelectedItems.Count = 1
        btnEditSublet.Visible = oOne
        btnRemoveSublet.Visible = oOne
        btnSubletUp.Visible = oOne
        btnSubletDown.Visible = oOne
    End Sub

    ''' <summary>Saves the code's items (the comma-joined column of SubletSettings) and lists them.</summary>
    Private Sub SaveSublet(oItems As List(Of String), oSelected As Integer)
        ' The list built from the visible items replaces the stored one, so blank entries skipped
        ' earlier are dropped from the saved column too.
        oClsSublet.CodeItemsDic(oColLetter) = oItems
        ' oColLetter is placed in brackets as the column name, and the items are joined by commas
        ' into one parameter.
        Data.GetParamData($"UPDATE SubletSettings SET [{oColLetter}] = @Items WHERE ID = @ID", New Dictionary(Of String, Object) From {{"@Items", String.Join(",", oItems)}, {"@ID", oClsSublet.ID}})
        S.ResetSubletMenu = True
        ShowSubletItems(oSelected)
    End Sub

    Private Function SubletItems() As List(Of String)
        ' The items are read back in displayed order; callers change this list and pass it to
        ' SaveSublet.
        Return lvwSublet.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList
    End Function

    Private Function AskSubletItem(oDefault As String) As String
        Dim oItem As String = InputBox("Sublet item:", "Sublet Manager", oDefault).Trim
        If oItem = String.Empty Then Return Nothing
        ' Items are stored comma-joined, so a comma would split one item into two.
        If oItem.Contains(",") Then
            MsgBox("Invalid character (cannot use a comma)", , "Input Error")
            Return Nothing
        End If
        Return oItem
    End Function

    Private Sub BtnAddSublet_Click(sender As Object, e As EventArgs) Handles btnAddSublet.Click
        If oColLetter Is Nothing Then Exit Sub
        Dim oItem As String = AskSubletItem("")
        If oItem Is Nothing Then Exit Sub
        Dim oItems = SubletItems()
        oItems.Add(oItem)
        ' The new item is last, so that index selects it after the refill.
        SaveSublet(oItems, oItems.Count - 1)
    End Sub

    Private Sub BtnEditSublet_Click(sender As Object, e As EventArgs) Handles btnEditSublet.Click
        If lvwSublet.SelectedItems.Count <> 1 Then Exit Sub
        Dim oIndex As Integer = lvwSublet.SelectedIndices(0)
        Dim oItem As String = AskSubletItem(lvwSublet.Items(oIndex).Text)
        If oItem Is Nothing Then Exit Sub
        Dim oItems = SubletItems()
        oItems(oIndex) = oItem
        SaveSublet(oItems, oIndex)
    End Sub

    Private Sub BtnRemoveSublet_Click(sender As Object, e As EventArgs) Handles btnRemoveSublet.Click
        If lvwSublet.SelectedItems.Count <> 1 Then Exit Sub
        Dim oItems = SubletItems()
        ' Passing -1 leaves nothing selected after the removal.
        oItems.RemoveAt(lvwSublet.SelectedIndices(0))
        SaveSublet(oItems, -1)
    End Sub

    Private Sub BtnSubletUpDown_Click(sender As Object, e As EventArgs) Handles btnSubletUp.Click, btnSubletDown.Click
        If lvwSublet.SelectedItems.Count <> 1 Then Exit Sub
        Dim oIndex As Integer = lvwSublet.SelectedIndices(0)
        ' Up subtracts one and Down adds one; moving the first item up gives -1, which the next
        ' check refuses.
        Dim oNew As Integer = oIndex + If(sender Is btnSubletUp, -1, 1)
        If oNew < 0 OrElse oNew >= lvwSublet.Items.Count Then Exit Sub
        Dim oItems = SubletItems()
        Dim oItem As String = oItems(oIndex)
        ' The item is removed, then inserted at its new index. Moving B down in A, B, C leaves A,
        ' C, then inserts at 2, giving A, C, B.
        oItems.RemoveAt(oIndex)
        oItems.Insert(oNew, oItem)
        SaveSublet(oItems, oNew)
    End Sub
#End Region

#Region "Fonts (page 18)"
    ''' <summary>Shows the screen and print fonts and sizes of the grid and the printed reports.</summary>
    Private Sub LoadPage18()
        ' Setting the texts and values below raises the change handlers. The flag stays False
        ' until all are set, so those events neither write back to oClsProd nor set ResetFonts.
        oFontsLoaded = False
        ' All four font boxes are refilled with the names of the installed font families.
        Dim oFamilies As String() = FontFamily.Families.Select(Function(f) f.Name).ToArray
        For Each cbx As ComboBox In {cbxScrnHdgFont, cbxScrnCellFont, cbxPrtHdgFont, cbxPrtCellFont}
            cbx.Items.Clear()
            cbx.Items.AddRange(oFamilies)
        Next
        With oClsProd
            cbxScrnHdgFont.Text = .ScrnHdingFont
            cbxScrnCellFont.Text = .ScrnCellsFont
            cbxPrtHdgFont.Text = .PrtHdingFont
            cbxPrtCellFont.Text = .PrtCellsFont
            ' A size of Nothing shows the control's minimum instead.
            nudScrnHdrFontSize.Value = If(.ScrnHdingSize, nudScrnHdrFontSize.Minimum)
            nudScrnCellFontSize.Value = If(.ScrnCellsSize, nudScrnCellFontSize.Minimum)
            nudPrtHdrFontSize.Value = If(.PrtHdingSize, nudPrtHdrFontSize.Minimum)
            nudPrtCellFontSize.Value = If(.PrtCellsSize, nudPrtCellFontSize.Minimum)
        End With
        oFontsLoaded = True
    End Sub

    Private Sub Fonts_Changed(sender As Object, e As EventArgs) Handles cbxScrnHdgFont.SelectedIndexChanged, cbxScrnCellFont.SelectedIndexChanged, cbxPrtHdgFont.SelectedIndexChanged, cbxPrtCellFont.SelectedIndexChanged,
                                                                   nudScrnHdrFontSize.ValueChanged, nudScrnCellFontSize.ValueChanged, nudPrtHdrFontSize.ValueChanged, nudPrtCellFontSize.ValueChanged
        If Not oFontsLoaded Then Exit Sub
        With oClsProd
            ' Select Case True takes the first Case whose test is True, which here is the control
            ' that raised the event.
            Select Case True
                Case sender Is cbxScrnHdgFont : .ScrnHdingFont = cbxScrnHdgFont.Text
                Case sender Is cbxScrnCellFont : .ScrnCellsFont = cbxScrnCellFont.Text
                Case sender Is cbxPrtHdgFont : .PrtHdingFont = cbxPrtHdgFont.Text
                Case sender Is cbxPrtCellFont : .PrtCellsFont = cbxPrtCellFont.Text
                Case sender Is nudScrnHdrFontSize : .ScrnHdingSize = nudScrnHdrFontSize.Value
                Case sender Is nudScrnCellFontSize : .ScrnCellsSize = nudScrnCellFontSize.Value
                Case sender Is nudPrtHdrFontSize : .PrtHdingSize = nudPrtHdrFontSize.Value
                Case sender Is nudPrtCellFontSize : .PrtCellsSize = nudPrtCellFontSize.Value
            End Select
        End With
        ' ResetFonts is set on S after any font or size change.
        S.ResetFonts = True
    End Sub

    ''' <summary>The screen or print fonts go back to the system settings' fonts and sizes.</summary>
    Private Sub BtnResetFonts_Click(sender As Object, e As EventArgs) Handles btnResetScrn.Click, btnResetPrt.Click
        ' The row whose ShopID and CompanyID are both NULL holds the system defaults.
        ret = Data.GetSingleRow("SELECT ScrnHdingFont, ScrnHdingSize, ScrnCellsFont, ScrnCellsSize, PrtHdingFont, PrtHdingSize, PrtCellsFont, PrtCellsSize FROM ProdSettings WHERE ShopID IS NULL AND CompanyID IS NULL")
        ' When there is no default row, nothing changes.
        If ret.IsNothing Then Exit Sub
        Dim oDefaults As DataRow = ret.RetRow
        With oClsProd
            ' The screen button resets only the four screen values, and the print button resets
            ' only the four print values.
            If sender Is btnResetScrn Then
                .ScrnHdingFont = oDefaults("ScrnHdingFont")
                .ScrnHdingSize = oDefaults("ScrnHdingSize")
                .ScrnCellsFont = oDefaults("ScrnCellsFont")
                .ScrnCellsSize = oDefaults("ScrnCellsSize")
            Else
                .PrtHdingFont = oDefaults("PrtHdingFont")
                .PrtHdingSize = oDefaults("PrtHdingSize")
                .PrtCellsFont = oDefaults("PrtCellsFont")
                .PrtCellsSize = oDefaults("PrtCellsSize")
            End If
        End With
        ' Reloading shows the new values while the load flag keeps the change handlers quiet, so
        ' ResetFonts is set here directly.
        LoadPage18()
        S.ResetFonts = True
    End Sub
#End Region

#Region "Copy sublets (page 26)"
    ''' <summary>Opens on the live database's companies and this shop's categories.</summary>
    Private Sub LoadPage26()
        ' LoadCats and LoadCopyFromCompanies fill the page before DisplayCopyButton runs, and
        ' LoadCopyFromCompanies runs here whether or not setting Checked raised the change
        ' handler.
        chkActiveCopy.Checked = True
        LoadCats()
        LoadCopyFromCompanies()
        DisplayCopyButton()
    End Sub

    Private Sub ChkActiveCopy_CheckedChanged(sender As Object, e As EventArgs) Handles chkActiveCopy.CheckedChanged
        ' The designer sets Checked while the form is built, before the company list exists.
        If Not Visible Then Exit Sub
        ' The company list is reloaded each time the box changes after the form is shown.
        LoadCopyFromCompanies()
    End Sub
#End Region

#Region "Workload (page 12)"
    Private Sub NudBody_MouseUp(sender As Object, e As MouseEventArgs) Handles nudBody.MouseUp
        ' The value is written to oClsShop when the mouse is released over the control. CByte
        ' needs it to lie between 0 and 255.
        oClsShop.TechPCT = CByte(nudBody.Value)
    End Sub

    Private Sub NudRO_MouseUp(sender As Object, e As MouseEventArgs) Handles nudRO.MouseUp
        ' The value is written to oClsShop when the mouse is released over the control. CByte
        ' needs it to lie between 0 and 255.
        oClsShop.ROHoursPCT = CByte(nudRO.Value)
    End Sub

    Private Sub LlbWLHelp_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbWLHelp.LinkClicked
        ' The help page opens in a FrmBrowser window shown without blocking the options form.
        Dim oBrowse As New FrmBrowser(New ClsBrowse With {.FilePath = "https://helpdesk.example/crab/workload.htm"}, "")
        oBrowse.Show()
    End Sub
#End Region

End Class
