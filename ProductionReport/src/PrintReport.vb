''' <summary>
''' Builds the production report as one HTML document and either previews it in a browser window or
''' prints it through VELTELIX.Pdf with the saved page settings.
''' </summary>
Module PrintReport

    ''' <summary>
    ''' Builds the whole report page as HTML and returns the builder, or Nothing when the chosen
    ''' view has no rows. It measures column widths, picks the rows, totals sales, then writes the
    ''' header table, the column headings and one table row per data row. The rows come from Crab.dv
    ''' when oPrintGrid is True; otherwise they are filtered from oDt with oSentData's filter and
    ''' sort. Column order, title and sublet code all come from oSentData.
    ''' </summary>
    Public Function BuildReportHTML(oSentData As ClsProdSettings.DisplayData, Optional oPrintGrid As Boolean = False) As Text.StringBuilder
        Dim sb As New Text.StringBuilder
        Dim dv As DataView
        ' Report Total: the sum of every numeric Sales $ value in the view.
        Dim rtot As Decimal = 0
        ' Today's Sales: the sum of Sales $ over rows whose Repairs Completed falls before
        ' tomorrow's midnight.
        Dim retot As Decimal = 0
        'size the columns properly
        Dim g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
        ' The font comes from the saved print cell font name and size. It is used only for
        ' measuring and is disposed once all the widths are known.
        Dim f As Font = New Font(oClsProd.PrtCellsFont, oClsProd.PrtCellsSize)

        ' A run of letters a, as many as a column's character limit, is measured to stand for the
        ' widest text that column may show.
        Dim dum As String
        ' These widths are whole pixels.
        Dim vehicleLen As Integer
        Dim ownerLen As Integer
        Dim colorLen As Integer
        Dim subletLen As Integer
        Dim writerLen As Integer
        Dim insLen As Integer
        Dim phaseLen As Integer
        Dim techLen As Integer
        Dim paintLen As Integer
        Dim notesLen As Integer
        With oClsProd
            ' A limit of zero leaves the width at zero, and the heading loop then writes that
            ' column with no width style. For example, VehicleLen 20 measures twenty a's; a width
            ' of 112.6 is stored as 113, because assigning a Single to an Integer rounds.
            If .VehicleLen > 0 Then
                dum = StrDup(.VehicleLen, "a")
                vehicleLen = g.MeasureString(dum, f).Width
            End If
            If .OwnerLen > 0 Then
                dum = StrDup(.OwnerLen, "a")
                ownerLen = g.MeasureString(dum, f).Width
            End If
            If .ColorLen > 0 Then
                dum = StrDup(.ColorLen, "a")
                colorLen = g.MeasureString(dum, f).Width
            End If
            If .SubletLen > 0 Then
                dum = StrDup(.SubletLen, "a")
                subletLen = g.MeasureString(dum, f).Width
            End If
            If .WriterLen > 0 Then
                dum = StrDup(.WriterLen, "a")
                writerLen = g.MeasureString(dum, f).Width
            End If
            If .InsLen > 0 Then
                dum = StrDup(.InsLen, "a")
                insLen = g.MeasureString(dum, f).Width
            End If
            If .PhaseLen > 0 Then
                dum = StrDup(.PhaseLen, "a")
                phaseLen = g.MeasureString(dum, f).Width
            End If
            If .TechLen > 0 Then
                dum = StrDup(.TechLen, "a")
                techLen = g.MeasureString(dum, f).Width
            End If
            If .PaintLen > 0 Then
                dum = StrDup(.PaintLen, "a")
                paintLen = g.MeasureString(dum, f).Width
            End If
            ' NotesLen sizes the Notes heading here, but Notes cell text is never cut to it
            ' further down.
            If .NotesLen > 0 Then
                dum = StrDup(.NotesLen, "a")
                notesLen = g.MeasureString(dum, f).Width
            End If
        End With
        ' The Graphics and Font are released here, before any HTML is written, because nothing
        ' after this point measures text.
        g.Dispose()
        f.Dispose()

        ' With oPrintGrid the shared view is used as it stands, with its own filter and sort.
        ' oSentData's NewFilter and Sort are then ignored.
        If oPrintGrid Then
            dv = Crab.dv
        Else
            ' A fresh view over oDt keeps the filter and sort from changing any other view of the
            ' same table.
            dv = New DataView(oDt)
            dv.RowFilter = oSentData.NewFilter
            ' CurrentRows hides deleted rows and shows edited rows with their new values.
            dv.RowStateFilter = DataViewRowState.CurrentRows
            dv.Sort = oSentData.Sort
        End If

        ' With no rows there is no page: nothing is previewed, copied, printed or saved.
        If dv.Count = 0 Then Return Nothing

        ' Rows are totalled in view order. A row with a non-numeric Sales $ adds to neither total,
        ' even when it is completed.
        For rw As Short = 0 To dv.Count - 1
            If IsNumeric(dv(rw)("Sales $")) Then
                rtot += dv(rw)("Sales $")
                ' Date.Compare returns 1 when tomorrow at midnight is later than the completion
                ' date. For example, on the 10th, a job completed on the 10th at 15:00 counts, and
                ' one dated the 11th does not. Any earlier completion date counts too, not only
                ' today's.
                If IsDate(dv(rw)("Repairs Completed")) AndAlso Date.Compare(DateAdd(DateInterval.Day, 1, Today), dv(rw)("Repairs Completed")) = 1 Then
                    retot += dv(rw)("Sales $")
                End If
            End If
        Next

        ' The ReportStyle resource text goes first, ahead of the body the code writes. The cell
        ' class names used below, such as td_lt, td_lg and td_cr, are expected to be styled there.
        sb.AppendLine(My.Resources.ReportStyle)

        sb.AppendLine("<body style=""font-size:8pt;font-family: Calibri;"">")
        sb.AppendLine("<table id=""table-header"">")
        sb.AppendLine("<tr>")
        ' The date and time the report was built, in the general date format.
        sb.AppendLine("<td class=""l"">" & FormatDateTime(Now, DateFormat.GeneralDate) & "</td>")
        ' In VB, a string compared with Nothing by = is also equal when it is empty, so an empty
        ' company name drops the prefix and its dash. IIf evaluates both branches, and HtmlText
        ' turns Nothing into an empty string, so building the unused branch does no harm.
        sb.AppendLine("<td class=""c"" rowspan=""2"">" & IIf(oClsShop.CompanyName = Nothing, "", HtmlText(oClsShop.CompanyName) & " - ") & HtmlText(oClsShop.ShopName) & "</td>")
        ' FormatCurrency with 0 shows the total without cents, in the current culture's currency
        ' format.
        sb.AppendLine("<td class=""r"">Today's Sales: " & FormatCurrency(retot, 0) & "</b></td>")
        sb.AppendLine("</tr>")
        sb.AppendLine("<tr>")
        sb.AppendLine("<td></td>")
        sb.AppendLine("<td class=""r"">Report Total: " & FormatCurrency(rtot, 0) & "</b></td>")
        sb.AppendLine("</tr>")
        sb.AppendLine("</table>")
        sb.AppendLine("<table id=""table-main"">")
        sb.AppendLine("<thead>")
        sb.AppendLine("<tr>")
        ' The title is nested in the first thead row, above the column headings, so it is laid out
        ' with the heading block of the main table.
        sb.AppendLine("<th colspan=""100%"" style=""background-color: transparent;border:0px;"">")
        sb.AppendLine("<table style=""width:100%"">")
        sb.AppendLine("<tr>")
        sb.AppendLine("<th style=""border:0px;font-size:15pt;text-align:center;background-color: transparent;width:100%;"">" & HtmlText(oSentData.Title) & "</th>")
        sb.AppendLine("</tr>")
        sb.AppendLine("</table>")
        sb.AppendLine("</th>")
        sb.AppendLine("</tr>")
        sb.AppendLine("<tr>")
        ' Each heading text is looked up in ColumnNamesDic by the column's field name, so a field
        ' missing from that dictionary stops the build here.
        For cl As Short = 0 To oSentData.ColList.Count - 1
            ' The last column never gets a width style, even with a limit set, so it takes up
            ' whatever width is left. For example, with RO, Owner and Notes, only Owner can get a
            ' width, and Notes is written plain.
            If cl = oSentData.ColList.Count - 1 Then
                sb.AppendLine("<th>" & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Owner" Then
                ' The width is added only when that column's character limit is non-zero, using
                ' the pixel width measured above.
                sb.AppendLine("<th" & IIf(oClsProd.OwnerLen = 0, ">", " style = ""width: " & ownerLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Vehicle" Then
                sb.AppendLine("<th" & IIf(oClsProd.VehicleLen = 0, ">", " style = ""width: " & vehicleLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Vehicle Color" Then
                sb.AppendLine("<th" & IIf(oClsProd.ColorLen = 0, ">", " style = ""width: " & colorLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Sublet" Then
                sb.AppendLine("<th" & IIf(oClsProd.SubletLen = 0, ">", " style = ""width: " & subletLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Estimator" Then
                sb.AppendLine("<th" & IIf(oClsProd.WriterLen = 0, ">", " style = ""width: " & writerLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Insurance Company" Then
                sb.AppendLine("<th" & IIf(oClsProd.InsLen = 0, ">", " style = ""width: " & insLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Current Phase" Then
                sb.AppendLine("<th" & IIf(oClsProd.PhaseLen = 0, ">", " style = ""width: " & phaseLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Body Technician" Then
                sb.AppendLine("<th" & IIf(oClsProd.TechLen = 0, ">", " style = ""width: " & techLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Paint Technician" Then
                sb.AppendLine("<th" & IIf(oClsProd.PaintLen = 0, ">", " style = ""width: " & paintLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            ElseIf oSentData.ColList(cl) = "Notes" Then
                sb.AppendLine("<th" & IIf(oClsProd.NotesLen = 0, ">", " style = ""width: " & notesLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            Else
                ' Columns with no character limit setting get a plain heading.
                sb.AppendLine("<th> " & HtmlText(oClsProd.ColumnNamesDic(oSentData.ColList(cl))) & "</th>")
            End If
        Next
        sb.AppendLine("</tr>")
        sb.AppendLine("</thead>")
        sb.AppendLine("<tbody>")

        ' Rows are written in the view's filter and sort order, the same order used for the
        ' totals.
        For Each r As DataRowView In dv
            sb.AppendLine("<tr>")
            ' tclass is appended to cell class prefixes: t for rows not yet completed, g for rows
            ' completed before tomorrow. For example, td_l plus g gives td_lg.
            Dim tclass As String = "t"
            Dim rep_done = r("Repairs Completed")
            ' The comparison is late bound because rep_done is typed as Object. IsDate guards it,
            ' so DBNull and text values keep the t class.
            If IsDate(rep_done) Then
                If rep_done < DateAdd(DateInterval.Day, 1, Today) Then tclass = "g"
            End If
            For rw As Short = 0 To oSentData.ColList.Count - 1
                ' A DBNull value never reaches the typed conversions below. Date columns and RO
                ' get a bare cell with no class, and every other column gets an empty cell in the
                ' row's left-aligned class.
                If IsDBNull(r(oSentData.ColList(rw))) Then
                    Select Case oSentData.ColList(rw)
                        Case "Created Date", "Repairs Completed", "Scheduled Out", "Vehicle In", "RO"
                            sb.AppendLine("<td></td>")
                            Continue For
                        ' The empty Case Else lets every other column fall through to the classed
                        ' empty cell after the Select.
                        Case Else

                    End Select

                    sb.AppendLine("<td class=""td_l" & tclass & """></td>")
                    Continue For
                End If
                Select Case oSentData.ColList(rw)
                    ' A completion date is shown as month/day with no year or leading zeros, for
                    ' example 3/7. Its class comes from Secondary Referral Note.
                    Case "Repairs Completed"
                        Dim tdt As Date = r(oSentData.ColList(rw))
                        If IsDBNull(r("Secondary Referral Note")) Then
                            sb.AppendLine("<td class=""td_ct"">" & tdt.Month & "/" & tdt.Day & "</td>")
                        Else
                            ' The note values r, c, y and n each pick their own date class. Any
                            ' other value, like a DBNull note, falls back to td_ct.
                            Select Case r("Secondary Referral Note")
                                Case "r"
                                    sb.AppendLine("<td class=""td_cr"">" & tdt.Month & "/" & tdt.Day & "</td>")
                                Case "c"
                                    sb.AppendLine("<td class=""td_cc"">" & tdt.Month & "/" & tdt.Day & "</td>")
                                Case "y"
                                    sb.AppendLine("<td class=""td_cy"">" & tdt.Month & "/" & tdt.Day & "</td>")
                                Case "n"
                                    sb.AppendLine("<td class=""td_cn"">" & tdt.Month & "/" & tdt.Day & "</td>")
                                Case Else
                                    sb.AppendLine("<td class=""td_ct"">" & tdt.Month & "/" & tdt.Day & "</td>")
                            End Select
                        End If
                    ' These date columns always use td_ct, whatever the row's completion state.
                    Case "Created Date", "Vehicle In"
                        Dim tdt As Date = r(oSentData.ColList(rw))
                        sb.AppendLine("<td class=""td_ct"">" & tdt.Month & "/" & tdt.Day & "</td>")
                    Case "Parts Received %"
                        ' FormatNumber first rounds the fraction to two decimals as text. VB then
                        ' turns that text back into a number to multiply by 100. For example,
                        ' 0.756 becomes "0.76", then 76, and the cell shows 76%.
                        sb.AppendLine("<td class=""td_c" & tclass & """>" & FormatNumber(r(oSentData.ColList(rw)), 2) * 100 & "%</td>")
                    Case "Sales $"
                        ' Sales are shown without cents, right-aligned through the td_r prefix.
                        sb.AppendLine("<td class=""td_r" & tclass & """>" & FormatCurrency(r(oSentData.ColList(rw)), 0) & "</td>")
                    Case "RO"
                        ' Rental is checked with IsNumeric first, so a DBNull or text value is
                        ' never compared with 1. A rental row gets td_rocg, and all others get
                        ' td_roct.
                        If IsNumeric(r("Rental")) AndAlso r("Rental") = 1 Then
                            sb.AppendLine("<td class=""td_rocg"">" & HtmlText(r(oSentData.ColList(rw))) & "</td>")
                        Else
                            sb.AppendLine("<td class=""td_roct"">" & HtmlText(r(oSentData.ColList(rw))) & "</td>")
                        End If
                    Case "Scheduled Out"
                        ' A value that is not a date writes no cell at all for this column in that
                        ' row.
                        If IsDate(r(oSentData.ColList(rw))) Then
                            Dim tdt As Date = r(oSentData.ColList(rw))
                            ' The completion date is cut to midnight before the compare, so only
                            ' an earlier calendar day turns the cell red-classed. For example,
                            ' scheduled 3/5 and completed 3/6 at 14:00 gives td_cr, while
                            ' scheduled 3/6 gives td_ct.
                            If IsDate(r("Repairs Completed")) AndAlso tdt < CDate(r("Repairs Completed")).Date Then
                                sb.AppendLine("<td class=""td_cr"">" & tdt.Month & "/" & tdt.Day & "</td>")
                            Else
                                sb.AppendLine("<td class=""td_ct"">" & tdt.Month & "/" & tdt.Day & "</td>")
                            End If
                        End If
                    Case "Time"
                        Dim tdt As Date = r(oSentData.ColList(rw))
                        ' The h:mm format is a 12-hour clock with no AM or PM, so 14:05 shows as
                        ' 2:05.
                        sb.AppendLine("<td class=""td_c" & tclass & """>" & tdt.ToString("h:mm") & "</td>")
                    Case "Vehicle"
                        ' Converting to String is late bound. The DBNull case never gets here
                        ' because of the check at the top of the loop.
                        Dim s As String = r(oSentData.ColList(rw))
                        ' Text longer than the column's limit is cut to that many characters, so
                        ' it matches the width measured for the heading. For example, a
                        ' 26-character vehicle with VehicleLen 20 keeps its first 20 characters. A
                        ' limit of zero leaves the text whole.
                        If oClsProd.VehicleLen > 0 And s.Length > oClsProd.VehicleLen Then
                            s = Left(s, oClsProd.VehicleLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Vehicle Color"
                        Dim s As String = r(oSentData.ColList(rw))
                        If oClsProd.ColorLen > 0 And s.Length > oClsProd.ColorLen Then
                            s = Left(s, oClsProd.ColorLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Owner"
                        Dim s As String = r(oSentData.ColList(rw))
                        If oClsProd.OwnerLen > 0 And s.Length > oClsProd.OwnerLen Then
                            s = Left(s, oClsProd.OwnerLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Insurance Company"
                        Dim s As String = r(oSentData.ColList(rw))
                        If oClsProd.InsLen > 0 And s.Length > oClsProd.InsLen Then
                            s = Left(s, oClsProd.InsLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Body Technician"
                        Dim s As String = r(oSentData.ColList(rw))
                        If oClsProd.TechLen > 0 And s.Length > oClsProd.TechLen Then
                            s = Left(s, oClsProd.TechLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Paint Technician"
                        Dim s As String = r(oSentData.ColList(rw))
                        If oClsProd.PaintLen > 0 And s.Length > oClsProd.PaintLen Then
                            s = Left(s, oClsProd.PaintLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Current Phase"
                        Dim s As String = r(oSentData.ColList(rw))
                        If oClsProd.PhaseLen > 0 And s.Length > oClsProd.PhaseLen Then
                            s = Left(s, oClsProd.PhaseLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "RO Hours"
                        ' Hours are shown with one decimal place, so 7 shows as 7.0.
                        sb.AppendLine("<td class=""td_c" & tclass & """>" & FormatNumber(r(oSentData.ColList(rw)), 1) & "</td>")
                    Case "Days in Shop"
                        ' The value goes through ValueOrNothing before encoding, and the encoder
                        ' turns Nothing into an empty string.
                        sb.AppendLine("<td class=""td_c" & tclass & """>" & HtmlText(ValueOrNothing(r(oSentData.ColList(rw)))) & "</td>")
                    Case "Sublet"
                        ' With no sublet code chosen, the whole Sublet text is shown for every
                        ' row.
                        If oSentData.SubletCode Is Nothing Then
                            If oClsProd.Stack Then
                                ' The text is encoded first and the line breaks added after, so
                                ' the inserted <br> tags stay markup. Both CRLF and commas start a
                                ' new line, so "A, B" shows as A and then B on separate lines.
                                sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(r("Sublet")).Replace(vbCrLf, "<br>").Replace(",", "<br>") & "</td>")
                            Else
                                sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(r("Sublet")) & "</td>")
                            End If
                        Else
                            ' With a sublet code chosen, only rows whose Codes text contains that
                            ' code show anything. Containment is a plain substring test, and other
                            ' rows get an empty cell.
                            If CStr(r("Codes")).Contains(oSentData.SubletCode) Then
                                Dim subcodes As New List(Of String)
                                ' IsolateSublet takes the RO object from ClsRO.RODic, keyed by the
                                ' row's RO Number, and returns the pieces that relate to the
                                ' chosen code.
                                subcodes.AddRange(IsolateSublet(ClsRO.RODic(r("RO Number")), oSentData.SubletCode))
                                ' Each piece is encoded on its own, so they can then be joined
                                ' with raw <br> tags.
                                For i As Integer = 0 To subcodes.Count - 1
                                    subcodes(i) = HtmlText(subcodes(i))
                                Next

                                ' Stacked mode shows only the isolated pieces, one per line.
                                ' Unstacked mode shows the row's full Sublet text instead.
                                If oClsProd.Stack Then
                                    sb.AppendLine("<td class=""td_l" & tclass & """>" & String.Join("<br>", subcodes.ToArray) & "</td>")
                                Else
                                    sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(r("Sublet")) & "</td>")
                                End If
                                subcodes = Nothing
                            Else
                                sb.AppendLine("<td class=""td_l" & tclass & """></td>")
                            End If
                        End If

                    Case Else
                        ' Any other column is shown as encoded text in the row's left-aligned
                        ' class.
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(r(oSentData.ColList(rw))) & "</td>")
                End Select
            Next
            sb.AppendLine("</tr>")
        Next
        sb.AppendLine("</tbody>")
        sb.AppendLine("</table>")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")
        ' The caller owns the builder and clears it when it is done.
        Return sb
    End Function

    ''' <summary>
    ''' Previews the report built by BuildReportHTML in a browser window, or prints it through
    ''' VELTELIX.Pdf with the saved page settings.
    ''' </summary>
    Public Sub PrintHTMLPage(oSentData As ClsProdSettings.DisplayData, Optional oPrintGrid As Boolean = False)
        ' All HTML building is shared with BuildReportHTML, so both preview and print show the
        ' same page.
        Dim sb As Text.StringBuilder = BuildReportHTML(oSentData, oPrintGrid)
        ' A Nothing builder means the view had no rows.
        If sb Is Nothing Then Exit Sub

        If oSentData.Preview Then
            ' Copies is reset on the shared page settings, so a later print made through them also
            ' starts at one copy.
            oInstancePageSett.PrinterSettings.Copies = 1
            ' The full HTML source is placed on the clipboard as text, replacing whatever the
            ' clipboard held.
            My.Computer.Clipboard.SetText(sb.ToString)
            Dim b As New ClsBrowse
            b.HTML = sb.ToString
            ' The browser form shows the HTML modally, and Using disposes it once the dialog
            ' closes.
            Using frm As New FrmBrowser(b, oSentData.Title)
                frm.ShowDialog()
            End Using
        Else
            'use the PDF library instead of the browser
            Dim top As Decimal = oInstancePageSett.Margins.Top / 100
            ' PageSettings margins are in hundredths of an inch. Dividing by 100 gives inches for
            ' VELTELIX.Pdf, so a margin of 50 becomes 0.5.
            Dim left As Decimal = oInstancePageSett.Margins.Left / 100
            ' For example, margins of 50 on every side become 0.5 inches each.
            Dim right As Decimal = oInstancePageSett.Margins.Right / 100
            Dim bottom As Decimal = oInstancePageSett.Margins.Bottom / 100

            ' The A4 size is read from VELTELIX.Pdf. Landscape swaps width and height, and the output
            ' area is the page minus both margins on each axis.
            Dim pgWidth As Decimal = VELTELIX.Pdf.PdfPageSizes.A4.Width
            Dim pgHeight As Decimal = VELTELIX.Pdf.PdfPageSizes.A4.Height

            ' These settings go on HtmlToPdf.Options, which is reached through the type rather
            ' than an instance. They therefore stay set for any later conversion in the process,
            ' and each print sets them again before converting.
            With VELTELIX.Pdf.HtmlToPdf.Options
                If oInstancePageSett.Landscape Then
                    ' In landscape the page's width and height swap. The output area starts at the
                    ' left and top margins and spans the page less both margins on each axis. For
                    ' example, with 0.5-inch margins the area is one inch narrower and one inch
                    ' shorter than the page.
                    .PageSize = New SizeF(pgHeight, pgWidth)
                    .OutputArea = New RectangleF(left, top, CDec(pgHeight - (left + right)), CDec(pgWidth - (top + bottom)))
                Else
                    .PageSize = New SizeF(pgWidth, pgHeight)
                    .OutputArea = New RectangleF(left, top, CDec(pgWidth - (left + right)), CDec(pgHeight - (top + bottom)))
                End If
                .UsePrintMedia = True
                .Mode = VELTELIX.Pdf.HtmlToPdfMode.TableBasedLayout
            End With

            ' The HTML is converted into a new PDF document, which is then printed with the same
            ' printer and page settings the user saved.
            Dim doc As New VELTELIX.Pdf.PdfDocument
            VELTELIX.Pdf.HtmlToPdf.ConvertHtml(sb.ToString, doc)
            ' WaitOne blocks until the print call signals that it is done, so the builder is not
            ' cleared while printing is still under way.
            doc.Print(oInstancePageSett.PrinterSettings, oInstancePageSett).WaitOne()
            doc = Nothing
        End If
        ' The builder is emptied whichever branch ran, releasing the report text.
        sb.Clear()
        sb = Nothing
    End Sub
    ''' <summary>
    ''' Builds and shows or prints the report for the saved display at index oIndx in DisplayDic,
    ''' doing all the work inline instead of through BuildReportHTML. Title, columns, filter, sort,
    ''' sublet code and Preview all come from that entry. Unlike the other overload, it gives
    ''' Repairs Completed no colour from Secondary Referral Note, and its PDF page is a fixed 8.5 by
    ''' 11 rather than the library's A4.
    ''' </summary>
    Public Sub PrintHTMLPage(oIndx As Byte, Optional oPrintGrid As Boolean = False)
        Dim sb As New Text.StringBuilder
        Dim dv As DataView
        Dim rtot As Decimal = 0
        Dim retot As Decimal = 0
        'size the columns properly
        Dim g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
        Dim f As Font = New Font(oClsProd.PrtCellsFont, oClsProd.PrtCellsSize)

        Dim dum As String
        ' The widths are whole pixels.
        Dim vehicleLen As Integer
        Dim ownerLen As Integer
        Dim colorLen As Integer
        Dim subletLen As Integer
        Dim writerLen As Integer
        Dim insLen As Integer
        Dim phaseLen As Integer
        Dim techLen As Integer
        Dim paintLen As Integer
        Dim notesLen As Integer
        ' The same measuring as in BuildReportHTML: each limit becomes the screen-pixel width of
        ' that many a's, and a zero limit leaves the width at zero.
        With oClsProd
            If .VehicleLen > 0 Then
                dum = StrDup(.VehicleLen, "a")
                vehicleLen = g.MeasureString(dum, f).Width
            End If
            If .OwnerLen > 0 Then
                dum = StrDup(.OwnerLen, "a")
                ownerLen = g.MeasureString(dum, f).Width
            End If
            If .ColorLen > 0 Then
                dum = StrDup(.ColorLen, "a")
                colorLen = g.MeasureString(dum, f).Width
            End If
            If .SubletLen > 0 Then
                dum = StrDup(.SubletLen, "a")
                subletLen = g.MeasureString(dum, f).Width
            End If
            If .WriterLen > 0 Then
                dum = StrDup(.WriterLen, "a")
                writerLen = g.MeasureString(dum, f).Width
            End If
            If .InsLen > 0 Then
                dum = StrDup(.InsLen, "a")
                insLen = g.MeasureString(dum, f).Width
            End If
            If .PhaseLen > 0 Then
                dum = StrDup(.PhaseLen, "a")
                phaseLen = g.MeasureString(dum, f).Width
            End If
            If .TechLen > 0 Then
                dum = StrDup(.TechLen, "a")
                techLen = g.MeasureString(dum, f).Width
            End If
            If .PaintLen > 0 Then
                dum = StrDup(.PaintLen, "a")
                paintLen = g.MeasureString(dum, f).Width
            End If
            If .NotesLen > 0 Then
                dum = StrDup(.NotesLen, "a")
                notesLen = g.MeasureString(dum, f).Width
            End If
        End With
        g.Dispose()
        f.Dispose()

        ' oPrintGrid takes the shared view unchanged. Otherwise the filter and sort of display
        ' oIndx are applied to a new view over oDt.
        If oPrintGrid Then
            dv = Crab.dv
        Else
            dv = New DataView(oDt)
            dv.RowFilter = oClsProd.DisplayDic(oIndx).NewFilter
            dv.RowStateFilter = DataViewRowState.CurrentRows
            dv.Sort = oClsProd.DisplayDic(oIndx).Sort
        End If

        ' With no rows the method returns before any HTML is written, so nothing is shown, copied
        ' or printed.
        If dv.Count = 0 Then Exit Sub

        ' Same totals as the other overload: every numeric Sales $ value goes into rtot, and those
        ' completed before tomorrow also go into retot.
        For rw As Short = 0 To dv.Count - 1
            If IsNumeric(dv(rw)("Sales $")) Then
                rtot += dv(rw)("Sales $")
                If IsDate(dv(rw)("Repairs Completed")) AndAlso Date.Compare(DateAdd(DateInterval.Day, 1, Today), dv(rw)("Repairs Completed")) = 1 Then
                    retot += dv(rw)("Sales $")
                End If
            End If
        Next

        sb.AppendLine(My.Resources.ReportStyle)

        sb.AppendLine("<body style=""font-size:8pt;font-family: Calibri;"">")
        sb.AppendLine("<table id=""table-header"">")
        sb.AppendLine("<tr>")
        sb.AppendLine("<td class=""l"">" & FormatDateTime(Now, DateFormat.GeneralDate) & "</td>")
        sb.AppendLine("<td class=""c"" rowspan=""2"">" & IIf(oClsShop.CompanyName = Nothing, "", HtmlText(oClsShop.CompanyName) & " - ") & HtmlText(oClsShop.ShopName) & "</td>")
        sb.AppendLine("<td class=""r"">Today's Sales: " & FormatCurrency(retot, 0) & "</b></td>")
        sb.AppendLine("</tr>")
        sb.AppendLine("<tr>")
        sb.AppendLine("<td></td>")
        sb.AppendLine("<td class=""r"">Report Total: " & FormatCurrency(rtot, 0) & "</b></td>")
        sb.AppendLine("</tr>")
        sb.AppendLine("</table>")
        sb.AppendLine("<table id=""table-main"">")
        sb.AppendLine("<thead>")
        sb.AppendLine("<tr>")
        sb.AppendLine("<th colspan=""100%"" style=""background-color: transparent;border:0px;"">")
        sb.AppendLine("<table style=""width:100%"">")
        sb.AppendLine("<tr>")
        sb.AppendLine("<th style=""border:0px;font-size:15pt;text-align:center;background-color: transparent;width:100%;"">" & HtmlText(oClsProd.DisplayDic(oIndx).Title) & "</th>")
        sb.AppendLine("</tr>")
        sb.AppendLine("</table>")
        sb.AppendLine("</th>")
        sb.AppendLine("</tr>")
        sb.AppendLine("<tr>")
        ' The last column gets no width style. Columns with a non-zero limit get the measured
        ' pixel width, and the rest get a plain heading.
        For cl As Short = 0 To oClsProd.DisplayDic(oIndx).ColList.Count - 1
            If cl = oClsProd.DisplayDic(oIndx).ColList.Count - 1 Then
                sb.AppendLine("<th>" & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Owner" Then
                sb.AppendLine("<th" & IIf(oClsProd.OwnerLen = 0, ">", " style = ""width: " & ownerLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Vehicle" Then
                sb.AppendLine("<th" & IIf(oClsProd.VehicleLen = 0, ">", " style = ""width: " & vehicleLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Vehicle Color" Then
                sb.AppendLine("<th" & IIf(oClsProd.ColorLen = 0, ">", " style = ""width: " & colorLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Sublet" Then
                sb.AppendLine("<th" & IIf(oClsProd.SubletLen = 0, ">", " style = ""width: " & subletLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Estimator" Then
                sb.AppendLine("<th" & IIf(oClsProd.WriterLen = 0, ">", " style = ""width: " & writerLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Insurance Company" Then
                sb.AppendLine("<th" & IIf(oClsProd.InsLen = 0, ">", " style = ""width: " & insLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Current Phase" Then
                sb.AppendLine("<th" & IIf(oClsProd.PhaseLen = 0, ">", " style = ""width: " & phaseLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Body Technician" Then
                sb.AppendLine("<th" & IIf(oClsProd.TechLen = 0, ">", " style = ""width: " & techLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Paint Technician" Then
                sb.AppendLine("<th" & IIf(oClsProd.PaintLen = 0, ">", " style = ""width: " & paintLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            ElseIf oClsProd.DisplayDic(oIndx).ColList(cl) = "Notes" Then
                sb.AppendLine("<th" & IIf(oClsProd.NotesLen = 0, ">", " style = ""width: " & notesLen & "px;"">") & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            Else
                sb.AppendLine("<th> " & HtmlText(oClsProd.ColumnNamesDic(oClsProd.DisplayDic(oIndx).ColList(cl))) & "</th>")
            End If
        Next
        sb.AppendLine("</tr>")
        sb.AppendLine("</thead>")
        sb.AppendLine("<tbody>")

        For Each r As DataRowView In dv
            sb.AppendLine("<tr>")
            Dim tclass As String = "t"
            Dim rep_done = r("Repairs Completed")
            If IsDate(rep_done) Then
                If rep_done < DateAdd(DateInterval.Day, 1, Today) Then tclass = "g"
            End If
            For rw As Short = 0 To oClsProd.DisplayDic(oIndx).ColList.Count - 1
                ' A DBNull value gives a bare cell for date columns and RO, and an empty classed
                ' cell for all other columns.
                If IsDBNull(r(oClsProd.DisplayDic(oIndx).ColList(rw))) Then
                    Select Case oClsProd.DisplayDic(oIndx).ColList(rw)
                        Case "Created Date", "Repairs Completed", "Scheduled Out", "Vehicle In", "RO"
                            sb.AppendLine("<td></td>")
                            Continue For
                        Case Else

                    End Select

                    sb.AppendLine("<td class=""td_l" & tclass & """></td>")
                    Continue For
                End If
                Select Case oClsProd.DisplayDic(oIndx).ColList(rw)
                    ' Here Repairs Completed shares the plain date branch, so it always shows in
                    ' td_ct as month/day.
                    Case "Created Date", "Repairs Completed", "Vehicle In"
                        Dim tdt As Date = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        sb.AppendLine("<td class=""td_ct"">" & tdt.Month & "/" & tdt.Day & "</td>")
                    Case "Parts Received %"
                        ' The two-decimal text is multiplied back into a number, so 0.756 shows as
                        ' 76%.
                        sb.AppendLine("<td class=""td_c" & tclass & """>" & FormatNumber(r(oClsProd.DisplayDic(oIndx).ColList(rw)), 2) * 100 & "%</td>")
                    Case "Sales $"
                        sb.AppendLine("<td class=""td_r" & tclass & """>" & FormatCurrency(r(oClsProd.DisplayDic(oIndx).ColList(rw)), 0) & "</td>")
                    Case "RO"
                        If IsNumeric(r("Rental")) AndAlso r("Rental") = 1 Then
                            sb.AppendLine("<td class=""td_rocg"">" & HtmlText(r(oClsProd.DisplayDic(oIndx).ColList(rw))) & "</td>")
                        Else
                            sb.AppendLine("<td class=""td_roct"">" & HtmlText(r(oClsProd.DisplayDic(oIndx).ColList(rw))) & "</td>")
                        End If
                    Case "Scheduled Out"
                        If IsDate(r(oClsProd.DisplayDic(oIndx).ColList(rw))) Then
                            Dim tdt As Date = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                            ' The cell gets the red-style class only when the scheduled date is an
                            ' earlier calendar day than the completion date.
                            If IsDate(r("Repairs Completed")) AndAlso tdt < CDate(r("Repairs Completed")).Date Then
                                sb.AppendLine("<td class=""td_cr"">" & tdt.Month & "/" & tdt.Day & "</td>")
                            Else
                                sb.AppendLine("<td class=""td_ct"">" & tdt.Month & "/" & tdt.Day & "</td>")
                            End If
                        End If
                    Case "Time"
                        Dim tdt As Date = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        sb.AppendLine("<td class=""td_c" & tclass & """>" & tdt.ToString("h:mm") & "</td>")
                    Case "Vehicle"
                        Dim s As String = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        ' Text past the column's character limit is cut to that limit, and a zero
                        ' limit keeps it whole.
                        If oClsProd.VehicleLen > 0 And s.Length > oClsProd.VehicleLen Then
                            s = Left(s, oClsProd.VehicleLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Vehicle Color"
                        Dim s As String = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        If oClsProd.ColorLen > 0 And s.Length > oClsProd.ColorLen Then
                            s = Left(s, oClsProd.ColorLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Owner"
                        Dim s As String = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        If oClsProd.OwnerLen > 0 And s.Length > oClsProd.OwnerLen Then
                            s = Left(s, oClsProd.OwnerLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Insurance Company"
                        Dim s As String = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        If oClsProd.InsLen > 0 And s.Length > oClsProd.InsLen Then
                            s = Left(s, oClsProd.InsLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Body Technician"
                        Dim s As String = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        If oClsProd.TechLen > 0 And s.Length > oClsProd.TechLen Then
                            s = Left(s, oClsProd.TechLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Paint Technician"
                        Dim s As String = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        If oClsProd.PaintLen > 0 And s.Length > oClsProd.PaintLen Then
                            s = Left(s, oClsProd.PaintLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "Current Phase"
                        Dim s As String = r(oClsProd.DisplayDic(oIndx).ColList(rw))
                        If oClsProd.PhaseLen > 0 And s.Length > oClsProd.PhaseLen Then
                            s = Left(s, oClsProd.PhaseLen)
                        End If
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(s) & "</td>")
                    Case "RO Hours"
                        sb.AppendLine("<td class=""td_c" & tclass & """>" & FormatNumber(r(oClsProd.DisplayDic(oIndx).ColList(rw)), 1) & "</td>")
                    Case "Days in Shop"
                        sb.AppendLine("<td class=""td_c" & tclass & """>" & HtmlText(ValueOrNothing(r(oClsProd.DisplayDic(oIndx).ColList(rw)))) & "</td>")
                    Case "Sublet"
                        ' Sublet cells follow the same rules as in BuildReportHTML, with the
                        ' sublet code taken from display oIndx.
                        If oClsProd.DisplayDic(oIndx).SubletCode Is Nothing Then
                            If oClsProd.Stack Then
                                sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(r("Sublet")).Replace(vbCrLf, "<br>").Replace(",", "<br>") & "</td>")
                            Else
                                sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(r("Sublet")) & "</td>")
                            End If
                        Else
                            If CStr(r("Codes")).Contains(oClsProd.DisplayDic(oIndx).SubletCode) Then
                                Dim subcodes As New List(Of String)

                                subcodes.AddRange(IsolateSublet(ClsRO.RODic(r("RO Number")), oClsProd.DisplayDic(oIndx).SubletCode))
                                For i As Integer = 0 To subcodes.Count - 1
                                    subcodes(i) = HtmlText(subcodes(i))
                                Next

                                If oClsProd.Stack Then
                                    sb.AppendLine("<td class=""td_l" & tclass & """>" & String.Join("<br>", subcodes.ToArray) & "</td>")
                                Else
                                    sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(r("Sublet")) & "</td>")
                                End If
                                subcodes = Nothing
                            Else
                                sb.AppendLine("<td class=""td_l" & tclass & """></td>")
                            End If
                        End If

                    Case Else
                        sb.AppendLine("<td class=""td_l" & tclass & """>" & HtmlText(r(oClsProd.DisplayDic(oIndx).ColList(rw))) & "</td>")
                End Select
            Next
            sb.AppendLine("</tr>")
        Next
        sb.AppendLine("</tbody>")
        sb.AppendLine("</table>")
        sb.AppendLine("</body>")
        sb.AppendLine("</html>")

        ' Preview sets copies to one on the shared settings, puts the HTML on the clipboard and
        ' shows it in a modal browser form.
        If oClsProd.DisplayDic(oIndx).Preview Then
            oInstancePageSett.PrinterSettings.Copies = 1
            My.Computer.Clipboard.SetText(sb.ToString)
            Dim b As New ClsBrowse
            b.HTML = sb.ToString
            Using frm As New FrmBrowser(b, oClsProd.DisplayDic(oIndx).Title)
                frm.ShowDialog()
            End Using
        Else
            'use the PDF library instead of the browser
            Dim top As Decimal = oInstancePageSett.Margins.Top / 100
            Dim left As Decimal = oInstancePageSett.Margins.Left / 100
            Dim right As Decimal = oInstancePageSett.Margins.Right / 100
            Dim bottom As Decimal = oInstancePageSett.Margins.Bottom / 100

            With VELTELIX.Pdf.HtmlToPdf.Options
                If oInstancePageSett.Landscape Then
                    ' The page is 11 by 8.5 in landscape and 8.5 by 11 in portrait, in the same
                    ' inch units as the margins. For example, 0.5-inch margins in portrait give an
                    ' output area of 7.5 by 10.
                    .PageSize = New SizeF(11, 8.5)
                    .OutputArea = New RectangleF(left, top, 11.0 - (left + right), 8.5 - (top + bottom))
                Else
                    .PageSize = New SizeF(8.5, 11)
                    .OutputArea = New RectangleF(left, top, 8.5 - (left + right), 11.0 - (top + bottom))
                End If
                .UsePrintMedia = True
                .Mode = VELTELIX.Pdf.HtmlToPdfMode.TableBasedLayout
            End With

            Dim doc As New VELTELIX.Pdf.PdfDocument
            VELTELIX.Pdf.HtmlToPdf.ConvertHtml(sb.ToString, doc)
            ' Printing blocks on WaitOne until the document has been sent with the saved printer
            ' and page settings.
            doc.Print(oInstancePageSett.PrinterSettings, oInstancePageSett).WaitOne()
            doc = Nothing
        End If
        sb.Clear()
        sb = Nothing
    End Sub

    ''' <summary>
    ''' Returns Nothing and DBNull as an empty string. Any other value is turned to text with CStr
    ''' and then HTML-encoded, so A&amp;B &lt;1&gt; becomes A&amp;amp;B &amp;lt;1&amp;gt;. Every
    ''' value from the data and the shop settings passes through this before going into the page.
    ''' </summary>
    Private Function HtmlText(value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return System.Net.WebUtility.HtmlEncode(CStr(value))
    End Function
End Module
