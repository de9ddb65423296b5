' Builds two HTML outputs from the loaded production data: a tech workload page shown in an in-app
' browser, and a set of production list pages uploaded to a per-shop cloud folder. The workload
' handler matches each body technician's rows against the configured phase lists, adds up weighted
' hours, then writes the page line by line. The upload handler first checks for the remote folders
' and creates them on first use. For each list it then sets a title and filter on a shared
' DisplayDic entry and runs BuildPrintFilter, CreateWebPage and SaveHtml in that order.
' CreateWebPage copies each page's body into oAllHTML, so oAllHTML must be reset before the first
' page and AllPage must run last; SaveHtml records each uploaded page's link in oLinkList.
Imports System.Text
Imports ProductionReport.Common

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Build and display Tech Workload page.
    ''' </summary>
    Private Sub BtnWorkLoad_MouseUp(sender As Object, e As MouseEventArgs) Handles btnWorkLoad.MouseUp

        Dim oWrkList As New Workload.WlList

        ' The options dialog opens on a right-click or when the user has not chosen to hide it;
        ' cancelling it stops the whole page build.
        If e.Button = MouseButtons.Right Or oClsUserPref.WkldHide = False Then
            Using dlg = New FrmWkload
                If dlg.ShowDialog = DialogResult.Cancel Then Return
            End Using
        End If

        Try

            ' These checks sit inside the Try, so any failure while gathering data falls to the
            ' generic error message below.
            If oDt Is Nothing Then
                MessageBox.Show("No Excel file has been opened to display data.", "Program Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If oClsProd.WLBodyPhases = "" Or oClsProd.WLReassemblyPhases = "" Then
                MessageBox.Show("Workload phases needs to be setup to use this feature.")
                Exit Sub
            End If

            Dim oListBody As New List(Of String)
            ' Split does not trim the entries, so each phase in the setting must match the row's
            ' Current Phase text exactly, spaces included.
            If oClsProd.WLBodyPhases <> "" Then oListBody.AddRange(oClsProd.WLBodyPhases.Split(","))

            Dim oListReassembly As New List(Of String)
            If oClsProd.WLReassemblyPhases <> "" Then oListReassembly.AddRange(oClsProd.WLReassemblyPhases.Split(","))

            If oBodyList.Count > 0 Then
                For i As Byte = 0 To oBodyList.Count - 1

                    Dim oTechWork = New Workload.Tech
                    oTechWork.Name = oBodyList(i)

                    With oTechWork
                        ' Every tech scans every row, so the work grows as techs times rows.
                        For Each dr As DataRow In oDt.Rows
                            Dim oROList As New Workload.ROList

                            If IsDBNull(dr("Body Technician")) = False Then
                                If dr("Body Technician") = oBodyList(i) Then

                                    ' The body list is tested first, so a phase listed in both
                                    ' settings counts as body. Body hours are RO Hours scaled by
                                    ' ROHoursPCT; for example, 10 hours at 80 gives 8.
                                    If oListBody.IndexOf(dr("Current Phase")) > -1 Then
                                        oROList.Hours = CDec(CDec(dr("RO Hours")) * (oClsShop.ROHoursPCT / 100))
                                        .BodyTotal += oROList.Hours
                                    ElseIf oListReassembly.IndexOf(dr("Current Phase")) > -1 Then
                                        ' Reassembly hours are scaled a second time by the share
                                        ' left after TechPCT: 10 hours, ROHoursPCT 80 and TechPCT
                                        ' 40 give 10 × 0.8 × 0.6 = 4.8.
                                        oROList.Hours = CDec(CDec(dr("RO Hours")) * (oClsShop.ROHoursPCT / 100) * ((100 - oClsShop.TechPCT) / 100))
                                        .ReassemblyTotal += oROList.Hours
                                    Else
                                        ' Continue For moves on to the next row, so a row whose
                                        ' phase is in neither list adds no detail line and no
                                        ' hours.
                                        Continue For
                                    End If

                                    oROList.SchedDate = dr("Repairs Completed")
                                    oROList.RO = dr("RO")
                                    oROList.Vehicle = dr("Vehicle")
                                    oROList.Dept = dr("Current Phase")

                                    oROList.Rental = ValueOrZero(dr("Rental"))

                                    ' Total is the sum of the body and reassembly hours, because
                                    ' each kept row adds its hours to exactly one of those and
                                    ' also to Total.
                                    .Total += oROList.Hours

                                    .Detail.Add(oROList)
                                    oROList = Nothing

                                End If
                            End If
                        Next
                    End With

                    ' Sort() uses the default comparer of the detail items, so their type's own
                    ' comparison sets the row order in each table.
                    oTechWork.Detail.Sort()

                    ' A tech is added even when no rows matched, so the check below only fires
                    ' when oBodyList itself is empty.
                    oWrkList.Techs.Add(oTechWork)
                Next
            End If

            If oWrkList.Techs.Count = 0 Then
                MessageBox.Show("No techs with any ROs found")
                Exit Sub
            End If

        Catch ex As Exception

            ' The cursor is reset before the message because the page is never built on this path.
            Me.Cursor = Cursors.Default

            MessageBox.Show("Error loading tech workload form. contact support.")

            Exit Sub

        End Try

        'Instantiate and fill WebPage contents
        Dim oWebPage As New List(Of String)

        With oWebPage
            .Add("<!DOCTYPE html>")
            .Add("<html>")
            .Add("<head>")
            .Add("<style>")
            .Add("* {")
            .Add("box-sizing: border-box;")
            .Add("}")

            .Add(".row {")
            .Add("margin-left:-5px;")
            .Add("margin-right:-5px;")
            .Add("}")

            .Add(".column {")
            .Add("float: left;")
            ' The column width follows the tech count and stops at 25%, which matches the four
            ' tables per row used below.
            Select Case oWrkList.Techs.Count
                Case 1
                    .Add("width: 100%;")
                Case 2
                    .Add("width: 50%;")
                Case 3
                    .Add("width: 33%;")
                Case Else
                    .Add("width: 25%;")
            End Select
            .Add("padding: 5px;")
            .Add("}")

            ' The row's ::after rule clears the floated columns, so each row's height encloses its
            ' tables.
            .Add(".row::after {")
            .Add("content: """";")
            .Add("clear: both;")
            .Add("display: table;")
            .Add("}")
            .Add("table{")
            .Add("border-collapse: collapse;")
            .Add("width:100%;")
            .Add("border: 1px solid #ddd;")
            .Add("}")
            .Add("th, td {")
            .Add("border-collapse: collapse;")
            .Add("text-align: left;")
            .Add("border: 1px solid #ddd;")
            .Add("}")
            .Add(".bar-container {")
            .Add("width: 100%;")
            .Add("height: 30px;")
            .Add("margin-bottom:  1px;")
            .Add("position: relative;")
            .Add("}")
            .Add(".bar_green {")
            .Add("height: 100%;")
            .Add("background-color: green;")
            .Add("position: absolute;")
            .Add("}")
            .Add(".bar_red {")
            .Add("height: 100%;")
            .Add("background-color: red;")
            .Add("position: absolute;")
            .Add("}")
            .Add(".bar-text {")
            .Add("position:absolute;")
            .Add("left: 5px;")
            .Add("top: 5px;")
            .Add("color:white;")
            .Add("}")
            .Add("</style>")
            .Add("</head>")
            .Add("<body>")
            .Add("<h2 style=""text-align: center"">Tech Workload</h2>")
            .Add("<p style=""text-align: center"">" & FormatDateTime(Now, DateFormat.ShortDate) & " " & FormatDateTime(Now, DateFormat.ShortTime) & "</p>")

            If oClsUserPref.WkldShowGraph Then
                For i As SByte = 0 To oWrkList.Techs.Count - 1
                    .Add("<br><b style=""font-size:18px;"">" & System.Net.WebUtility.HtmlEncode(oWrkList.Techs(i).Name) & "</b>")
                    .Add("<div Class=""bar-container"">")
                    ' Bar width is hours divided by 2 as a percent, so 200 hours fills the bar and
                    ' 37 hours gives 18.5%.
                    .Add("<div Class=""bar_green"" style=""width:" & CStr(oWrkList.Techs(i).BodyTotal / 2) & "%;""></div>")
                    .Add("<div class=""bar-text"">Body hours total - " & FormatNumber(oWrkList.Techs(i).BodyTotal, 1) & "</div>")
                    .Add("</div>")
                    .Add("<div Class=""bar-container"">")
                    .Add("<div Class=""bar_red"" style=""width:" & CStr(oWrkList.Techs(i).ReassemblyTotal / 2) & "%;""></div>")
                    .Add("<div class=""bar-text"">Reassembly hours total - " & FormatNumber(oWrkList.Techs(i).ReassemblyTotal, 1) & "</div>")
                    .Add("</div>")
                Next
            End If

            If oClsUserPref.WkldShowTables Then

                ' Holds the rounded totals of the techs in the current row, so a row of totals can
                ' be written under that row's tables.
                Dim oTotals As New List(Of Decimal)
                For i As SByte = 0 To oWrkList.Techs.Count - 1

                    ' A new row opens before every fourth tech, starting with tech 0. It is closed
                    ' after the fourth tech of the row or the last tech, so a row holds up to four tables.
                    If i Mod 4 = 0 Then
                        ' The empty paragraph only adds vertical space between rows.
                        .Add("<p>")
                        .Add("</p>")
                        .Add("<div class=""row"">")
                    End If

                    .Add("<div class=""column"">")

                    .Add("<table style=""background-color:powderblue;"">")
                    .Add("<tr>")
                    .Add("<th style=""text-align: center"">" & System.Net.WebUtility.HtmlEncode(oWrkList.Techs(i).Name) & "</th>")
                    .Add("</tr>")
                    .Add("</table>")

                    .Add("<table style=""background-color:green;color:white;"">")
                    .Add("<tr>")
                    .Add("<th style=""width:12%"">RO #</th>")
                    .Add("<th style=""width:50%"">Vehicle</th>")
                    .Add("<th style=""width:15%"">Hours</th>")
                    .Add("<th style=""width:23%"">Phase</th>")
                    .Add("</tr>")

                    For j As Int16 = 0 To oWrkList.Techs(i).Detail.Count - 1
                        With oWrkList.Techs(i)
                            oWebPage.Add("<tr>")
                            oWebPage.Add("<td>" & System.Net.WebUtility.HtmlEncode(CStr(.Detail(j).RO)) & "</td>")
                            ' The vehicle text is cut to 30 characters before it is encoded, which
                            ' keeps the Vehicle column short.
                            oWebPage.Add("<td>" & System.Net.WebUtility.HtmlEncode(Strings.Left(.Detail(j).Vehicle, 30)) & "</td>")
                            oWebPage.Add("<td>" & FormatNumber(.Detail(j).Hours, 1) & "</td>")
                            oWebPage.Add("<td>" & System.Net.WebUtility.HtmlEncode(CStr(.Detail(j).Dept)) & "</td> ")
                            oWebPage.Add("</tr>")
                        End With
                    Next
                    .Add("</table>")
                    .Add("</div>")

                    ' The value goes through FormatNumber before CDec, which rounds it to one
                    ' decimal: 12.345 becomes 12.3.
                    oTotals.Add(CDec(FormatNumber(oWrkList.Techs(i).Total, 1)))

                    ' With 6 techs, tech 0 opens a row and tech 3 closes it, then tech 4 opens a
                    ' second row and tech 5 closes it as the last tech. Each closed row is
                    ' followed by a row of totals with the same column widths, so each total sits
                    ' under its tech's table.
                    If i Mod 4 = 3 Or i = oWrkList.Techs.Count - 1 Then
                        .Add("</div>")
                        .Add("<div class=""row"">")

                        For j As Int16 = 0 To oTotals.Count - 1

                            .Add("<div class=""column"">")

                            .Add("<table style=""background-color:black;color:white"">")
                            .Add("<tr>")
                            .Add("<th style=""text-align: center"">" & oTotals(j) & "</th>")
                            .Add("</tr>")

                            .Add("</table>")

                            .Add("</div>")

                        Next

                        .Add("</div>")

                        ' Clearing the list makes the next row's totals start empty.
                        oTotals.Clear()

                    End If

                Next
            End If
            .Add("</body>")
            .Add("</html>")

        End With

        ' The lines are joined with CRLF and the browser form is shown non-modally, so the main
        ' form stays usable.
        Dim oWeb As New FrmBrowser(New ClsBrowse With {.HTML = String.Join(vbCrLf, oWebPage.ToArray)}, "")
        oWeb.Show()

    End Sub

    Private Sub BtnHTML_Click(sender As Object, e As EventArgs) Handles btnHTML.Click

        ' The remote base folder for this shop; each department's pages go into a subfolder under
        ' it.
        Dim oLocPath As String = S.FTPPath & "shoplists/" & oClsShop.ID
        Dim oDebug As Boolean
        Dim oNewDir As Boolean
        Dim oAllOk As Boolean = True

        ' Holding Shift when clicking turns on debug mode, which lists every uploaded link once
        ' all uploads are done.
        If My.Computer.Keyboard.ShiftKeyDown Then
            oDebug = True
        End If

        Using dlg As New DlgMini("Verifying cloud file locations", 0, True)
            dlg.Show()
            My.Application.DoEvents()

            ' A missing shop subfolder is taken to mean this feature has never been used for this
            ' shop.
            If FTPDirectoryExists(oLocPath & "/shop") = False Then oNewDir = True
        End Using

        'Create cloud folders if first time use of this feature.
        If oNewDir = True Then

            Dim oWaitDlg As New DlgMini("Please wait while program is preparing for first time use of this feature.", 2000, True)
            oWaitDlg.Show()
            My.Application.DoEvents()

            My.Application.DoEvents()

            ' The shop root is created first. If that fails, nothing else is tried.
            Dim t As Boolean = CreateFtpFolder(oLocPath)

            If t = True Then

                Dim oFolders As New List(Of String) From {"/shop", "/writer", "/tech", "/paint", "/detail", "/golist", "/sublet"}

                For i As Byte = 0 To oFolders.Count - 1
                    ' And does not short-circuit, so every subfolder is attempted even after a
                    ' failure, and t stays True only if all of them succeeded.
                    t = CreateFtpFolder(oLocPath & oFolders(i)) And t
                Next

                ' A subfolder failure only shows a message and the pages are still built, unlike a
                ' root failure, which exits.
                If t = True Then
                    Dim oDoneDlg As New DlgMini("Shop folder and all subfolders have been created.", 2000, True)
                    oDoneDlg.Show()
                    My.Application.DoEvents()
                Else
                    MessageBox.Show("Failed to create new directories on the cloud web address." & vbCrLf & "Contact support on this issue at (555) 555-0100.", "Create Directory Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                MessageBox.Show("Failed to create new directories on the cloud web address." & vbCrLf & "Contact support on this issue at (555) 555-0100.", "Create Directory Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        Using oDlg As New dlgMessage

            oDlg.Show()
            oDlg.lblTitle.Text = "Create Web Production Lists"
            Application.DoEvents()

            ' Both collections must be reset before the first CreateWebPage call, because
            ' CreateWebPage appends to oAllHTML and SaveHtml adds to oLinkList.
            oLinkList.Clear()
            oAllHTML = New StringBuilder

            'Create and Save All RO's page.
            Dim oHTML As String
            oDlg.lblTopLine.Text = "All RO's List"
            oDlg.lblBottomLine.Text = ""
            Application.DoEvents()

            ' The All ROs page goes straight to CreateWebPage, without a BuildPrintFilter call
            ' like the other lists.
            oHTML = CreateWebPage(oClsProd.DisplayDic(0))
            ' The And form keeps saving later pages after a failure, and oAllOk ends False if any
            ' single save fails.
            oAllOk = SaveHtml(oHTML, "Shop", "All ROs") And oAllOk
            oHTML = Nothing

            'Create and Save PreProduction List page.
            oDlg.lblTopLine.Text = "Pre-Production List"
            oDlg.lblBottomLine.Text = "All pre-production"
            Application.DoEvents()

            ' BuildPrintFilter runs on an entry before CreateWebPage renders it.
            BuildPrintFilter(oClsProd.DisplayDic(2))
            oHTML = CreateWebPage(oClsProd.DisplayDic(2))
            oAllOk = SaveHtml(oHTML, "Shop", "PreProduction") And oAllOk
            oHTML = Nothing

            'Create and Save Production List page.
            oDlg.lblTopLine.Text = "Production List"
            oDlg.lblBottomLine.Text = "All production"
            Application.DoEvents()

            BuildPrintFilter(oClsProd.DisplayDic(3))
            oHTML = CreateWebPage(oClsProd.DisplayDic(3))
            oAllOk = SaveHtml(oHTML, "Shop", "Production") And oAllOk
            oHTML = Nothing

            'Create and save each writer page.
            oDlg.lblTopLine.Text = "Writer List"
            For i As SByte = 0 To oWriterList.Count - 1
                oDlg.lblBottomLine.Text = "Writer name: " & oWriterList(i)
                Application.DoEvents()

                ' One shared entry is reused for every writer, so Title and InstanceFilter are
                ' overwritten on each pass and keep the last writer's values afterwards.
                oClsProd.DisplayDic(1).Title = "Writer List for " & oWriterList(i)
                oClsProd.DisplayDic(1).InstanceFilter = "[Estimator] = " & WSQ(oWriterList(i))

                BuildPrintFilter(oClsProd.DisplayDic(1))
                oHTML = CreateWebPage(oClsProd.DisplayDic(1))
                oAllOk = SaveHtml(oHTML, "Writer", oWriterList(i)) And oAllOk
                oHTML = Nothing

            Next

            'Create and save each tech page.
            oDlg.lblTopLine.Text = "Tech List"
            For i As SByte = 0 To oBodyList.Count - 1
                oDlg.lblBottomLine.Text = "Tech name: " & oBodyList(i)
                Application.DoEvents()

                oClsProd.DisplayDic(6).Title = "Production List for " & oBodyList(i)
                ' The tech pages filter the shared entry on Body Technician, one pass per name in
                ' oBodyList, the same list the workload page uses.
                oClsProd.DisplayDic(6).InstanceFilter = "[Body Technician] = " & WSQ(oBodyList(i))

                BuildPrintFilter(oClsProd.DisplayDic(6))
                oHTML = CreateWebPage(oClsProd.DisplayDic(6))
                oAllOk = SaveHtml(oHTML, "Tech", oBodyList(i)) And oAllOk
                oHTML = Nothing

            Next

            'Create and save each painter page
            oDlg.lblTopLine.Text = "Refinish List"
            For i As SByte = 0 To oPaintList.Count - 1
                oDlg.lblBottomLine.Text = "Painter name: " & oPaintList(i)
                Application.DoEvents()

                oClsProd.DisplayDic(7).Title = "Refinish List for " & oPaintList(i)
                oClsProd.DisplayDic(7).InstanceFilter = "[Paint Technician] = " & WSQ(oPaintList(i))

                BuildPrintFilter(oClsProd.DisplayDic(7))
                oHTML = CreateWebPage(oClsProd.DisplayDic(7))
                oAllOk = SaveHtml(oHTML, "Paint", oPaintList(i)) And oAllOk
                oHTML = Nothing
            Next

            'Create and save detail list web page
            oDlg.lblTopLine.Text = "Detail List"
            oDlg.lblBottomLine.Text = "Today's details list"
            Application.DoEvents()

            oClsProd.DisplayDic(8).Title = "Detail List"
            ' Less than tomorrow's date keeps every RO whose completion date is today or earlier,
            ' overdue ones included.
            oClsProd.DisplayDic(8).InstanceFilter = "[Repairs Completed] < " & WSQ(DateAdd(DateInterval.Day, 1, Today))

            BuildPrintFilter(oClsProd.DisplayDic(8))

            oHTML = CreateWebPage(oClsProd.DisplayDic(8))
            oAllOk = SaveHtml(oHTML, "Detail", "Detail") And oAllOk
            oHTML = Nothing

            'Create and save Go List web page.
            oDlg.lblTopLine.Text = "Go List"
            oDlg.lblBottomLine.Text = "Today's go list"
            Application.DoEvents()

            oClsProd.DisplayDic(9).Title = "Go List"
            oClsProd.DisplayDic(9).InstanceFilter = "[Repairs Completed] < " & WSQ(DateAdd(DateInterval.Day, 1, Today))
            BuildPrintFilter(oClsProd.DisplayDic(9))

            oHTML = CreateWebPage(oClsProd.DisplayDic(9))
            oAllOk = SaveHtml(oHTML, "Golist", "Golist") And oAllOk
            oHTML = Nothing

            'Create and save sublet list web page.
            'Set title and filter to current category

            oDlg.lblTopLine.Text = "Sublet List"
            ' One sublet page is made per code in the dictionary, and the page is named after the
            ' category title.
            For Each oSublet As KeyValuePair(Of String, String) In oClsSublet.CodeTitlesDic
                oDlg.lblBottomLine.Text = "Category: " & oSublet.Value
                Application.DoEvents()

                Dim oDisplay As ClsProdSettings.DisplayData

                oClsProd.DisplayDic(14).SubletCode = oSublet.Key
                oClsProd.DisplayDic(14).Title = "Sublet List - " & oSublet.Value
                ' Like with a wildcard on each side matches the code anywhere in the Codes text,
                ' not only as a whole entry.
                oClsProd.DisplayDic(14).InstanceFilter = "[Codes] Like " & WSQ("*" & oSublet.Key & "*")
                BuildPrintFilter(oClsProd.DisplayDic(14))

                oHTML = CreateWebPage(oClsProd.DisplayDic(14))
                oAllOk = SaveHtml(oHTML, "Sublet", oSublet.Value) And oAllOk
                oDisplay = Nothing
                oHTML = Nothing
            Next

            'Create and save All Reports web page to list all the
            'reports that have been captured.
            oDlg.lblTopLine.Text = "All Reports List"
            oDlg.lblBottomLine.Text = ""
            Application.DoEvents()

            ' AllPage runs after every other page because it reads what CreateWebPage gathered
            ' into oAllHTML. This page is not added to oAllHTML.
            oHTML = AllPage()
            oAllOk = SaveHtml(oHTML, "Shop", "AllReports") And oAllOk

            oDlg.Hide()

        End Using

        ' A single summary is shown after all pages, while each failed upload has already shown
        ' its own message.
        If oAllOk = True Then
            Using dlg As New DlgMini("All lists updated successfully", 3000, True)
                dlg.ShowDialog()
            End Using
        Else
            MessageBox.Show("One or more lists failed to update.", "Update Incomplete", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        If oDebug = True Then
            ' The debug list shows the public links in the order the pages were saved.
            Using oFrmMsg As New frmMsgFormat(String.Join(vbCrLf & vbCrLf, oLinkList.ToArray))
                oFrmMsg.ShowDialog()
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Writes the page under the temp folder for this shop, then uploads it to
    ''' shoplists/&lt;shop&gt;/&lt;dept&gt;/&lt;name&gt;.htm. It returns True only when the upload
    ''' succeeds and the public link is recorded. An invalid name or a failed upload shows a message
    ''' and returns False.
    ''' </summary>
    ''' <summary>
    ''' The body of every page CreateWebPage made in this run, for the page of all lists.
    ''' </summary>
    Private oAllHTML As StringBuilder

    ''' <summary>
    ''' One list's web page: the report as PrintReport builds it for printing, or, when the list
    ''' has no ROs, its title over a line saying so. The page's body is added to oAllHTML.
    ''' </summary>
    Private Function CreateWebPage(oData As ClsProdSettings.DisplayData) As String
        ' A Nothing result stands for an empty list and gets a small fallback page built on the
        ' same report style.
        Dim sb As StringBuilder = BuildReportHTML(oData)
        If sb Is Nothing Then
            sb = New StringBuilder(My.Resources.ReportStyle)
            sb.AppendLine("<body style=""font-size:8pt;font-family: Calibri;"">")
            sb.AppendLine("<h3>" & WebUtility.HtmlEncode(oData.Title) & "</h3><p>No RO's in this list.</p>")
            sb.AppendLine("</body>")
            sb.AppendLine("</html>")
        End If
        Dim oHTML As String = sb.ToString
        ' The body content starts just after the first ">" following "<body" and ends at the last
        ' "</body>": for "<body x>abc</body>" it is "abc". Both tags must be present, or the index
        ' math fails.
        Dim oStart As Integer = oHTML.IndexOf(">", oHTML.IndexOf("<body")) + 1
        ' Only the inner body is appended, so every page can be combined under one style and one
        ' body tag in AllPage.
        oAllHTML.AppendLine(oHTML.Substring(oStart, oHTML.LastIndexOf("</body>") - oStart))
        oAllHTML.AppendLine("<br>")
        Return oHTML
    End Function

    ''' <summary>
    ''' The page of all lists: every page of this run, one after another, under the report style.
    ''' </summary>
    Private Function AllPage() As String
        ' Wraps the gathered bodies in the report style and one body tag with the same font
        ' settings as each single page.
        Return My.Resources.ReportStyle & vbCrLf & "<body style=""font-size:8pt;font-family: Calibri;"">" & vbCrLf &
            oAllHTML.ToString & "</body>" & vbCrLf & "</html>"
    End Function

    Private Function SaveHtml(oHTML As String, oDept As String, oName As String) As Boolean

        ' Both parts are cleaned before use, because they make up both the local file name and the
        ' remote path.
        oDept = CleanString(oDept)
        oName = CleanString(oName)

        Dim oPath As String = S.TempPath
        oPath = System.IO.Path.Combine(oPath, oClsShop.ID)

        ' Only the cleaned name is checked for validity. The department is used as cleaned.
        If IsValidFileName(oName) Then
            ' CreateDirectory does nothing if the folder already exists, so repeated saves for one
            ' shop share a folder.
            My.Computer.FileSystem.CreateDirectory(oPath)
            oPath = System.IO.Path.Combine(oPath, oName)
            oPath &= ".htm"
            ' Passing False overwrites any earlier file of the same name instead of appending to
            ' it.
            My.Computer.FileSystem.WriteAllText(oPath, oHTML, False)

            ' The remote path repeats the shop ID, department and name, so a page with the same
            ' name replaces the previous upload.
            If FTPUpload(oPath, S.FTPPath & "shoplists/" & oClsShop.ID & "/" & oDept & "/" & oName & ".htm") Then

                ' A link is recorded only after a successful upload, so the debug list holds only
                ' pages that reached the server.
                oLinkList.Add("https://obdarex.example/shoplists/" & oClsShop.ID & "/" & oDept & "/" & oName & ".htm")
                Return True

            Else
                MessageBox.Show("Failed to upload files. Contact support at (555) 555-0100 for assistance.")
            End If


            ' A failed upload falls through to here after its message.
            Return False
        Else
            MessageBox.Show("Invalid file name (" & oName & ")." & vbCrLf & "Contact support at (555) 555-0100 For assistance.")
        End If
        Return False
    End Function

End Class
