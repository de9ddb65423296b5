Imports System.IO
Imports System.Xml

Module CheckNewOrUpdate
    ''' <summary>
    ''' Carries the outcome of one CheckAndUpdate run. Success turns False on any caught failure,
    ''' Cancel marks a file the user must fix (missing columns), and the error title and message are
    ''' what CheckAndUpdate emails to support when the message is not empty.
    ''' </summary>
    Private Class ProcessResult
        Property Success As Boolean = True
        Property OK As Boolean = False
        Property Update As Boolean = False
        Property ErrorTitle As String = String.Empty
        Property ErrorMessage As String = String.Empty
        Property IssueMessage As String = String.Empty
        Property Cancel As Boolean = False
    End Class

    ''' <summary>
    ''' Shared by every step in the module; each step records its failure here instead of throwing.
    ''' InitializeVariables replaces it at the start of each CheckAndUpdate, so an error from an
    ''' earlier run never carries over.
    ''' </summary>
    Private oRslt As New ProcessResult
#Region "File Interaction"
    ''' <summary>
    ''' Holds every matched export file paired with its last write time, newest first after
    ''' SearchForNewFiles sorts it. The same list is handed to CleanupFiles, so every file listed
    ''' here is deleted, not only the newest.
    ''' </summary>
    Private SortedfileList As List(Of KeyValuePair(Of Date, String)) = New List(Of KeyValuePair(Of Date, String))()
    ''' <summary>
    ''' The newest entry of SortedfileList. A default pair has Date.MinValue as its key, which
    ''' callers read as "no file found".
    ''' </summary>
    Private oKVP As KeyValuePair(Of Date, String)
    Private oFileList As List(Of String)
    ''' <summary>
    ''' Snapshot of oFileSpec taken when the run starts. Every failure path puts it back, so a bad
    ''' file leaves the previously loaded data in place.
    ''' </summary>
    Private oStartFileSpec As FileSpec
    Private oShopID As Short

    Private Function ConfirmDatabaseUpdate() As Boolean
        ' The default button is No (Button2), so pressing Enter does not write to the database.
        Dim result As DialogResult = MessageBox.Show("Upsert to db?", "Upsert to db", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        Return result = DialogResult.Yes
    End Function

    ''' <summary>
    ''' Shows and emails the result only when something needs attention. An OK or cancelled run
    ''' exits silently; otherwise a failure, or the ViewFileStatus setting, triggers both a support
    ''' email and a warning box built from the same message.
    ''' </summary>
    Private Sub HandleFileUpdateResult()
        If oRslt.OK Then
            Exit Sub
        End If

        If oRslt.Cancel Then
            Exit Sub
        End If

        If S.ViewFileStatus Or Not oRslt.Success Then

            Dim oMsg = $"Error: {oRslt.ErrorTitle}{vbCrLf}Details: {oRslt.ErrorMessage}"
            Dim oEmail As New ClsEmail With {
                .Body = "Process: Check for file updates " & vbCrLf & oMsg
            }
            Email.TextSupport(oEmail)
            MessageBox.Show(oMsg, oRslt.ErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Resets all module-level state so that lists, flags and indexes from a previous file do not
    ''' leak into this run. It must run before any search, because the searches and the row builders
    ''' only append to these collections.
    ''' </summary>
    Private Sub InitializeVariables()
        ' Initialize variables
        oStartFileSpec = oFileSpec
        SortedfileList.Clear()
        oKVP = New KeyValuePair(Of Date, String)
        oRslt = New ProcessResult
        Info = New FileInformation
        admindata = New List(Of String)
        headers = New List(Of String)
        oRowList = New List(Of String)
        XLCol = New List(Of String)
        oInvalidROList = New List(Of String)
        oMissingPhases.Clear()
        oExpress = False
        oWarranty = False
        oROIndex = 0
        oPhaseIndex = 0
        nsmgr = Nothing
        rowNodes = Nothing
    End Sub

    ''' <summary>
    ''' Tries the sources in a fixed order: a new crab export, then a production schedule export,
    ''' then the database copy. The first search that returns True ends the chain. The result means
    ''' only that some file spec is loaded, either the new one or the one restored from
    ''' oStartFileSpec.
    ''' </summary>
    Public Function CheckAndUpdate() As Boolean
        ' Initialize variables
        InitializeVariables()
        If SearchImportCrabReport() Then GoTo Exit_CheckAndUpdate
        If SearchProdScheduleReport() Then GoTo Exit_CheckAndUpdate
        If SearchDB() Then GoTo Exit_CheckAndUpdate
Exit_CheckAndUpdate:
        ' Steps that handle their own error (such as a failed crab verify) clear ErrorMessage
        ' first, so only errors left unhandled are emailed here.
        If Not String.IsNullOrEmpty(oRslt.ErrorMessage) Then
            Email.TextSupport(New ClsEmail With {
                .Body = oRslt.ErrorTitle & vbCrLf & oRslt.ErrorMessage
            })
        End If
        ' Returns True even when every search failed, as long as an earlier file spec was
        ' restored.
        Return Not oFileSpec Is Nothing
    End Function

    ''' <summary>
    ''' Returns True only when a new export was parsed, stored and loaded into the table. Every
    ''' failure restores the previous file spec and returns False, so CheckAndUpdate goes on to the
    ''' next source.
    ''' </summary>
    Private Function SearchImportCrabReport() As Boolean
        SearchForNewFiles("*Crab*_Report.xls")
        ' SearchForNewFiles leaves oKVP at its default when nothing matches or the search throws,
        ' so a MinValue key means there is nothing to import.
        If oKVP.Key = DateTime.MinValue Then
            Return False
        End If

        ' Save new file (import file from CCC)
        oFileSpec = New FileSpec With {
            .WriteDate = oKVP.Key,
            .Type = "CCC",
            .XML = File.ReadAllText(oKVP.Value)
            }

        ' Clears the last check time, since fresh data has just arrived.
        S.LastRODataCheck = Nothing
        ' The file text was read into oFileSpec above, so deleting the source files here loses
        ' nothing. Admin machines keep the files, so the same export can be reloaded.
        If Not S.IsAdmin Then CleanupFiles(SortedfileList)

        ' VerifyXML parses the text and fills Info from the header rows. On failure the user sees
        ' oRslt.ErrorMessage in the dialog.
        If Not VerifyXML(oFileSpec) Then

            Using oMsg As New obroRaMsg("Process Error", "Process of reading the CCC export file failed due to the following:", oRslt.ErrorMessage, "Process will continue to load the latest saved file, if available. Please export the crab file again to updata data." & nl & "All error data has been sent to support.", "OK", "E")
                oMsg.ShowDialog()
            End Using
            ' Clearing the error here stops CheckAndUpdate from emailing it a second time.
            ' Returning False lets the chain fall back to the production report and the database.
            oRslt.ErrorTitle = String.Empty
            oRslt.ErrorMessage = String.Empty
            'reset info object and filespec
            Info = Nothing
            oFileSpec = oStartFileSpec
            Return False
        End If

        If Not ValidateAndSetupShop() Then
            oFileSpec = oStartFileSpec
            Return False
        End If

        ' Info.ShopID was set by ValidateAndSetupShop, either from the lookup query or from
        ' CreateNewShop.
        oFileSpec.ShopID = Info.ShopID

        ' A shop just created from the export has no ID yet in oClsShop, which counts as another shop.
        If oClsShop Is Nothing OrElse Not oClsShop.ID.Equals(Info.ShopID) Then
            oClsShop = New ClsShop(Info.ShopID)
            oClsProd = New ClsProdSettings
            ' Takes the location text from the export only when the loaded shop has none stored,
            ' so an existing stored value is never overwritten.
            If String.IsNullOrEmpty(oClsShop.CCCLocation) Then oClsShop.CCCLocation = Info.Locations
        End If

        ' LoadData also stores the export in DataFiles, because this spec's type is the import
        ' type. If LoadData fails, the function ends without a Return and yields False.
        If LoadData() Then
            BuildTitle()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Writes the current export into DataFiles as the one row for its shop. Declining the admin
    ''' prompt returns True, so the load counts as successful without touching the database.
    ''' </summary>
    Private Function SaveToDatabase() As Boolean
        Try
            If S.IsAdmin Or S.DevCPU Then
                If Not ConfirmDatabaseUpdate() Then
                    Return True
                End If
            End If

            ' The row count decides the statement. For example, 0 rows gives an INSERT, 1 gives an
            ' UPDATE of that row, and 3 deletes all three and then inserts one.
            Dim count = GetExistingFileCount()
            Dim query = BuildUpsertQuery(count)

            ' ret is module-level state from outside this file, so it holds the last command
            ' result until the next Data call replaces it.
            ret = Data.DoCommand(query)
            If ret.ErrorFound Then
                SendFatal("SaveFileToDatabase", ret.ErrorInfo)
                Return False
            End If

            Return True
        Catch ex As Exception
            SendFatal("SaveFileToDatabase", ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A result that is not numeric (no value, or a failed query) counts as 0 rows, which leads to
    ''' an INSERT.
    ''' </summary>
    Private Function GetExistingFileCount() As Integer
        Try
            Dim existingFiles = Data.GetSingleValue($"SELECT COUNT(*) FROM DataFiles WHERE ShopID = {oFileSpec.ShopID}")
            Return If(IsNumeric(existingFiles.Ret), existingFiles.Ret, 0)
        Catch ex As Exception
            SendFatal("GetExistingFileCount", ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' All three branches store the same values; the file type is always ".xml". On an exception
    ''' the empty string goes back to SaveToDatabase, which still passes it to DoCommand.
    ''' </summary>
    Private Function BuildUpsertQuery(existingCount As Integer) As String
        Try
            Select Case existingCount
                Case 0 ' New file
                    Return "INSERT INTO DataFiles (ShopID, FileDate, FileType, DataStr) " &
                           $"VALUES ({oFileSpec.ShopID}, {WQ(oFileSpec.WriteDate)}, {WQ(".xml")}, {WQ(oFileSpec.XML)})"
                Case 1 ' Update existing file
                    Return "UPDATE DataFiles SET " &
                           $"FileDate = {WQ(oFileSpec.WriteDate)}, " &
                           $"FileType = {WQ(".xml")}, " &
                           $"DataStr = {WQ(oFileSpec.XML)} " &
                           $"WHERE ShopID = {oFileSpec.ShopID}"
                Case Else
                    ' This runs immediately while the query is being built, before SaveToDatabase
                    ' executes the INSERT that follows.
                    Data.DoCommand($"DELETE FROM DataFiles WHERE ShopID = {oFileSpec.ShopID}")
                    Email.TextSupport(New ClsEmail With {
                    .Body = "Multiple files in DataFiles exist. Deleted all and created new. Self repaired."
                        })
                    Return "INSERT INTO DataFiles (ShopID, FileDate, FileType, DataStr) " &
                           $"VALUES ({oFileSpec.ShopID}, {WQ(oFileSpec.WriteDate)}, {WQ(".xml")}, {WQ(oFileSpec.XML)})"
            End Select
        Catch ex As Exception
            SendFatal("BuildUpsertQuery", ex.Message)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Loads a production schedule export only as a trigger. Once the file identifies a shop, the
    ''' data actually loaded comes from that shop's database copy. Unlike the crab path, a failed
    ''' verify or shop setup returns True, which ends CheckAndUpdate's chain without trying SearchDB
    ''' again.
    ''' </summary>
    Private Function SearchProdScheduleReport() As Boolean
        'if multishop, not prod report can be loaded as the file must come from CCC
        If String.IsNullOrEmpty(oClsUserPref.Shops) Then
            SearchForNewFiles("Production*_Report.xls")
            ' A MinValue key means no matching file, so the chain goes on to SearchDB.
            If oKVP.Key = DateTime.MinValue Then
                Return False
            End If

            oFileSpec = New FileSpec With {
            .WriteDate = oKVP.Key,
            .Type = "New",
            .XML = File.ReadAllText(oKVP.Value)
            }
            ' The file text is already in oFileSpec, so non-admin machines delete the source files
            ' before they are parsed.
            If Not S.IsAdmin Then CleanupFiles(SortedfileList)
            If Not VerifyXML(oFileSpec) Then
                'no data found or load fail
                oFileSpec = oStartFileSpec
                Return True
            End If
            If Not ValidateAndSetupShop() Then
                oFileSpec = oStartFileSpec
                Return True
            End If

            oFileSpec.ShopID = Info.ShopID
            ' oInstShopID drives GetDB's choice of shop, so setting it here makes SearchDB fetch
            ' this shop's stored file.
            oInstShopID = Info.ShopID
            ' The shop is always reloaded here, unlike the crab path, which reloads only when the
            ' ID differs.
            oClsShop = New ClsShop(Info.ShopID)
            oClsProd = New ClsProdSettings
            If String.IsNullOrEmpty(oClsShop.CCCLocation) Then oClsShop.CCCLocation = Info.Locations
            'reset write date so most recent file retrieved from the db
            'in case latest search query of new files is the wrong; eg, person exports ccc data in the eveing before queries ran
            'does not matter if user or admin, both pass through this code
            oFileSpec.WriteDate = Nothing
            ' With WriteDate cleared, GetDB drops its date filter and returns the shop's stored
            ' row whatever its date. Because that spec has the db type, LoadData does not save it
            ' back.
            If SearchDB() Then Return True
            oFileSpec = oStartFileSpec
            ' When the user has shops configured, the If block is skipped and the function returns
            ' its default False.
            Return False
        End If

    End Function

    ''' <summary>
    ''' Loads the shop's stored file when GetDB finds one. Only a spec of db type goes through
    ''' VerifyXML and LoadData here, so a file found on disk is never saved again by this path.
    ''' </summary>
    Private Function SearchDB() As Boolean
        ' If not done, check if newer file exists in db
        If Not GetDB() Then
            Return False
        End If
        ' Load new file or db file
        If oFileSpec?.Type = "db" Then
            'run data check inside validate
            If Not VerifyXML(oFileSpec) Then
                oFileSpec = oStartFileSpec
                Return False
            End If
        Else
            Return False
        End If

        ' A shop that is not loaded counts as a mismatch, so a settings object is always created
        ' before LoadData, which needs oClsProd for alias and phase lookups.
        If If(Not oClsShop Is Nothing, oClsShop.ID <> oFileSpec.ShopID, True) Then
            'this happens after a shop is created and saved to the db and we need to reload the settings with info
            oClsShop = New ClsShop(oFileSpec.ShopID)
            oClsProd = New ClsProdSettings
        End If
        ' Without a successful LoadData the function ends and returns its default False.
        If LoadData() Then
            BuildTitle()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Picks the shop ID and fetches that shop's DataFiles row. Returns True only when a non-empty
    ''' data string was found, and then it replaces oFileSpec with a db-type spec.
    ''' </summary>
    Private Function GetDB() As Boolean
        ' Uses the shop ID set by the production report path when there is one; otherwise it falls
        ' back to the shop already loaded.
        If Not IsNumeric(oInstShopID) Then
            If Not oClsShop Is Nothing Then
                oShopID = oClsShop.ID
            Else
                'shop not installed
            End If
        Else
            oShopID = oInstShopID
        End If
        'get data file from db
        If IsNumeric(oShopID) Then
            ' When the current spec has a date, only a row written later than it is returned, so
            ' an up-to-date local copy is not reloaded. With no date, any stored row for the shop
            ' qualifies.
            ret = Data.GetSingleRow($"SELECT FileDate,DataStr FROM DataFiles WHERE ShopID = {oShopID}" & If(IsDate(oFileSpec?.WriteDate), " AND FileDate > " & WQ(oFileSpec.WriteDate.Value), ""))
            'create a new file spec but don't save it to db. It's already there
            If Not ret.IsNothing Then
                ' An existing row with an empty data string is treated as an error that
                ' CheckAndUpdate will email.
                If ret.RetRow("DataStr").ToString = "" Then
                    oRslt.ErrorTitle = "Data Missing"
                    oRslt.ErrorMessage = "No data string returned from database"
                    Return False
                Else
                    'data found
                    oFileSpec = New FileSpec With {
                        .Type = "db",
                        .WriteDate = ret.RetRow("FileDate"),
                        .ShopID = oShopID,
                        .XML = ret.RetRow("DataStr")
                    }
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Finds the newest file matching oPattern in the top level of up to three kinds of location:
    ''' the Documents folder under each OneDrive* folder of the user profile, the admin-set user
    ''' document path, and the production path. It fills SortedfileList and oKVP. Any exception is
    ''' recorded in oRslt and leaves oKVP at its default.
    ''' </summary>
    Private Sub SearchForNewFiles(oPattern As String)
        'gets latest file based on xml.
        Dim oAllFileList As New List(Of String)
        ' Both outputs are reset first, so a search that finds nothing cannot return a file from
        ' an earlier search.
        SortedfileList.Clear()
        oKVP = New KeyValuePair(Of Date, String)
        Try
            ' Collect directories in the parent directory
            Dim parentDirs As New List(Of String)
            parentDirs.AddRange(Directory.GetDirectories(S.UserProfile, "OneDrive*").ToList)
            Dim oODPC As New List(Of String)
            ' Iterate over the parent directories
            For Each parentDir As String In parentDirs
                ' Check if "My Documents" exists in the parent directory
                Dim myDocuments As String = Path.Combine(parentDir, "Documents")
                If Directory.Exists(myDocuments) Then
                    ' Get the list of new files in "My Documents" directory
                    oAllFileList.AddRange(Directory.GetFiles(myDocuments, oPattern, SearchOption.TopDirectoryOnly))
                End If
            Next
            'Get files in user document path if admin has set user document path
            If Not String.IsNullOrEmpty(S.UserDocPath) Then
                If My.Computer.FileSystem.DirectoryExists(S.UserDocPath) Then
                    oAllFileList.AddRange(Directory.GetFiles(S.UserDocPath, oPattern, SearchOption.TopDirectoryOnly))
                End If
            End If

            'get files in production path
            If Not String.IsNullOrEmpty(oReg.oProdPath) Then
                If My.Computer.FileSystem.DirectoryExists(oReg.oProdPath) Then
                    oAllFileList.AddRange(Directory.GetFiles(oReg.oProdPath, oPattern, SearchOption.TopDirectoryOnly))
                Else
                    ' A production path that no longer exists is cleared from the stored settings,
                    ' so later runs skip it.
                    oReg.ProdPath = Nothing
                End If
            End If

            ' The same folder can be reached through more than one source, so duplicate paths are
            ' removed before dating them.
            oAllFileList = oAllFileList.Distinct.ToList
            If oAllFileList.Count > 0 Then

                For Each f In oAllFileList
                    SortedfileList.Add(New KeyValuePair(Of Date, String)(File.GetLastWriteTime(f), f))
                Next
            End If
            ' Comparing y to x sorts by last write time descending, so index 0 is the newest file.
            SortedfileList.Sort(Function(x, y) y.Key.CompareTo(x.Key))

            If SortedfileList.Count > 0 Then oKVP = SortedfileList(0)
        Catch ex As Exception
            oRslt.ErrorTitle = "SearchForNewFiles"
            oRslt.ErrorMessage = $"Exception error at SearchForNewFiles: {ex.Message}"
            oRslt.Success = False
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every listed file in order. An exception on one file stops the loop, so the files
    ''' after it remain, and the failure is recorded in oRslt.
    ''' </summary>
    Private Sub CleanupFiles(files As List(Of KeyValuePair(Of DateTime, String)))
        Try
            If files.Count > 0 Then
                For Each kvp In files
                    File.Delete(kvp.Value)
                Next
            End If
        Catch ex As Exception
            With oRslt
                .ErrorTitle = "Error at CleanupFiles"
                .ErrorMessage = $"Exception error: {ex.Message}"
                .Success = False
            End With

        End Try


    End Sub

    ''' <summary>
    ''' Finds the shop for the export's location. On a match it stores the ID in Info.ShopID.
    ''' Otherwise, for a known company it offers a shop picker, and failing that it offers to create
    ''' a new shop.
    ''' </summary>
    Private Function ValidateAndSetupShop() As Boolean
        ' Validate if shop is set up
        ' Create and run query to get shop setup

        Dim oQStr As New List(Of String)
        With oQStr
            ' The joined query reads, for example: SELECT ID FROM Shops WHERE CCCLocation = '...'
            ' OR (CompanyID = 7 AND ShopName = '...'). The parentheses are split across the
            ' pieces.
            .Add("SELECT ID FROM Shops WHERE")
            .Add($"CCCLocation = {WQ(Info.Locations)}")
            ' CompanyID is set only by GetCompany, so when no company is recognised the query
            ' matches on shop name alone.
            If IsNumeric(Info.CompanyID) Then
                .Add("OR")
                .Add($"(CompanyID = {Info.CompanyID}")
                .Add("AND")
                .Add($"ShopName = {WQ(Info.LocShop)})")
            Else
                .Add("OR")
                .Add($"ShopName = {WQ(Info.LocShop)}")
            End If
        End With

        ret = Data.GetSingleValue(String.Join(" ", oQStr.ToArray))
        If IsNumeric(ret.Ret) Then
            Info.ShopID = ret.Ret
            Return True
        Else
            Try
                If IsNumeric(Info.CompanyID) Then
                    Using setshop = New FrmSelectShop
                        ' This returns True without this method setting Info.ShopID; the caller
                        ' then reads Info.ShopID.
                        If setshop.ShowDialog = DialogResult.OK Then
                            Return True
                        End If
                    End Using
                End If

                ' Reached when there is no company or when the picker is cancelled.
                Return CreateNewShop()

            Catch ex As Exception
                With oRslt
                    .ErrorTitle = "ValidateAndSetupShop"
                    .ErrorMessage = $"Exception error at ValidateAndSetupShop: {ex.Message}{vbCrLf}File exported from CCC has failed and no data has been updated."
                    .Success = False
                    Return False
                End With
            End Try
        End If
    End Function

#End Region

#Region "File and Data Processing"


    ''' <summary>
    ''' Runs the parse steps in the order their shared state needs. The namespace manager must exist
    ''' before the XPath table lookup, rows must exist before the headers are read, and the admin
    ''' rows must be collected before ProcessAdminData reads them. The first failing step stops the
    ''' chain, with its error already in oRslt.
    ''' </summary>
    Private Function VerifyXML(oSentFileSpec As FileSpec) As Boolean
        ' Load XML and validate shop
        If Not LoadXML(oSentFileSpec) Then Return False
        If Not GetNamespace() Then Return False
        If Not GetTableNode() Then Return False
        If Not LoadHeaderAndCols() Then Return False
        If Not ProcessAdminData() Then Return False
        Return True
    End Function

    ''' <summary>
    ''' One document is reused for every file; LoadXml replaces its contents on each load.
    ''' </summary>
    Private ReadOnly doc As New System.Xml.XmlDocument()
    Private ReadOnly tableNode As XmlNode
    Public nsmgr As XmlNamespaceManager
    ''' <summary>
    ''' Set by GetTableNode and read by LoadHeaderAndCols and BuildDataTableFromXML, so it always
    ''' refers to the last document verified.
    ''' </summary>
    Public rowNodes As XmlNodeList

    ''' <summary>
    ''' A parse error is caught and recorded; Exit Function on an empty document element returns the
    ''' default False.
    ''' </summary>
    Private Function LoadXML(oSentFileSpec As FileSpec) As Boolean
        Try
            doc.LoadXml(oSentFileSpec.XML)
            If doc.DocumentElement Is Nothing Then
                oRslt.ErrorTitle = "LoadXML error"
                oRslt.ErrorMessage = "Failed to create doc from xml string"
                oRslt.Success = False
                Exit Function
            End If
            Return True
        Catch ex As Exception
            oRslt.ErrorTitle = "LoadXML"
            oRslt.ErrorMessage = $"Exception error at LoadXML: {ex.Message}{vbCrLf}File exported from CCC has failed to load and no data has been updated."
            oRslt.Success = False
            Return False
        End Try
    End Function

    Private Function GetNamespace() As Boolean
        Try
            nsmgr = New XmlNamespaceManager(doc.NameTable)
            ' Registers the ss prefix for the spreadsheet XML namespace, which every XPath below
            ' relies on.
            nsmgr.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
            If nsmgr Is Nothing Then
                oRslt.ErrorTitle = "SetupNamespaceManager error"
                oRslt.ErrorMessage = "Failed to create nsmgr (namespace)"
                oRslt.Success = False
                Return False
            End If
            Return True
        Catch ex As Exception
            oRslt.ErrorTitle = "GetNamespace"
            oRslt.ErrorMessage = $"Exception error at GetNamespace: {ex.Message}{vbCrLf}File exported from CCC has failed to get namespace."
            oRslt.Success = False
            Return False
        End Try
    End Function

    Private Function GetTableNode() As Boolean
        Try
            ' Looks only for the worksheet named Sheet1. A workbook with any other sheet name
            ' fails here.
            Dim tableNode As XmlNode = doc.SelectSingleNode("//ss:Worksheet[@ss:Name='Sheet1']/ss:Table", nsmgr)
            If tableNode Is Nothing Then
                oRslt.ErrorTitle = "GetTableNode error"
                oRslt.ErrorMessage = "Failed to create tablenode"
                oRslt.Success = False
                Return False
            Else
                'store all row nodes
                rowNodes = tableNode.SelectNodes("ss:Row", nsmgr)
            End If
            Return True
        Catch ex As Exception
            oRslt.ErrorTitle = "GetTableNode"
            oRslt.ErrorMessage = $"Exception error at GetTableNode: {ex.Message}{vbCrLf}File exported from CCC has failed to get table node."
            oRslt.Success = False
            Return False
        End Try
    End Function

    Private admindata As List(Of String)
    Private headers As List(Of String)
    Private oRowList As List(Of String)
    Private oInvalidROList As List(Of String)
    Private oROIndex As Byte
    Private oPhaseIndex As Byte
    Private oCompanyID As Byte?
    Private oCompanyName As String

    ''' <summary>
    ''' Sorts rows by the style markers in their XML. Rows containing xsHeader are report text
    ''' (admin data), xs1 or xs2 rows are data, and any other row is taken as the column header row.
    ''' Only the non-production types check that every column in CCC_Col is present.
    ''' </summary>
    Private Function LoadHeaderAndCols() As Boolean
        ' Both lists are appended to later, so they are emptied first. headers is the list that
        ' ExtractColumnHeaders fills and returns.
        admindata.Clear()
        headers.Clear()
        Dim cellNodes As XmlNodeList

        Try
            ' A copy, so removing found headers does not change CCC_Col itself.
            Dim oRequiredColumns = CCC_Col.ToList
            If oFileSpec?.Type = "New" Then
                'text is located in first column as whole row
                For Each row As XmlNode In rowNodes
                    If row.OuterXml.Contains("xsHeader") Then
                        ' Whitespace-only admin rows are skipped.
                        If Not String.IsNullOrWhiteSpace(row.InnerText) Then admindata.Add(row.InnerText)
                    End If
                Next
            Else

                For Each row As XmlNode In rowNodes
                    If row.OuterXml.Contains("xsHeader") Then
                        If Not String.IsNullOrWhiteSpace(row.InnerText) Then admindata.Add(row.InnerText)
                    ElseIf row.OuterXml.Contains("xs1") Or row.OuterXml.Contains("xs2") Then
                        ' Data rows
                    Else
                        ' Column header row
                        cellNodes = row.SelectNodes("ss:Cell", nsmgr)

                        ' XLCol becomes the same list object as headers, which later supplies the
                        ' dictionary keys for each data row.
                        XLCol = ExtractColumnHeaders(cellNodes)
                        For Each header As String In XLCol
                            oRequiredColumns.Remove(header)
                        Next
                    End If
                Next

                ' Any column still in the list was not found. Cancel makes HandleFileUpdateResult
                ' stay silent, because the user has already been shown the missing names.
                If oRequiredColumns.Count > 0 Then
                    ShowMissingColumnsMessage(oRequiredColumns)
                    oRslt.Success = False
                    oRslt.Cancel = True
                    Return False  ' Skip processing this file
                End If

            End If
            Return True

        Catch ex As Exception
            oRslt.ErrorTitle = "LoadHeaderAndCols"
            oRslt.ErrorMessage = $"Exception error at LoadHeaderAndCols: {ex.Message}{vbCrLf}File exported from CCC has failed and no data has been updated."
            oRslt.Success = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the collected header text to fill a fresh Info: the location string, the shop and
    ''' company parts split from it, and which report kind the file is. A file is rejected unless it
    ''' is a crab or production report and has a location.
    ''' </summary>
    Private Function ProcessAdminData() As Boolean
        Try
            Info = New FileInformation
            For Each strInput As String In admindata
                ' Select Case True takes the first matching branch, so a Locations line is never
                ' tested for the report-name words that follow.
                Select Case True
                    Case strInput.ToUpper.StartsWith("LOCATIONS")
                        'splits the company:
                        'companynum-dealer: companystate - city - address
                        ' get end of company name
                        ' get shop by extracting ship name within array element 1
                        ' need to add 2 to account for dash in middle and trailing space
                        If strInput.Contains("&") Then
                            ' HtmlDecode turns entities such as &amp; back into plain characters
                            ' before the text is stored and later compared with Shops.CCCLocation.
                            Info.Locations = System.Web.HttpUtility.HtmlDecode(strInput)
                        Else
                            Info.Locations = strInput.Trim
                        End If
                        ' Keeps only the text after the first colon. A line without a colon makes
                        ' the index 1 lookup throw, which lands in the handler below.
                        Info.Location = Info.Locations.Split(New Char() {":"c})(1).Trim
                        'get company id
                        If Info.Location.Contains("-") Then
                            ' For example, with Location "DEALER - EAST LOT", the dash is at index
                            ' 7. Left(7) trimmed gives "DEALER". Right(17 - 9) gives "EAST LOT",
                            ' and title case makes it "East Lot".
                            Dim iDash1 As Byte? = CType(Info.Location.IndexOf("-"c), Byte?)
                            'length (index of number)
                            Info.LocCompany = Left(Info.Location, iDash1).Trim
                            Info.LocShop = Right(Info.Location, Info.Location.Length - (iDash1 + 2)).Trim
                            'owner is company and location is shop
                            Info.LocShop = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(Info.LocShop.ToLower)
                            ' GetCompany depends on LocCompany, which was set just above.
                            GetCompany()
                        Else
                            Info.LocShop = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(Info.Location.ToLower)
                        End If
                    Case strInput.ToUpper.Contains("CRAB")
                        Info.IsCrabReport = True
                        Info.ReportName = strInput
                    Case strInput.ToUpper.Contains("PROD")
                        Info.IsProdReport = True
                        Info.ReportName = strInput
                    Case strInput.StartsWith("Filter")
                    Case strInput.StartsWith("Sort")

                End Select
            Next
            ' IsValid is set only when a location was read; otherwise it stays at whatever
            ' FileInformation starts with.
            If Not String.IsNullOrEmpty(Info.Locations) Then Info.IsValid = Info.IsCrabReport Or Info.IsProdReport
            'end of admin data checks
            If Not Info.IsCrabReport And Not Info.IsProdReport Then
                oRslt.ErrorTitle = "Export report failed"
                oRslt.ErrorMessage = $"Report exported from CCC is not a Crab or Production Schedule report{vbCrLf}File exported from CCC has failed and no data has been updated."
                oRslt.Success = False
                Return False
            End If
            If String.IsNullOrEmpty(Info.Locations) Then
                oRslt.ErrorTitle = "Export report failed"
                oRslt.ErrorMessage = $"Report exported from CCC does not have a location{vbCrLf}File exported from CCC has failed and no data has been updated."
                oRslt.Success = False
                Return False
            End If
            Return True
        Catch ex As Exception
            oRslt.ErrorTitle = "ProcessAdminData"
            oRslt.ErrorMessage = $"Exception error at ProcessAdminData: {ex.Message}{vbCrLf}File exported from CCC has failed and no data has been updated."
            oRslt.Success = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends each cell's trimmed text to the shared headers list and returns that same list, so
    ''' column names keep their cell order.
    ''' </summary>
    Private Function ExtractColumnHeaders(cells As XmlNodeList) As List(Of String)
        Dim iQty As Byte = cells.Count - 1
        For i As Byte = 0 To iQty
            headers.Add(cells(i).InnerText.Trim())
        Next
        Return headers
    End Function

    ''' <summary>
    ''' Pairs each cell with the header at the same position. Cells beyond the header count are
    ''' dropped, and a repeated header keeps the last value.
    ''' </summary>
    Private Function ExtractRowData(cells As XmlNodeList, headers As List(Of String)) As Dictionary(Of String, String)
        Dim rowData As New Dictionary(Of String, String)

        Dim iQty As Byte = cells.Count - 1
        For i As Byte = 0 To iQty
            If i < headers.Count Then
                rowData(headers(i)) = cells(i).InnerText.Trim()
            End If
        Next
        Return rowData
    End Function

    ''' <summary>
    ''' Replaces the table contents with the rows of the current document. Only the import type is
    ''' then written to DataFiles; db and production specs are never saved back.
    ''' </summary>
    Private Function LoadData() As Boolean
        If Not ClearDataTable() Then Return False

        If Not BuildDataTableFromXML() Then Return False

        ' Save new file (import file from CCC)
        If oFileSpec IsNot Nothing AndAlso oFileSpec.Type = "CCC" Then
            If Not SaveToDatabase() Then Return False
        End If
        Return True
    End Function

    Private Function ClearDataTable() As Boolean
        'clear dt
        Try
            oDt.Rows.Clear()
            Return True
        Catch ex As Exception
            oRslt.ErrorTitle = "ClearDataTable"
            oRslt.ErrorMessage = $"Exception error at ClearDataTable: {ex.Message}{vbCrLf}File exported from CCC has failed and no data has been updated."
            oRslt.Success = False
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Because this is an Async Sub, the code before the Await runs synchronously, so oDlg exists
    ''' and is shown before BuildDataTableFromXML calls it. The dialog hides itself three seconds
    ''' later while loading goes on.
    ''' </summary>
    Private Async Sub Showmsg()
        Dim sup1 As String
        Dim oEmail As ClsEmail
        Try
            ' The green label marks data from a fresh export, as opposed to data from the
            ' database.
            If oFileSpec.Type = "CCC" Then
                sup1 = "Active data updated from CCC export file" & vbCrLf &
        $"Latest file date: {FormatDateTime(oFileSpec.WriteDate, DateFormat.GeneralDate)}"
                oDlg = New DlgMsg(sup1)
                oDlg.Label1.BackColor = Color.Green
                oDlg.Label1.ForeColor = Color.White
            Else
                sup1 = "Data updated from cloud database" & vbCrLf &
        $"Latest file date: {FormatDateTime(oFileSpec.WriteDate, DateFormat.GeneralDate)}"
                oDlg = New DlgMsg(sup1)
            End If
            oDlg.Show()
            oDlg.Label1.Refresh()
            Await Task.Delay(3000)
            oDlg.Visible = False
        Catch ex As Exception
            oEmail = New ClsEmail With {
                          .Body = "Error showing progress dialog: " & ex.Message
                      }
            Email.TextSupport(oEmail)
        End Try
    End Sub
    Private Function BuildDataTableFromXML() As Boolean
        Try
            ' Called without Await, so it returns at Task.Delay and the row loop starts while the
            ' dialog is still visible.
            Showmsg()
            Dim i As Integer = 0
            For Each rowNode As XmlNode In rowNodes
                i += 1
                ' Progress runs up to 50. For example, with 3 rows the first row gives 1/3 * 50 =
                ' 16.67, which is stored as 17 in the Byte.
                Dim value As Byte = i / rowNodes.Count * 50
                ' Invoke runs SetProgress on the thread that owns the dialog.
                oDlg.Invoke(Sub() oDlg.SetProgress(value))

                If rowNode.OuterXml.Contains("xsHeader") Then
                    'info object process
                ElseIf rowNode.OuterXml.Contains("xs1") Or rowNode.OuterXml.Contains("xs2") Then
                    ' Data rows
                    Dim cellNodes As XmlNodeList = rowNode.SelectNodes("ss:Cell", nsmgr)
                    ' XLCol supplies the column names in the order of the header row found by
                    ' LoadHeaderAndCols.
                    Dim rowData As Dictionary(Of String, String) = ExtractRowData(cellNodes, XLCol)
                    ' load ref table
                    If Not AddDataRowToTable(rowData) Then Return False
                End If
            Next rowNode
            Return True
        Catch ex As Exception
            MsgBox($"Exception error building data table - Msg: {ex.Message}")
            Dim oEmail = New ClsEmail With {
        .Body = "Exception error building data table - Msg: " & ex.Message & vbCrLf & "File exported from CCC has failed and no data has been updated."
    }
            Email.TextSupport(oEmail)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds the row only when the built values match the table's column count exactly, because
    ''' oDt.Rows.Add maps array items to columns by position.
    ''' </summary>
    Private Function AddDataRowToTable(oColDic As Dictionary(Of String, String)) As Boolean
        'add to data table
        Dim dataArray As List(Of Object) = BuildRowFromXML(oColDic)
        If oDt.Columns.Count = dataArray.Count Then
            oDt.Rows.Add(dataArray.ToArray)
            Return True
        Else
            MsgBox("Mismatch column count - DT columns: " & WB(oDt.Columns.Count) & " and array count: " & WB(dataArray.Count))
            Dim oEmail = New ClsEmail With {
                            .Body = "Mismatch column count - DT columns: " & WB(oDt.Columns.Count) & " and array count: " & WB(dataArray.Count)
                                        }
            Email.TextSupport(oEmail)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds one table row in the exact column order of oDt. Every name looked up must be a key in
    ''' oDic; a missing column throws, and the handler returns Nothing. The trailing Nothing entries
    ''' are placeholders for columns that are filled in elsewhere.
    ''' </summary>
    Private Function BuildRowFromXML(oDic As Dictionary(Of String, String)) As List(Of Object)
        Try

            ' Return datarow as arraylist
            Dim oDataRow As New List(Of Object) From {
            ProcessTechnician(oDic("Body Technician"), oClsProd.TechAliasDic),
            StrConv(oDic("Comments"), vbProperCase),
            ParseOptionalDate(oDic("Created Date")),
            ProcessCurrentPhase(oDic("Current Phase")),
            ParseOptionalShort(oDic("Days in Shop")),
            ParseOptionalDecimal(oDic("Estimate $")),
            oDic("Estimate Version"),
            ProcessTechnician(oDic("Estimator"), oClsProd.WriterAliasDic),
            ProcessTechnician(oDic("Frame Technician"), oClsProd.TechAliasDic),
            InsHelper(oDic("Insurance Company")),
            FormatSentence(oDic("Insurance Parent Company"), Nothing, True),
            oDic("Job Number"),
            ParseOptionalDecimal(oDic("Labor Assigned %")),
            oDic("License Plate Number").ToUpper,
            FormatSentence(oDic("Location"), Nothing, True),
            oDic("Lock Status"),
            ProcessMechanicalTechnician(oDic("Mechanical Technician")),
            ProcessOwnerName(oDic("Owner")),
            ProcessTechnician(oDic("Paint Technician"), oClsProd.PainterAliasDic),
            ParseOptionalDecimal(oDic("Parts Received %")),
            oDic("Primary Referral"),
            oDic("Primary Referral Note"),
            IIf(oDic("Rental") = "Yes", 1, 0),
            StrConv(oDic("Repair Plan Comments"), vbProperCase),
            ProcessRepairsCompleted(oDic("Repairs Completed")),
            ParseOptionalFormattedDecimal(oDic("RO Hours")),
            ProcessRONumber(oDic("RO Number")),
            oDic("RO Status"),
             ParseOptionalDecimal(oDic("Sales $")),
             ProcessScheduledOut(oDic("Scheduled Out")),
             oDic("Secondary Referral"),
             oDic("Secondary Referral Note"),
             ParseOptionalDecimal(oDic("Sublet $")),
             IIf(oDic("Total Loss") = "Total Loss", True, False),
             VehicleHelper(oDic("Vehicle")),
             GetColor(oDic("Vehicle Color")),
            ProcessVehicleIn(oDic("Vehicle In")),
            ProcessTimeField(oDic("Repairs Completed")),
             Nothing, 'calculated delivery date
             Nothing, 'cal production days
             Nothing,
             Nothing, 'actual delivery
             ProcessRODisplay(oDic("RO Number")),
             Nothing, 'days in status
             Nothing, 'last activity- removed frrom class
             Nothing, 'activity log
            Nothing, 'insurance parent
            Nothing, 'prod days mtd
            Nothing, 'prod days ytd
            Nothing 'CT
            }
            Return oDataRow
        Catch ex As Exception
            MsgBox(ex.Message)

            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lookups use the upper-cased name, so "tech a" is found under "TECH A". Names without an
    ''' alias are formatted by FormatSentence instead.
    ''' </summary>
    Private Function ProcessTechnician(techName As String, aliasDic As Dictionary(Of String, String)) As String
        If String.IsNullOrWhiteSpace(techName) Then Return String.Empty
        Dim oUCName = techName.ToUpper
        If aliasDic.ContainsKey(oUCName) Then Return aliasDic(oUCName)
        Return FormatSentence(techName, Nothing, True)
    End Function

    Private Function ProcessMechanicalTechnician(techName As String) As String
        If String.IsNullOrWhiteSpace(techName) Then Return String.Empty
        If oClsProd.MechAliasDic.ContainsKey(techName.ToUpper) Then Return oClsProd.MechAliasDic(techName.ToUpper)
        Return FormatSentence(techName, Nothing, True)
    End Function

    ''' <summary>
    ''' Maps the exported phase through PhasesDic. A mapped value starting with X sets the
    ''' module-wide express flag and one starting with Warr/ sets the warranty flag; both are reset
    ''' only by InitializeVariables. Unmapped names are returned unchanged and recorded once each in
    ''' oMissingPhases.
    ''' </summary>
    Private Function ProcessCurrentPhase(phaseName As String) As String
        If String.IsNullOrWhiteSpace(phaseName) Then Return String.Empty
        If oClsProd.PhasesDic.ContainsKey(phaseName) Then
            Dim ophase = oClsProd.PhasesDic(phaseName)
            If ophase.StartsWith("X") Then oExpress = True
            If ophase.StartsWith("Warr/") Then oWarranty = True
            Return ophase
        End If
        If oMissingPhases.IndexOf(phaseName) = -1 Then
            oMissingPhases.Add(phaseName)
        End If
        Return phaseName
    End Function

    ''' <summary>
    ''' Keeps the part before the first comma, so "LASTNAME, FIRST" becomes "Lastname".
    ''' </summary>
    Private Function ProcessOwnerName(ownerName As String) As String
        If String.IsNullOrWhiteSpace(ownerName) Then Return String.Empty
        If ownerName.IndexOf(",") > -1 Then
            ownerName = StrConv(ownerName.Split(CType(",", Char))(0), vbProperCase)
        End If
        Return StrConv(ownerName, vbProperCase)
    End Function

    ''' <summary>
    ''' A CompTime of 0 moves the date to 17:00 of its own day, so a 09:15 value becomes the same
    ''' day at 17:00. Otherwise the time in the file is kept.
    ''' </summary>
    Private Function ProcessRepairsCompleted(repairsDate As String) As Object
        If IsDate(repairsDate) Then
            Return IIf(oClsProd.CompTime = 0, CDate(repairsDate).Date.AddHours(17), CDate(repairsDate))
        End If
        Return Nothing
    End Function

    Private Function ProcessScheduledOut(scheduledDate As String) As Object
        If IsDate(scheduledDate) Then
            Return IIf(oClsProd.SchedTime = 0, CDate(scheduledDate).Date.AddHours(17), CDate(scheduledDate))
        End If
        Return Nothing
    End Function

    Private Function ProcessVehicleIn(vehicleInDate As String) As Object
        If IsDate(vehicleInDate) Then
            Return IIf(oClsProd.ArrivalTime = 0, CDate(vehicleInDate).Date.AddHours(17), CDate(vehicleInDate))
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' With TimeDate 0 the result is today's date joined to " 5:00 PM" as a string, not a Date,
    ''' whatever the file holds.
    ''' </summary>
    Private Function ProcessTimeField(repairsCompleted As String) As Object
        If oClsProd.TimeDate = 0 Then
            Return Date.Today & " 5:00 PM"
        Else
            Return If(IsDate(repairsCompleted), CObj(CDate(repairsCompleted)), Nothing)
        End If
    End Function

    ''' <summary>
    ''' Non-numeric RO numbers produce a Nothing cell and are collected in oInvalidROList.
    ''' </summary>
    Private Function ProcessRONumber(roNumber As String) As Object
        If IsNumeric(roNumber) Then
            Return CLng(roNumber)
        End If
        oInvalidROList.Add(roNumber)
        Return Nothing
    End Function

    ''' <summary>
    ''' A numeric RO keeps only its last five characters, so "1234567" shows as "34567", while "123"
    ''' stays "123". Text that is not numeric is returned trimmed.
    ''' </summary>
    Private Function ProcessRODisplay(roNumber As String) As String
        ' Assuming roNumber is of type String
        Dim oROStr As Object = roNumber.ToString.Trim

        ' Use the IsNumeric function to check if the string represents a numeric value
        If IsNumeric(oROStr) Then
            ' Extract the last 5 characters and return them as a string
            Return Right(oROStr, 5)
        End If

        ' If roNumber is not numeric, return it as is
        Return oROStr
    End Function
    ''' <summary>
    ''' Unlike the numeric parsers below, an invalid date gives Nothing rather than 0.
    ''' </summary>
    Private Function ParseOptionalDate(dateString As String) As Object
        Return If(IsDate(dateString), CObj(CDate(dateString)), Nothing)
    End Function

    ''' <summary>
    ''' Blank or non-numeric text becomes 0, so the column never holds Nothing.
    ''' </summary>
    Private Function ParseOptionalDecimal(decimalString As String) As Object
        Return If(IsNumeric(decimalString), CDec(decimalString), 0)
    End Function

    Private Function ParseOptionalShort(shortString As String) As Object
        Return If(IsNumeric(shortString), CShort(shortString), 0)
    End Function

    ''' <summary>
    ''' FormatNumber rounds to one decimal and adds group separators before converting back. For
    ''' example, "1234.56" becomes "1,234.6" and then 1234.6.
    ''' </summary>
    Private Function ParseOptionalFormattedDecimal(decimalString As String) As Object
        'May have comma (thousand)
        Return If(IsNumeric(decimalString), CDec(FormatNumber(decimalString, 1)), 0)
    End Function

#End Region
    ''' <summary>
    ''' Shortens a vehicle description to year, a short make and a mapped model. The second word is
    ''' cut to four letters, except for the special cases in the Select. When fewer than three words
    ''' are present, the original text is returned unchanged.
    ''' </summary>
    Private Function VehicleHelper(oValue As String) As String
        If String.IsNullOrWhiteSpace(oValue) Then
            Return String.Empty
        End If

        ' Convert to uppercase
        Dim oUCStr As String = oValue.ToUpper()
        Dim oStrings As New List(Of String)

        Try
            ' Split the string into words
            oStrings.AddRange(oUCStr.Split(" "))
            If oStrings.Count > 1 Then
                Select Case oStrings(1).ToUpper()
                    Case "MINI"
                        oStrings(1) = "MINI"
                        If oStrings.Count > 2 AndAlso oStrings(2) = "COOPER" Then
                            oStrings.RemoveAt(2)
                        End If
                    Case "RANG", "LAND"
                        oStrings(1) = "RANG"
                        If oStrings.Count > 2 AndAlso oStrings(2) = "ROVER" Then
                            oStrings.RemoveAt(2)
                        End If
                    Case "MERCEDES"
                        oStrings(1) = "BENZ"
                        If oStrings.Count > 2 Then
                            ' Whatever word follows the second word is dropped in this case.
                            oStrings.RemoveAt(2)
                        End If

                    Case Else
                        ' For example, "ABCDEF" becomes "ABCD".
                        oStrings(1) = Left(oStrings(1), 4).ToUpper
                End Select
            End If

            ' The result always starts with the first word, and with the second when there is one.
            ' ProcessModelCombinations appends at most one model word.
            Dim oNewValue As New List(Of String) From {oStrings(0)}
            If oStrings.Count > 1 Then oNewValue.Add(oStrings(1))
            If Not ProcessModelCombinations(oStrings, oNewValue) Then
                'ludicrous vehicle entry
            End If

            ' If no models matched, continue with the original value
            If oNewValue.Count = 2 Then
                If oValue.Length > 20 Then ret = Data.DoCommand("Select * FROM [obroRaDB].[dbo].[ModelFix] WHERE Sent = " & WQ(oValue))
                Return oValue
            Else
                Return String.Join(" ", oNewValue.ToArray)
            End If

        Catch ex As Exception
            ' Log the error for future debugging
            Email.TextSupport(New ClsEmail With {.Body = "Error at vehicle helper With " & WB(oValue) & vbCrLf & "Error: " & ex.Message})
            Return oValue
        End Try
    End Function

    ''' <summary>
    ''' Tries the longest word groups first and stops at the first hit in oModelsDic. Input of five
    ''' or more words tries indexes 2-3-4, 3-4 and 2-3, then the single words 2 to 4; it then falls
    ''' to the shorter cases. When nothing matches and there are at least three words, the raw third
    ''' word is used, so False is returned only for fewer than three words.
    ''' </summary>
    Private Function ProcessModelCombinations(oStrings As List(Of String), oNewValue As List(Of String)) As Boolean
        ' Case: more than 4 items (at least five items)
        If oStrings.Count > 4 Then
            If CheckModelDictionary(oStrings, oNewValue, {2, 3, 4}) Then
                Return True
            End If
            If CheckModelDictionary(oStrings, oNewValue, {3, 4}) Then
                Return True
            End If
            If CheckModelDictionary(oStrings, oNewValue, {2, 3}) Then
                Return True
            End If
            For i As Byte = 2 To 4
                If CheckSingleModel(oStrings, oNewValue, i) Then
                    Return True
                End If
            Next
        End If

        ' Case: more than 3 items (at least four items)
        If oStrings.Count > 3 Then
            If CheckModelDictionary(oStrings, oNewValue, {2, 3}) Then
                Return True
            End If
            For i As Byte = 2 To 3
                If CheckSingleModel(oStrings, oNewValue, i) Then
                    Return True
                End If
            Next
        End If

        ' Case: exactly 3 items
        If oStrings.Count > 2 Then
            If CheckSingleModel(oStrings, oNewValue, 2) Then
                Return True
            End If
            oNewValue.Add(oStrings(2))
            Return True
        End If

        Return False ' No match found
    End Function

    ''' <summary>
    ''' For "2019 ABCD GRAND TOUR SPORT" with indexes {3, 4}, the key is "TOUR SPORT". Callers check
    ''' the word count first, so every index exists.
    ''' </summary>
    Private Function CheckModelDictionary(oStrings As List(Of String), oNewValue As List(Of String), indexes As Integer()) As Boolean
        Dim key As Object = String.Join(" ", indexes.Select(Function(i) oStrings(i).ToUpper()))
        If oModelsDic.ContainsKey(key) Then
            oNewValue.Add(oModelsDic(key))
            Return True
        End If
        Return False
    End Function

    Private Function CheckSingleModel(oStrings As List(Of String), oNewValue As List(Of String), index As Integer) As Boolean
        If oModelsDic.ContainsKey(oStrings(index).ToUpper()) Then
            oNewValue.Add(oModelsDic(oStrings(index).ToUpper()))
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Maps an insurance company name to a short display form. Short names are title-cased. Longer
    ''' names are tried in order against the like list, then start aliases on the first three, two
    ''' and one words, then the full upper-case alias. Still-unmatched long names are logged to
    ''' InsStartFix and cut to 24 characters.
    ''' </summary>
    Private Function InsHelper(oValue As String) As String

        'if 2 words, uppercase 1st word, title case all other words
        If String.IsNullOrWhiteSpace(oValue) Then Return String.Empty
        Try
            ' For example, if InsLen were 12, a 10-character name would return title-cased without
            ' any alias lookup.
            If oValue.Length <= oClsProd.InsLen Then Return Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(oValue.ToLower)
            Dim oUCStr As String = oValue.ToUpper
            ' The words come from the original text, not the upper-cased copy, so the start-alias
            ' keys below are compared in the file's own casing.
            Dim oStrings() As String = oValue.Split(" ")

            'check like key

            For Each entry In oInsLikeDic
                ' Only the part of the key before its first comma is used as the prefix, and the
                ' first entry whose prefix matches wins.
                If oValue.StartsWith(entry.Key.Split(",")(0)) Then
                    If oValue.Contains(entry.Key.Split(",")(0)) Then
                        Return entry.Value
                    End If
                End If
            Next
            If oStrings.Count > 2 Then
                Dim ooStrings As Object = oStrings(0) + " " + oStrings(1) + " " + oStrings(2)
                If oInsAliasStartDic.ContainsKey(ooStrings) Then
                    Return oInsAliasStartDic(ooStrings)
                End If
            End If
            If oStrings.Count > 1 Then
                Dim ooStrings As Object = oStrings(0) + " " + oStrings(1)
                If oInsAliasStartDic.ContainsKey(ooStrings) Then
                    Return oInsAliasStartDic(ooStrings)
                End If
            End If
            If oInsAliasStartDic.ContainsKey(oStrings(0)) Then
                Return oInsAliasStartDic(oStrings(0))
            End If
            If oInsAliasDic.ContainsKey(oUCStr) Then
                Return oInsAliasDic(oUCStr)
            End If
            If CheckInsuranceAliasMatches(oStrings) IsNot Nothing Then
                Return CheckInsuranceAliasMatches(oStrings)
            End If
            ' The replacements match upper-case words only, and removing COMPANY can leave a
            ' trailing space.
            oValue = oValue.Replace("INSURANCE", "INS.").Replace("COMPANY", "")
            If oValue.Length > oClsProd.InsLen Then
                ret = Data.DoCommand("INSERT Into [obroRaDB].[dbo].[InsStartFix] (ShopID,[Name]) Values(" & oClsShop.ID & ",UPPER" & WP(WSQ(oValue)) & ")")
                Return Left(StrConv(oValue, vbProperCase), 24)
            End If
            Return oValue
        Catch ex As Exception
            Email.TextSupport(New ClsEmail With {.Body = "Error ins co helper" & vbCrLf & ex.Message & vbCrLf & "Data: " & WB(oValue)})
            Return oValue
        End Try
    End Function

    ''' <summary>
    ''' Looks up the first three words, then the first two, then the first word alone, in
    ''' oInsAliasStartDic. Nothing means no alias matched.
    ''' </summary>
    Private Function CheckInsuranceAliasMatches(oStrings As String()) As String
        If oStrings.Count > 2 Then
            Dim oo As Object = oStrings(0) & " " &
                                       oStrings(1) & " " &
                                       oStrings(2)
            If oInsAliasStartDic.ContainsKey(oo) Then
                Return oInsAliasStartDic(oo)
            End If
        End If
        If oStrings.Count > 1 Then
            Dim ooStrings As Object = oStrings(0) & " " &
                                       oStrings(1)
            If oInsAliasStartDic.ContainsKey(ooStrings) Then
                Return oInsAliasStartDic(ooStrings)
            End If
        End If
        'start
        If oInsAliasStartDic.ContainsKey(oStrings(0)) Then
            Return oInsAliasStartDic(oStrings(0))
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Reduces a vehicle colour to a basic name. The first basic colour found anywhere in the text
    ''' wins, so "DARK GREY METALLIC" gives "Gray". Next come alias substrings; anything still
    ''' unmatched is logged once to ColorFix and returned title-cased without METALLIC.
    ''' </summary>
    Private Function GetColor(oColor As String) As String
        If String.IsNullOrWhiteSpace(oColor) Then Return String.Empty

        Dim isMatch As Boolean = False
        Try
            ' Step 1: Uppercase
            oColor = oColor.ToUpper()

            ' Step 2: Handle One-Word Colors
            Dim oColorDic As New Dictionary(Of String, String) From
                {
                    {"red", "Red"},
                    {"blue", "Blue"},
                    {"green", "Green"},
                    {"black", "Black"},
                    {"white", "White"},
                    {"silver", "Silver"},
                    {"gray", "Gray"},
                    {"grey", "Gray"},
                    {"yellow", "Yellow"},
                    {"orange", "Orange"},
                    {"purple", "Purple"},
                    {"brown", "Brown"},
                    {"gold", "Gold"},
                    {"tan", "Tan"},
                    {"beige", "Tan"}
                }
            ' Matching is by substring in dictionary order, so a word that merely contains a key,
            ' such as "tan" inside a longer word, maps to that colour.
            For Each color As KeyValuePair(Of String, String) In oColorDic
                If oColor.ToLower.Contains(color.Key) Then
                    Return color.Value
                End If
            Next

            ' Step 3: Match Aliases
            For Each [alias] In oColorAliasDic.Keys
                If oColor.Contains([alias]) Then
                    isMatch = True
                    Return oColorAliasDic([alias])
                End If
            Next


            ' Reached only when no alias matched, so isMatch is still False below.
            oColor = oColor.Replace("METALLIC", "")
            If Not isMatch Then
                ' The NOT EXISTS guard keeps each unmatched colour to one row in ColorFix.
                ret = Data.DoCommand("INSERT INTO ColorFix (Color) SELECT " & WQ(oColor) & " WHERE NOT EXISTS (SELECT 1 FROM ColorFix WHERE Color = " & WQ(oColor) & ")")

            End If
            Return Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(oColor.ToLower)
        Catch ex As Exception
            Email.TextSupport(New ClsEmail With {.Body = "Error get color helper" & vbCrLf & ex.Message & vbCrLf & "Data: " & WB(oColor)})
            Return oColor
        End Try
    End Function

#Region "Form Module"
    ''' <summary>
    ''' Builds the main window title from the version, the file date, the shop (with its company
    ''' when one is set) and the user. Any exception leaves a fixed fallback title.
    ''' </summary>
    Private Sub BuildTitle()
        Dim oStrings As New List(Of String)
        Try
            Dim strCo As String = Nothing
            ' A company name is shown only for shops that have a numeric company ID.
            If IsNumeric(oClsShop.CompanyID) Then strCo = oClsShop.CompanyName
            oStrings.Add("obroRa Technologies - Crab  Version:")
            oStrings.Add(S.Ver)
            ' Without a file date, the title shows "No file found" instead of a date.
            If IsDate(oFileSpec.WriteDate) Then
                oStrings.Add(sp1 & "File Date/Time:")
                oStrings.Add(FormatDateTime(oFileSpec.WriteDate, DateFormat.GeneralDate))
            Else
                oStrings.Add(sp1 & "No file found")
            End If
            oStrings.Add(sp2)
            If oClsUserPref.MultiShop Then oStrings.Add(WB("Multishop"))
            If String.IsNullOrEmpty(strCo) Then
                oStrings.Add(oClsShop.ShopName)
            Else
                oStrings.Add(strCo & " (" & oClsShop.ShopName & ")")
            End If
            oStrings.Add(WP(oClsShop.ID))

            oStrings.Add(sp1 & "User:")

            'Check if oClsUser is not Nothing
            If oClsUser IsNot Nothing Then
                If Not String.IsNullOrWhiteSpace(oClsUser.FirstName) Then oStrings.Add(oClsUser.FirstName)

                If Not String.IsNullOrWhiteSpace(oClsUser.LastName) Then oStrings.Add(oClsUser.LastName)

                If Not String.IsNullOrWhiteSpace(oClsUser.Description) Then oStrings.Add(oClsUser.Description)

                oStrings.Add(sp1 & "(UID = " & oClsUser.ID & ")")
            End If

            FrmMain.Text = String.Join(" ", oStrings.ToArray)
        Catch ex As Exception
            FrmMain.Text = "obroRa Technologies - Crab"
        End Try
    End Sub
    ''' <summary>
    ''' Sets a fixed company name and ID from a substring of LocCompany; the first match wins. With
    ''' no match, CompanyID stays unset, and ValidateAndSetupShop falls back to matching on shop
    ''' name alone.
    ''' </summary>
    Private Sub GetCompany()
        If Info.LocCompany.Contains("CALIBER") Then
            Info.CompanyName = "Caliber Collision"
            Info.CompanyID = 52
        ElseIf Info.LocCompany.Contains("GERBER") Then
            Info.CompanyName = "Gerber Collision and Glass"
            Info.CompanyID = 55
        ElseIf Info.LocCompany.Contains("CARSTAR") Then
            Info.CompanyName = "Carstar"
            Info.CompanyID = 60
        ElseIf Info.LocCompany.Contains("KAIZEN") Then
            Info.CompanyName = "Kaizen Collision Center"
            Info.CompanyID = 61
        ElseIf Info.LocCompany.Contains("CRASH CHAMPIONS") Then
            Info.CompanyName = "Crash Champions"
            Info.CompanyID = 62
        End If
    End Sub
#End Region


#Region "Shop Setup"

    ''' <summary>
    ''' Asks before creating a shop. It seeds oClsShop from the export, runs a place search, and
    ''' opens FrmShop. After the form returns OK, the new shop's ID is read back by its location.
    ''' Any decline, cancel or error returns False.
    ''' </summary>
    Private Function CreateNewShop() As Boolean
        Try
            Dim oMsgStr As Object = $"The location in the CCC export file{vbCrLf}{vbCrLf}" &
            $"{Info.Locations}{vbCrLf}" &
            $"does not match any shop in the database.{vbCrLf}" &
            $"Program will now attempt to create a new shop.{vbCrLf}Continue?"
            Dim result As DialogResult = MessageBox.Show(oMsgStr, "Create New Shop", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                oClsShop = New ClsShop With {
                .CCCLocation = Info.Locations,
                .ShopName = Info.LocShop
                 }
                ' When the search helper gives no term, the raw location text is used instead.
                Dim oShopSearch As String = ShopSearch.GetShopSearch(Info.Location)
                If String.IsNullOrEmpty(oShopSearch) Then oShopSearch = Info.Location
                Dim oGet As Boolean
                Try
                    ' Task.Run moves the async search off the UI thread before .Result blocks. The
                    ' result in oGet does not affect what happens next.
                    oGet = Task.Run(Function() ShopSearch.SearchPlaceAsync(oShopSearch)).Result
                Catch ex As Exception
                    MsgBox("Error: " & ex.Message, MsgBoxStyle.OkOnly, "SearchPlaceAsync")
                    oGet = False
                End Try

                Using oshop = New FrmShop
                    If oshop.ShowDialog = DialogResult.OK Then
                        'oclsShop is true shop and how Info.ShopID (then oFileSpec.ShopID) is set
                        Dim oRet = Data.GetSingleValue("SELECT ID FROM Shops WHERE CCCLocation = " & WQ(Info.Locations))
                        If Not oRet.IsNothing Then
                            Info.ShopID = oRet.Ret
                            Return True
                        Else
                            MsgBox("Could not retrieve new shop ID", Title:="Shop creation failed")
                        End If
                    Else
                        MsgBox("User cancelled shop creation", Title:="Shop creation cancelled")
                    End If
                End Using
            Else
                MsgBox("User declined to create new shop", Title:="Shop creation declined")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, Title:="Failed to create new shop")
        End Try

        Return False
    End Function

#End Region

    ''' <summary>
    ''' Lists each missing column name on its own line so the user can add them to the report and
    ''' export again.
    ''' </summary>
    Private Sub ShowMissingColumnsMessage(missingColumns As List(Of String))
        Dim oMsg = $"Columns missing from CCC Crab Report:{vbCrLf}{vbCrLf}" &
                            String.Join(vbCrLf, missingColumns) &
                            $"{vbCrLf}{vbCrLf}These columns need to be added to the report in CCC and saved." &
                            $"{vbCrLf}If you need help, contact support at (555) 555-0100."
        MessageBox.Show(oMsg, "Missing Columns", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
End Module
