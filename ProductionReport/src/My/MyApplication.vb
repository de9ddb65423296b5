' Runs the application's startup sequence and decides whether the main program may open. The
' Startup handler shows a splash form, records whether Shift is held, and then runs
' RunStartUpProcesses. That function works through the registry and session objects, page
' settings, a connectivity check, database-held host options and two SMTP clients, program info,
' admin detection, user identification, preferences, version checks, the agreement and the
' pre-shop screen, updating the splash label at each step. Later steps read values set by earlier
' ones, so the order matters. The DialogResult it returns decides how the handler cancels startup.
' Two helpers read a location from an exported report file and test connectivity by ping with an
' HTTP fallback.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.Win32

Namespace My
Partial Class MyApplication

	''' <summary>
	''' Captured once at launch; RunStartUpProcesses later uses it to toggle between admin and user
	''' mode.
	''' </summary>
	Dim oShiftDown As Boolean
	Dim oLast As String
	''' <summary>
	''' Set to True only when the registry holds no numeric user ID.
	''' </summary>
	Dim oNewWS As Boolean = False
	''' <summary>
	''' Holds the last location string built by GetShopFromExport.
	''' </summary>
	Dim oLocation As String
	''' <summary>
	''' Ignore and Abort cancel startup silently and exit before the splash form is disposed. No and
	''' Cancel also cancel, but first call UserCancelled or SystemCancelled and then fall through to
	''' Dispose.
	''' </summary>
	Private Sub MyApplication_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
		'Show startup form
		My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\obroRa Technologies", "StartStatus", String.Empty)
		frmStartup.Show()
		' Lets the splash form paint before the long blocking checks begin.
		My.Application.DoEvents()

		' Shift is read here, before any dialog appears, so only the key state at launch counts.
		oShiftDown = My.Computer.Keyboard.ShiftKeyDown

		'Call check to proceed with startup or not.  
		Dim oResults As DialogResult = RunStartUpProcesses()
		Select Case oResults

			Case DialogResult.OK
				'Do nothing startup is successful

			Case DialogResult.Ignore
				e.Cancel = True
				Exit Sub

			Case DialogResult.No
				e.Cancel = True
				UserCancelled()

			Case DialogResult.Cancel
				e.Cancel = True
				SystemCancelled()

			Case DialogResult.Abort
				e.Cancel = True
				Exit Sub

			' Retry has no body, so it behaves like OK and startup continues.
			Case DialogResult.Retry

		End Select
		frmStartup.Dispose()

	End Sub
	''' <summary>
	''' Returns OK on success. It returns Ignore after a connectivity or database failure message,
	''' and Cancel on setup failures. It returns No when the user backs out of the admin DB form,
	''' the ID dialog (admin or dev machine only), user setup or the agreement.
	''' </summary>
	Private Function RunStartUpProcesses() As DialogResult


		'Load Session settings in static class Common.vb
		frmStartup.lblStatus.Text = "Verify registry and session settings"
		' The UI thread stays busy between steps, so each label change is repainted explicitly.
		frmStartup.lblStatus.Refresh()
		S = New ClsSession
		If S Is Nothing Then
			MsgBox("Error loading session settings failed. Contact support at (555) 010-0100 for assistance.")
			Return DialogResult.Cancel
		End If
		oReg = New ClsRegistry
		If oReg Is Nothing Then Return DialogResult.Cancel
		oReg.StartStatus = "Load Registry " & WB(Now)
		AddSS("Begin start")
		AddSS("Registry and session")
		AddSS("Printer")
		' The program-wide page settings are cloned so that changes made to the instance copy
		' leave the original untouched.
		Crab.oInstancePageSett = CType(ProgramPageSettings.Clone(), PageSettings)


		'Check for valid internet connection
		frmStartup.lblStatus.Text = "Verify internet connection"
		frmStartup.lblStatus.Refresh()
		AddSS("Internet")
		' A failed check returns Ignore, so startup stops without calling either cancel handler.
		If Not IsInternetAvailable() Then
			MessageBox.Show("Internet connection has failed and startup cannot continue." & vbCrLf & "Error message: Timed out" & vbCrLf & "Check your internet connection and try again.", "Internet Connection Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return DialogResult.Ignore
		End If

		frmStartup.lblStatus.Text = "Acquire all numbers and FTP"
		frmStartup.lblStatus.Refresh()
		AddSS("Get Numbers")
		' Row ID 1 supplies the contact numbers, FTP/HTML paths and API values copied into S
		' below.
		ret = Data.GetSingleRow("SELECT PhoneSupport,PhoneNew,PhoneUser,FTPPath,HTMLPath,FTPUserName,FTPPassword,Apikey,SID,Token,AIApiName,AIApiSecretKey FROM obroRaDB.dbo.HostOptions WHERE ID = 1")

		S.PhoneSupport = ret.RetRow("PhoneSupport")
		S.PhoneNew = ret.RetRow("PhoneNew")
		S.PhoneUser = ret.RetRow("PhoneUser")
		S.FTPPath = CStr(ret.RetRow("FTPPath"))
		S.HTMLPath = CStr(ret.RetRow("HTMLPath"))

		S.FTPUsername = CStr(ret.RetRow("FTPUserName"))
		S.FTPPassword = CStr(ret.RetRow("FTPPassword"))
		S.ApiKey = CStr(ret.RetRow("ApiKey"))
		S.SID = CStr(ret.RetRow("SID"))
		S.Token = CStr(ret.RetRow("Token"))
		S.AIApiName = CStr(ret.RetRow("AIApiName"))
		S.AIApiSecretKey = CStr(ret.RetRow("AIApiSecretKey"))
		AddStatus("   db specs complete")

		frmStartup.lblStatus.Text = "Get support settings"
		frmStartup.lblStatus.Refresh()
		' Any exception while building the client returns Cancel. Port passes through CShort
		' first: 587 becomes 587, but 70000 overflows and lands in Catch.
		Try
			AddSS("Support SMTP")
			ret = Data.GetSingleRow("Select [EmailAddress],[Password],[SendServer],[Port],[SSL] FROM obroRaDB.dbo.EmailSetups WHERE [Desc] = 'GmailObrora'")
			' A database error is reported and returns Ignore, not Cancel.
			If ret.ErrorFound Then
				SendSQLError("App. Events/Get support settings", ret, False, False)
				MessageBox.Show("Although the system was able to connect to the internet, it was unable to connect to the cloud database." & vbCrLf + "Generally, errors are sent to support automatically. However, when this type of error occurs this function is not available." & vbCrLf + vbCrLf + "Please contact support at (555) 010-0100.", "System Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return DialogResult.Ignore
			End If
			S.SMTPSupport = New SmtpClient With {
				.Credentials = New NetworkCredential(CStr(ret.RetRow("EmailAddress")), CStr(ret.RetRow("Password"))),
				.Host = CStr(ret.RetRow("SendServer")),
				.Port = CInt(CShort(ret.RetRow("Port"))),
				.EnableSsl = CBool(ret.RetRow("SSL"))
			}
		Catch ex As Exception
			AddInsertStatus("Failed")
			MsgBox("Failed at creating SMTP host settings support" & vbCrLf & "Contact support regarding this issue at (555) 010-0190.")
			Return DialogResult.Cancel
		End Try

		frmStartup.lblStatus.Text = "Get system settings"
		frmStartup.lblStatus.Refresh()
		' Follows the same pattern as the block above for the second email setup, but the Catch
		' adds no status entry.
		Try
			AddSS("Talvoto SMTP")
			My.Application.DoEvents()
			ret = Data.GetSingleRow("Select [EmailAddress], [Password], [SendServer], [Port], [SSL] FROM obroRaDB.dbo.EmailSetups WHERE [Desc] = 'Talvoto'")
			If ret.ErrorFound Then
				SendSQLError("App. Events/Get developer settings", ret, False, False)
				MessageBox.Show("Although the system was able to connect to the internet, it was unable to connect to the cloud database." & vbCrLf + "Generally, errors are sent to support automatically. However, when this type of error occurs this function is not available." & vbCrLf + vbCrLf + "Please contact support at (555) 010-0100.", "System Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Return DialogResult.Ignore
			End If
			S.SMTPTalvoto = New SmtpClient With {
					.Credentials = New NetworkCredential(CStr(ret.RetRow("EmailAddress")), CStr(ret.RetRow("Password"))),
					.Host = CStr(ret.RetRow("SendServer")),
					.Port = CInt(CShort(ret.RetRow("Port"))),
					.EnableSsl = CBool(ret.RetRow("SSL"))
				}
		Catch ex As Exception
			MsgBox("Failed at creating SMTP settings support" & vbCrLf & "Contact support regarding this issue at (555) 010-0190.")
			Return DialogResult.Cancel
		End Try

		frmStartup.lblStatus.Text = "Load obroRa program"
		frmStartup.lblStatus.Refresh()
		AddSS("obroRa program")
		oClSeShopProgram = New ClsObroraProgram
		' Without program info, ProgDocPath cannot be built, so startup stops here.
		If oClSeShopProgram.ErrorFound Then
			ShowSendMessage("Failed at loading shop program info")
			Return DialogResult.Cancel
		End If
		S.ProgDocPath = Path.Combine(CStr(S.UserDocPath), oClSeShopProgram.Folder)
		' CreateDirectory leaves an existing folder as it is, so this runs on every start.
		My.Computer.FileSystem.CreateDirectory(S.ProgDocPath)

		'Check for admin - establish IPlist.
		Try
			frmStartup.lblStatus.Text = "Check for admin"
			frmStartup.lblStatus.Refresh()
			AddSS("Check for admin")
			' IPList is a comma-separated list of "key/value" pairs. The part before "/" is
			' compared with S.MacAddress and every pair is added to IPListDic. For example,
			' "AA-11/x,BB-22/y" gives two entries. An entry with no "/" raises an index error that
			' goes to Catch.
			ret = Data.GetSingleValue("SELECT IPList FROM obroRaDB.dbo.CompanyOptions")
			' A missing or failed list is reported, and startup continues with IsAdmin unchanged.
			If ret.ErrorFound Or ret.IsNothing Then
				SendSQLError("Application events/Check for admin", ret, True, False)
			Else
				Dim result As String() = ret.Ret.Split(","c)
				For i As SByte = 0 To result.Length - 1
					If result(i).Split("/"c)(0) = S.MacAddress Then S.IsAdmin = True
					IPListDic.Add(result(i).Split("/"c)(0), result(i).Split("/"c)(1))
				Next
			End If
		Catch ex As Exception
			' Errors here are reported but do not stop startup.
			SendExError("Check for Admin", ex, False, False, Nothing)
			Email.TextSupport(New ClsEmail With {.Body = "Startup error - Exception error at getting IP list from server. Message: " & ex.Message})
		End Try
		' Holding Shift inverts the role: an admin runs as a user, and a non-admin may become
		' admin after the password dialog returns OK.
		If oShiftDown Then
			If S.IsAdmin Then
				MsgBox("Continue as user")
				S.IsAdmin = False
			Else
				Using DlgPwd = New DlgPwd("ADMIN_PASSWORD")
					If DlgPwd.ShowDialog() = DialogResult.OK Then
						MsgBox("Continue as administrator")
						S.IsAdmin = True
					End If
				End Using

			End If
		End If

		'Get Company and Shop options
		'If a company user or admin is being checked should start as.  Admin can see all companies and all shops. Also, who they started as.
		AddSS("Load all IDs")
		' CompanyID is taken from the user preference or, when that is null, from the preferred
		' shop's row.
		If IsNumeric(oReg.UID) Then
			Dim CUID As Integer? = oReg.UID
			oInstUserID = CShort(CUID)
			ret = Data.GetSingleRow($"SELECT ShopID,COALESCE(P.CompanyID,S.CompanyID) as 'CompanyID',Shops FROM UserPrefCrab P left join Shops S on S.id = P.shopid WHERE UserID = {oInstUserID}")
			If Not ret.IsNothing Then
				' CompanyID must fit a Byte (0–255) and ShopID an Int16.
				If IsNumeric(ret.RetRow("CompanyID").ToString) Then oInstCompanyID = CByte(ret.RetRow("CompanyID"))
				If IsNumeric(ret.RetRow("ShopID").ToString) Then oInstShopID = CShort(ret.RetRow("ShopID"))
				If Not String.IsNullOrWhiteSpace(ret.RetRow("Shops").ToString) Then oInstShops = CStr(ret.RetRow("Shops"))
				' With no Shops list, the single shop becomes the list, so ShopID 12 gives "12".
				If oInstShops Is Nothing And IsNumeric(oInstShopID) Then oInstShops = oInstShopID.ToString
			End If
		Else
			' oInstUserID stays empty, so the ID dialog below is shown.
			oNewWS = True
		End If

		If S.IsAdmin Then
			frmStartup.lblStatus.Text = "Run As admin"
			frmStartup.lblStatus.Refresh()
			AddSS("Load Admin")
			'Since we don't know the workstations ID yet we need to determine if this is the first time this user logged into
			'this computer (Career Ladder Table) then we can determine the DB company options and if not we check the workstation 
			'preferences.  Either way will be determined when we load the admin area.  These options only set while in admin.
			Using FrmDB = New FrmDB
				If FrmDB.ShowDialog() = DialogResult.Cancel Then Return DialogResult.No
			End Using
		End If


		'user logic to determine who they are and why they start the system as that logic.  
		'Will have a company and a shop.  

		'Continue or abort depending on what button was press to log in.
		If Not oInstUserID.HasValue Then
			Using oDlgID As New DlgID
				Select Case oDlgID.ShowDialog()
					Case DialogResult.OK 'Existing user
						If IsNumeric(oInstUserID) Then oReg.UID = oInstUserID

					Case DialogResult.Yes 'New User
						oInstUserID = Nothing

					Case DialogResult.No 'Return from New User Complete
					Case DialogResult.Cancel
						If S.IsAdmin Or S.DevCPU Then
							Return DialogResult.No
						Else
							Return DialogResult.Cancel
						End If
				End Select
			End Using
		End If

		' Still no ID means user setup runs; any result other than OK ends startup with No.
		If Not oInstUserID.HasValue Then
			
			Using oFrmUserSetup As New FrmUserSetup
				If oFrmUserSetup.ShowDialog() = DialogResult.OK Then

				Else
					Return DialogResult.No
				End If
			End Using
		End If

		' IsNumeric on an empty ID is False, which ends startup with Cancel.
		If IsNumeric(oInstUserID) Then

			oClsUser = New ClsUser(oInstUserID)
			frmStartup.lblStatus.Text = "Load user preferences"
			frmStartup.lblStatus.Refresh()
			oClsUserPref = New ClsUserPref(oInstUserID)
			' Non-admins fill missing instance IDs from the preferences, then fill missing
			' preferences from the instance shop. For example, instance shop 7 with empty Shops
			' gives Shops "7".
			If Not S.IsAdmin Then
				If Not oInstShopID.HasValue Then oInstShopID = oClsUserPref.ShopID
				If oInstShops Is Nothing Then oInstShops = oClsUserPref.Shops
				If Not oInstCompanyID.HasValue Then oInstCompanyID = oClsUserPref.CompanyID
			End If
			If Not S.IsAdmin Then
				If IsNumeric(oInstShopID) Then
					If Not IsNumeric(oClsUserPref.ShopID) Then oClsUserPref.ShopID = oInstShopID
					If String.IsNullOrEmpty(oClsUserPref.Shops) Then oClsUserPref.Shops = CStr(CInt(oInstShopID.Value))
				End If
			End If
		Else
			Return DialogResult.Cancel
		End If
		AddSS("Update user pref")
		'Update the user's preference with new start information and log start
		frmStartup.lblStatus.Text = "Update user settings"
		frmStartup.lblStatus.Refresh()


		'Note number logic
		If IsNothing(oClsUserPref.CurrentNoteNumber) Then
			oClsUserPref.CurrentNoteNumber = My.Application.Info.Version.ToString
		ElseIf S.IsAdmin Then
			' Only the first branch whose CompareVersions result is 1 applies, in this order:
			' minimum version, current version, notes. Admins get message boxes here, while
			' non-admins get flags on S.
			If CompareVersions(oClSeShopProgram.MinimumVersion, S.Ver) = 1 Then
				MsgBox("Mandatory upgrade needed")
			ElseIf CompareVersions(oClSeShopProgram.CurrentVersion, S.Ver) = 1 Then
				'Does the user already have those notes or notified of an upgrade.
				If IsDate(oClsUserPref.LastNotifyUpdate) Then
					' The notice repeats only on a day after the stored date. For example, a date
					' of yesterday shows it again, while today shows nothing. The stored date is
					' set only the first time.
					If Today > oClsUserPref.LastNotifyUpdate Then
						MsgBox("Upgrade available")
					Else
						MsgBox("Do Nothing And noshow note On upgrade available")
					End If
				Else
					oClsUserPref.LastNotifyUpdate = Today
					MsgBox("Upgrade available")
				End If
			ElseIf CompareVersions(oClSeShopProgram.LastNoteNumber, oClsUserPref.CurrentNoteNumber) = 1 Then
				S.ShowNote = True
			End If
		Else
			If CompareVersions(oClSeShopProgram.MinimumVersion, S.Ver) = 1 Then
				S.MandatoryUpgrade = True
			ElseIf CompareVersions(oClSeShopProgram.CurrentVersion, S.Ver) = 1 Then
				'Does the user already have those notes or notified of an upgrade.
				If IsDate(oClsUserPref.LastNotifyUpdate) Then
					If Today > oClsUserPref.LastNotifyUpdate Then
						S.UpgradeAvailable = True
					Else
					End If
				Else
					oClsUserPref.LastNotifyUpdate = Today
					S.UpgradeAvailable = True
				End If
			ElseIf CompareVersions(oClSeShopProgram.LastNoteNumber, oClsUserPref.CurrentNoteNumber) = 1 Then
				S.ShowNote = True
			End If
		End If

		'Record the user's preference
		If S.DevCPU And oClsUser.ID <> 1 Then
		Else
			Dim oMylist As List(Of String) = New List(Of String) From {"Startups += 1", "LastStart = " & WSQ(Now), "Version = " & WQ(S.Ver)}
			ret = Data.DoCommand("UPDATE UserPrefCrab Set " & String.Join(",", oMylist.ToArray) & " WHERE UserID = " & oClsUser.ID)
		End If


		'Show user agreement if not agreed yet.
		If Not oClsUser.Agreement Then
			Using frm = New FrmAgreement
				If frm.ShowDialog() = DialogResult.OK Then
					oClsUser.Agreement = True
				Else
					Return DialogResult.No
				End If
				My.Application.DoEvents()
			End Using
		End If

		'Display the Production due screen for user review or selection
		AddSS("Load preshop")
		frmStartup.lblStatus.Text = "Load all preshop"
		frmStartup.lblStatus.Refresh()
		Dim oReply As DialogResult
		' Only Cancel from the pre-shop screen stops startup; any other result continues.
		oReply = PreShopProd.PreShopStartup
		If oReply = DialogResult.Cancel Then Return DialogResult.Cancel
		oReg.StartStatus = "Startup complete"

		frmStartup.lblStatus.Text = "Startup complete"
		frmStartup.lblStatus.Refresh()

		Return DialogResult.OK
	End Function
	''' <summary>
	''' Searches the Documents folder of every OneDrive* profile folder for the two report name
	''' patterns. It falls back to UserDocPath only when none is found, then parses the first match.
	''' Any failure returns Nothing.
	''' </summary>
	Private Function GetShopFromExport()
		Dim oExportList As New List(Of String)
		Dim oExcelReportList As New List(Of String)
		Dim oListUserPath As New List(Of String)


		Try
			'Get the OneDrive folder.
			oListUserPath.AddRange(Directory.GetDirectories(S.UserProfile, "OneDrive*").ToList)

			'Loop through all OneDrive folders.
			Dim oOneDrivePath As New List(Of String)
			For Each oUserPath As String In oListUserPath
				Dim USpath As String = Path.Combine(oUserPath, $"Documents")
				'Check if the documents folder in OneDrive exists.
				If Directory.Exists(USpath) Then
					oExcelReportList.AddRange(Directory.GetFiles(USpath, "*Crab*_Report.xls", SearchOption.TopDirectoryOnly))
					oExcelReportList.AddRange(Directory.GetFiles(USpath, "*Production*_Report.xls", SearchOption.TopDirectoryOnly))
				End If
			Next

			If oExcelReportList.Count = 0 Then
				If Not String.IsNullOrEmpty(S.UserDocPath) Then
					If My.Computer.FileSystem.DirectoryExists(S.UserDocPath) Then
						oExcelReportList.AddRange(Directory.GetFiles(S.UserDocPath, "*Crab*_Report.xls", SearchOption.TopDirectoryOnly))
						oExcelReportList.AddRange(Directory.GetFiles(S.UserDocPath, "*Production*_Report.xls", SearchOption.TopDirectoryOnly))
					End If
				End If
			End If

			If oExcelReportList.Count > 0 Then

				Dim oDoc As New Xml.XmlDocument
				' The first file depends on search order: folders in enumeration order, with the
				' Crab pattern before the Production pattern.
				oDoc.LoadXml(My.Computer.FileSystem.ReadAllText(oExcelReportList.Item(0)))

				Dim oStringSplit = New List(Of String)

				' For example, text "Report: Shop A Filters: x" splits so that segment 1 gives
				' "Locations: Shop A". Fewer than two segments raises an error and returns
				' Nothing.
				oStringSplit = oDoc.InnerText.Split(":"c).ToList

				'Save the current export for location and temporary shop report.
				oLocation = "Locations: " & oStringSplit(1).Replace("Filters", "").Trim
				Return oLocation
			Else
				Return Nothing
			End If
		Catch ex As Exception
			Return Nothing
		End Try
	End Function
	''' <summary>
	''' The ping waits up to 3 seconds. HTTP is tried when Ping throws or gets a non-success
	''' reply.
	''' </summary>
	Private Function IsInternetAvailable() As Boolean
		' Uses the PingHost environment value as the host when it is set. A non-success reply is
		' turned into an exception so it reaches the same HTTP fallback as a ping that throws.
		Try
			Using ping As New System.Net.NetworkInformation.Ping()
				' Google's public DNS server, unless the PingHost setting names the host to ping.
				Dim reply = ping.Send(If(String.IsNullOrEmpty(Environ("PingHost")), "8.8.8.8", Environ("PingHost")), 3000)
				If reply.Status = System.Net.NetworkInformation.IPStatus.Success Then
					Return True
				End If
				Throw New System.Net.NetworkInformation.PingException(reply.Status.ToString)
			End Using
		Catch
			Try
				Using client = New WebClient()
					' Opening the response stream is enough to return True; any exception there
					' returns False.
					Using client.OpenRead("http://clients3.google.com/generate_204")
						Return True
					End Using
				End Using
			Catch
				Return False
			End Try
		End Try
	End Function

End Class
End Namespace
