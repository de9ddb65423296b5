' Builds a dated contact note from the form's current control values and writes it to tbxNote.
' When email or text is the chosen contact method, it then builds a customer-facing message into
' tbxMessage. All versions read the same inputs: the last two rows of grdEst, the day and delay
' labels, the delay counters, the start and contact calendars, the part and reminder checkboxes,
' and the target date held in oEdate. Any exception is passed to AddErrorLogString together with
' the text built up to that point.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Collections.Generic
Imports System.Net.Mail
Imports System.Security.Permissions
Imports System.Text
Imports System.Web.HttpUtility
Imports ProductionReport.Common

Partial Public Class FrmTarget
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds both texts from scratch on every call, so it can be called again after any input
    ''' changes. The note comes first, then the email or text message built in the same builder. If
    ''' neither email nor text is selected, tbxMessage keeps whatever it held before.
    ''' </summary>
    Private Sub BuildNote()
        ' Until oDoneLoading is set, calls return at once, so the note is never built from
        ' controls that are still being filled in.
        If Not oDoneLoading Then Exit Sub
        ' One builder serves the note and then the message; it is emptied between them with Remove
        ' once the note has been copied out.
        Dim oStrb = New Text.StringBuilder
        ' Declared once and never reset, so a True set while building the note stays True for the
        ' message. The message sections test the same delay condition, so they set it in exactly
        ' the same cases.
        Dim oSentCheck As Boolean
        Try
            ' Normalises the deductible stored in gbxDed.Tag in place, for example "500" becomes
            ' "500.00" and then "$500.00". Because the Tag keeps the result, the InStr checks stop
            ' repeated calls from adding a second "." or "$". "500.5" only gains the sign and
            ' becomes "$500.5".
            If IsNumeric(gbxDed.Tag) Then 'Ded was selected
                If InStr(gbxDed.Tag, ".") = 0 Then gbxDed.Tag = gbxDed.Tag & "."c & "00"
                If InStr(gbxDed.Tag, "$") = 0 Then gbxDed.Tag = "$"c & gbxDed.Tag
            End If
            ' When a next contact is scheduled, a separate stamped entry carrying the next update
            ' date is written above the main entry, with blank lines between them.
            If chkContact.Checked Then
                oStrb.AppendLine(Format(Now, "M/d/yyyy") & " -- " & Format(Now, "h:mm tt") & " " & UCase(tbxWriter.Text))
                oStrb.AppendLine()
                oStrb.AppendLine("***********Next Update " & Format(calContact.SelectionRange.Start, "M/d/yyyy") & "***********")
                oStrb.AppendLine()
                oStrb.AppendLine()
            End If
            ' The main entry always starts with the current date, time and upper-cased writer
            ' name, whichever contact method is chosen.
            oStrb.AppendLine(Format(Now, "M/d/yyyy") & " -- " & Format(Now, "h:mm tt") & " " & UCase(tbxWriter.Text))
            oStrb.AppendLine()
            ' The contact method radio buttons are tested in order and the first one checked wins.
            ' Under phone, a second group decides between spoke and left a message.
            If rbnPerson.Checked Then
                oStrb.AppendLine("Spoke to" & IIf(tbxNameOrAddress.Text = String.Empty, " (no name entered)", " " & tbxNameOrAddress.Text) & " in person.")
            ElseIf rbnPhone.Checked Then
                If rbnSpoke.Checked Then
                    ' The number appears only when MaskCompleted is true, meaning every required
                    ' position of the mask is filled; a partly typed number reads as "(no phone
                    ' number)".
                    oStrb.AppendLine("Called" & IIf(mtbPhone.MaskCompleted, " " & mtbPhone.Text, " (no phone number)") & " and spoke to" & IIf(tbxNameOrAddress.Text = String.Empty, " (no name entered)", " " & tbxNameOrAddress.Text))
                ElseIf rbnMessage.Checked Then
                    oStrb.AppendLine("Called" & IIf(mtbPhone.MaskCompleted, " " & mtbPhone.Text, " (no phone number)") & " and left a message" & IIf(tbxNameOrAddress.Text = String.Empty, "", " for " & tbxNameOrAddress.Text) & ".")
                Else
                    oStrb.AppendLine("Called" & IIf(mtbPhone.MaskCompleted, " " & mtbPhone.Text, " (no phone number)") & " but it is not specified if spoke or left message.")
                End If
            ElseIf rbnEmail.Checked Then
                ' Only the email branch passes the entered text through WB before adding it.
                oStrb.AppendLine("Sent an email to " & IIf(tbxNameOrAddress.Text = String.Empty, "(no email address entered)", WB(tbxNameOrAddress.Text)) & ".")
            ElseIf rbnText.Checked Then
                ' Uses the phone mask rather than the name field, so a text is logged against the
                ' number even when a name was typed.
                oStrb.AppendLine("Sent an text message to " & IIf(mtbPhone.MaskCompleted, mtbPhone.Text, "(no phone number entered)") & ".")
            Else
                oStrb.AppendLine("No contact method not selected")
            End If
            ' The row two from the end of grdEst supplies the level, amount and hours, and the
            ' last row supplies the new total. With fewer than two rows the index goes negative,
            ' throws, and ends in the catch below. A level containing "PPI" (case-sensitive)
            ' produces only the amount lines, with no day calculation, part list or reminders.
            If (CStr(grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value).Contains("PPI")) Then
                ' The grid amount is concatenated as stored, not passed through FormatCurrency as
                ' lblEstimateAmt is.
                oStrb.Append("This authorization covers the parts price increase in the amount of " & grdEst.Rows(grdEst.RowCount - 2).Cells("Amount").Value)
                oStrb.Append(ControlChars.NewLine)
                oStrb.AppendLine("New estimate total " & grdEst.Rows(grdEst.RowCount - 1).Cells("Amount").Value)
            Else
                oStrb.Append("This authorization covers the " & grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value)
                If tbxEstLines.Text <> String.Empty Then oStrb.Append(" lines " & tbxEstLines.Text)
                ' In the note the amount clause is left out when the label isn't numeric. The
                ' email and text versions leave it out in the same way.
                If IsNumeric(lblEstimateAmt.Text) Then oStrb.Append(" in the amount of " & FormatCurrency(lblEstimateAmt.Text, 2) & "." & ControlChars.NewLine)
                ' lblDaysRounded and lblDaysTotal are read as already computed; nothing here
                ' recalculates them.
                oStrb.AppendLine("Calculate " & grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value & " RO hours " & "(" & grdEst.Rows(grdEst.RowCount - 2).Cells("Hours").Value & ") at " & lblDaysRounded.Text & " days")
                ' IsNumeric is checked first, so CDbl never sees an empty or non-numeric label.
                If IsNumeric(lblTotalDelay.Text) Then
                    If CDbl(lblTotalDelay.Text) > 0 Then
                        oSentCheck = True
                        oStrb.Append("Add delays:")
                        Dim oDelays As New List(Of String)
                        ' Each counter above zero adds one phrase with a simple plural: a value of
                        ' 1 gives "1 day", and 3 gives "3 days". The order is fixed: new, LKQ,
                        ' reconditioned, sublet 1, sublet 2.
                        If nudNew.Value > 0 Then oDelays.Add(nudNew.Value & " day" & IIf(nudNew.Value = 1, "", "s") & " for New Parts")
                        If nudLKQ.Value > 0 Then oDelays.Add(nudLKQ.Value & " day" & IIf(nudLKQ.Value = 1, "", "s") & " for LKQ parts")
                        If nudRecon.Value > 0 Then oDelays.Add(nudRecon.Value & " day" & IIf(nudRecon.Value = 1, "", "s") & " for Reconditioned Parts")
                        If nudSublet1.Value > 0 Then oDelays.Add(nudSublet1.Value & " day" & IIf(nudSublet1.Value = 1, "", "s") & " for Sublet " & (cbxSubletDesc1.Text))
                        If nudSublet2.Value > 0 Then oDelays.Add(nudSublet2.Value & " day" & IIf(nudSublet2.Value = 1, "", "s") & " for Sublet " & (cbxSubletDesc2.Text))
                        ' Joins up to five phrases as "A, B and C", with no comma before "and".
                        ' Five is the most there can be because there are five counters.
                        Select Case oDelays.Count
                            Case Is = 1 'only 1 delay
                                oStrb.Append(oDelays(0))
                            Case Is = 2 'only 2 delays
                                oStrb.Append(oDelays(0) & " and " & oDelays(1))
                            Case Is = 3 'only 3 delays
                                oStrb.Append(oDelays(0) & ", " & oDelays(1) & " and " & oDelays(2))
                            Case Is = 4
                                oStrb.Append(oDelays(0) & ", " & oDelays(1) & ", " & oDelays(2) & " and " & oDelays(3))
                            Case Is = 5
                                oStrb.Append(oDelays(0) & ", " & oDelays(1) & ", " & oDelays(2) & ", " & oDelays(3) & " and " & oDelays(4))
                        End Select
                        oStrb.AppendLine(".")
                    End If
                End If
                ' The total-days line appears only when a delay list was written.
                If oSentCheck Then oStrb.AppendLine("Total days = " & lblDaysTotal.Text & " days.")
                ' The start date is concatenated as a DateTime, so it prints in the default
                ' date-and-time form. The email version uses ToShortDateString instead.
                oStrb.Append("Start date is " & calStart.SelectionRange.Start & " + " & lblDaysTotal.Text & " days = target date: " & oEdate.ToShortDateString & ".")
                ' Holidays are held one per line. A length over 5 is taken to mean at least one
                ' entry. Lines split by CRLF are joined with ", ", and a trailing newline leaves
                ' ", ." at the end, which the next Replace collapses. For example, "H1" CRLF "H2"
                ' CRLF becomes "H1, H2, ." and then "H1, H2.".
                If tbxHolidays.Text.Length > 5 Then
                    oStrb.AppendLine()
                    oStrb.Append("Skipped holidays: " & tbxHolidays.Text.Replace(ControlChars.NewLine, ", ") & ".")
                    ' This Replace runs over the whole builder, not just the holiday line, so any
                    ' ", ." earlier in the note is collapsed too.
                    oStrb.Replace(", .", ".")
                End If
                oStrb.AppendLine()
                ' The part list uses the same 1-to-3 join. Its trailing space lets the reminder
                ' sentence follow on the same line.
                If cbxUsed.Checked Or cbxAM.Checked Or cbxRecon.Checked Then
                    oStrb.Append("Cust aware of")
                    Dim oias As New List(Of String)
                    If cbxUsed.Checked Then oias.Add("LKQ")
                    If cbxAM.Checked Then oias.Add("aftermarket")
                    If cbxRecon.Checked Then oias.Add("reconditioned")
                    Select Case oias.Count
                        Case 1
                            oStrb.Append(" " & oias(0))
                        Case 2
                            oStrb.Append(" " & oias(0) & " and " & oias(1))
                        Case 3
                            oStrb.Append(" " & oias(0) & ", " & oias(1) & " and " & oias(2))
                    End Select
                    oStrb.Append(" parts. ")
                End If
                ' The deductible text is the Tag normalised at the top of the method. The
                ' betterment amount is taken from tbxBett exactly as typed.
                If chkCOD.Checked Or chkDed.Checked Or chkBett.Checked Then
                    oStrb.Append("Cust reminded of")
                    Dim oiats As New List(Of String)
                    If chkCOD.Checked Then oiats.Add("COD/payment policy")
                    If chkDed.Checked Then oiats.Add(gbxDed.Tag & " deductible")
                    If chkBett.Checked Then oiats.Add(tbxBett.Text & " betterment")
                    Select Case oiats.Count
                        Case 1
                            oStrb.Append(" " & oiats(0))
                        Case 2
                            oStrb.Append(" " & oiats(0) & " and " & oiats(1))
                        Case 3
                            oStrb.Append(" " & oiats(0) & ", " & oiats(1) & " and " & oiats(2))
                    End Select
                    oStrb.Append("."c)
                    oStrb.Append(" "c)

                End If
            End If
            ' The note is stored before any message work begins. A failure while building the
            ' message therefore leaves the new note in place and the old message unchanged.
            tbxNote.Text = oStrb.ToString
            If rbnEmail.Checked Then
                ' Empties the builder without replacing it; the note text has already been copied
                ' out.
                oStrb.Remove(0, oStrb.Length)
                ' The Tag was already normalised at the top, so both InStr checks find their
                ' characters and this block changes nothing on this pass.
                If IsNumeric(gbxDed.Tag) Then 'Ded was selected
                    If InStr(gbxDed.Tag, ".") = 0 Then gbxDed.Tag = gbxDed.Tag & "."c & "00"
                    If InStr(gbxDed.Tag, "$") = 0 Then gbxDed.Tag = "$"c & gbxDed.Tag
                End If
                ' A numeric CompanyID adds the company name with the shop name in parentheses.
                ' Otherwise only the shop name appears.
                If IsNumeric(oClsShop.CompanyID) Then
                    oStrb.AppendLine("Authorization from " & tbxWriter.Text & " at " & oClsShop.CompanyName & " (" & oClsShop.ShopName & ")")
                Else
                    oStrb.AppendLine("Authorization from " & tbxWriter.Text & " at " & oClsShop.ShopName)
                End If

                ' The email repeats the note's estimate logic in customer wording: "Additional
                ' delays", LKQ spelled out, and the payment policy explained.
                If (CStr(grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value).Contains("PPI")) Then
                    oStrb.Append("This authorization covers the parts price increase in the amount of " & grdEst.Rows(grdEst.RowCount - 2).Cells("Amount").Value)
                    oStrb.Append(ControlChars.NewLine)
                    oStrb.Append("New estimate total " & grdEst.Rows(grdEst.RowCount - 1).Cells("Amount").Value)
                Else

                    oStrb.Append("This authorization covers the " & grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value)
                    If tbxEstLines.Text <> String.Empty Then oStrb.Append(" lines " & tbxEstLines.Text)
                    If IsNumeric(lblEstimateAmt.Text) Then oStrb.Append(" in the amount of " & FormatCurrency(lblEstimateAmt.Text, 2) & "." & ControlChars.NewLine)
                    oStrb.AppendLine("Calculate " & grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value & " RO hours " & "(" & grdEst.Rows(grdEst.RowCount - 2).Cells("Hours").Value & ") at " & lblDaysRounded.Text & " days")
                    If IsNumeric(lblTotalDelay.Text) Then
                        If CDbl(lblTotalDelay.Text) > 0 Then
                            oSentCheck = True
                            oStrb.Append("Additional delays:")
                            Dim oDelays As New List(Of String)
                            If nudNew.Value > 0 Then oDelays.Add(nudNew.Value & " day" & IIf(nudNew.Value = 1, "", "s") & " for New Parts")
                            If nudLKQ.Value > 0 Then oDelays.Add(nudLKQ.Value & " day" & IIf(nudLKQ.Value = 1, "", "s") & " for LKQ Parts")
                            If nudRecon.Value > 0 Then oDelays.Add(nudRecon.Value & " day" & IIf(nudRecon.Value = 1, "", "s") & " for Reconditioned Parts")
                            If nudSublet1.Value > 0 Then oDelays.Add(nudSublet1.Value & " day" & IIf(nudSublet1.Value = 1, "", "s") & " for Sublet " & (cbxSubletDesc1.Text))
                            If nudSublet2.Value > 0 Then oDelays.Add(nudSublet2.Value & " day" & IIf(nudSublet2.Value = 1, "", "s") & " for Sublet " & (cbxSubletDesc2.Text))
                            Select Case oDelays.Count
                                Case Is = 1 'only 1 delay
                                    oStrb.Append(oDelays(0))
                                Case Is = 2 'only 2 delays
                                    oStrb.Append(oDelays(0) & " and " & oDelays(1))
                                Case Is = 3 'only 3 delays
                                    oStrb.Append(oDelays(0) & ", " & oDelays(1) & " and " & oDelays(2))
                                Case Is = 4
                                    oStrb.Append(oDelays(0) & ", " & oDelays(1) & ", " & oDelays(2) & " and " & oDelays(3))
                                Case Is = 5
                                    oStrb.Append(oDelays(0) & ", " & oDelays(1) & ", " & oDelays(2) & ", " & oDelays(3) & " and " & oDelays(4))
                            End Select
                            oStrb.AppendLine(".")
                        End If
                    End If
                    If oSentCheck Then oStrb.AppendLine("Total days = " & lblDaysTotal.Text & " days.")
                    ' This line ends with AppendLine, so the holiday line that follows needs no
                    ' leading newline, unlike in the note.
                    oStrb.AppendLine("Start date is " & calStart.SelectionRange.Start.ToShortDateString & " + " & lblDaysTotal.Text & " days = target date: " & oEdate.ToShortDateString & ".")
                    If tbxHolidays.Text.Length > 5 Then
                        oStrb.Append("Skipped holidays: " & tbxHolidays.Text.Replace(ControlChars.NewLine, ", ") & ".")
                        oStrb.Replace(", .", ".")
                    End If
                    ' Adds a line break before the part list, after the holiday line or, when no
                    ' holidays are listed, a blank line after the start date.
                    oStrb.AppendLine()
                    If cbxUsed.Checked Or cbxAM.Checked Or cbxRecon.Checked Then
                        oStrb.Append("Please be aware of")
                        Dim oias As New List(Of String)
                        ' LKQ is written out in full here because this text goes to the customer.
                        If cbxUsed.Checked Then oias.Add("LKQ (like, kind and quality)")
                        If cbxAM.Checked Then oias.Add("aftermarket")
                        If cbxRecon.Checked Then oias.Add("reconditioned")
                        Select Case oias.Count
                            Case 1
                                oStrb.Append(" " & oias(0))
                            Case 2
                                oStrb.Append(" " & oias(0) & " and " & oias(1))
                            Case 3
                                oStrb.Append(" " & oias(0) & ", " & oias(1) & " and " & oias(2))
                        End Select
                        oStrb.AppendLine(" parts have been included in the repairs. ")
                    End If
                    If chkCOD.Checked Or chkDed.Checked Or chkBett.Checked Then
                        oStrb.Append("Please be reminded of")
                        Dim oiats As New List(Of String)
                        ' The reminder lists use the same 1-to-3 join as in the note.
                        If chkCOD.Checked Then oiats.Add("our payment policy which is COD at the time of pickup")
                        If chkDed.Checked Then oiats.Add(gbxDed.Tag & " deductible")
                        If chkBett.Checked Then oiats.Add(tbxBett.Text & " betterment")
                        Select Case oiats.Count
                            Case 1
                                oStrb.Append(" " & oiats(0))
                            Case 2
                                oStrb.Append(" " & oiats(0) & " and " & oiats(1))
                            Case 3
                                oStrb.Append(" " & oiats(0) & ", " & oiats(1) & " and " & oiats(2))
                        End Select
                        oStrb.AppendLine(".")
                    End If
                End If
                ' The next update date is placed near the end of the message, while the note puts
                ' it at the top.
                If chkContact.Checked Then oStrb.AppendLine("I will give you the next update on " & Format(calContact.SelectionRange.Start, "M/d/yyyy"))
                ' The closing request is appended without a newline, so the message ends without a
                ' line break.
                oStrb.Append("Please email back 'OK' to confirm")
                tbxMessage.Text = oStrb.ToString
            ElseIf rbnText.Checked Then
                ' Emptied for the same reason as the email branch.
                oStrb.Remove(0, oStrb.Length)
                If IsNumeric(gbxDed.Tag) Then 'Ded was selected
                    If InStr(gbxDed.Tag, ".") = 0 Then gbxDed.Tag = gbxDed.Tag & "."c & "00"
                    If InStr(gbxDed.Tag, "$") = 0 Then gbxDed.Tag = "$"c & gbxDed.Tag
                End If
                If IsNumeric(oClsShop.CompanyID) Then
                    oStrb.AppendLine("Vehicle update from " & tbxWriter.Text & " at " & oClsShop.CompanyName & " (" & oClsShop.ShopName & ")")
                Else
                    oStrb.AppendLine("Vehicle update from " & tbxWriter.Text & " at " & oClsShop.ShopName)
                End If
                ' Here the price increase and the new total share one line.
                If (CStr(grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value).Contains("PPI")) Then
                    oStrb.Append("There has been a parts price increase in the amount of " & grdEst.Rows(grdEst.RowCount - 2).Cells("Amount").Value)
                    oStrb.AppendLine(" New estimate total " & grdEst.Rows(grdEst.RowCount - 1).Cells("Amount").Value)
                Else
                    oStrb.Append("This authorization covers the " & grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value)
                    If tbxEstLines.Text <> String.Empty Then oStrb.Append(" lines " & tbxEstLines.Text)
                    If IsNumeric(lblEstimateAmt.Text) Then oStrb.Append(" in the amount of " & FormatCurrency(lblEstimateAmt.Text, 2) & "." & ControlChars.NewLine)
                    oStrb.AppendLine("Calculate " & grdEst.Rows(grdEst.RowCount - 2).Cells("Level").Value & " RO hours " & "(" & grdEst.Rows(grdEst.RowCount - 2).Cells("Hours").Value & ") at " & lblDaysRounded.Text & " days")
                    If IsNumeric(lblTotalDelay.Text) Then
                        If CDbl(lblTotalDelay.Text) > 0 Then
                            oSentCheck = True
                            oStrb.Append("Additional delays:")
                            Dim oDelays As New List(Of String)
                            If nudNew.Value > 0 Then oDelays.Add(nudNew.Value & " day" & IIf(nudNew.Value = 1, "", "s") & " for New Parts")
                            If nudLKQ.Value > 0 Then oDelays.Add(nudLKQ.Value & " day" & IIf(nudLKQ.Value = 1, "", "s") & " for LKQ Parts")
                            If nudRecon.Value > 0 Then oDelays.Add(nudRecon.Value & " day" & IIf(nudRecon.Value = 1, "", "s") & " for Reconditioned Parts")
                            If nudSublet1.Value > 0 Then oDelays.Add(nudSublet1.Value & " day" & IIf(nudSublet1.Value = 1, "", "s") & " for Sublet " & (cbxSubletDesc1.Text))
                            If nudSublet2.Value > 0 Then oDelays.Add(nudSublet2.Value & " day" & IIf(nudSublet2.Value = 1, "", "s") & " for Sublet " & (cbxSubletDesc2.Text))
                            Select Case oDelays.Count
                                Case Is = 1 'only 1 delay
                                    oStrb.Append(oDelays(0))
                                Case Is = 2 'only 2 delays
                                    oStrb.Append(oDelays(0) & " and " & oDelays(1))
                                Case Is = 3 'only 3 delays
                                    oStrb.Append(oDelays(0) & ", " & oDelays(1) & " and " & oDelays(2))
                                Case Is = 4
                                    oStrb.Append(oDelays(0) & ", " & oDelays(1) & ", " & oDelays(2) & " and " & oDelays(3))
                                Case Is = 5
                                    oStrb.Append(oDelays(0) & ", " & oDelays(1) & ", " & oDelays(2) & ", " & oDelays(3) & " and " & oDelays(4))
                            End Select
                            oStrb.AppendLine(".")
                        End If
                    End If
                    If oSentCheck Then oStrb.AppendLine("Total days = " & lblDaysTotal.Text & " days.")
                    ' As in the note, the start date keeps its default date-and-time form.
                    oStrb.AppendLine("Start date is " & calStart.SelectionRange.Start & " + " & lblDaysTotal.Text & " days = target date: " & oEdate.ToShortDateString & ".")
                    If tbxHolidays.Text.Length > 5 Then
                        ' AppendLine here, so the part list begins on the next line with no blank
                        ' line in between.
                        oStrb.AppendLine("Skipped holidays: " & tbxHolidays.Text.Replace(ControlChars.NewLine, ", ") & ".")
                        oStrb.Replace(", .", ".")
                    End If
                    ' Same part and reminder lists as the email, with no separating blank line.
                    If cbxUsed.Checked Or cbxAM.Checked Or cbxRecon.Checked Then
                        oStrb.Append("Please be aware of")
                        Dim oias As New List(Of String)
                        If cbxUsed.Checked Then oias.Add("LKQ (like, kind and quality)")
                        If cbxAM.Checked Then oias.Add("aftermarket")
                        If cbxRecon.Checked Then oias.Add("reconditioned")
                        Select Case oias.Count
                            Case 1
                                oStrb.Append(" " & oias(0))
                            Case 2
                                oStrb.Append(" " & oias(0) & " and " & oias(1))
                            Case 3
                                oStrb.Append(" " & oias(0) & ", " & oias(1) & " and " & oias(2))
                        End Select
                        oStrb.AppendLine(" parts have been included in the repairs.")
                    End If
                    If chkCOD.Checked Or chkDed.Checked Or chkBett.Checked Then
                        oStrb.Append("Please be reminded of")
                        Dim oiats As New List(Of String)
                        If chkCOD.Checked Then oiats.Add("our payment policy which is COD at the time of pickup")
                        If chkDed.Checked Then oiats.Add(gbxDed.Tag & " deductible")
                        If chkBett.Checked Then oiats.Add(tbxBett.Text & " betterment")
                        Select Case oiats.Count
                            Case 1
                                oStrb.Append(" " & oiats(0))
                            Case 2
                                oStrb.Append(" " & oiats(0) & " and " & oiats(1))
                            Case 3
                                oStrb.Append(" " & oiats(0) & ", " & oiats(1) & " and " & oiats(2))
                        End Select
                        oStrb.AppendLine(".")
                    End If
                End If
                If chkContact.Checked Then oStrb.AppendLine("I will give you the next update on " & Format(calContact.SelectionRange.Start, "M/d/yyyy"))
                ' The closing mirrors the email but asks for a text reply.
                oStrb.Append("Text back 'OK' to confirm")
                tbxMessage.Text = oStrb.ToString
            End If

        Catch Ex As Exception
            ' The partial builder text is logged with the message, so the log shows how far the
            ' build got. Nothing is rethrown, and controls not yet assigned keep their earlier
            ' values.
            AddErrorLogString("TDC/Buildnote", Ex.Message, oStrb.ToString, "")
        Finally
        End Try
    End Sub

End Class
