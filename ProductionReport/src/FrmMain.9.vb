' Handles the main production grid's interactions and the form's smaller buttons. Header clicks
' either cycle the sort of the view or, on a right click, change which report columns show.
' Selecting a cell either edits staff-name aliases or opens the sublet, note or RO editor for that
' row. Column layout lives in ActiveReport's ColList and WidList, which are kept index-aligned
' with the visible columns in display order and saved both to the ProdSettings table and to
' oClsProd.DisplayDic. Alias edits change one of four name dictionaries on oClsProd, rebuild its
' stored string, rewrite matching cells in oDt and then call SetMenus.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Grid Events and Column Functions"

    ''' <summary>
    ''' A right click edits the column layout of the active report, and a left click cycles the
    ''' view's sort on the clicked column.
    ''' </summary>
    Private Sub GrdMain_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles grdMain.ColumnHeaderMouseClick
        With ActiveReport

            If e.Button = MouseButtons.Right Then
                'only allow setting of columns with a viewing report selected
                If IsNumeric(.RepID) Then
                    Dim oColumn As DataGridViewColumn = grdMain.Columns(e.ColumnIndex)
                    ' The display position doubles as the index into ColList and WidList. This
                    ' relies on both lists holding exactly one entry per visible column, in
                    ' display order.
                    Dim x As Byte = oColumn.DisplayIndex
                    ' Visible columns in display order, so that position x can be mapped back to a
                    ' grid column.
                    Dim oDispCols() As DataGridViewColumn = grdMain.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToArray
                    Using DlgCol As FrmAddRemCol = New FrmAddRemCol(.RepID, oColumn.Name, oColumn.HeaderText)
                        Select Case DlgCol.ShowDialog
                            ' Hiding drops the name and width at the same index so the two lists
                            ' stay aligned. The visible column at display position x is hidden as
                            ' well.
                            Case DialogResult.No 'hide
                                .ColList.RemoveAt(x)
                                .WidList.RemoveAt(x)
                                oColumn.Visible = False
                                oDispCols(x).Visible = False
                            ' The chosen column goes in at the clicked position, which pushes the
                            ' clicked column one place to the right.
                            Case DialogResult.Yes 'add column
                                Dim strColName As String = DlgCol.lvwColumns.SelectedItems(0).Text
                                .ColList.Insert(x, strColName)
                                ' New columns start at 0.05, i.e. 5% of the grid width, the same
                                ' fractional unit that SaveColumnWidths stores.
                                .WidList.Insert(x, 0.05D)
                                grdMain.Columns(strColName).Visible = True
                                grdMain.Columns(strColName).DisplayIndex = x
                            ' Swap removes the clicked name and then inserts it just before the
                            ' selected column. For example, with A,B,C,D, clicking B (x=1) and
                            ' choosing D gives A,C,D, then IndexOf(D)=2, then A,C,B,D. The width
                            ' travels with it.
                            Case DialogResult.Retry 'swap
                                .ColList.RemoveAt(x)
                                Dim s As String = DlgCol.lvwColumns.SelectedItems(0).Text
                                Dim y As Int16 = .ColList.IndexOf(s)
                                .ColList.Insert(y, oColumn.Name)
                                Dim z As Decimal = .WidList(x)
                                .WidList.RemoveAt(x)
                                .WidList.Insert(y, z)
                                grdMain.Columns(oColumn.Name).DisplayIndex = y
                            ' A rename only changes the header text for this session and skips the
                            ' save below.
                            Case DialogResult.OK 'rename
                                grdMain.Columns(e.ColumnIndex).HeaderText = DlgCol.lblColAlias.Text
                                Exit Sub
                            Case DialogResult.Cancel
                                Exit Sub
                        End Select
                        ' Re-read after the visibility and order changes so the renumbering below
                        ' covers the current set of visible columns.
                        oDispCols = grdMain.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToArray

                        ' Both lists are persisted to the per-report column pair whose names end
                        ' in DBName, on the ProdSettings row of this shop.
                        ret = Data.DoCommand($"UPDATE ProdSettings SET Columns{ .DBName} = {WQ(String.Join(",", .ColList.ToArray))}, ColumnWidths{ .DBName} = {WQ(ClsProdSettings.JoinWidths(.WidList))} WHERE ID = {oClsProd.ID}")
                        ' New lists are built here so DisplayDic does not share list objects with
                        ' ActiveReport; later edits to one then leave the other untouched.
                        oClsProd.DisplayDic(.RepID).ColList = New List(Of String)(.ColList)
                        oClsProd.DisplayDic(.RepID).WidList = New List(Of Decimal)(.WidList)
                        ' Closes any gaps left by hidden or moved columns by renumbering the
                        ' visible columns 0..n-1.
                        For i As Byte = 0 To oDispCols.Count - 1
                            oDispCols(i).DisplayIndex = i
                        Next
                        ' A count mismatch means a name no longer has a width. Support is
                        ' notified, and SaveColumnWidths rewrites the stored widths from the grid,
                        ' one per ColList entry.
                        If .ColList.Count <> .WidList.Count Then
                            'an error is somewhere so dedtect if it happens again
                            TextSupport(New ClsEmail With {.Body = "Mismatch count modifying columns" & vbCrLf &
                                "Report type: " & oReportTypeDic(ActiveReport.RepID.Value) & vbCrLf &
                                            "Attempt to self-repair"})
                            SaveColumnWidths()
                        End If

                        'now tell user it was saved
                        Using DlgMini As New DlgMini("Report saved for " & ActiveReport.Title & " report!", 3000, True)
                            DlgMini.ShowDialog()
                        End Using
                    End Using
                Else
                    MessageBox.Show("Modifying columns is not available from this display." & vbCrLf &
                                    "Select one of the reports at the bottom section of the screen" &
                                    " or writer or tech report.", "Modify Column Display", MessageBoxButtons.OK)
                End If
            Else
                ' dv.Sort is matched as an exact string. For column "Time", "Time Desc" becomes
                ' "Time", "Time" becomes "Time Desc", and any other sort becomes "Time".
                Select Case dv.Sort
                    Case grdMain.Columns(e.ColumnIndex).Name & " Desc" 'if sorted desc by this column, value becomes asc
                        dv.Sort = grdMain.Columns(e.ColumnIndex).Name
                    Case grdMain.Columns(e.ColumnIndex).Name 'if sorted asc by this column, sort desc
                        dv.Sort = grdMain.Columns(e.ColumnIndex).Name & " Desc"
                    Case Else 'the column was not sorted by, now sort it asc
                        dv.Sort = grdMain.Columns(e.ColumnIndex).Name
                End Select

                ' The sort text is recorded in the last FilterDetails entry, after two tab
                ' characters.
                .FilterDetails(.FilterDetails.Count - 1) = vbTab & vbTab & dv.Sort
                ' Row formatting is re-applied after the view is re-sorted.
                FormatRows()

                ' Clearing the selection and current cell leaves no row highlighted after the
                ' sort.
                grdMain.ClearSelection()
                grdMain.CurrentCell = Nothing
            End If
        End With
    End Sub

    ''' <summary>
    ''' Acts on the grid's current cell. The column name decides whether this is an alias edit on a
    ''' staff-name column or opens an editor for the row's RO.
    ''' </summary>
    Private Sub SelectedColumn()

        Dim strColumn As String = grdMain.CurrentCell.OwningColumn.Name
        Dim oClickedRow As DataGridViewRow = grdMain.CurrentRow
        Dim strBoxValue As String
        Dim oKVP As New KeyValuePair(Of String, String)
        ' The row's RO number locates the backing DataRow, which the editing dialogs below
        ' receive.
        Dim lngRONo As Long = oClickedRow.Cells("RO Number").Value
        Dim dr As DataRow = GetDRFromROno(lngRONo)
        Dim strInputStr As String = Nothing
        Dim intDicIndex As Byte

        ' DBNull becomes Nothing so the emptiness test below treats missing and blank cells alike.
        strBoxValue = IIf(IsDBNull(grdMain.CurrentCell.Value), Nothing, grdMain.CurrentCell.Value)

        Select Case strColumn 'set values used to update old name with new
            Case "Insurance Company"
                ' Outside a development machine the user only gets a message. On one, nothing
                ' further happens in this method.
                If Not S.DevCPU Then
                    MessageBox.Show("This process of changing the insurance company name to an alias has chnaged. This now can only be done by support." & vbCrLf &
                                "For all insurance companies that are too long, a message Is sent to support And it will we changed." &
                                " This Is all done behind the scenes And does Not require any action on your part.",
                                "Procedure Chnaged", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Case "Estimator", "Body Technician", "Frame Technician", "Paint Technician", "Mechanical Technician"
                ' A light-green cell marks a flagged person. The name shown comes from the
                ' matching hidden Temp column, and no alias is edited.
                If grdMain.CurrentCell.Style.BackColor = Color.LightGreen Then

                    Select Case strColumn
                        Case "Estimator"
                            MsgBox("Flagged estimator Is " & grdMain.CurrentRow.Cells("TempEst").Value)
                        Case "Body Technician"
                            MsgBox("Flagged body tech Is " & grdMain.CurrentRow.Cells("TempBody").Value)
                        Case "Frame Technician"
                            MsgBox("Flagged frame tech Is " & grdMain.CurrentRow.Cells("TempFrame").Value)
                        Case "Paint Technician"
                            MsgBox("Flagged painter Is " & grdMain.CurrentRow.Cells("TempPaint").Value)
                        Case "Mechanical Technician"
                            MsgBox("Flagged mechanic Is " & grdMain.CurrentRow.Cells("TempMech").Value)
                    End Select
                    Exit Sub

                Else
                    If String.IsNullOrEmpty(strBoxValue) Then
                        MsgBox("Cannot set an alias on an empty field")
                        Exit Sub
                    Else
                        'This utility takes the oldname In the dictionary and replaces it with the new name And
                        'returns a list of old name + new name used to update the database
                        Dim oListOfDic As New List(Of Dictionary(Of String, String))
                        ' Body and frame technicians share the tech dictionary (index 1). The list
                        ' built below is ordered to match these indexes.
                        Select Case strColumn  'Get the dictionary to use and dictionary index
                            Case "Estimator"
                                intDicIndex = 0
                            Case "Body Technician", "Frame Technician"
                                intDicIndex = 1
                            Case "Paint Technician"
                                intDicIndex = 2
                            Case "Mechanical Technician"
                                intDicIndex = 3
                        End Select

                        oListOfDic.Add(oClsProd.WriterAliasDic)
                        oListOfDic.Add(oClsProd.TechAliasDic)
                        oListOfDic.Add(oClsProd.PainterAliasDic)
                        oListOfDic.Add(oClsProd.MechAliasDic)
                        ' The dictionaries map an original name (key) to its alias (value). If the
                        ' cell already shows an alias, it is renamed; otherwise a new alias is
                        ' created.
                        If oListOfDic(intDicIndex).ContainsValue(strBoxValue) Then
                            'the name being modified chnaged
                            'find and display  for this highlighted name and it needs to be replaced in all occurances
                            For Each KVP In oListOfDic(intDicIndex)
                                If KVP.Value = strBoxValue Then
                                    oKVP = KVP
                                    Exit For
                                End If
                            Next
                            strInputStr = InputBox(oKVP.Value & " Is currently the alias for: " & vbCrLf &
                                    "       " & oKVP.Key & vbCrLf &
                                    "Enter the New alias to replace it:", "Update Alias")

                            If String.IsNullOrEmpty(strInputStr) Then Exit Sub 'user canceled or erased the alias
                            ' An identical entry is no change. An entry that differs only in case
                            ' skips the duplicate check, because the only match would be itself.
                            If String.Compare(strInputStr, strBoxValue, False) = 0 Then Exit Sub 'no change
                            If String.Compare(strInputStr, strBoxValue, True) = 0 Then
                                'just a change of case here so do not test for duplicates
                                oListOfDic(intDicIndex)(oKVP.Key) = strInputStr
                            Else
                                strInputStr = FormatSentence(strInputStr, Nothing, True)
                                ' The duplicate scan ignores case, so "john" is refused when
                                ' "John" is already an alias of anyone.
                                For Each strValue As String In oListOfDic(intDicIndex).Values
                                    If strValue.ToLower = strInputStr.ToLower Then
                                        MessageBox.Show($"{strInputStr} already exists " &
                                            "And cannot be used for another person. Try a different " &
                                            "name Or maybe add an initial after it.", "Duplicate Entry",
                                            MessageBoxButtons.OK)
                                        Exit Sub
                                    End If
                                Next
                                oListOfDic(intDicIndex)(oKVP.Key) = strInputStr
                            End If
                        Else
                            ' The default alias is the first word of the full name, e.g. "JOHN
                            ' SMITH" offers "JOHN".
                            Dim strUser As String = strBoxValue.Split(" ")(0)
                            'a new name needs to be creatd
                            'test if alias is already taken, if so use the original name and add the first initial or something
                            Dim blnAlias As Boolean
                            If oListOfDic(intDicIndex).ContainsValue(strUser) Then
                                blnAlias = True
                            End If
                            Dim strDefaultName As String
                            ' When the default is already in use, the prompt says so but still
                            ' pre-fills that first word.
                            If blnAlias Then
                                strInputStr = InputBox($"Enter the alias for: {strBoxValue}" & vbCrLf &
                                    $"The default name ({strUser})  has already been used so choose another name Or add an initial after it.", "Create New Alias", strBoxValue.Split(" ")(0))
                            Else
                                strDefaultName = strUser
                                strInputStr = InputBox("Enter the alias for: " & strBoxValue,
                                                        "Create New Alias", strDefaultName)
                            End If
                            If String.IsNullOrEmpty(strInputStr) Then Exit Sub
                            strInputStr = FormatSentence(strInputStr, Nothing, True)
                            'input could be invalid here, test for it
                            blnAlias = False
                            ' This check uses ContainsValue, so unlike the rename path it is
                            ' case-sensitive.
                            If oListOfDic(intDicIndex).ContainsValue(strInputStr) Then
                                blnAlias = True
                            End If
                            If blnAlias Then
                                MessageBox.Show("'" & strInputStr &
                                    "' is already in the database and cannot be duplicated. " &
                                    "Please use a different name or add an initial to continue.",
                                    "Input Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                ' The key is the upper-cased, trimmed full name and the value is
                                ' the trimmed alias.
                                oListOfDic(intDicIndex).Add(strBoxValue.ToUpper.Trim, strInputStr.Trim)
                            End If
                        End If

                        'create updated data string and update database
                        Dim strList As New List(Of String)
                        ' Serialises the edited dictionary as key\value pairs joined by "+". For
                        ' example, {"JOHN SMITH":"John","MARY LEE":"Mary"} becomes "JOHN
                        ' SMITH\John+MARY LEE\Mary". oKVP is reused here as the loop variable.
                        For Each oKVP In oListOfDic(intDicIndex)
                            strList.Add(oKVP.Key & "\" & oKVP.Value)
                        Next
                        Select Case intDicIndex 'Update the main class with the changed string
                            Case 0
                                oClsProd.WriterAliasStr = String.Join("+", strList.ToArray)
                            Case 1
                                oClsProd.TechAliasStr = String.Join("+", strList.ToArray)
                            Case 2
                                oClsProd.PainterAliasStr = String.Join("+", strList.ToArray)
                            Case 3
                                oClsProd.MechAliasStr = String.Join("+", strList.ToArray)
                        End Select

                        ' Every row in oDt whose cell in this column equals the old displayed
                        ' value gets the new alias, so the grid reflects it at once.
                        Dim ColPosition As Int16 = oDt.Columns.IndexOf(strColumn)
                        For Each DataRow As DataRow In oDt.Rows()
                            If IsDBNull(DataRow(ColPosition)) Then
                                'nothing to change
                            Else
                                If DataRow(ColPosition) = strBoxValue Then
                                    DataRow(ColPosition) = strInputStr
                                End If
                            End If
                        Next

                        oListOfDic.Clear()
                        oListOfDic = Nothing

                        ' Rebuilding the menus is what makes the new names appear in them.
                        SetMenus() 'setmenus will pick up the new names in the grid
                    End If
                End If
                Exit Sub
            ' Highlights the row's RO cell in blue while the editor is open, then restores the
            ' saved colours.
            Case "Sublet", "Notes", "RO"
                'references for editing a cell
                Dim oRow As DataGridViewRow = oClickedRow
                Dim CellColour As Color = oRow.Cells("RO").Style.BackColor 'remember colours for restoration
                Dim ForeColour As Color = oRow.Cells("RO").Style.ForeColor
                oRow.Cells("RO").Style.BackColor = Color.Blue
                oRow.Cells("RO").Style.ForeColor = Color.White

                'now setup the editing methods
                If strColumn = "Sublet" Then
                    Using DlgEditSublet As FrmSubletMgr = New FrmSubletMgr(dr)
                        ' The sublet menu is reloaded only when the sublet editor closes with OK.
                        If DlgEditSublet.ShowDialog = DialogResult.OK Then LoadSubletMenu()
                    End Using
                ElseIf strColumn = "Notes" Then
                    Using DlgNote As FrmNote = New FrmNote(dr)
                        DlgNote.ShowDialog()
                    End Using
                ElseIf strColumn = "RO" Then
                    Using DlgROSection As FrmAddRO = New FrmAddRO(dr)
                        DlgROSection.ShowDialog()
                    End Using
                End If
                ' Any exception while restoring the colours is ignored.
                Try
                    oRow.Cells("RO").Style.BackColor = CellColour
                    oRow.Cells("RO").Style.ForeColor = ForeColour
                Catch ex As Exception

                End Try

                grdMain.ClearSelection()
            Case Else
                MessageBox.Show("Select a cell in a tech, location, insurance company or estimator column to create an alias")
        End Select

    End Sub

    ''' <summary>
    ''' Swaps the first exact, case-sensitive match in a comma list. For example,
    ''' ("Body,Paint,Detail", "Paint", "Prep") returns "Body,Prep,Detail". Items are not trimmed, so
    ''' " Paint" would not match, and with no match the input comes back unchanged.
    ''' </summary>
    Private Function ReplacePhase(oString As String, oCurrStr As String, oNewStr As String) As String
        'replace the phase of the job on the display
        'this method does NOT change the database
        Dim oList As List(Of String) = oString.Split(",").ToList
        Dim y As Int16 = oList.IndexOf(oCurrStr)
        If y > -1 Then
            oList(y) = oNewStr
            Return String.Join(",", oList.ToArray)
        Else
            Return oString
        End If
    End Function


    Private Sub GrdMain_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        ' Declared as Object, so member access on DGV is late bound.
        Dim DGV As Object = CType(sender, DataGridView)

        'customize all display of values and colour
        If DGV.Columns(e.ColumnIndex).Name = "Time" Then
            ' Only Date values in the Time column are reformatted. Anything else keeps the grid's
            ' default formatting.
            If Not e.Value Is Nothing AndAlso TypeOf e.Value Is Date Then
                Dim oDate As Date = CType(e.Value, Date)
                ' Only the time of day is compared, so any date at exactly 17:00:00 shows as
                ' blank.
                If oDate.TimeOfDay = New TimeSpan(17, 0, 0) Then 'this is a slelt value usually unset dates or no date col
                    e.Value = "" 'remove the 5pm entry on misdated logs
                    e.FormattingApplied = True
                Else
                    ' Shows the time alone, e.g. 14:05 becomes "2:05 PM".
                    e.Value = (oDate.ToString("h:mm tt"))
                    e.FormattingApplied = True
                End If
            End If
        End If

    End Sub

#End Region

    Private Sub BtnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click

        Using DlgHelp As FrmHelp = New FrmHelp
            DlgHelp.ShowDialog()
        End Using

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' This is an access on the remote support button
    ''' </summary>
    Private Sub LlbRemote_MouseClick(sender As Object, e As MouseEventArgs) Handles llbRemote.MouseClick

        ' A right click first deletes the file at the stored remote-support path. A failed delete
        ' is reported to support, and remote support starts in every case.
        If e.Button = MouseButtons.Right Then
            If My.Computer.FileSystem.FileExists(S.TeamViewerPath) Then
                Try
                    My.Computer.FileSystem.DeleteFile(S.TeamViewerPath)
                Catch ex As Exception
                    TextSupport(New ClsEmail With {
                        .Body = $"Error deleting file - Remote support file error: {ex.Message}"
                    })
                End Try
            End If

        End If

        RunRemoteSupport()
    End Sub

    Private Sub ChkHideTotals_MouseUp(sender As Object, e As MouseEventArgs) Handles chkHideTotals.MouseUp
        ' Runs on MouseUp, so only mouse clicks update the stored preference and the amount label.
        Crab.oClsUserPref.HideTotals = chkHideTotals.Checked
        lblAmt.Visible = Not chkHideTotals.Checked
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnUpdate.Click

    End Sub

    Private Sub BtnTarget_MouseUp(sender As Object, e As MouseEventArgs) Handles btnTarget.MouseUp
        ' Opens the target calculator for the current row after warning about data it needs.
        If grdMain.CurrentRow Is Nothing Then
            MsgBox("Select a row to continue", MsgBoxStyle.OkOnly, "Nothing Selected")
            Exit Sub
        End If

        Dim dr As DataRow = Nothing

        If IsNumeric(grdMain.CurrentRow.Cells("RO Number").Value) = False Then MsgBox("No RO number found and cannot continue") : Exit Sub

        If grdMain.CurrentRow.Index > -1 Then


            Dim lngRONum As Int64 = Convert.ToInt64(grdMain.CurrentRow.Cells("RO Number").Value)
            ' The RO Number column is read as Int64. No match leaves silently.
            dr = oDt.AsEnumerable.FirstOrDefault(Function(p) p.Field(Of Int64)("RO Number") = lngRONum)
            If dr Is Nothing Then Exit Sub

            Dim strList As List(Of String) = New List(Of String)
            ' Gathers the names of the fields the calculator depends on that are missing or
            ' invalid: a non-date arrival, an empty insurer, and non-numeric or zero hours.
            If Not IsDate(dr.Item("Vehicle In")) Then strList.Add("Arrival date")
            If IsDBNull(dr.Item("Insurance Company")) OrElse String.IsNullOrEmpty(dr.Item("Insurance Company")) Then strList.Add("Insurance commpany")
            If Not IsNumeric(dr.Item("RO Hours")) OrElse dr.Item("RO Hours") = 0.0 Then strList.Add("RO hours")

            If strList.Count > 0 Then
                ' Any answer other than Yes, including Cancel, stops before the calculator opens.
                If MsgBox("Missing or invalid value in columns:" & vbCrLf & String.Join(vbCrLf, strList.ToArray) & vbCrLf & vbCrLf & "Continue anyway?",
                    vbYesNoCancel Or vbExclamation) <> vbYes Then
                    Exit Sub
                End If
            End If

            Try
                Using DlgTarget As FrmTarget = New FrmTarget(dr)
                    DlgTarget.ShowDialog()
                End Using
            Catch ex As Exception
                ' Errors while building or showing the dialog are shown to the user rather than
                ' propagated.
                MessageBox.Show("Failed as launching Target calculator. Exception message: " & ex.Message)
            End Try

        Else
            MessageBox.Show("No row or cell selected to view the Target Date Calculator", "Nothing Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub LlbSaveCol_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbSaveCol.LinkClicked
        SaveColumnWidths()
    End Sub

    ''' <summary>
    ''' Stores each column's width as a fraction of the grid width, so the layout scales with the
    ''' window. For example, 150 px in a 1000 px grid stores 0.15.
    ''' </summary>
    Private Sub SaveColumnWidths()
        'save the current column widths for the column layout view

        Dim lstWidths As New List(Of Decimal)
        With ActiveReport
            If .ColList.Count > 0 Then
                ' Widths are collected in ColList order, keeping them index-aligned with the
                ' column names.
                For i As Byte = 0 To .ColList.Count - 1
                    lstWidths.Add(CType(grdMain.Columns(.ColList.Item(i)).Width / grdMain.Width, Decimal)) ' get all column widths expressed in % of total width
                Next
                ' Replaces the width list in DisplayDic with a fresh list. ActiveReport.WidList is
                ' not changed by this method.
                oClsProd.DisplayDic(.RepID).WidList = lstWidths
                ret = Data.DoCommand($"UPDATE ProdSettings SET ColumnWidths{ .DBName} = {WQ(String.Join(",", lstWidths.ToArray))} WHERE ID = {oClsProd.ID}")

                Using DlgMini As New DlgMini("Column layout for " & oReportTypeDic(.RepID) & " report saved!", 3000, True)
                    DlgMini.ShowDialog()
                End Using
            End If
        End With
        ' The form is maximized even when there were no columns to save.
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        Using DlgAbout As FrmAbout = New FrmAbout
            DlgAbout.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Returns the active report's highlighted button to default colours, if a report is active and
    ''' has a numeric button index.
    ''' </summary>
    Private Sub ClearButtons()
        If Not ActiveReport Is Nothing Then
            If IsNumeric(ActiveReport.ButtonIndex) Then
                With oButtonList(ActiveReport.ButtonIndex)
                    .BackColor = SystemColors.ButtonFace
                    .ForeColor = Color.Black
                    .Refresh()
                End With
            End If
        End If
    End Sub

    Private Sub BtnLoop_Click(sender As Object, e As EventArgs) Handles BtnLoop.Click
        ' The row index is passed only when exactly one row is selected; otherwise 0 is used.
        Dim intCurrentRow As Int16 = 0
        If grdMain.SelectedRows.Count = 1 Then
            intCurrentRow = grdMain.SelectedRows(0).Index
        End If

        Using DlgRO As FrmRO = New FrmRO(Nothing, intCurrentRow)
            DlgRO.ShowDialog()
        End Using

    End Sub

    Private Sub BtnSearch_MouseUp(sender As Object, e As MouseEventArgs) Handles btnSearch.MouseUp

        'this is for development purposes only

        'regulars wil NOT be able to switch so forcine a developer shop on developers

        If e.Button = MouseButtons.Right And S.IsAdmin Then
            SearchShops()
        Else
            SearchRO()
        End If
    End Sub

End Class
