''' <summary>
''' Holds one user's preference row from the UserPrefCrab table and writes each change back to it
''' immediately. Construction either loads a supplied DataRow or looks the user up by ID, inserting
''' a starting row through InsertNew when none exists and then loading it. Every property setter
''' except SendBCC passes its value to SetdbValue, which sends an UPDATE keyed on the current
''' oUserID and returns the value that the setter stores in its backing field. Shops is the one
''' setter that also rebuilds ShopsList and MultiShop, and LoadDataRow repeats that rebuild for a
''' loaded row.
''' </summary>
Public Class ClsUserPref
    ''' <summary>
    ''' True only when ShopsList holds more than one entry; it is recomputed whenever Shops is set
    ''' or a row is loaded, and it has no column of its own.
    ''' </summary>
    Public MultiShop As Boolean
    Private oUserID As Short
    Private oShopID As Short?
    ''' <summary>
    ''' Shop numbers parsed from the comma-separated Shops text. The list is cleared and refilled on
    ''' each load or Shops assignment, so changes made directly to it are never written to the
    ''' database.
    ''' </summary>
    Public ShopsList As New List(Of Short)
    Private oShops As String
    Private oSaveLast As Boolean
    Private oCurrentNoteNumber As String
    Private oCompanyID As Byte?
    Private oInvite As Boolean
    Private oReadXLOnly As Boolean
    Private oHideTotals As Boolean
    Private oWkldShowGraph As Boolean 'set to true to show Workload chart
    Private oWkldShowTables As Boolean
    Private oMoniker As String 'the camera's device moniker
    Private oWkldHide As Boolean
    Private oMonikerWidth As Short? 'moniker width
    Private oMonikerHeight As Short? 'moniker height
    Private oUseDateTime As Boolean
    Private oUseTimesCreated As Boolean
    Private oUseTimesComp As Boolean
    Private oUseTimesIn As Boolean
    Private oProgNote As String
    Private oUseTracker As Boolean
    Private oPrintTracker As Boolean
    Private oWebTracker As Boolean
    Private oLastNotifyUpdate As Date?
    ''' <summary>
    ''' Table name used in every UPDATE that SetdbValue builds; the SELECT and INSERT statements
    ''' name the table literally instead.
    ''' </summary>
    Private ReadOnly dbName As String = "UserPrefCrab"

    ''' <summary>
    ''' Auto-property with no column behind it, so setting it sends no UPDATE and LoadDataRow never
    ''' reads it.
    ''' </summary>
    Public Property SendBCC As Boolean = False

    ''' <summary>
    ''' Takes the row as given, with no query or insert, and every field comes from LoadDataRow.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)

        LoadDataRow(dr)

    End Sub

    ''' <summary>
    ''' On a query error the dialog is shown and every field but the user ID keeps its default. When no row exists,
    ''' one is inserted and then loaded.
    ''' </summary>
    Public Sub New(ByVal oUserID As Short)

        Me.oUserID = oUserID

        ret = Data.GetSingleRow("SELECT * FROM UserPrefCrab WHERE UserID = " & oUserID)

        If ret.ErrorFound Then
            Using MsgForm As New DlgExMsg("clsUser", "Loading user", ret.ErrorInfo, True, Nothing)
                MsgForm.ShowDialog()
            End Using
        ElseIf ret.IsNothing Then
            ' InsertNew loads the new row itself. Its False result after a failed insert is not
            ' checked here, so the fields other than the user ID keep their defaults.
            InsertNew(oUserID)
        Else
            LoadDataRow(ret.RetRow)
        End If

    End Sub

    ''' <summary>
    ''' ShopID and CompanyID go through their property setters, so each sends an UPDATE keyed on
    ''' oUserID as it stands at that moment. UserID is read from the row before them. Every
    ''' other field is assigned directly and sends nothing.
    ''' </summary>
    Private Sub LoadDataRow(ByVal dr As DataRow)

        ' When the row arrives through New(dr), oUserID is still 0 until this line, so skipping it
        ' would key the setter UPDATEs below on UserID 0.
        If IsNumeric(dr("UserID")) Then oUserID = dr("UserID")

        If Not IsDBNull(dr("ShopID")) Then ShopID = dr("ShopID")
        If Not IsDBNull(dr("CompanyID")) Then CompanyID = dr("CompanyID")
        oHideTotals = dr("HideTotals")
        oInvite = dr("Invite")
        ' ToString turns a DBNull NoteNumber into an empty string rather than Nothing.
        oCurrentNoteNumber = dr("NoteNumber").ToString
        oMoniker = dr("Moniker")
        If Not IsDBNull(dr("MonikerHeight")) Then oMonikerHeight = dr("MonikerHeight")
        If Not IsDBNull(dr("MonikerWidth")) Then oMonikerWidth = dr("MonikerWidth")
        oProgNote = dr("ProgNote").ToString()
        ' This is assigned to the field, not the property, so no UPDATE is sent; ShopsList and
        ' MultiShop are built from it as the property does.
        If Not IsDBNull(dr("Shops")) Then oShops = dr("Shops").ToString()
        ShopsList.Clear()
        ' Each comma-separated entry is trimmed and parsed as a Short. For example, "3, 7" gives
        ' {3, 7} and sets MultiShop to True. A blank or non-numeric entry makes Short.Parse throw,
        ' which aborts the load.
        If Not String.IsNullOrEmpty(oShops) Then ShopsList.AddRange(oShops.Split(",").Select(Function(s) Short.Parse(s.Trim)))
        MultiShop = ShopsList.Count > 1
        oReadXLOnly = GetBool(dr("ReadXLOnly"), False)
        oUseDateTime = GetBool(dr("UseDateTime"), False)
        oUseTimesComp = GetBool(dr("UseTimesComp"), False)
        oUseTimesCreated = GetBool(dr("UseTimesCreated"), False)
        oUseTimesIn = GetBool(dr("UseTimesIn"), False)
        oWkldHide = GetBool(dr("WkldHide"), False)
        oWkldShowGraph = GetBool(dr("WkldShowGraph"), False)
        oWkldShowTables = GetBool(dr("WkldShowTables"), False)
        oUseTracker = GetBool(dr("UseTracker"), False)
        oPrintTracker = GetBool(dr("PrintTracker"), False)
        oWebTracker = GetBool(dr("WebTracker"), False)
        oSaveLast = GetBool(dr("SaveLast"), False)

        ' IsDate rejects DBNull, so oLastNotifyUpdate stays Nothing when the column is NULL.
        If IsDate(dr("LastNotifyUpdate")) Then oLastNotifyUpdate = dr("LastNotifyUpdate")

    End Sub

    ''' <summary>
    ''' Builds the column and value lists in step, so index i of one always matches index i of the
    ''' other. Returns False after showing the error when the INSERT fails; otherwise it re-reads
    ''' the stored row and loads it.
    ''' </summary>
    Private Function InsertNew(oID As Short) As Boolean

        Dim FieldList As New List(Of String)
        Dim ValueList As New List(Of String)

        FieldList.Add("[UserID]")
        ValueList.Add(oID)

        ' ShopID and Shops are both seeded from the same oClsUser.ShopID, so a new row starts with
        ' a one-entry Shops list and MultiShop False. Both are skipped when that value is Nothing
        ' or not numeric.
        If IsNumeric(oClsUser.ShopID) Then
            FieldList.Add("ShopID")
            ValueList.Add(oClsUser.ShopID)
            FieldList.Add("Shops")
            ValueList.Add(oClsUser.ShopID)
        End If

        If IsNumeric(oClsUser.CompanyID) Then
            FieldList.Add("CompanyID")
            ValueList.Add(oClsUser.CompanyID)
        End If

        FieldList.Add("[StartDate]")
        ValueList.Add(WSQ(Now))
        FieldList.Add("NoteNumber")
        ValueList.Add(WSQ(S.Ver))

        ' With UserID 7 and ShopID 3, the column list is
        ' "[UserID],ShopID,Shops,[StartDate],NoteNumber" and the values start "7,3,3", followed by
        ' the two WSQ results.
        ret = Data.DoCommand("Use [obroRaDB] Insert Into obroRaDB.dbo.UserPrefCrab (" & String.Join(",", FieldList.ToArray) & ")" _
                            & "Values(" & String.Join(",", ValueList.ToArray) & ")")
        If ret.ErrorFound Then
            MsgBox("Error inserting new user preferences." + vbCrLf + "Error message: " + ret.ErrorInfo)
            Return False
        End If

        ' Reading the stored row back fills every field from what the database holds, including
        ' columns the INSERT did not name.
        ret = Data.GetSingleRow("Use [obroRaDB] SELECT * FROM UserPrefCrab WHERE UserID = " & oID)

        LoadDataRow(ret.RetRow)

        Return True

    End Function

    ''' <summary>
    ''' Splits a comma-separated value into strings without trimming or parsing, so "1, 2" gives "1"
    ''' and " 2". DBNull, Nothing and an empty string all give an empty list.
    ''' </summary>
    Private Function GetList(Value As Object) As List(Of String)
        Dim ret As New List(Of String)

        If IsDBNull(Value) Then
            Return ret
        ElseIf Value = Nothing Then
            Return ret
        ElseIf Value = String.Empty Then
            Return ret
        End If

        ret.AddRange(CType(Value, String).Split(","))

        Return ret

    End Function

    Public Property UserID As Short
        Get
            Return oUserID
        End Get
        Set(value As Short)
            ' SetdbValue reads oUserID before this assignment. The UPDATE therefore changes the
            ' UserID of the row stored under the old ID, and the field takes the new ID
            ' afterwards.
            oUserID = SetdbValue("UserID", value)
        End Set
    End Property

    Public Property ShopID As Short?
        Get
            Return oShopID
        End Get
        Set(value As Short?)
            ' A Short? with no value boxes to Nothing, so SetdbValue writes NULL and returns
            ' Nothing. A value such as 4 takes the Int16 path and writes 4.
            oShopID = SetdbValue("ShopID", value)
        End Set
    End Property

    Public Property Shops As String
        Get
            Return oShops
        End Get
        Set(value As String)
            ' An empty string is written as NULL but kept here as an empty string. Any unparsable
            ' entry makes the rebuild below throw after the UPDATE has already been sent.
            oShops = SetdbValue("Shops", value)

            ShopsList.Clear()

            If Not String.IsNullOrEmpty(value) Then
                ShopsList.AddRange(If(oShops?.Split(",")?.Select(Function(s) Short.Parse(s.Trim)), {}))
            End If

            MultiShop = ShopsList.Count > 1

        End Set
    End Property

    Public Property SaveLast As Boolean
        Get
            Return oSaveLast
        End Get
        Set(value As Boolean)
            oSaveLast = SetdbValue("SaveLast", value)
        End Set
    End Property

    Public Property CurrentNoteNumber As String
        Get
            Return oCurrentNoteNumber
        End Get
        Set(value As String)
            ' Stored in the NoteNumber column, which InsertNew seeds with WSQ(S.Ver).
            oCurrentNoteNumber = SetdbValue("NoteNumber", value)
        End Set
    End Property

    Public Property CompanyID As Byte?
        Get
            Return oCompanyID
        End Get
        Set(value As Byte?)
            oCompanyID = SetdbValue("CompanyID", value)
        End Set
    End Property

    Public Property Invite As Boolean
        Get
            Return oInvite
        End Get
        Set(value As Boolean)
            oInvite = SetdbValue("Invite", value)
        End Set
    End Property

    Public Property ReadXLOnly As Boolean
        Get
            Return oReadXLOnly
        End Get
        Set(value As Boolean)
            oReadXLOnly = SetdbValue("ReadXLOnly", value)
        End Set
    End Property

    Public Property HideTotals As Boolean
        Get
            Return oHideTotals
        End Get
        Set(value As Boolean)
            oHideTotals = SetdbValue("HideTotals", value)
        End Set
    End Property

    Public Property WkldShowGraph As Boolean
        Get
            Return oWkldShowGraph
        End Get
        Set(value As Boolean)
            oWkldShowGraph = SetdbValue("WkldShowGraph", value)
        End Set
    End Property

    Public Property WkldShowTables As Boolean
        Get
            Return oWkldShowTables
        End Get
        Set(value As Boolean)
            oWkldShowTables = SetdbValue("WkldShowTables", value)
        End Set
    End Property

    Public Property Moniker As String
        Get
            Return oMoniker
        End Get
        Set(value As String)
            oMoniker = SetdbValue("Moniker", value)
        End Set
    End Property

    Public Property WkldHide As Boolean
        Get
            Return oWkldHide
        End Get
        Set(value As Boolean)
            oWkldHide = SetdbValue("WkldHide", value)
        End Set
    End Property

    Public Property MonikerWidth As Short?
        Get
            Return oMonikerWidth
        End Get
        Set(value As Short?)
            oMonikerWidth = SetdbValue("MonikerWidth", value)
        End Set
    End Property

    Public Property MonikerHeight As Short?
        Get
            Return oMonikerHeight
        End Get
        Set(value As Short?)
            oMonikerHeight = SetdbValue("MonikerHeight", value)
        End Set
    End Property


    Public Property UseDateTime As Boolean
        Get
            Return oUseDateTime
        End Get
        Set(value As Boolean)
            oUseDateTime = SetdbValue("UseDateTime", value)
        End Set
    End Property

    Public Property UseTimesCreated As Boolean
        Get
            Return oUseTimesCreated
        End Get
        Set(value As Boolean)
            oUseTimesCreated = SetdbValue("UseTimesCreated", value)
        End Set
    End Property

    Public Property UseTimesComp As Boolean
        Get
            Return oUseTimesComp
        End Get
        Set(value As Boolean)
            oUseTimesComp = SetdbValue("UseTimesComp", value)
        End Set
    End Property

    Public Property UseTimesIn As Boolean
        Get
            Return oUseTimesIn
        End Get
        Set(value As Boolean)
            oUseTimesIn = SetdbValue("UseTimesIn", value)
        End Set
    End Property

    Public Property ProgNote As String
        Get
            Return oProgNote
        End Get
        Set(value As String)
            oProgNote = SetdbValue("ProgNote", value)
        End Set
    End Property

    Public Property UseTracker As Boolean
        Get
            Return oUseTracker
        End Get
        Set(value As Boolean)
            oUseTracker = SetdbValue("UseTracker", value)
        End Set
    End Property

    Public Property PrintTracker As Boolean
        Get
            Return oPrintTracker
        End Get
        Set(value As Boolean)
            oPrintTracker = SetdbValue("PrintTracker", value)
        End Set
    End Property

    Public Property WebTracker As Boolean
        Get
            Return oWebTracker
        End Get
        Set(value As Boolean)
            oWebTracker = SetdbValue("WebTracker", value)
        End Set
    End Property

    Public Property LastNotifyUpdate As Date?
        Get
            Return oLastNotifyUpdate
        End Get
        Set(value As Date?)
            ' A Date? with a value takes the DateTime path and is written through WSQ; without a
            ' value the column becomes NULL.
            oLastNotifyUpdate = SetdbValue("LastNotifyUpdate", value)
        End Set
    End Property

    ''' <summary>
    ''' Writes one column for the current user and returns the value the calling setter stores. The
    ''' type code of the boxed value picks the SQL form: NULL for Nothing or DBNull, WSQ output for
    ''' Boolean, DateTime and non-empty String, and the bare converted value for the numeric cases.
    ''' Because oUserID is a Short, IsNumeric is true for it, so every recognised type sends its
    ''' UPDATE. The return value does not depend on whether the UPDATE succeeded.
    ''' </summary>
    Private Function SetdbValue(ByVal oSetting As String, ByVal oValue As Object) As Object

        ' Nothing, including a nullable with no value, maps to 0, which is TypeCode.Empty.
        Dim oTypeCode As Byte = If(oValue Is Nothing, 0, Type.GetTypeCode(oValue.GetType))

        Select Case CStr(oTypeCode)

            Case TypeCode.Empty, TypeCode.DBNull

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE UserID = " & oUserID)
                End If
                Return Nothing

            Case TypeCode.Boolean

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CBool(oValue)) & " WHERE UserID = " & oUserID)
                End If
                Return CBool(oValue)

            Case TypeCode.Char

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CChar(oValue) & " WHERE UserID = " & oUserID)
                End If
                Return CChar(oValue)

            Case TypeCode.Byte

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CByte(oValue) & " WHERE UserID = " & oUserID)
                End If
                Return CByte(oValue)

            Case TypeCode.Int16

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CShort(oValue) & " WHERE UserID = " & oUserID)
                End If
                Return CShort(oValue)

            Case TypeCode.Int32

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CInt(oValue) & " WHERE UserID = " & oUserID)
                End If
                Return CInt(oValue)

            Case TypeCode.Int64

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CLng(oValue) & " WHERE UserID = " & oUserID)
                End If
                Return CLng(oValue)

            Case TypeCode.Single

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CSng(oValue) & " WHERE UserID = " & oUserID)
                End If
                Return CSng(oValue)

            Case TypeCode.Double

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CDbl(oValue) & " WHERE UserID = " & oUserID)
                End If
                Return CDbl(oValue)

            Case TypeCode.Decimal

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CDec(oValue) & " WHERE UserID = " & oUserID)
                End If
                Return CDec(oValue)

            Case TypeCode.DateTime

                If IsNumeric(oUserID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CDate(oValue)) & " WHERE UserID = " & oUserID)
                End If
                Return CDate(oValue)

            Case TypeCode.String

                If IsNumeric(oUserID) Then
                    ' Only the empty string reaches this as a null-or-empty case, because a
                    ' Nothing string has already gone down the Empty path. It is written as NULL
                    ' yet returned as an empty string.
                    If String.IsNullOrEmpty(oValue) Then
                        RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE UserID = " & oUserID)
                    Else
                        RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CStr(oValue)) & " WHERE UserID = " & oUserID)
                    End If
                End If
                Return CStr(oValue)

            Case Else

                ' Any other type code, such as Object, is reported by its number and returned
                ' unchanged without touching the database.
                MsgBox("No value for " & oTypeCode & " (" & oSetting & ")")

                Return oValue

        End Select

    End Function

    ''' <summary>
    ''' Errors go to SendSQLError with this class's tag instead of being thrown, so the caller
    ''' continues and keeps the new value in memory.
    ''' </summary>
    Private Sub RunUpdate(sql As String)
        ret = Data.DoCommand(sql)
        If ret.ErrorFound Then SendSQLError("ClsUserPref setting", ret)
    End Sub


End Class
