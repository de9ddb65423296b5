''' <summary>
''' Messages to support and others, from the main window, reaching the stand-ins test.sh starts:
''' texts at the web-API stand-in (its record in WEBAPI_RECORD), mail at the SMTP sink
''' (build/test-mail), uploads at the FTP stand-in (build/test-ftp).
''' </summary>
Public Class MessagesTests
    ''' <summary>
    ''' The mail folder is one level above the test binaries' folder.
    ''' </summary>
    Private Shared ReadOnly MailFolder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "test-mail")

    ''' <summary>
    ''' Only the lines of the WEBAPI_RECORD file that mention api.twilio.com are kept, one for each
    ''' text request.
    ''' </summary>
    Private Shared Function TextsSent() As String()
        Return IO.File.ReadAllLines(Environment.GetEnvironmentVariable("WEBAPI_RECORD")).Where(Function(r) r.Contains("api.twilio.com")).ToArray
    End Function

    ''' <summary>The messages the SMTP sink received after since, once the first has come.</summary>
    Private Shared Function MailSent(since As Date, Optional count As Integer = 1) As String()
        ' FilesWrittenSince finds the .eml files, and each one is returned as its whole text.
        Return PrintTests.FilesWrittenSince(MailFolder, "*.eml", since, count).Select(Function(f) IO.File.ReadAllText(f)).ToArray
    End Function

    <Fact>
    Public Sub TextMessageToSupportIsSentThroughTwilio()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The text for the input box is registered before the menu click that asks for it.
            ui.AnswerInputBox("Text to Support", "The printer is jammed")
            main.tsmSendTextMessageToSupport.PerformClick()
        End Using
        Assert.Contains(TextsSent(), Function(r) r.Contains("The printer is jammed"))
    End Sub

    <Fact>
    Public Sub EmailToSupportReachesTheMailServer()
        ' The start time is set one second early, so a mail written in the same second still
        ' counts.
        Dim since = Now.AddSeconds(-1)
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ui.Answer(Of FrmEmail)(Sub(f)
                                       f.tbxBody.Text = "The grid shows no totals"
                                       UiDriver.Click(f.btnOK)
                                   End Sub)
            main.tsmSendEmailToSupport.PerformClick()
        End Using
        ' Single needs exactly one mail carrying the body.
        Dim mail = MailSent(since).Single(Function(m) m.Contains("The grid shows no totals"))
        Assert.Contains("support@helpdesk.example", mail)
        Assert.Contains("The grid shows no totals", mail)
    End Sub

    <Fact>
    Public Sub ForgottenShopPasswordIsMailedToTheShopContact()
        Dim since = Now.AddSeconds(-1)
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The login form comes up from Set Up. Its password link is raised and then the form
            ' is cancelled.
            ui.Answer(Of FrmLogin)(Sub(f)
                                       UiDriver.Raise(f.llbSendPassword, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.llbSendPassword.Links(0)))
                                       UiDriver.Click(f.Cancel)
                                   End Sub)
            ' FrmOptions opens afterwards; the Shop Settings node is expanded and the form is
            ' closed.
            ui.Answer(Of FrmOptions)(Sub(f)
                                         f.tvwOptions.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Shop Settings").Expand()
                                         f.Close()
                                     End Sub)
            main.tsmSetUp.PerformClick()
        End Using
        Dim mail = MailSent(since).Single(Function(m) m.Contains("Your password on file is:"))
        Assert.Contains("To: pat.tester@example.com", mail)
        ' The text after the password phrase must contain "shop".
        Assert.Contains("shop", mail.Substring(mail.IndexOf("Your password on file is:")))
    End Sub

    <Fact>
    Public Sub ErrorReportsWriteTheirRowsAndTextSupport()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' AddErrorLogString must return True after writing its row.
            Assert.True(Errors.AddErrorLogString("FrmShop/Verify/check for completion", "Error verifying shop info", "Object reference not set", ""))
            ' A query against a table that does not exist fails, and its result goes to
            ' SendSQLError.
            Dim failed = Common.Data.GetSingleValue("SELECT Nothing FROM NoSuchTable")
            Errors.SendSQLError("Load the nothing list", failed, True, False)
        End Using
        ' Ret is converted with ToString because the count may come back as a number.
        Assert.Equal("1", Common.Data.GetSingleValue("SELECT COUNT(*) FROM ErrorLog WHERE Location = 'FrmShop/Verify/check for completion' AND [Error] LIKE '%Object reference not set%'").Ret.ToString)
        Assert.Equal("1", Common.Data.GetSingleValue("SELECT COUNT(*) FROM SQLErrorLog WHERE Location = 'Load the nothing list' AND Query = 'SELECT Nothing FROM NoSuchTable'").Ret.ToString)
        Assert.Contains(TextsSent(), Function(r) r.Contains("FrmShop/Verify/check for completion"))
        Assert.Contains(TextsSent(), Function(r) r.Contains("Load the nothing list"))
    End Sub

    <Fact>
    Public Sub FailedUploadStopsTheText()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The count taken before lets the test check that no new text was sent.
            Dim before = TextsSent().Length
            Dim text As New ClsEmail With {.Body = "With a file that is not there"}
            ' The attachment path points to a file that does not exist in Temp, so the upload
            ' fails.
            text.AttList.Add(IO.Path.Combine(Environment.GetEnvironmentVariable("Temp"), "missing.png"))
            ' Any message box shown by the failure is answered with OK.
            ui.MessageBoxAnswer = DialogResult.OK
            ' TextSupport must return False when the upload fails, and the count below shows that
            ' no text was sent.
            Assert.False(Email.TextSupport(text))
            Assert.Equal(before, TextsSent().Length)
        End Using
    End Sub

    <Fact>
    Public Sub ScreenShotIsUploadedAndItsLinkTexted()
        Dim uploads = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "test-ftp", "textimages")
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            main.SendScreenShotToSupportToolStripMenuItem.PerformClick()
        End Using
        ' Single needs exactly one uploaded png, and the picture must be the size of the primary
        ' screen.
        Dim shot = IO.Directory.GetFiles(uploads, "*.png").Single
        Using picture As New Bitmap(shot)
            Assert.Equal(Screen.PrimaryScreen.Bounds.Size, picture.Size)
        End Using
        ' The text must carry the uploaded file's name under textimages/.
        Assert.Contains(TextsSent(), Function(r) r.Contains("textimages/" & IO.Path.GetFileName(shot)))
    End Sub

    <Fact>
    Public Sub NewUsersVCardIsUploadedAndTextedOnce()
        UseSession()
        ' Giving the user a Shops list and clearing VcardSent makes start-up upload the vCard.
        ' Finally sets Shops back to NULL.
        Common.Data.DoCommand("UPDATE UserPrefCrab SET Shops = '1' WHERE UserID = 1")
        Common.Data.DoCommand("UPDATE Users SET VcardSent = 0 WHERE ID = 1")
        Try
            Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            End Using
        Finally
            Common.Data.DoCommand("UPDATE UserPrefCrab SET Shops = NULL WHERE UserID = 1")
        End Try
        Dim uploads = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "test-ftp", "textimages")
        ' The newest .vcf file by write time is the one this run uploaded.
        Dim card = IO.File.ReadAllText(IO.Directory.GetFiles(uploads, "*.vcf").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last)
        Assert.Contains("FN:Pat Tester", card)
        Assert.Contains("EMAIL;WORK:pat.tester@example.com", card)
        Assert.Contains(TextsSent(), Function(r) r.Contains("New user VCard"))
        ' After sending, VcardSent is set, so later start-ups do not send the card again.
        Assert.True(CBool(Common.Data.GetSingleValue("SELECT VcardSent FROM Users WHERE ID = 1").Ret))
    End Sub

    <Fact>
    Public Sub UnknownShopIsLookedUpInPlacesAndCreated()
        Dim found As String = Nothing
        Dim record = Environment.GetEnvironmentVariable("WEBAPI_RECORD")
        ' Only the request lines after this count belong to this test. The record file may not
        ' exist yet, which counts as zero lines.
        Dim before = If(IO.File.Exists(record), IO.File.ReadAllLines(record).Length, 0)
        Using ui As New UiDriver
            ' Yes to creating a shop for the unknown location, and No to making a contact.
            ui.AnswerMessageBox("Create New Shop", DialogResult.Yes)
            ui.AnswerMessageBox("Create Contact", DialogResult.No)
            ' The user makes themself the shop's contact and gives their title.
            ui.Answer(Of FrmShop)(Sub(f)
                                      found = f.tbxAddress.Text
                                      UiDriver.Click(f.btnUser)
                                      f.tbxTitle.Text = "Owner"
                                      UiDriver.Click(f.btnContinue)
                                      ' If Continue leaves the form open, it is closed so start-up
                                      ' can go on.
                                      If f.Visible Then f.Close()
                                  End Sub)
            ' The export is imported into the new shop.
            Using main = ImportTests.StartAndImport(ui, exportOptions:={"--location", "Lakeside Auto Body", "--name", "Lakeside"})
                Assert.Equal(6, main.grdMain.Rows.Count)
            End Using
        End Using
        ' The address field must already hold the address from the lookup when the form opens.
        Assert.Equal("2200 Lake Shore Drive", found)
        Dim shop = Common.Data.GetSingleRow("SELECT * FROM Shops WHERE CCCLocation = 'Locations: Lakeside Auto Body'").RetRow
        Assert.Equal("Springfield", shop("City"))
        Assert.True(CBool(shop("Active")))
        Assert.True(IsDate(shop("StartDate")))
        ' Created as a prospect (4) and verified in FrmShop again when it is first loaded.
        Assert.Equal(3, CInt(shop("StatusID")))
        ' The export was stored for the new shop.
        Assert.Equal("1", Common.Data.GetSingleValue("SELECT COUNT(*) FROM DataFiles WHERE ShopID = " & shop("ID")).Ret.ToString)
        Dim sent = IO.File.ReadAllLines(record).Skip(before)
        ' A maps.googleapis.com request for the location must be among this test's requests.
        Assert.Contains(sent, Function(r) r.Contains("maps.googleapis.com") AndAlso r.Contains("Lakeside"))
        ' The new shop's FrmShop loads without an error texted to support.
        Assert.DoesNotContain(sent, Function(r) r.Contains("Error at frmShop load"))
    End Sub

    <Fact>
    Public Sub PreviewIsEmailedAsPdfAndAsWebPage()
        Dim since = Now.AddSeconds(-1)
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' The address is given in dlgEmail. FrmEmail then uses btnTo and sends, and the
            ' preview window emails both the PDF and the web page before closing.
            ui.Answer(Of dlgEmail)(Sub(d)
                                       d.tbxAddress.Text = "adjuster@insurer.example"
                                       UiDriver.Click(d.btnOK)
                                   End Sub)
            ui.Answer(Of FrmEmail)(Sub(f)
                                       UiDriver.Click(f.btnTo)
                                       UiDriver.Click(f.btnOK)
                                   End Sub)
            ui.Answer(Of FrmBrowser)(Sub(f)
                                         UiDriver.Click(f.btnEmailPDF)
                                         UiDriver.MouseUp(f.BtnEmailHtm)
                                         UiDriver.Click(f.BtnClose)
                                     End Sub)
            UiDriver.Click(main.btnPreProd)
            ' A right mouse-up on the print button opens the preview of the preproduction report.
            UiDriver.MouseUp(main.btnPrint, MouseButtons.Right)
        End Using
        ' Waits for two mails, one for each format.
        Dim mails = MailSent(since, 2)
        Assert.All(mails, Sub(m) Assert.Contains("adjuster@insurer.example", m))
        Assert.Contains(mails, Function(m) m.Contains(".pdf"))
        Assert.Contains(mails, Function(m) m.Contains("loadfile.htm"))
    End Sub

    <Fact>
    Public Sub RemoteSupportDownloadsAndRunsTheSupportProgram()
        Dim opened = Environment.GetEnvironmentVariable("DESKTOP_OPEN_LOG")
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' A right-click downloads it again.
            UiDriver.Raise(main.llbRemote, "OnMouseClick", New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
            Assert.Contains("MessageBox: obroRa Tech Support", ui.Seen)
        End Using
        ' DESKTOP_OPEN_LOG records the programs launched. The wait allows the download up to 60
        ' seconds.
        ImportTests.WaitFor(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened).Contains("TeamViewerQS started"))
        Assert.Contains("TeamViewerQS started", IO.File.ReadAllText(opened))
        ' The support program must have been downloaded through the web API.
        Assert.Contains(IO.File.ReadAllLines(Environment.GetEnvironmentVariable("WEBAPI_RECORD")), Function(r) r.Contains("/teamviewer/TeamViewerQS.exe"))
    End Sub

    <Fact>
    Public Sub SpeedTestOpensTheBrowserOnTheSpeedTestPage()
        Dim opened = Environment.GetEnvironmentVariable("DESKTOP_OPEN_LOG")
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            main.tsmInternetSpeedTest.PerformClick()
        End Using
        ' The browser start is written to the log, which is polled until it appears.
        ImportTests.WaitFor(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened).Contains("iexplore.exe https://www.speedtest.net/"))
        Assert.Contains("iexplore.exe https://www.speedtest.net/", IO.File.ReadAllText(opened))
    End Sub

    <Fact>
    Public Sub WebPageLinkIsTextedToTheNumberGiven()
        Using ui As New UiDriver, main = ImportTests.StartAndImport(ui)
            ' btnHTML opens FrmWebLinks. Its answer clicks the button whose Tag ends with the
            ' writer page and then closes the form.
            UiDriver.Click(main.btnHTML)
            ui.Answer(Of FrmWebLinks)(Sub(f)
                                          UiDriver.Click(f.TlpLinks.Controls.OfType(Of Button).First(Function(b) CStr(b.Tag).EndsWith("/writer/annwriter.htm")))
                                          f.Close()
                                      End Sub)
            ui.Answer(Of DlgTextTo)(Sub(d)
                                        ' Ten digits are entered, and the text's To number is
                                        ' expected with the +1 prefix.
                                        d.mtbTextNo.Text = "2175550123"
                                        UiDriver.Click(d.btnOK)
                                    End Sub)
            main.SendWebPageLinkViaTextToolStripMenuItem1.PerformClick()
        End Using
        ' The text must carry both the number and the shop's page link.
        Assert.Contains(TextsSent(), Function(r) r.Contains("""To"": ""+12175550123""") AndAlso r.Contains("/shoplists/1/writer/annwriter.htm"))
    End Sub
End Class
