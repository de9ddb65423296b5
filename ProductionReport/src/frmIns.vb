''' <summary>
''' Builds a per-insurance-company summary from the rows of Crab.oDt for the names passed in, shows
''' it in grdMain, and widens the form to list that company's repair orders when one summary row is
''' selected. The constructor totals each company into a DataTable, copies its rows into grdMain by
''' position, and then sizes and centres the form. A mouse-up leaving exactly one row selected calls
''' LoadDetails, which rescans Crab.oDt using the selected Company cell. The close-details button
''' and any other selection return the form to the narrow layout, and printing hides the two buttons
''' while PrintForm1 prints.
''' </summary>
Public Class frmIns
    Sub New(oInsList As List(Of String))

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.AppIcon

        '* Create table to hold insurance summary
        Dim oSummaryDt As New DataTable
        ' The column order here matters: grdMain later receives each row's ItemArray by position,
        ' so its columns must follow Name, Qty, Amount, AverageDays, AverageAmount, Days.
        Dim oCol0 As New DataColumn("Name", Type.GetType("System.String"))
        Dim oCol1 As New DataColumn("Qty", Type.GetType("System.Int32"))
        Dim oCol2 As New DataColumn("Amount", Type.GetType("System.Decimal"))
        Dim oCol3 As New DataColumn("AverageDays", Type.GetType("System.Decimal"))
        Dim oCol4 As New DataColumn("AverageAmount", Type.GetType("System.Decimal"))
        Dim oCol5 As New DataColumn("Days", Type.GetType("System.Decimal"))

        oSummaryDt.Columns.Add(oCol0)
        oSummaryDt.Columns.Add(oCol1)
        oSummaryDt.Columns.Add(oCol2)
        oSummaryDt.Columns.Add(oCol3)
        oSummaryDt.Columns.Add(oCol4)
        oSummaryDt.Columns.Add(oCol5)

        '* Sum up amount for each shop
        Dim iQty As Short
        Dim dAmt As Decimal
        Dim iDays As Short

        Dim dHrs As Decimal
        Dim dHPD As Decimal

        Dim dict As New Dictionary(Of String, Short)
        For Each Companies As String In oInsList
            ' Null or empty names are skipped and produce no summary row.
            If String.IsNullOrEmpty(Companies) Then
            Else
                iQty = 0
                iDays = 0
                dHrs = 0
                dAmt = 0
                dHPD = 0
                ' Crab.oDt is scanned once for every company name, so the work grows with names
                ' times rows.
                For Each oRow As DataRow In Crab.oDt.Rows
                    If IsDBNull(oRow("Insurance Company")) Then
                    Else
                        If oRow("Insurance Company") = Companies Then

                            iQty += 1
                            ' Rows whose sales value isn't numeric still count toward iQty, but
                            ' they add nothing to the amount.
                            If IsNumeric(oRow("Sales $")) Then
                                dAmt += CDec(oRow("Sales $"))
                            End If

                            If Not IsDBNull(oRow("Days in Shop")) Then
                                iDays += oRow("Days in Shop")
                            End If
                            If Not IsDBNull(oRow("RO Hours")) Then
                                dHrs += oRow("RO Hours")
                            End If

                            ' Hours per day are summed per row only when both values exist and are
                            ' positive. For example, 12 hours over 4 days adds 3.
                            If Not IsDBNull(oRow("Days in Shop")) _
                            And Not IsDBNull(oRow("RO Hours")) Then
                                If oRow("Days in Shop") > 0 And oRow("RO Hours") > 0 Then
                                    dHPD += oRow("RO Hours") / oRow("Days in Shop")
                                End If
                            End If
                        End If
                    End If
                Next
                ' Companies with no matching rows are left out, which also keeps the averages
                ' below from dividing by zero.
                If iQty > 0 Then
                    ' For example, three rows with days 4, 6 and 8 and sales 300, 600 and 900 give
                    ' iQty 3, an average of 6 days and an average of 600. The Days column is the
                    ' summed per-row hours per day divided by all three rows, including rows that
                    ' added no hours per day.
                    oSummaryDt.Rows.Add(Companies, iQty, dAmt, iDays / iQty, dAmt / iQty, dHPD / iQty)
                End If
            End If
        Next

        '* Fill summary datagridview
        For Each row As DataRow In oSummaryDt.Rows
            grdMain.Rows.Add(row.ItemArray)
            ' The form grows 22 pixels per summary row so that the grid shows every row.
            Me.Height += 22
        Next

        '* Size and position form
        Me.Width = 560
        Me.MaximumSize = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
        Me.Top = (My.Computer.Screen.WorkingArea.Height - Me.Height) / 2
        Me.Left = (My.Computer.Screen.WorkingArea.Width - Me.Width) / 2

        '* Unselect rows and clear selected rows count
        grdMain.ClearSelection()
    End Sub

    Private Sub GrdMain_MouseUp(sender As Object, e As MouseEventArgs) Handles grdMain.MouseUp
        ' Only a single selected row opens the details view; any other selection returns to the
        ' narrow layout and shows the prompt label.
        If grdMain.SelectedRows.Count = 1 Then
            Me.Width = 1282
            Me.MaximumSize = New Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
            Me.Left = (My.Computer.Screen.WorkingArea.Width - Me.Width) / 2
            LoadDetails()
            lblSelctIns.Visible = False
        Else
            Me.Width = 560
            Me.Left = (My.Computer.Screen.WorkingArea.Width - Me.Width) / 2
            lblSelctIns.Visible = True
        End If
    End Sub

    Private Sub LoadDetails()
        ' This relies on exactly one selected row, which GrdMain_MouseUp checks before calling.
        Dim icompany As String = grdMain.SelectedRows.Item(0).Cells("Company").Value
        grdDetails.Rows.Clear()

        Dim sRo As String
        Dim sEstimator As String
        Dim dAmt As Decimal
        Dim iDays As Short
        Dim fHrs As Single
        Dim dHPD As Object
        Dim dArrived As Object
        Dim dScheduledOut As Object
        '*
        '* Add all values for each repair order in selected insurance company
        '*
        For Each oRow As DataRow In Crab.oDt.Rows
            If IsDBNull(oRow("Insurance Company")) Then

            Else
                ' Each row is handled inside its own Try, so a row that fails conversion shows a
                ' message and the loop goes on to the next row.
                Try
                    If oRow("Insurance Company") = icompany Then

                        '* RO number
                        If IsDBNull(oRow("RO Number")) Then
                            sRo = Nothing
                        Else
                            sRo = oRow("RO Number")
                        End If
                        '* Estimator
                        If IsDBNull(oRow("Estimator")) Then
                            sEstimator = Nothing
                        Else
                            sEstimator = oRow("Estimator")
                        End If
                        '* Sales
                        If IsDBNull(oRow("Sales $")) Then
                            dAmt = Nothing
                        Else
                            dAmt = oRow("Sales $")
                        End If
                        '* Days
                        If IsDBNull(oRow("Days in Shop")) Then
                            ' Assigning Nothing to a Short stores 0, so a missing day count shows
                            ' as 0 in the grid.
                            iDays = Nothing
                        Else
                            iDays = oRow("Days in Shop")
                        End If
                        '* RO Hours
                        If IsDBNull(oRow("RO Hours")) Then
                            fHrs = Nothing
                        Else
                            fHrs = oRow("RO Hours")
                        End If
                        '* Av. hours per day
                        If IsNumeric(iDays) And IsNumeric(fHrs) And iDays > 0 Then
                            dHPD = fHrs / iDays
                        Else
                            ' dHPD is an Object, so Nothing leaves the grid cell empty instead of
                            ' showing 0.
                            dHPD = Nothing
                        End If
                        '* Arrival date
                        If IsDBNull(oRow("Vehicle In")) Then
                            dArrived = Nothing
                        Else
                            ' The arrival and scheduled-out values are Objects, so a missing date
                            ' leaves its cell blank.
                            dArrived = CDate(oRow("Vehicle In"))
                        End If
                        '* Scheduled out
                        If IsDBNull(oRow("Scheduled Out")) Then
                            dScheduledOut = Nothing
                        Else
                            dScheduledOut = CDate(oRow("Scheduled Out"))
                        End If

                        '* Load values
                        grdDetails.Rows.Add(
                            sRo,
                            sEstimator,
                            dAmt,
                            iDays,
                            fHrs,
                            dHPD,
                            dArrived,
                            dScheduledOut
                            )
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Next

        grdDetails.ClearSelection()
    End Sub

    Private Sub BtnCloseDetails_Click(sender As Object, e As EventArgs) Handles btnCloseDetails.Click
        Me.Width = 560
        Me.Left = (My.Computer.Screen.WorkingArea.Width - Me.Width) / 2
        ' Clearing the selection means the next click must select a row again to reopen the
        ' details.
        grdMain.ClearSelection()
    End Sub

    '* Not in use
    Private Sub SetWidths()
        Dim availableWidth As Integer = grdDetails.ClientSize.Width
        Dim totalWidth As Integer = 0

        ' First, set AllCells sizing to measure "ideal" widths
        For Each col As DataGridViewColumn In grdDetails.Columns
            ' AllCells makes each column measure its content before the widths are summed.
            col.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            totalWidth += col.Width
        Next

        ' Now calculate widths in % of available width
        If totalWidth < availableWidth Then
            Dim extraWidth As Integer = availableWidth - totalWidth

            For Each col As DataGridViewColumn In grdDetails.Columns
                ' Spare width is shared out in proportion to current widths. For example, with 600
                ' available and 400 used, a 100-wide column gets 200 × 0.25 = 50 more.
                Dim extra As Integer = extraWidth * (col.Width / totalWidth)
                col.Width += extra
                Dim newWidth As Integer = col.Width
            Next
        End If
    End Sub
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The buttons are hidden so they are left out of the printed form, then shown again once
        ' Print returns.
        btnClose.Visible = False
        btnPrint.Visible = False

        PrintForm1.Print()
        btnClose.Visible = True
        btnPrint.Visible = True
    End Sub

End Class
