''' <summary>
''' The administrator's tools: a workstation whose MAC address is on CompanyOptions.IPList starts
''' as administrator (FrmDB, FrmSQL) and can switch the main window to any shop.
''' </summary>
Public Class AdminTests
    ''' <summary>
    ''' The first Using block only starts and imports once, then disposes everything; the
    ''' administrator run below starts the program a second time with the same database.
    ''' </summary>
    <Fact>
    Public Sub AdministratorSetsTheUsersShopsQueriesTheDatabaseAndSwitchesShop()
        ' The user has used the program before (UserPrefCrab has their row).
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
        End Using
        ' Shop 1's row is copied under the name Birch Lane, and SELECT NEWID = SCOPE_IDENTITY()
        ' returns the new row's ID, which Ret carries as a value that CInt turns into an integer.
        Dim birch = CInt(Common.Data.GetSingleValue("INSERT INTO Shops (CompanyID, ShopName, CCCLocation, Password, StatusID, ROLength, ROHoursPCT, TechPCT, RandomNumber, Active) " &
                                                  "SELECT CompanyID, 'Birch Lane', 'Locations: Try Collision Group - Birch Lane', Password, StatusID, ROLength, ROHoursPCT, TechPCT, RandomNumber, Active FROM Shops WHERE ID = 1 SELECT NEWID = SCOPE_IDENTITY()").Ret)
        ' IPList holds comma-separated MAC/label pairs, so adding this machine's MAC makes the
        ' next start-up run as administrator.
        Common.Data.DoCommand($"UPDATE CompanyOptions SET IPList = 'SUPPORT-DESK/Support desk,{Common.S.MacAddress}/Test desk'")
        ' The callbacks only capture these values; they are asserted after the Finally block, so
        ' the shared settings are restored even if a form step throws.
        Dim name As String = Nothing, savedShops As String = Nothing, tables As String() = Nothing, listed As Integer, queried As String = Nothing
        Try
            Using ui As New UiDriver
                ' FrmSQL is opened from FrmDB's btnSQL, so its answer must already be registered
                ' when FrmDB's callback clicks that button.
                ui.Answer(Of FrmSQL)(Sub(f)
                                         ' Each item in the table list is a DataRowView whose Name
                                         ' column holds the table name.
                                         tables = f.cbxTables.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Name"))).ToArray
                                         f.cbxTables.SelectedIndex = Array.IndexOf(tables, "Shops")
                                         UiDriver.Click(f.btnListTop)
                                         ' This count is later compared with SELECT COUNT(*) FROM
                                         ' Shops, so List Top is expected to show every shop,
                                         ' including Birch Lane.
                                         listed = f.grdMain.RowCount
                                         f.tbxSQL.Text = "SELECT ShopName FROM Shops WHERE ID = " & birch
                                         UiDriver.Click(f.btnRun)
                                         queried = CStr(f.grdMain.Rows(0).Cells(0).Value)
                                         UiDriver.Click(f.btnClose)
                                     End Sub)
                ' FrmDB is shown during the administrator's start-up, and the answer registered
                ' here fills it in.
                ui.Answer(Of FrmDB)(Sub(f)
                                        ' Searching UID 1 loads the seeded user, whose first name
                                        ' is expected to be "Pat".
                                        f.tbxUID.Text = "1"
                                        UiDriver.Click(f.btnSearch)
                                        name = f.tbxFirstname.Text
                                        f.cbxCompanies.SelectedIndex = f.cbxCompanies.FindStringExact("Try Collision Group")
                                        f.cbxShops.SelectedIndex = f.cbxShops.FindStringExact("Birch Lane")
                                        UiDriver.Click(f.BtnAddShop)
                                        UiDriver.Click(f.BtnSaveShops)
                                        ' The list is read inside the callback because the Finally
                                        ' block resets Shops to '1'; with shop 1 already listed,
                                        ' adding Birch Lane and saving gives "1,{birch}".
                                        savedShops = CStr(Common.Data.GetSingleValue("SELECT Shops FROM UserPrefCrab WHERE UserID = 1").Ret)
                                        UiDriver.Click(f.btnSQL)
                                        UiDriver.Click(f.btnOK)
                                    End Sub)
                Using main = ImportTests.StartAndImport(ui)
                    ' Birch Lane's data file is the same export; the administrator's exports stay in
                    ' Documents, so this one is moved away first.
                    Common.Data.DoCommand($"INSERT INTO DataFiles (ShopID, FileDate, FileType, DataStr) SELECT {birch}, FileDate, FileType, DataStr FROM DataFiles WHERE ShopID = 1")
                    For Each export In IO.Directory.GetFiles(IO.Path.Combine(Environment.GetEnvironmentVariable("UserProfile"), "Documents"), "*Crab*_Report.xls")
                        IO.File.Delete(export)
                    Next
                    ' An administrator's right-click on Search treats the text as a shop ID and
                    ' switches the main window to that shop.
                    main.tbxSearch.Text = CStr(birch)
                    UiDriver.MouseUp(main.btnSearch, MouseButtons.Right)
                    ' The shop ID is compared as a Short, so birch is converted to match.
                    Assert.Equal(CShort(birch), Common.oClsShop.ID)
                    ' Birch Lane shows rows because shop 1's DataFiles rows were copied to it
                    ' above.
                    Assert.Equal(6, main.grdMain.Rows.Count)
                    ' Birch Lane is taken off the user's list again.
                    Assert.Equal("Remove from user's list", main.llbAddToList.Text)
                    ' The driver raises the protected OnLinkClicked handler with the label's first
                    ' link, just as a user's click would.
                    UiDriver.Raise(main.llbAddToList, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.llbAddToList.Links(0)))
                End Using
            End Using
        Finally
            ' Shared state is put back so that later tests start as an ordinary user on shop 1: no
            ' test MAC in IPList, the user's shop list back to '1', IsAdmin cleared and no current
            ' shop.
            Common.Data.DoCommand("UPDATE CompanyOptions SET IPList = 'SUPPORT-DESK/Support desk'")
            Common.Data.DoCommand("UPDATE UserPrefCrab SET Shops = '1' WHERE UserID = 1")
            Common.S.IsAdmin = False
            Common.oClsShop = Nothing
        End Try
        Assert.Equal("Pat", name)
        Assert.Contains("Shops", tables)
        Assert.Equal(CInt(Common.Data.GetSingleValue("SELECT COUNT(*) FROM Shops").Ret), listed)
        Assert.Equal("Birch Lane", queried)
        ' Birch Lane was appended after shop 1, with a comma between the IDs.
        Assert.Equal($"1,{birch}", savedShops)
        Assert.Equal("1", CStr(Common.Data.GetSingleValue("SELECT Shops FROM UserPrefCrab WHERE UserID = 1").Ret))
    End Sub

    ''' <summary>
    ''' Without this machine's MAC in IPList, the same right-click keeps the current shop.
    ''' </summary>
    <Fact>
    Public Sub ShopSearchIsForAdministratorsOnly()
        ' A user's right-click on Search looks for an RO ending in the number, not a shop.
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' FrmRO is answered by closing it, so the RO search doesn't block; ui.Seen records
            ' that the form appeared.
            ui.Answer(Of FrmRO)(Sub(f) f.Close())
            main.tbxSearch.Text = "2"
            UiDriver.MouseUp(main.btnSearch, MouseButtons.Right)
            Assert.Contains("FrmRO", ui.Seen)
            Assert.Equal(1S, Common.oClsShop.ID)
        End Using
    End Sub
End Class
