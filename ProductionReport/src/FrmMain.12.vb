' Part of the main form: it handles the search box, the user's shop list, support e-mail notices,
' a screenshot sender, an update check and two builders for row-filter text. The search box routes
' Enter to either an RO lookup in Crab.oDt or a shop lookup in oShopsDT. The shop-list link edits
' the same Crab.oClsUserPref.ShopsList that is then flattened into its Shops string. Failures are
' reported by filling a ClsEmail body and passing it to Email.TextSupport. The builders collect
' expression fragments for DataTable.Select/RowFilter and keep a parallel list of display lines
' describing them.
Imports System.IO
Imports VELTELIX.Pdf
Imports VELTELIX.WebBrowser
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Web

Imports VELTELIX.WebBrowser.DOM
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports VELTELIX.WebEngine
Imports VELTELIX.Base


Imports System.Runtime.InteropServices

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stored as Byte with no members for 0 or 6, so casting either of those values yields an
    ''' unnamed ShopStatus.
    ''' </summary>
    Public Enum ShopStatus As Byte
        Active = 1
        Inactive = 2
        Trial = 3
        Prospect = 4
        ShutOff = 5
        PaymentHold = 7
        Other = 8
    End Enum
    ''' <summary>
    ''' Late-bound on an Object argument, so it needs a String at run time. It strips spaces,
    ''' periods, apostrophes, slashes, pipes and asterisks, then lowercases: "St. John's / A*B"
    ''' becomes "stjohnsab".
    ''' </summary>
    Private Function CleanString(ByVal oString As Object) As String
        oString = oString.Replace(" "c, "")
        oString = oString.Replace(".", "")
        oString = oString.Replace("'", "")
        oString = oString.Replace("/", "")
        oString = oString.Replace("|", "")
        oString = oString.Replace("*", "")
        oString = oString.ToLower
        Return oString.tolower
    End Function
    ''' <summary>
    ''' Sends support a one-line text of the form "Error in {methodName}: {message}", without the
    ''' stack trace.
    ''' </summary>
    Private Sub LogExError(methodName As String, ex As Exception)
        Dim oEmail As New ClsEmail
        oEmail.Body = $"Error in {methodName}: {ex.Message}"
        Email.TextSupport(oEmail)
    End Sub

    ''' <summary>
    ''' The RO number is interpolated as a numeric literal into the Select expression. Exactly one
    ''' match returns that row; zero matches notify support and the user and return Nothing; several
    ''' matches notify both and fall out of the Select Case, which also returns Nothing.
    ''' </summary>
    Private Function GetDRFromROno(ByVal oRO As Long) As DataRow
        Dim dRows As DataRow()
        dRows = Crab.oDt.Select($"[RO Number] = {oRO}")
        Select Case dRows.Count
            Case 0
                Dim oEmail As ClsEmail
                oEmail = New ClsEmail With {.Body = "GetDRFromROno - Data row not found"}
                Email.TextSupport(oEmail)
                MsgBox("Data row not found. Contact support at (555) 010-0199")
                Return Nothing
            Case 1
                Return dRows(0)
            Case Else
                Dim oEmail As ClsEmail
                oEmail = New ClsEmail With {.Body = "GetDRFromROno - Multiple Data rows found"}
                Email.TextSupport(oEmail)
                MsgBox("Mulitple data rows found. Contact support at (555) 010-0199")
        End Select
    End Function
    ''' <summary>
    ''' Reacts only to the left button, opening the group page in the default browser through
    ''' Process.Start.
    ''' </summary>
    Private Sub BtnTips_MouseUp(sender As Object, e As MouseEventArgs) Handles btnFacebook.MouseUp
        Dim sURL As String
        If e.Button = MouseButtons.Left Then

            sURL = "https://www.facebook.com/groups/000000000000000/"
            Process.Start(sURL)

        End If
    End Sub

    ''' <summary>
    ''' Returns False straight away for installs that are not network-deployed, because
    ''' CurrentDeployment is only available for network-deployed apps.
    ''' </summary>
    Private Function CheckIfUpgradeAvail() As Boolean
        If Not System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            Return False
        End If

        Dim updateCheckInfo As System.Deployment.Application.UpdateCheckInfo = Nothing
        Dim currentDeploy As System.Deployment.Application.ApplicationDeployment = System.Deployment.Application.ApplicationDeployment.CurrentDeployment
        Try
            ' CheckForDetailedUpdate queries the deployment location, so it can throw when that
            ' location cannot be reached; the Catch reports to support and the function then
            ' returns its default of False.
            updateCheckInfo = currentDeploy.CheckForDetailedUpdate()
            If updateCheckInfo.UpdateAvailable = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Dim oEmail As New ClsEmail
            oEmail.Body = "Error checking if upgrade available" & vbNewLine & ex.Message
            Email.TextSupport(oEmail)
        End Try

    End Function
    Private Sub SendScreenShot()
        ' Capture the screen.
        ' Create the bitmap to be copied and copy screen area.

        Dim hDesktop = GetDC(IntPtr.Zero)
        ' HORZRES/VERTRES report the DPI-scaled size, while DESKTOPHORZRES/DESKTOPVERTRES report
        ' physical pixels; the bitmap uses the physical values so a scaled display is captured at
        ' full resolution.
        Dim screenWidth = GetDeviceCaps(hDesktop, HORZRES)
        Dim screenHeight = GetDeviceCaps(hDesktop, VERTRES)
        Dim trueScreenWidth = GetDeviceCaps(hDesktop, DESKTOPHORZRES)
        Dim trueScreenHeight = GetDeviceCaps(hDesktop, DESKTOPVERTRES)
        ReleaseDC(IntPtr.Zero, hDesktop)
        Dim bm As New Bitmap(trueScreenWidth, trueScreenHeight, System.Drawing.Imaging.PixelFormat.Format32bppArgb)
        Dim sz As New Size(trueScreenWidth, trueScreenHeight)
        Dim gr As Graphics = Graphics.FromImage(bm)
        ' Copying starts at the virtual screen's origin, which can be negative when a monitor sits
        ' left of or above the primary one.
        gr.CopyFromScreen(SystemInformation.VirtualScreen.X,
                                     SystemInformation.VirtualScreen.Y,
                                     0,
                                     0,
                                     sz,
                                     CopyPixelOperation.SourceCopy)


        ' Always writes to the same file name, so each capture replaces the previous one.
        bm.Save(Path.Combine(S.UserDocPath, "screenshot.png"), ImageFormat.Png)


        gr.Dispose()
        bm.Dispose()

        Dim l_sAttList As List(Of String)
        l_sAttList = New List(Of String)
        l_sAttList.Add(Path.Combine(S.UserDocPath, "screenshot.png"))

        Dim sBody = "Screen shot"
        Dim oEmail As New ClsEmail
        oEmail.Body = sBody
        oEmail.AttList = l_sAttList
        ' The confirmation dialog appears only when TextFromUser reports success; a failed send
        ' shows nothing here.
        If Email.TextFromUser(oEmail) = True Then
            Dim dlg = New DlgMini("Message sent successfully", 3000, True)
            dlg.lblText.Refresh()
            dlg.ShowDialog()
            dlg.Dispose()
        End If

        oClsEmail = Nothing

    End Sub

    ''' <summary>
    ''' The link text doubles as the mode flag, so changing either caption string breaks the toggle.
    ''' </summary>
    Private Sub LlbDefault_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llbAddToList.LinkClicked
        If llbAddToList.Text = "Add shop to user's list" Then
            Crab.oClsUserPref.ShopsList.Add(CShort(cbxLocations.SelectedValue))
            MsgBox("Shop has been added to user's list")
            llbAddToList.Text = "Remove from user's list"
        Else
            ' Removing a shop also empties the loaded RO table and clears the preferred ShopID if
            ' it was the selected shop.
            Crab.oClsUserPref.ShopsList.Remove(CShort(cbxLocations.SelectedValue))
            Crab.oDt.Rows.Clear()
            If Crab.oClsUserPref.ShopID = cbxLocations.SelectedValue Then Crab.oClsUserPref.ShopID = Nothing

            For Each row As DataRow In oShopsDT.Rows
                If row("ID") = cbxLocations.SelectedValue Then
                    ' Exit For is required: removing a row while For Each is still enumerating the
                    ' same collection would throw on the next iteration.
                    oShopsDT.Rows.Remove(row)
                    Exit For
                End If
            Next
            cbxLocations.SelectedValue = -1
            MsgBox("Shop will no longer be displayed")
            llbAddToList.Text = "Add shop to user's list"
        End If
        ' Keeps the comma-joined Shops string in step with the list, for example {12, 40} becomes
        ' "12,40", and an empty list stores Nothing rather than "".
        If Crab.oClsUserPref.ShopsList.Count = 0 Then
            Crab.oClsUserPref.Shops = Nothing
        Else
            Crab.oClsUserPref.Shops = String.Join(",", Crab.oClsUserPref.ShopsList.ToArray)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Shows the collected Crab.oTest entries one per line, then empties the list so the next
        ' click shows only new entries.
        MsgBox(String.Join(vbNewLine, Crab.oTest.ToArray))
        Crab.oTest.Clear()

    End Sub
    Private Sub tbxSearch_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles tbxSearch.PreviewKeyDown
        If S.IsAdmin Then
            ' The Ctrl+Enter test must come before the plain Enter test, or admins could never
            ' reach SearchShops.
            If e.KeyCode = Keys.Enter AndAlso e.Control Then
                SearchShops()
            ElseIf e.KeyCode = Keys.Enter Then
                SearchRO()
            End If
        Else
            If e.KeyCode = Keys.Enter Then
                SearchRO()
            End If
        End If
    End Sub
    Private Sub SearchRO()
        Dim iRow As Short
        Dim lRONo As Long
        ' The leading asterisk turns the LIKE into a suffix match on the RO column, so typing
        ' "123" can match both "A123" and "B0123".
        Dim drFound = Crab.oDt.Select("RO like " & WSQ("*" & tbxSearch.Text))
        Select Case drFound.Length
            ' With several matches the user picks one in frmMultiROs; cancelling that dialog
            ' abandons the search and leaves the typed text in place.
            Case > 1
                Dim l_oList = New List(Of ClsRO.ROAndAlias)
                For iItem As Integer = 0 To drFound.Length - 1
                    l_oList.Add(New ClsRO.ROAndAlias With {.RONumber = CLng(drFound(iItem)("RO Number")), .RO = CStr(drFound(iItem)("RO"))})
                Next
                Using frm = New frmMultiROs(l_oList)
                    If frm.ShowDialog = DialogResult.OK Then
                        lRONo = CLng(frm.oRO)
                    Else
                        Exit Sub
                    End If
                End Using

            Case 1
                iRow = CShort(Crab.oDt.Rows.IndexOf(drFound(0)))
                lRONo = CLng(drFound(0)("RO Number"))

            Case Else
                MessageBox.Show("Value not found")
                tbxSearch.Text = String.Empty
                tbxSearch.Focus()
                Exit Sub
        End Select

        ' Opens the chosen RO modally, then clears the box and makes btnSearch the accept button
        ' again.
        Using frm = New FrmRO(lRONo, Nothing)
            frm.ShowDialog()
            tbxSearch.Text = String.Empty
            Me.AcceptButton = btnSearch
        End Using
    End Sub
    Private Sub SearchShops()
        Dim exist As Boolean
        ' The range check runs before any CShort so values such as 40000 cannot overflow; input
        ' failing it does nothing and leaves the text in the box.
        If IsNumeric(tbxSearch.Text) AndAlso CDbl(tbxSearch.Text) >= Short.MinValue AndAlso CDbl(tbxSearch.Text) <= Short.MaxValue Then
            For iRow As Integer = 0 To oShopsDT.Rows.Count - 1
                If oShopsDT.Rows(iRow).Item("ID") = CShort(tbxSearch.Text) Then
                    exist = True
                End If
            Next

            ' A shop already in oShopsDT is selected directly; otherwise its name is looked up in
            ' the database and the shop is appended to oShopsDT before it is selected. Both paths
            ' reset Crab.oFileSpec and set Crab.oInstShopID before ProcessNew runs.
            If exist Then
                cbxLocations.SelectedValue = CShort(tbxSearch.Text)
                Crab.oFileSpec = Nothing
                Crab.oInstShopID = CShort(tbxSearch.Text)

                ProcessNew()
            Else
                If IsNumeric(CShort(tbxSearch.Text)) Then
                    ret = Data.GetSingleValue("SELECT ShopName FROM Shops WHERE ID = " & CShort(tbxSearch.Text))
                    If ret.IsNothing Then
                        MsgBox("Nothing found in database")
                    Else
                        oShopsDT.Rows.Add(CShort(tbxSearch.Text), ret.Ret)
                        cbxLocations.SelectedValue = CShort(tbxSearch.Text)
                        Crab.oFileSpec = Nothing
                        Crab.oInstShopID = CShort(tbxSearch.Text)
                        ProcessNew()

                    End If
                Else
                    MsgBox("ID not found")
                End If

            End If
            tbxSearch.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Pairs a display format string with a cell alignment for a DataGridView column.
    ''' </summary>
    Private Class ColumnConfig
        Public Property Format As String
        Public Property Alignment As DataGridViewContentAlignment

        Public Sub New(format As String, alignment As DataGridViewContentAlignment)
            Me.Format = format
            Me.Alignment = alignment
        End Sub
    End Class

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

    End Sub

    Private Enum LogicalOperator
        AndOperator
        OrOperator
    End Enum

    ''' <summary>
    ''' Joins fragments with no parentheses, so DataTable precedence applies: adding "A=1", then
    ''' "B=2" with Or, then "C=3" gives "A=1 Or B=2 And C=3", which evaluates as A=1 Or (B=2 And
    ''' C=3).
    ''' </summary>
    Private Class FilterBuilder
        Private ReadOnly _filters As New List(Of String)
        Private ReadOnly _displayList As New List(Of String)

        Public Sub New()
            _displayList.Add("Filter Details:")
            _displayList.Add("")
        End Sub

        ''' <summary>
        ''' Empty fragments are ignored, and the operator is dropped for the first fragment so the
        ''' expression never begins with And/Or.
        ''' </summary>
        Public Sub AddFilter(filter As String, Optional logicalOp As LogicalOperator = LogicalOperator.AndOperator)
            If String.IsNullOrEmpty(filter) Then Exit Sub

            If _filters.Count > 0 Then
                Dim op As String = If(logicalOp = LogicalOperator.OrOperator, " Or ", " And ")
                _filters.Add($"{op}{filter}")
            Else
                _filters.Add(filter)
            End If
        End Sub

        Public Sub AddDisplayItem(item As String)
            _displayList.Add(item)
        End Sub

        Public Function GetCombinedFilter() As String
            Return String.Join("", _filters)
        End Function

        ''' <summary>
        ''' Returns the builder's own list rather than a copy, so caller edits change later results.
        ''' </summary>
        Public Function GetDisplayList() As List(Of String)
            Return _displayList
        End Function

    End Class

    ''' <summary>
    ''' Holds a filter fragment together with the operator that should join it to the ones before
    ''' it.
    ''' </summary>
    Private Structure FilterInfo
        Public ReadOnly FilterText As String
        Public ReadOnly LogicalOperator As LogicalOperator

        Public Sub New(filterText As String, logicalOp As LogicalOperator)
            Me.FilterText = filterText
            Me.LogicalOperator = logicalOp
        End Sub
    End Structure
    Private Class ModernFilterBuilder
        Private ReadOnly _filters As New List(Of String)
        Private ReadOnly _displayList As New List(Of String)

        Public Sub New()
            _displayList.AddRange(New String() {"Filter Details:", ""})
        End Sub

        ''' <summary>
        ''' Adds its clause with no And/Or prefix, so it expects to be the first filter added.
        ''' </summary>
        Public Sub AddPhaseFilter(phaseList As String)
            If String.IsNullOrEmpty(phaseList) Then
                AddDisplaySection("No phases listed")
                Return
            End If

            _displayList.Add($"{vbTab}Phases Included:")
            ' Blank entries are dropped and the rest trimmed: "Paint, Body,,Detail" yields Paint,
            ' Body and Detail, each passed through WQ inside one In(...) clause.
            Dim phases = phaseList.Split(","c).Where(Function(p) Not String.IsNullOrWhiteSpace(p)).Select(Function(p) p.Trim()).ToList()

            ' Add each phase to display with proper indentation
            For Each phase As String In phases
                _displayList.Add($"{vbTab}{vbTab}{phase}")
            Next

            ' Add to LINQ filter
            If phases.Any Then
                Dim phaseFilterList = String.Join(",", phases.Select(Function(p) WQ(p)))
                Dim phasefilter = $"([Current Phase] In({phaseFilterList}))"
                _filters.Add(phasefilter)
            End If
            _displayList.Add("")
        End Sub

        ''' <summary>
        ''' The display shows the fragment after any leading Or/And has been removed, so the joining
        ''' operator is not listed.
        ''' </summary>
        Public Sub AddCustomFilter(Filter As String, FilterType As String)
            If String.IsNullOrEmpty(Filter) Then
                AddDisplaySection($"No {FilterType.ToLower}")
                Return
            End If

            Dim l_data = ProcessFilter(Filter)
            CombineFilter(l_data.filter, l_data.isOr)

            _displayList.AddRange({
                $"{vbTab}{FilterType}:",
                $"{vbTab}{vbTab}{l_data.filter}",
                ""
            })
        End Sub

        ''' <summary>
        ''' Matching is case-insensitive, but the substring is cut from the trimmed original, so "
        ''' or [Shop]=5" returns ("[Shop]=5", True) with its case kept. A fragment with neither
        ''' prefix defaults to And.
        ''' </summary>
        Private Function ProcessFilter(filter As String) As (filter As String, isOr As Boolean)
            Dim upperFilter = filter.Trim().ToUpper
            If upperFilter.StartsWith("OR ") Then
                Return (filter.Trim.Substring(3), True)
            ElseIf upperFilter.StartsWith("AND ") Then
                Return (filter.Trim.Substring(4), False)
            Else
                Return (filter.Trim, False)
            End If
        End Function

        ''' <summary>
        ''' Like FilterBuilder.AddFilter, the first fragment gets no operator, and later ones are
        ''' joined without parentheses.
        ''' </summary>
        Private Sub CombineFilter(filter As String, useOr As Boolean)
            If _filters.Any Then
                Dim comparison = If(useOr, " Or ", " And ")
                _filters.Add($"{comparison}{filter}")
            Else
                _filters.Add(filter)
            End If
        End Sub

        Private Sub AddDisplaySection(text As String)
            _displayList.AddRange({$"{vbTab}{text}", ""})
        End Sub

        Public Function GetCombinedFilter() As String
            Return String.Join("", _filters)
        End Function

        Public Function GetDisplayList() As List(Of String)
            Return _displayList
        End Function
    End Class
End Class
