''' <summary>
''' Keeps a shared in-memory cache of the current shop's ROData rows, keyed by RO number, in step
''' with the ROData table. BuildRODic loads the cache from the table: in full when S.LastRODataCheck
''' holds no date, otherwise only the rows stamped after that date. UpsertROData replaces one RO by
''' deleting its row, inserting a fresh one stamped with Now and then caching the same object. Both
''' methods write the outer ret variable, and they report failures through Email.TextSupport rather
''' than throwing.
''' </summary>
Public Class ClsRO

    ''' <summary>
    ''' Holds one entry per RO number. An entry is replaced whole, never merged field by field.
    ''' </summary>
    Public Shared RODic As New Dictionary(Of Long, ROData)

    Public Shared Sub BuildRODic()
        Try

            Dim sg As String = "SELECT * FROM ROData WHERE ShopID = " & oClsShop.ID

            ' A non-date value, such as an empty or missing check time, leaves the query as a full
            ' read of the shop's rows.
            If IsDate(S.LastRODataCheck) Then
                sg += " AND Stamp > " & WQ(S.LastRODataCheck)
            End If

            ret = Data.GetData(sg)

            If ret.ErrorFound Then
                Email.TextSupport(New ClsEmail With {.Body = "BuildRODic - Error getting data. Msg: " & ret.ErrorInfo})
            Else
                ' When the query returns nothing, the cache is left exactly as it was.
                If ret.IsNothing Then

                Else
                    With ret.RetData.Tables(0)

                        ' Cleared only on a full read once a result set has arrived; a read since
                        ' the last check updates the rows it returns and keeps the rest.
                        If Not IsDate(S.LastRODataCheck) Then RODic.Clear()
                        ' Tracks the RO numbers in this result set only. If two rows share an RO,
                        ' the first one is cached and each later one is reported and skipped.
                        Dim seen As New HashSet(Of Long)

                        With RODic
                            For Each r As DataRow In ret.RetData.Tables(0).Rows
                                If Not seen.Add(CLng(r("RO"))) Then
                                    Email.TextSupport(New ClsEmail With {.Body = "Duplicate ROData. RO: " & r("RO")})
                                Else
                                    Dim oRO As New ROData With {.RO = r("RO"),
                                                                .ROAlias = r("ROAlias").ToString,
                                                                .SubString = r("Substring").ToString,
                                                                .Code = r("Code").ToString,
                                                                .Complete = r("Complete").ToString,
                                                                .Note = r("Note").ToString,
                                                                .TempBody = r("TempBody").ToString,
                                                                .TempEst = r("TempEst").ToString,
                                                                .TempFrame = r("TempFrame").ToString,
                                                                .TempPaint = r("TempPaint").ToString,
                                                                .TempMech = r("TempMech").ToString}
                                    ' DelDate and Time stay Nothing when the column is not a date,
                                    ' for example DBNull.
                                    If IsDate(r("DelDate")) Then
                                        oRO.DelDate = CDate(r("DelDate").ToString)
                                    End If
                                    If IsDate(r("Time")) Then
                                        oRO.Time = r("Time")
                                    End If
                                    ' Item assignment adds a new RO or overwrites a cached one, so
                                    ' an incremental read replaces the ROs that changed.
                                    .Item(CLng(r("RO"))) = oRO
                                End If
                            Next
                        End With
                    End With
                End If
            End If


        Catch ex As Exception
            ' An exception partway through the loop leaves the cache partly rebuilt.
            Email.TextSupport(New ClsEmail With {.Body = "BuildRODic - EX: " & ex.Message})
        End Try
    End Sub

    Public Shared Sub UpsertROData(oData As ROData)

        ' The upsert is a delete followed by an insert, so the INSERT below writes the only row
        ' for this shop and RO.
        ret = Data.DoCommand(String.Format("DELETE ROData WHERE ShopID = {0} AND RO = {1}", oClsShop.ID, oData.RO))

        If RODic.ContainsKey(oData.RO) Then
            RODic.Remove(oData.RO)
        End If

        Dim sa As New List(Of String)
        Dim sv As New List(Of String)

        ' sa and sv are parallel lists of column names and SQL literals. A property left Nothing
        ' is omitted from the INSERT entirely.
        With oData
            sa.Add("RO") : sv.Add(.RO)
            sa.Add("ShopID") : sv.Add(oClsShop.ID)
            If .ROAlias IsNot Nothing Then sa.Add("ROAlias") : sv.Add(WQ(.ROAlias))
            If .SubString IsNot Nothing Then sa.Add("SubString") : sv.Add(WQ(.SubString))
            If .Code IsNot Nothing Then sa.Add("Code") : sv.Add(WQ(.Code))
            If .Complete IsNot Nothing Then sa.Add("Complete") : sv.Add(WQ(.Complete))
            If .Note IsNot Nothing Then sa.Add("Note") : sv.Add(WQ(.Note))
            If .TempBody IsNot Nothing Then sa.Add("TempBody") : sv.Add(WQ(.TempBody))
            If .TempFrame IsNot Nothing Then sa.Add("TempFrame") : sv.Add(WQ(.TempFrame))
            If .TempEst IsNot Nothing Then sa.Add("TempEst") : sv.Add(WQ(.TempEst))
            If .TempPaint IsNot Nothing Then sa.Add("TempPaint") : sv.Add(WQ(.TempPaint))
            If .TempMech IsNot Nothing Then sa.Add("TempMech") : sv.Add(WQ(.TempMech))
            If IsDate(.Time) Then sa.Add("Time") : sv.Add(WQ(.Time))
            If IsDate(.DelDate) Then sa.Add("DelDate") : sv.Add(WQ(.DelDate))
            ' The Stamp is always set to Now, and it is this column that BuildRODic's incremental
            ' read compares against S.LastRODataCheck.
            sa.Add("Stamp") : sv.Add(WQ(Now))
        End With

        ret = Data.DoCommand("INSERT INTO ROData(" & String.Join(",", sa.ToArray) & ") VALUES(" & String.Join(",", sv.ToArray) & ")")


        ' If the insert fails, the method returns here, before the cache is refilled and before
        ' RODataUpdate is touched.
        If ret.ErrorFound Then
            Dim oEmail As New ClsEmail
            oEmail.Body = String.Format("Upsert ROData  {0}", vbCrLf & ret.ErrorInfo & vbCrLf & ret.SQLStatement)
            Email.TextSupport(oEmail)
            Exit Sub
        End If


        ' Add cannot hit a duplicate key, because the RO was removed above. The cache keeps the
        ' caller's own object.
        RODic.Add(oData.RO, oData)

        oClsShop.RODataUpdate = Now

    End Sub

    ''' <summary>
    ''' Its properties match the columns that BuildRODic reads and that UpsertROData writes.
    ''' </summary>
    Public Class ROData
        Public Property RO As Long
        Public Property ROAlias As String
        Public Property SubString As String
        Public Property Code As String
        Public Property Complete As String
        Public Property Note As String
        Public Property TempBody As String
        Public Property TempFrame As String
        Public Property TempEst As String
        Public Property TempPaint As String
        Public Property TempMech As String
        Public Property DelDate As Date?
        Public Property Time As Date?
    End Class

    Public Class ROAndAlias
        Public RONumber As Long
        Public RO As String
    End Class

End Class
