''' <summary>
''' The start-up of My/MyApplication.vb (RunStartUpProcesses, as MyApplication_Startup runs it)
''' against the SQL Server stand-in, with the dialogs answered as a user would.
''' </summary>
Public Class StartupTests
    <Fact>
    Public Sub KnownUserStartsThroughToThePreShopLookups()
        NewWorkstation()
        Using ui As New UiDriver
            ' Signs in as the seeded user.
            SignInAsSeededUser(ui)
            ' A known user gets through the whole start-up, which returns OK.
            Assert.Equal(DialogResult.OK, RunStartUp())
            Assert.Contains("DlgID", ui.Seen)
        End Using
        Assert.Equal("Pat", Crab.oClsUser.FirstName)
        Assert.Equal(1, New ClsRegistry().UID)
        Assert.Equal("support@obrora.example", DirectCast(Common.S.SMTPSupport.Credentials, Net.NetworkCredential).UserName)
        Assert.Equal(18, Crab.oReportTypeDic.Count)
        Assert.Equal(50, Crab.oDt.Columns.Count)
        ' Each start-up increases the user's count of start-ups.
        Assert.True(CInt(Common.Data.GetSingleValue("SELECT Startups FROM UserPrefCrab WHERE UserID = 1").Ret) >= 1)
    End Sub

    <Fact>
    Public Sub NewUserSetsUpAndDecliningTheAgreementStops()
        NewWorkstation()
        Using ui As New UiDriver
            ' Support's code for a new user shows the Skip button, which goes on to the setup.
            ui.Answer(Of DlgID)(Sub(d)
                                    d.tbxID.Text = "3217"
                                    UiDriver.Click(d.BtnContinue)
                                    ' Continue checks the code first; then Skip goes on to the
                                    ' user setup.
                                    UiDriver.Click(d.BtnSkip)
                                End Sub)
            ui.Answer(Of FrmUserSetup)(Sub(f)
                                           f.tbxFirstName.Text = "Lee"
                                           f.tbxLastName.Text = "Newhire"
                                           f.tbxEmail.Text = "lee.newhire@example.com"
                                           f.mtbPhone.Text = "2175550199"
                                           UiDriver.Click(f.btnContinue)
                                       End Sub)
            ' Declining asks "Cancel installation?", answered Yes.
            ui.MessageBoxAnswer = DialogResult.Yes
            ui.Answer(Of FrmAgreement)(Sub(f) UiDriver.Click(f.btnDecline))
            ' Declining the agreement ends the start-up with No.
            Assert.Equal(DialogResult.No, RunStartUp())
            ' Only forms are compared; message-box entries are filtered out.
            Assert.Equal({"DlgID", "FrmUserSetup", "FrmAgreement"}, ui.Seen.Where(Function(s) Not s.StartsWith("MessageBox")).ToArray)
        End Using
        ' The new user is saved and recorded as this workstation's user even though the agreement
        ' was declined.
        Dim row = Common.Data.GetSingleRow("SELECT ID, Agreement FROM Users WHERE Email = 'lee.newhire@example.com'").RetRow
        Assert.False(CBool(row("Agreement")))
        Assert.Equal(CInt(row("ID")), New ClsRegistry().UID)
    End Sub

    <Fact>
    Public Sub UnreachableInternetStopsTheStartUp()
        ' The .invalid top-level domain never resolves, so the connection check fails and the
        ' start-up returns Ignore.
        NewWorkstation(pingHost:="unreachable.invalid")
        Using ui As New UiDriver
            Assert.Equal(DialogResult.Ignore, RunStartUp())
            Assert.Contains("MessageBox: Internet Connection Failure", ui.Seen)
        End Using
    End Sub
End Class
