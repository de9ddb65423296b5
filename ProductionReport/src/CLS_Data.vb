''' <summary>
''' Runs SQL text against SQL Server and reports the outcome through the StuResult structure rather
''' than by throwing. Each call builds its own connection from S.ConnString, so calls share no
''' connection state. StuResult carries the SQL that was run, ErrorFound and ErrorInfo on failure,
''' and IsNothing for an empty result, so callers check those flags before reading RetData, RetRow,
''' Ret or Img. Two parameterized entry points handle errors differently: UpsertCommand shows a
''' message box and returns False, while GetParamData lets exceptions reach its caller.
''' </summary>
Public Class CLS_Data
    Public Structure StuResult
        Public ErrorFound As Boolean
        Public ErrorInfo As String
        Public Ret As String
        Public RetData As DataSet
        Public RetRow As DataRow
        Public SQLStatement As String
        Public IsNothing As Boolean
        Public Img() As Byte
    End Structure

    Public Function GetData(ByVal SQL As String) As StuResult
        Dim retCLS As StuResult
        Dim tmpGD As New StuResult

        tmpGD.SQLStatement = SQL
        Try
            Dim cmd As New SqlClient.SqlDataAdapter(SQL, CType(S.ConnString, String))
            ' A CommandTimeout of 0 means ADO.NET waits indefinitely, so a long report query is
            ' never cut off.
            cmd.SelectCommand.CommandTimeout = 0
            tmpGD.RetData = New DataSet

            cmd.Fill(tmpGD.RetData)

            ' IsNothing is set when no table came back or when the only table has no rows; a batch
            ' returning several tables is never flagged, even if all of them are empty.
            If tmpGD.RetData.Tables.Count = 0 Then
                tmpGD.IsNothing = True
            Else
                If tmpGD.RetData.Tables.Count = 1 Then
                    If tmpGD.RetData.Tables(0).Rows.Count = 0 Then
                        tmpGD.IsNothing = True
                    End If
                End If
            End If

            retCLS = tmpGD
        Catch ex As Exception
            tmpGD.ErrorFound = True
            tmpGD.ErrorInfo = ex.Message

            retCLS = tmpGD
        End Try

        Return retCLS

    End Function
    Public Function GetSingleRow(ByVal SQL As String) As StuResult
        Dim retCLS As StuResult
        Dim tmpGD As New StuResult

        tmpGD.SQLStatement = SQL
        Try
            Dim cmd As New SqlClient.SqlDataAdapter(SQL, CType(S.ConnString, String))
            cmd.SelectCommand.CommandTimeout = 0
            tmpGD.RetData = New DataSet

            cmd.Fill(tmpGD.RetData)

            ' If the SQL returns no table at all, Tables(0) throws, and the Catch reports both
            ' ErrorFound and IsNothing.
            If tmpGD.RetData.Tables(0).Rows.Count > 0 Then
                tmpGD.RetRow = tmpGD.RetData.Tables(0).Rows(0)
            Else
                tmpGD.IsNothing = True
            End If

            retCLS = tmpGD
        Catch ex As Exception
            tmpGD.ErrorFound = True
            tmpGD.ErrorInfo = ex.Message
            tmpGD.IsNothing = True

            retCLS = tmpGD
        End Try

        Return retCLS

    End Function
    Public Function GetSingleValue(ByVal SQL As String) As StuResult
        Dim retCLS As StuResult
        Dim tmpGD As New StuResult
        Dim bOpenned As Boolean = False
        tmpGD.SQLStatement = SQL

        Dim Conn As New SqlClient.SqlConnection()
        Try
            Conn.ConnectionString = CType(S.ConnString, String)
            Conn.Open()
            bOpenned = True

            Dim cmd As New SqlClient.SqlCommand(SQL, Conn)
            ' ExecuteScalar reads the first column of the first row. It returns Nothing when there
            ' are no rows and DBNull when that cell is NULL.
            Dim ret As Object = cmd.ExecuteScalar()
            If Microsoft.VisualBasic.IsDBNull(ret) Then
                ' A NULL cell gives Ret as an empty string, while no rows leaves Ret as Nothing;
                ' IsNothing is True in both cases.
                tmpGD.Ret = ""
                tmpGD.IsNothing = True
            ElseIf ret Is Nothing Then
                tmpGD.IsNothing = True
            Else
                ' CType converts numbers and dates to their text form, so a count of 42 comes back
                ' as "42".
                tmpGD.Ret = CType(ret, String)
            End If
            Conn.Close()

            retCLS = tmpGD
        Catch ex As Exception
            If bOpenned Then Conn.Close()
            tmpGD.ErrorFound = True
            tmpGD.ErrorInfo = ex.Message

            retCLS = tmpGD
        End Try

        Return retCLS
    End Function
    Public Function GetSingleArray(ByVal SQL As String) As StuResult
        Dim retCLS As StuResult
        Dim tmpGD As New StuResult
        Dim bOpenned As Boolean = False
        tmpGD.SQLStatement = SQL

        Dim Conn As New SqlClient.SqlConnection()
        Try
            Conn.ConnectionString = CType(S.ConnString, String)
            Conn.Open()
            bOpenned = True

            Dim cmd As New SqlClient.SqlCommand(SQL, Conn)
            Dim ret As Object = cmd.ExecuteScalar()
            If Microsoft.VisualBasic.IsDBNull(ret) Then
                ' In the NULL case, Ret is set to an empty string while Img stays Nothing, so
                ' callers should test IsNothing rather than Img.
                tmpGD.Ret = ""
                tmpGD.IsNothing = True
            ElseIf ret Is Nothing Then
                tmpGD.IsNothing = True
            Else
                tmpGD.Img = CType(ret, Byte())
            End If
            Conn.Close()

            retCLS = tmpGD
        Catch ex As Exception
            If bOpenned Then Conn.Close()
            tmpGD.ErrorFound = True
            tmpGD.ErrorInfo = ex.Message

            retCLS = tmpGD
        End Try

        Return retCLS
    End Function
    Public Function DoCommand(ByVal SQL As String) As StuResult
        Dim retCLS As StuResult
        Dim tmpGD As New StuResult
        Dim bOpenned As Boolean = False

        tmpGD.SQLStatement = SQL

        Dim Conn As New SqlClient.SqlConnection()
        Try
            Conn.ConnectionString = CType(S.ConnString, String)
            Conn.Open()
            bOpenned = True

            Dim cmd As New SqlClient.SqlCommand(SQL, Conn)
            ' Ret holds the affected-row count as text, for example "0" when an UPDATE matched no
            ' rows.
            tmpGD.Ret = CStr(cmd.ExecuteNonQuery())

            Conn.Close()

            retCLS = tmpGD
        Catch ex As Exception
            If bOpenned Then Conn.Close()
            tmpGD.ErrorFound = True
            tmpGD.ErrorInfo = ex.Message

            retCLS = tmpGD
        End Try

        Return retCLS
    End Function
    Public Function UpsertCommand(cmd As SqlClient.SqlCommand) As Boolean

        Dim Conn As New SqlClient.SqlConnection() With {
        .ConnectionString = CType(S.ConnString, String)
    }

        ' The caller supplies the SQL text and parameters; any connection already set on cmd is
        ' replaced by a new one.
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conn

        Try
            Conn.Open()
            cmd.ExecuteNonQuery()

            Return True
        Catch e As Exception
            MsgBox(e.Message)
            Return False
        Finally
            ' Finally runs on both the success and the failure path, so the connection is released
            ' even after an error.
            Conn.Close()
            Conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs a query whose values go in as parameters (name to value) and returns its first
    ''' result table; a failure throws to the caller.
    ''' </summary>
    Public Function GetParamData(ByVal SQL As String, ByVal oParams As Dictionary(Of String, Object)) As DataTable
        Dim oDT As New DataTable
        Using Conn As New SqlClient.SqlConnection(CType(S.ConnString, String)), cmd As New SqlClient.SqlCommand(SQL, Conn)
            ' Each key must match a placeholder in the SQL, such as "@ID". AddWithValue infers the
            ' SQL type from the runtime type of the value.
            For Each p In oParams
                cmd.Parameters.AddWithValue(p.Key, p.Value)
            Next
            Using da As New SqlClient.SqlDataAdapter(cmd)
                ' Fill opens the closed connection and closes it again, so the code never calls
                ' Open explicitly.
                da.Fill(oDT)
            End Using
        End Using
        Return oDT
    End Function

End Class
