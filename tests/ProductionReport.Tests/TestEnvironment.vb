Imports System.Reflection

''' <summary>
''' What the program's start-up sets before the code under test runs: the session (connection
''' string) and, for code that works on a shop, the seeded shop of the SQL Server stand-in that
''' test.sh starts.
''' </summary>
Public Module TestEnvironment
    Public Sub UseSession()
        If Common.S Is Nothing Then Common.S = New ClsSession
    End Sub

    Public Sub UseSeededShop()
        UseSession()
        If Common.oClsShop Is Nothing Then Common.oClsShop = New ClsShop(1)
    End Sub

    ''' <summary>Runs My/MyApplication's start-up as MyApplication_Startup does.</summary>
    Public Function RunStartUp() As DialogResult
        Dim app As New Global.ProductionReport.My.MyApplication()
        Dim run = GetType(Global.ProductionReport.My.MyApplication).GetMethod("RunStartUpProcesses", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return DirectCast(run.Invoke(app, Nothing), DialogResult)
    End Function

    ''' <summary>What a new process has: no workstation user, and the start-up lookups empty.</summary>
    Public Sub NewWorkstation(Optional pingHost As String = "127.0.0.1")
        Environment.SetEnvironmentVariable("PingHost", pingHost)
        Dim registry As New ClsRegistry
        registry.UID = Nothing
        Crab.oInstUserID = Nothing : Crab.oInstShopID = Nothing : Crab.oInstShops = Nothing : Crab.oInstCompanyID = Nothing
        For Each field In GetType(Crab).GetFields(BindingFlags.Public Or BindingFlags.Static)
            ' The generic lists and dictionaries the start-up fills (not the DataView, an IList too).
            Dim value = field.GetValue(Nothing)
            If value Is Nothing OrElse Not value.GetType.IsGenericType Then Continue For
            If TypeOf value Is IDictionary Then DirectCast(value, IDictionary).Clear()
            If TypeOf value Is IList Then DirectCast(value, IList).Clear()
        Next
        Common.IPListDic.Clear()
        GetType(CheckNewOrUpdate).GetField("oShopID", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, 0S)
        Crab.oDt = New DataTable
        Common.oClsShop = Nothing : Common.oClsCo = Nothing : Common.oClsShopProg = Nothing : Common.oShopsDT = Nothing
        Crab.oClsProd = Nothing : Crab.oClsSublet = Nothing : Crab.oClsUser = Nothing : Crab.oClsUserPref = Nothing
        Crab.ActiveReport = Nothing : Crab.oFileSpec = Nothing : Crab.Info = Nothing
    End Sub

    ''' <summary>The user signs in as U1 at the workstation question.</summary>
    Public Sub SignInAsSeededUser(ui As UiDriver)
        ui.Answer(Of DlgID)(Sub(d)
                                d.tbxID.Text = "U1"
                                UiDriver.Click(d.BtnContinue)
                            End Sub)
    End Sub
End Module
