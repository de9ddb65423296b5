''' <summary>
''' Settings (Utilities > Settings, FrmOptions) opened from the main window on a page of the
''' shop's section (behind the shop password), changed as a user does, then read back from the
''' database and the main window.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' Walks the tree depth-first, each node before its children, yielding the nested nodes through
    ''' recursion.
    ''' </summary>
    Private Shared Iterator Function AllNodes(nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each node As TreeNode In nodes
            Yield node
            For Each child In AllNodes(node.Nodes)
                Yield child
            Next
        Next
    End Function

    ''' <summary>Opens Settings, picks the tree node of the page (tab tag), does the work on it, closes.</summary>
    Private Shared Sub OnSettingsPage(ui As UiDriver, main As FrmMain, tag As String, work As Action(Of FrmOptions))
        ' Settings first asks for the shop password, so the login answer is registered before the
        ' options answer, and both before the menu click.
        ui.Answer(Of FrmLogin)(Sub(f)
                                   f.tbxPassword.Text = "shop"
                                   UiDriver.Click(f.OK)
                               End Sub)
        ui.Answer(Of FrmOptions)(Sub(f)
                                     ' Tags are compared as strings. First throws if no node
                                     ' carries the tag.
                                     Dim node = AllNodes(f.tvwOptions.Nodes).First(Function(n) CStr(n.Tag) = tag)
                                     ' Top-level nodes have no parent, so ?. skips the expand for
                                     ' them.
                                     node.Parent?.Expand()
                                     f.tvwOptions.SelectedNode = node
                                     work(f)
                                     f.Close()
                                 End Sub)
        main.tsmSetUp.PerformClick()
    End Sub

    Private Shared Function ProdSetting(column As String) As String
        ' Returns one column of shop 1's ProdSettings row as text.
        Return Common.Data.GetSingleValue($"SELECT {column} FROM ProdSettings WHERE ShopID = 1").Ret.ToString
    End Function

    <Fact>
    Public Sub GroupsPageSavesAGroupThatReadsBackWithItsFilter()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The three answers are used in order: the group's name for btnAddGroupName, then one
            ' member for each of the two btnAddGroupMember clicks.
            ui.AnswerInputBox("Group Setup", "Frame Shop", "Bob Body", "Cal Frame")
            OnSettingsPage(ui, main, "13", Sub(f)
                                               UiDriver.Click(f.btnTechGroup)
                                               UiDriver.Click(f.btnAddGroupName)
                                               UiDriver.Click(f.btnAddGroupMember)
                                               UiDriver.Click(f.btnAddGroupMember)
                                           End Sub)
        End Using
        ' Saved as the group name followed by its members, separated by commas.
        Assert.Equal("Frame Shop,Bob Body,Cal Frame", ProdSetting("TechGroups"))
        ' The test relies on a fresh ClsProdSettings to rebuild Crab.oTechGroups from the saved
        ' row. Single throws unless exactly one group comes back.
        Crab.oClsProd = New ClsProdSettings
        Dim group = Crab.oTechGroups.fz.Single
        Assert.Equal({"Bob Body", "Cal Frame"}, group.Members)
        Assert.Equal("[Body Technician] In('Bob Body','Cal Frame')", group.Filter)
    End Sub

    <Fact>
    Public Sub DataAliasSavedAndShownByTheNextImport()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ui.AnswerInputBox("Data Alias Manager", "RAY REFINISH", "Ray R")
            OnSettingsPage(ui, main, "14", Sub(f)
                                               UiDriver.Click(f.btnPainterAlias)
                                               UiDriver.Click(f.btnAddData)
                                           End Sub)
            ' Aliases are stored as original\alias pairs separated by "+".
            Assert.Contains("RAY REFINISH\Ray R", ProdSetting("PainterAlias").Split("+"c))
            ' Refresh imports again, and the painter now shows under his alias.
            UiDriver.MouseUp(main.btnRefresh)
            Assert.Equal("Ray R", main.grdMain.Rows(ImportTests.RowOf(main, "10103")).Cells("Paint Technician").Value)
        End Using
    End Sub

    <Fact>
    Public Sub BackupRestoresTheSettingsChangedSince()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The value before any change, to compare against once the backup has been restored.
            Dim stack As Boolean = Crab.oClsProd.Stack
            ' Confirms the restore with Yes.
            ui.AnswerMessageBox("Production Settings Backup Manager", DialogResult.Yes)
            OnSettingsPage(ui, main, "16", Sub(f)
                                               UiDriver.Click(f.btnSaveToBackup)
                                               ' Changed after the backup is taken, so the restore
                                               ' has something to undo.
                                               Crab.oClsProd.Stack = Not stack
                                               f.lvwBackups.Items(0).Selected = True
                                               UiDriver.Click(f.btnRestoreFromBackup)
                                           End Sub)
            ' The restore puts the old value back both in the database and in memory.
            Assert.Equal(stack, CBool(ProdSetting("Stack")))
            Assert.Equal(stack, Crab.oClsProd.Stack)
        End Using
    End Sub

    <Fact>
    Public Sub SubletCatalogueItemAddedAndMoved()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ui.AnswerInputBox("Sublet Manager", "Rear alignment")
            OnSettingsPage(ui, main, "17", Sub(f)
                                               UiDriver.MouseDown(f.Button1)
                                               UiDriver.Click(f.btnAddSublet)
                                               UiDriver.Click(f.btnSubletUp)
                                           End Sub)
        End Using
        Dim items = Common.Data.GetSingleValue("SELECT A FROM SubletSettings WHERE ShopID = 1").Ret.ToString.Split(","c)
        ' The new item is added at the end and then moved up once. For example, a,b becomes
        ' a,b,Rear alignment and then a,Rear alignment,b, which leaves it second from last.
        Assert.Equal("Rear alignment", items(items.Length - 2))
    End Sub

    <Fact>
    Public Sub ScreenFontsChangedThenResetToTheSystemDefaults()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            OnSettingsPage(ui, main, "18", Sub(f) f.nudScrnHdrFontSize.Value = 14)
            Assert.Equal("14", ProdSetting("ScrnHdingSize"))
            ' The new header size is applied to the main grid as soon as Settings closes.
            Assert.Equal(14, main.grdMain.ColumnHeadersDefaultCellStyle.Font.Size)
            OnSettingsPage(ui, main, "18", Sub(f) UiDriver.Click(f.btnResetScrn))
            ' Reset brings back the default size of 10.
            Assert.Equal("10", ProdSetting("ScrnHdingSize"))
            Assert.Equal(10, main.grdMain.ColumnHeadersDefaultCellStyle.Font.Size)
        End Using
    End Sub

    <Fact>
    Public Sub WorkloadPercentagesSavedToTheShop()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            OnSettingsPage(ui, main, "12", Sub(f)
                                               f.nudBody.Value = 40
                                               UiDriver.MouseUp(f.nudBody)
                                               f.nudRO.Value = 80
                                               UiDriver.MouseUp(f.nudRO)
                                           End Sub)
        End Using
        Dim shop = Common.Data.GetSingleRow("SELECT TechPCT, ROHoursPCT FROM Shops WHERE ID = 1").RetRow
        Assert.Equal(40, CInt(shop("TechPCT")))
        Assert.Equal(80, CInt(shop("ROHoursPCT")))
        ' Sets the shop back to 100 and 100 so later tests start from those values. This line only
        ' runs if the asserts above pass.
        Common.Data.DoCommand("UPDATE Shops SET TechPCT = 100, ROHoursPCT = 100 WHERE ID = 1")
    End Sub

    <Fact>
    Public Sub UsersShopListIsReadWithTheirPreferences()
        UseSeededShop()
        ' Finally clears the list again even when an assert fails.
        Common.Data.DoCommand("UPDATE UserPrefCrab SET Shops = '1,2' WHERE UserID = 1")
        Try
            Dim prefs As New ClsUserPref(1S)
            ' The stored "1,2" is read as the shorts 1 and 2, and with two shops listed MultiShop
            ' reads true.
            Assert.Equal(New Short() {1, 2}, prefs.ShopsList)
            Assert.True(prefs.MultiShop)
        Finally
            Common.Data.DoCommand("UPDATE UserPrefCrab SET Shops = NULL WHERE UserID = 1")
        End Try
    End Sub

    <Fact>
    Public Sub EveryPageOfTheUserAndShopSectionsOpens()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The painter list has no saved columns yet.
            Crab.oClsProd.DisplayDic(16).ColList.Clear()
            Dim opened As New List(Of String)
            Dim insurersToSort, columnsToAdd As Integer
            OnSettingsPage(ui, main, "18", Sub(f)
                                               ' Takes only the direct children of the two section
                                               ' nodes, snapshotted with ToList. DoEvents lets each
                                               ' page's loading run before the next page is
                                               ' selected.
                                               For Each node In AllNodes(f.tvwOptions.Nodes).Where(Function(n) n.Parent IsNot Nothing AndAlso {"User Settings", "Shop Settings"}.Contains(n.Parent.Text)).ToList
                                                   f.tvwOptions.SelectedNode = node
                                                   Application.DoEvents()
                                                   opened.Add(node.Text)
                                               Next
                                               ' The reports page again.
                                               f.tvwOptions.SelectedNode = AllNodes(f.tvwOptions.Nodes).First(Function(n) CStr(n.Tag) = "10")
                                               insurersToSort = f.LbxSortInsAvail.Items.Count
                                               ' Report type 16 is the painter list cleared above,
                                               ' so every column name is offered to add.
                                               f.CbxReportTypes.SelectedValue = CByte(16)
                                               columnsToAdd = f.lvwHideCol.Items.Count
                                           End Sub)
            ' All 16 pages were selected.
            Assert.Equal(16, opened.Count)
            ' No page's loader raised an error or a message.
            Assert.Equal("FrmLogin", ui.Seen.Last)
            Assert.Equal(Crab.oInsList.Count, insurersToSort)
            Assert.Equal(Crab.oClsProd.ColumnNamesDic.Count, columnsToAdd)
        End Using
    End Sub
End Class
