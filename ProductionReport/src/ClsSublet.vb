''' <summary>
''' Loads the current shop's sublet settings row into three dictionaries keyed by column name.
''' CodeItemsDic holds each column's comma-separated item list, CodeTitlesDic takes titles from the
''' comma list in column 3, and AutoPrintCtDic takes counts from Crab.oClsProd.SubPrintCtList by
''' position. The row is either passed in or read from SubletSettings, and ID stays Nothing when the
''' shop has no row.
''' </summary>
Public Class ClsSublet

    Public ID As Integer?

    Public CodeItemsDic As New Dictionary(Of String, List(Of String))

    Public CodeTitlesDic As New Dictionary(Of String, String)

    Public AutoPrintCtDic As New Dictionary(Of String, Byte)


    Public Sub New(oSubDR As DataRow)
        LoadSublet(oSubDR)
    End Sub

    Public Sub New()

        ret = Data.GetSingleRow("SELECT * FROM SubletSettings WHERE ShopID = " & oClsShop.ID)

        If ret.IsNothing Then
            'Shop has yet to have a sublet created
        Else
            LoadSublet(ret.RetRow)
        End If
    End Sub

    Private Sub LoadSublet(dr As DataRow)
        CodeItemsDic.Clear()
        CodeTitlesDic.Clear()
        AutoPrintCtDic.Clear()

        Try
            ID = dr("ID")
            Dim ColTitles As List(Of String) = CStr(dr(3)).Split(",").ToList
            For i As Short = 0 To 3
                dr.Table.Columns.RemoveAt(0)
            Next

            For index As Byte = 0 To dr.ItemArray.Count - 1
                Dim name As String = dr.Table.Columns(index).ColumnName
                CodeItemsDic.Add(name, CStr(dr(index)).Split(",").ToList)

                CodeTitlesDic.Add(name, ColTitles(index))

                AutoPrintCtDic.Add(name, Crab.oClsProd.SubPrintCtList(index))
            Next

        Catch ex As Exception
            SendFatal("Load sublet class", "Ex: " & ex.Message)
        End Try
    End Sub

End Class
