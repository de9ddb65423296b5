''' <summary>
''' Sales summary of the production list: for each writer the number of ROs, their RO hours and
''' sales, and the average sale, with a total line.
''' </summary>
Public Class FrmSummary
    Public Sub New(ByVal oDT As DataTable)
        InitializeComponent()
        With grdSummary.Columns
            .Add("Writer", "Writer")
            .Add("ROs", "ROs")
            .Add("Hours", "RO Hours")
            .Add("Sales", "Sales $")
            .Add("Average", "Average $")
        End With
        ' A null Estimator is grouped under an empty name, which sorts first and is shown as
        ' "(none)".
        Dim oGroups = From row In oDT.AsEnumerable
                      Group row By Writer = If(IsDBNull(row("Estimator")), "", row("Estimator").ToString) Into Rows = Group
                      Order By Writer
        Dim tCount As Integer, tHours, tSales As Double
        For Each g In oGroups
            Dim oHours As Double = g.Rows.Sum(Function(r) Val(r("RO Hours").ToString))
            ' Dollar signs and commas are stripped first because Val stops at them, so "$1,250"
            ' would read as 0 instead of 1250.
            Dim oSales As Double = g.Rows.Sum(Function(r) Val(r("Sales $").ToString.Replace("$", "").Replace(",", "")))
            AddLine(If(g.Writer = "", "(none)", g.Writer), g.Rows.Count, oHours, oSales)
            tCount += g.Rows.Count
            tHours += oHours
            tSales += oSales
        Next
        ' The total line is added after every writer line, so it is the last row and is bolded by
        ' that index.
        AddLine("Total", tCount, tHours, tSales)
        grdSummary.Rows(grdSummary.Rows.Count - 1).DefaultCellStyle.Font = New Font(grdSummary.Font, FontStyle.Bold)
    End Sub

    Private Sub AddLine(oName As String, oCount As Integer, oHours As Double, oSales As Double)
        ' The average is sales divided by RO count, so $5,000 over 4 ROs shows $1,250. A zero
        ' count shows $0 instead of dividing by zero.
        grdSummary.Rows.Add(oName, oCount, FormatNumber(oHours, 1), FormatCurrency(oSales, 0), FormatCurrency(If(oCount = 0, 0, oSales / oCount), 0))
    End Sub

    Private Sub FrmSummary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
    End Sub
End Class
