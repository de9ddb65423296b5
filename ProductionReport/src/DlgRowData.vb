''' <summary>
''' Lists every column of one data row with its value, one line a column.
''' </summary>
Public Class DlgRowData
    Public Sub New(ByVal oRow As DataRow)
        InitializeComponent()
        grdRow.Columns.Add("Column", "Column")
        grdRow.Columns.Add("Value", "Value")
        If oRow Is Nothing Then Exit Sub
        For Each oCol As DataColumn In oRow.Table.Columns
            grdRow.Rows.Add(oCol.ColumnName, If(IsDBNull(oRow(oCol)), "", oRow(oCol).ToString))
        Next
    End Sub
End Class
