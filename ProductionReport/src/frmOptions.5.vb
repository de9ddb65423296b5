' Serves several pages of an options form. It registers a user-defined column, rebuilds a test
' grid from spreadsheet XML rows, shows the stored data file as HTML, lists the process
' environment variables, and edits per-insurer Target Date profiles. On the profile page,
' LoadInsCos splits insurers into those with an InsCos row and those without. A selection in
' either list goes through SetTarget, which loads a profile through FillTarget or clears the
' editors. Each check box or numeric box then writes its own column back through UpdateInsBoolean
' or UpdateInsNumeric. The methods share form state such as ret, oInsProfileID, oTestDT and
' oRbldInsCos.
Imports System.Text
Imports System.Xml

Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

#Region "New Columns"

    ''' <summary>
    ''' Requires a type choice and a non-empty name, then inserts the name and a type string into
    ''' cccCols. Only when that insert reports no error is the name also appended to
    ''' ColumnListAlias. Support is texted in both outcomes. Single quotes in the name are doubled
    ''' for the SQL literal, so Tech's Notes is sent as Tech''s Notes.
    ''' </summary>
    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnAddColumn.Click

        Try
            ' When none of the five type buttons is checked, the user is warned and nothing is
            ' written.
            If Not rbnDate.Checked And Not rbnNumeric.Checked And Not rbnDecimal.Checked And Not rbnBoolean.Checked And Not rbnString.Checked Then
                MessageBox.Show("Please Select a data type To Continue.", "No Data Type Selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf tbxNewColumn.Text = String.Empty Then
                MessageBox.Show("Please enter a column name To Continue.", "Invalid Data Entry", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Each If is evaluated independently, so if several buttons were checked, the last
                ' matching one would set the type string.
                Dim oDBFieldType As String = ""
                If rbnDate.Checked Then
                    oDBFieldType = "System.DateTime"
                End If
                If rbnNumeric.Checked Then
                    oDBFieldType = "System.Int32"
                End If
                If rbnDecimal.Checked Then
                    oDBFieldType = "System.Decimal"
                End If
                If rbnBoolean.Checked Then
                    oDBFieldType = "System.Boolean"
                End If
                If rbnString.Checked Then
                    oDBFieldType = "System.String"
                End If
                ' The type is stored as a full .NET type name, for example System.Decimal for the
                ' decimal button.
                ret = Data.DoCommand("Insert Into cccCols(SentColName, ColType) Values('" & tbxNewColumn.Text.Replace("'", "''") & "','" & oDBFieldType & "')")
                If ret.ErrorFound Then
                    MsgBox("Error loading new column." & vbCrLf &
                           "Error: " & ret.ErrorInfo)
                    Dim oEmail As New ClsEmail
                    oEmail.Body = "New column name: " & WB(tbxNewColumn.Text) & " failed to add" & vbCrLf &
                        ret.ErrorInfo
                    TextSupport(oEmail)
                Else
                    ' The name is appended with a leading comma, so an alias list A,B plus a new
                    ' column C becomes A,B,C.
                    ret = Data.DoCommand("UPDATE ProdSettings Set ColumnListAlias = ColumnListAlias + '," & tbxNewColumn.Text.Replace("'", "''") & "'")
                    Dim oEmail As New ClsEmail
                    oEmail.Body = "New column name: " & WB(tbxNewColumn.Text) & " added successfully"
                    TextSupport(oEmail)
                    MsgBox("Column added successfully")
                End If
            End If
        Catch ex As Exception
            ' An exception from validation, either database call or the support text ends here
            ' with only a message. A cccCols insert that has already run stays in place.
            MsgBox("Error adding new column." & vbCrLf &
                    "Exception: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "Page 6"

    Private Sub LoadPage6()

    End Sub
    ''' <summary>
    ''' Starts oTestDT as an empty copy of Crab.oDt's schema, since Clone copies structure and not
    ''' rows. It then walks the cached worksheet row nodes: header-styled rows are skipped, and rows
    ''' whose XML contains xs1 or xs2 become a header-to-text dictionary that is appended as a row.
    ''' Rows with none of these markers are ignored. A KeyNotFoundException is reported as a header
    ''' and cell count mismatch, and the loop carries on with the next row.
    ''' </summary>
    Private Sub BtnExcelRaw_Click(sender As System.Object, e As System.EventArgs) Handles btnExcelRawGrid.Click
        oTestDT = Crab.oDt.Clone
        oTestDT.Rows.Clear()
        For Each child As XmlNode In CheckNewOrUpdate.rowNodes
            ' The markers are matched as substrings of the whole row's XML. The header test comes
            ' first, so a row containing both xsHeader and xs1 is still skipped.
            If child.OuterXml.Contains("xsHeader") Then
            ElseIf child.OuterXml.Contains("xs1") Or child.OuterXml.Contains("xs2") Then
                ' The ss prefix is resolved through the namespace manager held by
                ' CheckNewOrUpdate. Without it, the XPath would not match spreadsheet cells.
                Dim oRowColl = child.SelectNodes("ss:Cell", CheckNewOrUpdate.nsmgr)
                Dim oDic As Dictionary(Of String, String) = ExtractRowData(oRowColl, Crab.XLCol)
                Try
                    If Not AddDataRowToTable(oDic) Then
                    End If
                Catch ex As KeyNotFoundException
                    MsgBox("Mismatch column count - headers: " & WB(Crab.XLCol.Count) & " and cell count: " & WB(oRowColl.Count))
                End Try
            End If
        Next
        ' Binding the rebuilt table shows exactly what the parse produced, including rows whose
        ' values fell back to defaults.
        grdOptions.DataSource = oTestDT
    End Sub

    ''' <summary>
    ''' Pairs cells with headers by position, so cell i is stored under headers(i) with its text
    ''' trimmed. Cells beyond the header count are dropped. When there are fewer cells, the trailing
    ''' headers are simply absent, and BuildRowFromXML then raises KeyNotFoundException. A repeated
    ''' header name keeps the later cell's text.
    ''' </summary>
    Private Function ExtractRowData(cells As XmlNodeList, headers As List(Of String)) As Dictionary(Of String, String)
        Dim data As New Dictionary(Of String, String)

        For i As Byte = 0 To cells.Count - 1
            If i < headers.Count Then
                data(headers(i)) = cells(i).InnerText.Trim()
            End If
        Next

        Return data
    End Function

    ''' <summary>
    ''' Appends the row only when its length equals oTestDT's column count. On a mismatch it shows
    ''' and texts the counts and returns False. Rows.Add with an object array assigns values by
    ''' column position, so the order in BuildRowFromXML must match the table's column order. The
    ''' message uses Crab.oDt's count, which is the same schema oTestDT was cloned from.
    ''' </summary>
    Private Function AddDataRowToTable(oColDic As Dictionary(Of String, String)) As Boolean
        Dim oRow As List(Of Object) = BuildRowFromXML(oColDic)
        If oTestDT.Columns.Count = oRow.Count Then
            oTestDT.Rows.Add(oRow.ToArray)
            Return True
        Else
            MsgBox("Mismatch column count - DT columns: " & WB(Crab.oDt.Columns.Count) & " and array count: " & WB(oRow.Count))
            Dim oEmail As New ClsEmail
            oEmail.Body = "Mismatch column count - DT columns: " & WB(Crab.oDt.Columns.Count) & " and array count: " & WB(oRow.Count)
            TextSupport(oEmail)
            Return False
        End If

    End Function

    ''' <summary>
    ''' Produces 50 values in the target table's column order. Dates and decimals are parsed with
    ''' fallbacks, the licence plate is upper-cased, and Rental goes through GetBool with False as
    ''' its second argument. Nothing fills the columns the spreadsheet does not supply. RO Number
    ''' and Repairs Completed each fill two positions. Any listed header missing from the dictionary
    ''' throws KeyNotFoundException, which BtnExcelRaw_Click reports.
    ''' </summary>
    Private Function BuildRowFromXML(oDic As Dictionary(Of String, String)) As List(Of Object)
        Dim oRow As New List(Of Object)
        'INSERTING "Body Technician"
        oRow.Add(oDic("Body Technician"))
        'INSERTING "Comments"
        oRow.Add(oDic("Comments"))
        'INSERTING "Created Date"
        oRow.Add(ParseOptionalDate(oDic("Created Date")))
        'INSERTING "Current Phase"
        oRow.Add(oDic("Current Phase"))
        'INSERTING "Days in Shop"
        oRow.Add(oDic("Days in Shop"))
        'INSERTING "Estimate $"
        oRow.Add(ParseOptionalDecimal(oDic("Estimate $")))
        'INSERTING "Estimate Version"
        oRow.Add(oDic("Estimate Version"))
        'INSERTING "Estimator"
        oRow.Add(oDic("Estimator"))
        'INSERTING "Frame Technician"
        oRow.Add(oDic("Frame Technician"))
        'INSERTING "Insurance Company"
        oRow.Add(oDic("Insurance Company"))
        'INSERTING "Insurance Parent Company"
        oRow.Add(oDic("Insurance Parent Company"))
        'INSERTING "Job Number"
        oRow.Add(oDic("Job Number"))
        'INSERTING "Labor Assigned %"
        oRow.Add(ParseOptionalDecimal(oDic("Labor Assigned %")))
        'INSERTING "License Plate Number"
        oRow.Add(oDic("License Plate Number").ToUpper)
        'INSERTING "Location"
        oRow.Add(oDic("Location"))
        'INSERTING "Lock Status"
        oRow.Add(oDic("Lock Status"))
        'INSERTING "Mechanical Technician"
        oRow.Add(oDic("Mechanical Technician"))
        'INSERTING "Owner"
        oRow.Add(oDic("Owner"))
        'INSERTING "Paint Technician"
        oRow.Add(oDic("Paint Technician"))
        'INSERTING "Parts Received %"
        oRow.Add(ParseOptionalDecimal(oDic("Parts Received %")))
        'INSERTING "Primary Referral"
        oRow.Add(oDic("Primary Referral"))
        'INSERTING "Primary Referral Note"
        oRow.Add(oDic("Primary Referral Note"))
        'INSERTING "Rental"
        oRow.Add(GetBool(oDic("Rental"), False))
        'INSERTING "Repair Plan Comments"
        oRow.Add(oDic("Repair Plan Comments"))
        'INSERTING "Repairs Completed"
        oRow.Add(ParseOptionalDate(oDic("Repairs Completed")))
        'INSERTING "RO Hours"
        oRow.Add(ParseOptionalDecimal(oDic("RO Hours")))
        'INSERTING "RO Number"
        oRow.Add(oDic("RO Number"))
        'INSERTING "RO Status"
        oRow.Add(oDic("RO Status"))
        'INSERTING "Sales $"
        oRow.Add(oDic("Sales $"))
        'INSERTING "Scheduled Out"
        oRow.Add(ParseOptionalDate(oDic("Scheduled Out")))
        'INSERTING "Secondary Referral"
        oRow.Add(oDic("Secondary Referral"))
        'INSERTING "Secondary Referral Note"
        oRow.Add(oDic("Secondary Referral Note"))
        'INSERTING "Sublet $"
        oRow.Add(ParseOptionalDecimal(oDic("Sublet $")))
        'INSERTING "Total Loss"
        oRow.Add(oDic("Total Loss"))
        'INSERTING "Vehicle"
        oRow.Add(oDic("Vehicle"))
        'INSERTING "Vehicle Color"
        oRow.Add(oDic("Vehicle Color"))
        'INSERTING "Vehicle In"
        oRow.Add(ParseOptionalDate(oDic("Vehicle In")))
        'INSERTING "Repairs Completed"
        oRow.Add(ParseOptionalDate(oDic("Repairs Completed")))
        'INSERTING Nothing for confirmation
        oRow.Add(Nothing)
        'INSERTING Nothing for NotCompl
        oRow.Add(Nothing)
        'INSERTING Nothing for ReviewScores
        oRow.Add(Nothing)
        'INSERTING Nothing for ReadyForDelivery
        oRow.Add(Nothing)
        'INSERTING "RO Number"
        oRow.Add(oDic("RO Number"))
        'INSERTING Nothing for NonOpTime
        oRow.Add(Nothing)
        'INSERTING Nothing for NonOpDays
        oRow.Add(Nothing)
        'INSERTING Nothing for IsAdjuster
        oRow.Add(Nothing)
        'INSERTING Nothing for PeopleHQUpload
        oRow.Add(Nothing)
        'INSERTING Nothing for OnlyThirdPartyScores
        oRow.Add(Nothing)
        'INSERTING Nothing for Canceled
        oRow.Add(Nothing)
        'INSERTING Nothing for WaitingOnParts
        oRow.Add(Nothing)
        Return oRow
    End Function
    ''' <summary>
    ''' Text that IsNumeric accepts is converted with CDec, so "12.5" gives 12.5. Blank or
    ''' non-numeric text gives 0D rather than DBNull, so the column always receives a Decimal. Both
    ''' checks follow the current culture's number format.
    ''' </summary>
    Private Function ParseOptionalDecimal(decimalString As String) As Object
        If IsNumeric(decimalString) Then
            Return CDec(decimalString)
        Else
            Return 0D
        End If
    End Function
    ''' <summary>
    ''' A blank or unparseable date becomes Date.MinValue, so the column always receives a DateTime
    ''' and never DBNull. Parsing follows the current culture's date format.
    ''' </summary>
    Private Function ParseOptionalDate(dateString As String) As Object
        If IsDate(dateString) Then
            Return CDate(dateString)
        Else
            Return Date.MinValue
        End If
    End Function

    ''' <summary>
    ''' Shows Crab.oDt itself, for side-by-side comparison with the table rebuilt from raw rows.
    ''' </summary>
    Private Sub BtnExcelTable_Click(sender As System.Object, e As System.EventArgs) Handles btnExcelTable.Click
        grdOptions.DataSource = Crab.oDt
    End Sub
    ''' <summary>
    ''' Reads the current shop's DataStr, turns that XML into an HTML table, and shows it in a modal
    ''' browser form that is disposed when closed.
    ''' </summary>
    Private Sub BtnExcelRawBwsr_Click(sender As System.Object, e As System.EventArgs) Handles btnExcelRawBwsr.Click
        Dim oHTML As String
        ret = Data.GetSingleValue("SELECT DataStr FROM Datafiles WHERE ShopID = " & oClsShop.ID)
        oHTML = ret.Ret
        oHTML = XMLToHTMLConverter.ConvertXMLToHTMLTable(oHTML)
        Dim oBrowse As New ClsBrowse
        oBrowse.XML = oHTML
        oBrowse.Width = 0
        oBrowse.Height = 0
        Using oFrm As New FrmBrowser(oBrowse, "")
            oFrm.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' Environ(n) returns the n-th NAME=value entry of the process environment, counting from one.
    ''' It returns an empty string past the last entry. The loop stops at the first empty entry or
    ''' after entry 255.
    ''' </summary>
    Private Sub BtnEnviron_Click(sender As System.Object, e As System.EventArgs) Handles btnEnviron.Click
        Dim sBuilder As New Text.StringBuilder
        Dim sValue As String
        Dim iCount As Short = 1
        Do
            sValue = Environ(iCount)
            If sValue.Length = 0 Then
                Exit Do
            End If
            sBuilder.AppendLine(sValue)
            iCount = iCount + 1
        Loop Until iCount > 255
        Using frm As New frmMsgFormat(sBuilder.ToString)
            frm.ShowDialog()
        End Using
        sBuilder.Clear()
    End Sub

#End Region

#Region "Page 7"

    ''' <summary>
    ''' The setup runs only while Page7Loaded is False. The title text switches between company-wide
    ''' and shop-wide wording on oCompany.
    ''' </summary>
    Private Sub LoadPage7()
        If Not Page7Loaded Then
            lblInsCosTitle.Text = "Create " & IIf(oCompany, "Company", "Shop") & "-wide Payee Profiles for Target Date Calculator"
            LoadInsCos()
            ' The page opens with no profile selected and with the editors hidden until SetTarget
            ' shows them.
            oInsProfileID = Nothing
            tlpCust.Visible = False
            tlpHolidays.Visible = False
            lblHolidays.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills lvwWithProfiles from the current shop's InsCos rows with ProgID 4, ordered by Sequence
    ''' and then Company, and records the ID of the row named Default in oDefaultID. It then adds to
    ''' lvwNoProfile every insurer in the main form's tspIns menu that has no such row. Names must
    ''' match exactly to count as profiled.
    ''' </summary>
    Private Sub LoadInsCos()
        lvwNoProfile.Items.Clear()
        lvwWithProfiles.Items.Clear()
        If oClsShop Is Nothing Then
            MsgBox("No shop selected")
            Exit Sub
        End If
        Dim oLvItem As ListViewItem
        ret = Data.GetData("SELECT ID,Company FROM InsCos WHERE ShopID = " & oClsShop.ID & " And ProgID = 4 ORDER BY Sequence,Company")
        Dim oCurrentInsCos As New List(Of String)
        For Each dr As DataRow In ret.RetData.Tables(0).Rows
            oCurrentInsCos.Add(dr!Company)
            ' The item text holds the row ID, which SetTarget later reads back as the profile key.
            ' The company name sits in the first subitem.
            oLvItem = New ListViewItem(CInt(dr!ID))
            oLvItem.SubItems.Add(dr!Company)
            lvwWithProfiles.Items.Add(oLvItem)
            If dr!Company = "Default" Then
                oDefaultID = dr!ID
            End If
        Next
        Dim oAllInsCos As New List(Of String)
        For i As Short = 0 To frmMain.tspIns.DropDownItems.Count - 1
            oAllInsCos.Add(frmMain.tspIns.DropDownItems(i).ToString)
        Next
        For i As Short = 0 To oAllInsCos.Count - 1
            ' The double negative means the name was not found among the profiles. Example: menu
            ' A, B, Default with profiles Default and A leaves only B in lvwNoProfile.
            If Not oCurrentInsCos.IndexOf(oAllInsCos(i)) <> -1 Then
                oLvItem = New ListViewItem("")
                oLvItem.SubItems.Add(oAllInsCos(i))
                lvwNoProfile.Items.Add(oLvItem)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clearing any profile selection keeps at most one list selected before SetTarget reconciles
    ''' the panels.
    ''' </summary>
    Private Sub LvwNoProfile_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lvwNoProfile.MouseUp
        If lvwWithProfiles.SelectedItems.Count = 1 Then
            lvwWithProfiles.SelectedItems(0).Selected = False
        End If
        SetTarget()
    End Sub

    ''' <summary>
    ''' The other list is cleared only when a profile is actually selected, so a click on empty
    ''' space leaves the other list's selection alone.
    ''' </summary>
    Private Sub LvwWithProfiles_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lvwWithProfiles.MouseUp
        If lvwWithProfiles.SelectedItems.Count = 1 Then
            If lvwNoProfile.SelectedItems.Count = 1 Then
                lvwNoProfile.SelectedItems(0).Selected = False
            End If
        End If
        SetTarget()
    End Sub

    ''' <summary>
    ''' With one profile selected, the user must first confirm editing Default. The item's ID is
    ''' then stored in oInsProfileID and the profile is loaded through FillTarget. With no profile
    ''' selected, the editors are cleared and the key reset. The editors and the Add button follow
    ''' the selections. The Remove button is hidden for Default, so that profile cannot be deleted
    ''' here.
    ''' </summary>
    Private Sub SetTarget()
        If lvwWithProfiles.SelectedItems.Count = 1 Then
            If lvwWithProfiles.SelectedItems(0).SubItems(1).Text = "Default" Then
                Dim sBuilder As New Text.StringBuilder
                With sBuilder
                    .AppendLine("You have selected the 'Default' profile.")
                    .Append(" This profile is set up as the system default for all shops. It can be modified as you wish but keep in mind how it is used.")
                    .Append(" This is the profile that is used each time you view the Target Date Calculator unless you have set up a profile for the insurance company of the RO you selected.")
                    .Append(" The only reason you would set up a profile for an insurance company is when it is different than the default profile.")
                    .AppendLine(" All profiles specific to an insurance company will start off by using the same settings as the default where you would modify from there.")
                    .AppendLine()
                    .Append(" Continue to modify the default profile?")
                    ' Cancel is the default button. Any answer other than Yes, including closing
                    ' the box, is treated as declining.
                    If MessageBox.Show(sBuilder.ToString, "Default Profile Information", MessageBoxButtons.YesNoCancel, _
                                    MessageBoxIcon.Information, MessageBoxDefaultButton.Button3) <> Windows.Forms.DialogResult.Yes Then
                        sBuilder.Clear()
                        sBuilder = Nothing
                        lvwWithProfiles.SelectedItems(0).Selected = False
                        ' After deselecting, the recursive call finds no selection and takes the
                        ' clearing branch, so the recursion ends there.
                        SetTarget()
                        Exit Sub
                    End If
                    sBuilder.Clear()
                    sBuilder = Nothing
                End With
            End If
            oInsProfileID = lvwWithProfiles.SelectedItems(0).Text
            FillTarget(oInsProfileID)
        Else
            ClearInsCo()
            oInsProfileID = Nothing
        End If
        tlpCust.Visible = lvwWithProfiles.SelectedItems.Count = 1
        tlpHolidays.Visible = lvwWithProfiles.SelectedItems.Count = 1
        lblHolidays.Visible = lvwWithProfiles.SelectedItems.Count = 1
        btnAddTarget.Visible = lvwNoProfile.SelectedItems.Count = 1
        ' AndAlso keeps SubItems from being read when no profile is selected.
        btnRemTarget.Visible = lvwWithProfiles.SelectedItems.Count = 1 AndAlso lvwWithProfiles.SelectedItems(0).SubItems(1).Text <> "Default"
    End Sub

    ''' <summary>
    ''' Copies one InsCos row into the controls. Setting them in code saves nothing, because the
    ''' saves are wired to MouseUp and Click, not to value-changed events. If no row comes back, the
    ''' controls keep whatever they showed before. A NumericUpDown throws when given a value outside
    ''' its Minimum and Maximum.
    ''' </summary>
    Private Sub FillTarget(oID As Long)
        ret = Data.GetSingleRow("SELECT * FROM InsCos WHERE ID = " & oID)
        If ret.IsNothing Then
            MsgBox("Error acquiring data for this insurance company from database. Contact support at (555) 555-0100.")
            Exit Sub
        End If
        Dim oDR As DataRow = ret.RetRow
        ' The key is reset from the row itself, so after an error-driven reload the key matches
        ' the displayed row.
        oInsProfileID = oDR!ID
        'pg 3-customer bulk increase
        chkRoundCust.Checked = oDR!CustRoundUp
        chkWeekendsCust.Checked = oDR!CustWeekends
        chkHolidaysCust.Checked = oDR!CustHolidays
        nudNewCust.Value = oDR!CustNewParts
        nudReconCust.Value = oDR!CustReconParts
        nudLKQCust.Value = oDR!CustLKQParts
        nudSublet1Cust.Value = oDR!CustSublet1
        nudSublet2Cust.Value = oDR!CustSublet2
        nudHPDCust.Value = oDR!CustHours
        chkCustToday.Checked = oDR!TodayCust
        'holidays
        chkNewYears.Checked = oDR!NewYears
        chkPresidents.Checked = oDR!Presidents
        chkMLK.Checked = oDR!MLK
        chkMemorial.Checked = oDR!Memorial
        chkJune.Checked = oDR!June
        chkInd.Checked = oDR!Ind
        chkLabor.Checked = oDR!Labor
        chkColumbus.Checked = oDR!Columbus
        chkVet.Checked = oDR!Vet
        chkThanks.Checked = oDR!Thanks
        chkDayAfter.Checked = oDR!DayAfter
        chkChristmas.Checked = oDR!Christmas
    End Sub

    ''' <summary>
    ''' Puts the editors into a neutral state: all boxes unchecked, part and sublet counts at 0, and
    ''' nudHPDCust at 2. Nothing is written, because no profile is selected when this runs.
    ''' </summary>
    Private Sub ClearInsCo()
        chkRoundCust.Checked = False
        chkWeekendsCust.Checked = False
        chkHolidaysCust.Checked = False
        chkCustToday.Checked = False
        nudNewCust.Value = 0
        nudLKQCust.Value = 0
        nudSublet1Cust.Value = 0
        nudSublet2Cust.Value = 0
        nudReconCust.Value = 0
        nudHPDCust.Value = 2
        chkNewYears.Checked = False
        chkMLK.Checked = False
        chkPresidents.Checked = False
        chkMemorial.Checked = False
        chkJune.Checked = False
        chkInd.Checked = False
        chkLabor.Checked = False
        chkColumbus.Checked = False
        chkVet.Checked = False
        chkThanks.Checked = False
        chkDayAfter.Checked = False
        chkChristmas.Checked = False
    End Sub

    ''' <summary>
    ''' Each handler saves its single column at once, using the control's current state and the
    ''' current profile key.
    ''' </summary>
    Private Sub ChkRoundCust_MouseUp(sender As System.Object, e As System.EventArgs) Handles chkRoundCust.MouseUp
        UpdateInsBoolean(oInsProfileID, "CustRoundUp", chkRoundCust.Checked)
    End Sub

    Private Sub ChkWeekCust_MouseUp(sender As System.Object, e As System.EventArgs) Handles chkWeekendsCust.MouseUp
        UpdateInsBoolean(oInsProfileID, "CustWeekends", chkWeekendsCust.Checked)
    End Sub

    Private Sub ChkHolidaysCust_MouseUp(sender As System.Object, e As System.EventArgs) Handles chkHolidaysCust.MouseUp
        UpdateInsBoolean(oInsProfileID, "CustHolidays", chkHolidaysCust.Checked)
    End Sub

    Private Sub ChkCustToday_MouseUp(sender As System.Object, e As System.EventArgs) Handles chkCustToday.MouseUp
        UpdateInsBoolean(oInsProfileID, "TodayCust", chkCustToday.Checked)
    End Sub

    ''' <summary>
    ''' This box saves on MouseUp while the other numeric boxes save on Click. Both pass the current
    ''' Value.
    ''' </summary>
    Private Sub NudHPDCust_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles nudHPDCust.MouseUp
        UpdateInsNumeric(oInsProfileID, "CustHours", nudHPDCust.Value)
    End Sub

    Private Sub NudNewCust_Click(sender As System.Object, e As System.EventArgs) Handles nudNewCust.Click
        UpdateInsNumeric(oInsProfileID, "CustNewParts", nudNewCust.Value)
    End Sub

    Private Sub NudReconCust_Click(sender As System.Object, e As System.EventArgs) Handles nudReconCust.Click
        UpdateInsNumeric(oInsProfileID, "CustReconParts", nudReconCust.Value)
    End Sub

    Private Sub NudLKQCust_Click(sender As System.Object, e As System.EventArgs) Handles nudLKQCust.Click
        UpdateInsNumeric(oInsProfileID, "CustLKQParts", nudLKQCust.Value)
    End Sub

    Private Sub NudSublet1Cust_Click(sender As System.Object, e As System.EventArgs) Handles nudSublet1Cust.Click
        UpdateInsNumeric(oInsProfileID, "CustSublet1", nudSublet1Cust.Value)
    End Sub

    Private Sub NudSublet2Cust_Click(sender As System.Object, e As System.EventArgs) Handles nudSublet2Cust.Click
        UpdateInsNumeric(oInsProfileID, "CustSublet2", nudSublet2Cust.Value)
    End Sub

    ''' <summary>
    ''' Drops chk from the control name to get the column name, so chkThanks writes column Thanks.
    ''' Control names must therefore stay in step with InsCos columns, which FillTarget reads by the
    ''' same names.
    ''' </summary>
    Private Sub ChkHolidays_MouseUp(sender As CheckBox, e As System.EventArgs) Handles _
    chkNewYears.MouseUp, chkMLK.MouseUp, chkPresidents.MouseUp, _
    chkMemorial.MouseUp, chkJune.MouseUp, chkInd.MouseUp, chkLabor.MouseUp, _
    chkColumbus.MouseUp, chkVet.MouseUp, chkThanks.MouseUp, chkDayAfter.MouseUp, _
    chkChristmas.MouseUp

        UpdateInsBoolean(oInsProfileID, sender.Name.Replace("chk", ""), sender.Checked)
    End Sub

    ''' <summary>
    ''' Sends an UPDATE built from the column name and value, for example nudNewCust at 3 on profile
    ''' 12 gives UPDATE InsCos Set CustNewParts = 3 WHERE ID = 12. The decimal is turned into text
    ''' by string concatenation. On an error the profile is reloaded, so the controls show the
    ''' stored values again. On success oRbldInsCos is set.
    ''' </summary>
    Private Sub UpdateInsNumeric(oInsID As Short, oCol As String, oValue As Decimal)
        ret = Data.DoCommand("UPDATE InsCos Set " & oCol & " = " & oValue & " WHERE ID = " & oInsID)
        If ret.ErrorFound Then
            MsgBox("Error saving profile setting." & vbCrLf & "Error: " & ret.ErrorInfo)
            FillTarget(oInsID)
        Else
            oRbldInsCos = True
        End If
    End Sub

    ''' <summary>
    ''' Booleans are stored as 1 or 0, so checking chkThanks on profile 12 gives UPDATE InsCos SET
    ''' Thanks = 1 WHERE ID = 12. Error and success are handled as in UpdateInsNumeric.
    ''' </summary>
    Private Sub UpdateInsBoolean(oInsID As Short, oCol As String, oValue As Boolean)
        ret = Data.DoCommand("UPDATE InsCos SET " & oCol & " = " & IIf(oValue, 1, 0) & " WHERE ID = " & oInsID)
        If ret.ErrorFound Then
            MsgBox("Error saving profile setting." & vbCrLf & "Error: " & ret.ErrorInfo)
            FillTarget(oInsID)
        Else
            oRbldInsCos = True
        End If
    End Sub

    ''' <summary>
    ''' Creates a profile with INSERT ... SELECT, copying every listed column from the row whose ID
    ''' comes from oDefaultInsDR. Only Company is replaced, by the chosen name through WSQ. The new
    ''' profile therefore starts with that row's settings, shop, sequence and ProgID. On success the
    ''' lists are reloaded, which moves the insurer into lvwWithProfiles.
    ''' </summary>
    Private Sub BtnAddTarget_Click(sender As System.Object, e As System.EventArgs) Handles btnAddTarget.Click
        Dim oName As String = Nothing
        If lvwNoProfile.SelectedItems.Count <> 1 Then
            MsgBox("Select an insurance company.")
        Else
            Try
                oName = lvwNoProfile.SelectedItems(0).SubItems(1).Text
                If MessageBox.Show("Are you sure you want to add a Target Date profile for " & oName & "?", "obroRa Setup", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    ret = Data.DoCommand("INSERT INTO InsCos([CompanyID],[ShopID],[Company],[Active],[Sequence],[ProgID],[ShowTargetProfile],[ShowInForms],[CustRoundUp],[CustWeekends],[CustHolidays],[TodayCust],[CustNewParts],[CustLKQParts],[CustReconParts],[CustSublet1],[CustSublet2],[CustHours],[NewYears],[MLK],[Presidents],[Memorial],[June],[Ind],[Labor],[Columbus],[Vet],[Thanks],[DayAfter],[Christmas]) SELECT[CompanyID],[ShopID]," & WSQ(oName) & ",[Active],[Sequence],[ProgID],[ShowTargetProfile],[ShowInForms],[CustRoundUp],[CustWeekends],[CustHolidays],[TodayCust],[CustNewParts],[CustLKQParts],[CustReconParts],[CustSublet1],[CustSublet2],[CustHours],[NewYears],[MLK],[Presidents],[Memorial],[June],[Ind],[Labor],[Columbus],[Vet],[Thanks],[DayAfter],[Christmas] FROM InsCos WHERE ID = " & oDefaultInsDR!ID)
                    If ret.ErrorFound Then
                        ' The failing SQL statement is placed on the clipboard before the error
                        ' message appears.
                        My.Computer.Clipboard.SetText(ret.SQLStatement)
                        MsgBox("Error inserting Default ins co")
                    Else
                        LoadInsCos()
                        MessageBox.Show("Insurance company profile for " & oName & " has been added.")
                    End If
                End If
            Catch ex As Exception
                ' The name is declared before the Try, so this message can include it when the
                ' failure came after it was read.
                TextSupport(New ClsEmail With {
                        .Body = "Error inserting new InsCos profile. Ex.message: " & ex.Message})
                MsgBox("Error inserting insurance company profile for " & oName)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes by shop, ProgID 4 and company name, not by row ID, so every row matching those three
    ''' values is removed. A database error is texted to support without a message box. Success
    ''' reloads both lists, so the insurer returns to lvwNoProfile.
    ''' </summary>
    Private Sub BtnRemTarget_Click(sender As System.Object, e As System.EventArgs) Handles btnRemTarget.Click
        If lvwWithProfiles.SelectedItems.Count <> 1 Then
            MsgBox("Select an insurance company.")
        Else
            Dim oName As String = lvwWithProfiles.SelectedItems(0).SubItems(1).Text
            If MessageBox.Show("Are you sure you want to remove the Target Date profile for " & oName & "?", "obroRa Setup", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ret = Data.DoCommand("DELETE InsCos WHERE ShopID = " & oClsShop.ID & " And ProgID = 4 And Company = " & WSQ(oName))
                If ret.ErrorFound Then
                    TextSupport(New ClsEmail With {
                        .Body = "Error deleting insurance company profile for " & WB(oName) & vbCrLf &
                            ret.ErrorInfo})
                Else
                    LoadInsCos()
                End If
            End If
        End If
    End Sub

#End Region

#Region "Restore Defaults"


#End Region

End Class
