Imports System.Reflection

''' <summary>
''' The start-up of My/MyApplication.vb (RunStartUpProcesses, as MyApplication_Startup runs it)
''' against the SQL Server stand-in, with the dialogs answered as a user would.
''' </summary>
Public Class StartupTests
    Private Shared Function RunStartUp() As DialogResult
        Dim app As New Global.ProductionReport.My.MyApplication()
        Dim run = GetType(Global.ProductionReport.My.MyApplication).GetMethod("RunStartUpProcesses", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return DirectCast(run.Invoke(app, Nothing), DialogResult)
    End Function

    ''' <summary>What a new process has: no workstation user, and the start-up lookups empty.</summary>
    Private Shared Sub NewWorkstation(Optional pingHost As String = "127.0.0.1")
        Environment.SetEnvironmentVariable("PingHost", pingHost)
        Dim registry As New ClsRegistry
        registry.UID = Nothing
        Crab.oInstUserID = Nothing : Crab.oInstShopID = Nothing : Crab.oInstShops = Nothing : Crab.oInstCompanyID = Nothing
        For Each field In GetType(Crab).GetFields(BindingFlags.Public Or BindingFlags.Static)
            Dim value = field.GetValue(Nothing)
            If TypeOf value Is IDictionary Then DirectCast(value, IDictionary).Clear()
            If TypeOf value Is IList AndAlso Not TypeOf value Is Array Then DirectCast(value, IList).Clear()
        Next
        Crab.oDt = New DataTable
    End Sub

    <Fact>
    Public Sub KnownUserStartsThroughToThePreShopLookups()
        NewWorkstation()
        Using ui As New UiDriver
            ui.Answer(Of DlgID)(Sub(d)
                                    d.tbxID.Text = "U1"
                                    UiDriver.Click(d.BtnContinue)
                                End Sub)
            Assert.Equal(DialogResult.OK, RunStartUp())
            Assert.Contains("DlgID", ui.Seen)
        End Using
        Assert.Equal("Pat", Crab.oClsUser.FirstName)
        Assert.Equal(1, New ClsRegistry().UID)
        Assert.Equal("support@obrora.example", DirectCast(Common.S.SMTPSupport.Credentials, Net.NetworkCredential).UserName)
        Assert.Equal(18, Crab.oReportTypeDic.Count)
        Assert.Equal(50, Crab.oDt.Columns.Count)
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
            Assert.Equal(DialogResult.No, RunStartUp())
            Assert.Equal({"DlgID", "FrmUserSetup", "FrmAgreement"}, ui.Seen.Where(Function(s) Not s.StartsWith("MessageBox")).ToArray)
        End Using
        Dim row = Common.Data.GetSingleRow("SELECT ID, Agreement FROM Users WHERE Email = 'lee.newhire@example.com'").RetRow
        Assert.False(CBool(row("Agreement")))
        Assert.Equal(CInt(row("ID")), New ClsRegistry().UID)
    End Sub

    <Fact>
    Public Sub UnreachableInternetStopsTheStartUp()
        NewWorkstation(pingHost:="unreachable.invalid")
        Using ui As New UiDriver
            Assert.Equal(DialogResult.Ignore, RunStartUp())
            Assert.Contains("MessageBox: Internet Connection Failure", ui.Seen)
        End Using
    End Sub
End Class
