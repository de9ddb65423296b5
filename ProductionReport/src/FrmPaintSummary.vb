''' <summary>
''' Summarizes repair-order rows from a supplied DataTable into a grid of job count, average and
''' total hours, and average and total sales for each listed paint technician, plus an overall row.
''' The constructor keeps the table, puts the location in the title, keeps only the non-empty
''' technician names and shrinks the form for each unused technician row. Calc fills the grid on
''' load and again on each mouse-up of either radio button. One button counts only Refinish-phase
''' rows, and the other counts Refinish and Body rows. Printing hides both buttons while the form is
''' captured.
''' </summary>
Public Class FrmPaintSummary

    Dim dt As DataTable
    Dim oloc As String
    Dim oPaintList As List(Of String)
    Sub New(dt As DataTable, oLoc As String, oSentPaintList As List(Of String))

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.dt = dt
        Me.oloc = oLoc
        ' An empty location leaves the designer's title unchanged.
        If oLoc <> "" Then Me.Text = "Shop Summary for " & oLoc

        oPaintList = New List(Of String)
        ' Empty names are dropped, so a list index always lines up with a filled grid row.
        For i As Int16 = 0 To oSentPaintList.Count - 1
            If oSentPaintList(i) <> "" Then oPaintList.Add(oSentPaintList(i))
        Next i

        Dim sngHeight As Int16 = 34
        ' The loop runs once for each of the four technician slots left empty, so two names remove
        ' 2 × 34 = 68 pixels and four names remove nothing.
        For i As Int16 = oPaintList.Count To 3
            Me.Height -= sngHeight
        Next i
    End Sub

    Private Sub FrmSummary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Calc()
    End Sub
    Private Sub Calc()
        Dim oHours0 As Int16 = 0, oHours1 As Int16 = 0, oHours2 As Int16 = 0, oHours3 As Int16 = 0
        Dim oAmt0 As Decimal = 0, oAmt1 As Decimal = 0, oAmt2 As Decimal = 0, oAmt3 As Decimal = 0
        Dim c0 As Decimal = 0, c1 As Decimal = 0, c2 As Decimal = 0, c3 As Decimal = 0
        Dim ctotal As Int16 = 0, ctotalHours As Decimal = 0, ctotalAmount As Decimal = 0
        ' These arrays are built from zero values, so each position starts at zero and accumulates
        ' on its own.
        Dim aCount() As Int16 = {oHours0, oHours1, oHours2, oHours3}
        Dim aHours() As Decimal = {oAmt0, oAmt1, oAmt2, oAmt3}
        Dim aAmount() As Decimal = {c0, c1, c2, c3}

        ' put in names of painters/employee in Production
        For i As Int16 = 0 To oPaintList.Count - 1
            ' Row 0 of the grid is the header, so technician i goes in row i + 1.
            tlpPaint.GetControlFromPosition(0, i + 1).Text = oPaintList(i)
        Next
        Try
            If rbnRef.Checked = True Then
                For Each dr As DataRow In dt.Rows
                    ' Like with a leading * matches any phase value ending in "Refinish".
                    If dr("Current Phase") Like "*Refinish" Then
                        ' The totals include every row in the phase, whether or not its
                        ' technician is in the list.
                        ctotal += 1
                        If Not IsDBNull(dr("RO Hours")) Then ctotalHours += dr("RO Hours")
                        If Not IsDBNull(dr("Sales $")) Then ctotalAmount += dr("Sales $")
                        For i As Int16 = 0 To oPaintList.Count - 1
                            ' The name comparison is exact, and every matching list position gets
                            ' the row.
                            If dr("Paint Technician").ToString = oPaintList(i) Then
                                aCount(i) += 1
                                If Not IsDBNull(dr("RO Hours")) Then aHours(i) += dr("RO Hours")
                                If Not IsDBNull(dr("Sales $")) Then aAmount(i) += dr("Sales $")
                            End If
                        Next
                    End If
                Next
            Else 'combo
                For Each dr As DataRow In dt.Rows
                    If dr("Current Phase") Like "*Refinish" Or dr("Current Phase") Like "*Body" Then
                        ctotal += 1
                        If Not IsDBNull(dr("RO Hours")) Then ctotalHours += dr("RO Hours")
                        If Not IsDBNull(dr("Sales $")) Then ctotalAmount += dr("Sales $")
                        For i As Int16 = 0 To oPaintList.Count - 1
                            If dr("Paint Technician").ToString = oPaintList(i) Then
                                aCount(i) += 1
                                If Not IsDBNull(dr("RO Hours")) Then aHours(i) += dr("RO Hours")
                                If Not IsDBNull(dr("Sales $")) Then aAmount(i) += dr("Sales $")
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            ' After an error the partial sums gathered so far are still displayed.
            MsgBox(ex.Message)
        End Try
        With tlpPaint
            For i As Int16 = 0 To 3
                ' Slots with no jobs are blanked, which also clears rows after the last name. This
                ' also avoids dividing by a zero count.
                If aCount(i) = 0 Then
                    For j As Int16 = 1 To 5
                        .GetControlFromPosition(j, i + 1).Text = ""
                    Next j
                    Continue For
                End If
                .GetControlFromPosition(1, i + 1).Text = aCount(i)
                ' For example, 3 jobs with 10 hours and $1,500 show 3.3 hours, $500, 10 and
                ' $1,500.
                .GetControlFromPosition(2, i + 1).Text = FormatNumber(aHours(i) / aCount(i), 1)
                .GetControlFromPosition(3, i + 1).Text = FormatCurrency(aAmount(i) / aCount(i), 0)
                .GetControlFromPosition(4, i + 1).Text = FormatNumber(aHours(i), 0)
                .GetControlFromPosition(5, i + 1).Text = FormatCurrency(aAmount(i), 0)
            Next i
            ' The total row sits right after the last name and overwrites a row blanked above, so
            ' it must be written after that loop.
            .GetControlFromPosition(0, oPaintList.Count + 1).Text = "All Paint in Production"
            .GetControlFromPosition(1, oPaintList.Count + 1).Text = ctotal
            If ctotal > 0 Then
                .GetControlFromPosition(2, oPaintList.Count + 1).Text = FormatNumber(ctotalHours / ctotal, 1)
                .GetControlFromPosition(3, oPaintList.Count + 1).Text = FormatCurrency(ctotalAmount / ctotal, 0)
                .GetControlFromPosition(4, oPaintList.Count + 1).Text = FormatNumber(ctotalHours, 0)
                .GetControlFromPosition(5, oPaintList.Count + 1).Text = FormatCurrency(ctotalAmount, 0)
            Else
                For j As Int16 = 2 To 5
                    .GetControlFromPosition(j, oPaintList.Count + 1).Text = ""
                Next j
                ' With no matching rows, the count shows 0 and the averages and totals stay blank.
                MsgBox("No RO's in refinish.", , "Refinish Summary")
            End If
        End With
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        btnClose.Visible = False
        btnPrint.Visible = False

        PrintForm1.Print()
        btnClose.Visible = True
        btnPrint.Visible = True
    End Sub

    ''' <summary>
    ''' Mouse-up comes after the click has changed the checked button, so Calc reads the new choice.
    ''' </summary>
    Private Sub Radio_buttons_MouseUp(sender As Object, e As MouseEventArgs) Handles rbnBody.MouseUp, rbnRef.MouseUp
        Calc()
    End Sub

End Class
