' Formats the production grid after it is filled and turns writer and technician menu clicks into
' report settings. FormatRows walks the grid rows and colours cells by completion date, rental
' flag and the Temp assignment columns. When the dashboard box is checked, it uses GetWeekdays to
' turn remaining RO hours into a pace that picks a red, orange, yellow or green flag, and it sums
' sales into form totals and the active report. The four menu handlers take the Clone of a
' DisplayDic entry, set an instance filter and title, and pass it to BuildFilter. Each then either
' prints it as HTML when Ctrl is held or makes it the active report and calls RunDisplay.
Imports System.Text.RegularExpressions

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once every row is formatted and the totals are stored. If any cell access or
    ''' conversion throws, it returns False after showing the message, and the active report's
    ''' amounts are left unchanged.
    ''' </summary>
    Private Function FormatRows() As Boolean
        Crab.oTest.Add("Format rows")
        ' These totals are not declared here, so they keep their values between calls; resetting
        ' them stops a second call from adding to the previous run's sums.
        oSchedAmount = 0
        oTotalAmt = 0
        Dim oKey As String = ""
        ' The label stays N/A when both totals end at zero. When only the total is above zero, the
        ' total is appended to this text, giving "N/A Total: ...".
        lblAmt.Text = "N/A"
        Try
            'Set column names for picture specific columns
            Dim oScheduledOutColumnKey As String = Nothing
            Dim oStartedColumnKey As String = Nothing
            Dim oCompletedColumnKey As String = Nothing
            ' Columns are picked by display position, not by name, so the key for position 0
            ' follows whichever column currently sits first on screen.
            For Each oColumn As DataGridViewColumn In grdMain.Columns
                'Get column name for reference later
                Select Case oColumn.DisplayIndex
                    Case 0
                        oScheduledOutColumnKey = oColumn.Name
                    Case 1
                        oStartedColumnKey = oColumn.Name
                    Case 2
                        oCompletedColumnKey = oColumn.Name
                End Select
            Next
            For Each oRow As DataGridViewRow In grdMain.Rows
                'Get the picture specific cells for scheduled out, started and completed
                Dim oCompletedCell As DataGridViewCell = oRow.Cells("Repairs Completed")
                'Is this a processed estimate? 
                If IsDate(oCompletedCell.Value) Then
                    ' Report IDs 4 and 5 skip the gray shading and the today sum, but they still
                    ' get dashboard flags and still count toward the total below.
                    If Crab.ActiveReport.RepID = 4 OrElse Crab.ActiveReport.RepID = 5 Then
                        'These report types keep their default colors
                    Else
                        'Not header, dated values, wrong header type
                        'highlight past dates 
                        If oCompletedCell.Value < DateAdd(DateInterval.Day, 1, Today) Then
                            ' The test above compares against tomorrow at midnight, so a
                            ' completion date at any time today or earlier shades the row and adds
                            ' its sales to the today amount.
                            oRow.DefaultCellStyle.BackColor = Color.LightGray

                            'Add up any scheduled out amount
                            If IsNumeric(oRow.Cells("Sales $").Value) Then oSchedAmount += oRow.Cells("Sales $").Value
                        End If
                        ' The completion cell is set back to white after the row is shaded, so it
                        ' stands out on a gray row; the dashboard colours below can still override
                        ' it.
                        oCompletedCell.Style.BackColor = Color.White
                    End If

                    If chkShowDash.Checked Then
                        ' Pace flags are computed only for phases that have tracker thresholds;
                        ' rows in other phases keep the colours set above.
                        If Crab.TrackerDic.ContainsKey(oRow.Cells("Current Phase").Value) Then
                            ' GetWeekdays counts both today and the completion date, so a job due
                            ' today gives 1 and any earlier date gives 0 or less.
                            Dim oDays As SByte = GetWeekdays(Today, oCompletedCell.Value)
                            If oDays < 1 Then
                                'Send back invalid value for error checking.  This should be in the past.
                                oCompletedCell.Style.BackColor = Color.Pink
                                ' Here the weekday count, not a pace, goes into Job Number, so a
                                ' value below 1 in that column marks an overdue row.
                                oRow.Cells("Job Number").Value = oDays
                            Else
                                'Valid day count.
                                Dim oLocation As Byte = 0
                                ' Each comma-separated entry in the RO's Code counts as one
                                ' location, so a Code of "a,b" gives 2.
                                If ClsRO.RODic.ContainsKey(oRow.Cells("RO Number").Value) Then
                                    If Not ClsRO.RODic(oRow.Cells("RO Number").Value).Code Is Nothing Then oLocation = ClsRO.RODic(oRow.Cells("RO Number").Value).Code.Split(",").Count
                                End If

                                'Get pace as hours per remaining weekday, less 0.05 day per listed code.
                                Dim oPace As Decimal = oRow.Cells("RO Hours").Value / (oDays - oLocation * 0.05)
                                ' Worked example: 20 RO hours, 5 weekdays and 2 codes give 20 / (5
                                ' - 0.1), about 4.08 hours per day. With 1 weekday and 20 codes
                                ' the divisor is exactly zero, so the division throws and
                                ' formatting ends in the catch below.
                                oRow.Cells("Job Number").Value = oPace
                                'Add flag to repaired column per set track days for 4 colors (red = action required, orange = contact required, yellow = just watch, default green no flag = remaining days)
                                With Crab.TrackerDic(oRow.Cells("Current Phase").Value)
                                    ' Cases are tested top down and the first match wins, so a
                                    ' pace above Track1 is red even if it is also above Track2 and
                                    ' Track3. A pace exactly equal to a threshold falls through to
                                    ' the next case.
                                    Select Case oPace
                                        Case Is > .Track1
                                            'Red status 
                                            oRow.Cells("Secondary Referral Note").Value = "r"
                                            oRow.Cells("Repairs Completed").Style.BackColor = Color.Red
                                            oRow.Cells("Repairs Completed").Style.ForeColor = Color.White
                                        Case Is > .Track2
                                            'Orange status
                                            oRow.Cells("Secondary Referral Note").Value = "c"
                                            oRow.Cells("Repairs Completed").Style.BackColor = Color.Coral
                                            oRow.Cells("Repairs Completed").Style.ForeColor = Color.White
                                        Case Is > .Track3
                                            'Yellow status
                                            oRow.Cells("Secondary Referral Note").Value = "y"
                                            oRow.Cells("Repairs Completed").Style.BackColor = Color.Yellow
                                        Case Else
                                            'Green status
                                            oRow.Cells("Secondary Referral Note").Value = "n"
                                            oRow.Cells("Repairs Completed").Style.BackColor = Color.Green
                                            oRow.Cells("Repairs Completed").Style.ForeColor = Color.White
                                    End Select
                                End With
                            End If
                        End If
                    End If
                    ' This sum takes every row with a completion date, whatever the report ID or
                    ' shading, so it covers every row that fed the today amount.
                    If IsNumeric(oRow.Cells("Sales $").Value) Then oTotalAmt += oRow.Cells("Sales $").Value
                End If

                'Default colors 
                'first display column
                oRow.Cells(oScheduledOutColumnKey).Style.BackColor = Color.White
                'scheduled out column
                oRow.Cells("Scheduled Out").Style.BackColor = Color.White

                'Flag a scheduled out date that falls before the completion date
                If IsDate(oRow.Cells("Scheduled Out").Value) And IsDate(oRow.Cells("Repairs Completed").Value) Then
                    ' Only the date parts are compared, so a scheduled-out time earlier on the
                    ' same day as completion is not flagged.
                    Dim dd As DateTime = Convert.ToDateTime(oRow.Cells("Scheduled Out").Value)
                    Dim rq As DateTime = Convert.ToDateTime(oRow.Cells("Repairs Completed").Value)
                    If dd.Date < rq.Date Then
                        oRow.Cells("Scheduled Out").Style.BackColor = Color.Red
                        oRow.Cells("Scheduled Out").Style.ForeColor = Color.White
                    End If
                End If

                'Set rental colors 
                If oRow.Cells("Rental").Value.ToString = "1" Then
                    ' The rental value is compared as text, so only an exact "1" counts as a
                    ' rental.
                    oRow.Cells("RO Number").Style.BackColor = Color.LightGray
                    oRow.Cells("RO").Style.BackColor = Color.LightGray
                Else
                    oRow.Cells("RO Number").Style.BackColor = Color.White
                    oRow.Cells("RO").Style.BackColor = Color.White
                End If

                ' Each Temp column pairs with a staff column. When the Temp value is set, light
                ' yellow means it equals the staff value and light green means it differs; an
                ' empty Temp value leaves the staff cell's colour as it was.
                If Not String.IsNullOrEmpty(oRow.Cells("TempEst").Value.ToString) Then
                    ''set writer colors.
                    oRow.Cells("Estimator").Style.BackColor = IIf(oRow.Cells("TempEst").Value = oRow.Cells("Estimator").Value, Color.LightYellow, Color.LightGreen)
                End If
                If Not String.IsNullOrEmpty(oRow.Cells("TempBody").Value.ToString) Then
                    ''set tech colors.
                    oRow.Cells("Body Technician").Style.BackColor = IIf(oRow.Cells("TempBody").Value = oRow.Cells("Body Technician").Value, Color.LightYellow, Color.LightGreen)
                End If
                If Not String.IsNullOrEmpty(oRow.Cells("TempFrame").Value.ToString) Then
                    oRow.Cells("Frame Technician").Style.BackColor = IIf(oRow.Cells("TempFrame").Value = oRow.Cells("Frame Technician").Value, Color.LightYellow, Color.LightGreen)
                End If
                If Not String.IsNullOrEmpty(oRow.Cells("TempPaint").Value.ToString) Then
                    oRow.Cells("Paint Technician").Style.BackColor = IIf(oRow.Cells("TempPaint").Value = oRow.Cells("Paint Technician").Value, Color.LightYellow, Color.LightGreen)
                End If
                If Not String.IsNullOrEmpty(oRow.Cells("TempMech").Value.ToString) Then
                    oRow.Cells("Mechanical Technician").Style.BackColor = IIf(oRow.Cells("TempMech").Value = oRow.Cells("Mechanical Technician").Value, Color.LightYellow, Color.LightGreen)
                End If

            Next
            ' FormatCurrency with 0 digits rounds away cents, so 1234.56 shows as $1,235 under a
            ' US culture.
            If oSchedAmount > 0 Then lblAmt.Text = "Today: " + FormatCurrency(oSchedAmount, 0)
            If oTotalAmt > 0 Then lblAmt.Text += " Total: " + FormatCurrency(oTotalAmt, 0)
            Crab.ActiveReport.TodayAmt = oSchedAmount
            Crab.ActiveReport.TotalAmt = oTotalAmt
            Return True
        Catch ex As Exception
            MessageBox.Show("Error at format rows. Message: " + ex.Message)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Adds the start's weekday offset to the inclusive day count and charges two weekend days for
    ''' each seven. For example, Monday to the next Monday is 8 days, (8 + 1) \ 7 = 1, so 2 weekend
    ''' days and 6 weekdays.
    ''' </summary>
    Private Function GetWeekdays(ByVal oStart As Date, ByVal oEnd As Date) As SByte
        Try
            ' Both ends are counted, so the same date gives 1. The result is held to the SByte
            ' range, -128 to 127.
            Dim oTotalDays As Long = DateDiff(DateInterval.Day, oStart, oEnd) + 1
            Dim oDay As Byte = oStart.DayOfWeek 'Sun = 0, Mon = 1, Tue = 2, etc....
            ' When the end is before the start the total is zero or negative, and the result
            ' always comes out at 0 or below, which FormatRows relies on.
            Dim oWeekendDays As Long = (oTotalDays + oDay) \ 7 * 2
            ' An end on Saturday has its Sunday counted above though it lies outside the range.
            If oTotalDays > 0 AndAlso oEnd.DayOfWeek = DayOfWeek.Saturday Then oWeekendDays -= 1
            ' A start on Sunday has that Sunday left out above.
            If oTotalDays > 0 AndAlso oDay = DayOfWeek.Sunday Then oWeekendDays += 1
            ' Clamping keeps CSByte from overflowing: an end date about a year away has roughly
            ' 261 weekdays and is reported as 127, which also caps the divisor used for pace.
            GetWeekdays = CSByte(Math.Max(SByte.MinValue, Math.Min(SByte.MaxValue, oTotalDays - oWeekendDays)))
        Catch ex As Exception
            ' After an exception the function returns its default of 0, which FormatRows treats as
            ' a past date.
            MessageBox.Show("Get weekdays error: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False after warning the user when the loaded data table has no rows, so a caller can
    ''' stop before building a display.
    ''' </summary>
    Private Function VerifyDT() As Boolean
        If Crab.oDt.Rows.Count = 0 Then
            MessageBox.Show("No data loaded in data table from Excel file." & vbNewLine _
                            & "Contact support for help on this issue at (555) 010-0100.",
                            "Data Error", MessageBoxButtons.OK)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Handled on MouseUp, so the refresh runs for mouse clicks; activating the button from the
    ''' keyboard raises Click but not MouseUp.
    ''' </summary>
    Private Sub BtnRefresh_MouseUp(sender As Object, e As MouseEventArgs) Handles btnRefresh.MouseUp
        'Force refresh by clearing last modified settings
        Common.S.LastRODataCheck = Nothing
        Crab.oFileSpec = Nothing
        ProcessNew()
        ' RunDisplay needs an active report; when ProcessNew leaves none, the grid is not redrawn.
        If Crab.ActiveReport Is Nothing Then Exit Sub
        RunDisplay()
    End Sub

    ''' <summary>
    ''' Sets two results on the passed settings: FilterDetails, the legend lines, and NewFilter, one
    ''' string that joins the phase list, the custom filter and the instance filter in that order.
    ''' </summary>
    Private Sub BuildFilterOld(ByVal oSentData As ClsProdSettings.DisplayData)
        Crab.oTest.Add("Build filter")
        Dim oFilters As New List(Of String)
        Dim oNewFilter As Object = Nothing
        With oSentData
            'Prepare legend statement
            oFilters.Add("Filter Details:")
            oFilters.Add("")
            'Add phase filters because this is the first filter definition
            If Common.IsNotNothing(.PhaseList) Then
                oFilters.Add(vbTab + "Phases Included:")
                Dim oPhases As String() = .PhaseList.Split(",")
                Dim oPhaseReady As New List(Of String)
                If oPhases.Count > 0 Then
                    For i As Byte = 0 To oPhases.Count - 1
                        oFilters.Add(vbTab + vbTab + oPhases(i))
                        oPhaseReady.Add(CStr(Common.WQ(oPhases(i))))
                    Next
                    ' Each phase is passed through Common.WQ before joining, giving a string
                    ' shaped like ([Current Phase] In(p1,p2)).
                    oNewFilter = "([Current Phase] In(" & String.Join(",", oPhaseReady.ToArray) & "))"
                End If
            Else
                oFilters.Add(vbTab + "No phases listed")
            End If
            oFilters.Add("")

            'Check next level where if there is a custom filter then we append to the phase filter
            If Common.IsNothing(.Filter) Then
                oFilters.Add(vbTab + "No custom filter")
            Else
                ' Leading spaces are trimmed so the prefix test, made case-insensitive by ToUpper,
                ' sees "OR " or "AND " at the start. With a phase filter present, "or [Rental] =
                ' 1" becomes the phase filter plus " Or [Rental] = 1", and text with no prefix is
                ' joined with " And ". With no phase filter the text stands alone with its prefix
                ' removed.
                .Filter = LTrim(.Filter)
                If .Filter.ToUpper.StartsWith("OR ") Then
                    .Filter = .Filter.Substring(3)
                    ' A connector is added only when something precedes it, so a leading Or or And
                    ' never reaches the final string.
                    If Not oNewFilter Is Nothing Then
                        oNewFilter += " Or "
                    End If
                Else
                    If .Filter.ToUpper.StartsWith("AND ") Then .Filter = .Filter.Substring(4)
                    If Not String.IsNullOrEmpty(oNewFilter) Then
                        oNewFilter += " And "
                    End If
                End If
                oNewFilter += .Filter
                oFilters.Add(vbTab + "Custom filter:")
                oFilters.Add(vbTab + vbTab + .Filter)
            End If
            oFilters.Add("")

            'Check next level where if there is an instance filter then we append to the phase filter
            If Common.IsNothing(.InstanceFilter) Then
                oFilters.Add(vbTab + "No specific instance filter")
            Else
                ' The instance filter is joined in the same way after the custom filter. No
                ' parentheses are added around any part, so operator precedence in the combined
                ' string decides how the parts group.
                .InstanceFilter = LTrim(.InstanceFilter)
                If .InstanceFilter.ToUpper.StartsWith("OR ") Then
                    .InstanceFilter = .InstanceFilter.Substring(3)
                    If Not oNewFilter Is Nothing Then
                        oNewFilter += " Or "
                    End If
                Else
                    If .InstanceFilter.ToUpper.StartsWith("AND ") Then .InstanceFilter = .InstanceFilter.Substring(4)
                    If Not String.IsNullOrEmpty(oNewFilter) Then
                        oNewFilter += " And "
                    End If
                End If
                oNewFilter += .InstanceFilter
                oFilters.Add(vbTab + "This instance filter:")
                oFilters.Add(vbTab + vbTab + .InstanceFilter)
            End If

            ' The prefixes stripped above are also written back into Filter and InstanceFilter on
            ' the passed settings.
            .FilterDetails = oFilters
            .NewFilter = oNewFilter
        End With
    End Sub

    ''' <summary>
    ''' The item's Tag picks the DisplayDic entry and its text is the writer name. A writer group
    ''' with the same name replaces the single-writer filter with the group's filter.
    ''' </summary>
    Private Sub ClickWriter(ByVal sender As ToolStripMenuItem, e As EventArgs)
        ' CByte throws unless the Tag converts to a number from 0 to 255.
        Dim oSentSettings As ClsProdSettings.DisplayData = Crab.oClsProd.DisplayDic(CByte(sender.Tag)).Clone
        With oSentSettings
            tspWriters.HideDropDown()
            .Preview = False
            .FilterDetails.Clear()
            .InstanceFilter = "[Estimator] = " & Common.WSQ(sender.Text)
            ' If several groups share the name, the last one in fz wins, because the loop does not
            ' stop at a match.
            If Not Crab.oWriterGroups Is Nothing AndAlso Crab.oWriterGroups.fz.Count > 0 Then
                For i As Byte = 0 To Crab.oWriterGroups.fz.Count - 1
                    If Crab.oWriterGroups.fz(i).Name = sender.Text Then .InstanceFilter = Crab.oWriterGroups.fz(i).Filter
                Next
            End If
            .Title = "All ROs for Writer - " + sender.Text
            BuildFilter(oSentSettings)

            ' Holding Ctrl at the moment of the click sends the settings to PrintHTMLPage instead
            ' of replacing the active report, so the grid keeps showing the previous report.
            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintReport.PrintHTMLPage(oSentSettings, False)
            Else
                Crab.ActiveReport = oSentSettings
                RunDisplay()
            End If
        End With

    End Sub

    ''' <summary>
    ''' A numeric Tag names a DisplayDic entry directly. Otherwise the entry comes from the parent
    ''' drop-down's Tag, the item's text in upper case becomes the phase list, and the parent item's
    ''' text is the writer or group name.
    ''' </summary>
    Private Sub WriterSubItemClick(ByVal sender As ToolStripMenuItem, ByVal e As EventArgs)
        Dim oSendSettings As ClsProdSettings.DisplayData
        Dim oRegularItem As ToolStripMenuItem = TryCast(CType(sender, ToolStripItem).OwnerItem, ToolStripMenuItem)
        tspWriters.HideDropDown()
        If IsNumeric(sender.Tag) Then
            oSendSettings = Crab.oClsProd.DisplayDic(CByte(sender.Tag)).Clone
        Else
            oSendSettings = Crab.oClsProd.DisplayDic(CByte(sender.Owner.Tag)).Clone
            oSendSettings.PhaseList = sender.Text.ToUpper
            oSendSettings.ButtonIndex = Nothing
        End If
        With oSendSettings
            .Preview = False
            .FilterDetails.Clear()
            .Title = sender.Text + " list for Writer - " + sender.OwnerItem.Text
            .InstanceFilter = "[Estimator] = " & Common.WQ(sender.OwnerItem.Text)
            If Not Crab.oWriterGroups Is Nothing AndAlso Crab.oWriterGroups.fz.Count > 0 Then
                For i As SByte = 0 To Crab.oWriterGroups.fz.Count - 1
                    If Crab.oWriterGroups.fz(i).Name = sender.OwnerItem.Text Then 'requires setting default when creating to name of the group from menu
                        .InstanceFilter = Crab.oWriterGroups.fz(i).Filter
                        .Title = sender.Text + " list for Writer Group - " + sender.OwnerItem.Text
                    End If
                Next
            End If

            ' Detail and Go List keep only ROs completed through tomorrow, and the title gains "
            ' thru " with tomorrow as MM/dd.
            If sender.Text = "Detail" Or sender.Text = "Go List" Then
                ' Comparing against today plus two days keeps every time on tomorrow. The
                ' condition is appended to whichever writer or group filter was chosen above, and
                ' BuildFilter then joins it with the phase and custom filters.
                .InstanceFilter += " AND [Repairs Completed] < " & Common.WSQ(DateAdd(DateInterval.Day, 2, Today))
                .Title += " thru " & DateAdd(DateInterval.Day, 1, Today).ToString("MM/dd")
            End If
            BuildFilter(oSendSettings)

            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintReport.PrintHTMLPage(oSendSettings, False)
            Else
                Crab.ActiveReport = oSendSettings
                RunDisplay()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Follows the same flow as ClickWriter but matches the Body Technician column and technician
    ''' groups, and also clears ButtonIndex.
    ''' </summary>
    Private Sub ClickTechs(ByVal sender As ToolStripMenuItem, ByVal e As EventArgs)
        Dim oSentSettings As ClsProdSettings.DisplayData = Crab.oClsProd.DisplayDic(CByte(sender.Tag)).Clone
        With oSentSettings
            tspTechs.HideDropDown()
            .ButtonIndex = Nothing
            .Preview = False
            .FilterDetails.Clear()
            .InstanceFilter = "[Body Technician] = " & Common.WSQ(sender.Text)
            If Not Crab.oTechGroups Is Nothing AndAlso Crab.oTechGroups.fz.Count > 0 Then
                For i As Byte = 0 To Crab.oTechGroups.fz.Count - 1
                    If Crab.oTechGroups.fz(i).Name = sender.Text Then .InstanceFilter = Crab.oTechGroups.fz(i).Filter
                Next
            End If
            .Title = "Tech List - " + sender.Text
            BuildFilter(oSentSettings)
            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintReport.PrintHTMLPage(oSentSettings, False)
            Else
                Crab.ActiveReport = oSentSettings
                RunDisplay()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Mirrors WriterSubItemClick for technicians. The group loop needs no count check, since a
    ''' loop from 0 to -1 runs no times when fz is empty.
    ''' </summary>
    Private Sub TechSubItemClick(ByVal sender As ToolStripMenuItem, ByVal e As EventArgs)
        Dim oSendSettings As ClsProdSettings.DisplayData
        Dim oRegularItem As ToolStripMenuItem = TryCast(CType(sender, ToolStripItem).OwnerItem, ToolStripMenuItem)
        tspTechs.HideDropDown()
        If IsNumeric(sender.Tag) Then
            oSendSettings = Crab.oClsProd.DisplayDic(CByte(sender.Tag)).Clone
        Else
            oSendSettings = Crab.oClsProd.DisplayDic(CByte(sender.Owner.Tag)).Clone
            oSendSettings.PhaseList = sender.Text.ToUpper
            oSendSettings.ButtonIndex = Nothing
        End If
        With oSendSettings
            .Preview = False
            .FilterDetails.Clear()
            .Title = sender.Text + " list for tech - " + sender.OwnerItem.Text
            .InstanceFilter = "[Body Technician] = " & Common.WSQ(sender.OwnerItem.Text)
            If Not Crab.oTechGroups Is Nothing Then
                For i As SByte = 0 To Crab.oTechGroups.fz.Count - 1
                    If Crab.oTechGroups.fz(i).Name = sender.OwnerItem.Text Then 'requires setting default when creating to name of the group from menu
                        .InstanceFilter = Crab.oTechGroups.fz(i).Filter
                        .Title = " " + sender.Text + " list for Tech Group - " + sender.OwnerItem.Text
                    End If
                Next
            End If

            ' Applies the same through-tomorrow cutoff and title suffix as the writer sub-items.
            If sender.Text = "Detail" Or sender.Text = "Go List" Then
                .InstanceFilter += " AND [Repairs Completed] < " & Common.WSQ(DateAdd(DateInterval.Day, 2, Today))
                .Title += " thru " & DateAdd(DateInterval.Day, 1, Today).ToString("MM/dd")
            End If
            BuildFilter(oSendSettings)
            ' As in the other handlers, a Ctrl-click prints instead of changing the active report.
            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintReport.PrintHTMLPage(oSendSettings, False)
            Else
                Crab.ActiveReport = oSendSettings
                RunDisplay()
            End If
        End With
    End Sub

End Class
