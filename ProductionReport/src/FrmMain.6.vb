Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'This will be the button array for buttons
    Private Function ApplyColumnStyles() As Boolean
        Dim dicColumnStyles As New Dictionary(Of String, ColumnConfig) From {
           {"Vehicle In", New ColumnConfig(If(Crab.oClsProd.ArrivalTime = 2, "M/d h:mm", "M/d"), DataGridViewContentAlignment.MiddleCenter)},
           {"Created Date", New ColumnConfig("M/d h:mm", DataGridViewContentAlignment.MiddleCenter)},
           {"Scheduled Out", New ColumnConfig(If(Crab.oClsProd.SchedTime = 2, "M/d h:mm", "M/d"), DataGridViewContentAlignment.MiddleCenter)},
           {"Repairs Completed", New ColumnConfig(If(Crab.oClsProd.CompTime = 2, "M/d h:mm", "M/d"), DataGridViewContentAlignment.MiddleCenter)},
           {"Parts Received %", New ColumnConfig("p0", DataGridViewContentAlignment.MiddleCenter)},
           {"Labor Assigned %", New ColumnConfig("p0", DataGridViewContentAlignment.MiddleCenter)},
           {"Sublet $", New ColumnConfig("c0", DataGridViewContentAlignment.MiddleRight)},
           {"Estimate $", New ColumnConfig("c0", DataGridViewContentAlignment.MiddleRight)},
           {"Sales $", New ColumnConfig("c0", DataGridViewContentAlignment.MiddleRight)},
           {"Days In Shop", New ColumnConfig("", DataGridViewContentAlignment.MiddleCenter)},
           {"Time", New ColumnConfig(If(Crab.oClsProd.TimeDate = 2, "M/d h:mm", "M/d"), DataGridViewContentAlignment.MiddleCenter)},
           {"RO Hours", New ColumnConfig("", DataGridViewContentAlignment.MiddleCenter)}
        }

        ' Columns missing from the grid are skipped inside SetColumnStyle, so one dictionary
        ' serves every saved view. A setting of 2 adds the time of day and any other value shows
        ' the date only. "p0" expects a fraction, so 0.75 shows as 75 percent, and "c0" is
        ' currency with no decimals.
        For Each kvp As KeyValuePair(Of String, ColumnConfig) In dicColumnStyles
            SetColumnStyle(kvp.Key, kvp.Value.Format, kvp.Value.Alignment)
        Next

        ' Always returns True, whichever columns were present.
        Return True
    End Function

    Private Sub SetColumnStyle(columnName As String, format As String, alignment As DataGridViewContentAlignment)
        If String.IsNullOrEmpty(columnName) Then Exit Sub
        If grdMain.Columns.Contains(columnName) Then
            With grdMain.Columns(columnName).DefaultCellStyle
                .Format = format
                .Alignment = alignment
            End With
        End If
    End Sub
    ' Main report button click handler
    Private Sub ReportButtonClick(sender As Button, e As EventArgs) Handles btnParts.Click, btnDetail.Click, btnPreProd.Click, btnUnassigned.Click, _
                                                                            btnDis.Click, btnSublet.Click, btnExpress.Click, btnRefinish.Click, btnGo.Click, _
                                                                            btnMech.Click, btnWait.Click, btnProd.Click, btnAll.Click, BtnWarranty.Click
        Try
            ' Validate shop is selected
            If Common.oClsShop Is Nothing Then
                MsgBox("No shop selected")
                Exit Sub
            End If
            ' Starts a fresh trace for this click, so each click's trace holds only its own steps.
            oTest.Clear()
            oTest.Add($"Button click {Common.WP(sender.Name)}")

            ' Reset previous button state
            ResetPreviousActiveButton()

            ' Validate button tag and convert
            Dim tagValue As String = sender.Tag?.ToString()
            Dim tagNumber As Integer = 0

            ' A missing or non-numeric Tag stops here before any report state changes.
            If Not Integer.TryParse(tagValue, tagNumber) Then
                LogError("Invalid button tag")
                Exit Sub
            End If

            ' The tag must be 0 to 255. A larger number passes TryParse but makes CByte throw,
            ' which lands in the Catch below.
            Dim buttonTag As Byte = CByte(sender.Tag)

            ' Set report settings
            ActiveReport = CType(oClsProd.DisplayDic(buttonTag).Clone(), ClsProdSettings.DisplayData)

            ' This edits ActiveReport, so it must come after ActiveReport is set and before
            ' ProcessNew reads it.
            ConfigureReport(buttonTag)

            ' Process the report
            ProcessNew()

        Catch ex As Exception
            LogError($"Error in ReportButtonClick: {ex.Message}")
            MsgBox("An error occurred while processing the report. Please try again.", MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    ' Reset the previously active report button
    Private Sub ResetPreviousActiveButton()
        ' This reads the report that was active before this click, so it has to run before
        ' ActiveReport is replaced.
        If Crab.ActiveReport IsNot Nothing Then
            If IsNumeric(Crab.ActiveReport.ButtonIndex) Then
                With oButtonList(Crab.ActiveReport.ButtonIndex)
                    .BackColor = SystemColors.ButtonFace
                    .ForeColor = Color.Black
                    .Refresh()
                End With
            End If
        End If
    End Sub

    ' Configure report based on button type
    Private Sub ConfigureReport(buttonTag As Integer)
        With Crab.ActiveReport
            ' Clear previous custom filters
            .SubletCode = Nothing
            ' Instance and built filters are cleared each click, so a date range picked earlier
            ' never carries over to the next report.
            .InstanceFilter = Nothing
            .NewFilter = Nothing

            Select Case buttonTag
                Case 8, 9  ' Preprod and Prod buttons
                    ConfigureDateBasedReport()
                Case 14    ' All Sublet button
                    .Title = "All Sublet"
            End Select
        End With
    End Sub

    ' Configure date-based reports (Preprod/Prod)
    Private Sub ConfigureDateBasedReport()
        With Crab.ActiveReport
            ' Shift is checked first, so holding Shift and Ctrl together gives the Shift report.
            ' The key state is read at the moment of the click.
            If My.Computer.Keyboard.ShiftKeyDown Then
                ConfigureShiftKeyReport()
            ElseIf My.Computer.Keyboard.CtrlKeyDown Then
                ConfigureCtrlKeyReport()
            Else
                ConfigureDefaultDateReport()
            End If
        End With
    End Sub

    ' Configure report when Shift key is pressed
    Private Sub ConfigureShiftKeyReport()
        With Crab.ActiveReport
            .Title &= " through Tomorrow"
            ' Uses a strict less-than on midnight two days out, which covers all of tomorrow. For
            ' example, today 3/10 gives anything before 3/12 00:00.
            .InstanceFilter = "[Repairs Completed] < " & WSQ(DateAdd(DateInterval.Day, 2, Today))
        End With
    End Sub

    ' Configure report when Ctrl key is pressed - opens date range selection
    Private Sub ConfigureCtrlKeyReport()
        Using dateRangeForm As New frmDateRange
            ' If the writer list can't be filled, the dialog is never shown and the report runs
            ' with no instance filter.
            If SetupDateRangeForm(dateRangeForm) Then
                If dateRangeForm.ShowDialog() = DialogResult.OK Then
                    ProcessDateRangeSelection(dateRangeForm)
                End If
            End If
        End Using
    End Sub

    ' Setup the date range form with writer selection
    Private Function SetupDateRangeForm(dateRangeForm As frmDateRange) As Boolean
        Try
            With dateRangeForm.cbxWriters
                ' Index 0 is the "All writers" entry, which GetWriterFilter treats as no writer
                ' restriction.
                .Items.Add("All writers")
                .Items.AddRange(oWriterList.ToArray)
                .SelectedIndex = 0
            End With
            Return True
        Catch ex As Exception
            LogError($"Error setting up date range form: {ex.Message}")
            Return False
        End Try
    End Function

    ' Process date range selection from frmDateRange
    Private Sub ProcessDateRangeSelection(dateRangeForm As frmDateRange)
        Dim startDate = dateRangeForm.MonthCalendar1.SelectionStart
        Dim endDate = dateRangeForm.MonthCalendar1.SelectionEnd
        Dim writerFilter = GetWriterFilter(dateRangeForm.cbxWriters)

        With Crab.ActiveReport
            ' Compares the date parts only, so a single clicked day counts as the same day even if
            ' the two values differ in time.
            If startDate.ToShortDateString = endDate.ToShortDateString Then
                ' With one day picked, chkDay chooses that day alone. Without it, the report
                ' covers everything completed up to and including that day.
                If dateRangeForm.chkDay.Checked Then
                    .Title &= $" for {startDate:MM/d}"
                    .InstanceFilter = BuildSingleDayFilter(startDate, writerFilter)
                Else
                    .Title &= $" through {startDate:MM/d}"
                    .InstanceFilter = BuildThroughDateFilter(endDate, writerFilter)
                End If
            Else
                .Title &= $" for {startDate:MM/d} - {endDate:MM/d}"
                .InstanceFilter = BuildDateRangeFilter(startDate, endDate, writerFilter)
            End If
        End With
    End Sub

    ' Get writer filter string based on combo box selection
    Private Function GetWriterFilter(writerComboBox As ComboBox) As String
        ' Index 0 ("All writers") and -1 (nothing selected) both give no clause. The clause starts
        ' with " AND " so it can be appended straight onto a date filter.
        If writerComboBox.SelectedIndex < 1 Then Return String.Empty
        Return $" AND [Estimator] = {WSQ(writerComboBox.Text)}"
    End Function

    ' Build filter for a single day
    Private Function BuildSingleDayFilter(selectedDate As Date, writerFilter As String) As String
        Dim startDateStr = CStr(WSQ(DateSerial(selectedDate.Year, selectedDate.Month, selectedDate.Day)))
        Dim endDateStr = CStr(WSQ(DateSerial(selectedDate.Year, selectedDate.Month, selectedDate.Day + 1)))
        ' Half-open range from midnight of the day to midnight of the next, so completion times
        ' late in the day are kept. DateSerial rolls day + 1 over month ends: 1/31 gives 2/1 as
        ' the upper bound.
        Return $"[Repairs Completed] >= {startDateStr} And [Repairs Completed] < {endDateStr}{writerFilter}"
    End Function

    ' Build filter through a date
    Private Function BuildThroughDateFilter(endDate As Date, writerFilter As String) As String
        Dim endDateStr = CStr(WSQ(DateSerial(endDate.Year, endDate.Month, endDate.Day + 1)))
        ' Strict less-than on the next midnight includes the whole end date.
        Return $"[Repairs Completed] < {endDateStr}{writerFilter}"
    End Function

    ' Build filter for date range
    Private Function BuildDateRangeFilter(startDate As Date, endDate As Date, writerFilter As String) As String
        Dim startDateStr = CStr(WSQ(DateSerial(startDate.Year, startDate.Month, startDate.Day)))
        ' The end bound is the day after endDate, so 3/1 - 3/5 matches completions up to 3/5
        ' 23:59.
        Dim endDateStr = CStr(WSQ(DateSerial(endDate.Year, endDate.Month, endDate.Day + 1)))
        Return $"[Repairs Completed] >= {startDateStr} And [Repairs Completed] < {endDateStr}{writerFilter}"
    End Function

    ' Configure default date report (Preprod/Prod only)
    Private Sub ConfigureDefaultDateReport()
        With Crab.ActiveReport
            ' Midnight tomorrow as the bound keeps everything completed today.
            .InstanceFilter = "[Repairs Completed] < " & WSQ(DateAdd(DateInterval.Day, 1, Today))
            .Title &= $" thru {Today:MM/d}"
        End With
    End Sub

    ' Log error to debug output
    Private Sub LogError(message As String)
        Debug.WriteLine($"ReportButtonClick Error: {message}")
    End Sub

    Private Function BuildFilter(oSentData As ClsProdSettings.DisplayData) As Boolean
        Try
            oTest.Add("Build filter")

            ' Initialize filter builder
            Dim filterBuilder As New FilterBuilder()

            With oSentData
                ' The order matters. Phases go in first as an AND clause, so a custom or instance
                ' filter starting with "OR " joins onto the clauses already added.
                ProcessPhaseFilter(filterBuilder, .PhaseList)
                ProcessCustomFilter(filterBuilder, .Filter)
                ProcessInstanceFilter(filterBuilder, .InstanceFilter)

                ' Set display and combined filters
                .FilterDetails = filterBuilder.GetDisplayList()
                .NewFilter = filterBuilder.GetCombinedFilter()
            End With

            Return True

        Catch ex As Exception
            LogExError(NameOf(BuildFilter), ex)

            ' Ensure UI state is consistent on error
            oSentData.FilterDetails = New List(Of String) From {"Error building filter"}
            ' An empty NewFilter clears the DataView row filter, and the details list shows the
            ' error line.
            oSentData.NewFilter = String.Empty

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Processes phase-based filtering and updates the filter builder.
    ''' </summary>
    Private Sub ProcessPhaseFilter(filterBuilder As FilterBuilder, phaseList As String)
        If String.IsNullOrEmpty(phaseList) Then
            filterBuilder.AddDisplayItem(vbTab & "No phases listed")
            Return
        End If

        filterBuilder.AddDisplayItem(vbTab & "Phases Included:")

        ' Split and parse phases
        Dim phaseArray() As String = phaseList.Split(",")
        Dim quotedPhases As New List(Of String)

        For Each phase In phaseArray
            ' Blank entries are dropped and the rest trimmed, so "A, ,B" becomes the two phases A
            ' and B.
            If Not String.IsNullOrWhiteSpace(phase) Then
                filterBuilder.AddDisplayItem(vbTab & vbTab & phase.Trim())
                quotedPhases.Add(WQ(phase.Trim()))
            End If
        Next

        If quotedPhases.Count > 0 Then
            Dim phaseFilter = $"([Current Phase] In({String.Join(",", quotedPhases)}))"
            filterBuilder.AddFilter(phaseFilter, LogicalOperator.AndOperator)
        End If
    End Sub

    ''' <summary>
    ''' Processes custom filtering logic and updates the filter builder.
    ''' </summary>
    Private Sub ProcessCustomFilter(filterBuilder As FilterBuilder, customFilter As String)
        If String.IsNullOrEmpty(customFilter) Then
            filterBuilder.AddDisplayItem(vbTab & "No custom filter")
            Return
        End If

        Dim filterInfo = ProcessFilterString(customFilter)
        filterBuilder.AddFilter(filterInfo.FilterText, filterInfo.LogicalOperator)

        filterBuilder.AddDisplayItem(vbTab & "Custom filter:")
        filterBuilder.AddDisplayItem(vbTab & vbTab & filterInfo.FilterText)
    End Sub

    ''' <summary>
    ''' Processes instance-specific filtering logic and updates the filter builder.
    ''' </summary>
    Private Sub ProcessInstanceFilter(filterBuilder As FilterBuilder, instanceFilter As String)
        If String.IsNullOrEmpty(instanceFilter) Then
            filterBuilder.AddDisplayItem(vbTab & "No specific instance filter")
            Return
        End If

        Dim filterInfo = ProcessFilterString(instanceFilter)
        filterBuilder.AddFilter(filterInfo.FilterText, filterInfo.LogicalOperator)

        filterBuilder.AddDisplayItem(vbTab & "This instance filter:")
        filterBuilder.AddDisplayItem(vbTab & vbTab & filterInfo.FilterText)
    End Sub

    ''' <summary>
    ''' Processes a filter string to determine logical operator and clean filter text.
    ''' </summary>
    Private Function ProcessFilterString(filter As String) As FilterInfo
        Dim filterText = filter.Trim()
        Dim logicalOperator = FrmMain.LogicalOperator.AndOperator

        ' The trailing space is required, so a filter beginning with a word like "ORDER" is not
        ' taken as a conjunction. Leading spaces are trimmed first. For example, "or [Sales $] >
        ' 0" becomes "[Sales $] > 0" joined with Or.
        If filterText.ToUpper().StartsWith("OR ") Then
            filterText = filterText.Substring(3)
            logicalOperator = LogicalOperator.OrOperator
        ElseIf filterText.ToUpper().StartsWith("AND ") Then
            filterText = filterText.Substring(4)
            logicalOperator = LogicalOperator.AndOperator
        End If

        Return New FilterInfo(filterText, logicalOperator)
    End Function

    Private Sub BuildPrintFilter(oSentData As ClsProdSettings.DisplayData)

        Dim strFinalFilter
        strFinalFilter = Nothing

        With oSentData

            ' Unlike BuildFilter, phase entries are quoted here without trimming or skipping
            ' blanks.
            If IsNotNothing(.PhaseList) Then

                Dim strPhases() As String = .PhaseList.Split(",")
                Dim lstInPhases As New List(Of String)

                If strPhases.Count > 0 Then

                    For byt As Byte = 0 To strPhases.Count - 1
                        lstInPhases.Add(WQ(strPhases(byt)))
                    Next

                    strFinalFilter = "([Current Phase] In(" & String.Join(",", lstInPhases.ToArray) & "))"
                End If
            Else

                'Set the filter to Nothing so display ignores it
                .PhaseList = Nothing
            End If

            If Not IsNothing(.Filter) Then
                ' The OR/AND prefix is stripped from the stored Filter itself, so later reads of
                ' .Filter see the clause without its conjunction.
                .Filter = LTrim(.Filter)
                'This first if is done to check if the filter uses an OR conjunction to the phase filter, since everything else 
                'above is an ANDed condition, but OR can't know that, it has to be in the first clause
                If .Filter.toupper.StartsWith("OR ") Then
                    .Filter = .Filter.Substring(3)
                    ' With no earlier clause there is nothing to join to, so the OR is simply
                    ' dropped.
                    If strFinalFilter IsNot Nothing Then
                        strFinalFilter += " Or "
                    End If
                Else
                    If .Filter.toupper.StartsWith("AND ") Then
                        .Filter = .Filter.Substring(4)
                    End If
                    If Not String.IsNullOrEmpty(strFinalFilter) Then
                        strFinalFilter += " And "
                    End If
                End If
                strFinalFilter += .Filter
            End If

            'Instance filters
            If Not IsNothing(.InstanceFilter) Then
                ' Same prefix handling as the custom filter, and the stored InstanceFilter is
                ' rewritten in place.
                .InstanceFilter = LTrim(.InstanceFilter)
                'This first if is done to check if the filter uses an OR conjunction to the phase filter, since everything else 
                'above is an ANDed condition, but OR can't know that, it has to be in the first clause
                If .InstanceFilter.toupper.StartsWith("OR ") Then
                    .InstanceFilter = .InstanceFilter.Substring(3)
                    If strFinalFilter IsNot Nothing Then
                        strFinalFilter += " Or "
                    End If
                Else
                    If .InstanceFilter.toupper.StartsWith("AND ") Then
                        .InstanceFilter = .InstanceFilter.Substring(4)
                    End If
                    If Not String.IsNullOrEmpty(strFinalFilter) Then
                        strFinalFilter += " And "
                    End If
                End If
                strFinalFilter += .InstanceFilter
            End If

            .NewFilter = strFinalFilter
        End With

    End Sub

    Private Function RunDisplay() As Boolean

        oTest.Add("Run display")
        If oClsShop IsNot Nothing Then

            With ActiveReport

                'Hides the grid until all build steps are done, to enhance speed and remove weird rendering happening to grid
                grdMain.Hide()

                'Build the top of the display, so when the grid is shown it's just the catch up render that's novel, all else is complete for viewing
                lblTitle.Text = .Title
                lblTitle.Refresh()

                ' Resets all 14 report buttons, so oButtonList must hold at least 14 entries.
                For bytButtons As Byte = 0 To 13
                    oButtonList(bytButtons).BackColor = SystemColors.ButtonFace
                    oButtonList(bytButtons).ForeColor = Color.Black
                Next

                'Set active button
                If IsNumeric(.ButtonIndex) Then
                    With oButtonList(ActiveReport.ButtonIndex)
                        .BackColor = Color.Red
                        .ForeColor = Color.White
                        .Refresh()
                    End With
                End If

                ' Row autosizing is off while rows are edited below and turned back on at the end,
                ' so rows aren't measured again on each change.
                grdMain.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                If .PhaseSort.Count > 0 Then
                    For Each dr As DataRow In oDt.Rows
                        If .PhaseSort.containsKey(dr.Item("Current Phase")) Then
                            dr.Item("PhaseSort") = .PhaseSort.Item(dr.Item("Current Phase"))
                        Else
                            ' Phases not in the dictionary all share the rank PhaseSort.Count.
                            dr.Item("PhaseSort") = .PhaseSort.Count
                        End If
                    Next
                End If

                'This is completely different from above since the dictionary here only has the insurance that we want to see first, and if it's
                If .InsSort.Count > 0 Then
                    For Each dr As DataRow In oDt.Rows
                        If .InsSort.containsKey(dr.Item("Insurance Company")) Then
                            ' Listed insurers get 0 and all others 1, so an ascending sort on
                            ' InsSort puts the listed ones first.
                            dr.Item("InsSort") = 0
                        Else
                            dr.Item("InsSort") = 1
                        End If
                    Next
                End If

                ' FilterDetails must already exist, which BuildFilter makes sure of on both its
                ' success and error paths.
                .FilterDetails.Add("")
                .FilterDetails.Add(vbTab & "Sorting")
                .FilterDetails.Add(vbTab & vbTab & .Sort)

                Try
                    ' RowFilter and Sort are raw expressions from saved settings and the built
                    ' filter, so a bad column name or syntax throws here.
                    dv.RowFilter = ActiveReport.NewFilter
                    dv.Sort = ActiveReport.Sort
                Catch ex As Exception
                    Email.TextSupport(New ClsEmail With {.Body = "Error at build dataview - Filter: " & ActiveReport.NewFilter & vbCrLf & "Sort: " & ActiveReport.Sort})

                    MessageBox.Show("Error creating new dataview. Error message: " & ex.Message & vbCrLf & "This message has been sent to support. For help call (555) 010-0100.")
                    grdMain.Show()

                    Return False
                End Try

                Dim bnStack As Boolean = oClsProd.Stack

                'In this sub is present a control branch. If subcode is nothing (the default setting) then the branch is a single line addition
                'to the sublet column of each row. This makes sure that there is a code inside the sublet field, and if so, to use the field.
                'If not then it's ignored and what IS found in the dictionary under the RO is placed into that location. It is entirely
                'possible that this method will always find nothing because there's no sublet at all. In that case the sub string entered will
                'be "No Subets" or some such substitute phrase. The only case in which it will find nothing is when the sublet code in on a RO
                'that we don't have, like a canceled RO or one being worked on elsewhere.
                If .SubletCode Is Nothing Then

                    'In this case the user has requested what sublet we do have in the shop. If there's nothing in the field, there may
                    'be something in the dictionary. This ajusts for that possibility.
                    For Each dr As DataRowView In grdMain.DataSource
                        If Not IsDBNull(dr.Item("Codes")) Then

                            'This If section adds back the "," or "<br/>" (for phone app) that was replaced in the code so the commas went into the
                            'dictionary and not the sql db.
                            If bnStack Then
                                ' In stacked mode the commas in the field become line breaks.
                                ' Otherwise the text comes from the RO dictionary entry for that
                                ' row.
                                dr.Item("Sublet") = CStr(dr.Item("Sublet")).Replace(",", vbNewLine)
                            Else
                                dr.Item("Sublet") = ClsRO.RODic.Item(dr.Item("RO Number")).SubString
                            End If
                        End If
                    Next
                Else
                    'Get wanted sublets only
                    For Each dr As DataRowView In grdMain.DataSource
                        Dim strList As New List(Of String)
                        strList.AddRange(IsolateSublet(ClsRO.RODic.Item(dr.Item("RO Number")), .SubletCode))
                        If bnStack Then

                            ' Only the sublets matching SubletCode are kept, one per line when
                            ' stacked and comma-separated otherwise.
                            dr.Item("Sublet") = String.Join(vbNewLine, strList.ToArray)
                        Else
                            dr.Item("Sublet") = String.Join(",", strList.ToArray)
                        End If
                        strList = Nothing
                    Next
                End If

                Try

                    'Columns are set here. A string value concanation occurs at error reporting if this array, or the width array is empty in the Column Dictionary
                    'first to make sure it does have values. If the user accidentally removed all of the columns and attempts to run the report, that should concatenate
                    'something in the column list (named "columns")

                    If .ColList.Count = 0 Or .WidList.Count = 0 Then
                        MessageBox.Show("Error at setting columns." & vbCrLf &
                        "Some or all of the critical settings to run this report have not been set up." & vbCrLf &
                        "Contact support on this issue at (555) 010-0100.", "Column Error", MessageBoxButtons.OK)

                        'Make sure the column array and widths array have at least 1 value so it doesn't crash when building here
                    ElseIf .ColList.Count > 0 And .WidList.Count > 0 Then
                        For Each dc As DataGridViewColumn In grdMain.Columns
                            ' Every column is hidden first, so only the columns in ColList show,
                            ' in list order by DisplayIndex.
                            dc.Visible = False
                        Next
                        'Next code sets column properties to add to df below
                        If .ColList.Count > 0 Then
                            For bytL As Byte = 0 To .ColList.Count - 1
                                ' A name in ColList that is not a grid column gives Nothing here,
                                ' and the Catch below handles it.
                                With grdMain.Columns(ActiveReport.ColList(bytL))
                                    .Visible = True
                                    .DisplayIndex = bytL

                                    If bytL = ActiveReport.ColList.Count - 1 Then
                                        ' The last column fills the remaining width, so its
                                        ' WidList entry is never read.
                                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                                    Else
                                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                                        ' WidList holds fractions of the grid width. For example,
                                        ' 0.15 on a 1000-pixel grid gives 150 pixels.
                                        .Width = grdMain.Width * ActiveReport.WidList.Item(bytL)
                                    End If
                                End With
                            Next
                        End If
                    End If

                Catch ex As Exception

                    MessageBox.Show("Error at display columns. Message: " & ex.Message & vbCrLf & "Try just saving the column widths and this should fix the problem (link down below)")
                    grdMain.Show()

                    Return False

                End Try

                ' RowCount reflects the filtered view, not the full table.
                lblRows.Text = grdMain.RowCount & " Rows Displayed"

                grdMain.Focus()
                grdMain.ClearSelection()
                grdMain.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
                tbxSearch.Focus()
                ' Pressing Enter in the search box triggers btnSearch.
                AcceptButton = btnSearch
                llbSaveCol.Visible = True

            End With

            grdMain.Show()

            Return True

        Else
            MessageBox.Show($"No shop loaded.{Nl}Try exporting a new Crab Report from CCC and select 'Refresh' again.{Nl}Contact support at (555) 010-0100.", "Shop not Loaded", MessageBoxButtons.OK)
            Return False
        End If

    End Function

End Class
