Imports System.Data.SqlClient

''' <summary>
''' The ShopPrograms row of the current shop for this program: its trial start, sign-up and expiry
''' dates, whether it is active, and its monthly amount. A shop without a row gets one, active, at
''' the program's amount, with no dates, so that its trial starts. Setting a date saves it.
''' </summary>
Public Class ClsShopProg
    Public ReadOnly ID As Integer
    Public oStartDate, oSignUpDate, oExpireDate As Object
    Private ReadOnly oActive As Boolean
    Private ReadOnly oAmount As Double

    Public Sub New()
        ' The lookup key is the current shop's ID and the current program's ID, so both must be
        ' set before this constructor runs; a failed query throws out of it.
        Dim oKey As New Dictionary(Of String, Object) From {{"@ShopID", oClsShop.ID}, {"@ProgID", oClSeShopProgram.ID}}
        Dim oDT As DataTable = Data.GetParamData("SELECT * FROM ShopPrograms WHERE ShopID = @ShopID AND ProgID = @ProgID", oKey)
        ' A missing row is inserted as active, with the program's amount, StartUps 0 and no dates.
        ' The same batch then selects it again, so oDT holds the new row.
        If oDT.Rows.Count = 0 Then
            oKey.Add("@Amount", oClSeShopProgram.Amount)
            oDT = Data.GetParamData("INSERT INTO ShopPrograms (ShopID, ProgID, Active, Amount, StartUps) VALUES (@ShopID, @ProgID, 1, @Amount, 0); " &
                        "SELECT * FROM ShopPrograms WHERE ShopID = @ShopID AND ProgID = @ProgID", oKey)
        End If
        With oDT.Rows(0)
            ID = .Item("ID")
            oActive = GetBool(.Item("Active"), True)
            ' A NULL Amount reads as 0.
            oAmount = If(IsDBNull(.Item("Amount")), 0, CDbl(.Item("Amount")))
            ' A NULL or non-date value becomes Nothing, so a new row reports no start, sign-up or
            ' expire date.
            oStartDate = ToDate(.Item("StartDate"))
            oSignUpDate = ToDate(.Item("SignUpDate"))
            oExpireDate = ToDate(.Item("ExpireDate"))
        End With
    End Sub

    Public ReadOnly Property Active As Boolean
        Get
            Return oActive
        End Get
    End Property

    Public ReadOnly Property Amount As Double
        Get
            Return oAmount
        End Get
    End Property

    Public Property StartDate As Date?
        Get
            Return oStartDate
        End Get
        Set(value As Date?)
            ' The value is saved to the database first; the field then takes the value SaveDate
            ' returns.
            oStartDate = SaveDate("StartDate", value)
        End Set
    End Property

    Public Property SignUpDate As Date?
        Get
            Return oSignUpDate
        End Get
        Set(value As Date?)
            oSignUpDate = SaveDate("SignUpDate", value)
        End Set
    End Property

    Public Property ExpireDate As Date?
        Get
            Return oExpireDate
        End Get
        Set(value As Date?)
            oExpireDate = SaveDate("ExpireDate", value)
        End Set
    End Property

    Private Shared Function ToDate(oValue As Object) As Date?
        If IsDBNull(oValue) OrElse Not IsDate(oValue) Then Return Nothing
        Return CDate(oValue)
    End Function

    Private Function SaveDate(oColumn As String, oValue As Date?) As Date?
        ' Only a column name that the setters pass is placed into the text; the value and the row
        ' ID go in as parameters.
        Using cmd As New SqlCommand("UPDATE ShopPrograms SET " & oColumn & " = @Value WHERE ID = @ID")
            ' Nothing is sent as DBNull, which clears the column.
            cmd.Parameters.AddWithValue("@Value", If(oValue.HasValue, CObj(oValue.Value), DBNull.Value))
            cmd.Parameters.AddWithValue("@ID", ID)
            ' UpsertCommand opens its own connection. On failure it shows the message and returns
            ' False, and that result is not checked here.
            Data.UpsertCommand(cmd)
        End Using
        Return oValue
    End Function
End Class
