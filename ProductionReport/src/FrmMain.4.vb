' Loads per-shop settings and startup data for the main form, and keeps the in-memory spreadsheet
' table oDt in step with stored RO records. Most steps return Boolean and report failure through
' SendFatal or a support message, so the caller can stop a chained startup at the first False.
' UpdateROData matches each stored RO to a row of oDt. ProcessRODataRow first undoes earlier
' overrides with ClearTech, then applies current ones with UpdateTechnicianField, which keeps the
' sheet value in a Temp column. SetMenus validates the required columns, resets the menus and
' lists, then fills them.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' isRequired only matters when no customer id is found: it decides whether the caller should
    ''' cancel startup (False) or carry on (True).
    ''' </summary>
    Private Function ProcessSignup(isRequired As Boolean) As Boolean
        Try
            MsgBox("Please first confirm the manager/GM information at this shop")

            Using FrmGM As New FrmGM
                FrmGM.ShowDialog()
            End Using

            MsgBox("This will take you to a website for you to start you subscription.")
            ' Process.Start returns as soon as the browser is launched, so the lookup below reads
            ' whatever customer id is stored at that moment.
            Process.Start("https://subscription.example/?shopId=" & oClsShop.ID)
            ret = Data.GetSingleValue("SELECT StripeCustomerId FROM Shops WHERE ID = " & oClsShop.ID)
            ' Signup counts as confirmed only when the customer-id column holds a numeric value; a
            ' null or empty value fails IsNumeric and takes the cancel branch.
            If IsNumeric(ret.Ret) Then
                MessageBox.Show($"This confirms your signup for {My.Application.Info.ProductName}.{vbCrLf}Thank you for purchasing an obroRa Technologies program!", "Signup Confirmation", MessageBoxButtons.OK)
                oClsShopProg.ExpireDate = Nothing
                ' An existing sign-up date is kept, so confirming again does not move it to today.
                If Not IsDate(oClsShopProg.SignUpDate) Then oClsShopProg.SignUpDate = Today
                oClsShop.StatusID = FrmMain.ShopStatus.Active
            Else
                If isRequired Then
                    MsgBox("This will cancel the startup of this program. Please restart program to confirm sign up.", Title:="Program Sign Up")
                    Return False
                Else
                    MsgBox("This will cancel the signup confirmation of this program. Please restart program to confirm sign up again.", Title:="Program Sign Up")
                    Return True
                End If
            End If
        Catch ex As Exception
            SendExError("ProcessSignup", ex, True, False, Nothing)
            Return False
        End Try
    End Function

    Private Function LoadSubletSettings() As Boolean
        oTest.Add("Load sublet settings")
        ' The CASE EXISTS form yields a single 0 or 1 whether or not a row exists, which CDbl can
        ' convert directly.
        ret = Data.GetSingleValue($"SELECT CASE WHEN EXISTS (SELECT 1 FROM SubletSettings WHERE ShopID = {oClsShop.ID}) THEN 1 ELSE 0 END ")
        If CDbl(ret.Ret) = 0 Then
            ' The settings row is created before ClsSublet is built so that its constructor has a
            ' record to load; a failed create stops here.
            If Not CreateNewSettings("SubletSettings") Then Return False
        End If
        oClsSublet = New ClsSublet
        ' A numeric ID is the sign that construction found a record; anything else is reported as
        ' fatal even after the create.
        If IsNumeric(oClsSublet.ID) Then Return True
        SendFatal("LoadAllShop error at Load Sublet Settings", $"Msg: Failed to load new settings even after creating new if necessary")
        Return False
    End Function

    Private Function LoadTracker() As Boolean
        Try
            oTest.Add("Load Tracker")
            ' Clearing first lets this run again without Add failing on keys left from an earlier
            ' load.
            TrackerDic.Clear()
            ret = Data.GetData("SELECT * FROM Tracker WHERE ShopID = " & oClsShop.ID)
            For Each R As DataRow In ret.RetData.Tables(0).Rows
                ' CByte requires each Track value to be 0 to 255; a null or out-of-range value
                ' throws and the Catch returns False.
                Dim oTrack As New ClsTracker.Track With {.ID = CInt(R("ID")), .Track1 = CByte(R("Track1")), .Track2 = CByte(R("Track2")), .Track3 = CByte(R("Track3"))}
                ' Keyed by Phase, so two Tracker rows with the same Phase for one shop make Add
                ' throw and end the load with a fatal report.
                TrackerDic.Add(R("Phase"), oTrack)
            Next
            Return True
        Catch ex As Exception
            SendFatal("Load Tracker", ex.Message)
            Return False
        End Try
    End Function

    Private Function LoadInsRow() As Boolean
        Try
            oTest.Add("Load insurance row")
            ret = Data.GetSingleRow("SELECT * FROM InsCos WHERE ShopID = " & oClsShop.ID & " AND Company = 'Default'")
            If ret.IsNothing Then
                ' The return value of CreateNewSettings is not checked here; the second query
                ' alone decides success.
                CreateNewSettings("InsCos")
                ret = Data.GetSingleRow("SELECT * FROM InsCos WHERE ShopID = " & oClsShop.ID & " AND Company = 'Default'")
            End If
            ' The row is assigned before the failure check, so oDefaultInsDR is overwritten even
            ' when the lookup failed.
            oDefaultInsDR = ret.RetRow
            If ret.IsNothing Then
                SendFatal("LoadInsRow", ret.ErrorInfo)
                Return False
            End If
            Return True
        Catch ex As Exception
            SendFatal("LoadInsRow", ex.Message)
            Return False
        End Try
    End Function

    Private Function RenameColumns() As Boolean
        oTest.Add("Rename columns")
        Try
            For Each C As DataGridViewColumn In grdMain.Columns
                ' Only grid columns named in ColumnNamesDic are renamed; the rest keep their
                ' current header text.
                If oClsProd.ColumnNamesDic.ContainsKey(C.Name) Then
                    C.HeaderText = oClsProd.ColumnNamesDic(C.Name)
                End If
            Next
            Return True
        Catch ex As Exception
            SendFatal("Error renaming columns", ex.Message)
            Return False
        End Try
    End Function

    Private Function SetGrdFonts() As Boolean
        Try
            oTest.Add("Set grid fonts")
            With grdMain
                .ColumnHeadersDefaultCellStyle.Font = New Font(oClsProd.ScrnHdingFont, CSng(oClsProd.ScrnHdingSize), FontStyle.Bold)
                ' RowTemplate height applies to rows created after this call; rows already in the
                ' grid keep their height.
                .RowTemplate.Height = oClsProd.ScrnRowSize
                .RowsDefaultCellStyle.Font = New Font(oClsProd.ScrnCellsFont, CSng(oClsProd.ScrnCellsSize), FontStyle.Regular)
            End With
            Return True
        Catch ex As Exception
            SendFatal("Exception error setting grid fonts.", ex.Message)
            Return False
        End Try
    End Function

    Private Sub CheckButtonDisplay()
        btnExpress.Visible = oExpress
        BtnWarranty.Visible = oWarranty

        ' Column 7 of the button table is given 140 when either Express or Warranty is on and 0
        ' otherwise, collapsing it when both buttons are hidden.
        tlpButtons.ColumnStyles(7).Width = If(oExpress Or oWarranty, 140, 0)
        ' The locations column is shown only when there is more than one location to choose from.
        tlpButtons.ColumnStyles(8).Width = If(cbxLocations.Items.Count > 1, 200, 0)
    End Sub

    Private Sub ShowMissingPhases(oMissingPhases As List(Of String))
        Dim oNewPhases As New List(Of String)

        Try
            Dim oStr As New System.Text.StringBuilder
            With oStr
                .AppendLine("Missing Phases")
                .AppendLine("Below is a list of phases found in this export from CCC One, but not found in Production Report (Crab) settings:")
                .AppendLine("This will only come up whenever the program finds a Phase in the report that it does not recognize.")
                .AppendLine()
                .AppendLine(String.Join(vbCrLf, oMissingPhases.ToArray))
                .AppendLine()
                .AppendLine("Here, the phases will be added to this program.")
                .AppendLine("All phases are always included in the 'All ROs','Insurance' and 'Writer' reports.")
                .AppendLine("Contact support at (555) 010-0199 for help with this.")
            End With
            MessageBox.Show(oStr.ToString, "Manage Phases", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            ' Each unknown phase is added to PhaseList, its cleaned alias to PhaseAliasList and
            ' oNewPhases, and the pair to PhasesDic with the raw phase as key.
            For x As SByte = 0 To oMissingPhases.Count - 1
                oClsProd.PhaseList.Add(oMissingPhases(x))

                Dim OK As String = CleanPhaseAlias(oMissingPhases(x))
                oClsProd.PhaseAliasList.Add(OK)
                oNewPhases.Add(OK)

                ' Dictionary.Add throws if the phase is already a key; the Catch then sends the
                ' phase list to support and the list is not cleared.
                oClsProd.PhasesDic.Add(oMissingPhases(x), OK)
            Next

            ' Both strings come from PhasesDic, whose Keys and Values enumerate in matching order,
            ' so the Nth phase lines up with the Nth alias.
            oClsProd.PhaseString = String.Join(",", oClsProd.PhasesDic.Keys)
            oClsProd.PhaseAliasString = String.Join(",", oClsProd.PhasesDic.Values)
            oClsProd.PhaseAliasDistList.Clear()
            ' Several raw phases can clean to the same alias; Distinct keeps that alias once, so
            ' two phases sharing one alias give one entry here.
            oClsProd.PhaseAliasDistList = oClsProd.PhasesDic.Values.Distinct.ToList

            If MessageBox.Show($"Phases have been added to the database successfully.{vbCrLf}The next screen will allow you to include each of these phases in any of the system reports.{vbCrLf}It is highly recommended that you use the next screen to add these phases to the desired report(s). If you skip this step they can be manually added to the reports in the Settings.Either way, adding phases to the correct reports will insure that no ROs will be 'Lost'.{vbCrLf}{vbCrLf}Continue to choose which of the system reports you want to add each of the phases?", "Phases Manager", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                ' Only the aliases added in this call are passed, so the dialog covers just the
                ' new phases.
                Using frm As New frmAddPhases(oNewPhases)
                    frm.ShowDialog()
                End Using
            End If

            ' Empties the caller's list, since the parameter refers to the same List object.
            oMissingPhases.Clear()

        Catch ex As Exception
            TextSupport(New ClsEmail With {.Body = "Error show missing phases" & vbCrLf & ex.Message & vbCrLf & "Data: " & String.Join(vbCrLf, oMissingPhases.ToArray)})
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds only when needed: with no valid LastRODataCheck it runs in full; with both dates
    ''' valid it runs only if RODataUpdate is later (check 9:00, update 9:05 runs; update 8:50
    ''' stamps Now and returns); with no valid RODataUpdate it returns True at once.
    ''' </summary>
    Private Function UpdateROData() As Boolean
        Dim oDelList As New List(Of Long)

        ' The name has a space, so it is wrapped in brackets inside the Select filter.
        Dim RONumColumn As String = "RO Number"
        oTest.Add("Update RO data")
        Try
            If Not IsDate(S.LastRODataCheck) Then
            ElseIf IsDate(oClsShop.RODataUpdate) Then
                If oClsShop.RODataUpdate > S.LastRODataCheck Then
                Else
                    S.LastRODataCheck = Now
                    Return True
                End If
            Else
                Return True
            End If

            ' Stored RO records are reloaded before matching, and the check time is stamped
            ' straight after, so a later RODataUpdate is seen on the next call.
            ClsRO.BuildRODic()
            S.LastRODataCheck = Now

            If ClsRO.RODic.Count > 0 Then
                For Each Ro As Long In ClsRO.RODic.Keys
                    ' Ro is a Long, so the filter compares numbers without quotes.
                    Dim foundRows As DataRow() = oDt.Select($"[{RONumColumn}] = {Ro}")

                    If foundRows.Count = 1 Then
                        ProcessRODataRow(foundRows(0), oDelList)
                        ' An RO marked for deletion that is back on the sheet is queued for a
                        ' batch DelDate reset, and its in-memory DelDate is cleared at once.
                        If ClsRO.RODic(Ro).DelDate IsNot Nothing Then oDelList.Add(Ro) : ClsRO.RODic(Ro).DelDate = Nothing
                    ElseIf foundRows.Count = 0 Then  'RO not on current SS
                        ' On the first pass an RO is missing, DelDate is set seven days ahead; it
                        ' is deleted only once DelDate is before today, so an RO missing from
                        ' Monday with DelDate next Monday goes on the first run from next Tuesday.
                        If ClsRO.RODic(Ro).DelDate Is Nothing Then
                            ret = Data.DoCommand("UPDATE ROData SET " &
                                                 "DelDate = " & WQ(DateAdd(DateInterval.Day, 7, Today)) &
                                                 "WHERE ShopID = " & oClsShop.ID &
                                                 " AND RO = " & Ro)
                        ElseIf ClsRO.RODic(Ro).DelDate < Today Then
                            ret = Data.DoCommand($"DELETE ROData WHERE ShopID = {oClsShop.ID} AND RO = {Ro}")
                        End If
                    Else
                        'More than one row found.
                    End If
                Next
                ' All reappearing ROs are cleared with one UPDATE rather than one per row.
                If oDelList.Count > 0 Then CleanupDeletedROs(oDelList)
            End If

            Return True
        Catch ex As Exception
            SendFatal("Error updating RO data", ex.Message)
            Return False
        End Try
    End Function

    Private Function ProcessRODataRow(dr As DataRow, oDelList As List(Of Long)) As Boolean
        Try
            Dim oData As ClsRO.ROData = ClsRO.RODic(dr("RO Number"))
            ' Shows the stored alias when set; otherwise the rightmost ROLength characters of the
            ' trimmed RO, so "000123456" with ROLength 5 becomes "23456".
            dr("RO") = IIf(String.IsNullOrEmpty(oData.ROAlias), Strings.Right(CStr(dr("RO")).Trim, oClsShop.ROLength), oData.ROAlias)

            ' Restoring sheet values first undoes overrides applied on an earlier pass, so
            ' overrides removed since then don't linger in the row.
            If Not ClearAllTechFields(dr) Then Return False

            UpdateTechnicianField(dr, "Estimator", "TempEst", oData.TempEst)
            UpdateTechnicianField(dr, "Body Technician", "TempBody", oData.TempBody)
            UpdateTechnicianField(dr, "Frame Technician", "TempFrame", oData.TempFrame)
            UpdateTechnicianField(dr, "Paint Technician", "TempPaint", oData.TempPaint)
            UpdateTechnicianField(dr, "Mechanical Technician", "TempMech", oData.TempMech)

            ' Time is set only when a date is stored, while Sublet and Codes are always
            ' overwritten from the stored record.
            If IsDate(oData.Time) Then dr("Time") = oData.Time
            dr("Sublet") = oData.SubString
            dr("Codes") = oData.Code
            If String.IsNullOrEmpty(oData.Note) Then
                dr("Notes") = Nothing
            Else
                ' A stored "|" marks a line break, so "a|b" shows as two lines.
                dr("Notes") = IIf(oData.Note.Contains("|"), oData.Note.Replace("|", vbCrLf), oData.Note)
            End If
            Return True
        Catch ex As Exception
            SendFatal("ProcessRODataRow " & dr("RO Number"), ex.Message)
            Return False
        End Try
    End Function

    Private Function ClearAllTechFields(dr As DataRow) As Boolean
        If Not ClearTech(dr, "Estimator", "TempEst") Then Return False
        If Not ClearTech(dr, "Body Technician", "TempBody") Then Return False
        If Not ClearTech(dr, "Frame Technician", "TempFrame") Then Return False
        If Not ClearTech(dr, "Paint Technician", "TempPaint") Then Return False
        If Not ClearTech(dr, "Mechanical Technician", "TempMech") Then Return False
        Return True
    End Function

    ''' <summary>
    ''' An empty override leaves the row alone, as does one equal to the sheet value. If the sheet
    ''' cell is empty, both columns get the override. Otherwise the sheet value moves to Temp: sheet
    ''' "A" with override "B" gives Temp "A" and field "B".
    ''' </summary>
    Private Function UpdateTechnicianField(dr As DataRow, cccField As String, tempField As String, roDataValue As String) As Boolean
        Try
            If Not String.IsNullOrEmpty(roDataValue) Then
                If roDataValue = dr(cccField).ToString Then
                    'do nothing
                ElseIf String.IsNullOrEmpty(dr(cccField).ToString) Then
                    ' Temp is set equal to the field here, which ClearTech reads as "sheet was
                    ' empty" and clears both back to empty.
                    dr(tempField) = roDataValue
                    dr(cccField) = roDataValue
                Else
                    dr(tempField) = dr(cccField)
                    dr(cccField) = roDataValue
                End If
            End If
            Return True
        Catch ex As Exception
            SendFatal("UpdateTechnicianField " & dr("RO Number"), ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reverses UpdateTechnicianField: an empty Temp means no override; a Temp equal to the field
    ''' clears both; otherwise the field is restored from Temp, so Temp "A" with field "B" gives
    ''' field "A" and empty Temp.
    ''' </summary>
    Private Function ClearTech(dr As DataRow, oCCC As String, oTemp As String) As Boolean
        Try
            If Not String.IsNullOrEmpty(dr(oTemp).ToString) Then
                If dr(oTemp).ToString = dr(oCCC).ToString Then
                    dr(oTemp) = Nothing
                    dr(oCCC) = Nothing
                Else
                    dr(oCCC) = dr(oTemp)
                    dr(oTemp) = Nothing
                End If
            End If
            Return True
        Catch ex As Exception
            SendFatal("ClearTech " & dr("RO Number"), ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' UpdateROData calls this only when the list has entries; the IDs are joined by commas into
    ''' the IN clause.
    ''' </summary>
    Private Sub CleanupDeletedROs(oDelList As List(Of Long))
        ret = Data.DoCommand("UPDATE ROData SET " &
             "DelDate = NULL WHERE ShopID = " & oClsShop.ID & " AND RO IN(" & String.Join(",", oDelList.ToArray) & ")")
        If ret.ErrorFound Then
            ' A SQL error is sent to support but not returned, so the caller still reports
            ' success.
            TextSupport(New ClsEmail With {.Body = "CleanupDeletedROs - SQL error: " & ret.ErrorInfo})
        End If
    End Sub

    Function SetMenus() As Boolean
        Try
            oTest.Add("Set menus")
            ' A sheet missing a required column stops menu building before any menu is cleared.
            If Not ValidateRequiredColumns() Then Return False

            InitializeMenusAndLists()
            If Not LoadAllMenus() Then Return False

            Return True
        Catch ex As Exception
            SendFatal("SetMenus", ex.Message)
            Return False
        End Try
    End Function

    Private Function ValidateRequiredColumns() As Boolean
        Dim requiredColumns As String() = {"Current Phase", "Estimator", "Body Technician", "Paint Technician", "Insurance Company"}
        For Each column In requiredColumns
            ' IndexOf returns -1 for an absent column; only the first missing one is shown before
            ' returning.
            If oDt.Columns.IndexOf(column) = -1 Then
                ShowColumnMissingError(column)
                Return False
            End If
        Next
        Return True
    End Function

    Private Sub ShowColumnMissingError(columnName As String)
        MessageBox.Show(String.Format("Missing column exported from CCC One To Excel. Column name: '{0}'.{1}Add this column to CCC One and open in Excel again.", columnName, vbCrLf), "Export Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub InitializeMenusAndLists()
        ClearAllMenus()
        InitializeLists()
    End Sub

    Private Sub ClearAllMenus()
        tspWriters.DropDownItems.Clear()
        tspTechs.DropDownItems.Clear()
        tspPainters.DropDownItems.Clear()
        tspPhases.DropDownItems.Clear()
        tspIns.DropDownItems.Clear()
        tspSublet.DropDownItems.Clear()
    End Sub

    Private Sub InitializeLists()
        ' Fresh lists each call, so repeated SetMenus calls don't append to entries from an
        ' earlier build.
        oPhaseList = New List(Of String)
        oWriterList = New List(Of String)
        oBodyList = New List(Of String)
        oPaintList = New List(Of String)
        oMechList = New List(Of String)
        oInsList = New List(Of String)
    End Sub

    Private Function LoadAllMenus() As Boolean
        'Load all the possible menus. Depending on the subscription, different menus will show depending on the subscribed level.
        If Not LoadWritersMenu() Then Return False
        ' Loaders run in a fixed order and the first one to return False skips the rest.
        If Not LoadTechniciansMenu() Then Return False
        If Not LoadPaintersMenu() Then Return False
        If Not LoadMechanicsList() Then Return False
        If Not LoadInsuranceMenu() Then Return False
        If Not LoadPhasesMenu() Then Return False

        Return True
    End Function

    Private Function LoadWritersMenu() As Boolean
        Try
            If Not PopulateWritersList() Then Return False
            If Not CreateWriterMenuItems() Then Return False
            Return True
        Catch ex As Exception
            LogExError("LoadWritersMenu", ex)
            Return False
        End Try
    End Function

    Private Function PopulateWritersList() As Boolean
        Try
            ' Field(Of String) turns a DBNull estimator into Nothing, which RemoveNothingFromList
            ' is then given the list to handle, and Distinct keeps each estimator once.
            oWriterList.AddRange(oDt.AsEnumerable.Select(Function(row) row.Field(Of String)("Estimator")).Distinct.ToList)
            RemoveNothingFromList(oWriterList)
            ' Sorting happens before group names are appended, so groups follow the individual
            ' writers in their own order.
            oWriterList.Sort()

            If Not oWriterGroups Is Nothing Then
                For x As Integer = 0 To oWriterGroups.fz.Count - 1
                    oWriterList.Add(oWriterGroups.fz(x).Name)
                Next
            End If
            Return True
        Catch ex As Exception
            SendFatal("PopulateWritersList", ex.Message)
            Return False
        End Try
    End Function

    Private Function CreateWriterMenuItems() As Boolean
        'Create Writer Menu Items
        Try
            ' An empty list adds no menu items and still counts as success.
            If oWriterList.Count = 0 Then Return True
            For Each sWriter As String In oWriterList
                ' Empty names are skipped so no blank menu entries appear.
                If Not String.IsNullOrEmpty(sWriter) Then
                    Dim oMenuItem As ToolStripMenuItem = CreateWriterMenuItem(sWriter)
                    tspWriters.DropDownItems.Add(oMenuItem)
                End If
            Next
            Return True
        Catch ex As Exception
            SendFatal("CreateWriterMenuItems", ex.Message)
        End Try
    End Function

    Private Function CreateWriterMenuItem(writer As String) As ToolStripMenuItem
        ' Each writer item gets department sub-items, an Express item when configured and phase
        ' sub-items, plus its own click handler.
        Dim oItem As New ToolStripMenuItem With {.Text = writer, .Tag = 1}

        ' Add departments
        AddDepartmentSubItems(oItem, AddressOf WriterSubItemClick)

        ' Add Express
        AddExpressSubItem(oItem, AddressOf WriterSubItemClick)

        ' Add phases
        AddWriterPhaseSubItems(oItem, writer)

        ' Main click handler
        AddHandler oItem.Click, AddressOf ClickWriter

        Return oItem
    End Function

    Private Sub AddDepartmentSubItems(menuItem As ToolStripMenuItem, clickHandler As EventHandler)
        ' Each department sub-item carries its key in Tag and its display name in Text, and all
        ' share the passed handler.
        For Each oItem As KeyValuePair(Of Byte, String) In oMenuDeptsDic
            Dim oSubItem As New ToolStripMenuItem With {.Text = oItem.Value, .Tag = oItem.Key}
            menuItem.DropDownItems.Add(oSubItem)
            AddHandler oSubItem.Click, clickHandler
        Next
    End Sub

    Private Sub AddExpressSubItem(menuItem As ToolStripMenuItem, clickHandler As EventHandler)
        ' The Express sub-item is added only when display entry 10 has a non-empty PhaseList;
        ' unlike department items it has no Tag.
        If Not String.IsNullOrEmpty(oClsProd.DisplayDic(10).PhaseList) Then
            Dim oSubItem As New ToolStripMenuItem("Express")
            menuItem.DropDownItems.Add(oSubItem)
            AddHandler oSubItem.Click, clickHandler
        End If
    End Sub

End Class
