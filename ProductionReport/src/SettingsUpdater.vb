''' <summary>
''' Writes one column of a ProdSettings row chosen by ID: UpdateSetting checks the column name,
''' builds an UPDATE statement with the value rendered by FormatValueForSQL, and runs it through
''' Common.Data.DoCommand. Any exception along the way, including a rejected column name, is caught
''' and its message emailed rather than passed to the caller.
''' </summary>
Public Class SettingsUpdater
    Private Const TABLE_NAME As String = "ProdSettings"

    Public Sub UpdateSetting(id As Short?, columnName As String, value As Object)
        ' A null id does nothing, and no email is sent, because this return comes before the Try.
        If Not id.HasValue Then Return

        Try
            If Not IsColumnName(columnName) Then
                Throw New ArgumentException("Invalid column name.", NameOf(columnName))
            End If

            Dim sql As String

            ' Nothing becomes SQL NULL here, since FormatValueForSQL calls value.GetType() and
            ' would fail on Nothing.
            If value Is Nothing Then
                sql = $"UPDATE {TABLE_NAME} SET {columnName} = NULL WHERE ID = {id}"
            Else
                sql = $"UPDATE {TABLE_NAME} SET {columnName} = {FormatValueForSQL(value)} WHERE ID = {id}"
            End If

            Common.Data.DoCommand(sql)
        Catch ex As Exception
            Dim mail As New ClsEmail
            mail.Body = $"Database update failed for {columnName}: {ex.Message}"
            Email.TextSupport(mail)
        End Try
    End Sub

    Private Function FormatValueForSQL(value As Object) As String
        Select Case Type.GetTypeCode(value.GetType())
            Case TypeCode.String
                Return Common.WQ(CStr(value))
            Case TypeCode.Boolean
                Return Common.WQ(CBool(value))
            Case TypeCode.DateTime
                Return Common.WQ(CDate(value))
            Case TypeCode.SByte, TypeCode.Byte, TypeCode.Int16, TypeCode.UInt16,
                 TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64,
                 TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                Return value.ToString()
            Case TypeCode.Empty, TypeCode.DBNull
                Return "NULL"
            Case Else
                Return Common.WQ(value.ToString())
        End Select
    End Function

    Private Function IsColumnName(columnName As String) As Boolean
        If String.IsNullOrEmpty(columnName) Then Return False
        ' Names must not start with a digit and may hold only letters, digits and underscores, so
        ' "Shift_2" passes while "2Shift" and "Shift-2" fail.
        If Char.IsDigit(columnName(0)) Then Return False
        For Each c As Char In columnName
            If Not (Char.IsLetterOrDigit(c) OrElse c = "_"c) Then Return False
        Next
        Return True
    End Function
End Class
