''' <summary>
''' Holds one row of the Users table in memory and writes each property change straight back to that
''' row. The ID constructor loads the row through Data.GetSingleRow and hands it to LoadFromDataRow,
''' which fills the backing fields and derives the address list and initials. Every property setter
''' routes its value through SetdbValue, which builds an UPDATE for the named column and passes it
''' to RunUpdate, then returns the converted value for the setter to store. The database is touched
''' only while ID has a value, so an instance made with the empty constructor changes memory alone.
''' </summary>
Public Class ClsUser
    Public ShopName As String
    Public CompanyName As String
    ''' <summary>
    ''' Mirror of the comma-separated Addresses text. It is filled by LoadFromDataRow and rebuilt by
    ''' the Addresses setter.
    ''' </summary>
    Public EmailAddressList As New List(Of String)
    ''' <summary>
    ''' Public field, not a property, so assigning it never reaches the database.
    ''' </summary>
    Public ShopID As Short?
    Public ShopsList As String
    ''' <summary>
    ''' Table name used by SetdbValue when it builds each UPDATE statement.
    ''' </summary>
    ReadOnly dbName As String = "Users"
    Private oAgreement As Boolean
    Private oCompanyID As Byte?
    Private oUserName As String
    Private oUserPassword As String
    Private oLoginReset As Boolean
    Private oFirstName As String
    Private oLastName As String
    Private oInitials As String
    Private oDescription As String
    Private oID As Short?
    Private oActive As Boolean
    Private oCellPhone As String
    Private oEmail As String
    Private oEmailAddress As String
    Private oEmailSendServer As String
    Private oEmailPassword As String
    Private oEmailSSL As Boolean
    Private oEmailDisplayAs As String
    Private oEmailPort As Short?
    Private oEmailReplyTo As String
    Private oAddresses As String
    Private oVcardSent As Boolean
    Private oNote As String
    ''' <summary>
    ''' Leaves ID as Nothing, so every later property set skips the UPDATE and only stores the
    ''' value.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Loads the row whose ID equals oUserID. On a query error it shows the error dialog, and when
    ''' no row comes back it does nothing more, so both cases leave every field at its default and
    ''' ID at Nothing.
    ''' </summary>
    Public Sub New(oUserID As Short)
        ret = Data.GetSingleRow("SELECT * FROM [obroRaDB].dbo.Users WHERE ID = " & oUserID)
        If ret.ErrorFound Then
            Using ExMsgf As New DlgExMsg("ClsUser", "Loading user", ret.ErrorInfo, True, Nothing)
                ExMsgf.ShowDialog()
            End Using
            Exit Sub
        End If
        ' A missing row is not an error here. The object is simply returned empty.
        If ret.IsNothing Then
            Exit Sub
        Else
            LoadFromDataRow(ret.RetRow)
        End If
    End Sub

    ''' <summary>
    ''' Copies one Users row into the fields. Text columns use ToString, so a DBNull becomes an
    ''' empty string, and flags go through GetBool with False as the fallback.
    ''' </summary>
    Private Sub LoadFromDataRow(dr As DataRow)
        ' oID is set first, so the ID guard in SetdbValue already passes for the property
        ' assignment on the CompanyID line below.
        oID = CShort(dr("ID"))
        If Not IsDBNull(dr("ShopID")) Then ShopID = CShort(dr("ShopID"))
        ' This goes through the CompanyID property rather than the field, so it calls SetdbValue
        ' and issues an UPDATE writing the loaded value back to the same row.
        If Not IsDBNull(dr("CompanyID")) Then CompanyID = CByte(dr("CompanyID"))
        oFirstName = dr("FirstName").ToString
        oLastName = dr("LastName").ToString
        oDescription = dr("Description").ToString
        oInitials = dr("Initials").ToString
        ' User name, password and cell phone are trimmed. The name and email columns are kept as
        ' stored.
        oUserName = dr("UserName").ToString.Trim
        oUserPassword = dr("Password").ToString.Trim
        oActive = GetBool(dr("Active"), False)
        oAgreement = GetBool(dr("Agreement"), False)
        oLoginReset = GetBool(dr("LoginReset"), False)
        oCellPhone = dr("CellPhone").ToString.Trim
        oEmail = dr("Email").ToString
        oEmailPassword = dr("EmailPassword").ToString
        oEmailReplyTo = dr("EmailReplyTo").ToString
        oEmailDisplayAs = dr("EmailDisplayAs").ToString
        oEmailSSL = GetBool(dr("EmailSSL"), False)
        oEmailSendServer = dr("EmailSendServer").ToString
        ' Keeps the port only when the column holds a number. For example, 587 becomes 587, while
        ' DBNull or text leaves oEmailPort as Nothing.
        oEmailPort = If(IsNumeric(dr("EmailPort")), dr("EmailPort"), Nothing)
        oAddresses = dr("Addresses").ToString
        oNote = dr("Note").ToString
        ShopsList = dr("ShopsList").ToString
        ' When the column is not numeric, oVcardSent keeps its default of False.
        If IsNumeric(dr("VcardSent")) Then oVcardSent = CBool(dr("VcardSent"))

        ' Splits on commas without trimming, so "a, b" yields "a" and " b" with a leading space.
        ' Empty entries and duplicates are kept.
        If Not String.IsNullOrEmpty(oAddresses) Then
            EmailAddressList.AddRange(oAddresses.Split(","c))
        End If

        ' In VB, comparing a string to Nothing is also true for "", which covers a DBNull Initials
        ' column after ToString.
        If oInitials = Nothing Then
            If Not String.IsNullOrEmpty(oFirstName) And
           Not String.IsNullOrEmpty(oLastName) Then
                ' Builds the initials from the first letter of each name, upper-cased. For
                ' example, "ann" and "ng" give "AN". If either name is empty, the initials stay
                ' empty.
                oInitials = oFirstName.Substring(0, 1).ToUpper & oLastName.Substring(0, 1).ToUpper
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each setter below stores what SetdbValue returns, not the raw value, so the field matches
    ''' the converted value sent to the column.
    ''' </summary>
    Public Property Agreement As Boolean
        Set(value As Boolean)
            oAgreement = CBool(SetdbValue("Agreement", value))
        End Set
        Get
            Return oAgreement
        End Get
    End Property
    Public Property CompanyID As Byte?
        Set(value As Byte?)
            oCompanyID = SetdbValue("CompanyID", value)
        End Set
        Get
            Return oCompanyID
        End Get
    End Property

    Public Property UserName As String
        Set(value As String)
            oUserName = SetdbValue("UserName", value)
        End Set
        Get
            Return oUserName
        End Get
    End Property

    Public Property UserPassword As String
        Set(value As String)
            oUserPassword = SetdbValue("Password", value)
        End Set
        Get
            Return oUserPassword
        End Get
    End Property

    Public Property LoginReset As Boolean
        Set(value As Boolean)
            oLoginReset = CBool(SetdbValue("LoginReset", value))
        End Set
        Get
            Return oLoginReset
        End Get
    End Property


    Public Property FirstName As String
        Set(value As String)
            oFirstName = SetdbValue("FirstName", value)
        End Set
        Get
            Return oFirstName
        End Get
    End Property

    Public Property LastName As String
        Set(value As String)
            oLastName = SetdbValue("LastName", value)
        End Set
        Get
            Return oLastName
        End Get
    End Property

    Public Property Initials As String
        Set(value As String)
            oInitials = SetdbValue("Initials", value)
        End Set
        Get
            Return oInitials
        End Get
    End Property

    Public Property Description As String
        Set(value As String)
            oDescription = CStr(SetdbValue("Description", value))
        End Set
        Get
            Return oDescription
        End Get
    End Property

    ''' <summary>
    ''' Read-only. It is set only by LoadFromDataRow, and SetdbValue's decision whether to write to
    ''' the database depends on it.
    ''' </summary>
    Public ReadOnly Property ID As Short?
        Get
            Return oID
        End Get
    End Property

    Public Property Active As Boolean
        Set(value As Boolean)
            oActive = CBool(SetdbValue("Active", value))
        End Set
        Get
            Return oActive
        End Get
    End Property

    Public Property CellPhone As String
        Set(value As String)
            oCellPhone = SetdbValue("CellPhone", value)
        End Set
        Get
            Return oCellPhone
        End Get
    End Property

    Public Property Email As String
        Set(value As String)
            oEmail = SetdbValue("Email", value)
        End Set
        Get
            Return oEmail
        End Get
    End Property

    ''' <summary>
    ''' Shares the Email column and the oEmail field with the Email property, so setting either one
    ''' changes both.
    ''' </summary>
    Public Property EmailAddress As String
        Set(value As String)
            oEmail = SetdbValue("Email", value)
        End Set
        Get
            Return oEmail
        End Get
    End Property


    Public Property EmailSendServer As String
        Set(value As String)
            oEmailSendServer = SetdbValue("EmailSendServer", value)
        End Set
        Get
            Return oEmailSendServer
        End Get
    End Property

    Public Property EmailPassword As String
        Set(value As String)
            oEmailPassword = SetdbValue("EmailPassword", value)
        End Set
        Get
            Return oEmailPassword
        End Get
    End Property

    Public Property EmailSSL As Boolean
        Set(value As Boolean)
            oEmailSSL = CBool(SetdbValue("EmailSSL", value))
        End Set
        Get
            Return oEmailSSL
        End Get
    End Property

    Public Property EmailDisplayAs As String
        Set(value As String)
            oEmailDisplayAs = SetdbValue("EmailDisplayAs", value)
        End Set
        Get
            Return oEmailDisplayAs
        End Get
    End Property

    Public Property EmailPort As Short?
        Set(value As Short?)
            oEmailPort = SetdbValue("EmailPort", value)
        End Set
        Get
            Return oEmailPort
        End Get
    End Property

    Public Property EmailReplyTo As String
        Set(value As String)
            oEmailReplyTo = SetdbValue("EmailReplyTo", value)
        End Set
        Get
            Return oEmailReplyTo
        End Get
    End Property

    ''' <summary>
    ''' After writing the column, the setter rebuilds EmailAddressList from the stored text, so the
    ''' list and the string stay in step.
    ''' </summary>
    Public Property Addresses As String
        Set(value As String)
            oAddresses = SetdbValue("Addresses", value)
            ' Clearing first stops repeated sets from appending to the old entries. An empty or
            ' Nothing value leaves the list empty.
            EmailAddressList.Clear()
            If String.IsNullOrEmpty(oAddresses) = False Then
                EmailAddressList.AddRange(oAddresses.Split(","c))
            End If

        End Set
        Get
            Return oAddresses
        End Get
    End Property

    Public Property VcardSent As Boolean
        Set(value As Boolean)
            oVcardSent = CBool(SetdbValue("VcardSent", value))
        End Set
        Get
            Return oVcardSent
        End Get
    End Property


    Public Property Note As String
        Set(value As String)
            oNote = SetdbValue("Note", value)
        End Set
        Get
            Return oNote
        End Get
    End Property
    ''' <summary>
    ''' Chooses the SQL literal by the runtime type code of oValue, runs the UPDATE only when ID has
    ''' a value, and returns oValue converted to that type. A boxed Nullable with a value arrives as
    ''' its underlying type, for example a Short? of 5 takes the Int16 branch, while a Nullable
    ''' without a value arrives as Nothing.
    ''' </summary>
    Private Function SetdbValue(oSetting As String, oValue As Object)

        Dim otype As String
        ' A Nothing argument has no type to inspect, so it maps to TypeCode.Empty and takes the
        ' NULL branch.
        otype = If(oValue Is Nothing, TypeCode.Empty, System.Type.GetTypeCode(oValue.GetType()))
        Select Case otype
            ' Writes NULL to the column and returns Nothing to the setter.
            Case TypeCode.Empty, TypeCode.DBNull
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE ID = " & ID)
                End If
                Return Nothing
            ' Boolean and DateTime values go through WSQ, while numeric and Char values are
            ' appended with CStr directly.
            Case TypeCode.Boolean
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CBool(oValue)) & " WHERE ID = " & ID)
                End If
                Return CBool(oValue)
            Case TypeCode.Char
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CStr(CChar(oValue)) & " WHERE ID = " & ID)
                End If
                Return CChar(oValue)
            Case TypeCode.Byte
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CStr(CByte(oValue)) & " WHERE ID = " & ID)
                End If
                Return CByte(oValue)
            Case TypeCode.Int16
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CStr(CShort(oValue)) & " WHERE ID = " & ID)
                End If
                Return CShort(oValue)
            Case TypeCode.Int32
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CStr(CInt(oValue)) & " WHERE ID = " & ID)
                End If
                Return CInt(oValue)
            Case TypeCode.Int64
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CStr(CLng(oValue)) & " WHERE ID = " & ID)
                End If
                Return CLng(oValue)
            Case TypeCode.Single
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CStr(CSng(oValue)) & " WHERE ID = " & ID)
                End If
                Return CSng(oValue)
            Case TypeCode.Double
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CStr(CDbl(oValue)) & " WHERE ID = " & ID)
                End If
                Return CDbl(oValue)
            Case TypeCode.Decimal
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & CStr(CDec(oValue)) & " WHERE ID = " & ID)
                End If
                Return CDec(oValue)
            Case TypeCode.DateTime
                If IsNumeric(ID) Then
                    RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CDate(oValue)) & " WHERE ID = " & ID)

                End If
                Return CDate(oValue)
            Case TypeCode.String
                If IsNumeric(ID) Then
                    ' An empty string is stored as NULL, but "" is still returned, so the field
                    ' holds "" while the column holds NULL.
                    If String.IsNullOrEmpty(CStr(oValue)) Then
                        RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = NULL WHERE ID = " & ID)
                    Else
                        RunUpdate("Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = " & WSQ(CStr(oValue)) & " WHERE ID = " & ID)
                    End If
                End If
                Return CStr(oValue)
            ' Any other type code shows a message box, writes nothing and returns the value
            ' unchanged to the setter.
            Case Else
                MsgBox("No value for " & otype & " (" & oSetting & ")")
                Return oValue
        End Select

    End Function

    ''' <summary>
    ''' Runs one UPDATE and reports any error through SendSQLError. It does not stop the setter,
    ''' which stores the value in memory even when the write failed.
    ''' </summary>
    Private Sub RunUpdate(sql As String)
        ret = Data.DoCommand(sql)
        If ret.ErrorFound Then SendSQLError("ClsUser setting", ret)
    End Sub

End Class
