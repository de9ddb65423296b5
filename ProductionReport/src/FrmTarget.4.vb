' Fills two month calendars around the chosen start date, counts days forward while skipping
' weekends and holidays as the check boxes direct, and saves the target settings to the Targets
' table. The deductible and betterment controls keep the chosen amount in gbxDed.Tag or tbxBett,
' and most of their handlers call BuildNote so the note follows the inputs. Save and Copy both run
' VerifyTarget first. Save then inserts a target row when oTargetID is 0 and runs UpdateTarget,
' and only after that is the open tab's note copied to the clipboard and the form closed.
' BuildHTML shows that note in a browser window.
Partial Public Class FrmTarget
    Inherits System.Windows.Forms.Form


    Private Function SetTargetCalCust() As Boolean
        '>cust
        Dim thisStartOfMonth As Date = DateSerial(oSdate.Year, oSdate.Month, 1)
        ' Despite its name, this is the first day of the following month. It is used as an
        ' exclusive upper bound for the first calendar and as the month shown in the second.
        Dim thisEndOfMonth As Date = DateAdd(DateInterval.Month, 1, thisStartOfMonth)
        lblMonth1.Text = Format(oSdate, "MMMM")
        lblMonth2.Text = Format(DateAdd(DateInterval.Month, 1, oSdate), "MMMM")

        Dim LastDayOfThisMonth As Byte = Date.DaysInMonth(DatePart(DateInterval.Year, thisStartOfMonth), DatePart(DateInterval.Month, thisStartOfMonth))
        Dim LastDayofNextMonth As Byte = Date.DaysInMonth(DatePart(DateInterval.Year, thisEndOfMonth), DatePart(DateInterval.Month, thisEndOfMonth))
        ' DayOfWeek counts Sunday as 0, so subtracting it steps back to the Sunday on or before
        ' the first. For example, a month that starts on a Wednesday (3) begins its grid three
        ' days earlier.
        Dim thisStartSunday As Date = DateAdd(DateInterval.Day, 0 - thisStartOfMonth.DayOfWeek, thisStartOfMonth)
        Dim thisEndSunday As Date = DateAdd(DateInterval.Day, 0 - thisEndOfMonth.DayOfWeek, thisEndOfMonth)

        Dim twoMonthsPrint As Boolean = False
        ' Rows 3 to 8 give six weeks of seven cells, 42 in all, which is enough for any month to
        ' fit from its starting Sunday. The date advances one day per cell in row-major order.
        For Row As Byte = 3 To 8
            For column As Byte = 0 To 6
                Dim dis As Control = tlpCal1.GetControlFromPosition(column, Row)
                dis.BackColor = SystemColors.ButtonFace
                If thisStartSunday.Month = thisStartOfMonth.Month Then
                    dis.Text = thisStartSunday.Day

                    ' Days inside the selected range oSdate to oEdate (inclusive) are shown in
                    ' red.
                    If thisStartSunday >= oSdate And thisStartSunday <= oEdate Then
                        dis.BackColor = Color.Red
                        dis.ForeColor = Color.White
                    Else
                        dis.ForeColor = Color.Black
                    End If
                Else
                    ' Leading days from the previous month are shown in gray, while trailing days
                    ' from the next month are blanked, because the second calendar shows those.
                    If thisStartSunday >= thisEndOfMonth Then
                        dis.Text = ""
                    Else
                        dis.Text = thisStartSunday.Day
                        dis.ForeColor = Color.Gray
                    End If
                End If
                dis = Nothing
                thisStartSunday = DateAdd(DateInterval.Day, 1, thisStartSunday)
            Next
        Next

        For Row As Byte = 3 To 8
            For column As Byte = 0 To 6
                Dim dis As Control = tlpCal2.GetControlFromPosition(column, Row)
                dis.BackColor = SystemColors.ButtonFace
                If thisEndSunday.Month = thisEndOfMonth.Month Then
                    dis.Text = thisEndSunday.Day

                    If thisEndSunday >= oSdate And thisEndSunday <= oEdate Then
                        dis.BackColor = Color.Red
                        dis.ForeColor = Color.White
                    Else
                        dis.ForeColor = Color.Black
                    End If
                    ' twoMonthsPrint becomes True once a week row ends on a Saturday (column 6)
                    ' that is the month's last day or a trailing day. Every cell after that is
                    ' left blank, so no extra week is printed.
                    If column = 6 And thisEndSunday.Day = LastDayofNextMonth Then twoMonthsPrint = True
                Else
                    If twoMonthsPrint Then
                        dis.Text = ""
                    ElseIf thisEndSunday < thisEndOfMonth Then
                        dis.Text = ""

                    ElseIf thisEndSunday >= DateAdd(DateInterval.Month, 1, thisEndOfMonth) Then
                        dis.ForeColor = Color.Gray
                        dis.Text = thisEndSunday.Day
                        If column = 6 Then twoMonthsPrint = True
                    End If
                End If
                If LastDayofNextMonth = thisEndSunday.Day And column = 6 Then twoMonthsPrint = True
                dis = Nothing
                thisEndSunday = DateAdd(DateInterval.Day, 1, thisEndSunday)
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns 1 for Sunday through 7 for Saturday.
    ''' </summary>
    Private Function WhatDay(myDate As Date) As Integer
        Return Weekday(myDate, vbSunday)
    End Function

    ''' <summary>
    ''' Returns the date reached by stepping from sDate across the span to eDate, adding one day for
    ''' each excluded holiday or weekend day found on the way. It also recounts oSkipWeekends and
    ''' oSkipHol. For example, starting on a Friday with eDate two days later and weekends excluded:
    ''' i is 2, Saturday raises it to 3, Sunday raises it to 4, and the result is the Tuesday.
    ''' </summary>
    Function AddDays(sDate As Date, eDate As Date) As Date
        ' Both i and c are Byte, so a span above 255 days or an eDate before sDate raises an
        ' overflow.
        Dim i As Byte = DateDiff(DateInterval.Day, sDate, eDate)
        Dim iDate As Date
        Dim c As Byte = 0
        oSkipWeekends = 0
        oSkipHol = 0
        Do
            ' DateSerial rolls an out-of-range day number into the following months, so sDate.Day
            ' + c may pass the month's end.
            iDate = DateSerial(sDate.Year, sDate.Month, sDate.Day + c)
            If chkInclHolidays.Checked = False Then
                ' Holiday keys must use the same short-date text as the current culture produces
                ' here, or no holiday will match.
                If oHol.ContainsKey(iDate.ToShortDateString) Then
                    i = i + 1
                    oHolidays.Add(oHol(iDate.ToShortDateString))
                    oSkipHol += 1
                End If
            End If
            If chkInclWeekends.Checked = False Then
                ' Weekday defaults to Sunday = 1 and Saturday = 7. A holiday on a weekend, with
                ' both excluded, extends the window by one day and counts as a holiday.
                If (Weekday(iDate) = vbSunday Or Weekday(iDate) = vbSaturday) And Not (chkInclHolidays.Checked = False AndAlso oHol.ContainsKey(iDate.ToShortDateString)) Then
                    i = i + 1
                    oSkipWeekends += 1
                End If
            End If
            c = c + 1
        Loop Until c > i
        Return DateAdd(DateInterval.Day, i, sDate)
    End Function
    ''' <summary>
    ''' Writes the form's values onto the Targets row oTargetID. Check boxes are stored as 1 or 0,
    ''' and values are concatenated into the statement, so lblDays.Text must hold a number. It
    ''' returns False when the command reports an error or throws, and a thrown error is logged.
    ''' </summary>
    Private Function UpdateTarget() As Boolean
        Dim sql As New Text.StringBuilder
        Try
            With sql
                .Append("UPDATE Targets")
                .Append(" SET ")
                .Append("InsCoID = " & oInsDR.Item("ID"))
                .Append(",[DaysCust] = " & lblDays.Text)
                .Append(",[HPDCust] = " & nudHPD.Value)
                .Append(",[RoundCust] = " & IIf(chkRound.Checked, 1, 0))
                .Append(",[FirstCust] = " & IIf(chkInclToday.Checked, 1, 0))
                .Append(",[WeekendsCust] = " & IIf(chkInclWeekends.Checked, 1, 0))
                .Append(",[NewCust] = " & nudNew.Value)
                .Append(",[LKQCust] = " & nudLKQ.Value)
                .Append(",[ReconCust] = " & nudRecon.Value)
                .Append(",[Sublet1Cust] = " & nudSublet1.Value)
                .Append(",[Sublet2Cust] = " & nudSublet2.Value)
                .Append(" WHERE ID = " & oTargetID)
                ret = Data.DoCommand(.ToString)
                If ret.ErrorFound Then
                    Return False
                Else
                    Return True
                End If
            End With
        Catch ex As Exception
            AddErrorLogString("TDC/Update target", "Error saving target date data", ex.Message, "")
            Return False
        End Try

    End Function


    Private Sub Print_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        BuildHTML()
    End Sub

    Private Sub BtnNote_Click(sender As Object, e As EventArgs) Handles btnNote.Click
        BuildNote()
    End Sub

    ''' <summary>
    ''' Shows the note of the open tab as a page in the browser window, which views, e-mails or
    ''' prints it.
    ''' </summary>
    Private Sub BuildHTML()
        ' Tab 0 holds the note; any other tab uses the message text.
        Dim oText As String = If(tabNotes.SelectedIndex = 0, tbxNote.Text, tbxMessage.Text)
        Dim b As New ClsBrowse With {.Filename = "Target " & dr.Item("RO"), .Desc = lblTitle.Text.Replace(vbCrLf, "")}
        ' The text is HTML-encoded before line breaks become <br>, so the inserted tags are not
        ' escaped.
        b.HTML = "<html><body><h3>" & Web.HttpUtility.HtmlEncode(b.Desc) & "</h3><p>" & Web.HttpUtility.HtmlEncode(oText).Replace(vbCrLf, "<br>") & "</p></body></html>"
        ' The browser form is modal and is disposed when it closes.
        Using frm As New FrmBrowser(b, b.Desc)
            frm.ShowDialog()
        End Using
    End Sub
    Private Sub BuildPDF()
    End Sub


    ''' <summary>
    ''' Collects a line for each required entry missing for the chosen contact method, plus
    ''' deductible, betterment and estimate lines. It returns True when nothing is missing or the
    ''' user chooses to continue.
    ''' </summary>
    Private Function VerifyTarget() As Boolean
        Dim Missing As New Text.StringBuilder
        With Missing
            If rbnPerson.Checked Then
                If tbxNameOrAddress.Text = String.Empty Then
                    .AppendLine("Name of person you spoke to")
                End If
            ElseIf rbnPhone.Checked Then
                If rbnSpoke.Checked = False And rbnMessage.Checked = False Then
                    .AppendLine("Specify spoke to or left message")
                End If
                If tbxNameOrAddress.Text = String.Empty Then
                    .AppendLine("Name of person you called")
                End If
                If Not mtbPhone.MaskCompleted Then
                    .AppendLine("Incomplete or missing phone number")
                End If
            ElseIf rbnEmail.Checked Then
                If tbxNameOrAddress.Text = String.Empty Then
                    .AppendLine("Email address")
                End If
            ElseIf rbnText.Checked Then
                If Not mtbPhone.MaskCompleted Then
                    .AppendLine("Incomplete or missing phone number")
                End If
            Else
                .AppendLine("Contact method not selected")
            End If
            ' Both the empty box and its placeholder text count as a missing betterment amount.
            If chkBett.Checked And tbxBett.Text = "" Then
                .AppendLine("Betterment Amount")
            End If
            If chkBett.Checked And tbxBett.Text = "Enter Betterment Amount" Then
                .AppendLine("Betterment Amount")
            End If
            ' The deductible is read from gbxDed.Tag, which the radio buttons and the amount box
            ' set, rather than from the box itself.
            If chkDed.Checked And gbxDed.Tag = "" Then
                .AppendLine("Deductible Amount")
            End If
            If chkDed.Checked And tbxDed.Text = "Enter Deductible" Then
                .AppendLine("Deductible Amount")
            End If
            If tbxEstLines.Text = String.Empty Then
                .AppendLine("Estimate line range or line #s")
            End If

            If .Length > 0 Then
                If MsgBox("Missing selection(s)." & vbCr & vbCr &
                          .ToString & "." & vbCr & vbCr &
                          "Continue with missing info?", vbYesNo, "obroRa Image Manager") = vbYes Then
                    Return True
                Else
                    Return False
                End If
            End If
        End With
        Return True
    End Function


    ''' <summary>
    ''' Copies the note of the open tab; Save also writes the target (its first level is inserted
    ''' when the RO has none yet) and closes.
    ''' </summary>
    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles btnSave.Click, btnCopy.Click
        If Not VerifyTarget() Then Exit Sub
        If sender Is btnSave Then
            ' InsertNewTarget's result goes into oTgtDt, and Nothing is treated as a failed save.
            ' A failed save leaves the form open and copies nothing.
            If oTargetID = 0 Then oTgtDt = InsertNewTarget()
            If oTgtDt Is Nothing OrElse Not UpdateTarget() Then MsgBox("Error saving target") : Exit Sub
        End If
        Dim oText As String = If(tabNotes.SelectedIndex = 0, tbxNote.Text, tbxMessage.Text)
        If oText <> "" Then My.Computer.Clipboard.SetText(oText)
        If sender Is btnSave Then Close()
    End Sub
    Private Sub RadioButtons_MouseUp(sender As Object, e As MouseEventArgs) Handles rbnWaive.MouseUp, rbn50.MouseUp, rbn100.MouseUp, rbn200.MouseUp, rbn1500.MouseUp, rbn250.MouseUp, rbn1000.MouseUp, rbn300.MouseUp, rbn750.MouseUp, rbn500.MouseUp
        Dim disRbn As RadioButton = sender
        ' The clicked preset's caption, lower-cased, becomes the recorded deductible that
        ' BuildNote and VerifyTarget read.
        gbxDed.Tag = disRbn.Text.ToLower
        BuildNote()
    End Sub
    Private Sub RbnDed_CheckedChanged(sender As Object, e As EventArgs) Handles rbnDed.CheckedChanged
        ' Choosing a typed amount unchecks every radio button in tlpDed, so no preset stays
        ' selected, and puts the placeholder in the box for the user to overwrite.
        If rbnDed.Checked Then
            tbxDed.Text = "Enter Deductible"
            tbxDed.Enabled = True
            tbxDed.ForeColor = Color.Black
            For Each dis As Control In tlpDed.Controls
                If TypeOf (dis) Is RadioButton Then
                    CType(dis, RadioButton).Checked = False

                End If
            Next
        Else
            tbxDed.Text = "Other amt."
            tbxDed.Enabled = False
            tbxDed.ForeColor = Color.Gray
        End If
        ' The recorded deductible becomes the box's current text, which is one of the two
        ' placeholders at this point.
        gbxDed.Tag = tbxDed.Text
        tbxDed.SelectAll()
        tbxDed.Focus()
        BuildNote()
    End Sub

    Private Sub CbxDed_CheckedChanged(sender As Object, e As EventArgs) Handles chkDed.CheckedChanged
        If chkDed.Checked Then
            gbxDed.Visible = True
        Else
            gbxDed.Visible = False
        End If

        BuildNote()

    End Sub
    Private Sub CbxDed_MouseUp(sender As Object, e As MouseEventArgs) Handles chkDed.MouseUp
        ' Cleared first, unless a preset is in use, so that "$", empty text or the typed-amount
        ' placeholder leaves no deductible recorded.
        If tbxDed.Text <> "Other amt." Then gbxDed.Tag = ""
        If tbxDed.Text = "$" Then
        ElseIf tbxDed.Text = "" Then
        ElseIf tbxDed.Text = "Other amt." Then
        ElseIf tbxDed.Text = "Enter Deductible" Then

        ElseIf IsNumeric(tbxDed.Text) Then
            ' A numeric entry is reformatted with two decimals in the current culture's currency
            ' format and recorded in the Tag.
            tbxDed.Text = FormatCurrency(tbxDed.Text, 2)
            gbxDed.Tag = tbxDed.Text
        End If
        BuildNote()
    End Sub

    Private Sub TbxDed_MouseDown(sender As Object, e As MouseEventArgs) Handles tbxDed.MouseDown
        ' Selecting all the text on click lets typing replace the placeholder or old amount.
        tbxDed.SelectAll()
        tbxDed.Focus()
        tbxDed.Select()
    End Sub

    Private Sub TbxDed_KeyUp(sender As Object, e As KeyEventArgs) Handles tbxDed.KeyUp
        ' "$" and empty text clear the recorded amount; the placeholders are accepted silently.
        If tbxDed.Text = "$" Then
            gbxDed.Tag = ""
        ElseIf tbxDed.Text = "" Then
            gbxDed.Tag = ""
        ElseIf tbxDed.Text = "Other amt." Then
        ElseIf tbxDed.Text = "Enter Deductible" Then
        ElseIf IsNumeric(tbxDed.Text) Then
            ' The Tag holds the formatted amount while the box keeps the raw typing, and
            ' TbxDed_Leave formats the box later.
            gbxDed.Tag = FormatCurrency(tbxDed.Text, 2)
        Else
            MessageBox.Show("Invalid Entry", "Target Date Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' This drops the last character on the assumption that it was just typed; for example
            ' "12a" becomes "12". The Tag keeps its previous value, and BuildNote is skipped.
            tbxDed.Text = tbxDed.Text.Substring(0, tbxDed.Text.Length - 1)
            tbxDed.Focus()
            tbxDed.SelectionStart = tbxDed.Text.Length
            Exit Sub
        End If
        BuildNote()
    End Sub

    Private Sub TbxDed_Leave(sender As Object, e As EventArgs) Handles tbxDed.Leave
        If IsNumeric(tbxDed.Text) Then
            tbxDed.Text = FormatCurrency(tbxDed.Text, 2)
        End If
    End Sub


    Private Sub CbxBett_CheckedChanged(sender As Object, e As EventArgs) Handles chkBett.CheckedChanged
        If chkBett.Checked Then

            tbxBett.Visible = True
            lblBett.Visible = True
            tbxBett.SelectAll()
            tbxBett.Focus()
            tbxBett.Select()
        Else
            tbxBett.Visible = False
            lblBett.Visible = False
            ' Clearing the text fires TbxBett_TextChanged, which rebuilds the note a second time.
            tbxBett.Text = ""
        End If
        BuildNote()

    End Sub
    Private Sub TbxBett_Leave(sender As Object, e As EventArgs) Handles tbxBett.Leave
        If IsNumeric(tbxBett.Text) Then
            ' Betterment is formatted as whole currency with no decimals. An empty box is allowed,
            ' while any other non-numeric entry is cleared and focus returns to the box.
            tbxBett.Text = FormatCurrency(tbxBett.Text, 0)
        Else
            If String.IsNullOrEmpty(tbxBett.Text) Then Exit Sub
            MsgBox("Invalid entry")
            tbxBett.Text = String.Empty
            tbxBett.Focus()
        End If
    End Sub

    Private Sub TbxBett_TextChanged(sender As Object, e As EventArgs) Handles tbxBett.TextChanged

        ' The note is rebuilt on every keystroke, so it shows the raw text until Leave formats it.
        BuildNote()
    End Sub

    Private Sub TbxBett_MouseDown(sender As Object, e As MouseEventArgs) Handles tbxBett.MouseDown
        tbxBett.SelectAll()
        tbxBett.Focus()
        tbxBett.Select()
    End Sub
End Class
