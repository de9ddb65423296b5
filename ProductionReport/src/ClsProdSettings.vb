''' <summary>
''' Manages production settings stored in the database (Table: ProdSettings).
''' </summary>
Public Class ClsProdSettings

    ''' <summary>
    ''' DB_TABLE_NAME is used in both lookup queries and passed to CreateNewSettings, so the first
    ''' read, the creation of a missing row and the re-read all name the same table.
    ''' </summary>
    Private Const DB_TABLE_NAME As String = "ProdSettings"
    ''' <summary>
    ''' Holds the one settings row for the current shop. Only LoadFromDatabase assigns it, and
    ''' InitializeDisplayData and every loader after it read columns from it, so it must be set
    ''' before any of them runs.
    ''' </summary>
    Private _dataRow As DataRow
    ''' <summary>
    ''' Every property setter goes through UpdateDatabase to this updater, which is handed the row's
    ''' ID, the column name and the new value.
    ''' </summary>
    Private ReadOnly _settingsUpdater As New SettingsUpdater()

    ''' <summary>
    ''' The order is required: the row must be cached before the display data and configurations
    ''' read columns from it. The three loaders inside LoadAllConfigurations catch and report their
    ''' own errors, so mainly failures in LoadFromDatabase or InitializeDisplayData reach the catch.
    ''' HandleInitializationError does not rethrow, so the constructor still returns, with whatever
    ''' was filled before the failure.
    ''' </summary>
    Public Sub New()
        Try
            LoadFromDatabase()
            InitializeDisplayData()
            LoadAllConfigurations()
        Catch ex As Exception
            HandleInitializationError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the row whose ShopID equals oClsShop.ID. If there is none, it calls
    ''' CreateNewSettings and queries once more. It throws when the row is still missing or the data
    ''' layer flags an error. Otherwise it caches the DataRow and its ID.
    ''' </summary>
    Private Sub LoadFromDatabase()
        ' oClsData is typed as Object, so IsNothing, ErrorFound, ErrorInfo and RetRow are
        ' late-bound and resolved only at run time.
        Dim oClsData As Object = Common.Data.GetSingleRow(
            $"SELECT * FROM {DB_TABLE_NAME} WHERE ShopID = {oClsShop.ID}"
        )

        ' On a shop's first run no row exists. One is created, then read back, so the rest of
        ' loading works from the row as it is stored.
        If oClsData.IsNothing Then
            CreateNewSettings(DB_TABLE_NAME)
            oClsData = Common.Data.GetSingleRow(
                $"SELECT * FROM {DB_TABLE_NAME} WHERE ShopID = {oClsShop.ID}"
            )
        End If
        ' A second miss means creation did not give a readable row. TextSupport gets a message
        ' here before the throw. The throw then lands in the constructor's handler, which sends a
        ' second message of its own.
        If oClsData.IsNothing Then
            Dim objEmail As New ClsEmail With {
                    .Body = "Database error at Load prod settings" & vbCrLf &
                        "Mgs: Failed to create new settings"
                }
            TextSupport(objEmail)
            Throw New InvalidOperationException("No production settings found for shop")
        End If
        ' A data-layer error flag becomes an exception, so the constructor's handler reports it
        ' with ErrorInfo in its message instead of loading from a bad result.
        If oClsData.ErrorFound Then
            Throw New InvalidOperationException($"Database error: {oClsData.ErrorInfo}")
        End If
        ' The loaders below read from this cached row instead of querying again.
        Me._dataRow = CType(oClsData.RetRow, DataRow)
        ' SafeGetValue turns a null or unconvertible ID into Nothing. Every setter then passes
        ' that Nothing to the updater as the row key.
        ID = SafeGetValue(Of Short?)(_dataRow("ID"))
    End Sub

    ''' <summary>
    ''' Builds one DisplayData per report ID from 0 to 17 and keys each in DisplayDic by that ID.
    ''' Each report's settings are found by putting its DBName after a fixed prefix: a DBName of
    ''' "Prod" reads the columns "PhaseProd", "ColumnsProd", "ColumnWidthsProd", "SortProd",
    ''' "FilterProd", "PhaseSortProd" and "InsSortProd". A missing column or a repeated key throws
    ''' out of this method to the constructor's handler.
    ''' </summary>
    Private Sub InitializeDisplayData()
        ' The loop runs over 18 IDs, 0 to 17 inclusive. DisplayDic.Add throws if an ID is already
        ' present, so this method runs only once per instance.
        For i As Byte = 0 To 17
            ' Title and DBName come from lookups that fall back when the ID is absent, for example
            ' title "Report 5" for ID 5.
            Dim oDD As New DisplayData With {.Title = GetReportTitle(i), .RepID = i, .DBName = GetReportDBName(i)}
            DisplayDic.Add(i, oDD)
            If GetButtonID(i) IsNot Nothing Then
                DisplayDic(i).ButtonIndex = GetButtonID(i)
            End If
            With oDD
                ' PhaseList stays as the raw comma string. A DBNull column gives an empty string
                ' through ToString, so it is not Nothing.
                .PhaseList = _dataRow("Phase" & .DBName).ToString()
                ' Column names are split exactly as stored, with no trimming. Widths are trimmed,
                ' blanks are skipped, and one bad width empties the whole width list.
                .ColList = ParseStringList(_dataRow("Columns" & .DBName).ToString())
                .WidList = ParseDecimalList(_dataRow("ColumnWidths" & .DBName).ToString())
                .Sort = _dataRow("Sort" & .DBName).ToString()
                .Filter = _dataRow("Filter" & .DBName).ToString()

                ' PhaseSort maps each listed phase to its position, so "Body,Paint,Detail" gives
                ' Body→0, Paint→1, Detail→2. Entries are not trimmed here. A repeated name makes
                ' Add throw, which ends this method and goes to the constructor's handler.
                If Not String.IsNullOrEmpty(_dataRow("PhaseSort" & .DBName).ToString()) Then
                    Dim values = New List(Of String)
                    values.AddRange(_dataRow("PhaseSort" & .DBName).ToString().Split(","c))
                    ' The position counter is a Byte, so the stored positions run from 0 to 255.
                    For index As Byte = 0 To values.Count - 1
                        .PhaseSort.Add(values(index), index)
                    Next index
                End If
                ' InsSort is built in the same way from the report's "InsSort" column, position by
                ' position.
                If Not String.IsNullOrEmpty(_dataRow("InsSort" & .DBName).ToString()) Then
                    Dim values = New List(Of String)
                    values.AddRange(_dataRow("InsSort" & .DBName).ToString().Split(","c))
                    For index As Byte = 0 To values.Count - 1
                        .InsSort.Add(values(index), index)
                    Next index
                End If
            End With
        Next i
    End Sub

    ''' <summary>
    ''' The scalar fields must be loaded first, because the group, alias and sublet loaders inside
    ''' LoadAfterLoadData read the string fields that LoadGeneralSettings has just set.
    ''' </summary>
    Private Sub LoadAllConfigurations()
        LoadGeneralSettings()
        LoadPrintAndGridSettings()
        LoadAfterLoadData()
    End Sub

    ''' <summary>
    ''' A DBNull value, Nothing, or a failed conversion all give Default(T). For Byte? that is
    ''' Nothing, for Byte it is 0, for Boolean it is False, and for String it is Nothing. So a null
    ''' Byte column and a stored 0 read the same.
    ''' </summary>
    Private Function SafeGetValue(Of T)(value As Object) As T
        If IsDBNull(value) OrElse value Is Nothing Then
            Return Nothing
        End If

        Try
            Return CType(value, T)
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Empty or Nothing gives an empty list. Otherwise the text is split as is, with no trimming or
    ''' dropping of blanks, so "A,,B" gives three entries and the middle one is empty.
    ''' </summary>
    Private Function ParseStringList(value As String) As List(Of String)
        If String.IsNullOrEmpty(value) Then
            Return New List(Of String)
        End If

        Return value.Split(","c).ToList()
    End Function

    ''' <summary>
    ''' Blank entries are skipped and the rest trimmed, so "10, 12.5,,8" gives [10,12.5,8]. One
    ''' entry that will not parse empties the whole list and is reported to support. Parsing uses
    ''' the invariant culture, as the widths are saved.
    ''' </summary>
    Private Function ParseDecimalList(value As String) As List(Of Decimal)
        If String.IsNullOrEmpty(value) Then
            Return New List(Of Decimal)()
        End If

        Try
            Return value.Split(","c).
                     Where(Function(s) Not String.IsNullOrWhiteSpace(s)).
                     Select(Function(s) Decimal.Parse(s.Trim(), Globalization.CultureInfo.InvariantCulture)).
                     ToList()
        Catch ex As Exception
            ' Only the location and the exception message are reported. The caller gets an empty
            ' list, not the entries that parsed before the failure.
            LogError("ParseDecimalList", ex)
            Return New List(Of Decimal)()
        End Try
    End Function

    ''' <summary>
    ''' Joins column widths as ParseDecimalList reads them back: invariant numbers, comma-separated.
    ''' </summary>
    Public Shared Function JoinWidths(widths As IEnumerable(Of Decimal)) As String
        ' Example: [10, 12.5] becomes "10,12.5" whatever the current culture is. A culture with a
        ' decimal comma would write "12,5", and a comma-split reader would then see two entries.
        Return String.Join(",", widths.Select(Function(w) w.ToString(Globalization.CultureInfo.InvariantCulture)))
    End Function

    ''' <summary>
    ''' Works like ParseDecimalList, but for bytes. Blanks are skipped and entries trimmed. Any
    ''' entry that is not a number, or is above 255, empties the whole list, so "1,2,300" gives an
    ''' empty list and is reported.
    ''' </summary>
    Private Function ParseByteList(value As String) As List(Of Byte)
        If String.IsNullOrEmpty(value) Then
            Return New List(Of Byte)
        End If

        Try
            Return value.Split(","c).
                    Where(Function(s) Not String.IsNullOrWhiteSpace(s)).
                    Select(Function(s) Byte.Parse(s.Trim())).
                    ToList()
        Catch ex As Exception
            LogError("ParseByteList", ex)
            Return New List(Of Byte)
        End Try
    End Function

    ''' <summary>
    ''' Adds each non-blank, trimmed entry to dict with its original position, so blanks still use
    ''' up a slot: "A, ,B" gives A→0, B→2. A repeated name stops the loop at Add. The entries added
    ''' before it stay in dict, and the failure is reported.
    ''' </summary>
    Private Sub LoadPhaseSortDictionary(dict As Dictionary(Of String, Byte), value As String)
        If String.IsNullOrEmpty(value) Then Return

        Try
            Dim phases = value.Split(","c)
            For i As Byte = 0 To phases.Length - 1
                If Not String.IsNullOrWhiteSpace(phases(i)) Then
                    dict.Add(phases(i).Trim(), i)
                End If
            Next
        Catch ex As Exception
            LogError("LoadPhaseSortDictionary", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The insurance sort text has the same comma format, so this passes straight through to the
    ''' phase routine.
    ''' </summary>
    Private Sub LoadInsuranceSortDictionary(dict As Dictionary(Of String, Byte), value As String)
        LoadPhaseSortDictionary(dict, value)
    End Sub

    ''' <summary>
    ''' Write failures are only reported. Each setter assigns its backing field before calling this,
    ''' so the in-memory value keeps the new setting even when the database write fails.
    ''' </summary>
    Private Sub UpdateDatabase(columnName As String, value As Object)
        Try
            _settingsUpdater.UpdateSetting(ID, columnName, value)
        Catch ex As Exception
            LogError($"UpdateDatabase-{columnName}", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loaded values go straight into the backing fields, not through the properties, so loading
    ''' does not write anything back. One Try covers every read, so the first missing column stops
    ''' the rest, and those fields keep their defaults.
    ''' </summary>
    Private Sub LoadGeneralSettings()
        Try
            _companyID = SafeGetValue(Of Byte?)(_dataRow("CompanyID"))
            _shopID = SafeGetValue(Of Short?)(_dataRow("ShopID"))
            _phaseString = SafeGetValue(Of String)(_dataRow("PhaseList"))
            _phaseAliasString = SafeGetValue(Of String)(_dataRow("PhaseListAlias"))
            _columnAliasString = SafeGetValue(Of String)(_dataRow("ColumnListAlias"))

            _writerGroupStr = SafeGetValue(Of String)(_dataRow("WriterGroups"))
            _techGroupStr = SafeGetValue(Of String)(_dataRow("TechGroups"))
            _painterGroupStr = SafeGetValue(Of String)(_dataRow("PainterGroups"))

            _writerAliasStr = SafeGetValue(Of String)(_dataRow("WriterAlias"))
            _techAliasStr = SafeGetValue(Of String)(_dataRow("TechAlias"))
            _painterAliasStr = SafeGetValue(Of String)(_dataRow("PainterAlias"))
            _mechAliasStr = SafeGetValue(Of String)(_dataRow("MechAlias"))

            ' A null flag column reads as False, the Boolean default.
            _stampNotes = SafeGetValue(Of Boolean)(_dataRow("StampNotes"))
            _includeTime = SafeGetValue(Of Boolean)(_dataRow("IncludeTime"))
            _subletCountStr = SafeGetValue(Of String)(_dataRow("SubletCount"))
            _autoPrintTypes = SafeGetValue(Of String)(_dataRow("AutoPrintTypes"))
            _autoPrintCount = SafeGetValue(Of String)(_dataRow("AutoPrintCount"))
            _autoPrintDesc = SafeGetValue(Of String)(_dataRow("AutoPrintDesc"))

            _workLoadPhases = SafeGetValue(Of String)(_dataRow("WorkloadPhases"))
            _wlTechColName = SafeGetValue(Of String)(_dataRow("WLTechColName"))
            _wlBodyPhases = SafeGetValue(Of String)(_dataRow("WLBodyPhases"))
            _wlReassemblyPhases = SafeGetValue(Of String)(_dataRow("WLReassemblyPhases"))

            ' These time fields are plain Byte, so a null column reads as 0.
            _arrivalTime = SafeGetValue(Of Byte)(_dataRow("ArrivalTime"))
            _schedTime = SafeGetValue(Of Byte)(_dataRow("SchedTime"))
            _compTime = SafeGetValue(Of Byte)(_dataRow("CompTime"))
            _timeDate = SafeGetValue(Of Byte)(_dataRow("TimeDate"))
            _phaseSortOrderStr = SafeGetValue(Of String)(_dataRow("PhaseSortOrder"))
        Catch ex As Exception
            LogError("LoadGeneralSettings", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Font sizes and row sizes use Byte?, so an unset value stays Nothing. The length fields and
    ''' Stack are non-nullable and read null as 0 or False.
    ''' </summary>
    Private Sub LoadPrintAndGridSettings()
        Try
            _scrnHdingFont = SafeGetValue(Of String)(_dataRow("ScrnHdingFont"))
            _scrnHdingSize = SafeGetValue(Of Byte?)(_dataRow("ScrnHdingSize"))
            _scrnCellsFont = SafeGetValue(Of String)(_dataRow("ScrnCellsFont"))
            _scrnCellsSize = SafeGetValue(Of Byte?)(_dataRow("ScrnCellsSize"))
            _prtHdingFont = SafeGetValue(Of String)(_dataRow("PrtHdingFont"))
            _prtHdingSize = SafeGetValue(Of Byte?)(_dataRow("PrtHdingSize"))
            _prtCellsFont = SafeGetValue(Of String)(_dataRow("PrtCellsFont"))
            _prtCellsSize = SafeGetValue(Of Byte?)(_dataRow("PrtCellsSize"))

            _scrnRowSize = SafeGetValue(Of Byte?)(_dataRow("ScrnRowSize"))
            _prtRowSize = SafeGetValue(Of Byte?)(_dataRow("PrtRowSize"))

            _vehicleLen = SafeGetValue(Of Byte)(_dataRow("VehicleLen"))
            _ownerLen = SafeGetValue(Of Byte)(_dataRow("OwnerLen"))
            _colorLen = SafeGetValue(Of Byte)(_dataRow("ColorLen"))
            _subletLen = SafeGetValue(Of Byte)(_dataRow("SubletLen"))
            _writerLen = SafeGetValue(Of Byte)(_dataRow("WriterLen"))
            _insLen = SafeGetValue(Of Byte)(_dataRow("InsLen"))
            _phaseLen = SafeGetValue(Of Byte)(_dataRow("PhaseLen"))
            _techLen = SafeGetValue(Of Byte)(_dataRow("TechLen"))
            _paintLen = SafeGetValue(Of Byte)(_dataRow("PaintLen"))
            _notesLen = SafeGetValue(Of Byte)(_dataRow("NotesLen"))
            _stack = SafeGetValue(Of Boolean)(_dataRow("Stack"))
        Catch ex As Exception
            LogError("LoadPrintAndGridSettings", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the five steps catches and reports its own errors, so one failing step does not stop
    ''' the next. The outer Try only catches what gets past them.
    ''' </summary>
    Private Sub LoadAfterLoadData()
        Try
            LoadPhaseDictionary()
            LoadColumnNamesDictionary()
            LoadGroupsAndAliases()
            LoadAutoPrintConfiguration()
            LoadSubletCountList()
        Catch ex As Exception
            LogError("LoadAfterLoadData", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pairs PhaseList and PhaseListAlias by position. For example, "A,B" with "X,X" gives A→X and
    ''' B→X, and PhaseAliasDistList becomes ["X"]. If the counts differ, nothing is added and it
    ''' returns False. A repeated phase name throws; the error is caught and the entries added
    ''' before it remain. It reads the cached row, not the backing fields.
    ''' </summary>
    Private Function LoadPhaseDictionary() As Boolean
        Try
            PhasesDic.Clear()
            PhaseAliasDistList.Clear()
            Dim phaseList As List(Of String) = ParseStringList(SafeGetValue(Of String)(_dataRow("PhaseList")))
            Dim phaseAliasList As List(Of String) = ParseStringList(SafeGetValue(Of String)(_dataRow("PhaseListAlias")))

            If phaseList.Count <> phaseAliasList.Count Then
                LogError("LoadPhaseDictionary",
                         New InvalidOperationException($"Mismatch: Phases={phaseList.Count}, Aliases={phaseAliasList.Count}"))
                Return False
            End If

            For i As Integer = 0 To phaseList.Count - 1
                PhasesDic.Add(phaseList(i), phaseAliasList(i))
            Next

            ' The distinct-alias list is replaced with a new one built from the dictionary's
            ' values, with repeated aliases removed.
            PhaseAliasDistList = PhasesDic.Values.Distinct().ToList()
            Return True
        Catch ex As Exception
            LogError("LoadPhaseDictionary", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Maps each column of oDt, by index, to the alias at the same index. When the aliases run out,
    ''' the column's own name becomes its alias and the lengthened alias list is written back to
    ''' ColumnListAlias. For example, with three columns and two aliases, the third column maps to
    ''' its own name, and the write holds the two aliases followed by that name.
    ''' </summary>
    Private Sub LoadColumnNamesDictionary()
        Try
            ColumnNamesDic.Clear()
            Dim aliasList As List(Of String) = ParseStringList(SafeGetValue(Of String)(_dataRow("ColumnListAlias")))

            For i As Integer = 0 To oDt.Columns.Count - 1
                ' Each column past the end of the list causes its own database write holding the
                ' list so far plus that column, so the last write holds the whole list.
                If i >= aliasList.Count Then
                    Dim colname As Object = oDt.Columns(i).ColumnName
                    UpdateDatabase("ColumnListAlias",
                         $"{String.Join(",", aliasList)},{colname}")
                    aliasList.Add(colname)
                End If
                ' Column names in a DataTable are unique, so this Add does not meet a repeated key
                ' for columns that differ only by case.
                ColumnNamesDic.Add(oDt.Columns(i).ColumnName, aliasList(i))
            Next
        Catch ex As Exception
            LogError("LoadColumnNamesDictionary", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Groups are loaded before aliases. Every loader here catches its own errors, so a bad group
    ''' string does not stop the aliases from loading.
    ''' </summary>
    Private Sub LoadGroupsAndAliases()
        Try
            LoadWriterGroups()
            LoadTechGroups()
            LoadPainterGroups()
            LoadWriterAliases()
            LoadTechAliases()
            LoadPainterAliases()
            LoadMechAliases()
        Catch ex As Exception
            LogError("LoadGroupsAndAliases", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Groups are separated by "/", and each group is "Name,member,member". For example,
    ''' "G1,w1,w2/G2,w3" gives G1 with the filter [Estimator] In(…) over WSQ(w1) and WSQ(w2), and G2
    ''' over WSQ(w3). A group that has only a name gets no filter.
    ''' </summary>
    Private Sub LoadWriterGroups()
        ' An empty setting returns before oWriterGroups is replaced, so any earlier value of it
        ' stays as it was.
        If String.IsNullOrEmpty(_writerGroupStr) Then Return

        Try
            oWriterGroups = New ClsGroups.Groups
            Dim groupsArray As String() = _writerGroupStr.Split("/"c)

            For Each groupStr As String In groupsArray
                If String.IsNullOrWhiteSpace(groupStr) Then Continue For

                Dim oGroup As New ClsGroups.Group
                Dim memberArray As String() = groupStr.Split(","c)

                If memberArray.Length > 0 Then
                    oGroup.Name = memberArray(0)
                    ' Members keep any spaces around them, because the split text is not trimmed.
                    oGroup.Members = memberArray.Skip(1).ToList()

                    If oGroup.Members.Count > 0 Then
                        ' The filter lists each member passed through WSQ, joined by commas,
                        ' inside In() on the [Estimator] column.
                        oGroup.Filter = $"[Estimator] In({String.Join(",", oGroup.Members.Select(Function(m) CStr(WSQ(m))))})"
                    End If

                    oWriterGroups.fz.Add(oGroup)
                End If
            Next
        Catch ex As Exception
            LogError("LoadWriterGroups", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same "/" and "," format as the writer groups. Filters here test the [Body
    ''' Technician] column. An empty setting leaves oTechGroups as it was.
    ''' </summary>
    Private Sub LoadTechGroups()
        If String.IsNullOrEmpty(_techGroupStr) Then Return

        Try
            oTechGroups = New ClsGroups.Groups
            Dim groupsArray As String() = _techGroupStr.Split("/"c)

            For Each groupStr As String In groupsArray
                If String.IsNullOrWhiteSpace(groupStr) Then Continue For

                Dim oGroup As New ClsGroups.Group
                Dim memberArray As String() = groupStr.Split(","c)

                If memberArray.Length > 0 Then
                    oGroup.Name = memberArray(0)
                    oGroup.Members = memberArray.Skip(1).ToList()

                    If oGroup.Members.Count > 0 Then
                        oGroup.Filter = $"[Body Technician] In({String.Join(",", oGroup.Members.Select(Function(m) CStr(WSQ(m))))})"
                    End If

                    oTechGroups.fz.Add(oGroup)
                End If
            Next
        Catch ex As Exception
            LogError("LoadTechGroups", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same format again. Filters test the [Paint Technician] column. An empty setting
    ''' leaves oPainterGroups as it was.
    ''' </summary>
    Private Sub LoadPainterGroups()
        If String.IsNullOrEmpty(_painterGroupStr) Then Return

        Try
            oPainterGroups = New ClsGroups.Groups
            Dim groupsArray As String() = _painterGroupStr.Split("/"c)

            For Each groupStr As String In groupsArray
                If String.IsNullOrWhiteSpace(groupStr) Then Continue For

                Dim oGroup As New ClsGroups.Group
                Dim memberArray As String() = groupStr.Split(","c)

                If memberArray.Length > 0 Then
                    oGroup.Name = memberArray(0)
                    oGroup.Members = memberArray.Skip(1).ToList()

                    If oGroup.Members.Count > 0 Then
                        oGroup.Filter = $"[Paint Technician] In({String.Join(",", oGroup.Members.Select(Function(m) CStr(WSQ(m))))})"
                    End If

                    oPainterGroups.fz.Add(oGroup)
                End If
            Next
        Catch ex As Exception
            LogError("LoadPainterGroups", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Entries are separated by "+", and each one is "name\alias". For example, "a1\x+a2\y" gives
    ''' a1→x and a2→y. An entry with no backslash is skipped, and any parts after the second are
    ''' ignored. The dictionary is cleared first, so an empty setting leaves it empty. A repeated
    ''' name throws; the error is caught and the earlier entries remain.
    ''' </summary>
    Private Sub LoadWriterAliases()
        Try
            WriterAliasDic.Clear()
            If String.IsNullOrEmpty(_writerAliasStr) Then Return

            Dim aliasArray As String() = _writerAliasStr.Split("+"c)
            For Each aliasStr As String In aliasArray
                If String.IsNullOrWhiteSpace(aliasStr) Then Continue For

                Dim parts As String() = aliasStr.Split("\"c)
                If parts.Length >= 2 Then
                    WriterAliasDic.Add(parts(0), parts(1))
                End If
            Next
        Catch ex As Exception
            LogError("LoadWriterAliases", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same "+" and "\" format as the writer aliases, filling TechAliasDic, which is cleared before
    ''' parsing.
    ''' </summary>
    Private Sub LoadTechAliases()
        Try
            TechAliasDic.Clear()
            If String.IsNullOrEmpty(_techAliasStr) Then Return

            Dim aliasArray As String() = _techAliasStr.Split("+"c)
            For Each aliasStr As String In aliasArray
                If String.IsNullOrWhiteSpace(aliasStr) Then Continue For

                Dim parts As String() = aliasStr.Split("\"c)
                If parts.Length >= 2 Then
                    TechAliasDic.Add(parts(0), parts(1))
                End If
            Next
        Catch ex As Exception
            LogError("LoadTechAliases", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same format, filling PainterAliasDic, which is cleared before parsing.
    ''' </summary>
    Private Sub LoadPainterAliases()
        Try
            PainterAliasDic.Clear()
            If String.IsNullOrEmpty(_painterAliasStr) Then Return

            Dim aliasArray As String() = _painterAliasStr.Split("+"c)
            For Each aliasStr As String In aliasArray
                If String.IsNullOrWhiteSpace(aliasStr) Then Continue For

                Dim parts As String() = aliasStr.Split("\"c)
                If parts.Length >= 2 Then
                    PainterAliasDic.Add(parts(0), parts(1))
                End If
            Next
        Catch ex As Exception
            LogError("LoadPainterAliases", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same format, filling MechAliasDic, which is cleared before parsing.
    ''' </summary>
    Private Sub LoadMechAliases()
        Try
            MechAliasDic.Clear()
            If String.IsNullOrEmpty(_mechAliasStr) Then Return
            Dim aliasArray As String() = _mechAliasStr.Split("+"c)
            For Each aliasStr As String In aliasArray
                If String.IsNullOrWhiteSpace(aliasStr) Then Continue For

                Dim parts As String() = aliasStr.Split("\"c)
                If parts.Length >= 2 Then
                    MechAliasDic.Add(parts(0), parts(1))
                End If
            Next
        Catch ex As Exception
            LogError("LoadMechAliases", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The type list sets how many items there are. Counts and descriptions are matched by
    ''' position, and missing ones become 0 and "". For example, types "Prod,Sublet" with counts "2"
    ''' give Prod with count 2 and DataID 3, and Sublet with count 0 and DataID 14. One bad count
    ''' empties the count list, so every item then gets 0.
    ''' </summary>
    Private Sub LoadAutoPrintConfiguration()
        Try
            AutoPrintList.Clear()
            Dim types = ParseStringList(SafeGetValue(Of String)(_dataRow("AutoPrintTypes")))
            Dim counts = ParseByteList(SafeGetValue(Of String)(_dataRow("AutoPrintCount")))
            Dim descs = ParseStringList(SafeGetValue(Of String)(_dataRow("AutoPrintDesc")))

            For i As Integer = 0 To types.Count - 1
                AutoPrintList.Add(New AutoPrintItem With {
                    .Type = types(i).Trim(),
                    .Count = If(i < counts.Count, counts(i), CByte(0)),
                    .Desc = If(i < descs.Count, descs(i).Trim(), ""),
                    .DataID = GetDataIDForType(types(i).Trim())
                })
            Next

        Catch ex As Exception
            LogError("LoadAutoPrintConfiguration", ex)
        End Try
    End Sub

    ''' <summary>
    ''' SubPrintCtList has no initializer, so a blank setting, or an error here, leaves it Nothing
    ''' rather than an empty list.
    ''' </summary>
    Private Sub LoadSubletCountList()
        Try
            If Not String.IsNullOrEmpty(_subletCountStr) Then
                SubPrintCtList = ParseByteList(_subletCountStr)
            End If
        Catch ex As Exception
            LogError("LoadSubletCountList", ex)
        End Try
    End Sub

    Private Function GetReportTitle(reportID As Byte) As String
        ' When oReportTypeDic is Nothing, ?. gives a null Boolean, which If treats as false, so
        ' the fallback title is used.
        Return If(oReportTypeDic?.ContainsKey(reportID), oReportTypeDic(reportID), $"Report {reportID}")
    End Function

    Private Function GetReportDBName(reportID As Byte) As String
        ' Uses the same null-tolerant test as the title lookup. A missing entry gives an empty
        ' database name.
        Return If(oReportDBNameDic?.ContainsKey(reportID), oReportDBNameDic(reportID), "")
    End Function

    Private Function GetButtonID(reportID As Byte) As Byte?
        ' Falls back to 0 when the dictionary is Nothing or has no entry for the ID.
        Return If(oButtonIDDic?.ContainsKey(reportID), oButtonIDDic(reportID), 0)
    End Function

    ''' <summary>
    ''' Matches names without regard to case through ToUpper, so "prod" gives 3. The numbers match
    ''' ReportType: WRITERGOLIST and GOLIST both give 9. No name here gives 11 or 12, and an unknown
    ''' name gets 0, the same as ALLRO.
    ''' </summary>
    Private Function GetDataIDForType(typeName As String) As Byte
        Select Case typeName.ToUpper()
            Case "ALLRO" : Return 0
            Case "WRITER" : Return 1
            Case "WRITERGOLIST" : Return 9
            Case "WRITERPREPROD", "PREPROD" : Return 2
            Case "WRITERPROD", "PROD" : Return 3
            Case "UNASSIGNED" : Return 4
            Case "DISASSEMBLY" : Return 5
            Case "TECHS" : Return 6
            Case "REFINISH" : Return 7
            Case "DETAIL" : Return 8
            Case "GOLIST" : Return 9
            Case "EXPRESS" : Return 10
            Case "MECH" : Return 13
            Case "SUBLET" : Return 14
            Case "PARTS" : Return 15
            Case "PAINTERS" : Return 16
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>
    ''' Shows a modal error box, hands a message to TextSupport, then sets oClsProd to Nothing. It
    ''' does not rethrow, so the constructor finishes normally after calling it.
    ''' </summary>
    Private Sub HandleInitializationError(ex As Exception)
        Dim errorMsg = $"Startup error at load production settings: {ex.Message}"
        MessageBox.Show($"{errorMsg}{vbCrLf}Error data sent to support",
                       "Startup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Dim objEmail As New ClsEmail With {
                .Body = $"Failed loading prod settings: {ex.Message}"
            }
        TextSupport(objEmail)

        oClsProd = Nothing
    End Sub

    ''' <summary>
    ''' Only the location and the exception message go into the message body. None of the catches
    ''' that call this rethrow, so loading carries on after each reported failure.
    ''' </summary>
    Private Sub LogError(location As String, ex As Exception)
        Dim objEmail As New ClsEmail With {
                .Body = $"Error in {location}: {ex.Message}"
            }
        TextSupport(objEmail)
    End Sub

    ''' <summary>
    ''' The values match the report IDs returned by GetDataIDForType and used as DisplayDic keys.
    ''' Waiting and Insurance have no type name there.
    ''' </summary>
    Public Enum ReportType As Byte
        AllROs = 0
        Writer = 1
        PreProduction = 2
        Production = 3
        Unassigned = 4
        Disassembly = 5
        Tech = 6
        Refinish = 7
        Detail = 8
        GoList = 9
        Express = 10
        Waiting = 11
        Insurance = 12
        Mechanical = 13
        Sublet = 14
        Parts = 15
        Painter = 16
    End Enum

    ''' <summary>
    ''' One report view's settings as loaded from the row, plus fields that are not filled in this
    ''' class. Clone lets a caller change columns, sorts or filters on a copy without touching the
    ''' entry in DisplayDic.
    ''' </summary>
    Public Class DisplayData
        Implements ICloneable

        Public Property RepID As Byte?
        Public Property ButtonIndex As Byte?
        Public Property DBName As String
        Public Property PhaseList As String
        Public Property ColList As New List(Of String)
        ''' <summary>
        ''' Width values parsed from the ColumnWidths column in the invariant culture. They are
        ''' written back in the same form by JoinWidths.
        ''' </summary>
        Public Property WidList As New List(Of Decimal)
        Public Property Sort As String
        ''' <summary>
        ''' Phase name mapped to its position in the stored sort list, read from 0 upward.
        ''' </summary>
        Public Property PhaseSort As New Dictionary(Of String, Byte)
        Public Property InsSort As New Dictionary(Of String, Byte)

        Public Property SubletCode As String
        Public Property Title As String
        Public Property FilterDetails As New List(Of String)
        Public Property Preview As Boolean = False

        Public Property Filter As String
        Public Property InstanceFilter As String
        Public Property NewFilter As String
        Public Property TodayAmt As Decimal
        Public Property TotalAmt As Decimal

        ''' <summary>
        ''' Every property is copied. Lists and dictionaries are rebuilt as new collections, so
        ''' adding to or removing from the clone leaves the original alone, while the strings inside
        ''' are shared, since they cannot be changed.
        ''' </summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Dim clonedDisplayData As New DisplayData()

            clonedDisplayData.RepID = RepID
            clonedDisplayData.ButtonIndex = ButtonIndex
            clonedDisplayData.PhaseSort = New Dictionary(Of String, Byte)(PhaseSort)
            clonedDisplayData.InsSort = New Dictionary(Of String, Byte)(InsSort)
            clonedDisplayData.DBName = DBName
            clonedDisplayData.PhaseList = PhaseList
            clonedDisplayData.ColList = New List(Of String)(ColList)
            clonedDisplayData.WidList = New List(Of Decimal)(WidList)
            clonedDisplayData.Sort = Sort
            clonedDisplayData.SubletCode = SubletCode
            clonedDisplayData.Title = Title
            clonedDisplayData.FilterDetails = New List(Of String)(FilterDetails)
            clonedDisplayData.Preview = Preview
            clonedDisplayData.Filter = Filter
            clonedDisplayData.InstanceFilter = InstanceFilter
            clonedDisplayData.NewFilter = NewFilter
            clonedDisplayData.TodayAmt = TodayAmt
            clonedDisplayData.TotalAmt = TotalAmt

            Return clonedDisplayData
        End Function

    End Class

    ''' <summary>
    ''' One entry per AutoPrintTypes item. Count and Desc are matched by position, and DataID comes
    ''' from GetDataIDForType.
    ''' </summary>
    Public Class AutoPrintItem
        Public Property Type As String
        Public Property Count As Byte
        Public Property Desc As String
        Public Property DataID As Byte
    End Class

    ''' <summary>
    ''' These backing fields are filled by the load methods and returned by the properties, whose
    ''' setters also write the database.
    ''' </summary>
    Private _companyID As Byte?
    Private _shopID As Short?
    Private _phaseString As String
    Private _phaseAliasString As String
    Private _columnAliasString As String
    ''' <summary>
    ''' Plain Byte, so a null column loads as 0 and cannot be told apart from a stored 0.
    ''' </summary>
    Private _vehicleLen, _ownerLen, _colorLen, _subletLen, _writerLen, _insLen, _phaseLen, _techLen, _paintLen, _notesLen As Byte
    Private _scrnHdingFont As String
    Private _scrnHdingSize As Byte?
    Private _scrnCellsFont As String
    Private _scrnCellsSize As Byte?
    Private _prtHdingFont As String
    Private _prtHdingSize As Byte?
    Private _prtCellsFont As String
    Private _prtCellsSize As Byte?
    Private _scrnRowSize As Byte?
    Private _prtRowSize As Byte?
    Private _stack As Boolean
    Private _stampNotes As Boolean
    Private _includeTime As Boolean
    Private _phaseSortOrderStr As String
    Private _arrivalTime, _schedTime, _compTime, _timeDate As Byte
    Private _subletCountStr As String
    Private _autoPrintTypes As String
    Private _autoPrintCount As String
    Private _autoPrintDesc As String
    Private _writerAliasStr As String
    Private _techAliasStr As String
    Private _painterAliasStr As String
    Private _mechAliasStr As String
    Private _writerGroupStr As String
    Private _techGroupStr As String
    Private _painterGroupStr As String
    Private _workLoadPhases As String
    Private _wlTechColName As String
    Private _wlBodyPhases As String
    Private _wlReassemblyPhases As String

    Public Property ID As Short?
    ''' <summary>
    ''' Keyed by report ID 0 to 17 and filled once, in the constructor.
    ''' </summary>
    Public Property DisplayDic As New Dictionary(Of Byte, DisplayData)
    Public Property PhaseList As New List(Of String)
    Public Property PhaseAliasList As New List(Of String)
    ''' <summary>
    ''' Replaced with a new list each time LoadPhaseDictionary succeeds.
    ''' </summary>
    Public Property PhaseAliasDistList As New List(Of String)
    Public Property PhasesDic As New Dictionary(Of String, String)
    Public Property ColumnNamesDic As New Dictionary(Of String, String)
    Public Property WriterAliasDic As New Dictionary(Of String, String)
    Public Property TechAliasDic As New Dictionary(Of String, String)
    Public Property PainterAliasDic As New Dictionary(Of String, String)
    Public Property MechAliasDic As New Dictionary(Of String, String)
    Public Property InsAliasDic As New SortedDictionary(Of String, String)
    Public Property AutoPrintList As New List(Of AutoPrintItem)
    ''' <summary>
    ''' Stays Nothing until LoadSubletCountList finds a non-empty setting.
    ''' </summary>
    Public Property SubPrintCtList As List(Of Byte)

    ''' <summary>
    ''' Each setter assigns its field first, then writes the column for the row with this ID, even
    ''' when the value has not changed. Derived collections built at load time are not rebuilt.
    ''' </summary>
    Public Property CompanyID As Byte?
        Get
            Return _companyID
        End Get
        Set(value As Byte?)
            _companyID = value
            UpdateDatabase("CompanyID", value)
        End Set
    End Property
    ''' <summary>
    ''' LoadFromDatabase finds the row by ShopID, so writing a different value here changes which
    ''' shop's lookup matches this row.
    ''' </summary>
    Public Property ShopID As Short?
        Get
            Return _shopID
        End Get
        Set(value As Short?)
            _shopID = value
            UpdateDatabase("ShopID", value)
        End Set
    End Property
    ''' <summary>
    ''' Only the field and its column change. PhasesDic and PhaseAliasDistList were built from the
    ''' cached row and are not rebuilt.
    ''' </summary>
    Public Property PhaseString As String
        Get
            Return _phaseString
        End Get
        Set(value As String)
            _phaseString = value
            UpdateDatabase("Phaselist", value)
        End Set
    End Property
    Public Property PhaseAliasString As String
        Get
            Return _phaseAliasString
        End Get
        Set(value As String)
            _phaseAliasString = value
            UpdateDatabase("PhaselistAlias", value)
        End Set
    End Property
    ''' <summary>
    ''' ColumnNamesDic is not rebuilt, and LoadColumnNamesDictionary reads the cached row, not this
    ''' field.
    ''' </summary>
    Public Property ColumnAliasString As String
        Get
            Return _columnAliasString
        End Get
        Set(value As String)
            _columnAliasString = value
            UpdateDatabase("ColumnListAlias", value)
        End Set
    End Property
    Public Property ScrnHdingFont As String
        Get
            Return _scrnHdingFont
        End Get
        Set(value As String)
            _scrnHdingFont = value
            UpdateDatabase("ScrnHdingFont", value)
        End Set
    End Property
    ''' <summary>
    ''' These sizes are Byte?, so setting Nothing passes Nothing on to the updater.
    ''' </summary>
    Public Property ScrnHdingSize As Byte?
        Get
            Return _scrnHdingSize
        End Get
        Set(value As Byte?)
            _scrnHdingSize = value
            UpdateDatabase("ScrnHdingSize", value)
        End Set
    End Property
    Public Property ScrnCellsFont As String
        Get
            Return _scrnCellsFont
        End Get
        Set(value As String)
            _scrnCellsFont = value
            UpdateDatabase("ScrnCellsFont", value)
        End Set
    End Property
    Public Property ScrnCellsSize As Byte?
        Get
            Return _scrnCellsSize
        End Get
        Set(value As Byte?)
            _scrnCellsSize = value
            UpdateDatabase("ScrnCellsSize", value)
        End Set
    End Property
    Public Property PrtHdingFont As String
        Get
            Return _prtHdingFont
        End Get
        Set(value As String)
            _prtHdingFont = value
            UpdateDatabase("PrtHdingFont", value)
        End Set
    End Property
    Public Property PrtHdingSize As Byte?
        Get
            Return _prtHdingSize
        End Get
        Set(value As Byte?)
            _prtHdingSize = value
            UpdateDatabase("PrtHdingSize", value)
        End Set
    End Property
    Public Property PrtCellsFont As String
        Get
            Return _prtCellsFont
        End Get
        Set(value As String)
            _prtCellsFont = value
            UpdateDatabase("PrtCellsFont", value)
        End Set
    End Property
    Public Property PrtCellsSize As Byte?
        Get
            Return _prtCellsSize
        End Get
        Set(value As Byte?)
            _prtCellsSize = value
            UpdateDatabase("PrtCellsSize", value)
        End Set
    End Property
    Public Property ScrnRowSize As Byte?
        Get
            Return _scrnRowSize
        End Get
        Set(value As Byte?)
            _scrnRowSize = value
            UpdateDatabase("ScrnRowSize", value)
        End Set
    End Property
    Public Property PrtRowSize As Byte?
        Get
            Return _prtRowSize
        End Get
        Set(value As Byte?)
            _prtRowSize = value
            UpdateDatabase("PrtRowSize", value)
        End Set
    End Property
    ''' <summary>
    ''' The length settings are plain Byte values, so each one is limited to 0 through 255.
    ''' </summary>
    Public Property VehicleLen As Byte
        Get
            Return _vehicleLen
        End Get
        Set(value As Byte)
            _vehicleLen = value
            UpdateDatabase("VehicleLen", value)
        End Set
    End Property
    Public Property OwnerLen As Byte
        Get
            Return _ownerLen
        End Get
        Set(value As Byte)
            _ownerLen = value
            UpdateDatabase("OwnerLen", value)
        End Set
    End Property
    Public Property ColorLen As Byte
        Get
            Return _colorLen
        End Get
        Set(value As Byte)
            _colorLen = value
            UpdateDatabase("ColorLen", value)
        End Set
    End Property
    Public Property SubletLen As Byte
        Get
            Return _subletLen
        End Get
        Set(value As Byte)
            _subletLen = value
            UpdateDatabase("SubletLen", value)
        End Set
    End Property
    Public Property WriterLen As Byte
        Get
            Return _writerLen
        End Get
        Set(value As Byte)
            _writerLen = value
            UpdateDatabase("WriterLen", value)
        End Set
    End Property
    Public Property InsLen As Byte
        Get
            Return _insLen
        End Get
        Set(value As Byte)
            _insLen = value
            UpdateDatabase("InsLen", value)
        End Set
    End Property
    Public Property PhaseLen As Byte
        Get
            Return _phaseLen
        End Get
        Set(value As Byte)
            _phaseLen = value
            UpdateDatabase("PhaseLen", value)
        End Set
    End Property
    Public Property TechLen As Byte
        Get
            Return _techLen
        End Get
        Set(value As Byte)
            _techLen = value
            UpdateDatabase("TechLen", value)
        End Set
    End Property
    Public Property PaintLen As Byte
        Get
            Return _paintLen
        End Get
        Set(value As Byte)
            _paintLen = value
            UpdateDatabase("PaintLen", value)
        End Set
    End Property
    Public Property NotesLen As Byte
        Get
            Return _notesLen
        End Get
        Set(value As Byte)
            _notesLen = value
            UpdateDatabase("NotesLen", value)
        End Set
    End Property
    Public Property Stack As Boolean
        Get
            Return _stack
        End Get
        Set(value As Boolean)
            _stack = value
            UpdateDatabase("Stack", value)
        End Set
    End Property
    Public Property StampNotes As Boolean
        Get
            Return _stampNotes
        End Get
        Set(value As Boolean)
            _stampNotes = value
            UpdateDatabase("StampNotes", value)
        End Set
    End Property
    Public Property IncludeTime As Boolean
        Get
            Return _includeTime
        End Get
        Set(value As Boolean)
            _includeTime = value
            UpdateDatabase("IncludeTime", value)
        End Set
    End Property
    Public Property ArrivalTime As Byte
        Get
            Return _arrivalTime
        End Get
        Set(value As Byte)
            _arrivalTime = value
            UpdateDatabase("ArrivalTime", value)
        End Set
    End Property
    Public Property SchedTime As Byte
        Get
            Return _schedTime
        End Get
        Set(value As Byte)
            _schedTime = value
            UpdateDatabase("SchedTime", value)
        End Set
    End Property
    Public Property CompTime As Byte
        Get
            Return _compTime
        End Get
        Set(value As Byte)
            _compTime = value
            UpdateDatabase("CompTime", value)
        End Set
    End Property
    Public Property TimeDate As Byte
        Get
            Return _timeDate
        End Get
        Set(value As Byte)
            _timeDate = value
            UpdateDatabase("TimeDate", value)
        End Set
    End Property
    ''' <summary>
    ''' SubPrintCtList is not re-parsed when this changes. Entries above 255 would empty that list
    ''' the next time it is loaded.
    ''' </summary>
    Public Property SubletCountStr As String
        Get
            Return _subletCountStr
        End Get
        Set(value As String)
            _subletCountStr = value
            UpdateDatabase("SubletCount", value)
        End Set
    End Property
    ''' <summary>
    ''' AutoPrintList is not rebuilt. Types, counts and descriptions are matched by position when
    ''' loaded, so all three strings need to keep their entries in the same order.
    ''' </summary>
    Public Property AutoPrintTypes As String
        Get
            Return _autoPrintTypes
        End Get
        Set(value As String)
            _autoPrintTypes = value
            UpdateDatabase("AutoPrintTypes", value)
        End Set
    End Property
    Public Property AutoPrintCount As String
        Get
            Return _autoPrintCount
        End Get
        Set(value As String)
            _autoPrintCount = value
            UpdateDatabase("AutoPrintCount", value)
        End Set
    End Property
    Public Property AutoPrintDesc As String
        Get
            Return _autoPrintDesc
        End Get
        Set(value As String)
            _autoPrintDesc = value
            UpdateDatabase("AutoPrintDesc", value)
        End Set
    End Property
    Public Property PhaseSortOrderStr As String
        Get
            Return _phaseSortOrderStr
        End Get
        Set(value As String)
            _phaseSortOrderStr = value
            UpdateDatabase("PhaseSortOrder", value)
        End Set
    End Property
    ''' <summary>
    ''' The expected format is "name\alias" entries joined by "+". WriterAliasDic is not rebuilt by
    ''' this setter.
    ''' </summary>
    Public Property WriterAliasStr As String
        Get
            Return _writerAliasStr
        End Get
        Set(value As String)
            _writerAliasStr = value
            UpdateDatabase("WriterAlias", value)
        End Set
    End Property
    Public Property TechAliasStr As String
        Get
            Return _techAliasStr
        End Get
        Set(value As String)
            _techAliasStr = value
            UpdateDatabase("TechAlias", value)
        End Set
    End Property
    Public Property PainterAliasStr As String
        Get
            Return _painterAliasStr
        End Get
        Set(value As String)
            _painterAliasStr = value
            UpdateDatabase("PainterAlias", value)
        End Set
    End Property
    Public Property MechAliasStr As String
        Get
            Return _mechAliasStr
        End Get
        Set(value As String)
            _mechAliasStr = value
            UpdateDatabase("MechAlias", value)
        End Set
    End Property
    ''' <summary>
    ''' The expected format is groups separated by "/", each "Name,member,…". oWriterGroups is not
    ''' rebuilt by this setter.
    ''' </summary>
    Public Property WriterGroupStr As String
        Get
            Return _writerGroupStr
        End Get
        Set(value As String)
            _writerGroupStr = value
            UpdateDatabase("WriterGroups", value)
        End Set
    End Property
    Public Property TechGroupStr As String
        Get
            Return _techGroupStr
        End Get
        Set(value As String)
            _techGroupStr = value
            UpdateDatabase("TechGroups", value)
        End Set
    End Property
    Public Property PainterGroupStr As String
        Get
            Return _painterGroupStr
        End Get
        Set(value As String)
            _painterGroupStr = value
            UpdateDatabase("PainterGroups", value)
        End Set
    End Property
    ''' <summary>
    ''' Stored and written exactly as given. No parsing or check is done on it in this class.
    ''' </summary>
    Public Property WorkloadPhases As String
        Get
            Return _workLoadPhases
        End Get
        Set(value As String)
            _workLoadPhases = value
            UpdateDatabase("WorkloadPhases", value)
        End Set
    End Property
    Public Property WLTechColName As String
        Get
            Return _wlTechColName
        End Get
        Set(value As String)
            _wlTechColName = value
            UpdateDatabase("WLTechColName", value)
        End Set
    End Property

    Public Property WLBodyPhases As String
        Get
            Return _wlBodyPhases
        End Get
        Set(value As String)
            _wlBodyPhases = value
            UpdateDatabase("WLBodyPhases", value)
        End Set
    End Property

    ''' <summary>
    ''' Like the other workload settings, the value goes to its backing field and then to the
    ''' WLReassemblyPhases column.
    ''' </summary>
    Public Property WLReassemblyPhases As String
        Get
            Return _wlReassemblyPhases
        End Get
        Set(value As String)
            _wlReassemblyPhases = value
            UpdateDatabase("WLReassemblyPhases", value)
        End Set
    End Property
End Class
