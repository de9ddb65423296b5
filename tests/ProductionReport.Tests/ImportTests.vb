''' <summary>
''' The estimating export in Documents, imported as the main window does when it is shown
''' (ProcessNew, CheckNewOrUpdate.CheckAndUpdate), after the start-up of the seeded user; then
''' the RO work done on the imported rows.
''' </summary>
Public Class ImportTests
    Private Shared Function WriteExport(ParamArray options As String()) As String
        Dim documents = IO.Path.Combine(Environment.GetEnvironmentVariable("UserProfile"), "Documents")
        ' The script is found by climbing two levels from the test binaries' folder, so the build
        ' output must stay two directories below the folder that holds tests.
        Dim script = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "tests", "data", "make_export.py")
        ' Each option is wrapped in double quotes so that values with spaces, such as a location
        ' name, reach the script as one argument.
        Dim arguments = String.Join(" ", options.Select(Function(o) $"""{o}"""))
        ' UseShellExecute must be False for standard output to be redirected, and the output
        ' carries the path WriteExport returns.
        Using p = Process.Start(New ProcessStartInfo("python3", $"""{script}"" ""{documents}"" {arguments}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' ReadToEnd comes before WaitForExit because reading first drains the pipe, so the
            ' script cannot block on a full output buffer while the test waits for it to exit. The
            ' trimmed text is returned as the written file's path.
            Dim path = p.StandardOutput.ReadToEnd.Trim
            p.WaitForExit()
            Return path
        End Using
    End Function

    ''' <summary>
    ''' Starts as the seeded user and shows the main window until it lists the export's ROs (or
    ''' closes); the caller closes it. The export is written with the options given.
    ''' </summary>
    Friend Shared Function StartAndImport(ui As UiDriver, Optional phaseReports As Dictionary(Of String, Byte) = Nothing, Optional exportOptions As String() = Nothing, Optional messageAnswer As DialogResult = DialogResult.OK, Optional imported As Func(Of Boolean) = Nothing) As FrmMain
        ' The workstation, the export and the sign-in are set up first, and every answer below is
        ' registered before RunStartUp. The dialogs open later, during start-up or the import that
        ' Show sets off, and the UiDriver replies to each one as it appears.
        NewWorkstation()
        ' A missing options array becomes an empty one, so the script gets only the Documents
        ' folder. The path it returns is not needed here.
        WriteExport(If(exportOptions, {}))
        SignInAsSeededUser(ui)
        ui.AnswerMessageBox("Upsert to db", DialogResult.Yes)
        ' The new phases go into the reports given (phase alias -> DisplayDic key), as a user
        ' ticks them in frmAddPhases.
        ui.AnswerMessageBox("Phases Manager", If(phaseReports Is Nothing, DialogResult.No, DialogResult.Yes))
        ' With no phaseReports the Phases Manager box is answered No, so frmAddPhases is not
        ' expected to open. A dictionary answers Yes and leads to the loop below.
        ui.Answer(Of frmAddPhases)(
            Sub(f)
                ' The form shows one phase at a time in lblPhase, and each Next moves on until the
                ' form sets OK. A box is ticked only when its Tag, as text, equals the Byte given
                ' for that alias, so a phase not in the dictionary gets no report. For example,
                ' {"Paint", 7} ticks only the box tagged "7" while Paint is shown.
                While f.DialogResult <> DialogResult.OK
                    For Each box In f.TlpCheckboxes.Controls.OfType(Of CheckBox)
                        box.Checked = phaseReports.ContainsKey(f.lblPhase.Text) AndAlso CStr(box.Tag) = CStr(phaseReports(f.lblPhase.Text))
                    Next
                    UiDriver.Click(f.btnNext)
                End While
            End Sub)
        ' Every obroRaMsg is closed with messageAnswer. ExpiredTrialClosesTheMainWindow passes No
        ' here, and the other callers keep OK.
        ui.Answer(Of obroRaMsg)(Sub(m) m.DialogResult = messageAnswer)
        ' Start-up must end with OK before the main form is touched.
        Assert.Equal(DialogResult.OK, RunStartUp())
        ' The program's own main form: the code reaches it through its default instance.
        Dim main = Global.ProductionReport.My.MyProject.Forms.FrmMain
        ' Mono's editable combo box can loop for ever in its text box while the window is disposed
        ' (TextBoxBase.CaretMoved); the tests never type a location, so the list style is used.
        main.cbxLocations.DropDownStyle = ComboBoxStyle.DropDownList
        ' Showing the form starts the import. The default condition stops the wait when a row
        ' appears or the window hides itself, as an expired trial makes it do. A caller's imported
        ' predicate replaces that condition.
        main.Show()
        WaitFor(If(imported, Function() main.grdMain.Rows.Count > 0 OrElse Not main.Visible))
        ' The form is returned still open. Callers put it in a Using block, so disposing it closes
        ' the window.
        Return main
    End Function

    ''' <summary>
    ''' WaitFor polls every 50 ms and pumps the message loop with DoEvents, so timers and handlers
    ''' on the UI thread keep running while the test waits. After 60 seconds it returns without
    ''' failing, and the caller's next assertion reports what did not happen.
    ''' </summary>
    Friend Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim until = Now.AddSeconds(60)
        While Not condition() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' The RO Number of each row is read as text and sorted as a string, so assertions compare sets
    ''' of ROs whatever the grid's order. For example, "10201" sorts after "10105".
    ''' </summary>
    Friend Shared Function GridROs(main As FrmMain) As String()
        Return main.grdMain.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("RO Number").Value)).OrderBy(Function(r) r).ToArray
    End Function

    <Fact>
    Public Sub ExportInDocumentsFillsTheGridAndStartsTheTrial()
        ' The shop has not run the program before.
        UseSession()
        ' Removing shop 1's row for program 3 makes this import the shop's first run. The last
        ' assertions check the new trial row that results.
        Common.Data.DoCommand("DELETE FROM ShopPrograms WHERE ShopID = 1 AND ProgID = 3")
        ' The options make the script leave a blank created date on RO 10104, which the assertion
        ' on Crab.oDt checks.
        Using ui As New UiDriver, main = StartAndImport(ui, exportOptions:={"--no-created", "10104"})
            Assert.Equal({"10101", "10102", "10103", "10104", "10105", "10201"}, GridROs(main))
            ' A blank date stays blank.
            Assert.True(IsDBNull(Crab.oDt.Select("[RO Number] = 10104")(0)("Created Date")))
            ' The obroRaMsg message must have been shown during this start-up.
            Assert.Contains("obroRaMsg", ui.Seen)
            ' The amounts are shown in dollars, as the program's US English users see them.
            Assert.Contains("Total: $", main.lblAmt.Text)
        End Using
        ' Once the window has closed, no *Crab*_Report.xls file may be left in Documents.
        Assert.Empty(IO.Directory.GetFiles(IO.Path.Combine(Environment.GetEnvironmentVariable("UserProfile"), "Documents"), "*Crab*_Report.xls"))
        Dim data = Common.Data
        ' The import stores exactly one DataFiles row for the shop.
        Assert.Equal("1", data.GetSingleValue("SELECT COUNT(*) FROM DataFiles WHERE ShopID = 1").Ret)
        Dim trial = data.GetSingleRow("SELECT StartDate, ExpireDate FROM ShopPrograms WHERE ShopID = 1 AND ProgID = 3").RetRow
        Assert.Equal(Today, CDate(trial("StartDate")).Date)
        ' ExpireDate is compared without .Date, so it must be stored at midnight, exactly 30 days
        ' after today.
        Assert.Equal(Today.AddDays(30), CDate(trial("ExpireDate")))
    End Sub

    <Fact>
    Public Sub ReportButtonsShowThePhasesGivenToTheirReports()
        ' The shop's first import: its settings are made anew and its phases are new to them.
        UseSession()
        ' With no ProdSettings row, the shop's settings are made again on import, so every phase
        ' in the export is new and the Phases Manager dialog comes up.
        Common.Data.DoCommand("DELETE FROM ProdSettings WHERE ShopID = 1")
        ' The Byte values are the report keys; Body and Reassembly both go to report 3.
        Using ui As New UiDriver, main = StartAndImport(ui, New Dictionary(Of String, Byte) From {{"PreProduction", 2}, {"Paint", 7}, {"Body", 3}, {"Reassembly", 3}})
            ' Rows take the aliases of the phases added on the first import when they are read again.
            UiDriver.MouseUp(main.btnRefresh)
            ' Each report button filters the grid to the rows whose phase alias was assigned to
            ' that report. btnAll then brings back all six rows.
            UiDriver.Click(main.btnPreProd)
            Assert.Equal({"10104"}, GridROs(main))
            UiDriver.Click(main.btnRefinish)
            Assert.Equal({"10102"}, GridROs(main))
            UiDriver.Click(main.btnAll)
            Assert.Equal(6, GridROs(main).Length)
        End Using
        ' The stored list of preproduction phases starts with a comma before the alias.
        Assert.Equal(",PreProduction", Common.Data.GetSingleValue("SELECT PhasePreProd FROM ProdSettings WHERE ShopID = 1").Ret)
    End Sub

    <Fact>
    Public Sub FilterMenusShowTheRowsOfTheirItem()
        Using ui As New UiDriver, main = StartAndImport(ui)
            ' pick clicks the one submenu item with the given text. Single fails the test when the
            ' text is missing or appears twice.
            Dim pick = Sub(menu As ToolStripMenuItem, text As String)
                           menu.DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = text).PerformClick()
                       End Sub
            pick(main.tspWriters, "Ann Writer")
            Assert.Equal({"10101", "10102", "10105"}, GridROs(main))
            pick(main.tspTechs, "Bob Body")
            Assert.Equal({"10101", "10103"}, GridROs(main))
            pick(main.tspPainters, "Ray Refinish")
            Assert.Equal({"10103", "10105"}, GridROs(main))
            ' A painter's Go List runs through tomorrow.
            pick(main.tspPainters.DropDownItems.OfType(Of ToolStripMenuItem).Single(Function(i) i.Text = "Pat Painter"), "Go List")
            Assert.Equal({"10101", "10102"}, GridROs(main))
            pick(main.tspPhases, "Detail")
            Assert.Equal({"10105"}, GridROs(main))
            pick(main.tspIns, "Geico")
            Assert.Equal({"10102"}, GridROs(main))
        End Using
    End Sub

    ''' <summary>
    ''' RowOf returns the grid index of the one row holding the RO; Single throws if it is absent or
    ''' repeated. Callers look the index up again at each use instead of keeping it.
    ''' </summary>
    Friend Shared Function RowOf(main As FrmMain, ro As String) As Integer
        Return main.grdMain.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("RO Number").Value) = ro).Index
    End Function

    <Fact>
    Public Sub ROWorkFromTheGridIsSavedAndShownAgainAfterARestart()
        ' The due time is two days ahead at 15:00. It fills both the date and the time picker and
        ' is later compared with the stored Time, so the date and the hour must both survive the
        ' save.
        Dim due = Today.AddDays(2).AddHours(15)
        Using ui As New UiDriver, main = StartAndImport(ui)
            ' Each form's answer is registered before the right mouse-up that opens it.
            ui.Answer(Of FrmNote)(Sub(f)
                                      f.tbxNote.Text = "parts ordered"
                                      UiDriver.Click(f.btnClose)
                                  End Sub)
            ' The right mouse-up on the Notes cell opens FrmNote. The stored note is expected to
            ' start with a capital, so the assertions look for "Parts ordered".
            UiDriver.CellMouseUp(main.grdMain, "Notes", RowOf(main, "10101"), MouseButtons.Right)
            ' The "S" added here shows after the restart as an RO cell ending in "/S".
            ui.Answer(Of FrmAddRO)(Sub(f)
                                       f.tbxAdd.Text = "S"
                                       UiDriver.Click(f.btnAdd)
                                       UiDriver.Click(f.btnSave)
                                   End Sub)
            UiDriver.CellMouseUp(main.grdMain, "RO", RowOf(main, "10101"), MouseButtons.Right)
            ui.Answer(Of FrmSubletMgr)(Sub(f)
                                           ' Button1 is pressed before the first available item is
                                           ' selected, added and saved. The Sublet cell later
                                           ' equals the SubString column written by this save.
                                           UiDriver.MouseDown(f.Button1)
                                           f.lvwAvail.Items(0).Selected = True
                                           UiDriver.Click(f.btnAdd)
                                           UiDriver.Click(f.btnSave)
                                       End Sub)
            UiDriver.CellMouseUp(main.grdMain, "Sublet", RowOf(main, "10101"), MouseButtons.Right)
            ' Time is not a column of the All ROs report until a user adds it.
            main.grdMain.Columns("Time").Visible = True
            ui.Answer(Of FrmTimes)(Sub(f)
                                       f.dtpDate.Value = due.Date
                                       f.dtpTime.Value = due
                                       UiDriver.Click(f.btnOK)
                                   End Sub)
            ' No button is given, so the default button is used; the cell opens FrmTimes.
            UiDriver.CellMouseUp(main.grdMain, "Time", RowOf(main, "10101"))
            ' Ctrl+click on a tech cell (the key state can't be set here): the cell, then Overwrite.
            ui.Answer(Of FrmSelectTech)(Sub(f) f.lbxTechs.SelectedItem = "Cal Frame")
            Dim tech = main.grdMain.Rows(RowOf(main, "10104")).Cells("Body Technician")
            main.grdMain.CurrentCell = tech
            ' Overwrite is a private instance method, so it is called by reflection. It gets the
            ' row, the grid column and the ROData column TempBody. CurrentCell is set first, as a
            ' click on the cell would set it.
            GetType(FrmMain).GetMethod("Overwrite", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {tech.OwningRow, "Body Technician", "TempBody"})
        End Using
        ' The row is read after the window has closed, so every save above must already be in
        ' ROData.
        Dim row = Common.Data.GetSingleRow("SELECT * FROM ROData WHERE ShopID = 1 AND RO = 10101").RetRow
        Assert.EndsWith("Parts ordered", CStr(row("Note")))
        Assert.Equal("A", row("Code"))
        Assert.Equal(due, CDate(row("Time")))
        Assert.Equal("Cal Frame", Common.Data.GetSingleValue("SELECT TempBody FROM ROData WHERE ShopID = 1 AND RO = 10104").Ret)

        ' A second start-up reads the same export and must show the saved RO work again from
        ' ROData.
        Using ui As New UiDriver, main = StartAndImport(ui)
            Dim shown = main.grdMain.Rows(RowOf(main, "10101"))
            Assert.EndsWith("/S", CStr(shown.Cells("RO").Value))
            Assert.EndsWith("Parts ordered", CStr(shown.Cells("Notes").Value))
            Assert.Equal(CStr(row("SubString")), CStr(shown.Cells("Sublet").Value))
            Assert.Equal(due, CDate(shown.Cells("Time").Value))
            Assert.Equal("Cal Frame", main.grdMain.Rows(RowOf(main, "10104")).Cells("Body Technician").Value)
        End Using
    End Sub

    <Fact>
    Public Sub SearchOpensTheChosenROWhoseCameraImageIsSaved()
        Using ui As New UiDriver, main = StartAndImport(ui)
            ' The FrmRO answer records its RO label here so the test can check it after the
            ' search.
            Dim opened As String = Nothing
            ' "01" is part of every RO number, so the search opens frmMultiROs, and 10201 is
            ' chosen from its list.
            ui.Answer(Of frmMultiROs)(Sub(f) f.lvwROs.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "10201").Selected = True)
            ui.Answer(Of FrmRO)(Sub(f)
                                    opened = f.lblRO.Text
                                    ' BtnImage opens the capture window, and BtnClose is clicked
                                    ' once the capture has been handled.
                                    UiDriver.Click(f.BtnImage)
                                    UiDriver.Click(f.BtnClose)
                                End Sub)
            ' The camera is chosen, then the picture is taken and saved once a frame has come.
            ui.Answer(Of FrmCaptureImage)(Sub(f)
                                          End Sub)
            ' The device form opens while FrmCaptureImage is still open, because that form's
            ' answer above does nothing. This lets the handler find the capture window and press
            ' its buttons.
            ui.Answer(Of AForge.Video.DirectShow.VideoCaptureDeviceForm)(
                Sub(f)
                    f.DialogResult = DialogResult.OK
                    Dim capture = Application.OpenForms.OfType(Of FrmCaptureImage).Single
                    ' The timer checks every 100 ms until PictureBox1 holds a frame. It is
                    ' disposed before the clicks so Tick cannot fire again while they run.
                    Dim framed As New Timer With {.Interval = 100}
                    AddHandler framed.Tick, Sub()
                                                If capture.PictureBox1.Image Is Nothing Then Return
                                                framed.Dispose()
                                                UiDriver.Click(capture.BtnCapture)
                                                UiDriver.Click(capture.btnSaveImage)
                                            End Sub
                    framed.Start()
                End Sub)
            main.tbxSearch.Text = "01"
            UiDriver.MouseUp(main.btnSearch)
            Assert.Contains("10201", opened)
        End Using
        ' The saved picture must be stored in the Image column of RO 10201.
        Assert.Equal("1", Common.Data.GetSingleValue("SELECT COUNT(*) FROM ROData WHERE ShopID = 1 AND RO = 10201 AND Image IS NOT NULL").Ret)
    End Sub

    <Fact>
    Public Sub GridColumnRemovedWidthsSavedAndTotalsHidden()
        Using ui As New UiDriver, main = StartAndImport(ui)
            ' The All ROs report is chosen because its ColumnsAllRO and ColumnWidthsAllRO settings
            ' are the ones checked at the end.
            UiDriver.Click(main.btnAll)
            ui.AnswerMessageBox("Remove Column", DialogResult.Yes)
            ui.Answer(Of FrmAddRemCol)(Sub(f) UiDriver.Click(f.btnRemove))
            ' Owner: Mono's grid keeps the display order of the first columns only (see README).
            UiDriver.CellMouseUp(main.grdMain, "Owner", -1, MouseButtons.Right)
            Assert.False(main.grdMain.Columns("Owner").Visible)
            ' The link click is raised on the link label's first link so that the column widths
            ' are saved.
            UiDriver.Raise(main.llbSaveCol, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.llbSaveCol.Links(0)))
            main.chkHideTotals.Checked = True
            ' The box is checked first and then released with the mouse, so the handler sees it
            ' already checked.
            UiDriver.MouseUp(main.chkHideTotals)
            Assert.False(main.lblAmt.Visible)
        End Using
        Dim settings = Common.Data.GetSingleRow("SELECT ColumnsAllRO, ColumnWidthsAllRO FROM ProdSettings WHERE ShopID = 1").RetRow
        Dim columns = CStr(settings("ColumnsAllRO")).Split(","c)
        Assert.DoesNotContain("Owner", columns)
        ' There is one saved width for each saved column.
        Assert.Equal(columns.Length, CStr(settings("ColumnWidthsAllRO")).Split(","c).Length)
        ' HideTotals is saved for the user, not for the shop.
        Assert.True(CBool(Common.Data.GetSingleValue("SELECT HideTotals FROM UserPrefCrab WHERE UserID = 1").Ret))
    End Sub

    <Fact>
    Public Sub NewestExportWinsAndReplacesTheStoredFile()
        ' The first import stores the newest export.
        Using ui As New UiDriver, main = StartAndImport(ui)
        End Using
        ' A second export named Older is written after the first one, and its write time is moved
        ' two hours back.
        Dim older = WriteExport("--name", "Older")
        IO.File.SetLastWriteTime(older, Now.AddHours(-2))
        Using ui As New UiDriver, main = StartAndImport(ui)
            Assert.Equal(6, GridROs(main).Length)
        End Using
        ' The older file is deleted, and the single DataFiles row keeps a file date from within
        ' the last hour, so the newer export won.
        Assert.False(IO.File.Exists(older))
        Assert.Equal("1", Common.Data.GetSingleValue("SELECT COUNT(*) FROM DataFiles WHERE ShopID = 1").Ret)
        Assert.True(CDate(Common.Data.GetSingleValue("SELECT FileDate FROM DataFiles WHERE ShopID = 1").Ret) > Now.AddHours(-1))
    End Sub

    <Fact>
    Public Sub UnknownLocationOffersANewShopAndImportsNothingWhenDeclined()
        ' The shop's stored export has its columns in another order.
        Using ui As New UiDriver, main = StartAndImport(ui, exportOptions:={"--reversed"})
        End Using
        Using ui As New UiDriver
            ' No to creating a shop for the unknown location.
            ui.AnswerMessageBox("Create New Shop", DialogResult.No)
            Using main = StartAndImport(ui, exportOptions:={"--location", "Elm Auto Body - Oak Avenue", "--name", "Oak_Avenue"})
                ' The declined message must appear exactly once.
                Assert.Single(ui.Seen, "MessageBox: Shop creation declined")
                ' The user's shop is shown from its stored export.
                Assert.Equal({"10101", "10102", "10103", "10104", "10105", "10201"}, GridROs(main))
            End Using
        End Using
        ' Neither a shop nor a stored export may exist for the declined location.
        Assert.Equal("0", Common.Data.GetSingleValue("SELECT COUNT(*) FROM Shops WHERE ShopName = 'Oak Avenue'").Ret)
        Assert.Equal("0", Common.Data.GetSingleValue("SELECT COUNT(*) FROM DataFiles WHERE DataStr LIKE '%Oak Avenue%'").Ret)
    End Sub

    <Fact>
    Public Sub CompanyExportIsImportedIntoTheShopChosenFromTheCompanysList()
        UseSession()
        ' Company 52 gets one shop, copied from shop 1's values. SCOPE_IDENTITY gives its new ID.
        Common.Data.DoCommand("INSERT INTO Companies (ID, CompanyName, Active, StatusID) VALUES (52, 'Caliber Collision', 1, 3)")
        Dim elm = CShort(Common.Data.GetSingleValue("INSERT INTO Shops (CompanyID, ShopName, Password, StatusID, ROLength, ROHoursPCT, TechPCT, RandomNumber, Active) " &
                                                    "SELECT 52, 'Elm Street Body', Password, StatusID, ROLength, ROHoursPCT, TechPCT, RandomNumber, Active FROM Shops WHERE ID = 1 SELECT NEWID = SCOPE_IDENTITY()").Ret)
        Dim listed As String() = Nothing
        Try
            Using ui As New UiDriver
                ' FrmSelectShop lists the company's shops. Its OK button takes the selection, and
                ' the list is captured for the assertion after the window closes.
                ui.Answer(Of FrmSelectShop)(Sub(f)
                                                listed = f.lbxShops.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("ShopName"))).ToArray
                                                UiDriver.Click(f.btnOK)
                                            End Sub)
                Using main = StartAndImport(ui, exportOptions:={"--location", "CALIBER COLLISION - Oak Grove", "--name", "Oak_Grove"})
                    ' The import must have switched the current shop to the company's shop.
                    Assert.Equal(elm, Common.oClsShop.ID)
                    Assert.Equal(6, main.grdMain.Rows.Count)
                End Using
            End Using
        Finally
            ' Finally clears the current shop, so later tests do not start in the company's shop.
            Common.oClsShop = Nothing
        End Try
        ' Only the company's own shop is listed; shop 1 is not part of company 52.
        Assert.Equal({"Elm Street Body"}, listed)
    End Sub

    <Fact>
    Public Sub ExpiredTrialClosesTheMainWindow()
        UseSession()
        ' The trial started 40 days ago and ended yesterday.
        Common.Data.DoCommand($"UPDATE ShopPrograms SET StartDate = {Common.WQ(Today.AddDays(-40))}, ExpireDate = {Common.WQ(Today.AddDays(-1))} WHERE ShopID = 1 AND ProgID = 3")
        Try
            ' No to the signup page.
            Using ui As New UiDriver, main = StartAndImport(ui, messageAnswer:=DialogResult.No)
                ' The main window must have hidden itself after the message.
                Assert.False(main.Visible)
                Assert.Contains("obroRaMsg", ui.Seen)
            End Using
        Finally
            ' Finally restores an expiry 30 days ahead, so the other tests start with a running
            ' trial.
            Common.Data.DoCommand($"UPDATE ShopPrograms SET ExpireDate = {Common.WQ(Today.AddDays(30))} WHERE ShopID = 1 AND ProgID = 3")
        End Try
    End Sub

    <Fact>
    Public Sub NoteAddedInTheROWindowIsSavedToROData()
        ' addNote opens FrmRO for the RO and clicks btnAdd twice. The first click gives the
        ' private oTbx text box, which is read by reflection. The text is appended to it, and the
        ' second click saves the note.
        Dim addNote = Sub(number As Long, text As String)
                          Using ro As New FrmRO(number, Nothing)
                              ro.Show()
                              UiDriver.Click(ro.btnAdd)
                              Dim note = DirectCast(GetType(FrmRO).GetField("oTbx", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ro), TextBox)
                              note.Text &= text
                              UiDriver.Click(ro.btnAdd)
                          End Using
                      End Sub
        Dim shownAgain As String() = Nothing
        Using ui As New UiDriver, main = StartAndImport(ui)
            addNote(10102L, "call owner about the bumper")
            ' The saved note starts with a capital.
            Assert.EndsWith("Call owner about the bumper", Common.Data.GetSingleValue("SELECT Note FROM ROData WHERE ShopID = 1 AND RO = 10102").Ret)
            ' A later note on another RO: the next report reads only the rows stamped since the last
            ' read (stamps set apart here, as saves a minute apart are), and keeps the others.
            Common.Data.DoCommand($"UPDATE ROData SET Stamp = {Common.WQ(Now.AddMinutes(-1))} WHERE ShopID = 1 AND RO = 10102")
            addNote(10103L, "ask about rental")
            ' RO 10103's stamp is set a minute ahead, so the next report read finds it stamped
            ' after the last read.
            Common.Data.DoCommand($"UPDATE ROData SET Stamp = {Common.WQ(Now.AddMinutes(1))} WHERE ShopID = 1 AND RO = 10103")
            ' btnAll reads the report again, and RO 10102 must keep its note.
            UiDriver.Click(main.btnAll)
            Using ro As New FrmRO(10102L, Nothing)
                ro.Show()
                ' The notes are kept in a variable and checked after both windows have closed.
                shownAgain = ro.lbxNotes.Items.Cast(Of String).ToArray
            End Using
        End Using
        Assert.Contains(shownAgain, Function(n) n.EndsWith("Call owner about the bumper"))
    End Sub
End Class
