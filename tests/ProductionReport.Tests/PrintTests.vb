''' <summary>
''' Reports printed from the main window on the CUPS PDF printer that test.sh sets up (each job
''' lands as a PDF in ~/PDF), and previewed in FrmBrowser.
''' </summary>
Public Class PrintTests
    ''' <summary>
    ''' Folder under the user's profile that the PDF printer fills; a missing folder counts as no
    ''' files at all, not as an error.
    ''' </summary>
    Private Shared ReadOnly PdfFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>The files of folder matching pattern written after since, once count of them have come.</summary>
    Friend Shared Function FilesWrittenSince(folder As String, pattern As String, since As Date, Optional count As Integer = 1) As String()
        ' Reassigned on every poll, so the caller gets the list from the last scan that WaitFor
        ' ran.
        Dim files As String() = {}
        ImportTests.WaitFor(Function()
                                ' Each poll rescans the whole folder and keeps only files whose
                                ' last write time is at or after since. For example, with since at
                                ' 10:00:00, a file from an earlier test written at 09:59:58 is
                                ' left out.
                                files = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder, pattern).Where(Function(f) IO.File.GetLastWriteTime(f) >= since).ToArray, {})
                                ' The condition asks for at least count files, so more than count
                                ' can come back if other jobs land at the same time.
                                Return files.Length >= count
                            End Function)
        Return files
    End Function

    ''' <summary>What a program prints on its standard output.</summary>
    Private Shared Function Output(program As String, arguments As String) As String
        ' UseShellExecute must be False for standard output to be redirected; standard error is
        ' not captured.
        Using p = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' ReadToEnd blocks until the program closes its output, so this also waits for the
            ' program to finish writing.
            Return p.StandardOutput.ReadToEnd
        End Using
    End Function

    ''' <summary>The PDFs the printer writes after since, once count of them have come and been finished.</summary>
    Private Shared Function PrintedSince(since As Date, count As Integer) As String()
        ' Files are matched on write time only, so any PDF the printer writes after since counts,
        ' whatever job it came from.
        Dim files = FilesWrittenSince(PdfFolder, "*.pdf", since, count)
        ' The half-second pause gives the printer time to finish files that have already appeared.
        ' The list is not scanned again, so a file that arrives during the pause is left out.
        Threading.Thread.Sleep(500)
        Return files
    End Function

    ''' <summary>The text of the PDFs the printer writes after since, once the first has come.</summary>
    Friend Shared Function PrintedText(since As Date, Optional count As Integer = 1) As String
        ' -layout keeps the page's columns in line, and "-" sends the text to standard output,
        ' where Output reads it. The texts are joined in the order GetFiles returned the files.
        Return String.Join(vbLf, PrintedSince(since, count).Select(Function(f) Output("pdftotext", $"-layout ""{f}"" -")))
    End Function

    ''' <summary>Utilities > Printer settings: the PDF printer becomes the program's printer.</summary>
    Friend Shared Sub ChoosePdfPrinter(ui As UiDriver, main As FrmMain)
        ' The answer is registered before PerformClick opens the dialog, so it is waiting when the
        ' dialog shows.
        ui.Answer(Of frmPrintSetup)(Sub(f)
                                        ' Picks the printer by its combo-box text, the name the
                                        ' CUPS queue was given.
                                        f.cbxPrinters.Text = "PDF"
                                        UiDriver.Click(f.btnSave)
                                    End Sub)
        main.tsmPrinterSettings.PerformClick()
    End Sub

    <Fact>
    Public Sub PrintedReportLandsOnThePrinterWithTheDialogsSettings()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' Vehicles cut to 60 characters: a column wider than 255 pixels.
            Crab.oClsProd.VehicleLen = 60
            UiDriver.Click(main.btnAll)
            ' The printer is switched first, so the print below goes to the PDF folder.
            ChoosePdfPrinter(ui, main)
            ' Print: landscape, margins left 10, right 20, top 30, bottom 40, two copies.
            ui.Answer(Of frmPrintSetup)(Sub(f)
                                            f.rbnLandscape.Checked = True
                                            f.tbxLeft.Text = "10" : f.tbxRight.Text = "20" : f.tbxTop.Text = "30" : f.tbxBottom.Text = "40"
                                            UiDriver.Click(f.Button2)
                                        End Sub)
            ' One second back allows for a coarse file timestamp, so a job written in the same
            ' second as the click still counts.
            Dim since = Now.AddSeconds(-1)
            ' A left mouse-up on Print prints straight away. The preview test sends a right
            ' mouse-up to the same button to open FrmBrowser instead.
            UiDriver.MouseUp(main.btnPrint)
            Dim text = PrintedText(since)
            ' Every RO number in the grid must show up in the printed text.
            For Each ro In ImportTests.GridROs(main)
                Assert.Contains(ro, text)
            Next
        End Using
        ' Read after the window is gone: the HtmlToPdf options keep the settings from the last
        ' print. The margins typed in hundredths of an inch come out in inches, so "10" becomes
        ' 0.1.
        With VELTELIX.Pdf.HtmlToPdf.Options
            Assert.True(.PageSize.Width > .PageSize.Height)
            ' Margins left 0.1, right 0.2, top 0.3, bottom 0.4 inch around the output area.
            Dim area = .OutputArea
            ' The right and bottom margins are page size minus the output area's far edges.
            ' Rounding to two places absorbs floating-point error, so 11 - 10.8 still compares as
            ' 0.2.
            Assert.Equal({0.1, 0.3, 0.2, 0.4}, {area.Left, area.Top, .PageSize.Width - area.Right, .PageSize.Height - area.Bottom}.Select(Function(v) Math.Round(v, 2)))
        End With
    End Sub

    <Fact>
    Public Sub PrintAllPrintsEachListOfTheAutoPrintSetup()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ChoosePdfPrinter(ui, main)
            ' The auto-print dialog is passed through with Continue.
            ui.Answer(Of FrmAutoPrint)(Sub(f) UiDriver.Click(f.btnContinue))
            ' The tech lists too (the unassigned ROs' one first), with the tech groups as the groups
            ' page leaves them when it opens: none yet.
            Crab.oClsProd.AutoPrintList.Add(New ClsProdSettings.AutoPrintItem With {.Type = "Techs", .Count = 1, .DataID = 6})
            Crab.oTechGroups = New ClsGroups.Groups
            Dim since = Now.AddSeconds(-1)
            UiDriver.Click(main.btnAutoPrint)
            ' Waits for six PDFs. Only five titles are checked, and because the texts are joined,
            ' each title may come from any of the six files.
            Dim text = PrintedText(since, 6)
            For Each title In {"Pre-Production List", "Production List", "Detail List", "Tech List - Bob Body", "Tech List - Cal Frame"}
                Assert.Contains(title, text)
            Next
        End Using
    End Sub

    ''' <summary>The text of the page a browser view shows.</summary>
    Friend Shared Function PageText(view As VELTELIX.WebBrowser.WebView) As String
        ' Reads a non-public instance property through reflection. If no such property exists,
        ' GetProperty returns Nothing and the call throws.
        Return CStr(GetType(VELTELIX.WebBrowser.WebView).GetProperty("Text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(view))
    End Function

    <Fact>
    Public Sub PreviewShowsTheReportAndPrintsItFromTheBrowser()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ChoosePdfPrinter(ui, main)
            UiDriver.Click(main.btnPreProd)
            Dim shown As String = Nothing
            ui.Answer(Of FrmBrowser)(Sub(f)
                                         ' The page loads asynchronously, so the test polls until
                                         ' an RO number appears before it takes the text.
                                         ImportTests.WaitFor(Function() PageText(f.WebView1).Contains("10104"))
                                         shown = PageText(f.WebView1)
                                         ' Prints from inside the browser, then closes it; that
                                         ' job is the one PrintedText below waits for.
                                         UiDriver.Click(f.btnPrint)
                                         UiDriver.Click(f.BtnClose)
                                     End Sub)
            Dim since = Now.AddSeconds(-1)
            ' A right mouse-up on Print opens the preview instead of printing directly.
            UiDriver.MouseUp(main.btnPrint, MouseButtons.Right)
            Assert.Contains("Pre-Production", shown)
            Dim text = PrintedText(since)
            For Each ro In ImportTests.GridROs(main)
                Assert.Contains(ro, shown)
                Assert.Contains(ro, text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub WorkloadPageShowsEachTechsWorkWithTheChosenLayout()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The workload phases, as the Settings page saves them.
            Crab.oClsProd.WLBodyPhases = "Body"
            Crab.oClsProd.WLReassemblyPhases = "Reassembly"
            ui.Answer(Of FrmWkload)(Sub(f)
                                        f.rbnTables.Checked = True
                                        ' A mouse-up is sent as well as setting Checked, as a
                                        ' user's click would, before OK is pressed.
                                        UiDriver.MouseUp(f.rbnTables)
                                        UiDriver.Click(f.btnOK)
                                    End Sub)
            Dim shown As String = Nothing
            ui.Answer(Of FrmBrowser)(Sub(f)
                                         ImportTests.WaitFor(Function() PageText(f.WebView1).Contains("Bob Body"))
                                         shown = PageText(f.WebView1)
                                         UiDriver.Click(f.BtnClose)
                                     End Sub)
            UiDriver.MouseUp(main.btnWorkLoad, MouseButtons.Right)
            ' The browser answer may run after MouseUp returns, so the test waits until it has
            ' captured the page.
            ImportTests.WaitFor(Function() shown IsNot Nothing)
            For Each part In {"Bob Body", "10101", "10103", "Cal Frame", "10201"}
                Assert.Contains(part, shown)
            Next
            ' 10102 is in paint, a phase of neither list.
            Assert.DoesNotContain("10102", shown)
        End Using
        ' After the window closes, the chosen layout is read back from user 1's preferences: graph
        ' off, tables on.
        Dim layout = Common.Data.GetSingleRow("SELECT WkldShowGraph, WkldShowTables FROM UserPrefCrab WHERE UserID = 1").RetRow
        Assert.False(CBool(layout("WkldShowGraph")))
        Assert.True(CBool(layout("WkldShowTables")))
    End Sub

    <Fact>
    Public Sub WebSaveUploadsTheShopListsToTheFtpServer()
        ' Upload folder of the test FTP server, in test-ftp\shoplists\1 one level above the test
        ' binaries' directory.
        Dim uploads = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "test-ftp", "shoplists", "1")
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            UiDriver.Click(main.btnHTML)
        End Using
        ' Reads one uploaded page by department folder and list name. A missing file throws, which
        ' fails the test.
        Dim page = Function(dept As String, name As String) IO.File.ReadAllText(IO.Path.Combine(uploads, dept, name & ".htm"))
        For Each ro In {"10101", "10102", "10103", "10104", "10105", "10201"}
            Assert.Contains(ro, page("shop", "allros"))
        Next
        ' A writer's list holds only that writer's ROs; 10103 instead appears on the tech list for
        ' Bob Body.
        Assert.Contains("10102", page("writer", "annwriter"))
        Assert.DoesNotContain("10103", page("writer", "annwriter"))
        Assert.Contains("10103", page("tech", "bobbody"))
        Assert.Contains("Writer List for Ann Writer", page("shop", "allreports"))
    End Sub

    ''' <summary>How many images the PDFs printed after since hold (a printed form is one).</summary>
    Private Shared Function PrintedImages(since As Date, count As Integer) As Integer
        ' pdfimages -list prints two header lines (column names and a rule) and then one line per
        ' image, so subtracting 2 gives each file's image count. For example, 3 non-empty lines
        ' give 1 image.
        Return PrintedSince(since, count).Sum(Function(f) Output("pdfimages", $"-list ""{f}""").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length - 2)
    End Function

    <Fact>
    Public Sub SummariesShowTheShopsFiguresAndPrintTheirForms()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            Dim sales As String() = Nothing
            ui.Answer(Of FrmSummary)(Sub(f)
                                         ' Each row becomes its formatted cells joined by spaces,
                                         ' so "Ann Writer 3" means the name followed by 3 in the
                                         ' next cell.
                                         sales = f.grdSummary.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue)))).ToArray
                                         UiDriver.Click(f.btnClose)
                                     End Sub)
            main.tsmViewSalesSummary.PerformClick()
            Assert.Contains(sales, Function(r) r.StartsWith("Ann Writer 3"))
            Dim insurers As String() = Nothing
            ui.Answer(Of frmIns)(Sub(f)
                                     insurers = f.grdMain.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray
                                     ' Prints the insurance summary, the first of the two jobs
                                     ' counted below.
                                     UiDriver.Click(f.btnPrint)
                                     f.Close()
                                 End Sub)
            Dim paintTotals As String = Nothing
            ui.Answer(Of FrmPaintSummary)(Sub(f)
                                              ' Refinish and body, where 10201 has no painter.
                                              f.rbnBody.Checked = True
                                              UiDriver.MouseUp(f.rbnBody)
                                              ' GetControlFromPosition takes column then row.
                                              ' These are the cells at columns 1 and 4 of row 3,
                                              ' joined by a space.
                                              paintTotals = f.tlpPaint.GetControlFromPosition(1, 3).Text & " " & f.tlpPaint.GetControlFromPosition(4, 3).Text
                                                       UiDriver.Click(f.btnPrint)
                                              f.Close()
                                          End Sub)
            ' Set before either summary opens, so both the insurance and the paint prints fall
            ' after it.
            Dim since = Now.AddSeconds(-1)
            main.tsmViewInsSummary.PerformClick()
            Assert.Contains("Geico", insurers)
            ' 10201's painter is cleared in the loaded table before the paint summary opens, so
            ' the summary sees it without one.
            Crab.oDt.Select("[RO Number] = 10201")(0)("Paint Technician") = ""
            main.tsmViewRefinishSummary.PerformClick()
            ' Two PDFs, each holding one printed form, give 2 images.
            Assert.Equal(2, PrintedImages(since, 2))
            ' All paint counts every RO with its hours: 22.5 + 11.5.
            Assert.Equal("2 34", paintTotals)
            UiDriver.Click(main.btnAll)
            main.tsmViewFilter.PerformClick()
            ' The filter view reports through a message box, which the driver records in Seen by
            ' its title.
            Assert.Contains("MessageBox: obroRa Production (Crab) Current Filter", ui.Seen)
            Dim rowData As String = Nothing
            ' Collects every cell of every row into one string, so the assertions below can find
            ' values from any field.
            ui.Answer(Of DlgRowData)(Sub(f)
                                         rowData = String.Join(" ", f.grdRow.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.FormattedValue))))
                                         UiDriver.Click(f.btnClose)
                                     End Sub)
            ' Makes 10102 the current row, the one that View All Row Data shows.
            main.grdMain.CurrentCell = main.grdMain.Rows(ImportTests.RowOf(main, "10102")).Cells("RO")
            main.tsmViewAllRowData.PerformClick()
            Assert.Contains("Jones", rowData)
            Assert.Contains("2019 TOYO", rowData)
        End Using
    End Sub
End Class
