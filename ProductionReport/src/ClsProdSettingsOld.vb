''' <summary>
''' Holds one shop's production-report settings. The constructor reads them from a single
''' ProdSettings row and parses them into lookup tables. It fills eighteen DisplayData entries from
''' report-specific columns, copies scalar columns into backing fields, then runs the Load* helpers.
''' These turn comma, slash, plus and backslash-delimited strings into dictionaries, group filters
''' and auto-print items. Most property setters then go through SetdbValue, which writes the new
''' value back to the same row by ID and returns the converted value for the backing field. An
''' exception during loading is shown, sent as support text, and sets oClsProd to Nothing.
''' </summary>
Public Class ClsProdSettingsOld
    ''' <summary>
    ''' The row read in the constructor; it stays Nothing when no row or a database error came back,
    ''' and LoadAutoPrint reads its auto-print columns again.
    ''' </summary>
    Private ReadOnly dr As DataRow = Nothing

    ''' <summary>
    ''' One DisplayData per report, keyed by the constructor's loop index 0 to 17; stays empty when
    ''' no settings row is found.
    ''' </summary>
    Public DisplayDic As New Dictionary(Of Byte, DisplayData)

    Public PhaseList As New List(Of String)
    Public PhaseAliasList As New List(Of String)
    Public PhaseAliasDistList As New List(Of String)
    ''' <summary>
    ''' Phase name to phase alias, paired by position in LoadPhaseDic from PhaseString and
    ''' PhaseAliasString.
    ''' </summary>
    Public PhasesDic As New Dictionary(Of String, String)
    ''' <summary>
    ''' Grid column name to display alias, built by LoadColumnNamesDic from the columns of oDt.
    ''' </summary>
    Public ColumnNamesDic As New Dictionary(Of String, String)
    ''' <summary>
    ''' These alias maps are parsed from plus-separated key\alias strings by the matching
    ''' Load*AliasDic helper.
    ''' </summary>
    Public WriterAliasDic As New Dictionary(Of String, String)
    Public TechAliasDic As New Dictionary(Of String, String)
    Public PainterAliasDic As New Dictionary(Of String, String)
    Public MechAliasDic As New Dictionary(Of String, String)

    Public InsAliasDic As New SortedDictionary(Of String, String)
    ''' <summary>
    ''' Rebuilt by LoadAutoPrint, one item per entry of the AutoPrintTypes column.
    ''' </summary>
    Public AutoPrintList As New List(Of AutoPrintItem)
    ''' <summary>
    ''' Stays Nothing unless the SubletCount column holds a comma list of byte values.
    ''' </summary>
    Public SubPrintCtList As List(Of Byte)

    ''' <summary>
    ''' Per-report display settings: phase list, columns with their widths, sort, filter, and the
    ''' PhaseSort and InsSort maps from each entry to its position.
    ''' </summary>
    Public Class DisplayData
        Implements ICloneable

        Public RepID As Byte? = Nothing
        Public ButtonIndex As Byte?
        Public DBName, PhaseList As String
        Public ColList As New List(Of String)
        Public WidList As New List(Of Decimal)
        Public Sort As String
        Public PhaseSort As New Dictionary(Of String, Byte)
        Public InsSort As New Dictionary(Of String, Byte)
        Public SubletCode As String = Nothing
        Public Title As String
        Public FilterDetails As New List(Of String)
        Public Preview As Boolean = False
        Public Filter, InstanceFilter, NewFilter As String
        Public TodayAmt As Decimal
        Public TotalAmt As Decimal

        ''' <summary>
        ''' Makes a shallow copy: ColList, WidList, FilterDetails, PhaseSort and InsSort are the
        ''' same objects in the copy and the original, so changing their contents through one shows
        ''' in the other. TodayAmt and TotalAmt are not copied and start at 0 in the clone.
        ''' </summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Dim NewObj As New DisplayData With {
                .RepID = RepID,
                .ButtonIndex = ButtonIndex,
                .PhaseSort = PhaseSort,
                .InsSort = InsSort,
                .DBName = DBName,
                .PhaseList = PhaseList,
                .ColList = ColList,
                .WidList = WidList,
                .Sort = Sort,
                .SubletCode = SubletCode,
                .Title = Title,
                .FilterDetails = FilterDetails,
                .Preview = Preview,
                .Filter = Filter,
                .InstanceFilter = InstanceFilter,
                .NewFilter = NewFilter
                }
            Return NewObj
        End Function
    End Class

    ''' <summary>
    ''' One auto-print entry: the trimmed type name, the report index it maps to in DataID, and the
    ''' count and description taken from the same position in the parallel lists.
    ''' </summary>
    Public Class AutoPrintItem
        Public Type As String
        Public Count As Byte
        Public Desc As String
        Public DataID As Byte
    End Class

    ''' <summary>
    ''' Row ID used by every UPDATE in SetdbValue; it is null until the constructor assigns it near
    ''' the end of loading, and while it is null the setters change only the in-memory value.
    ''' </summary>
    Public Property ID As Short?

    Private oCompanyID As Byte?
    ''' <summary>
    ''' The CompanyID and ShopID setters do not call SetdbValue, so changing them is never written
    ''' to the database.
    ''' </summary>
    Public Property CompanyID As Byte?
        Get
            Return oCompanyID
        End Get
        Set(ByVal Value As Byte?)
            If IsDBNull(Value) Then
                oCompanyID = Nothing
            Else
                oCompanyID = Value
            End If
        End Set
    End Property

    Private oShopID As Short?
    Public Property ShopID As Short?
        Get
            Return oShopID
        End Get
        Set(ByVal Value As Short?)
            ' Any value that IsNumeric rejects is stored as 0 rather than left null.
            oShopID = If(IsNumeric(Value), Value, 0)
        End Set
    End Property

    Private oPhaseString As String
    Public Property PhaseString As String
        Get
            Return oPhaseString
        End Get
        Set(ByVal value As String)
            ' Each setter below follows this pattern: SetdbValue writes the value to the named
            ' ProdSettings column for the current ID and returns it converted for the backing
            ' field. The column name need not match the property name, as here, where PhaseString
            ' writes Phaselist.
            oPhaseString = SetdbValue("Phaselist", value)
        End Set
    End Property

    Private oPhaseAliasString As String
    Public Property PhaseAliasString As String
        Get
            Return oPhaseAliasString
        End Get
        Set(ByVal value As String)
            oPhaseAliasString = SetdbValue("PhaselistAlias", value)
        End Set
    End Property

    Private oColumnAliasString As String
    Public Property ColumnAliasString As String
        Get
            Return oColumnAliasString
        End Get
        Set(ByVal value As String)
            oColumnAliasString = SetdbValue("ColumnListAlias", value)
        End Set
    End Property

    Private oScrnHdingFont As String
    Public Property ScrnHdingFont As String
        Get
            Return oScrnHdingFont
        End Get
        Set(ByVal Value As String)
            oScrnHdingFont = SetdbValue("ScrnHdingFont", Value)
        End Set
    End Property

    Private oScrnHdingSize As Byte?
    Public Property ScrnHdingSize As Byte?
        Get
            Return oScrnHdingSize
        End Get
        Set(ByVal Value As Byte?)
            ' A Byte? with a value boxes as a Byte and is written as a number; a null Byte?
            ' reaches SetdbValue as Nothing, so the column becomes NULL and the field stays null.
            oScrnHdingSize = SetdbValue("ScrnHdingSize", Value)
        End Set
    End Property

    Private oScrnCellsFont As String
    Public Property ScrnCellsFont As String
        Get
            Return oScrnCellsFont
        End Get
        Set(ByVal Value As String)
            oScrnCellsFont = SetdbValue("ScrnCellsFont", Value)
        End Set
    End Property

    Private oScrnCellsSize As Byte?
    Public Property ScrnCellsSize As Byte?
        Get
            Return oScrnCellsSize
        End Get
        Set(ByVal Value As Byte?)
            oScrnCellsSize = SetdbValue("ScrnCellsSize", Value)
        End Set
    End Property

    Private oPrtHdingFont As String
    Public Property PrtHdingFont As String
        Get
            Return oPrtHdingFont
        End Get
        Set(ByVal Value As String)
            oPrtHdingFont = SetdbValue("PrtHdingFont", Value)
        End Set
    End Property

    Private oPrtHdingSize As Byte?
    Public Property PrtHdingSize As Byte?
        Get
            Return oPrtHdingSize
        End Get
        Set(ByVal Value As Byte?)
            oPrtHdingSize = SetdbValue("PrtHdingSize", Value)
        End Set
    End Property

    Private oPrtCellsFont As String
    Public Property PrtCellsFont As String
        Get
            Return oPrtCellsFont
        End Get
        Set(ByVal Value As String)
            oPrtCellsFont = SetdbValue("PrtCellsFont", Value)
        End Set
    End Property

    Private oPrtCellsSize As Byte?
    Public Property PrtCellsSize As Byte?
        Get
            Return oPrtCellsSize
        End Get
        Set(ByVal Value As Byte?)
            oPrtCellsSize = SetdbValue("PrtCellsSize", Value)
        End Set
    End Property

    Private oScrnRowSize As Byte?
    Public Property ScrnRowSize As Byte?
        Get
            Return oScrnRowSize
        End Get
        Set(ByVal Value As Byte?)
            oScrnRowSize = SetdbValue("ScrnRowSize", Value)
        End Set
    End Property

    Private oPrtRowSize As Byte?
    Public Property PrtRowSize As Byte?
        Get
            Return oPrtRowSize
        End Get
        Set(ByVal Value As Byte?)
            oPrtRowSize = SetdbValue("PrtRowSize", Value)
        End Set
    End Property

    Private oVehicleLen As Byte
    Public Property VehicleLen As Byte
        Get
            Return oVehicleLen
        End Get
        Set(ByVal Value As Byte)
            ' A non-nullable Byte always takes the Byte branch of SetdbValue, so 0 is written as 0
            ' rather than NULL.
            oVehicleLen = SetdbValue("VehicleLen", Value)
        End Set
    End Property

    Private oOwnerLen As Byte
    Public Property OwnerLen As Byte
        Get
            Return oOwnerLen
        End Get
        Set(ByVal Value As Byte)
            oOwnerLen = SetdbValue("OwnerLen", Value)
        End Set
    End Property

    Private oColorLen As Byte
    Public Property ColorLen As Byte
        Get
            Return oColorLen
        End Get
        Set(ByVal Value As Byte)
            oColorLen = SetdbValue("ColorLen", Value)
        End Set
    End Property

    Private oSubletLen As Byte
    Public Property SubletLen As Byte
        Get
            Return oSubletLen
        End Get
        Set(ByVal Value As Byte)
            oSubletLen = SetdbValue("SubletLen", Value)
        End Set
    End Property

    Private oStack As Boolean
    Public Property Stack As Boolean
        Get
            Return oStack
        End Get
        Set(ByVal Value As Boolean)
            ' The Boolean branch of SetdbValue passes the value through WSQ before writing it.
            oStack = SetdbValue("Stack", Value)
        End Set
    End Property

    Private oWriterLen As Byte
    Public Property WriterLen As Byte
        Get
            Return oWriterLen
        End Get
        Set(ByVal Value As Byte)
            oWriterLen = SetdbValue("WriterLen", Value)
        End Set
    End Property

    Private oInsLen As Byte
    Public Property InsLen As Byte
        Get
            Return oInsLen
        End Get
        Set(ByVal Value As Byte)
            oInsLen = SetdbValue("InsLen", Value)
        End Set
    End Property

    Private oPhaseLen As Byte
    Public Property PhaseLen As Byte
        Get
            Return oPhaseLen
        End Get
        Set(ByVal Value As Byte)
            oPhaseLen = SetdbValue("PhaseLen", Value)
        End Set
    End Property

    Private oTechLen As Byte
    Public Property TechLen As Byte
        Get
            Return oTechLen
        End Get
        Set(ByVal Value As Byte)
            oTechLen = SetdbValue("TechLen", Value)
        End Set
    End Property

    Private oPaintLen As Byte
    Public Property PaintLen As Byte
        Get
            Return oPaintLen
        End Get
        Set(ByVal Value As Byte)
            oPaintLen = SetdbValue("PaintLen", Value)
        End Set
    End Property

    Private oNotesLen As Byte
    Public Property NotesLen As Byte
        Get
            Return oNotesLen
        End Get
        Set(ByVal Value As Byte)
            oNotesLen = SetdbValue("NotesLen", Value)
        End Set
    End Property

    Private oSubletCountStr As String
    Public Property SubletCountStr As String
        Get
            Return oSubletCountStr
        End Get
        Set(ByVal Value As String)
            ' SubPrintCtList is parsed from this string only in the constructor, so setting it
            ' here writes the column but leaves SubPrintCtList unchanged.
            oSubletCountStr = SetdbValue("SubletCount", Value)
        End Set
    End Property

    Private oAutoPrintTypes As String
    Public Property AutoPrintTypes As String
        Get
            Return oAutoPrintTypes
        End Get
        Set(ByVal Value As String)
            ' AutoPrintList is built from the row only at load, so changing the three AutoPrint
            ' strings does not rebuild it.
            oAutoPrintTypes = SetdbValue("AutoPrintTypes", Value)
        End Set
    End Property

    Private oAutoPrintCount As String
    Public Property AutoPrintCount As String
        Get
            Return oAutoPrintCount
        End Get
        Set(ByVal Value As String)
            oAutoPrintCount = SetdbValue("AutoPrintCount", Value)
        End Set
    End Property

    Private oAutoPrintDesc As String
    Public Property AutoPrintDesc As String
        Get
            Return oAutoPrintDesc
        End Get
        Set(ByVal Value As String)
            oAutoPrintDesc = SetdbValue("AutoPrintDesc", Value)
        End Set
    End Property

    Private oStampNotes As Boolean
    Public Property StampNotes As Boolean
        Get
            Return oStampNotes
        End Get
        Set(ByVal Value As Boolean)
            oStampNotes = SetdbValue("StampNotes", Value)
        End Set
    End Property

    Private oIncludeTime As Boolean
    Public Property IncludeTime As Boolean
        Get
            Return oIncludeTime
        End Get
        Set(ByVal Value As Boolean)
            oIncludeTime = SetdbValue("IncludeTime", Value)
        End Set
    End Property

    Private oArrivalTime As Byte
    Public Property ArrivalTime As Byte
        Get
            Return oArrivalTime
        End Get
        Set(ByVal Value As Byte)
            oArrivalTime = SetdbValue("ArrivalTime", Value)
        End Set
    End Property

    Private oSchedTime As Byte
    Public Property SchedTime As Byte
        Get
            Return oSchedTime
        End Get
        Set(ByVal Value As Byte)
            oSchedTime = SetdbValue("SchedTime", Value)
        End Set
    End Property

    Private oCompTime As Byte
    Public Property CompTime As Byte
        Get
            Return oCompTime
        End Get
        Set(ByVal Value As Byte)
            oCompTime = SetdbValue("CompTime", Value)
        End Set
    End Property

    Private oTimeDate As Byte
    Public Property TimeDate As Byte
        Get
            Return oTimeDate
        End Get
        Set(ByVal Value As Byte)
            oTimeDate = SetdbValue("TimeDate", Value)
        End Set
    End Property

    Private oPhaseSortOrderStr As String
    Public Property PhaseSortOrderStr As String
        Get
            Return oPhaseSortOrderStr
        End Get
        Set(ByVal Value As String)
            oPhaseSortOrderStr = SetdbValue("PhaseSortOrder", Value)
        End Set
    End Property

    Private oWriterAliasStr As String
    Public Property WriterAliasStr As String
        Get
            Return oWriterAliasStr
        End Get
        Set(ByVal Value As String)
            ' Alias and group strings are parsed only by the constructor's Load* calls; setting
            ' them writes the column but leaves the parsed dictionaries and groups as they were.
            oWriterAliasStr = SetdbValue("WriterAlias", Value)
        End Set
    End Property

    Private oTechAliasStr As String
    Public Property TechAliasStr As String
        Get
            Return oTechAliasStr
        End Get
        Set(ByVal Value As String)
            oTechAliasStr = SetdbValue("TechAlias", Value)
        End Set
    End Property

    Private oPainterAliasStr As String
    Public Property PainterAliasStr As String
        Get
            Return oPainterAliasStr
        End Get
        Set(ByVal Value As String)
            oPainterAliasStr = SetdbValue("PainterAlias", Value)
        End Set
    End Property

    Private oMechAliasStr As String
    Public Property MechAliasStr As String
        Get
            Return oMechAliasStr
        End Get
        Set(ByVal Value As String)
            oMechAliasStr = SetdbValue("MechAlias", Value)
        End Set
    End Property

    Private oWriterGroupStr As String
    Public Property WriterGroupStr As String
        Get
            Return oWriterGroupStr
        End Get
        Set(ByVal Value As String)
            oWriterGroupStr = SetdbValue("WriterGroups", Value)
        End Set
    End Property

    Private oTechGroupStr As String
    Public Property TechGroupStr As String
        Get
            Return oTechGroupStr
        End Get
        Set(ByVal Value As String)
            oTechGroupStr = SetdbValue("TechGroups", Value)
        End Set
    End Property

    Private oPainterGroupStr As String
    Public Property PainterGroupStr As String
        Get
            Return oPainterGroupStr
        End Get
        Set(ByVal Value As String)
            oPainterGroupStr = SetdbValue("PainterGroups", Value)
        End Set
    End Property

    Private oWorkLoadPhases As String
    Public Property WorkloadPhases As String
        Get
            Return oWorkLoadPhases
        End Get
        Set(ByVal Value As String)
            oWorkLoadPhases = SetdbValue("WorkloadPhases", Value)
        End Set
    End Property

    Private oWLTechColName As String
    Public Property WLTechColName As String
        Get
            Return oWLTechColName
        End Get
        Set(ByVal Value As String)
            oWLTechColName = SetdbValue("WLTechColName", Value)
        End Set
    End Property

    Private oWLBodyPhases As String
    Public Property WLBodyPhases As String
        Get
            Return oWLBodyPhases
        End Get
        Set(ByVal Value As String)
            oWLBodyPhases = SetdbValue("WLBodyPhases", Value)
        End Set
    End Property

    Private oWLReassemblyPhases As String
    Public Property WLReassemblyPhases As String
        Get
            Return oWLReassemblyPhases
        End Get
        Set(ByVal Value As String)
            oWLReassemblyPhases = SetdbValue("WLReassemblyPhases", Value)
        End Set
    End Property

    ''' <summary>
    ''' Table that SetdbValue updates.
    ''' </summary>
    Private ReadOnly dbName As String = "ProdSettings"
    ''' <summary>
    ''' Picks a branch by the runtime type code of oValue, updates that column for the row with the
    ''' current ID, and returns oValue converted to that type for the calling setter. When ID is not
    ''' numeric no command runs, but the value is still returned. Example: a Byte 12 for VehicleLen
    ''' sets VehicleLen to 12 in that row and returns 12.
    ''' </summary>
    Public Function SetdbValue(ByVal oSetting As String, ByVal oValue As Object) As Object
        ' A Nothing value gives 0, which is TypeCode.Empty; otherwise the code comes from the
        ' boxed value, so a Nullable with a value reports its underlying type.
        Dim tc As Byte = CByte(If(oValue Is Nothing, Nothing, Type.GetTypeCode(oValue.GetType)))

        ' Empty and DBNull both clear the column and return Nothing, which a non-nullable target
        ' turns into its default.
        If tc = TypeCode.Empty Or tc = TypeCode.DBNull Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE ID = " & ID)
            Return Nothing
        ElseIf tc = TypeCode.Boolean Then
            ' Booleans and dates go through WSQ; the numeric branches put the converted value
            ' straight into the command text.
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CBool(oValue)) & " WHERE ID = " & ID)
            Return CBool(oValue)
        ElseIf tc = TypeCode.Char Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & CChar(oValue) & " WHERE ID = " & ID)
            Return CChar(oValue)
        ElseIf tc = TypeCode.Byte Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & CByte(oValue) & " WHERE ID = " & ID)
            Return CByte(oValue)
        ElseIf tc = TypeCode.Int16 Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & CShort(oValue) & " WHERE ID = " & ID)
            Return CShort(oValue)
        ElseIf TypeCode.Int32 = tc Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & CInt(oValue) & " WHERE ID = " & ID)
            Return CInt(oValue)
        ElseIf tc = TypeCode.Int64 Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & CLng(oValue) & " WHERE ID = " & ID)
            Return CLng(oValue)
        ElseIf tc = TypeCode.Single Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & CSng(oValue) & " WHERE ID = " & ID)
            Return CSng(oValue)
        ElseIf tc = TypeCode.Double Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & CDbl(oValue) & " WHERE ID = " & ID)
            Return CDbl(oValue)
        ElseIf tc = TypeCode.Decimal Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & CDec(oValue) & " WHERE ID = " & ID)
            Return CDec(oValue)
        ElseIf tc = TypeCode.DateTime Then
            If IsNumeric(ID) Then ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CDate(oValue)) & " WHERE ID = " & ID)
            Return CDate(oValue)
        ElseIf tc = TypeCode.String Then
            ' An empty string is stored as NULL in the column but returned as the empty string, so
            ' the property keeps "" rather than null.
            If IsNumeric(ID) Then
                If String.IsNullOrEmpty(CStr(oValue)) Then
                    ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE ID = " & ID)
                Else
                    ret = Data.DoCommand("UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CStr(oValue)) & " WHERE ID = " & ID)
                End If
            End If
            Return CStr(oValue)
        Else
            ' Any other type code, such as Object, shows its number and the setting name, skips
            ' the write and returns the value unchanged.
            MsgBox("No value for " & tc & " (" & oSetting & ")")
            Return oValue
        End If
    End Function

    ''' <summary>
    ''' Loads the data settings for Production Reports from the ProdSettings table.
    ''' Variables are filled with the values of the dataRow returned.
    ''' </summary>
    Public Sub New()
        ' Selects by the current shop's ID, not by the ProdSettings ID; the result is kept in ret.
        ret = Data.GetSingleRow("SELECT * FROM ProdSettings WHERE ShopID = " & oClsShop.ID)

        ' With no row the constructor returns early: DisplayDic and the other collections stay
        ' empty, ID stays null, and setters will not write to the database.
        If ret.IsNothing Then Exit Sub
        If ret.ErrorFound Then MsgBox("Database error." & vbCrLf & "Error: " & ret.ErrorInfo) : Exit Sub

        dr = ret.RetRow
        ' eMsg names the loading step for the error message and support text; it is still Nothing
        ' during the report loop, so a failure there is reported with empty parentheses.
        Dim eMsg As String = Nothing
        Try
            ' Reports 0 to 17 each read their own columns, named by a prefix plus the report's
            ' DBName; for a DBName of Prod these are PhaseProd, ColumnsProd, ColumnWidthsProd,
            ' SortProd, FilterProd, PhaseSortProd and InsSortProd.
            For i As Byte = 0 To 17
                Dim oNewData As New DisplayData With {.Title = oReportTypeDic(i), .RepID = i, .DBName = oReportDBNameDic(i)}
                DisplayDic.Add(i, oNewData)
                ' ButtonIndex stays null for reports with no entry in oButtonIDDic.
                If oButtonIDDic.ContainsKey(i) Then DisplayDic(i).ButtonIndex = oButtonIDDic(i)
                With oNewData
                    .PhaseList = dr("Phase" & .DBName).ToString
                    .ColList = GetList(dr("Columns" & .DBName).ToString)
                    ' WidList becomes Nothing when the widths column is empty, while ColList is
                    ' then an empty list.
                    .WidList = GetDecList(dr("ColumnWidths" & .DBName).ToString)
                    .Sort = dr("Sort" & .DBName).ToString
                    .Filter = dr("Filter" & .DBName).ToString
                    ' Each comma entry maps to its position, so "Body,Paint" gives Body 0 and
                    ' Paint 1. Entries are not trimmed, and a repeated entry makes Add throw,
                    ' which the Catch reports.
                    If Not String.IsNullOrEmpty(dr("PhaseSort" & .DBName).ToString) Then
                        Dim TempList As New List(Of String)
                        TempList.AddRange(dr("PhaseSort" & .DBName).ToString.Split(CChar(",")))

                        For ps As Byte = 0 To TempList.Count - 1
                            .PhaseSort.Add(TempList(ps), ps)
                        Next
                    End If

                    ' InsSort is built the same way from the InsSort column.
                    If Not String.IsNullOrEmpty(dr("InsSort" & .DBName).ToString) Then
                        Dim TempList As New List(Of String)
                        TempList.AddRange(dr("InsSort" & .DBName).ToString.Split(CChar(",")))

                        For ps As Byte = 0 To TempList.Count - 1
                            .InsSort.Add(TempList(ps), ps)
                        Next
                    End If
                End With
            Next

            ' Define try setting
            eMsg = "General loading"
            ' From here values go into backing fields rather than through the properties, so
            ' loading does not call SetdbValue.
            If IsNumeric(dr("CompanyID")) Then oCompanyID = CByte(dr("CompanyID"))

            If IsNumeric(dr("ShopID")) Then oShopID = CShort(dr("ShopID"))
            oPhaseString = dr("PhaseList").ToString
            oPhaseAliasString = dr("PhaseListAlias").ToString
            oColumnAliasString = dr("ColumnListAlias").ToString

            oWriterGroupStr = dr("WriterGroups").ToString
            oTechGroupStr = dr("TechGroups").ToString
            oPainterGroupStr = dr("PainterGroups").ToString

            oWriterAliasStr = dr("WriterAlias").ToString
            oTechAliasStr = dr("TechAlias").ToString
            oPainterAliasStr = dr("PainterAlias").ToString
            oMechAliasStr = dr("MechAlias").ToString

            oStampNotes = GetBool(dr("StampNotes"), False)
            oIncludeTime = GetBool(dr("IncludeTime"), False)

            oSubletCountStr = dr("SubletCount").ToString

            oAutoPrintTypes = dr("AutoPrintTypes").ToString
            oAutoPrintCount = dr("AutoPrintCount").ToString
            oAutoPrintDesc = dr("AutoPrintDesc").ToString

            oWorkLoadPhases = dr("WorkloadPhases").ToString
            oWLTechColName = dr("WLTechColName").ToString
            oWLBodyPhases = dr("WLBodyPhases").ToString
            oWLReassemblyPhases = dr("WLReassemblyPhases").ToString

            ' These four columns are converted without an IsNumeric check; a NULL becomes an empty
            ' string, CByte throws, and the Catch reports General loading.
            oArrivalTime = CByte(dr("ArrivalTime").ToString)
            oSchedTime = CByte(dr("SchedTime").ToString)
            oCompTime = CByte(dr("CompTime").ToString)
            oTimeDate = CByte(dr("TimeDate").ToString)
            oPhaseSortOrderStr = dr("PhaseSortOrder").ToString

            ' Define try setting
            eMsg = "Grid And Printing ptions"
            oScrnHdingFont = dr("ScrnHdingFont").ToString
            ' Sizes and lengths are guarded by IsNumeric: a NULL leaves a nullable field null and
            ' a Byte field at 0.
            If IsNumeric(dr("ScrnHdingSize")) Then oScrnHdingSize = CByte(dr("ScrnHdingSize"))
            oScrnCellsFont = dr("ScrnCellsFont").ToString
            If IsNumeric(dr("ScrnCellsSize")) Then oScrnCellsSize = CByte(dr("ScrnCellsSize"))
            oPrtHdingFont = dr("PrtHdingFont").ToString
            If IsNumeric(dr("PrtHdingSize")) Then oPrtHdingSize = CByte(dr("PrtHdingSize"))
            oPrtCellsFont = dr("PrtCellsFont").ToString
            If IsNumeric(dr("PrtCellsSize")) Then oPrtCellsSize = CByte(dr("PrtCellsSize"))
            If IsNumeric(dr("ScrnRowSize")) Then oScrnRowSize = CByte(dr("ScrnRowSize"))
            If IsNumeric(dr("PrtRowSize")) Then oPrtRowSize = CByte(dr("PrtRowSize"))

            If IsNumeric(dr("VehicleLen")) Then oVehicleLen = CByte(dr("VehicleLen"))
            If IsNumeric(dr("OwnerLen")) Then oOwnerLen = CByte(dr("OwnerLen"))
            If IsNumeric(dr("ColorLen")) Then oColorLen = CByte(dr("ColorLen"))
            If IsNumeric(dr("SubletLen")) Then oSubletLen = CByte(dr("SubletLen"))
            If IsNumeric(dr("WriterLen")) Then oWriterLen = CByte(dr("WriterLen"))
            If IsNumeric(dr("InsLen")) Then oInsLen = CByte(dr("InsLen"))
            If IsNumeric(dr("PhaseLen")) Then oPhaseLen = CByte(dr("PhaseLen"))
            If IsNumeric(dr("TechLen")) Then oTechLen = CByte(dr("TechLen"))
            If IsNumeric(dr("PaintLen")) Then oPaintLen = CByte(dr("PaintLen"))
            If IsNumeric(dr("NotesLen")) Then oNotesLen = CByte(dr("NotesLen"))

            ' Stack is assigned through its property, so SetdbValue runs for it; ID is only
            ' assigned on the next line.
            Stack = CBool(dr("Stack"))

            ' Once ID is set, every property setter that calls SetdbValue writes to this row.
            ID = CType(dr("ID"), Int16?)
            HTML.Append("Load ProdSettings Class from datarow", "S", "black")

            ' Define try setting
            eMsg = "After load data - Phases"
            ' A count mismatch has already been reported by LoadPhaseDic, which leaves PhasesDic
            ' empty; loading goes on either way.
            If LoadPhaseDic() = True Then
            End If

            ' Define try setting
            eMsg = "After load data - colums"
            ' LoadColumnNamesDic reads the columns of oDt, so that table must already have its
            ' columns when settings are loaded.
            LoadColumnNamesDic()

            ' Define try setting
            eMsg = "After load data - Writer groups"
            LoadWriterGroupsList()

            ' Define try setting
            eMsg = "After load data - Tech groups"
            LoadTechGroupsList()

            ' Define try setting
            eMsg = "After load data - Painter groups"
            LoadPainterGroupsList()

            ' Define try setting
            eMsg = "After load data - Writer aliases"
            LoadWriterAliasDic()

            ' Define try setting
            eMsg = "After load data - Tech aliases"
            LoadTechAliasDic()

            ' Define try setting
            eMsg = "After load data - Painter aliases"
            LoadPainterAliasDic()

            ' Define try setting
            eMsg = "After load data - Mech aliases"
            LoadMechAliasDic()

            ' Define try setting
            eMsg = "After load data - Auto-print"
            LoadAutoPrint()

            ' Define try setting
            eMsg = "After load data - Sublet count"
            ' SubPrintCtList stays Nothing for an empty SubletCount; a non-number or a value above
            ' 255 throws from Byte.Parse.
            If Not String.IsNullOrEmpty(SubletCountStr) Then SubPrintCtList = GetByteList(SubletCountStr)
        Catch ex As Exception
            ' Whatever was loaded before the failing step stays in this object; after the message
            ' and support text, oClsProd is set to Nothing.
            MessageBox.Show("Startup error at load production settings (" & eMsg & ")" & vbCrLf &
                            "Exception msg: " & ex.Message & vbCrLf &
                            "Error data sent to support", "Startup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextSupport(New ClsEmail With {
            .Body = "Failed loading prod settings (" & eMsg & "). Ex: " & ex.Message
            })
            oClsProd = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Splits on commas with no trimming and keeps empty entries, so "a,,b" yields three items with
    ''' an empty middle one. An empty or null input gives an empty list rather than Nothing.
    ''' </summary>
    Private Function GetList(ByVal Value As String) As List(Of String)
        Dim l As New List(Of String)
        If String.IsNullOrEmpty(Value) Then
            Return l
        End If

        l.AddRange(Value.Split(CChar(",")))
        Return l
    End Function

    ''' <summary>
    ''' Same as GetList, split on slashes.
    ''' </summary>
    Private Function GetSlashList(ByVal Value As String) As List(Of String)
        Dim l As New List(Of String)
        If String.IsNullOrEmpty(Value) Then
            Return l
        End If

        l.AddRange(Value.Split(CChar("/")))
        Return l
    End Function

    ''' <summary>
    ''' Same as GetList, split on plus signs.
    ''' </summary>
    Private Function GetPlusList(ByVal Value As String) As List(Of String)
        Dim l As New List(Of String)
        If String.IsNullOrEmpty(Value) Then
            Return l
        End If

        l.AddRange(Value.Split(CChar("+")))
        Return l
    End Function

    ''' <summary>
    ''' Unlike GetList, returns Nothing for empty input. Each entry is trimmed and parsed, so "1,
    ''' 2,3" gives 1, 2 and 3; a blank entry or a value outside 0 to 255 throws.
    ''' </summary>
    Private Function GetByteList(ByVal Value As String) As List(Of Byte)
        If String.IsNullOrEmpty(Value) Then
            Return Nothing
        End If

        Dim l As New List(Of Byte)
        l.AddRange(Value.Split(CChar(",")).Select(Function(s) Byte.Parse(s.Trim)).ToArray)
        Return l
    End Function

    ''' <summary>
    ''' Like GetByteList but for decimals; Decimal.Parse uses the current culture's number format.
    ''' </summary>
    Private Function GetDecList(ByVal Value As String) As List(Of Decimal)
        If String.IsNullOrEmpty(Value) Then
            Return Nothing
        End If

        Dim l As New List(Of Decimal)
        l.AddRange(Value.Split(CChar(",")).Select(Function(s) Decimal.Parse(s.Trim)).ToArray)
        Return l
    End Function

    ''' <summary>
    ''' Pairs phases and aliases by position: phases "A,B,C" with aliases "X,X,Y" give A to X, B to
    ''' X and C to Y, and PhaseAliasDistList becomes X and Y. Different counts send a support
    ''' message with both counts and return False, with PhasesDic and PhaseAliasDistList left empty.
    ''' </summary>
    Private Function LoadPhaseDic() As Boolean
        PhasesDic.Clear()
        PhaseAliasDistList.Clear()
        Dim pl As New List(Of String)
        pl.AddRange(PhaseString.Split(CChar(",")))
        Dim pdl As New List(Of String)
        pdl.AddRange(PhaseAliasString.Split(CChar(",")))

        If pl.Count = pdl.Count Then
            For i As Byte = 0 To pl.Count - 1
                ' A phase listed twice makes Add throw; two empty strings each split to one empty
                ' entry, giving a single pair with an empty key.
                PhasesDic.Add(pl(i), pdl(i))
            Next

            ' Replaces the list object rather than filling the one cleared above.
            PhaseAliasDistList = PhasesDic.Values.Distinct.ToList
            Return True
        Else
            TextSupport(New ClsEmail With {
            .Body = "Mismatch of phases/aliases. Phases: " & WB(pl.Count) & " Phase alias: " & WB(pdl.Count)
            })
            Return False
        End If
    End Function

    ''' <summary>
    ''' Maps each column of oDt, by position, to the alias at the same index in ColumnAliasString.
    ''' When there are fewer aliases than columns, each extra column name is appended to
    ''' ColumnListAlias in the shop's row and used as its own alias. Example: aliases "Job,Car" and
    ''' three columns give the third column its own name as alias. The in-memory ColumnAliasString
    ''' is not updated.
    ''' </summary>
    Private Function LoadColumnNamesDic() As Boolean
        Dim ColList As New List(Of String)
        ColumnNamesDic.Clear()
        ' An empty alias string still splits to one empty entry, so the first column then gets an
        ' empty alias.
        ColList.AddRange(ColumnAliasString.Split(CChar(",")))

        For i As SByte = 0 To oDt.Columns.Count - 1
            If i >= ColList.Count Then
                ret = Data.DoCommand("UPDATE ProdSettings SET ColumnListAlias += '," & oDt.Columns(i).ColumnName & "' WHERE ShopID = " & oClsShop.ID)
                ColList.Add(oDt.Columns(i).ColumnName)
            End If

            ColumnNamesDic.Add(oDt.Columns(i).ColumnName, ColList(i))
        Next

        Return True
    End Function

    ''' <summary>
    ''' Parses WriterGroupStr as slash-separated groups, each a comma list whose first item is the
    ''' group name and the rest its members. Example: "G1,a,b/G2" gives group G1 with an [Estimator]
    ''' In filter over a and b, each passed through WSQ, and group G2 with no members and no filter.
    ''' With an empty string oWriterGroups is not replaced.
    ''' </summary>
    Private Function LoadWriterGroupsList() As Boolean
        If Not String.IsNullOrEmpty(WriterGroupStr) Then
            oWriterGroups = New ClsGroups.Groups

            Dim pl As New List(Of String)
            pl.AddRange(WriterGroupStr.Split(CChar("/")))

            For i As SByte = 0 To pl.Count - 1
                Dim oNewGroup As New ClsGroups.Group
                oNewGroup.Members.AddRange(pl(i).Split(CChar(",")))
                ' The first comma item becomes the name and is removed from Members before the
                ' filter is built from what remains.
                oNewGroup.Name = oNewGroup.Members(0)
                oNewGroup.Members.RemoveAt(0)

                If oNewGroup.Members.Count > 0 Then
                    Dim mlist As New List(Of String)
                    For m As Byte = 0 To oNewGroup.Members.Count - 1
                        mlist.Add(WSQ(oNewGroup.Members(m)))
                    Next

                    oNewGroup.Filter = "[Estimator] In(" & String.Join(",", mlist.ToArray) & ")"
                End If

                oWriterGroups.fz.Add(oNewGroup)
            Next
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same parsing as LoadWriterGroupsList, from TechGroupStr into oTechGroups, filtering on the
    ''' Body Technician column.
    ''' </summary>
    Private Function LoadTechGroupsList() As Boolean
        If Not String.IsNullOrEmpty(TechGroupStr) Then
            oTechGroups = New ClsGroups.Groups

            Dim pl As New List(Of String)
            pl.AddRange(TechGroupStr.Split(CChar("/")))

            For i As SByte = 0 To pl.Count - 1
                Dim oNewGroup As New ClsGroups.Group
                oNewGroup.Members.AddRange(pl(i).Split(CChar(",")))
                oNewGroup.Name = oNewGroup.Members(0)
                oNewGroup.Members.RemoveAt(0)

                If oNewGroup.Members.Count > 0 Then
                    Dim mlist As New List(Of String)
                    For m As Byte = 0 To oNewGroup.Members.Count - 1
                        mlist.Add(WSQ(oNewGroup.Members(m)))
                    Next

                    oNewGroup.Filter = "[Body Technician] In(" & String.Join(",", mlist.ToArray) & ")"
                End If

                oTechGroups.fz.Add(oNewGroup)
            Next
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same parsing again, from PainterGroupStr into oPainterGroups, filtering on the Paint
    ''' Technician column.
    ''' </summary>
    Private Function LoadPainterGroupsList() As Boolean
        If Not String.IsNullOrEmpty(PainterGroupStr) Then
            oPainterGroups = New ClsGroups.Groups

            Dim pl As New List(Of String)
            pl.AddRange(PainterGroupStr.Split(CChar("/")))

            For i As SByte = 0 To pl.Count - 1
                Dim oNewGroup As New ClsGroups.Group
                oNewGroup.Members.AddRange(pl(i).Split(CChar(",")))
                oNewGroup.Name = oNewGroup.Members(0)
                oNewGroup.Members.RemoveAt(0)

                If oNewGroup.Members.Count > 0 Then
                    Dim mlist As New List(Of String)
                    For m As Byte = 0 To oNewGroup.Members.Count - 1
                        mlist.Add(WSQ(oNewGroup.Members(m)))
                    Next

                    oNewGroup.Filter = "[Paint Technician] In(" & String.Join(",", mlist.ToArray) & ")"
                End If

                oPainterGroups.fz.Add(oNewGroup)
            Next
        End If

        Return True

    End Function

    ''' <summary>
    ''' Parses plus-separated entries of the form key\alias: "a\x+b\y" gives a to x and b to y. An
    ''' entry with no backslash throws on index 1, a repeated key throws on Add, and text after a
    ''' second backslash is ignored. This loader does not clear WriterAliasDic first, so entries are
    ''' added to whatever it already holds.
    ''' </summary>
    Private Function LoadWriterAliasDic() As Boolean

        If Not String.IsNullOrEmpty(WriterAliasStr) Then
            Dim tList As New List(Of String)
            tList.AddRange(WriterAliasStr.Split(CChar("+")))

            For i As SByte = 0 To tList.Count - 1
                WriterAliasDic.Add(tList(i).Split(CChar("\"))(0), tList(i).Split(CChar("\"))(1))
            Next

            tList.Clear()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same format as LoadWriterAliasDic, into TechAliasDic after clearing it.
    ''' </summary>
    Private Function LoadTechAliasDic() As Boolean
        TechAliasDic.Clear()
        If Not String.IsNullOrEmpty(TechAliasStr) Then
            Dim tList As New List(Of String)
            tList.AddRange(TechAliasStr.Split(CChar("+")))

            For i As SByte = 0 To tList.Count - 1
                TechAliasDic.Add(tList(i).Split(CChar("\"))(0), tList(i).Split(CChar("\"))(1))
            Next

            tList.Clear()
        End If
    End Function

    ''' <summary>
    ''' Same format as LoadWriterAliasDic, into PainterAliasDic after clearing it.
    ''' </summary>
    Private Function LoadPainterAliasDic() As Boolean
        PainterAliasDic.Clear()
        If Not String.IsNullOrEmpty(PainterAliasStr) Then
            Dim tList As New List(Of String)
            tList.AddRange(PainterAliasStr.Split(CChar("+")))

            For i As SByte = 0 To tList.Count - 1
                PainterAliasDic.Add(tList(i).Split(CChar("\"))(0), tList(i).Split(CChar("\"))(1))
            Next

            tList.Clear()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same format as LoadWriterAliasDic, into MechAliasDic after clearing it.
    ''' </summary>
    Private Function LoadMechAliasDic() As Boolean
        MechAliasDic.Clear()

        If Not String.IsNullOrEmpty(MechAliasStr) Then
            Dim tList As New List(Of String)
            tList.AddRange(MechAliasStr.Split(CChar("+")))

            For i As SByte = 0 To tList.Count - 1
                MechAliasDic.Add(tList(i).Split(CChar("\"))(0), tList(i).Split(CChar("\"))(1))
            Next

            tList.Clear()
        End If

        Return True
    End Function

    ''' <summary>
    ''' Builds one AutoPrintItem per entry of AutoPrintTypes, taking the count and description at
    ''' the same index from AutoPrintCount and AutoPrintDesc. Example: types "Prod, Sublet", counts
    ''' "2,1" and descriptions "Main,Outside" give Prod with DataID 3, Count 2 and Desc Main, and
    ''' Sublet with DataID 14, Count 1 and Desc Outside. It reads the row's columns, not the
    ''' properties.
    ''' </summary>
    Private Function LoadAutoPrint() As Boolean
        Dim l As List(Of String) = GetList(dr("AutoPrintTypes").ToString)
        ' The count and description lists need at least as many entries as the types; an empty
        ' count string leaves cl Nothing, and indexing it throws inside the constructor's Try.
        Dim cl As List(Of Byte) = GetByteList(dr("AutoPrintCount").ToString)
        Dim dl As List(Of String) = GetList(dr("AutoPrintDesc").ToString)
        AutoPrintList.Clear()

        For i As SByte = 0 To l.Count - 1
            Dim ap As New AutoPrintItem
            Dim ID As Byte
            ' Matching uses the trimmed entry, and an entry with an unknown name gets 0.
            ' The Writer variants share IDs with the plain ones: PreProd and
            ' WriterPreProd are 2, Prod and WriterProd are 3, GoList and WriterGoList are 9.
            Select Case l(i).Trim
                Case "AllRO" : ID = 0
                Case "Writer" : ID = 1
                Case "WriterGoList" : ID = 9
                Case "WriterPreProd" : ID = 2
                Case "WriterProd" : ID = 3
                Case "PreProd" : ID = 2
                Case "Prod" : ID = 3
                Case "Unassigned" : ID = 4
                Case "Disassembly" : ID = 5
                Case "Techs" : ID = 6
                Case "Refinish" : ID = 7
                Case "Detail" : ID = 8
                Case "GoList" : ID = 9
                Case "Express" : ID = 10
                Case "Mech" : ID = 13
                Case "Sublet" : ID = 14
                Case "Parts" : ID = 15
                Case "Painters" : ID = 16
                Case Else : ID = 0
            End Select

            With ap
                .DataID = ID
                .Type = l(i).Trim
                .Count = cl(i)
                .Desc = dl(i).Trim
            End With

            AutoPrintList.Add(ap)
        Next

        Return False
    End Function

    ''' <summary>
    ''' Splits on commas and converts each entry with CDec. Unlike GetDecList it has no empty-input
    ''' check, so an empty string throws on its single empty entry.
    ''' </summary>
    Private Function ConvertStringToListOfDec(oString As String) As List(Of Decimal)
        Dim oDec As New List(Of Decimal), rawString As List(Of String)

        rawString = oString.Split(CChar(",")).ToList

        For i As SByte = 0 To rawString.Count - 1
            oDec.Add(CDec(rawString(i)))
        Next

        Return oDec
    End Function
End Class
