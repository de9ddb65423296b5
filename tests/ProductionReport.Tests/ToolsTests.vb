''' <summary>
''' Help and the small tools of the main window, and the notices the start-up's version check
''' leads to (what's new, upgrade reminder, mandatory upgrade).
''' </summary>
Public Class ToolsTests
    ''' <summary>
    ''' Answers are registered before the click because UiDriver matches each opened form by its
    ''' type name. FrmHelp's answer opens the browser and then the QR dialog, and the answers for
    ''' those are picked up on later timer ticks.
    ''' </summary>
    <Fact>
    Public Sub HelpOpensItsPagesAndQRCodes()
        ' pages gets one entry for each browser window that opens. code stays Nothing unless
        ' DlgQR's answer runs, which the final NotNull checks.
        Dim pages As New List(Of String), code As Image = Nothing
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The requested path is read from the private oSent field through reflection, so no
            ' page has to load for the test to see what was asked.
            ui.Answer(Of FrmBrowser)(Sub(f)
                                         ' The page asked for (the help site itself is not served here).
                                         Dim asked = DirectCast(GetType(FrmBrowser).GetField("oSent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ClsBrowse)
                                         pages.Add(asked.FilePath)
                                         f.Close()
                                     End Sub)
            ui.Answer(Of DlgQR)(Sub(d)
                                    code = d.picQR.Image
                                    d.Close()
                                End Sub)
            ui.Answer(Of FrmHelp)(Sub(f)
                                      ' The page's window is closed before the QR dialog's, which would keep it open.
                                      UiDriver.Click(f.btnHelp)
                                      ' Waiting for every FrmBrowser to close before asking for
                                      ' the QR code keeps the browser from still being open when
                                      ' the QR dialog is shown.
                                      ImportTests.WaitFor(Function() Not Application.OpenForms.OfType(Of FrmBrowser).Any)
                                      UiDriver.Click(f.BtnQRHelp)
                                      f.Close()
                                  End Sub)
            UiDriver.Click(main.btnHelp)
        End Using
        ' Exactly one page is expected, so a browser window opened by the QR button would also
        ' fail this assertion.
        Assert.Equal({"https://eshoptech.example/crab/crabhelp.htm"}, pages)
        Assert.Empty(Application.OpenForms.OfType(Of FrmBrowser))
        Assert.NotNull(code)
    End Sub

    <Fact>
    Public Sub AboutAndDriveTestShowTheirInformation()
        Dim version As String = Nothing, root As String = Nothing
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ui.Answer(Of FrmAbout)(Sub(f)
                                       version = f.lblVersion.Text
                                       f.Close()
                                   End Sub)
            UiDriver.Click(main.btnAbout)
            ui.Answer(Of FrmDriveTest)(Sub(f)
                                           ' "/" is the file system root on this runner. After
                                           ' GetInfo, column 1 of row 0 of tlpInfo holds the drive
                                           ' name that was shown.
                                           f.cbxDrives.SelectedItem = "/"
                                           UiDriver.Click(f.btnGetInfo)
                                           root = f.tlpInfo.GetControlFromPosition(1, 0).Text
                                           f.Close()
                                       End Sub)
            main.tsmDriveTest.PerformClick()
        End Using
        Assert.Equal("Version 1.5.0.0", version)
        Assert.Equal("/", root)
    End Sub

    ''' <summary>
    ''' A wrong password is confirmed with OK, which brings up the "Password Verification" message
    ''' box that UiDriver answers with OK. Cancel then gives up, so FrmProp must not open. A second
    ''' run with IsAdmin set skips the password dialog.
    ''' </summary>
    <Fact>
    Public Sub ClassPropertiesNeedTheAdministratorPassword()
        Dim shown As Object = Nothing
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ui.Answer(Of DlgPwd)(Sub(d)
                                     d.tbxPassword.Text = "guess"
                                     UiDriver.Click(d.OK_Button)
                                     UiDriver.Click(d.Cancel_Button)
                                 End Sub)
            ui.Answer(Of FrmProp)(Sub(f)
                                      UiDriver.Click(f.BtnUserProp)
                                      shown = f.PropertyGrid1.SelectedObject
                                      f.Close()
                                  End Sub)
            main.ClassPropertiesToolStripMenuItem.PerformClick()
            Assert.Contains("MessageBox: Password Verification", ui.Seen)
            Assert.DoesNotContain("FrmProp", ui.Seen)
            ' An administrator goes straight in.
            Common.S.IsAdmin = True
            ' Common.S is shared by every test, so IsAdmin is reset even when the click throws.
            Try
                main.ClassPropertiesToolStripMenuItem.PerformClick()
            Finally
                Common.S.IsAdmin = False
            End Try
        End Using
        ' Assert.Same checks that the grid shows the program's own user object, not a copy of it.
        Assert.Same(Crab.oClsUser, shown)
    End Sub

    <Fact>
    Public Sub WhatsNewShowsUntilMarkedRead()
        UseSession()
        ' A NoteNumber older than the running version makes start-up show FrmChanges. Checking
        ' "don't show" stores the running version, as the final assertion reads back.
        Common.Data.DoCommand("UPDATE UserPrefCrab SET NoteNumber = '1.4.0.0' WHERE UserID = 1")
        Using ui As New UiDriver
            ui.Answer(Of FrmChanges)(Sub(f)
                                         f.chkNoShowNote.Checked = True
                                         UiDriver.Click(f.btnClose)
                                     End Sub)
            Using main = ImportTests.StartAndImport(ui)
                Assert.Contains("FrmChanges", ui.Seen)
            End Using
        End Using
        Assert.Equal("1.5.0.0", Common.Data.GetSingleValue("SELECT NoteNumber FROM UserPrefCrab WHERE UserID = 1").Ret.ToString)
    End Sub

    <Fact>
    Public Sub NewerVersionIsOfferedAndAMinimumVersionStopsTheProgram()
        UseSession()
        Common.Data.DoCommand("UPDATE UserPrefCrab SET LastNotifyUpdate = NULL WHERE UserID = 1")
        Common.Data.DoCommand("UPDATE Programs SET CurrentVersion = '1.6.0.0' WHERE ID = 3")
        Try
            Using ui As New UiDriver
                ui.Answer(Of FrmUpgrade)(Sub(f) UiDriver.Click(f.btnOneWeek))
                Using main = ImportTests.StartAndImport(ui)
                    Assert.Contains("FrmUpgrade", ui.Seen)
                End Using
            End Using
            ' The one-week choice is expected to store today plus six days, not seven.
            Assert.Equal(Today.AddDays(6), CDate(Common.Data.GetSingleValue("SELECT LastNotifyUpdate FROM UserPrefCrab WHERE UserID = 1").Ret))
            Common.Data.DoCommand("UPDATE Programs SET MinimumVersion = '1.6.0.0' WHERE ID = 3")
            Using ui As New UiDriver
                ui.Answer(Of FrmMustUpgrade)(Sub(f) UiDriver.Click(f.btnOK))
                ' With a MinimumVersion above the running one, import never happens, so the wait
                ' ends when FrmMustUpgrade has been seen. The main window is then hidden, and no
                ' upsert message box appears.
                Using main = ImportTests.StartAndImport(ui, imported:=Function() ui.Seen.Contains("FrmMustUpgrade"))
                    ImportTests.WaitFor(Function() Not main.Visible)
                    Assert.False(main.Visible)
                    Assert.DoesNotContain("MessageBox: Upsert to db", ui.Seen)
                End Using
            End Using
        Finally
            ' The seeded Programs row is shared with the other tests, so both versions are put
            ' back even if an assertion fails.
            Common.Data.DoCommand("UPDATE Programs SET CurrentVersion = '1.5.0.0', MinimumVersion = '1.0.0.0' WHERE ID = 3")
        End Try
    End Sub

    <Fact>
    Public Sub UserWithoutAShopIsShownHowToExportOne()
        ' The user belongs to no shop yet, and no export has been made.
        UseSession()
        Common.Data.DoCommand("UPDATE Users SET ShopID = NULL WHERE ID = 1")
        Common.Data.DoCommand("UPDATE UserPrefCrab SET ShopID = NULL, Shops = NULL WHERE UserID = 1")
        ' Deleting every *_Report.xls export in Documents leaves the user with no shop and no
        ' earlier export to fall back on.
        For Each export In IO.Directory.GetFiles(IO.Path.Combine(Environment.GetEnvironmentVariable("UserProfile"), "Documents"), "*_Report.xls")
            IO.File.Delete(export)
        Next
        Try
            Using ui As New UiDriver
                ui.Answer(Of FrmNoShop)(Sub(f) f.Close())
                ' NewWorkstation clears the shared start-up state, so RunStartUp reads the now
                ' shopless user again after the U1 sign-in.
                NewWorkstation()
                SignInAsSeededUser(ui)
                Assert.Equal(DialogResult.OK, RunStartUp())
                Using main = Global.ProductionReport.My.MyProject.Forms.FrmMain
                    main.cbxLocations.DropDownStyle = ComboBoxStyle.DropDownList
                    main.Show()
                    ' FrmNoShop opens after Show returns and is seen on a later timer tick, hence
                    ' the wait.
                    ImportTests.WaitFor(Function() ui.Seen.Contains("FrmNoShop"))
                    Assert.Contains("FrmNoShop", ui.Seen)
                End Using
            End Using
        Finally
            ' Shop 1 is put back for the user, because the other tests depend on the seeded shop.
            Common.Data.DoCommand("UPDATE Users SET ShopID = 1 WHERE ID = 1")
            Common.Data.DoCommand("UPDATE UserPrefCrab SET ShopID = 1, Shops = '1' WHERE UserID = 1")
        End Try
    End Sub
End Class
