Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Partial Public Class FrmMain
    Inherits Form

#Region "IPs Click Handlers"
    Private Sub ClickPainter(sender As ToolStripMenuItem, e As EventArgs)

        Dim oDis As ClsProdSettings.DisplayData = Crab.oClsProd.DisplayDic(sender.Tag).Clone

        With oDis

            tspPainters.HideDropDown()

            .ButtonIndex = Nothing
            .Preview = False
            .FilterDetails.Clear()
            .InstanceFilter = "[Paint Technician] = " & Common.WSQ(sender.Text)

            'for groups of painters when all checked
            'see if this group is a painter group name
            If Crab.oPainterGroups IsNot Nothing AndAlso Crab.oPainterGroups.fz.Count > 0 Then

                ' The Byte counter is why the Count > 0 test is needed. With no groups, Count - 1
                ' is -1, which cannot convert to Byte and throws. More than 256 groups would
                ' overflow as well.
                For I As Byte = 0 To Crab.oPainterGroups.fz.Count - 1

                    ' Every group is checked with no early exit, so if two groups share a name the
                    ' later one's filter wins.
                    If Crab.oPainterGroups.fz(I).Name = sender.Text Then    'this is a group name

                        'override normal instance filter with this filter
                        .InstanceFilter = Crab.oPainterGroups.fz(I).Filter

                    End If

                Next
            End If

            .Title = "Paint List - " & sender.Text
            BuildFilter(oDis)

            'print or run display
            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintHTMLPage(oDis, False)
            Else
                Crab.ActiveReport = oDis
                RunDisplay()
            End If

        End With

        oDis = Nothing

    End Sub
    Private Sub PaintSubItemClick(sender As ToolStripMenuItem, e As EventArgs)

        Dim oDis As ClsProdSettings.DisplayData

        Dim oItem As ToolStripItem = sender
        Dim oParent As ToolStripMenuItem = TryCast(oItem.OwnerItem, ToolStripMenuItem)

        tspPainters.HideDropDown()

        ' A numeric Tag marks the painter item itself. A sub item takes its display from the
        ' owning drop-down's Tag and its phase from its own text.
        If IsNumeric(sender.Tag) Then
            'click on the main menu item
            oDis = Crab.oClsProd.DisplayDic(sender.Tag).Clone
        Else
            'sub menu load each type

            oDis = Crab.oClsProd.DisplayDic(sender.Owner.Tag).Clone
            ' PhaseList holds the sub item text in upper case.
            oDis.PhaseList = sender.Text.ToUpper()
            oDis.ButtonIndex = Nothing

        End If

        With oDis
            .Preview = False
            .FilterDetails.Clear()

            'change the display item title
            .Title = " " & sender.Text & " list for Painter - " & sender.OwnerItem.Text

            'defaults to highlight a Sub Item when selected
            .InstanceFilter = "[Paint Technician] = " & Common.WSQ(sender.OwnerItem.Text)

            'for groups of painters when all checked
            'see if this group is a painter group name
            If Crab.oPainterGroups IsNot Nothing AndAlso Crab.oPainterGroups.fz.Count > 0 Then

                ' The SByte counter covers 0 to 127, so more than 128 groups overflow. An empty
                ' list just skips the loop.
                For I As SByte = 0 To Crab.oPainterGroups.fz.Count - 1
                    If Crab.oPainterGroups.fz(I).Name = sender.OwnerItem.Text Then    'this is a group name

                        'override normal instance filter with this filter
                        .InstanceFilter = Crab.oPainterGroups.fz(I).Filter

                        'override normal title
                        .Title = " " & sender.Text & " list for Painter Group - " & sender.OwnerItem.Text

                    End If
                Next

            End If

            ' "Detail" and "Go List" only show rows whose Repairs Completed is before midnight at
            ' the end of tomorrow. The title shows tomorrow's date as MM/dd.
            If sender.Text = "Detail" Or sender.Text = "Go List" Then
                'up thru tomorrow
                .InstanceFilter += " AND [Repairs Completed] < " & WSQ(DateAdd(DateInterval.Day, 2, Today))
                .Title += " thru " & DateAdd(DateInterval.Day, 1, Today).ToString("MM/dd")

            End If

            BuildFilter(oDis)

            'print or show page
            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintHTMLPage(oDis, False)
            Else
                Crab.ActiveReport = oDis
                RunDisplay()

            End If

        End With

        oDis = Nothing

    End Sub
    Private Sub ClickPhase(sender As ToolStripMenuItem, e As EventArgs)

        Dim oDis As ClsProdSettings.DisplayData = Crab.oClsProd.DisplayDic(0).Clone

        With oDis

            tspPhases.HideDropDown()

            .ButtonIndex = Nothing
            .InstanceFilter = "[Current Phase] = " & Common.WSQ(sender.Text)

            .Title = "All ROs - by Phase (" & sender.Text & ")"

            BuildFilter(oDis)

            'print or show page
            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintHTMLPage(oDis, False)
            Else
                Crab.ActiveReport = oDis
                RunDisplay()

            End If

        End With

        oDis = Nothing

    End Sub
    Private Sub ClickInsCo(sender As ToolStripMenuItem, e As EventArgs)

        Dim oDis As ClsProdSettings.DisplayData = Crab.oClsProd.DisplayDic(12).Clone

        With oDis

            tspIns.HideDropDown()

            .InstanceFilter = "[Insurance Company] = " & Common.WSQ(sender.Text)

            .Title = "List by Insurance Co. ( " & sender.Text & ")"

            BuildFilter(oDis)

            'print or show page
            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintHTMLPage(oDis, False)
            Else
                Crab.ActiveReport = oDis
                RunDisplay()

            End If

        End With

        oDis = Nothing

    End Sub
    Private Sub ClickSublet(sender As ToolStripMenuItem, e As EventArgs)

        Dim oDis As ClsProdSettings.DisplayData = Crab.oClsProd.DisplayDic(14).Clone

        With oDis

            tspSublet.HideDropDown()

            ' The sublet code comes from the menu item's Tag, not its text.
            .SubletCode = sender.Tag
            .Filter = Nothing
            ' Like with % on both sides matches the code anywhere in Codes. A code contained in a
            ' longer code therefore also matches rows carrying the longer one.
            .InstanceFilter = "([Codes] Like " & Common.WSQ("%" & .SubletCode & "%") & ")"

            .Title = "Sublet - " & sender.Text & " List"

            BuildFilter(oDis)

            'print or show page
            If My.Computer.Keyboard.CtrlKeyDown Then
                .Preview = False
                PrintHTMLPage(oDis, False)
            Else
                Crab.ActiveReport = oDis
                RunDisplay()

            End If

        End With

        oDis = Nothing

    End Sub

#End Region

#Region "Setup Click menu"
    Private Sub TsmSetUp_Click(sender As Object, e As EventArgs) Handles tsmSetUp.Click

        Dim ShopID As Short = cbxLocations.SelectedValue

        'pop up the form
        Using oDlg As New FrmOptions(Nothing)

            oDlg.ShowDialog()

        End Using

        'change to a shop that we are no longer tracking
        If S.ResetShops Then

            ' The current shop was dropped from the user's list, so its selection, grid and menus
            ' are cleared.
            If Crab.oClsUserPref.ShopsList.Contains(Common.oClsShop.ID.Value) = False Then

                'clear the shop selection
                cbxLocations.SelectedIndex = -1

                'close previous shop activity
                grdMain.Hide()

                'clear all IPS
                ClearAllMenus()

            End If

            'set back
            S.ResetShops = False
        End If

        ' FullReset runs alone, and the finer flags below are neither run nor cleared on that
        ' pass.
        If S.FullReset Then

            ProcessOptionsChange()

            'set back
            S.FullReset = False

        Else

            ' Each flag is cleared once handled so the next Setup visit does not repeat its work.
            ' If Refresh and RerunDisplay are both set, the display runs twice.
            If S.Refresh Then

                'run the active display, or default to ALL Ros
                If Crab.ActiveReport Is Nothing Then
                    ' With no report shown yet, the display falls back to entry 0, the all-RO
                    ' list.
                    Crab.ActiveReport = Crab.oClsProd.DisplayDic(0).Clone
                End If

                RunDisplay()

                'set back
                S.Refresh = False

            End If

            'some on the fly minor changes
            'change grid fonts as needed
            If S.ResetFonts Then

                'set the grid fonts
                SetGrdFonts()

                S.ResetFonts = False

            End If

            If S.ResetColumns Then

                RenameColumns()

                S.ResetColumns = False

            End If

            'new column added
            If S.RerunDisplay Then

                RunDisplay()

                S.RerunDisplay = False

            End If

            'redo the sublet menu to match new one
            If S.ResetSubletMenu Then

                'update the list
                LoadSubletMenu()

                S.ResetSubletMenu = False

            End If

            If S.ResetDateCols Then

                ProcessDateChanges()

                S.ResetDateCols = False

            End If

        End If

    End Sub
#End Region

#Region "Printer Settings Click handler"
    Private Sub TsmPrinterSettings_Click(sender As Object, e As EventArgs) Handles tsmPrinterSettings.Click

        Using oFrm As New frmPrintSetup(True)
            Dim oResult As DialogResult = oFrm.ShowDialog()
        End Using

    End Sub
#End Region

#Region "View filter used Click handler"
    Private Sub TsmViewFilter_Click(sender As Object, e As EventArgs) Handles tsmViewFilter.Click

        'show the currently used filter
        If Crab.ActiveReport Is Nothing Then
            MessageBox.Show("Run a display to view its filter")
            Return
        End If
        MessageBox.Show(String.Join(vbCrLf, Crab.ActiveReport.FilterDetails.ToArray), "obroRa Production (Crab) Current Filter", MessageBoxButtons.OK, MessageBoxIcon.None)

    End Sub
#End Region

#Region "Setup Tech sales to CSV file"
    ''' <summary>
    ''' Columns are checked in order and only the first missing one is reported. The summary opens
    ''' only when all three exist.
    ''' </summary>
    Private Sub TsmViewSalesSummary_Click(sender As Object, e As EventArgs) Handles tsmViewSalesSummary.Click

        'Checks
        If Not grdMain.Columns.Contains("Repairs Completed") Then
            MessageBox.Show("Your report generated by CCC One must include the 'Repairs Completed' to run this report.", "obroRa Production Report Setup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Not grdMain.Columns.Contains("Sales $") Then
            MessageBox.Show("Your report generated by CCC One must include the 'Sales $' to run this report.", "obroRa Production Report Setup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Not grdMain.Columns.Contains("RO Hours") Then
            MessageBox.Show("Your report generated by CCC One must include the 'RO Hours' to run this report.", "obroRa Production Report Setup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            'show the Set up component
            Using oFrm As New FrmSummary(Crab.oDt)
                oFrm.ShowDialog()
            End Using
        End If

    End Sub
#End Region

#Region "Setup tech refinish to CSV file"
    ''' <summary>
    ''' These are the same three column checks as the sales summary. This form also gets the paint
    ''' tech list.
    ''' </summary>
    Private Sub TsmViewRefinishSummary_Click(sender As Object, e As EventArgs) Handles tsmViewRefinishSummary.Click

        'Checks
        If Not grdMain.Columns.Contains("Repairs Completed") Then
            MessageBox.Show("Your report generated by CCC One must include the 'Repairs Completed' to run this report.", "obroRa Production Report Setup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Not grdMain.Columns.Contains("Sales $") Then
            MessageBox.Show("Your report generated by CCC One must include the 'Sales $' to run this report.", "obroRa Production Report Setup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Not grdMain.Columns.Contains("RO Hours") Then
            MessageBox.Show("Your report generated by CCC One must include the 'RO Hours' to run this report.", "obroRa Production Report Setup", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            'show the Set up component
            Using oFrm As New FrmPaintSummary(Crab.oDt, oClsShop.ShopName, oPaintList)
                oFrm.ShowDialog()
            End Using
        End If

    End Sub
#End Region

#Region "Setup Insurance Summary edits"
    Private Sub TsmViewInsSummary_Click(sender As Object, e As EventArgs) Handles tsmViewInsSummary.Click

        'show the Set up component
        Using oFrm As New frmIns(Crab.oInsList)
            oFrm.ShowDialog()
        End Using

    End Sub
#End Region

#Region "Setup View all data for an RO"
    Private Sub TsmViewAllRowData_Click(sender As Object, e As EventArgs) Handles tsmViewAllRowData.Click

        ' The RO lookup uses FirstOrDefault, so the dialog gets Nothing when no data row has that
        ' RO Number.
        If grdMain.CurrentRow Is Nothing Then
            MessageBox.Show("Select a row to view its data")
        Else
            'show the Set up component
            Using oFrm As New DlgRowData(Crab.oDt.Select("[RO Number] = " & WSQ(grdMain.CurrentRow.Cells("RO Number").Value)).FirstOrDefault)
                oFrm.ShowDialog()
            End Using
        End If

    End Sub
#End Region

#Region "Send open RO list to a cell phone"
    Private Sub SendWebPageLinkViaTextToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SendWebPageLinkViaTextToolStripMenuItem1.Click

        If oLinkList.Count = 0 Then
            MessageBox.Show("Run the web page button to populate this list")
            Return
        End If

        Using oFrm As New FrmWebLinks(oLinkList)
            oFrm.ShowDialog()
        End Using

    End Sub

#End Region

#Region "Drive Test"
    Private Sub TsmDriveTest_Click(sender As Object, e As EventArgs) Handles tsmDriveTest.Click

        Using oFrm As New FrmDriveTest
            oFrm.ShowDialog()
        End Using

    End Sub

#End Region

    Private Sub TsmInternetSpeedTest_Click(sender As Object, e As EventArgs) Handles tsmInternetSpeedTest.Click

        Process.Start("iexplore.exe", "https://www.speedtest.net/")

    End Sub

#Region "Help Texts and Emails to customer support"
    Private Sub TsmSendTextMessageToSupport_Click(sender As Object, e As EventArgs) Handles tsmSendTextMessageToSupport.Click

        'input message
        'doesn't send if dialog is blank or cancelled
        Dim Message As String = InputBox("Type a message to send to support", "Text to Support")

        ' InputBox returns an empty string on Cancel, so cancelling sends nothing.
        If (Not String.IsNullOrEmpty(Message)) Then

            Dim oEm As New ClsEmail
            oEm.Body = Message

            If Email.TextSupport(oEm) Then
                Dim oFrm As New DlgMini("Message sent successfully", 3000, True)
                oFrm.Show()
                Application.DoEvents()
            End If

        End If

    End Sub
    Private Sub SendScreenShotToSupportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendScreenShotToSupportToolStripMenuItem.Click

        SendScreenShot()

    End Sub
    Private Sub TsmSendEmailToSupport_Click(sender As Object, e As EventArgs) Handles tsmSendEmailToSupport.Click

        oClsEmail = New ClsEmail With {.Subject = "User email message", .ShowUI = True}
        oClsEmail.ToList.Add("support@helpdesk.example")

        SendSystemEmail(oClsEmail)

        oClsEmail = Nothing

    End Sub
#End Region

#Region "View class properties"
    Private Sub ClassPropertiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClassPropertiesToolStripMenuItem.Click

        ' Admins skip the password, and anyone else must pass the dialog or the form does not
        ' open.
        If S.IsAdmin = True Then

        Else

            'check password
            Using oDlg As New DlgPwd("<ADMIN_PASSWORD>")

                If oDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    'do nothing

                Else
                    Exit Sub

                End If

            End Using

        End If

        Dim RO As Long?

        ' A single selected row supplies its RO. No selection or several selected rows pass 0.
        If grdMain.SelectedRows.Count = 1 Then
            RO = grdMain.SelectedRows(0).Cells("RO Number").Value
        Else
            RO = 0
        End If

        Using oFrm As New FrmProp(RO)
            oFrm.ShowDialog()
        End Using

    End Sub

#End Region

    ''' <summary>
    ''' A right click runs SelectedColumn, Ctrl+click edits or selects by column, and a plain click
    ''' on the Time column opens the time editor.
    ''' </summary>
    Private Sub GrdMain_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grdMain.CellMouseUp

        If isDragging Then
            'end of a drag
            isDragging = False

        Else
            'clicked on the row
            If (e.RowIndex > -1 And e.ColumnIndex > -1) Then

                ' Clearing first leaves only the clicked cell selected.
                grdMain.ClearSelection()

                grdMain.CurrentCell = grdMain.Rows(e.RowIndex).Cells(e.ColumnIndex)
                grdMain.CurrentCell.Selected = True

                ' The selection is cleared after SelectedColumn so no cell stays highlighted.
                If e.Button = MouseButtons.Right Then
                    'handle the selected column
                    SelectedColumn()
                    grdMain.ClearSelection()

                ElseIf My.Computer.Keyboard.CtrlKeyDown Then
                    'overwrite tech entry
                    Select Case grdMain.CurrentCell.OwningColumn.Name
                        ' Each tech column is paired with its Temp column, which holds the
                        ' exported name after an overwrite.
                        Case "Estimator", "Body Technician", "Frame Technician", "Paint Technician", "Mechanical Technician" 'values passed  to Overwrite
                            'show dialog of techs

                                Select Case grdMain.CurrentCell.OwningColumn.Name
                                    Case "Estimator"
                                        Overwrite(grdMain.CurrentRow, grdMain.CurrentCell.OwningColumn.Name, "TempEst")
                                    Case "Body Technician"
                                        Overwrite(grdMain.CurrentRow, grdMain.CurrentCell.OwningColumn.Name, "TempBody")
                                    Case "Frame Technician"
                                        Overwrite(grdMain.CurrentRow, grdMain.CurrentCell.OwningColumn.Name, "TempFrame")
                                    Case "Paint Technician"
                                        Overwrite(grdMain.CurrentRow, grdMain.CurrentCell.OwningColumn.Name, "TempPaint")
                                    Case "Mechanical Technician"
                                        Overwrite(grdMain.CurrentRow, grdMain.CurrentCell.OwningColumn.Name, "TempMech")
                                End Select

                                'from CTRL Click
                                grdMain.ClearSelection()     'Selected by default

                        ' RO columns select the whole row on Ctrl+click.
                        Case "RO", "RO Number"
                            'select the whole row
                            grdMain.Rows(e.RowIndex).Selected = True

                        ' Making the search button the AcceptButton and focusing it moves the
                        ' keyboard out of the grid, so Enter runs the search.
                        Case Else
                            'kick the focus out of the grid
                            Me.AcceptButton = btnSearch
                            btnSearch.Focus()

                    End Select
                ElseIf grdMain.CurrentCell.OwningColumn.Name = "Time" Then

#Region "Mark up Hour Glass Time"
                    'mark up a repair time
                    Using oFrm As New FrmTimes(grdMain.CurrentRow.Cells("Repairs Completed").Value)
                        If oFrm.ShowDialog = DialogResult.OK Then
                            Dim RO As Long = grdMain.CurrentRow.Cells("RO Number").Value

                            'find RO
                            Dim oRO As ClsRO.ROData
                            If ClsRO.RODic.ContainsKey(RO) Then
                                oRO = ClsRO.RODic(RO)
                            Else
                                oRO = New ClsRO.ROData With {.RO = RO}
                            End If

                            ' The record is saved first. The cell then gets Date.Parse of the same
                            ' text, and the grid is re-sorted by Time and reformatted.
                            oRO.Time = oFrm.oTime
                            ClsRO.UpsertROData(oRO)

                            'change it
                            grdMain.CurrentCell.Value = Date.Parse(oFrm.oTime)
                            'resort by time
                            grdMain.Sort(grdMain.Columns("Time"), System.ComponentModel.ListSortDirection.Ascending)

                            'update the row formats
                            FormatRows()

                        End If
                    End Using

                    ' This runs whether the time dialog was accepted or cancelled.
                    grdMain.ClearSelection()
                    grdMain.Refresh()

#End Region
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' A drag starts only with the left button on a data row of the "RO" column, and it switches
    ''' the grid to full-row selection. Any other press returns the grid to cell selection.
    ''' </summary>
    Private Sub GrdMain_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grdMain.CellMouseDown
        'deliberate dragging follows mouse move
        If e.Button = MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso grdMain.Columns(e.ColumnIndex).Name = "RO" Then
            isDragging = True
            grdMain.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            startRowIndex = e.RowIndex

            ' Clear selection and select the clicked row initially
            grdMain.ClearSelection()
            grdMain.Rows(startRowIndex).Selected = True
        Else
            'click
            isDragging = False
            grdMain.SelectionMode = DataGridViewSelectionMode.CellSelect

        End If
    End Sub
    Private Sub GrdMain_MouseMove(sender As Object, e As MouseEventArgs) Handles grdMain.MouseMove
        'click or drag select a range of rows
        If isDragging Then
            Dim hit = grdMain.HitTest(e.X, e.Y)
            ' Only a row other than the start row redraws the range, so returning to the start row
            ' leaves the last range selected. With a start of row 7 and the pointer on row 3, rows
            ' 3 to 7 are selected.
            If hit.RowIndex >= 0 AndAlso hit.RowIndex <> startRowIndex Then

                ' Select rows from start to current drag position
                Dim endRowIndex = hit.RowIndex
                Dim rowRangeStart As Short = Math.Min(startRowIndex, endRowIndex)
                Dim rowRangeEnd As Short = Math.Max(startRowIndex, endRowIndex)

                ' Clear current selection and select the range
                grdMain.ClearSelection()
                For rowIndex As Short = rowRangeStart To rowRangeEnd
                    grdMain.Rows(CInt(rowIndex)).Selected = True
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Swaps a tech name into the shown column and keeps the exported name in the paired Temp
    ''' column. Picking "Remove" or the saved name undoes the swap, and any other pick overwrites.
    ''' Cancel in either dialog exits before the row or the saved RO record changes. The colour is
    ''' set on the grid's current cell, so the caller must pass the current row and the current
    ''' cell's column.
    ''' </summary>
    Private Sub Overwrite(oRow As DataGridViewRow, oCCC As String, oTemp As String)
        'place a selected tech over the tech from CCC
        '1) a list of Writers when "Estimator" column
        '2) a combined list of all known techs otherwise
        Dim oRO As ClsRO.ROData
        Dim RO As Long = oRow.Cells("RO Number").Value

        Dim Temp As String

        If oCCC = "Estimator" Then

            Using oFrm As New FrmSelectTech(oWriterList)    'list of writers
                If oFrm.ShowDialog = DialogResult.OK Then
                    'the selected tech
                    Temp = oFrm.lbxTechs.SelectedItem

                Else
                    Exit Sub

                End If
            End Using

        Else
            'combine list of all known techs as options
            Dim oTechList As New Dictionary(Of String, String)

            ' Alias dictionaries go in first, then the shop's sheet lists, and the first entry for
            ' a key wins. Duplicates are removed by key while the dialog lists values, so two keys
            ' with the same value both show.
            For Each tech In Crab.oClsProd.TechAliasDic
                'first one into list
                If Not oTechList.ContainsKey(tech.Key) Then
                    oTechList.Add(tech.Key, tech.Value)
                End If
            Next

            For Each paint As KeyValuePair(Of String, String) In Crab.oClsProd.PainterAliasDic
                'first one into list
                If Not oTechList.ContainsKey(paint.Key) Then
                    oTechList.Add(paint.Key, paint.Value)
                End If
            Next

            For Each mechtech In Crab.oClsProd.MechAliasDic
                'first one into list
                If Not oTechList.ContainsKey(mechtech.Key) Then
                    oTechList.Add(mechtech.Key, mechtech.Value)
                End If
            Next

            'add lists of techs from this shops sheet lists
            For Each tech In oBodyList
                If Not oTechList.ContainsKey(tech) Then
                    oTechList.Add(tech, tech)
                End If
            Next

            For Each tech In oPaintList
                If Not oTechList.ContainsKey(tech) Then
                    oTechList.Add(tech, tech)
                End If
            Next

            For Each tech In oMechList
                If Not oTechList.ContainsKey(tech) Then
                    oTechList.Add(tech, tech)
                End If
            Next

            'present the real techList
            Using oFrm As New FrmSelectTech(oTechList.Values.ToList)    'list of all techs available
                If oFrm.ShowDialog = DialogResult.OK Then
                    'the selected tech
                    Temp = oFrm.lbxTechs.SelectedItem
                Else
                    Exit Sub

                End If
            End Using

        End If

        'start this record
        If ClsRO.RODic.ContainsKey(RO) Then
            ' An existing RO record is reused so swaps and times saved on it are kept when it is
            ' upserted.
            oRO = ClsRO.RODic(RO)
        Else
            oRO = New ClsRO.ROData With {.RO = RO}
        End If


        'dirty way to allow repeated used of overwrite
        If Temp = "Remove" OrElse Temp = oRow.Cells(oTemp).Value.ToString Then
            'Update to back to main list

            'don't trigger it to treat as overwrte e,g not highlighted
            If oRow.Cells(oCCC).Value.ToString = oRow.Cells(oTemp).Value.ToString Then
                'double undo this
                oRow.Cells(oCCC).Value = Nothing
            Else
                'move it back into the SEO tech
                oRow.Cells(oCCC).Value = oRow.Cells(oTemp).Value.ToString
            End If

            'remove any saved value
            'update orow
            Select Case oTemp
                ' The undo clears only this column's saved value in the RO record, so swaps on
                ' other columns stay.
                Case "TempEst"
                    oRO.TempEst = Nothing
                Case "TempBody"
                    oRO.TempBody = Nothing
                Case "TempFrame"
                    oRO.TempFrame = Nothing
                Case "TempPaint"
                    oRO.TempPaint = Nothing
                Case "TempMech"
                    oRO.TempMech = Nothing
            End Select

            'clear saved value and default background
            oRow.Cells(oTemp).Value = Nothing
            ' The Owner cell keeps the row's normal colour, so copying it removes the yellow or
            ' green mark.
            oRow.Cells(oCCC).Style.BackColor = oRow.Cells("Owner").Style.BackColor

        Else

            'update orow
            Select Case oTemp
                Case "TempEst"
                    oRO.TempEst = Temp
                Case "TempBody"
                    oRO.TempBody = Temp
                Case "TempFrame"
                    oRO.TempFrame = Temp
                Case "TempPaint"
                    oRO.TempPaint = Temp
                Case "TempMech"
                    oRO.TempMech = Temp
            End Select


            'button down on the same name dance
            If oRow.Cells(oCCC).Value.ToString = oRow.Cells(oTemp).Value.ToString Then
                ' Shown and saved names already match, such as both empty. The pick goes into both
                ' cells, so picking the same name again takes the undo path and clears it.
                oRow.Cells(oTemp).Value = Temp       'remember the other one
                oRow.Cells(oCCC).Value = Temp        'overwrite the same in both TS and SEO
                'set to a yellowish color
                grdMain.CurrentCell.Style.BackColor = Drawing.Color.LightYellow

            Else
                'overwrite to tech,  SEO Value goes in the next place while current tech, goes into the SEO place
                If String.IsNullOrEmpty(oRow.Cells(oTemp).Value.ToString) Then
                    ' On the first overwrite the exported name moves to the Temp cell so an undo
                    ' can bring it back.
                    oRow.Cells(oTemp).Value = oRow.Cells(oCCC).Value.ToString      'move title into 2nd cell from original CCC TS
                    oRow.Cells(oCCC).Value = Temp                                  'overwrite original with new tech
                    'set to a greenish color
                    grdMain.CurrentCell.Style.BackColor = Drawing.Color.LightGreen


                Else
                    ' A swap is already saved, so only the shown name changes and the first saved
                    ' name stays in the Temp cell.
                    oRow.Cells(oCCC).Value = Temp            'overwrite
                    'set to a greenish color
                    grdMain.CurrentCell.Style.BackColor = Drawing.Color.LightGreen

                End If


            End If
        End If

        'update this RO
        ClsRO.UpsertROData(oRO)

    End Sub

End Class
