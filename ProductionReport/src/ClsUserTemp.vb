''' <summary>
''' Loads one row of the UserTemp table by its ID and exposes the columns as properties that write
''' back to that row as soon as they are set. Each setter passes the new value to SetdbValue, which
''' branches on the value's runtime type, calls SetdbParam to run a parameterized UPDATE of that
''' single column, and returns the value to keep in the private field. Writes happen only after ID
''' holds a value, which the constructor assigns last, so loading the row does not write it back.
''' Shops, ShopID and CompanyID are plain fields that this class never saves.
''' </summary>
Public Class ClsUserTemp
#Region "Private vars"
    Private oCompany As String
    Private oShop As String
    Private oFirstName As String
    Private oLastName As String
    Private oDescription As String
    Private oCellPhone As String
    Private oEmail As String
    Private oUserID As String
#End Region
    ''' <summary>
    ''' This is the table named in the UPDATE that SetdbParam builds.
    ''' </summary>
    Private ReadOnly dbName As String = "UserTemp"

    ''' <summary>
    ''' ID stays Nothing until the constructor finds the row. While it is Nothing, IsNumeric(ID) is
    ''' False and the setters change only the in-memory field.
    ''' </summary>
    Public ID As Integer?
    Public ShopID As Short?
    Public CompanyID As Byte?
    Public Shops As String

    Public Sub New(ByVal TempID As Integer)
        ' TempID is an Integer, so the text joined into the SQL can only be a number.
        Common.ret = Common.Data.GetSingleRow("SELECT * FROM UserTemp WHERE ID = " & TempID)

        ' IsNothing is also True when the query failed, so a database error clears UIDTemp just as
        ' a missing row does.
        If Common.ret.IsNothing Then
            MsgBox("Invalid user temp value " & Common.WB(TempID) & vbCrLf & "Temp ID removed.")
            Common.oReg.UIDTemp = Nothing
            Exit Sub
        End If

        Dim oRow As DataRow

        oRow = Common.ret.RetRow

        oCompany = oRow("Company").ToString()
        ' NULL columns leave the nullable fields as Nothing instead of failing the conversion.
        If Not IsDBNull(oRow("ShopID")) Then ShopID = CType(oRow("ShopID"), Short)
        If Not IsDBNull(oRow("CompanyID")) Then CompanyID = CType(oRow("CompanyID"), Byte)
        ' Shop is assigned through its property setter. Because ID is still Nothing at this point,
        ' the setter stores the value without issuing an UPDATE.
        Shop = oRow("Shop").ToString()
        Shops = oRow("Shops").ToString()
        oFirstName = oRow("FirstName").ToString()
        oLastName = oRow("LastName").ToString()
        oDescription = oRow("Description").ToString()
        oCellPhone = oRow("CellPhone").ToString()
        oEmail = oRow("Email").ToString()
        oUserID = oRow("UserID").ToString()

        ' ID is assigned last, so the property assignments above never write back to the database.
        ID = DirectCast(oRow("ID"), Integer?)

    End Sub
#Region "Properties"
    Public Property Company As String
        Get
            Return oCompany
        End Get
        Set(ByVal value As String)
            ' SetdbValue saves the value to the database first, when ID is set; the field then
            ' receives whatever SetdbValue returns.
            oCompany = CType(SetdbValue("Company", value), String)
        End Set
    End Property
    Public Property Shop As String
        Get
            Return oShop
        End Get
        Set(ByVal value As String)
            oShop = CType(SetdbValue("Shop", value), String)
        End Set
    End Property
    Public Property FirstName As String
        Get
            Return oFirstName
        End Get
        Set(ByVal value As String)
            oFirstName = CType(SetdbValue("FirstName", value), String)
        End Set
    End Property
    Public Property LastName As String
        Get
            Return oLastName
        End Get
        Set(ByVal value As String)
            oLastName = CType(SetdbValue("LastName", value), String)
        End Set
    End Property
    Public Property Description As String
        Get
            Return oDescription
        End Get
        Set(ByVal value As String)
            oDescription = CType(SetdbValue("Description", value), String)
        End Set
    End Property
    Public Property CellPhone As String
        Get
            Return oCellPhone
        End Get
        Set(ByVal value As String)
            oCellPhone = CType(SetdbValue("CellPhone", value), String)
        End Set
    End Property
    Public Property Email As String
        Get
            Return oEmail
        End Get
        Set(ByVal value As String)
            oEmail = CType(SetdbValue("Email", value), String)
        End Set
    End Property
    Public Property UserID As String
        Get
            Return oUserID
        End Get
        Set(ByVal value As String)
            oUserID = CType(SetdbValue("UserID", value), String)
        End Set
    End Property
#End Region

    Private Function SetdbValue(ByVal oSetting As String, ByVal oValue As Object) As Object

        ' A Nothing value has no type, so it gets code 0, which is TypeCode.Empty and selects the
        ' clearing branch.
        Dim oType As Byte = If(oValue Is Nothing, 0, CType(System.Type.GetTypeCode(oValue.GetType()), Byte))

        Select Case CStr(oType)
            Case TypeCode.Empty, TypeCode.DBNull
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, Nothing)
                End If
                Return Nothing
            Case TypeCode.Boolean
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Boolean))
                End If
                Return CType(oValue, Boolean)
            Case TypeCode.Char
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CStr(CType(oValue, Char)))
                End If
                Return CType(oValue, Char)
            Case TypeCode.Byte
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Byte))
                End If
                Return CType(oValue, Byte)
            Case TypeCode.Int16
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Short))
                End If
                Return CType(oValue, Int16)
            Case TypeCode.Int32
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Integer))
                End If
                Return CType(oValue, Integer)
            Case TypeCode.Int64
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Long))
                End If
                Return CType(oValue, Long)
            Case TypeCode.Single
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Single))
                End If
                Return CType(oValue, Single)
            Case TypeCode.Double
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Double))
                End If
                Return CType(oValue, Double)
            Case TypeCode.Decimal
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Decimal))
                End If
                Return CType(oValue, Decimal)
            Case TypeCode.DateTime
                If IsNumeric(ID) Then
                    ret = SetdbParam(oSetting, CType(oValue, Date))
                End If
                Return CType(oValue, Date)
            Case TypeCode.String
                If IsNumeric(ID) Then
                    ' An empty string writes NULL to the column but still returns "", so the field
                    ' and the database then differ.
                    If String.IsNullOrEmpty(CType(oValue, String)) Then
                        ret = SetdbParam(oSetting, Nothing)
                    Else
                        ret = SetdbParam(oSetting, CType(oValue, String))
                    End If
                End If
                Return CType(oValue, String)
            Case Else
                ' A value of any other type is shown in a message box, never written to the
                ' database, and returned unchanged.
                MsgBox("No value for " & oType & " (" & oSetting & ")")
                Return oValue
        End Select
    End Function

    ''' <summary>
    ''' Errors are caught and returned in the result rather than thrown; the setters store that
    ''' result in ret without checking it.
    ''' </summary>
    Private Function SetdbParam(ByVal oSetting As String, ByVal oValue As Object) As CLS_Data.StuResult
        Dim tmpGD As New CLS_Data.StuResult
        ' The column name is joined into the statement text, while the value and the ID go in as
        ' parameters.
        tmpGD.SQLStatement = "Use [obroRaDB] UPDATE " & dbName & " SET " & oSetting & " = @Value WHERE ID = @ID"
        Try
            Using Conn As New SqlClient.SqlConnection(CType(S.ConnString, String))
                Using cmd As New SqlClient.SqlCommand(tmpGD.SQLStatement, Conn)
                    ' Nothing is mapped to DBNull because ADO.NET treats a parameter whose value
                    ' is Nothing as missing rather than as NULL.
                    cmd.Parameters.AddWithValue("@Value", If(oValue, DBNull.Value))
                    ' ID.Value is safe to read here because every caller in SetdbValue checks
                    ' IsNumeric(ID) first.
                    cmd.Parameters.AddWithValue("@ID", ID.Value)
                    Conn.Open()
                    ' A count of "0" means no UserTemp row has this ID; this is not flagged as an
                    ' error.
                    tmpGD.Ret = CStr(cmd.ExecuteNonQuery())
                End Using
            End Using
        Catch ex As Exception
            tmpGD.ErrorFound = True
            tmpGD.ErrorInfo = ex.Message
        End Try
        Return tmpGD
    End Function
End Class
