''' <summary>
''' Holds one row of the Companies table in memory and writes each property change straight back to
''' that row. A constructor either leaves the object empty or loads a row by ID or by password
''' through LoadData, which fills the backing fields directly so that loading issues no updates.
''' Every property setter except ID passes its value through SetdbValue. SetdbValue issues a
''' one-column UPDATE through RunUpdate only while oID holds a number, and then returns the value to
''' be stored. InsertNew creates a row from the properties of oClsCo and stores the returned
''' identity in this instance's ID, after which later property changes on this instance are written
''' to that row.
''' </summary>
Public Class ClsCompany
    ''' <summary>
    ''' Set from the loaded row, from InsertNew's returned identity, or through the ID property;
    ''' SetdbValue writes to the database only while it holds a number.
    ''' </summary>
    Private oID As Byte?
    Private oCompanyName As String
    ''' <summary>
    ''' Filled from the same Password column as oPassword. The CoPassword and Password setters both
    ''' write that column, but each updates only its own field.
    ''' </summary>
    Private oCoPassword As String
    Private oContact As String
    Private oTitle As String
    Private oAddress As String
    Private oCity As String
    Private oState As String
    Private oZip As String
    Private oPhone1Type As Byte?
    Private oPhone1 As String
    Private oPhone2Type As Byte?
    Private oPhone2 As String
    Private oPhone3Type As Byte?
    Private oPhone3 As String
    Private oContactEmail As String
    Private oAPContact As String
    Private oAPPhone As String
    Private oAPEmail As String
    Private oBillCompany As Boolean
    Private oBillingAddress As String
    Private oBillingCity As String
    Private oBillingState As String
    Private oBillingZip As String
    Private oBillingMethod As Byte?
    Private oNotes As String
    Private oActive As Boolean
    Private oStatusID As SByte?
    Private oStartDate As DateTime?
    Private oItemID As Byte?
    Private oLastBillDate As DateTime?
    Private oNextBillDate As DateTime?
    Private oPassword As String
    Private oEmailDomain As String

    ''' <summary>
    ''' Table name used only by SetdbValue's UPDATE statements; the lookups and the insert name
    ''' Companies directly.
    ''' </summary>
    Private ReadOnly dbName As String = "Companies"


    ''' <summary>
    ''' Leaves every field at its default, including oID as Nothing, so property setters change
    ''' memory only until ID is assigned, for example by InsertNew.
    ''' </summary>
    Sub New()

    End Sub
    ''' <summary>
    ''' Loads the row whose ID matches oCoID. On a query error, or when no row comes back, the
    ''' object stays as the empty constructor leaves it, with oID Nothing.
    ''' </summary>
    Sub New(ByVal oCoID As Short)
        ret = Data.GetSingleRow("SELECT * FROM Companies WHERE ID = " & oCoID)
        If ret.ErrorFound Then Return
        If ret.IsNothing Then Return
        Dim dr As DataRow = ret.RetRow
        LoadData(dr)
    End Sub
    ''' <summary>
    ''' Looks up the company by its Password column, with WSQ applied to the supplied text, and
    ''' falls back the same way as the ID constructor on an error or no match.
    ''' </summary>
    Sub New(ByVal oPswd As String)
        ret = Data.GetSingleRow("SELECT * FROM Companies WHERE [Password] = " & WSQ(oPswd))

        If ret.ErrorFound Then Return
        If ret.IsNothing Then Return
        Dim dr As DataRow = ret.RetRow
        LoadData(dr)
    End Sub

    ''' <summary>
    ''' Copies every column into the backing fields directly rather than through the properties, so
    ''' loading a row never triggers SetdbValue's UPDATEs. Text columns use ToString, so a DBNull
    ''' column becomes an empty string rather than Nothing.
    ''' </summary>
    Private Sub LoadData(ByVal dr As DataRow)
        oID = dr("ID").ToString
        oCompanyName = dr("CompanyName").ToString
        oContact = dr("Contact").ToString
        oCoPassword = dr("Password").ToString
        oTitle = dr("Title").ToString
        oAddress = dr("Address").ToString
        oCity = dr("City").ToString
        oState = dr("State").ToString
        oZip = dr("Zip").ToString
        ' A non-numeric phone type such as DBNull falls back to 1; a stored 2 is kept as 2.
        oPhone1Type = If(Not IsNumeric(dr("Phone1Type")), 1, CByte(dr("Phone1Type")))
        oPhone1 = dr("Phone1").ToString
        oPhone2Type = If(Not IsNumeric(dr("Phone2Type")), 1, CByte(dr("Phone2Type")))
        oPhone2 = dr("Phone2").ToString
        oPhone3Type = If(Not IsNumeric(dr("Phone3Type")), 1, CByte(dr("Phone3Type")))
        oPhone3 = dr("Phone3").ToString
        oContactEmail = dr("ContactEmail").ToString
        oAPContact = dr("APContact").ToString
        oAPPhone = dr("APPhone").ToString
        oAPEmail = dr("APEmail").ToString

        ' BillCompany and Active are assigned only when the column passes IsNumeric; otherwise,
        ' for example on DBNull, they keep False.
        If IsNumeric(dr("BillCompany")) Then oBillCompany = dr("BillCompany")
        oBillingAddress = dr("BillingAddress").ToString
        oBillingCity = dr("BillingCity").ToString
        oBillingState = dr("BillingState").ToString
        oBillingZip = dr("BillingZip").ToString
        oBillingMethod = dr("BillingMethod").ToString
        oNotes = dr("Notes").ToString
        If IsNumeric(dr("Active")) Then oActive = dr("Active")
        ' A missing or non-numeric status becomes 4.
        oStatusID = If(Not IsNumeric(dr("StatusID")), 4, CByte(dr("StatusID")))
        ' Dates are assigned only when IsDate accepts the column, so a NULL date leaves the field
        ' as Nothing.
        If IsDate(dr("StartDate")) Then oStartDate = dr("StartDate")
        oItemID = dr("ItemID").ToString
        If IsDate(dr("LastBillDate")) Then oLastBillDate = dr("LastBillDate")
        If IsDate(dr("NextBillDate")) Then oNextBillDate = dr("NextBillDate")
        ' Reads the same Password column as oCoPassword above, so the two fields start out equal.
        oPassword = dr("Password").ToString
        oEmailDomain = dr("EmailDomain").ToString

    End Sub

    ''' <summary>
    ''' Inserts a new Companies row built from oClsCo. It returns True when the insert succeeded and
    ''' ID was set; any failure shows a message box and returns False. Title, BillCompany, ItemID,
    ''' LastBillDate, NextBillDate and EmailDomain are not written by this insert.
    ''' </summary>
    Public Function InsertNew() As Boolean
        Dim fldList As New List(Of String)
        Dim valList As New List(Of String)
        Try
            With oClsCo

                If oClsCo Is Nothing Then
                    Return False
                End If
                ' Active, StartDate and StatusID are always written, with 1, today's date and 3,
                ' whatever oClsCo holds.
                fldList.Add("[Active]")
                valList.Add(1)
                fldList.Add("[StartDate]")
                valList.Add(WSQ(Today))
                fldList.Add("[StatusID]")
                valList.Add(3)
                ' Each optional column is added to fldList and valList on the same line, so the
                ' two lists stay in step and String.Join pairs the nth column with the nth value.
                ' A property that is Nothing is left out of both lists.
                If IsNotNothing(.Address) Then fldList.Add("[Address]") : valList.Add(WSQ(.Address))
                If IsNotNothing(.APContact) Then fldList.Add("[APContact]") : valList.Add(WSQ(.APContact))
                If IsNotNothing(.APEmail) Then fldList.Add("[APEmail]") : valList.Add(WSQ(.APEmail))
                If IsNotNothing(.BillingAddress) Then fldList.Add("[BillingAddress]") : valList.Add(WSQ(.BillingAddress))
                If IsNotNothing(.BillingCity) Then fldList.Add("[BillingCity]") : valList.Add(WSQ(.BillingCity))
                ' BillingMethod and the three phone types are numeric and go in without WSQ; every
                ' text value goes through WSQ.
                If IsNotNothing(.BillingMethod) Then fldList.Add("[BillingMethod]") : valList.Add(.BillingMethod)
                If IsNotNothing(.APPhone) Then fldList.Add("[APPhone]") : valList.Add(WSQ(.APPhone))
                If IsNotNothing(.BillingState) Then fldList.Add("[BillingState]") : valList.Add(WSQ(.BillingState))
                If IsNotNothing(.BillingZip) Then fldList.Add("[BillingZip]") : valList.Add(WSQ(.BillingZip))
                If IsNotNothing(.City) Then fldList.Add("[City]") : valList.Add(WSQ(.City))
                If IsNotNothing(.CompanyName) Then fldList.Add("[CompanyName]") : valList.Add(WSQ(.CompanyName))
                If IsNotNothing(.Contact) Then fldList.Add("[Contact]") : valList.Add(WSQ(.Contact))
                If IsNotNothing(.ContactEmail) Then fldList.Add("[ContactEmail]") : valList.Add(WSQ(.ContactEmail))
                If IsNotNothing(.Notes) Then fldList.Add("[Notes]") : valList.Add(WSQ(.Notes))
                If IsNotNothing(.Password) Then fldList.Add("[Password]") : valList.Add(WSQ(.Password))
                If IsNotNothing(.Phone1) Then fldList.Add("[Phone1]") : valList.Add(WSQ(.Phone1))
                If IsNotNothing(.Phone2) Then fldList.Add("[Phone2]") : valList.Add(WSQ(.Phone2))
                If IsNotNothing(.Phone3) Then fldList.Add("[Phone3]") : valList.Add(WSQ(.Phone3))
                If IsNotNothing(.Phone1Type) Then fldList.Add("[Phone1Type]") : valList.Add(.Phone1Type)
                If IsNotNothing(.Phone2Type) Then fldList.Add("[Phone2Type]") : valList.Add(.Phone2Type)
                If IsNotNothing(.Phone3Type) Then fldList.Add("[Phone3Type]") : valList.Add(.Phone3Type)
                If IsNotNothing(.State) Then fldList.Add("[State]") : valList.Add(WSQ(.State))
                If IsNotNothing(.Zip) Then fldList.Add("[Zip]") : valList.Add(WSQ(.Zip))
            End With
        Catch ex As Exception
            MsgBox("Exception Error at build insertshop:)" & vbCrLf & ex.Message)
            Return False
        End Try
        Try
            ' Runs the INSERT and then selects SCOPE_IDENTITY(), so the single value returned is
            ' the identity generated for the new row. For example, with only City set, the columns
            ' are [Active],[StartDate],[StatusID],[City] and the values are 1, the WSQ of today, 3
            ' and the WSQ of the city.
            ret = Data.GetSingleValue("INSERT INTO Companies (" & String.Join(",", fldList.ToArray) & ") Values(" & String.Join(",", valList.ToArray) & ") SELECT NEWID = SCOPE_IDENTITY()")

            If ret.ErrorFound Then
                MsgBox("SQL Error:)" & vbCrLf & ret.ErrorInfo)
                Return False
            Else
                ' Assigned through the ID property, which does not call SetdbValue, so no UPDATE
                ' is issued. From here on, every other setter writes to the new row.
                ID = ret.Ret
                Return True
            End If
        Catch ex As Exception
            MsgBox("Exception Error at insert into shops:)" & vbCrLf & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The only setter that stores its value without touching the database.
    ''' </summary>
    Public Property ID As Byte?
        Get
            Return oID
        End Get
        Set(value As Byte?)
            oID = value
        End Set
    End Property
    ''' <summary>
    ''' Every setter below follows this pattern: SetdbValue writes the named column when oID is
    ''' numeric and returns the value, which is converted back to the property's type on assignment.
    ''' </summary>
    Public Property CompanyName As String
        Get
            Return oCompanyName
        End Get
        Set(value As String)
            oCompanyName = SetdbValue("CompanyName", value)
        End Set
    End Property
    Public Property CoPassword As String
        Get
            Return oCoPassword
        End Get
        Set(value As String)
            oCoPassword = SetdbValue("Password", value)
        End Set
    End Property

    Public Property Contact As String
        Get
            Return oContact
        End Get
        Set(value As String)
            oContact = SetdbValue("Contact", value)
        End Set
    End Property
    Public Property Title As String
        Get
            Return oTitle
        End Get
        Set(value As String)
            oTitle = SetdbValue("Title", value)
        End Set
    End Property
    Public Property Address As String
        Get
            Return oAddress
        End Get
        Set(value As String)
            oAddress = SetdbValue("Address", value)
        End Set
    End Property
    Public Property City As String
        Get
            Return oCity
        End Get
        Set(value As String)
            oCity = SetdbValue("City", value)
        End Set
    End Property
    Public Property State As String
        Get
            Return oState
        End Get
        Set(value As String)
            oState = SetdbValue("State", value)
        End Set
    End Property
    Public Property Zip As String
        Get
            Return oZip
        End Get
        Set(value As String)
            oZip = SetdbValue("Zip", value)
        End Set
    End Property
    Public Property Phone1Type As Byte?
        Get
            Return oPhone1Type
        End Get
        Set(value As Byte?)
            oPhone1Type = SetdbValue("Phone1Type", value)
        End Set
    End Property
    Public Property Phone1 As String
        Get
            Return oPhone1
        End Get
        Set(value As String)
            oPhone1 = SetdbValue("Phone1", value)
        End Set
    End Property
    Public Property Phone2Type As Byte?
        Get
            Return oPhone2Type
        End Get
        Set(value As Byte?)
            oPhone2Type = SetdbValue("Phone2Type", value)
        End Set
    End Property
    Public Property Phone2 As String
        Get
            Return oPhone2
        End Get
        Set(value As String)
            oPhone2 = SetdbValue("Phone2", value)
        End Set
    End Property
    Public Property Phone3Type As Byte?
        Get
            Return oPhone3Type
        End Get
        Set(value As Byte?)
            oPhone3Type = SetdbValue("Phone3Type", value)
        End Set
    End Property
    Public Property Phone3 As String
        Get
            Return oPhone3
        End Get
        Set(value As String)
            oPhone3 = SetdbValue("Phone3", value)
        End Set
    End Property
    Public Property ContactEmail As String
        Get
            Return oContactEmail
        End Get
        Set(value As String)
            oContactEmail = SetdbValue("ContactEmail", value)
        End Set
    End Property
    Public Property APContact As String
        Get
            Return oAPContact
        End Get
        Set(value As String)
            oAPContact = SetdbValue("APContact", value)
        End Set
    End Property
    Public Property APPhone As String
        Get
            Return oAPPhone
        End Get
        Set(value As String)
            oAPPhone = SetdbValue("APPhone", value)
        End Set
    End Property
    Public Property APEmail As String
        Get
            Return oAPEmail
        End Get
        Set(value As String)
            oAPEmail = SetdbValue("APEmail", value)
        End Set
    End Property
    ''' <summary>
    ''' Boolean setters reach SetdbValue's Boolean case, which sends the value through WSQ rather
    ''' than as a number.
    ''' </summary>
    Public Property BillCompany As Boolean
        Get
            Return oBillCompany
        End Get
        Set(value As Boolean)
            oBillCompany = SetdbValue("BillCompany", value)
        End Set
    End Property
    Public Property BillingAddress As String
        Get
            Return oBillingAddress
        End Get
        Set(value As String)
            oBillingAddress = SetdbValue("BillingAddress", value)
        End Set
    End Property
    Public Property BillingCity As String
        Get
            Return oBillingCity
        End Get
        Set(value As String)
            oBillingCity = SetdbValue("BillingCity", value)
        End Set
    End Property
    Public Property BillingState As String
        Get
            Return oBillingState
        End Get
        Set(value As String)
            oBillingState = SetdbValue("BillingState", value)
        End Set
    End Property
    Public Property BillingZip As String
        Get
            Return oBillingZip
        End Get
        Set(value As String)
            oBillingZip = SetdbValue("BillingZip", value)
        End Set
    End Property
    Public Property BillingMethod As Byte?
        Get
            Return oBillingMethod
        End Get
        Set(value As Byte?)
            oBillingMethod = SetdbValue("BillingMethod", value)
        End Set
    End Property
    Public Property Notes As String
        Get
            Return oNotes
        End Get
        Set(value As String)
            oNotes = SetdbValue("Notes", value)
        End Set
    End Property
    Public Property Active As Boolean
        Get
            Return oActive
        End Get
        Set(value As Boolean)
            oActive = SetdbValue("Active", value)
        End Set
    End Property
    Public Property StatusID As SByte?
        Get
            Return oStatusID
        End Get
        Set(value As SByte?)
            oStatusID = SetdbValue("StatusID", value)
        End Set
    End Property
    Public Property StartDate As DateTime?
        Get
            Return oStartDate
        End Get
        Set(value As DateTime?)
            oStartDate = SetdbValue("StartDate", value)
        End Set
    End Property
    Public Property ItemID As Byte?
        Get
            Return oItemID
        End Get
        Set(value As Byte?)
            oItemID = SetdbValue("ItemID", value)
        End Set
    End Property
    Public Property LastBillDate As DateTime?
        Get
            Return oLastBillDate
        End Get
        Set(value As DateTime?)
            oLastBillDate = SetdbValue("LastBillDate", value)
        End Set
    End Property
    Public Property NextBillDate As DateTime?
        Get
            Return oNextBillDate
        End Get
        Set(value As DateTime?)
            oNextBillDate = SetdbValue("NextBillDate", value)
        End Set
    End Property

    Public Property Password As String
        Get
            Return oPassword
        End Get
        Set(value As String)
            oPassword = SetdbValue("Password", value)
        End Set
    End Property

    Public Property EmailDomain As String
        Get
            Return oEmailDomain
        End Get
        Set(value As String)
            oEmailDomain = SetdbValue("EmailDomain", value)
        End Set
    End Property

    ''' <summary>
    ''' Maps a property change to a one-column UPDATE on the row whose ID is oID, and returns the
    ''' value to store in the backing field. The branch is chosen by the runtime type code of the
    ''' boxed value; a Nullable with no value boxes to Nothing and so takes the Empty case. No row
    ''' is written when oID is not numeric, as with an object that was never loaded or inserted, but
    ''' the value is still returned.
    ''' </summary>
    Private Function SetdbValue(ByVal oSetting As String, ByVal oValue As Object)

        Select Case CStr(If(oValue Is Nothing, TypeCode.Empty, Type.GetTypeCode(oValue.GetType)))
            ' Clearing a property sets its column to NULL. Example: Notes = Nothing on row 7 sends
            ' UPDATE Companies SET Notes = NULL WHERE ID = 7 and stores Nothing.
            Case TypeCode.Empty, TypeCode.DBNull
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE ID = " & oID)
                Return Nothing
            Case TypeCode.Boolean
                ' Booleans, dates and strings are passed through WSQ before being placed in the
                ' statement; the numeric cases below place the value directly.
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CBool(oValue)) & " WHERE ID = " & oID)
                Return CBool(oValue)
            Case TypeCode.Char
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CChar(oValue) & " WHERE ID = " & oID)
                Return CChar(oValue)
            Case TypeCode.Byte
                ' Example: Phone2Type = 3 on row 7 boxes as a Byte and sends UPDATE Companies SET
                ' Phone2Type = 3 WHERE ID = 7.
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CByte(oValue) & " WHERE ID = " & oID)
                Return CByte(oValue)
            Case TypeCode.Int16
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CShort(oValue) & " WHERE ID = " & oID)
                Return CShort(oValue)
            Case TypeCode.Int32
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CInt(oValue) & " WHERE ID = " & oID)
                Return CInt(oValue)
            Case TypeCode.Int64
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CLng(oValue) & " WHERE ID = " & oID)
                Return CLng(oValue)
            Case TypeCode.Single
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CSng(oValue) & " WHERE ID = " & oID)
                Return CSng(oValue)
            Case TypeCode.Double
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CDbl(oValue) & " WHERE ID = " & oID)
                Return CDbl(oValue)
            Case TypeCode.Decimal
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CDec(oValue) & " WHERE ID = " & oID)
                Return CDec(oValue)
            Case TypeCode.DateTime
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CDate(oValue)) & " WHERE ID = " & oID)
                Return CDate(oValue)
            Case TypeCode.String
                ' Every string, including an empty one, reaches this case and writes the column;
                ' only Nothing clears it to NULL.
                If IsNumeric(oID) Then RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CStr(oValue)) & " WHERE ID = " & oID)
                Return CStr(oValue)
            ' Types with no case of their own, such as SByte (the type of StatusID), only show a
            ' message box naming the type code and the setting. No UPDATE runs, and the value is
            ' returned unchanged.
            Case Else
                MsgBox("No value for " & CStr(If(oValue Is Nothing, TypeCode.Empty, Type.GetTypeCode(oValue.GetType))) & " (" & oSetting & ")")
                Return oValue
        End Select
    End Function

    ''' <summary>
    ''' Runs one UPDATE through Data.DoCommand. An error is handed to SendSQLError rather than
    ''' thrown or returned, so the calling setter still stores the new value in memory even when the
    ''' database write failed.
    ''' </summary>
    Private Sub RunUpdate(sql As String)
        ret = Data.DoCommand(sql)
        If ret.ErrorFound Then SendSQLError("ClsCompany setting", ret)
    End Sub

End Class
