''' <summary>
''' Holds one row of the Shops table as typed fields and keeps that row in step with them. The
''' ShopID constructor reads the row with a single SELECT straight into the backing fields, so
''' loading writes nothing back. After that, every property setter goes through SetdbValue, which
''' issues an UPDATE on the Shops row at once whenever ID has a value and otherwise only stores the
''' value in memory. A new shop is therefore filled in through its properties while ID is empty,
''' then saved by InsertNew, which builds one INSERT from the shared oClsShop instance and takes the
''' new identity back into ID. Errors while loading or inserting are caught here and reported with
''' message boxes or support notices instead of reaching the caller.
''' </summary>
Public Class ClsShop

    Public NewShop As Boolean

    ''' <summary>
    ''' Plain public field with no setter, so assigning it changes only memory and never writes the
    ''' StripeCustomerId column; the ShopID constructor fills it from that column.
    ''' </summary>
    Public oStripeCustomerId As String

    Private oActive As Boolean
    Private oAddress As String
    Private oAPContact As String
    Private oAPContactEmail As String
    Private oBillingPhone As String
    Private oCCCLocation As String
    Private oCity As String
    Private oCompanyID As Byte?
    Private oCompanyName As String
    Private oContact As String
    Private oContactPhone As String
    Private oContactEmail As String
    Private oContactTitle As String
    Private oDomain As String
    ''' <summary>
    ''' Stays Nothing until a load or InsertNew supplies the key; while it is Nothing, SetdbValue
    ''' skips every UPDATE, which is what lets a new shop be filled in before it is inserted.
    ''' </summary>
    Private oID As Short?
    Private oFax As String
    Private oPassword As String
    Private oPhone1 As String
    Private oPhone3 As String
    Private oPhone3Type As Byte?
    Private oRandom As Integer?
    Private oShopName As String
    Private oShopNo As String
    Private oStartDate As Date?
    Private oState As String
    Private oStatusID As Byte?
    Private oZip As String
    Private oRODataUpdate As Date?
    ''' <summary>
    ''' Not nullable, unlike the other percentage and length fields, so it always holds a number; a
    ''' load falls back to 5 when the column is not numeric.
    ''' </summary>
    Private oROLength As Byte
    Private oROHoursPCT As Byte?
    Private oTechPCT As Byte?
    Private oLastProdPurgeDate As Date?

    ''' <summary>
    ''' Used only by the UPDATE statements in SetdbValue; the SELECT and INSERT name the Shops table
    ''' directly, so a rename has to touch all three places.
    ''' </summary>
    Private ReadOnly dbName As String = "Shops"

    ''' <summary>
    ''' Leaves every field at its default, ID included, so property sets on this instance only store
    ''' values until InsertNew gives it a key.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' If the query fails, finds no row or throws, the constructor returns with ID still Nothing,
    ''' and later property sets on this instance will not reach the database.
    ''' </summary>
    Public Sub New(ShopID As Short)

        'loads the existing shop

        Dim oRow As DataRow

        Dim oListSelect As New List(Of String)

        Try
            oTest.Add("Load shop")
            With oListSelect
                .Add("[Active]")
                .Add("[Address]")
                .Add("[APContact]")
                .Add("[APEmail]")
                .Add("[BillingPhone]")
                .Add("[CCCLocation]")
                .Add("[City]")
                .Add("[CompanyID]")
                ' Correlated subquery; when no company row matches, it yields NULL and the
                ' ToString below turns it into an empty string.
                .Add("(SELECT [CompanyName] FROM Companies WHERE ID = Shops.CompanyID) As 'CompanyName'")
                .Add("[Contact]")
                .Add("[ContactEmail]")
                .Add("[Domain]")
                .Add("[ID]")
                .Add("[Notes]")
                .Add("[Password]")
                .Add("[Phone1]")
                .Add("[Phone2]")
                .Add("[Phone3]")
                .Add("[Phone1Type]")
                .Add("[Phone2Type]")
                .Add("[Phone3Type]")
                .Add("ContactPhone")
                .Add("[RandomNumber]")
                .Add("[ShopName]")
                .Add("[ShopNo]")
                .Add("[Startdate]")
                .Add("[State]")
                .Add("[StatusID]")
                .Add("[Title]")
                .Add("[Zip]")
                .Add("[stripeCustomerId]")
                .Add("[ROHoursPCT]")
                .Add("[TechPCT]")
                .Add("[ROLength]")
                .Add("[LastProdPurgeDate]")
                .Add("[RODataUpdate]")
            End With

            ' ShopID is a Short, so the appended key is always plain digits.
            ret = Common.Data.GetSingleRow("SELECT " & String.Join(",", oListSelect.ToArray) &
                                  " FROM [dbo].[Shops] WHERE Shops.ID = " & ShopID)
            oListSelect = Nothing

            ' Query failure is reported to support and the user, and loading stops with every
            ' field left at its default.
            If ret.ErrorFound Then
                TextSupport(New ClsEmail With {.Body = "SQL error returned from oClsShop loading." & vbCrLf & ret.ErrorInfo})
                MessageBox.Show("Error loading shop. Contact support for assistance at (555) 010-0100.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' No matching shop row is treated the same way as a query error.
            If ret.IsNothing Then
                TextSupport(New ClsEmail With {.Body = "Nothing returned from oClsShop loading." & vbCrLf & ret.ErrorInfo})
                MessageBox.Show("Error loading shop. Contact support for assistance at (555) 010-0100.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Values go into the backing fields, not the properties, so loading runs no UPDATE
            ' even once oID is set.
            oRow = ret.RetRow
            If IsNumeric(oRow("ID")) Then oID = oRow("ID")
            oActive = Common.GetBool(oRow("Active"), False)
            ' ToString turns DBNull into an empty string, so after a successful load the string
            ' fields are never Nothing.
            oShopName = oRow("ShopName").ToString
            oShopNo = oRow("ShopNo").ToString
            If Not IsDBNull(oRow("CompanyID")) Then oCompanyID = oRow("CompanyID")
            oCompanyName = oRow("CompanyName").ToString
            ' A NULL or non-numeric status becomes 3, the same status InsertNew writes for a new
            ' shop.
            oStatusID = IIf(IsNumeric(oRow("StatusID")), oRow("StatusID"), 3)
            oAddress = oRow("Address").ToString
            oCity = oRow("City").ToString
            oState = oRow("State").ToString
            oZip = oRow("Zip").ToString
            oPhone1 = oRow("Phone1").ToString
            oPhone3 = oRow("Phone3").ToString
            If Not IsDBNull(oRow("Phone3Type")) Then oPhone3Type = oRow("Phone3Type")
            oContact = oRow("Contact").ToString
            oContactPhone = oRow("ContactPhone").ToString
            oContactEmail = oRow("ContactEmail").ToString
            oContactTitle = oRow("Title").ToString
            oBillingPhone = oRow("BillingPhone").ToString
            oAPContact = oRow("APContact").ToString
            oAPContactEmail = oRow("APEmail").ToString
            oPassword = oRow("Password").ToString
            oDomain = oRow("Domain").ToString
            If IsNumeric(oRow("RandomNumber")) Then oRandom = oRow("RandomNumber")
            If IsDate(oRow("StartDate")) Then oStartDate = CDate(oRow("StartDate"))
            oStripeCustomerId = oRow("StripeCustomerId").ToString
            oCCCLocation = oRow("CCCLocation").ToString
            If IsDate(oRow("RODataUpdate")) Then oRODataUpdate = CDate(oRow("RODataUpdate"))
            ' Defaults for NULL columns: ROLength 5, TechPCT 60, ROHoursPCT 60; a numeric value
            ' outside 0 to 255 makes CByte throw, and the Catch below handles it.
            oROLength = If(IsNumeric(oRow("ROLength")), CByte(oRow("ROLength")), CByte(5))
            oTechPCT = If(IsNumeric(oRow("TechPCT")), CByte(oRow("TechPCT")), CByte(60))
            oROHoursPCT = If(IsNumeric(oRow("ROHoursPCT")), CByte(oRow("ROHoursPCT")), CByte(60))
            If IsDate(oRow("LastProdPurgeDate")) Then oLastProdPurgeDate = CDate(oRow("LastProdPurgeDate"))

        Catch ex As Exception
            ' Any exception, including a failed conversion above, stops the load part way, so
            ' fields read before the failure keep their loaded values.
            TextSupport(New ClsEmail With {.Body = "Exception error returned from oClsShop loading." & vbCrLf & ex.Message})
            MessageBox.Show("Error loading shop. Contact support for assistance at (555) 010-0100.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MsgBox("Exception error loading shop data." & vbCrLf & "message: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads every value from the shared oClsShop instance, not from Me, but writes the new key
    ''' into this instance's ID; returns True only after the INSERT succeeds, and from then on each
    ''' property set on the instance issues an UPDATE.
    ''' </summary>
    Public Function InsertNew() As Boolean

        'This sets ID to the new record shopid!!!!
        'insert new shop

        Dim oListInsert As New List(Of String)
        ' Column names and values are kept as two parallel lists, so each column must be added
        ' together with its value in the same order; String.Join later pairs them by position.
        Dim oListValue As New List(Of String)

        Try

            ' This local shadows the public NewShop Boolean field of the same name.
            Dim NewShop As ClsShop = oClsShop

            ' Returns False before anything is built when the shared instance is not set.
            If oClsShop Is Nothing Then Return False

            oListInsert.Add("Active")
            ' The list holds strings, so the number is stored as "1"; each shop starts active.
            oListValue.Add(1)
            ' Each optional column is added only when it has a value, so an omitted column is left
            ' to whatever the table supplies.
            If IsNotNothing(NewShop.Address) Then
                oListInsert.Add("[Address]")
                oListValue.Add(WSQ(NewShop.Address))
            End If
            If IsNotNothing(NewShop.APContact) Then
                oListInsert.Add("[APContact]")
                oListValue.Add(WSQ(NewShop.APContact))
            End If
            If IsNotNothing(NewShop.APContactEmail) Then
                oListInsert.Add("[APEmail]")
                oListValue.Add(WSQ(NewShop.APContactEmail))
            End If
            If IsNotNothing(NewShop.BillingPhone) Then
                oListInsert.Add("[BillingPhone]")
                oListValue.Add(WSQ(NewShop.BillingPhone))
            End If
            If IsNotNothing(NewShop.City) Then
                oListInsert.Add("[City]")
                oListValue.Add(WSQ(NewShop.City))
            End If
            ' IsNumeric on an empty Byte? is False, so a shop with no company leaves CompanyID out
            ' of the INSERT.
            If IsNumeric(NewShop.CompanyID) Then
                oListInsert.Add("[CompanyID]")
                oListValue.Add(NewShop.CompanyID)
            End If
            If IsNotNothing(NewShop.Contact) Then
                oListInsert.Add("[Contact]")
                oListValue.Add(WSQ((NewShop.Contact)))
            End If
            If IsNotNothing(NewShop.ContactPhone) Then
                oListInsert.Add("[ContactPhone]")
                oListValue.Add(WSQ((NewShop.ContactPhone)))
            End If
            If IsNotNothing(NewShop.ContactEmail) Then
                oListInsert.Add("[ContactEmail]")
                oListValue.Add(WSQ((NewShop.ContactEmail)))
            End If
            If IsNotNothing(NewShop.Password) Then
                oListInsert.Add("[Password]")
                oListValue.Add(WSQ((NewShop.Password)))
            End If
            If IsNotNothing(NewShop.Phone1) Then
                oListInsert.Add("[Phone1]")
                oListValue.Add(WSQ((NewShop.Phone1)))
            End If
            ' Both phone types are always written as 2 and 3, whatever Phone3Type holds.
            oListInsert.Add("[Phone1Type]")
            oListValue.Add(2)
            oListInsert.Add("[Phone3Type]")
            oListValue.Add(3)
            If IsNotNothing(NewShop.Phone3) Then
                oListInsert.Add("[Phone3]")
                oListValue.Add(WSQ((NewShop.Phone3)))
            End If
            ' RandomNumber is always included: the existing value when there is one, otherwise a
            ' fresh value from CreateRandom.
            If IsNumeric((NewShop.Random)) Then
                oListInsert.Add("[RandomNumber]")
                oListValue.Add(NewShop.Random.Value)
            Else
                oListInsert.Add("[RandomNumber]")
                oListValue.Add(CreateRandom)
            End If
            If IsNotNothing(NewShop.ShopName) Then
                oListInsert.Add("[ShopName]")
                oListValue.Add(WSQ(NewShop.ShopName))
            End If
            If IsNotNothing(NewShop.ShopNo) Then
                oListInsert.Add("[ShopNo]")
                oListValue.Add(WSQ(NewShop.ShopNo))
            End If
            If IsNotNothing(NewShop.State) Then
                oListInsert.Add("[State]")
                oListValue.Add(WSQ(NewShop.State))
            End If
            ' StartDate is always today and StatusID is always 3; the StartDate and StatusID
            ' properties are not consulted.
            oListInsert.Add("[StartDate]")
            oListValue.Add(WQ(Today))
            oListInsert.Add("[StatusID]")
            oListValue.Add(3)
            If IsNotNothing(NewShop.ContactTitle) Then
                oListInsert.Add("[Title]")
                oListValue.Add(WSQ(NewShop.ContactTitle))
            End If
            If IsNotNothing(NewShop.Zip) Then
                oListInsert.Add("[Zip]")
                oListValue.Add(WSQ(NewShop.Zip))
            End If

        Catch ex As Exception
            MsgBox("Exception Error at build insertshop:)" & vbCrLf & ex.Message)
            Return False
        End Try

        Try
            ' For a shop with only an address set, this builds, for example, INSERT INTO Shops
            ' (Active,[Address],...) Values(1,<WSQ address>,...) followed by SELECT NEWID =
            ' SCOPE_IDENTITY(), whose single value is the identity created by this insert.
            ret = Common.Data.GetSingleValue("INSERT INTO Shops (" & String.Join(",", oListInsert.ToArray) & ") Values(" & String.Join(",", oListValue.ToArray) & ") SELECT NEWID = SCOPE_IDENTITY()")
            If ret.ErrorFound Then
                MsgBox("SQL Error:)" & vbCrLf & ret.ErrorInfo)
                Return False

            Else

                ' CShort throws an overflow for a key above 32767, which the Catch turns into
                ' False; when this instance had no ID, SetdbValue sees ID as Nothing and runs no
                ' UPDATE, so the key only lands in oID.
                ID = CShort(ret.Ret)

                ' Points the user preferences at the shop just created.
                oClsUserPref.ShopID = ID

                Return True

            End If

        Catch ex As Exception
            MsgBox("Exception Error at insert into shops:)" & vbCrLf & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Splits a comma-separated value, for example "a,b" into "a" and "b"; DBNull, Nothing and an
    ''' empty string all give an empty list rather than one empty item.
    ''' </summary>
    Private Function GetList(Value As Object) As List(Of String)

        Dim oList As New List(Of String)

        If IsDBNull(Value) Then
            Return oList
        ElseIf Value = Nothing Then
            Return oList
        ElseIf Value = String.Empty Then
            Return oList
        Else
            oList.AddRange(CStr(Value).Split(","))
            Return oList
        End If

    End Function

    ''' <summary>
    ''' Like every property below, the getter returns the backing field and the setter stores
    ''' whatever SetdbValue returns, after SetdbValue has written the column when ID is set.
    ''' </summary>
    Public Property Active() As Boolean
        Get
            Return oActive
        End Get
        Set(Value As Boolean)
            oActive = SetdbValue("Active", Value)
        End Set
    End Property

    Public Property Address() As String
        Get
            Return oAddress
        End Get
        Set(value As String)
            oAddress = SetdbValue("Address", value)
        End Set
    End Property

    Public Property APContact() As String
        Get
            Return oAPContact
        End Get
        Set(value As String)
            oAPContact = SetdbValue("APContact", value)
        End Set
    End Property

    Public Property APContactEmail() As String
        Get
            Return oAPContactEmail
        End Get
        Set(value As String)
            ' The column written is APEmail, matching the name used in the load query rather than
            ' the property name.
            oAPContactEmail = SetdbValue("APEmail", value)
        End Set
    End Property

    Public Property BillingPhone() As String
        Get
            Return oBillingPhone
        End Get
        Set(value As String)
            oBillingPhone = SetdbValue("BillingPhone", value)
        End Set
    End Property

    Public Property CCCLocation() As String
        Get
            Return oCCCLocation
        End Get
        Set(value As String)
            oCCCLocation = SetdbValue("CCCLocation", value)
        End Set
    End Property

    Public Property City() As String
        Get
            Return oCity
        End Get
        Set(value As String)
            oCity = SetdbValue("City", value)
        End Set
    End Property

    Public Property CompanyID() As Byte?
        Get
            Return oCompanyID
        End Get
        Set(value As Byte?)
            oCompanyID = SetdbValue("CompanyID", value)
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return oCompanyName
        End Get
        Set(value As String)
            oCompanyName = SetdbValue("CompanyName", value)
        End Set
    End Property

    Public Property Contact() As String
        Get
            Return oContact
        End Get
        Set(value As String)
            oContact = SetdbValue("Contact", value)
        End Set
    End Property

    Public Property ContactPhone() As String
        Get
            Return oContactPhone
        End Get
        Set(value As String)
            oContactPhone = SetdbValue("ContactPhone", value)
        End Set
    End Property

    Public Property ContactEmail() As String
        Get
            Return oContactEmail
        End Get
        Set(value As String)
            oContactEmail = SetdbValue("ContactEmail", value)
        End Set
    End Property

    Public Property ContactTitle() As String
        Get
            Return oContactTitle
        End Get
        Set(value As String)
            ' Writes the Title column, which the constructor reads into this property.
            oContactTitle = SetdbValue("Title", value)
        End Set
    End Property

    Public Property Domain() As String
        Get
            Return oDomain
        End Get
        Set(value As String)
            oDomain = SetdbValue("Domain", value)
        End Set
    End Property

    Public Property ID() As Short?
        Get
            Return oID
        End Get
        Set(value As Short?)
            ' Goes through SetdbValue like the others, so setting a new key on an instance that
            ' already has one issues an UPDATE of the ID column keyed by the old ID.
            oID = SetdbValue("ID", value)
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return oFax
        End Get
        Set(value As String)
            ' Fax is not in the constructor's SELECT, so after a load it stays Nothing until set
            ' here.
            oFax = SetdbValue("Fax", value)
        End Set
    End Property

    Public Property Password() As String
        Get
            Return oPassword
        End Get
        Set(value As String)
            oPassword = SetdbValue("Password", value)
        End Set
    End Property

    Public Property Phone1() As String
        Get
            Return oPhone1
        End Get
        Set(value As String)
            oPhone1 = SetdbValue("Phone1", value)
        End Set
    End Property

    Public Property Phone3() As String
        Get
            Return oPhone3
        End Get
        Set(value As String)
            oPhone3 = SetdbValue("Phone3", value)
        End Set
    End Property

    Public Property Phone3Type() As Byte?
        Get
            Return oPhone3Type
        End Get
        Set(value As Byte?)
            oPhone3Type = SetdbValue("Phone3Type", value)
        End Set
    End Property

    Public Property Random() As Integer?
        Get
            Return oRandom
        End Get
        Set(value As Integer?)
            ' Property Random maps to the RandomNumber column.
            oRandom = SetdbValue("RandomNumber", value)
        End Set
    End Property

    Public Property ShopName() As String
        Get
            Return oShopName
        End Get
        Set(value As String)
            oShopName = SetdbValue("ShopName", value)
        End Set
    End Property

    Public Property ShopNo() As String
        Get
            ' Unlike the other getters, the value is passed through ValueOrNothing before being
            ' returned.
            Return ValueOrNothing(oShopNo)
        End Get
        Set(value As String)
            oShopNo = SetdbValue("ShopNo", value)
        End Set
    End Property

    Public Property StartDate() As Date?
        Get
            Return oStartDate
        End Get
        Set(value As Date?)
            oStartDate = SetdbValue("StartDate", value)
        End Set
    End Property

    Public Property State() As String
        Get
            Return oState
        End Get
        Set(value As String)
            oState = SetdbValue("State", value)
        End Set
    End Property

    Public Property StatusID() As Byte?
        Get
            Return oStatusID
        End Get
        Set(value As Byte?)
            oStatusID = SetdbValue("StatusID", value)
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return oZip
        End Get
        Set(value As String)
            oZip = SetdbValue("Zip", value)
        End Set
    End Property

    Public Property RODataUpdate() As Date?
        Get
            Return oRODataUpdate
        End Get
        Set(value As Date?)
            oRODataUpdate = SetdbValue("RODataUpdate", value)
        End Set
    End Property

    Public Property ROLength() As Byte
        Get
            Return oROLength
        End Get
        Set(value As Byte)
            ' A plain Byte always boxes to a Byte, so this setter always takes the Byte branch of
            ' SetdbValue and never writes NULL.
            oROLength = SetdbValue("ROLength", value)
        End Set
    End Property

    Public Property ROHoursPCT() As Byte?
        Get
            Return oROHoursPCT
        End Get
        Set(value As Byte?)
            oROHoursPCT = SetdbValue("ROHoursPCT", value)
        End Set
    End Property

    Public Property TechPCT() As Byte?
        Get
            Return oTechPCT
        End Get
        Set(value As Byte?)
            oTechPCT = SetdbValue("TechPCT", value)
        End Set
    End Property

    Public Property LastProdPurgeDate() As Date?
        Get
            Return oLastProdPurgeDate
        End Get
        Set(value As Date?)
            oLastProdPurgeDate = SetdbValue("LastProdPurgeDate", value)
        End Set
    End Property

    ''' <summary>
    ''' Has no declared return type, so it returns Object; the branch is picked by the runtime type
    ''' of the value, and a nullable with a value boxes to its underlying type, so Byte? 7 takes the
    ''' Byte branch while an empty Byte? arrives as Nothing.
    ''' </summary>
    Private Function SetdbValue(oSetting As String, oValue As Object)

        ' Nothing gets code 0, which is TypeCode.Empty, so cleared nullable values and Nothing
        ' strings both reach the NULL branch.
        Dim oTypeCode As Byte = If(oValue Is Nothing, 0, Type.GetTypeCode(oValue.GetType()))

        Select Case CStr(oTypeCode)

            Case TypeCode.Empty, TypeCode.DBNull

                ' IsNumeric is False when ID is Nothing, so no UPDATE runs for a shop that has not
                ' been inserted or loaded.
                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE ID = " & ID)
                End If

                ' Returning Nothing clears the backing field to match the NULL column.
                Return Nothing

            Case TypeCode.Boolean

                If IsNumeric(ID) Then
                    ' The Boolean is passed through WSQ before being placed in the statement.
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & (WSQ(CBool(oValue))) & " WHERE ID = " & ID)
                End If

                Return CBool(oValue)


            Case TypeCode.Char

                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CChar(oValue) & " WHERE ID = " & ID)
                End If
                Return CChar(oValue)

            Case TypeCode.Byte

                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CByte(oValue) & " WHERE ID = " & ID)
                End If
                Return CByte(oValue)

            Case TypeCode.Int16

                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CShort(oValue) & " WHERE ID = " & ID)
                End If
                Return CShort(oValue)

            Case TypeCode.Int32

                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CInt(oValue) & " WHERE ID = " & ID)
                End If
                Return CInt(oValue)

            Case TypeCode.Int64
                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CLng(oValue) & " WHERE ID = " & ID)
                End If
                Return CLng(oValue)

            Case TypeCode.Single
                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CSng(oValue) & " WHERE ID = " & ID)
                End If
                Return CSng(oValue)

            Case TypeCode.Double
                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CDbl(oValue) & " WHERE ID = " & ID)
                End If
                Return CDbl(oValue)

            Case TypeCode.Decimal
                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & CDec(oValue) & " WHERE ID = " & ID)
                End If
                Return CDec(oValue)

            ' Dates are passed through WSQ, while the numeric branches above place the number
            ' directly into the statement.
            Case TypeCode.DateTime
                If IsNumeric(ID) Then
                    RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CDate(oValue)) & " WHERE ID = " & ID)
                End If
                Return CDate(oValue)

            Case TypeCode.String
                If IsNumeric(ID) Then
                    ' An empty string writes NULL but still returns "", so the field holds ""
                    ' while the column holds NULL.
                    If String.IsNullOrEmpty(CStr(oValue)) Then
                        RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE ID = " & ID)
                    Else
                        RunUpdate("UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CStr(oValue)) & " WHERE ID = " & ID)
                    End If
                End If
                Return CStr(oValue)

            ' Any other type code, such as SByte or an unsigned type, shows a message, runs no
            ' UPDATE and falls through to return the value unchanged.
            Case Else
                MsgBox("No value for " & oTypeCode & " (" & oSetting & ")")

        End Select

        ' Reached only from the Case Else branch; every other branch has already returned.
        Return oValue

    End Function

    ''' <summary>
    ''' A failed command is reported through SendSQLError and not raised, so the calling setter
    ''' still stores the new value even when the database write failed.
    ''' </summary>
    Private Sub RunUpdate(sql As String)
        ret = Common.Data.DoCommand(sql)
        If ret.ErrorFound Then SendSQLError("ClsShop setting", ret)
    End Sub

End Class
