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
End Module
