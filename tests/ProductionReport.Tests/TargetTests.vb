''' <summary>
''' The Target date calculator (FrmTarget), opened from the main grid's Target button for an RO
''' of the export.
''' </summary>
Public Class TargetTests
    ''' <summary>Opens the calculator for ro, lets act work in it, and waits for it to close.</summary>
    Private Shared Sub OpenTarget(ui As UiDriver, main As FrmMain, ro As String, act As Action(Of FrmTarget))
        main.grdMain.CurrentCell = main.grdMain.Rows(ImportTests.RowOf(main, ro)).Cells("RO")
        ui.Answer(Of FrmTarget)(Sub(f) AfterLoad(f, act))
        UiDriver.MouseUp(main.btnTarget)
    End Sub

    ''' <summary>
    ''' Visible already while it loads, a form runs act once its grid is filled: a message box of
    ''' its Load runs the messages, so the act is tried again on a timer of its own until that box
    ''' returns (a timer, so that the driver's timer, which answers the box, gets its turns too).
    ''' </summary>
    Private Shared Sub AfterLoad(f As FrmTarget, act As Action(Of FrmTarget))
        If f.grdEst.Rows.Count = 0 Then
            Dim retry As New Timer With {.Interval = 100}
            AddHandler retry.Tick, Sub()
                                       retry.Dispose()
                                       AfterLoad(f, act)
                                   End Sub
            retry.Start()
            Return
        End If
        act(f)
        If f.Visible Then f.Close()
    End Sub

    <Fact>
    Public Sub TargetIsCalculatedSavedAndShownAgain()
        Dim shown As String = Nothing, note As String = Nothing
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' 22.5 hours at the default 4 hours a day round up to 6 days, from Friday 11/20/2026
            ' past two weekends and Thanksgiving.
            OpenTarget(ui, main, "10101", Sub(f)
                                              f.calStart.SetDate(#11/20/2026#)
                                              shown = f.lblCustomerDate.Text
                                              f.rbnPerson.Checked = True
                                              f.tbxNameOrAddress.Text = "Jo Adjuster"
                                              f.tbxEstLines.Text = "1-40"
                                              UiDriver.Click(f.btnNote)
                                              note = f.tbxNote.Text
                                              UiDriver.Click(f.btnSave)
                                          End Sub)
            Assert.Equal("Customer Date - 12/1", shown)
            Assert.Contains("Spoke to Jo Adjuster in person.", note)
            Assert.Contains("target date: 12/1/2026.", note)
            Assert.Contains("Skipped holidays: Thanksgiving", note)
            Assert.Equal(note, Clipboard.GetText)
            OpenTarget(ui, main, "10101", Sub(f) shown = f.lblCustomerDate.Text & "|" & f.grdEst.Rows(0).Cells("Level").Value)
            Assert.Equal("Customer Date - 12/1|Original Estimate", shown)
        End Using
        Dim saved = Common.Data.GetSingleRow("SELECT * FROM Targets WHERE ShopID = 1 AND RONo = 10101").RetRow
        Assert.Equal(#11/20/2026#, CDate(saved("Start")))
        Assert.Equal(4D, CDec(saved("HPDCust")))
    End Sub

    <Fact>
    Public Sub RoundUpFirstDayAndTheProfilesHolidaysMoveTheDate()
        Dim dates As New List(Of String)
        Dim shownAfter = Sub(f As FrmTarget, change As Action)
                             change()
                             dates.Add(f.lblCustomerDate.Text.Replace("Customer Date - ", ""))
                         End Sub
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' 9.5 hours at 4 a day: 2.375 days, 3 rounded up, 2 rounded.
            OpenTarget(ui, main, "10103", Sub(f)
                                              shownAfter(f, Sub() f.calStart.SetDate(#11/2/2026#))
                                              shownAfter(f, Sub()
                                                                f.chkInclToday.Checked = True
                                                                UiDriver.MouseUp(f.chkInclToday)
                                                            End Sub)
                                              shownAfter(f, Sub()
                                                                f.chkRound.Checked = False
                                                                UiDriver.MouseUp(f.chkRound)
                                                            End Sub)
                                              shownAfter(f, Sub() f.calStart.SetDate(#11/9/2026#))
                                          End Sub)
            ' Veterans Day (Wednesday 11/11) is skipped once the payee's profile lists it.
            Common.Data.DoCommand("UPDATE InsCos SET Vet = 1 WHERE ShopID = 1 AND Company = 'PROGRESSIVE'")

            OpenTarget(ui, main, "10103", Sub(f) shownAfter(f, Sub() f.calStart.SetDate(#11/9/2026#)))
            ' Labor Day (Monday 9/7) is skipped from a start in September before it, Thursday 9/3.
            Common.Data.DoCommand("UPDATE InsCos SET Labor = 1 WHERE ShopID = 1 AND Company = 'PROGRESSIVE'")
            OpenTarget(ui, main, "10103", Sub(f) shownAfter(f, Sub() f.calStart.SetDate(#9/3/2026#)))
        End Using
        Assert.Equal({"11/5", "11/4", "11/3", "11/10", "11/13", "9/9"}, dates)
    End Sub

    <Fact>
    Public Sub ChangedROHoursAreAddedAsASupplement()
        Dim levels As String() = Nothing
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            OpenTarget(ui, main, "10102", Sub(f)
                                              f.rbnPerson.Checked = True
                                              f.tbxNameOrAddress.Text = "Jo Adjuster"
                                              f.tbxEstLines.Text = "1-20"
                                              UiDriver.Click(f.btnSave)
                                          End Sub)
            ' The target was saved when the estimate had 10 of its 14 hours.
            Common.Data.DoCommand("UPDATE Targets SET Hours = 10 WHERE ShopID = 1 AND RONo = 10102")
            ui.AnswerMessageBox("Target Date Calculator", DialogResult.Yes)
            OpenTarget(ui, main, "10102", Sub(f) levels = f.grdEst.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells("Level").Value} {r.Cells("Hours").Value}").ToArray)
        End Using
        Assert.Equal({"Original Estimate 10", "Supplement 1 4", "Totals 14"}, levels)
        Assert.Equal("4", Common.Data.GetSingleValue("SELECT Hours FROM Targets WHERE ShopID = 1 AND RONo = 10102 AND Level = 1").Ret.ToString)
    End Sub

    <Fact>
    Public Sub NoteIsViewedAndPrintedFromTheBrowser()
        Dim shown As String = Nothing
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            PrintTests.ChoosePdfPrinter(ui, main)
            ui.Answer(Of FrmBrowser)(Sub(f)
                                         ImportTests.WaitFor(Function() PrintTests.PageText(f.WebView1).Contains("Jo Adjuster"))
                                         shown = PrintTests.PageText(f.WebView1)
                                         UiDriver.Click(f.btnPrint)
                                         UiDriver.Click(f.BtnClose)
                                     End Sub)
            Dim since = Now.AddSeconds(-1)
            OpenTarget(ui, main, "10105", Sub(f)
                                              f.rbnPerson.Checked = True
                                              f.tbxNameOrAddress.Text = "Jo Adjuster"
                                              UiDriver.Click(f.btnPrint)
                                          End Sub)
            Assert.Contains("10105", shown)
            Assert.Contains("Spoke to Jo Adjuster in person.", PrintTests.PrintedText(since))
        End Using
    End Sub
End Class
