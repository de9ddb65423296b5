' Computes a customer completion date on the FrmTarget form: estimated hours divided by hours per
' day, plus summed delay days, are counted forward from the calendar's start date, and the result
' feeds BuildNote. Which holidays apply comes from flags on a per-shop InsCos row, looked up by
' insurance company name and created from fixed values plus a default row when absent. Control
' events drive the chain: delay and rounding inputs call CalcDays, which calls CalcDate, while
' start-date changes rebuild the holiday list before calling CalcDate. Form-level fields such as
' oInsDR, oHol, oHolidays, oSdate, oEdate and ret carry state between these methods.
Imports VELTELIX.WebEngine
Imports VELTELIX.Internal
Imports System.Data.SqlClient
Imports SendGrid.Helpers.Mail.Model
Imports Twilio.Rest.Microvisor.V1.App
Imports System.Diagnostics.Eventing

Partial Public Class FrmTarget
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds oHol with the next occurrence, on or after the calendar start date, of each holiday
    ''' whose flag is set in oInsDR, so oInsDR must already be loaded by GetInsCoDataRow.
    ''' </summary>
    Private Sub GetHolidays()

        ' The round trip through a short date string drops any time part, so the comparisons below
        ' work on whole days.
        Dim dSdate As Date = calStart.SelectionStart.ToShortDateString
        ' Holidays are visited from latest in the year to earliest, and this offset is shared by
        ' all of them: once a later holiday is found to be past the start date, every earlier one
        ' is past too, so the offset stays 1 and the per-holiday checks are skipped.
        Dim oYearOffset As Byte = 0
        Dim tdate As Date
        oHol.Clear()

        If oInsDR.Item("Christmas") Then
            ' Example: a start date of Dec 27 sets the offset, so next year's Christmas is listed
            ' instead.
            If DateSerial(dSdate.Year, 12, 25) < dSdate Then oYearOffset = 1
            ' A fixed-date holiday on a weekend is moved to the nearest weekday: Sunday to the
            ' following Monday, Saturday to the preceding Friday.
            Select Case DateSerial(dSdate.Year + oYearOffset, 12, 25).DayOfWeek
                Case DayOfWeek.Sunday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 12, 26) 'Sunday, add a day for Monday
                Case DayOfWeek.Saturday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 12, 24) 'Saturday, sub a day for Friday
                Case Else
                    tdate = DateSerial(dSdate.Year + oYearOffset, 12, 25)
            End Select
            ' DayOfWeek counts Sunday as 0 while WeekdayName expects 1 for Sunday, hence the + 1.
            oHol.Add(tdate.ToShortDateString, "Christmas Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
        End If

        If oInsDR.Item("DayAfter") Then
            ' The Friday falling on Nov 22–28 is taken as the day after Thanksgiving.
            For i = 22 To 28
                ' The year check compares against the last day of the scanned range rather than
                ' the found date, so a start date between the holiday and that day still keeps the
                ' current year; the same pattern holds for the other scanned holidays.
                If oYearOffset = 0 Then If DateSerial(dSdate.Year, 11, 28) < dSdate Then oYearOffset = 1 : i = 22
                If DateSerial(dSdate.Year + oYearOffset, 11, i).DayOfWeek = DayOfWeek.Friday Then
                    tdate = DateSerial(dSdate.Year + oYearOffset, 11, i)
                    oHol.Add(tdate.ToShortDateString, "Day after Thanksgiving - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
                    Exit For
                End If
            Next
        End If

        If oInsDR.Item("Thanks") Then
            ' Thanksgiving is taken as the Thursday found within Nov 21–27.
            For i = 21 To 27
                If oYearOffset = 0 Then If DateSerial(dSdate.Year, 11, 27) < dSdate Then oYearOffset = 1 : i = 21
                If DateSerial(dSdate.Year + oYearOffset, 11, i).DayOfWeek = DayOfWeek.Thursday Then
                    tdate = DateSerial(dSdate.Year + oYearOffset, 11, i)
                    oHol.Add(tdate.ToShortDateString, "Thanksgiving - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
                    Exit For
                End If
            Next
        End If

        If oInsDR.Item("Vet") Then
            ' Runs only while no later holiday has already pushed the search into next year.
            If oYearOffset = 0 Then If DateSerial(dSdate.Year, 11, 11) < dSdate Then oYearOffset = 1
            Select Case DateSerial(dSdate.Year + oYearOffset, 11, 11).DayOfWeek
                Case DayOfWeek.Sunday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 11, 12) 'Sunday, add a day for Monday
                Case DayOfWeek.Saturday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 11, 10) 'Saturday, sub a day for Friday
                Case Else
                    tdate = DateSerial(dSdate.Year + oYearOffset, 11, 11)
            End Select
            oHol.Add(tdate.ToShortDateString, "Veterans Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
        End If

        If oInsDR.Item("Columbus") Then
            Dim i As Byte = 8
            ' Byte counter stepping through Oct 8–14; the Monday in that span is the second Monday
            ' of October.
            Do Until i > 14
                If oYearOffset = 0 Then If DateSerial(dSdate.Year, 10, 14) < dSdate Then oYearOffset = 1 : i = 8
                If DateSerial(dSdate.Year + oYearOffset, 10, i).DayOfWeek = DayOfWeek.Monday Then
                    tdate = DateSerial(dSdate.Year + oYearOffset, 10, i)
                    oHol.Add(tdate.ToShortDateString, "Columbus Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
                    Exit Do
                End If
                i += 1
            Loop
        End If

        If oInsDR.Item("Labor") Then
            ' The Monday within Sep 1–7 is the first Monday of September.
            For i = 1 To 7
                If oYearOffset = 0 Then If DateSerial(dSdate.Year, 9, 7) < dSdate Then oYearOffset = 1 : i = 1
                If DateSerial(dSdate.Year + oYearOffset, 9, i).DayOfWeek = DayOfWeek.Monday Then
                    tdate = DateSerial(dSdate.Year + oYearOffset, 9, i)
                    oHol.Add(tdate.ToShortDateString, "Labor Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
                    Exit For
                End If
            Next
        End If

        If oInsDR.Item("Ind") Then
            If oYearOffset = 0 Then If DateSerial(dSdate.Year, 7, 4) < dSdate Then oYearOffset = 1
            Select Case DateSerial(dSdate.Year + oYearOffset, 7, 4).DayOfWeek
                Case DayOfWeek.Sunday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 7, 5) 'Sunday, add a day for Monday
                Case DayOfWeek.Saturday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 7, 3) 'Saturday, sub a day for Friday
                Case Else
                    tdate = DateSerial(dSdate.Year + oYearOffset, 7, 4)
            End Select
            oHol.Add(tdate.ToShortDateString, "Independance Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
        End If

        If oInsDR.Item("June") Then
            ' Same weekend shifting as the other fixed-date holidays, applied to June 19.
            If oYearOffset = 0 Then If DateSerial(dSdate.Year, 6, 19) < dSdate Then oYearOffset = 1
            Select Case DateSerial(dSdate.Year + oYearOffset, 6, 19).DayOfWeek
                Case DayOfWeek.Sunday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 6, 20) 'Sunday, add a day for Monday
                Case DayOfWeek.Saturday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 6, 18) 'Saturday, sub a day for Friday
                Case Else
                    tdate = DateSerial(dSdate.Year + oYearOffset, 6, 19)
            End Select
            oHol.Add(tdate.ToShortDateString, "Juneteenth Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
        End If

        If oInsDR.Item("Memorial") Then
            ' The Monday within May 25–31 is the last Monday of May.
            For i = 25 To 31
                If oYearOffset = 0 Then If DateSerial(dSdate.Year, 5, 31) < dSdate Then oYearOffset = 1 : i = 25
                If DateSerial(dSdate.Year + oYearOffset, 5, i).DayOfWeek = DayOfWeek.Monday Then
                    tdate = DateSerial(dSdate.Year + oYearOffset, 5, i)
                    oHol.Add(tdate.ToShortDateString, "Memorial Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
                    Exit For
                End If
            Next
        End If

        If oInsDR.Item("Presidents") Then
            ' The Monday within Feb 15–21 is the third Monday of February.
            For i = 15 To 21
                If oYearOffset = 0 Then If DateSerial(dSdate.Year, 2, 21) < dSdate Then oYearOffset = 1 : i = 15
                If DateSerial(dSdate.Year + oYearOffset, 2, i).DayOfWeek = DayOfWeek.Monday Then
                    tdate = DateSerial(dSdate.Year + oYearOffset, 2, i)
                    oHol.Add(tdate.ToShortDateString, "Presidents Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
                    Exit For
                End If
            Next
        End If

        If oInsDR.Item("MLK") Then
            ' Same third-Monday scan, applied to January.
            For i = 15 To 21
                If oYearOffset = 0 Then If DateSerial(dSdate.Year, 1, 21) < dSdate Then oYearOffset = 1 : i = 15
                If DateSerial(dSdate.Year + oYearOffset, 1, i).DayOfWeek = DayOfWeek.Monday Then
                    tdate = DateSerial(dSdate.Year + oYearOffset, 1, i)
                    oHol.Add(tdate.ToShortDateString, "MLK - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
                    Exit For
                End If
            Next
        End If

        If oInsDR.Item("NewYears") Then
            If oYearOffset = 0 Then If DateSerial(dSdate.Year, 1, 1) < dSdate Then oYearOffset = 1
            Select Case DateSerial(dSdate.Year + oYearOffset, 1, 1).DayOfWeek
                Case DayOfWeek.Sunday
                    tdate = DateSerial(dSdate.Year + oYearOffset, 1, 2) 'Sunday, add a day for Monday
                Case DayOfWeek.Saturday
                    ' A Saturday New Year's Day is observed on Dec 31 of the year before; with the
                    ' offset at 1 that is Dec 31 of the start date's own year.
                    tdate = DateSerial(dSdate.Year + oYearOffset - 1, 12, 31) 'Saturday, sub a day for Friday
                Case Else
                    tdate = DateSerial(dSdate.Year + oYearOffset, 1, 1)
            End Select
            oHol.Add(tdate.ToShortDateString, "New Years Day - " & WeekdayName(tdate.DayOfWeek + 1) & " " & tdate.ToShortDateString)
        End If
    End Sub

    ''' <summary>
    ''' Loads oInsDR for this shop and the current record's insurance company, inserting a row first
    ''' if none exists; returns False on any exception, leaving oInsDR unchanged.
    ''' </summary>
    Private Function GetInsCoDataRow() As Boolean
        Try
            ret = Data.GetSingleRow("SELECT * From InsCos WHERE ShopID = " _
            & oClsShop.ID & " And ProgID = 4 and [Company] = " & WSQ(dr.Item("Insurance Company")))

            ' No matching row: insert one, then repeat the same query so oInsDR gets the stored
            ' row rather than the values just built.
            If ret.IsNothing Then
                InsertInsCo(dr.Item("Insurance Company"))
                'get the new default DR
                ret = Data.GetSingleRow("SELECT * From InsCos WHERE ShopID = " _
            & oClsShop.ID & " And ProgID = 4 and [Company] = " & WSQ(dr.Item("Insurance Company")))
            End If
            oInsDR = ret.RetRow
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds a single INSERT for InsCos: ShopID and the quoted company name first, then each table
    ''' column after the first, in table order, with values chosen by column position.
    ''' </summary>
    Private Function InsertInsCo(ByVal oInsCoName) As Boolean
        Dim oColumnList As New List(Of String)
        Dim oValuesList As New List(Of Object)
        Try
            oColumnList.Add("[ShopID]")
            oValuesList.Add(oClsShop.ID)

            oColumnList.Add("[Company]")
            oValuesList.Add(WSQ(oInsCoName))

            ' Column names are fetched once and cached in oInsCoColumns for later inserts.
            If oInsCoColumns.Count = 0 Then oInsCoColumns = GetTableColNames()

            For i As Short = 0 To oInsCoColumns.Count - 1
                Select Case i
                    Case 0
                        ' The first table column is left out of the insert.
                        Continue For
                    Case 1
                        ' Positions 1, 2 and 3 get the fixed values 1, 2 and 4.
                        oColumnList.Add(WB(oInsCoColumns(i)))
                        oValuesList.Add(1)
                    Case 2
                        oColumnList.Add(WB(oInsCoColumns(i)))
                        oValuesList.Add(2)
                    Case 3
                        oColumnList.Add(WB(oInsCoColumns(i)))
                        oValuesList.Add(4)
                    Case Else
                        oColumnList.Add(WB(oInsCoColumns(i)))

                        If i = 6 Then 'set these to 4 for Mitchell if they are not set yet
                            oValuesList.Add(4)

                        Else

                            ' Other columns copy the default row: DBNull becomes the SQL keyword
                            ' NULL, numeric values are converted with CInt, and anything else is
                            ' added unchanged.
                            If IsDBNull(oDefaultInsDR.Item(oInsCoColumns(i))) Then
                                oValuesList.Add("NULL")
                            Else
                                If IsNumeric(oDefaultInsDR.Item(oInsCoColumns(i))) Then
                                    oValuesList.Add(CInt(oDefaultInsDR.Item(oInsCoColumns(i))))
                                Else
                                    oValuesList.Add(oDefaultInsDR.Item(oInsCoColumns(i)))
                                End If
                            End If
                        End If
                End Select
            Next
            ' The values are joined into the statement text as they stand, so only entries already
            ' wrapped, like the company name via WSQ, reach SQL as quoted literals.
            ret = Data.DoCommand("INSERT INTO InsCos(" & String.Join(",", oColumnList.ToArray) _
                & ") Values(" & String.Join(",", oValuesList.ToArray) & ")")
            If ret.ErrorFound Then
                ' The failing statement is put on the clipboard before the message box is shown.
                My.Computer.Clipboard.SetText(ret.SQLStatement)
                MsgBox("Error inserting default ins co")
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            S.SendLogReason.Add("Error inserting default ins co")
            Return False
        Finally
            ' The lists are released whether the insert succeeded, failed or threw.
            oColumnList = Nothing
            oValuesList = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sums the five delay inputs into lblDaysDelayed and the total-delay label, then recalculates;
    ''' this runs only on mouse release over these controls.
    ''' </summary>
    Private Sub AllCustNUDs_MouseUp(sender As Object, e As MouseEventArgs) Handles nudSublet1.MouseUp, nudSublet2.MouseUp, nudRecon.MouseUp, nudNew.MouseUp, nudLKQ.MouseUp
        'Cust
        lblDaysDelayed.Text = nudNew.Value + nudLKQ.Value + nudSublet1.Value + nudSublet2.Value + nudRecon.Value
        lblTotalDelay.Text = lblDaysDelayed.Text
        CalcDays()
    End Sub

    Private Sub NudHPDCust_ValueChanged(sender As Object, e As EventArgs) Handles nudHPD.ValueChanged
        CalcDays()
    End Sub

    ''' <summary>
    ''' Rebuilds oHol for the new start date before CalcDate recomputes the end date.
    ''' </summary>
    Private Sub CalStart_DateChanged(sender As Object, e As DateRangeEventArgs) Handles calStart.DateChanged
        lblStartDate.Text = "Start Date - " & Format(calStart.SelectionStart, "M/d")
        GetHolidays()
        CalcDate()
    End Sub

    Private Sub CalStart_MouseUp(sender As Object, e As MouseEventArgs) Handles calStart.MouseUp
    End Sub

    Private Sub ChkRoundUpCust_MouseUp(sender As Object, e As MouseEventArgs) Handles chkRound.MouseUp
        CalcDays()
    End Sub

    Private Sub ChkInclWeekends_MouseUp(sender As Object, e As MouseEventArgs) Handles chkInclWeekends.MouseUp
        CalcDate()
    End Sub

    Private Sub ChkInclHolidays_MouseUp(sender As Object, e As MouseEventArgs) Handles chkInclHolidays.MouseUp
        CalcDate()
    End Sub

    ''' <summary>
    ''' Stores the include-today choice as 1 or 0 in FirstCust on the current Targets row, and
    ''' recalculates only when that write succeeds.
    ''' </summary>
    Private Sub ChkInclTodayCust_MouseUp(sender As Object, e As MouseEventArgs) Handles chkInclToday.MouseUp
        ret = Data.DoCommand("UPDATE Targets SET FirstCust = " & IIf(chkInclToday.Checked, 1, 0) & " WHERE ID = " & oTargetID)
        If ret.ErrorFound Then
            MsgBox("Error writing to database")
        Else
            CalcDate()
        End If
    End Sub

    Private Sub CbxSubletDesc1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxSubletDesc1.SelectedIndexChanged
        ' oDoneLoading stops the combo from writing back to the database while the form is filling
        ' it; single quotes are doubled to keep the text a valid SQL literal.
        If oDoneLoading Then
            ret = Data.DoCommand("UPDATE Targets SET SubletDesc1 = '" & cbxSubletDesc1.Text.Replace("'", "''") & "' WHERE ID = " & oTargetID)
            If ret.ErrorFound Then
                MsgBox("Error writing to database")
            Else
                BuildNote()
            End If
        End If
    End Sub

    Private Sub CbxSubletDesc2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxSubletDesc2.SelectedIndexChanged
        If oDoneLoading Then
            ret = Data.DoCommand("UPDATE Targets SET SubletDesc2 = '" & cbxSubletDesc2.Text.Replace("'", "''") & "' WHERE ID = " & oTargetID)
            If ret.ErrorFound Then
                MsgBox("Error writing to database")
            Else
                BuildNote()
            End If
        End If
    End Sub

    Private Sub ChkContact_CheckedChanged(sender As Object, e As EventArgs) Handles chkContact.CheckedChanged
        calContact.Visible = chkContact.Checked
        BuildNote()
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked, so the note is rebuilt once per
    ''' switch rather than twice.
    ''' </summary>
    Private Sub RbnSpoke_CheckedChanged(sender As Object, e As EventArgs) Handles rbnSpoke.CheckedChanged
        If rbnSpoke.Checked Then BuildNote()
    End Sub

    Private Sub RbnMessage_CheckedChanged(sender As Object, e As EventArgs) Handles rbnMessage.CheckedChanged
        If rbnMessage.Checked Then BuildNote()
    End Sub

    Private Sub TbxNameOrAddress_Leave(sender As Object, e As EventArgs) Handles tbxNameOrAddress.Leave
        ' Email addresses are lowercased, other entries go through FormatSentence; if this changes
        ' the text, TextChanged also calls BuildNote.
        If rbnEmail.Checked Then tbxNameOrAddress.Text = tbxNameOrAddress.Text.ToLower Else tbxNameOrAddress.Text = FormatSentence(tbxNameOrAddress.Text, Nothing, True)
        BuildNote()
    End Sub

    Private Sub TbxNameOrAddress_TextChanged(sender As Object, e As EventArgs) Handles tbxNameOrAddress.TextChanged
        BuildNote()
    End Sub

    Private Sub MtbPhone_MouseUp(sender As Object, e As MouseEventArgs) Handles mtbPhone.MouseUp
        ' Switching the mask format makes Text hold only typed characters, so an empty field is
        ' detected and the caret is placed at the first position; the original format is then
        ' restored.
        mtbPhone.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        If mtbPhone.Text.Length = 0 Then mtbPhone.SelectionStart = 0
        mtbPhone.TextMaskFormat = MaskFormat.IncludePromptAndLiterals
    End Sub

    Private Sub MtbPhone_TextChanged(sender As Object, e As EventArgs) Handles mtbPhone.TextChanged
        ' The note is rebuilt only once every required mask position is filled.
        If mtbPhone.MaskCompleted Then BuildNote()
    End Sub

    Private Sub TabNotes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabNotes.SelectedIndexChanged
        ' Tab 0 holds the documentation note; any other tab is treated as the message.
        If tabNotes.SelectedIndex = 0 Then
            btnCopy.Text = "Copy documentation note"
            btnSave.Text = "Copy documentation note and close"
        Else
            btnCopy.Text = "Copy message"
            btnSave.Text = "Copy message and close"
        End If
    End Sub

    ''' <summary>
    ''' Turns estimated hours into working days, adds delay days, writes the total to lblDaysTotal
    ''' and passes it on to CalcDate; nothing happens while lblEstHours is not numeric.
    ''' </summary>
    Private Sub CalcDays()
        'CalcDays calculates total days
        Dim oTotalCusts As Byte = 0
        If IsNumeric(lblEstHours.Text) Then
            ' FormatNumber with -1 uses the regional default number of decimals.
            lblDays.Text = FormatNumber(lblEstHours.Text / CDbl(nudHPD.Value), -1)
            ' Math.Round rounds halves to even, so 2.5 becomes 2.
            lblDaysRounded.Text = Math.Round(CSng(lblDays.Text))
            ' With rounding up checked, any fraction adds a day: 20 hours at 8 per day gives 2.5,
            ' rounded to 2, then raised to 3.
            If chkRound.Checked And CSng(lblDays.Text) > CSng(lblDaysRounded.Text) Then
                lblDaysRounded.Text = CSng(lblDaysRounded.Text) + 1
            End If
            If IsNumeric(lblDaysRounded.Text) Then oTotalCusts = CByte(lblDaysRounded.Text)
            ' The total is held in a Byte, so it must stay within 0–255; 3 rounded days plus 2
            ' delay days gives 5.
            If IsNumeric(lblDaysDelayed.Text) Then oTotalCusts = oTotalCusts + CDbl(lblDaysDelayed.Text)
            lblDaysTotal.Text = oTotalCusts
            CalcDate()
            btnSave.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Computes the customer date from the start date and lblDaysTotal, lists collected holidays in
    ''' tbxHolidays and rebuilds the note; it exits when the total is missing, not numeric or below
    ''' 1.
    ''' </summary>
    Private Sub CalcDate()
        Try
            If IsNumeric(lblDaysTotal.Text) Then
                If CByte(lblDaysTotal.Text) < 1 Then Exit Sub
            Else
                Exit Sub
            End If
            oSdate = calStart.SelectionRange.Start
            ' Counting today uses up one of the days: a total of 5 starting Monday ends Friday
            ' with include today checked, or the following Monday without it.
            oEdate = DateAdd(DateInterval.Day, CByte(lblDaysTotal.Text) - IIf(chkInclToday.Checked, 1, 0), calStart.SelectionRange.Start)
            ' Emptied here so tbxHolidays shows only what is gathered during this call.
            oHolidays.Clear()
            ' The end date is replaced by AddDays' result from the start and provisional end dates
            ' before it is displayed.
            oEdate = AddDays(oSdate, oEdate)
            'Cust
            lblCustomerDate.Text = "Customer Date - " & Format(oEdate, "M/d")
            tbxHolidays.Text = String.Empty
            If oHolidays.Count > 0 Then
                For i As Byte = 0 To oHolidays.Count - 1
                    tbxHolidays.Text &= CType(oHolidays(i), String) & vbNewLine
                Next
            End If
            SetTargetCalCust()
            BuildNote()
            btnSave.Visible = True
        Catch ex As Exception
            ' The log entry records the holiday list and both dates to help reproduce the failure;
            ' the exception is not rethrown.
            AddErrorLogString("CalcustDate error. Details:" & vbNewLine & "Holiday list: " & String.Join(vbNewLine, oHolidays.ToArray()) & "Cal start date: " & calStart.SelectionRange.Start.ToString & vbNewLine & "Cal cust end: " & oEdate.ToString & vbNewLine, "Error calculating date", ex.Message, "")
        End Try
    End Sub

End Class
