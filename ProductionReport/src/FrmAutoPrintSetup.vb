''' <summary>
''' Print All setup: the number of copies and the description of each list that Print All prints.
''' Save writes them to ProdSettings (AutoPrintCount, AutoPrintDesc) and to the loaded list.
''' </summary>
Public Class FrmAutoPrintSetup
    Private Sub FrmAutoPrintSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
        With grdAutoPrint.Columns
            .Add("Type", "List")
            .Add("Count", "Copies")
            .Add("Desc", "Description")
        End With
        grdAutoPrint.Columns("Type").ReadOnly = True
        For Each oItem In oClsProd.AutoPrintList
            grdAutoPrint.Rows.Add(oItem.Type, oItem.Count, oItem.Desc)
        Next
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim oCounts As New List(Of String), oDescs As New List(Of String)
        For i As Integer = 0 To grdAutoPrint.Rows.Count - 1
            Dim oCount As Byte
            If Not Byte.TryParse(grdAutoPrint.Rows(i).Cells("Count").Value?.ToString, oCount) Then
                MsgBox("Copies must be a number from 0 to 255.", MsgBoxStyle.Exclamation, "Print All setup")
                Me.DialogResult = DialogResult.None
                Exit Sub
            End If
            oCounts.Add(oCount.ToString)
            oDescs.Add(If(grdAutoPrint.Rows(i).Cells("Desc").Value, "").ToString.Replace(",", " "))
            oClsProd.AutoPrintList(i).Count = oCount
            oClsProd.AutoPrintList(i).Desc = oDescs(i)
        Next
        oClsProd.AutoPrintCount = String.Join(",", oCounts)
        oClsProd.AutoPrintDesc = String.Join(",", oDescs)
    End Sub
End Class
