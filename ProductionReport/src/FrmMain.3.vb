' Runs the main form's load sequence. The file spec type decides how much gets reloaded, and the
' shop's status and its program licence are checked before data fills the grid. ProcessNew picks
' one of three chains: ProcessShopChange (full), ProcessNewDataLoad (menus, filter, data, display)
' or ProcessNoLoad (filter, data, display). Each chain is a series of Boolean steps that stops at
' the first False. The steps share form-level state such as ActiveReport, oClsShop, oClsShopProg,
' oShopsDT and oClsUserPref, and later steps read what earlier ones set, so their order matters.
' In the full chain, AuthenticateShop runs first, then LoadProgram, then AuthProgram, which reads
' the program's dates to decide on trial or expiry prompts.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False as soon as the chosen chain fails. The grid is hidden first and shown only at
    ''' the very end, so after a failure it stays hidden. After a successful run with a spec, the
    ''' spec type becomes "Current", so the next call takes the lighter ProcessNoLoad path.
    ''' </summary>
    Private Function ProcessNew() As Boolean
        Dim shopChanged As Boolean
        Dim exists As Boolean
        grdMain.Hide()
        ' Counts as a shop change when no shop object is loaded yet or when the installed shop ID
        ' differs from the loaded shop's ID.
        If oClsShop Is Nothing OrElse oInstShopID <> oClsShop.ID Then shopChanged = True
        ' See if application update is needed
        CheckNewOrUpdate.CheckAndUpdate()
        ' Without a file spec, the only possible action is the no-shop dialog. Control then falls
        ' to the link label setup and returns True at the spec check, before the grid is shown
        ' again.
        If oFileSpec Is Nothing Then
            If oClsUserPref.ShopsList.Count = 0 Then
                Using nos As New FrmNoShop : nos.ShowDialog() : End Using
            End If
        Else
            Select Case oFileSpec.Type
                Case "CCC"
                    ' Linear scan of the shops table. Any row with a matching ID sets exists, so
                    ' duplicate rows make no difference.
                    For Each r As DataRow In oShopsDT.Rows
                        If r("ID") = oFileSpec.ShopID Then exists = True
                    Next
                    ' The added row comes from oClsShop's ID, cast to Short, and its name, not
                    ' from the file spec's shop ID.
                    If Not exists Then oShopsDT.Rows.Add(New Object() {CType(oClsShop.ID, Short), oClsShop.ShopName})

                    ' Preferences are seeded only when no shop list is saved yet, so an existing
                    ' list is kept. The "New" case below overwrites it instead.
                    If String.IsNullOrEmpty(oClsUserPref.Shops) Then
                        oClsUserPref.CompanyID = Info.CompanyID
                        oClsUserPref.Shops = CStr(CInt(oFileSpec.ShopID))
                        oClsUserPref.ShopID = oFileSpec.ShopID
                    End If

                    ' A different selected shop, or a changed shop, resets the report to the first
                    ' DisplayDic entry and runs the full chain. Otherwise only the data reload
                    ' runs and the current report is kept.
                    If cbxLocations.SelectedValue <> oFileSpec.ShopID Or shopChanged Then
                        ActiveReport = oClsProd.DisplayDic(0)
                        cbxLocations.SelectedValue = oFileSpec.ShopID
                        If Not ProcessShopChange() Then Return False
                    Else
                        If ActiveReport Is Nothing Then ActiveReport = oClsProd.DisplayDic(0)
                        If Not ProcessNewDataLoad() Then Return False
                    End If
                ' Registers the shop and replaces the preferences with this single shop. It then
                ' returns True at once, skipping the link label, the "Current" reset and the grid
                ' show.
                Case "New"
                    exists = False
                    For Each r As DataRow In oShopsDT.Rows
                        If r("ID") = oFileSpec.ShopID Then exists = True
                    Next
                    If Not exists Then oShopsDT.Rows.Add(New Object() {CType(oClsShop.ID, Short), oClsShop.ShopName})
                    oClsUserPref.CompanyID = Info.CompanyID
                    oClsUserPref.Shops = CStr(CInt(oFileSpec.ShopID))
                    oClsUserPref.ShopID = oFileSpec.ShopID
                    Return True
                ' Unlike "CCC", this case never changes the combo selection. It only compares the
                ' installed shop with the loaded one.
                Case "db"
                    If ActiveReport Is Nothing Then ActiveReport = oClsProd.DisplayDic(0)
                    If shopChanged Then
                        ActiveReport = oClsProd.DisplayDic(0)
                        ' Seeds preferences from the installed shop only when Shops is Nothing. An
                        ' empty string does not match, unlike the IsNullOrEmpty test in the "CCC"
                        ' case. The row is added without the duplicate check used above.
                        If oClsUserPref.Shops Is Nothing Then
                            oClsUserPref.ShopID = oInstShopID
                            oClsUserPref.Shops = CStr(CInt(oInstShopID))
                            oClsUserPref.CompanyID = oClsShop.CompanyID
                            oShopsDT.Rows.Add(New Object() {CType(oClsShop.ID, Short), oClsShop.ShopName})
                        End If
                        If Not ProcessShopChange() Then Return False
                    Else
                        If Not ProcessNewDataLoad() Then Return False
                    End If
                ' The lightest path: the filter, data, display and format steps run against the
                ' already configured shop and report.
                Case "Current"
                    If Not ProcessNoLoad() Then Return False
            End Select
        End If
        llbAddToList.Visible = False
        ' The link text toggles on whether the selected shop is in the user's list, and the link
        ' is visible in both cases. SelectedValue is cast to Short to match the list's element
        ' type.
        If oClsUserPref.ShopsList.Contains(CType(cbxLocations.SelectedValue, Short)) Then
            llbAddToList.Text = "Remove from user's list"
            llbAddToList.Visible = True
        Else
            llbAddToList.Text = "Add shop to user's list"
            llbAddToList.Visible = True
        End If
        If oFileSpec Is Nothing Then Return True
        oFileSpec.Type = "Current"
        ' A vCard is created only for a user with exactly one shop who has not yet sent one.
        If (oClsUserPref.ShopsList.Count = 1) AndAlso (Not oClsUser.VcardSent) Then Email.CreateVCard()
        ' Focus moves to the combo and then to the search box, so the search box ends up focused.
        cbxLocations.Focus()
        tbxSearch.Focus()

        ' Missing phases are shown before the grid reappears.
        If oMissingPhases.Count > 0 Then ShowMissingPhases(oMissingPhases)

        grdMain.Show()
        Return True
    End Function

    ''' <summary>
    ''' Full reload for a newly selected shop. The step order is fixed because each step reads state
    ''' the earlier ones set. The "select another location" hint appears only when the shops table
    ''' has more than one row to choose from.
    ''' </summary>
    Private Function ProcessShopChange() As Boolean
        ' Authenticate the shop
        If Not AuthenticateShop() Then
            If oShopsDT.Rows.Count > 1 Then MsgBox("Please select another location to continue")
            Return False
        End If
        ' Force a check of RO Data when changing shops
        S.LastRODataCheck = Nothing
        'Load program and authenticate
        If Not LoadProgram() Then Return False
        ' Must follow LoadProgram, because it reads the oClsShopProg instance created there.
        If Not AuthProgram() Then Return False
        ' Load shop's data tracker
        If Not LoadTracker() Then Return False
        ' Load sublet settings/data - used if Sublet Dept needs special load up and down or need setting up
        If Not LoadSubletSettings() Then Return False
        ' Runs after the tracker and sublet settings and before the column renaming and setup that
        ' follow.
        If Not LoadInsRow() Then Return False
        ' Renames columns
        If Not RenameColumns() Then Return False
        ' Configures columns - visibility, htich, col width, cell formatting
        If Not SetColumns() Then Return False
        ' Grid fonts are applied after the column configuration.
        If Not SetGrdFonts() Then Return False
        ' Setup menus based on active report
        If Not SetMenus() Then Return False
        ' Build filter based on active report
        If Not BuildFilter(ActiveReport) Then Return False
        'Get/update work order data
        If Not UpdateROData() Then Return False
        ' build sublet menu
        If Not LoadSubletMenu() Then Return False
        ' display report - fills gridview
        If Not RunDisplay() Then Return False
        ' Post process to setup colors, etc
        If Not FormatRows() Then Return False
        ' Button display is adjusted only after the rows are formatted. It has no Boolean result
        ' to check.
        CheckButtonDisplay()
        Return True
    End Function

    ''' <summary>
    ''' A subset of ProcessShopChange for the same shop. It skips authentication, the program load,
    ''' the tracker, sublet settings, LoadInsRow and all column setup, reusing whatever those left
    ''' in place.
    ''' </summary>
    Private Function ProcessNewDataLoad() As Boolean
        ' Setup menus based on active report
        If Not SetMenus() Then Return False
        ' Build filter based on active report
        If Not BuildFilter(ActiveReport) Then Return False
        'Get new work order data
        If Not UpdateROData() Then Return False
        ' build sublet menu
        If Not LoadSubletMenu() Then Return False
        ' display report - fills gridview
        If Not RunDisplay() Then Return False
        ' Post process to setup colors, etc
        If Not FormatRows() Then Return False
        ' Same closing step as the full chain, so the buttons reflect the freshly displayed data.
        CheckButtonDisplay()
        Return True
    End Function

    ''' <summary>
    ''' The shortest chain. It does not rebuild menus and does not call CheckButtonDisplay.
    ''' </summary>
    Private Function ProcessNoLoad() As Boolean
        ' Build filter based on active report
        If Not BuildFilter(ActiveReport) Then Return False
        ' Refreshes the work order data before the sublet menu and display steps run.
        If Not UpdateROData() Then Return False
        ' build sublet menu
        If Not LoadSubletMenu() Then Return False
        ' display report - fills gridview
        If Not RunDisplay() Then Return False
        ' Post process to setup colors, etc
        If Not FormatRows() Then Return False
        ' Reached only when every step returned True.
        Return True
    End Function


    ''' <summary>
    ''' Reloads the active report by its own ID from DisplayDic so the report object reflects the
    ''' changed options. It then redoes the tracker, sublet and column setup. It does not call
    ''' UpdateROData, LoadSubletMenu, SetMenus or CheckButtonDisplay.
    ''' </summary>
    Private Function ProcessOptionsChange() As Boolean
        ' RepID is converted to Byte, the key type this code uses for DisplayDic.
        Dim id As Byte = ActiveReport.RepID
        ActiveReport = oClsProd.DisplayDic(id)
        ' Load shop's data tracker
        If Not LoadTracker() Then Return False
        ' Load sublet settings/data - used if Sublet Dept needs special load up and down or need setting up
        If Not LoadSubletSettings() Then Return False
        ' Renames columns
        If Not RenameColumns() Then Return False
        ' Configures columns - visibility, htich, col width, cell formatting
        If Not SetColumns() Then Return False
        ' Build filter based on active report
        If Not BuildFilter(ActiveReport) Then Return False
        ' Here fonts follow BuildFilter, whereas in ProcessShopChange they come before SetMenus.
        ' Both place fonts after the column setup.
        If Not SetGrdFonts() Then Return False
        ' display report - fills gridview
        If Not RunDisplay() Then Return False
        ' Post process to setup colors, etc
        If Not FormatRows() Then Return False
        Return True
    End Function

    ''' <summary>
    ''' A date change runs the same filter, data, display and format chain as ProcessNoLoad.
    ''' </summary>
    Private Function ProcessDateChanges() As Boolean
        Return ProcessNoLoad()
    End Function

    ''' <summary>
    ''' Maps StatusID to a decision. Statuses 1, 3 and 8 pass. Statuses 2, 5 and 7 show a message
    ''' and fail. Status 4 goes to prospect verification. Any other value, for example 6, reports an
    ''' unknown status and fails. Any exception is sent to support and also fails.
    ''' </summary>
    Private Function AuthenticateShop() As Boolean
        Try
            AddStatus("Authenticate")
            Dim statusID = oClsShop.StatusID
            If statusID = 1 OrElse statusID = 3 Then Return True
            If statusID = 2 OrElse statusID = 5 Then
                ShowShopStatusMessage("This shop is tagged as inactive.", "Inactive Shop")
                Return False
            End If
            If statusID = 4 Then Return HandleProspectShop()
            If statusID = 7 Then
                ShowShopStatusMessage("This shop has been put on hold for payment issues.", "Payment Hold")
                Return False
            End If
            If statusID = 8 Then Return True
            ShowShopStatusMessage($"Unknown shop status: {oClsShop.StatusID}.", "Unknown Status")
            Return False
        Catch ex As Exception
            LogAuthenticationError(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A Cancel result blocks the load. Any other dialog result marks the shop as status 3 and
    ''' active, with today's start date, so later runs pass AuthenticateShop directly. The command's
    ''' result goes into ret and is not inspected here.
    ''' </summary>
    Private Function HandleProspectShop() As Boolean
        Using dlg As New FrmShop
            If dlg.ShowDialog() = DialogResult.Cancel Then
                ShowShopStatusMessage("This shop was not verified.", "Verify Shop")
                Return False
            End If
            ret = Data.DoCommand($"UPDATE Shops SET StatusID = 3, Active = 1, StartDate = {WQ(Today)} WHERE ID = {oClsShop.ID}")
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Appends a sentence with the support contact to the given message and shows it as an
    ''' exclamation box with the given title.
    ''' </summary>
    Private Sub ShowShopStatusMessage(message As String, title As String)
        Dim fullMessage = $"{message} Please contact support to resolve this at (555) 555-0100."
        MessageBox.Show(fullMessage, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Sends the exception message and stack trace to support. Nothing is shown to the user here.
    ''' </summary>
    Private Sub LogAuthenticationError(ex As Exception)
        Email.TextSupport(New ClsEmail With
            {.Body = $"LoadAllShop Error at authenticate shop{vbCrLf}Message: {ex.Message}{vbCrLf}StackTrace: {ex.StackTrace}"})
    End Sub

    ' Start Program and check if trial or has expired
    Private Function LoadProgram() As Boolean
        ' Records the step, then lets pending UI messages run before the program object is built.
        oTest.Add("Load program and authenticate")
        Application.DoEvents()
        Try
            oClsShopProg = New ClsShopProg
            If oClsShopProg Is Nothing Then
                Email.TextSupport(New ClsEmail With {.Body = "Loading the program returned nothing"})
                MsgBox("There appears to be an error loading the program. A message has been sent to support to resolve this issue.")
                Return False
            End If
        Catch ex As Exception
            ' Any exception during construction is reported through SendExError and stops the
            ' chain.
            SendExError("Load progam", ex, True, False, Nothing)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Records usage first, then branches on the program's state. An inactive program shows a
    ''' message and closes the form. Active with no start date starts a trial. With start and signup
    ''' dates, a paid expiry date is checked. With a start date but no signup date, a trial expiry
    ''' date is checked. A missing expiry date passes in both cases.
    ''' </summary>
    Private Function AuthProgram() As Boolean
        Dim sp As ClsShopProg = oClsShopProg
        UpdateProgramUsage()
        If sp.Active Then
            If IsDate(sp.oStartDate) Then
                If IsDate(sp.oSignUpDate) Then
                    ' Check if expiration date exists.
                    ' Below ShopPrograms fields will be set manually from backend. Please don't set.
                    If IsDate(sp.ExpireDate) Then Return VerifyExpireSignedUp()
                    Return True
                Else
                    ' Check if expiration date exists (trial expire date may not have been entered yet)
                    If IsDate(sp.ExpireDate) Then Return VerifyExpireTrial()
                    Return True
                End If
            Else
                HandleNewTrialProgram()
                Return True
            End If
        Else
            ' After the message is dismissed, the form is closed from inside the Using block.
            Using sm As New obroRaMsg("Inactive Shop", $"This program has been listed as inactive.{Nl}Please contack support at (555) 555-0100 to resolve this issue.", Nothing, Nothing, "OK", "")
                sm.ShowDialog()
                Close()
            End Using
            sp = Nothing
        End If
    End Function

    ''' <summary>
    ''' Sets StartDate to now and ExpireDate to 30 days after today, so a trial started on day D
    ''' expires on day D+30. AuthProgram ignores the returned value.
    ''' </summary>
    Private Function HandleNewTrialProgram() As Boolean
        Dim msg = $"Your 30 day trial begins today!{Nl}Any questions or issues, feel free to call support at (555) 555-0100."
        Using sm As New obroRaMsg("Program Trial Start", msg, Nothing, Nothing, "OK", "")
            sm.ShowDialog()
        End Using
        oClsShopProg.StartDate = Now
        oClsShopProg.ExpireDate = DateAdd(DateInterval.Day, 30, Today)
        Return True
    End Function

    ''' <summary>
    ''' days is the expiry date minus today, counted in day boundaries. 0 means the program expires
    ''' today, positive means a future date, negative means it has already expired. For example, an
    ''' expiry three days ahead gives 3, which shows the warning prompt and returns True whatever
    ''' the user picks.
    ''' </summary>
    Private Function VerifyExpireSignedUp() As Boolean
        If Not IsDate(oClsShopProg.oExpireDate) Then Return True
        ' DateDiff counts calendar-day boundaries from Today, so the time of day in the expiry
        ' value does not change the result.
        Dim days As Integer? = CInt(DateDiff(DateInterval.Day, Today, oClsShopProg.oExpireDate))
        Dim msg As String
        Select Case days
            Case 0
                msg = $"This program will expire at the end of today. You are currently being billed through email, however, this service has been discontinued.{Nl}"
                msg &= $"To continue service after this expiration date, you will need to sign up for a subscription. Select 'Yes' and it will direct you to the secure obroRa Technologies Signup page.{Nl}"
                msg &= $"Please contact obroRa support at (555) 555-0100 to resolve any other issues.{Nl}Continue to the signup page?"
                Using sm As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "ynot", "")
                    If sm.ShowDialog = DialogResult.Yes Then
                        If ProcessSignup(False) Then Return True
                    Else
                        msg = "This message will appear each time you start the program"
                        Using s As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "OK", "")
                            s.ShowDialog()
                        End Using
                    End If
                    Return True
                End Using
            ' A future expiry always lets the program continue. The signup result is not checked.
            Case > 0
                msg = $"This program will expire on {WB(oClsShopProg.ExpireDate.Value.ToString("d"))}. You are currently being billed through email, however, this service has been discontinued.{Nl}"
                msg &= "To continue service after this expiration date, you will need to sign up for a subscription. Select 'Yes' whenever this message is displayed and" &
                    $" it will direct you to the secure obroRa Technologies signup page.{Nl}Please contact obroRa support at (555) 555-0100 to resolve any other issues.{Nl}" &
                    "Continue to the signup page?"
                Using sm As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "ynot", "")
                    If sm.ShowDialog = DialogResult.Yes Then ProcessSignup(False)
                    Return True
                End Using
            ' Once expired, the program continues only if the user picks Yes and the signup
            ' succeeds. Every other outcome closes the form.
            Case < 0
                msg = $"This program expired on {WB(oClsShopProg.ExpireDate.Value.ToString("d"))}.{Nl}"
                msg &= $"To continue service, you will need to sign up for a subscription. Select 'Yes' and it will direct you to the secure obroRa Technologies signup page.{Nl}" &
                    $"Please contact obroRa support at (555) 555-0100 to resolve any other issues.{Nl}" &
                    "Continue to the signup page?"
                Using sm As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "ynot", "")
                    If sm.ShowDialog = DialogResult.Yes Then
                        If ProcessSignup(False) Then Return True
                        Close()
                    Else
                        msg = "Please contact obroRa support at (555) 555-0100 to resolve any issues."
                        Using s As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "OK", "")
                            s.ShowDialog()
                            Close()
                        End Using
                    End If
                End Using
        End Select
    End Function

    ''' <summary>
    ''' More than 7 days left passes silently. Between 1 and 7 days shows the remaining count, so an
    ''' expiry 5 days away reads "expire in 5 days". The 0-day and expired cases behave like the
    ''' signed-up checks.
    ''' </summary>
    Private Function VerifyExpireTrial() As Boolean
        Dim days As Integer? = CInt(DateDiff(DateInterval.Day, Today, oClsShopProg.oExpireDate))
        Dim msg As String
        If Not IsDate(oClsShopProg.oExpireDate) Then Return True
        Select Case days
            ' Select Case takes the first matching case, so this test must come before "Case > 0".
            ' Otherwise 8 or more days would also trigger the warning.
            Case > 7
                Return True
            Case 0
                msg = "This trial period will expire at the end of today." & vbCrLf &
                    $"To continue service after this expiration date, you will need to sign up for a subscription. Select 'Yes' and it will direct you to the secure obroRa Technologies Signup page.{Nl}" &
                    $"Please contact obroRa support at (555) 555-0100 to resolve any other issues.{Nl}Continue to the signup page?"
                Using sm As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "ynot", "")
                    If sm.ShowDialog = DialogResult.Yes Then
                        If ProcessSignup(False) Then Return True
                    Else
                        msg = $"This message will appear each time you start the program.{Nl}Contact support at (555) 555-0100 if you would like an extension."
                        Using s As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "OK", "")
                            s.ShowDialog()
                        End Using
                    End If
                    Return True
                End Using
            Case > 0
                msg = $"This trial period will expire in {days} days on {WB(oClsShopProg.ExpireDate.Value.ToString("d"))}.{Nl}"
                msg &= "To continue service after this expiration date, you will need to sign up for a subscription. Select 'Yes' whenever this message is displayed and" &
                    $" it will direct you to the secure obroRa Technologies signup page.{Nl}Please contact obroRa support at (555) 555-0100 to resolve any other issues.{Nl}" &
                    "Continue to the signup page?"
                Using sm As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "ynot", "")
                    If sm.ShowDialog = DialogResult.Yes Then
                        ProcessSignup(False)
                    Else
                        msg = $"This message will appear each time you start the program.{Nl}Contact support at (555) 555-0100 if you would like an extension."
                        Using s As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "OK", "")
                            s.ShowDialog()
                        End Using
                    End If
                    Return True
                End Using
            ' An expired trial keeps the form open only when signup succeeds. Otherwise the form
            ' is closed.
            Case < 0
                msg = $"The trial period expired on {WB(oClsShopProg.ExpireDate.Value.ToString("d"))}.{Nl}"
                msg &= $"To continue service, you will need to sign up for a subscription. Select 'Yes' and it will direct you to the secure obroRa Technologies signup page.{Nl}" &
                    $"Please contact obroRa support at (555) 555-0100 to resolve any other issues.{Nl}Continue to the signup page?"
                Using sm As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "ynot", "")
                    If sm.ShowDialog = DialogResult.Yes Then
                        If ProcessSignup(False) Then Return True
                        Close()
                    Else
                        msg = "Please contact obroRa support at (555) 555-0100 to resolve any issues or if you need a trial extension."
                        Using s As New obroRaMsg("Program Expiration", msg, Nothing, Nothing, "OK", "")
                            s.ShowDialog()
                            Close()
                        End Using
                    End If
                End Using
        End Select
    End Function

    ''' <summary>
    ''' Skipped on the development CPU, for users with more than one shop and for admins, so only
    ''' ordinary single-shop startups are counted. Otherwise it adds one to StartUps and stores
    ''' today's date and the running version.
    ''' </summary>
    Private Sub UpdateProgramUsage()
        Try
            If S.DevCPU = True Or oClsUserPref.ShopsList.Count > 1 Or S.IsAdmin = True Then Return
            ret = Data.DoCommand($"UPDATE ShopPrograms SET StartUps += 1, LastAccessDate = {WQ(Today)}, Version = {WQ(S.Ver)} WHERE ID = {oClsShopProg.ID}")
        Catch ex As Exception
            ' Errors are reported but not rethrown, so AuthProgram goes on to its licence checks
            ' even if the usage update fails.
            SendExError("UpdateProgramUsage", ex, True, False, Nothing)
        End Try
    End Sub

End Class
