Imports System.Data.SqlClient

''' <summary>
''' CLS_Data against the SQL Server stand-in, and the T-SQL forms the program sends, each through
''' the method that sends it.
''' </summary>
Public Class DataTests
    ''' <summary>
    ''' Each test begins on the seeded shop.
    ''' </summary>
    Public Sub New()
        UseSeededShop()
    End Sub

    <Fact>
    Public Sub ReadsResultSetsRowsValuesAndBinary()
        Dim data As New CLS_Data
        ' Two statements separated by a semicolon come back as two tables in one DataSet.
        Dim sets = data.GetData("SELECT ShopName FROM Shops WHERE ID = 1; SELECT ID, Name FROM ReportTypes WHERE ID < 3 ORDER BY ID")
        Assert.False(sets.ErrorFound, sets.ErrorInfo)
        Assert.Equal(2, sets.RetData.Tables.Count)
        Assert.Equal("Main Street", sets.RetData.Tables(0).Rows(0)("ShopName"))
        ' The ID column comes back as Byte, the .NET type that SqlClient uses for tinyint.
        Assert.Equal(GetType(Byte), sets.RetData.Tables(1).Columns("ID").DataType)
        ' ID < 3 returns three rows, so IDs 0, 1 and 2 all exist.
        Assert.Equal(3, sets.RetData.Tables(1).Rows.Count)

        ' The three-part name [obroRaDB].[dbo].[Users] reaches the same table as the plain name.
        Dim row = data.GetSingleRow("SELECT * FROM [obroRaDB].[dbo].[Users] WHERE ID = 1")
        Assert.Equal("Pat", row.RetRow("FirstName"))
        Assert.True(CBool(row.RetRow("Agreement")))

        ' IsNothing is True both for a NULL column value and, on the next line, for a query that
        ' returns no row.
        Assert.True(data.GetSingleValue("SELECT LastProdPurgeDate FROM Shops WHERE ID = 1").IsNothing)
        Assert.True(data.GetSingleValue("SELECT ID FROM Shops WHERE ID = 999").IsNothing)
        Assert.Equal("Main Street", data.GetSingleValue("SELECT ShopName FROM obroRaDB.dbo.Shops WHERE ID = 1").Ret)

        Using cmd As New SqlCommand("INSERT INTO ROData (ShopID, RO, Image) VALUES (@ShopID, @RO, @Image)")
            cmd.Parameters.AddWithValue("@ShopID", 1)
            cmd.Parameters.AddWithValue("@RO", 900001L)
            cmd.Parameters.AddWithValue("@Image", New Byte() {137, 80, 78, 71})
            ' UpsertCommand runs a caller-built parameterized command and returns True when it
            ' succeeds.
            Assert.True(data.UpsertCommand(cmd))
        End Using
        ' The byte array read back must equal the inserted one element by element.
        Assert.Equal(New Byte() {137, 80, 78, 71}, data.GetSingleArray("SELECT Image FROM ROData WHERE ShopID = 1 AND RO = 900001").Img)
    End Sub

    <Fact>
    Public Sub CommandsCountRowsAndReportErrors()
        Dim data As New CLS_Data
        data.DoCommand("INSERT INTO InsAlias (Name, Alias) VALUES ('TEST MUTUAL', 'Test Mutual')")
        data.DoCommand("INSERT INTO InsAlias (Name, Alias) VALUES ('TEST MUTUAL INS', 'Test Mutual')")
        ' Both inserted rows have the alias 'Test Mutual', so the UPDATE affects 2 rows, and the
        ' count is returned as text.
        Assert.Equal("2", data.DoCommand("UPDATE InsAlias SET Alias = 'Mutual' WHERE Alias = 'Test Mutual'").Ret)
        ' A failed statement doesn't throw; ErrorFound is set and ErrorInfo carries the server's
        ' message, which names the table.
        Dim failed = data.DoCommand("UPDATE NoSuchTable SET X = 1")
        Assert.True(failed.ErrorFound)
        Assert.Contains("NoSuchTable", failed.ErrorInfo)
        Assert.True(data.GetData("SELECT * FROM NoSuchTable").ErrorFound)
    End Sub

    <Fact>
    Public Sub ProgramStatementsRunOnTheStandIn()
        ' INSERT ... SELECT NEWID = SCOPE_IDENTITY() gives the new row's ID.
        Dim tracker As New ClsTracker
        ' InsertNew leaves the new ID in the shared Common.ret, so it must be read before any
        ' other call overwrites it.
        Assert.True(tracker.InsertNew("Body"))
        Dim newID As String = Common.ret.Ret
        Assert.Equal("Body", Common.Data.GetSingleValue("SELECT Phase FROM Tracker WHERE ID = " & newID).Ret)

        ' DELETE t WHERE, then the INSERT with dates written in the current culture.
        Dim ro As New ClsRO.ROData With {.RO = 900002, .Note = "Call owner", .Time = New Date(2026, 12, 14, 15, 30, 0)}
        ClsRO.UpsertROData(ro)
        ro.Note = "Owner called"
        ' The second upsert for the same RO replaces the first, so only one row remains.
        ClsRO.UpsertROData(ro)
        Dim rows = Common.Data.GetData("SELECT Note, [Time] FROM ROData WHERE ShopID = 1 AND RO = 900002").RetData.Tables(0)
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("Owner called", rows.Rows(0)("Note"))
        ' The stored time comes back to the same minute.
        Assert.Equal(New Date(2026, 12, 14, 15, 30, 0), rows.Rows(0)("Time"))

        ' Use [obroRaDB] before the statement, and 'True' into a bit column.
        Dim user As New ClsUser(1)
        ' Setting the property writes straight to the database, and the bit column reads back as
        ' "True".
        user.VcardSent = True
        Assert.Equal("True", Common.Data.GetSingleValue("SELECT VcardSent FROM Users WHERE ID = 1").Ret)
    End Sub
End Class
