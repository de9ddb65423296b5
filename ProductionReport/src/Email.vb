' Builds and sends outgoing messages: SMS texts through the Twilio REST client, SMTP mail, a
' mail-client draft opened through COM, an async EmailSender, and a vCard texted for a new user.
' Each sender takes a ClsEmail holding recipients, body, attachment paths and flags. Sender,
' signature and location lines are built from the shared oClsShop, oClsUser and oClsUserPref
' objects. Texts cannot carry files, so each attachment is uploaded over FTP under a random name
' and its web link goes into the text body. TextSupport mails XML through SendSystemEmail, and
' SendSystemEmail texts support through TextSupport when an unattended send fails.
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Imports Twilio
Imports Twilio.Rest.Api.V2010.Account
Imports Twilio.Types

Module Email
    'This is the staple used by all emails. 
    Public Function GetShopAndUserData() As String
        ' Builds a multi-line block: the location summary, the shop's address fields, the loaded
        ' user as contact, and three environment values; oClsShop and oClsUser are read with no
        ' null check, so both must be loaded first.
        Dim sz As New System.Text.StringBuilder

        With sz
            .AppendLine(GetLocation())
            .AppendLine("Address: " & oClsShop.Address)
            .AppendLine("City: " & oClsShop.City)
            .AppendLine("State: " & oClsShop.State)
            .AppendLine("Zip: " & oClsShop.Zip)
            .AppendLine("Phone 1: " & oClsShop.Phone1)
            .AppendLine("Contact: " & oClsUser.FirstName & " " & oClsUser.LastName) 'The contact is the one who called in.
            .AppendLine("Contact email: " & oClsUser.Email)
            .AppendLine("Version: " & S.Ver)
            ' Environ("OS") returns the OS environment variable, which on Windows is usually a
            ' family value such as Windows_NT rather than a full edition name.
            .AppendLine("OS Full Name: " & Environ("OS"))
            .AppendLine("Computer Name: " & Environ("COMPUTERNAME"))
            .AppendLine("User Name:" & Environ("USERNAME"))
        End With

        Return sz.ToString
    End Function

    Private Function BuildMessageFrom() As String
        ' The list starts with a bare "From: " label, so the joined text puts the sender details
        ' on the lines below it; with no user loaded, only the label and the timestamp remain.
        Dim items As New List(Of String) From {"From: "}

        If oClsUser Is Nothing Then
        Else
            ' A non-empty Description takes the place of first and last name as the display name.
            If String.IsNullOrEmpty(oClsUser.Description) Then
                items.Add(oClsUser.FirstName & " " & oClsUser.LastName & " " & WB(oClsUser.ID))
            Else
                items.Add(oClsUser.Description & " " & WB(oClsUser.ID))
            End If

            ' The location line is added only when the shop ID is numeric.
            If IsNumeric(oClsShop.ID) Then items.Add(GetLocation())
            If Not String.IsNullOrEmpty(oClsUser.CellPhone) Then items.Add("Phone: " & FormatPhone(oClsUser.CellPhone))

            If oClsUserPref IsNot Nothing Then
                If oClsUserPref.MultiShop Then items.Add("Multishop - Regional")

                items.Add("Version: " & WB(S.Ver))
            End If
        End If

        ' Now is a Date, so it is turned into text in the current culture's format; the last line
        ' is always the local build time.
        items.Add(Now)
        Return String.Join(ControlChars.NewLine, items.ToArray)
    End Function

    ''' <summary>
    ''' Returns Nothing when no user is loaded or when the user has neither both names nor an email;
    ''' with both names set, "First Last" becomes the display name.
    ''' </summary>
    Private Function BuildFromAddress() As MailAddress

        If oClsUser Is Nothing Then
            Return Nothing
        Else
            With oClsUser
                If Not String.IsNullOrEmpty(.FirstName) And Not String.IsNullOrEmpty(.LastName) Then
                    Return New MailAddress(.Email, .FirstName & " " & .LastName)
                ElseIf Not String.IsNullOrEmpty(.Email) Then
                    Return New MailAddress(.Email)
                Else
                    Return Nothing
                End If
            End With
        End If
    End Function

    Private Function BuildSignature() As String
        ' Returns three newlines, then one line per known fact: the multishop flag and user email
        ' (or the registry UID when no user is loaded), then the shop location, street, city line
        ' and phone, each only when present.
        Dim items As New List(Of String)

        If Not oClsUser Is Nothing Then
            Dim name As String

            If String.IsNullOrEmpty(oClsUser.Description) Then
                name = oClsUser.FirstName & " " & oClsUser.LastName
            Else
                name = oClsUser.Description
            End If

            If oClsUserPref.MultiShop Then items.Add("Is Multishop")
            items.Add("Email: " & oClsUser.Email)
        ElseIf IsNumeric(oReg.UID) Then
            items.Add("UserID = " & oReg.UID)
        End If

        If oClsShop IsNot Nothing Then
            items.Add(GetLocation())
            If Not String.IsNullOrEmpty(oClsShop.Address) Then items.Add(oClsShop.Address)

            ' Only City is checked; State and Zip are appended as they are, so "Springfield",
            ' "IL", "62701" gives "Springfield, IL 62701".
            If Not String.IsNullOrEmpty(oClsShop.City) Then
                items.Add(oClsShop.City & ", " & oClsShop.State & " " & oClsShop.Zip)
            End If

            If Not String.IsNullOrEmpty(oClsShop.Phone1) Then items.Add("Phone: " & FormatPhone(oClsShop.Phone1))
        End If

        ' The three leading newlines leave blank lines between the message body and this signature
        ' block.
        Return ControlChars.NewLine & ControlChars.NewLine _
        & ControlChars.NewLine & String.Join(ControlChars.NewLine, items.ToArray)
    End Function

    Private Function GetLocation() As String
        Dim items As New List(Of String)

        ' The ?. operator turns a missing shop into Nothing, which IsNumeric rejects, so "No shop
        ' loaded" is the result instead of an exception.
        If Not IsNumeric(oClsShop?.ID) Then
            items.Add("No shop loaded")
        Else
            With oClsShop
                ' The company ID and company name appear only when CompanyID is numeric; shop name
                ' and shop ID are always added for a loaded shop.
                If IsNumeric(.CompanyID) Then
                    items.Add("Co. ID: " & WB(.CompanyID))
                    items.Add(oClsShop.CompanyName)
                End If

                items.Add(WP(oClsShop.ShopName))
                items.Add(WB(oClsShop.ID))
                If oClsUserPref.MultiShop Then items.Add(WB("Multishop"))
            End With
        End If
        Return String.Join(" ", items.ToArray())
    End Function

    ''' <summary>
    ''' Texts SendTextTo from the support number. Attachments, a status text and an XML payload are
    ''' handled first, then the body is built as sender line, body, upload links, phone line and
    ''' version. Returns True only when the Twilio call does not throw. A failed upload in the
    ''' attachment loop returns False before any text is sent.
    ''' </summary>
    Public Function TextSupport(ByVal oSent As ClsEmail) As Boolean
        Twilio.TwilioClient.Init(S.SID, S.Token)
        Dim humanResponses As New List(Of String)
        Dim attList As List(Of String)
        Dim m As String
        ' The "+1" prefix expects SendTextTo to hold the national number with no country code:
        ' "5555550123" becomes "+15555550123".
        Dim [to] As Object = New PhoneNumber("+1" & oSent.SendTextTo)
        Dim from As Object = New PhoneNumber(S.PhoneSupport)

        ' Folding the single Attach path into AttList lets the one upload loop below handle it.
        If Not String.IsNullOrEmpty(oSent.Attach) Then oSent.AttList.Add(oSent.Attach)

        If Not String.IsNullOrEmpty(oSent.StringToFile) Then
            Dim filenamestring As String
            Dim iran As Integer
            Dim urlstring As String

            ' The status text goes to a fixed file in the user profile, overwritten on each call
            ' (False means no append), and is deleted after the upload attempt whatever the
            ' result.
            filenamestring = S.UserProfile & "\status.txt"
            My.Computer.FileSystem.WriteAllText(filenamestring, oSent.StringToFile, False)
            iran = CreateRandom()
            Application.DoEvents()
            urlstring = "textfile/" & iran & Path.GetExtension(filenamestring)

            ' Only a successful upload adds a link; a failed status upload does not stop the text,
            ' unlike failures in the attachment loop.
            If FTP.FTPUpload(filenamestring, S.FTPPath & urlstring) Then
                humanResponses.Add("https://eshoptech.com/" & urlstring)
            End If
            My.Computer.FileSystem.DeleteFile(filenamestring)
        End If

        If Not String.IsNullOrEmpty(oSent.XMLtoFile) Then
            Dim filenamestring As String

            filenamestring = S.UserProfile & "\status.xml"
            My.Computer.FileSystem.WriteAllText(filenamestring, oSent.XMLtoFile, False)

            ' XMLtoFile is cleared before SendSystemEmail so that routine does not also attach the
            ' same XML as an in-memory stream. ShowUI False plus a non-empty ToList keeps its
            ' dialog from opening.
            oSent.Attach = filenamestring
            oSent.XMLtoFile = String.Empty
            oSent.ToList.Add("support@eshoptechnologies.com")
            oSent.ShowUI = False
            oSent.Attach = filenamestring
            oSent.AttList.Add(filenamestring)
            SendSystemEmail(oSent)
            ' Removing the XML path keeps the attachment loop below from uploading a file that is
            ' deleted a few lines later.
            oSent.AttList.Remove(filenamestring)
            oSent.Attach = String.Empty
            oSent.Body &= "Attachment sent"
            My.Computer.FileSystem.DeleteFile(filenamestring)
        End If

        If oSent.AttList.Count > 0 Then
            Dim iran As Integer
            ' Using disposes the progress dialog on every exit, including the early Return False
            ' inside the loop.
            Using frm As New DlgMini(0, -1, True)
                frm.Show()
                For i As SByte = 0 To (oSent.AttList.Count - 1)
                    iran = CreateRandom()
                    frm.lblText.Text = "Uploading file " & i + 1 & " to website"
                    Application.DoEvents()
                    ' Each remote name is a fresh random number plus the local file's extension,
                    ' so "C:\pics\a.jpg" is stored as textimages/<number>.jpg.
                    Dim urlstring = "textimages/" & iran & Path.GetExtension(oSent.AttList(i))

                    If FTP.FTPUpload(oSent.AttList(i), S.FTPPath & urlstring) Then
                        humanResponses.Add("https://eshoptech.com/" & urlstring)
                    Else
                        Return False
                    End If
                Next
            End Using
        End If

        ' Order of the text lines: sender and shop summary, the caller's body, one link per
        ' upload, the phone line and the version line.
        attList = New List(Of String) From {BuildTextFrom(), oSent.Body}

        'Add the Http links in place of the attachments (would normally go to Att Sent, but not making new code
        If humanResponses.Count > 0 Then
            For i As Short = 0 To (humanResponses.Count - 1)
                attList.Add(humanResponses(i))
            Next
        End If
        attList.Add(BuildTextDetails())
        attList.Add("Version: " & WB(S.Ver))
        ' BuildTextDetails returns Nothing when no user is loaded; String.Join treats that as an
        ' empty line.
        m = String.Join(ControlChars.NewLine, attList.ToArray)

        Try
            ' MessageResource.Create sends synchronously and throws on API or network errors,
            ' which the Catch turns into a message box and False. Reading Sid only touches the
            ' returned resource; its value is discarded.
            Dim response As Object = MessageResource.Create([to]:=[to], from:=from, body:=m)
            response.Sid.ToString()
            response = Nothing
            Return True
        Catch ex As System.Exception
            MsgBox("Failed - EX message: " & ex.Message)
            Return False
        End Try
    End Function

    'Test function for sending texts from user. 
    Public Function TextFromUser(ByVal oSent As ClsEmail) As Boolean
        ' Same flow as TextSupport's attachment upload, but sent from the user number with
        ' GetSmallRandom names. The links go in as one "Attachments:" block, and the progress
        ' dialog is disposed by hand on both the failure and success paths.
        Twilio.TwilioClient.Init(S.SID, S.Token)
        Dim humanResponses As New List(Of String)

        Dim [to] As Object = New PhoneNumber("+1" & oSent.SendTextTo)
        Dim from As Object = New PhoneNumber(S.PhoneUser)

        If oSent.AttList.Count > 0 Then
            Dim frm As New DlgMini(0, -1, True)
            frm.Show()
            For i As SByte = 0 To (oSent.AttList.Count - 1)
                Dim SmallRand As Integer = GetSmallRandom()
                frm.lblText.Text = "Uploading image " & i + 1 & " to website"
                ' Refresh repaints only the label and does not run other queued window messages,
                ' unlike the DoEvents used by the other senders.
                frm.lblText.Refresh()
                Dim urlstring = "textimages/" & SmallRand & Path.GetExtension(oSent.AttList(i))

                If FTP.FTPUpload(oSent.AttList(i), S.FTPPath & urlstring) Then
                    humanResponses.Add("https://eshoptech.com/" & urlstring)
                Else
                    frm.Dispose()
                    Return False
                End If
            Next
            frm.Dispose()
        End If

        Dim attList As New List(Of String) From {BuildTextFrom(), oSent.Body}

        If humanResponses.Count > 0 Then attList.Add(BuildAttach(humanResponses))
        attList.Add(BuildTextDetails())
        attList.Add("Version: " & WB(S.Ver))

        Dim msg As String = String.Join(ControlChars.NewLine, attList.ToArray)

        Try
            Dim response As Object = MessageResource.Create([to]:=[to], from:=from, body:=msg)
            response.Sid.ToString()
            response = Nothing
            Return True
        Catch ex As System.Exception
            MsgBox("Failed - EX message: " & ex.Message)
            Return False
        End Try
    End Function

    Public Function TextNew(ByVal oSent As ClsEmail) As Boolean 'Text to front desk
        ' Sends only the body, the sender's phone line and the version to a fixed destination; no
        ' attachments or sender summary are handled.
        Twilio.TwilioClient.Init(S.SID, S.Token)
        Dim [to] As Object = New PhoneNumber("+15555550100")
        Dim from As Object = New PhoneNumber(S.PhoneNew)

        Try
            ' With + on strings, a Nothing from BuildTextDetails joins as an empty string, so the
            ' body still goes out with just a blank line in its place.
            Dim response As Object = MessageResource.Create([to]:=[to], from:=from, body:=oSent.Body + ControlChars.NewLine + BuildTextDetails() + ControlChars.NewLine + "Version: " + WB(S.Ver))
            response.Sid.ToString()
            response = Nothing
            Return True
        Catch ex As System.Exception
            MsgBox("Failed - EX message: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Texts the body framed for a person, not for support. The lines are the sender name, a
    ''' do-not-reply line, the body, two blank lines, a reply-to cell number and the links. It reads
    ''' oClsUser directly, so a user must be loaded.
    ''' </summary>
    Public Function TextSimple(ByVal oSent As ClsEmail) As Boolean
        Twilio.TwilioClient.Init(S.SID, S.Token)
        Dim humanResponses As New List(Of String)
        Dim m As String
        Dim [to] As Object = New PhoneNumber("+1" & oSent.SendTextTo)
        Dim from As Object = New PhoneNumber(S.PhoneUser)

        If oSent.AttList.Count > 0 Then
            Using frm As New DlgMini(0, -1, True)
                frm.Show()
                For i As SByte = 0 To (oSent.AttList.Count - 1)
                    Dim iran As Integer = GetSmallRandom()
                    frm.lblText.Text = "Uploading image " & i + 1 & " to website"
                    Application.DoEvents()
                    ' CStr here gives the same text as the implicit conversion used in the other
                    ' upload loops.
                    Dim urlstring = "textimages/" & CStr(iran) & Path.GetExtension(oSent.AttList(i))
                    If FTP.FTPUpload(oSent.AttList(i), S.FTPPath & urlstring) Then
                        humanResponses.Add("https://eshoptech.com/" & urlstring)
                    Else
                        Return False
                    End If
                Next
            End Using
        End If

        Dim attList As New List(Of String)

        attList.Add("From: " & oClsUser.FirstName & " " & oClsUser.LastName)
        attList.Add("DO NOT REPLY")
        attList.Add(oSent.Body)
        attList.Add("")
        attList.Add("")
        attList.Add("Reply to: " & FormatPhone(oClsUser.CellPhone))

        If humanResponses.Count > 0 Then attList.Add(BuildAttach(humanResponses))
        m = String.Join(ControlChars.NewLine, attList.ToArray)

        Try
            Dim response As Object = MessageResource.Create([to]:=[to], from:=from, body:=m)
            response.Sid.ToString()
            response = Nothing
            Return True
        Catch ex As System.Exception
            MsgBox("Failed - EX message: " & ex.Message)
            Return False
        End Try
    End Function

    Public Function TextSimpleNoInfo(ByVal oSent As ClsEmail) As Boolean
        ' Needs none of the shared user or shop objects: the sender ID comes from the registry,
        ' and the numbers and credentials are fixed in the call.
        Twilio.TwilioClient.Init("YOUR_TWILIO_ACCOUNT_SID", "YOUR_TWILIO_AUTH_TOKEN")
        Dim humanResponses As New List(Of String)
        Dim m As String
        Dim [to] As Object = New PhoneNumber("+15555550100")
        Dim from As Object = New PhoneNumber("+15555550101")
        ' GetValue returns Nothing when the key or value is absent, and assigning Nothing to a
        ' Short gives 0.
        Dim UID As Short = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\obroRa Technologies", "UID", Nothing)

        Dim attList As New List(Of String)
        ' IIf evaluates both branch expressions before choosing, so WB(UID) runs in every case.
        attList.Add("From: " & IIf(IsNumeric(UID), "UserID - " & WB(UID), "No ID"))
        attList.Add(oSent.Body)

        m = String.Join(ControlChars.NewLine, attList.ToArray)

        Try
            Dim response As Object = MessageResource.Create([to]:=[to], from:=from, body:=m)
            response.Sid.ToString()
            response = Nothing
            Return True
        Catch ex As System.Exception
            MsgBox("Failed - EX message: " & ex.Message)
            Return False
        End Try
    End Function

    Public Function TextStripped(ByVal oSent As ClsEmail) As Boolean
        ' Uploads each attachment under S.HTMLPath instead of S.FTPPath and stops with False on
        ' the first failed upload, then texts oSent.Body exactly as given, with no header, link or
        ' version lines.
        Twilio.TwilioClient.Init(S.SID, S.Token)
        Dim humanResponses As New List(Of String)
        Dim m As String
        Dim [to] As Object = New PhoneNumber("+1" & oSent.SendTextTo)
        Dim from As Object = New PhoneNumber(S.PhoneUser)

        If oSent.AttList.Count > 0 Then
            Using frm As New DlgMini(0, -1, True)
                frm.Show()
                For i As SByte = 0 To (oSent.AttList.Count - 1)
                    Dim iran As Integer = GetSmallRandom()
                    frm.lblText.Text = "Uploading image " & i + 1 & " to website"
                    Application.DoEvents()
                    Dim urlstring = "textimages/" & iran & Path.GetExtension(oSent.AttList(i))
                    If FTP.FTPUpload(oSent.AttList(i), S.HTMLPath & urlstring) Then
                        humanResponses.Add("https://eshoptech.com/" & urlstring)
                    Else
                        Return False
                    End If
                Next
            End Using
        End If

        m = oSent.Body

        Try
            Dim response As Object = MessageResource.Create([to]:=[to], from:=from, body:=m)
            response.Sid.ToString()
            response = Nothing
            Return True
        Catch ex As System.Exception
            MsgBox("Failed - EX message: " & ex.Message)
            Return False
        End Try
    End Function

    Private Function BuildTextFrom() As String
        ' Pieces are joined with an empty separator, so they run together; the lone " " item is
        ' the only gap between the user part and the shop part.
        Dim attList As New List(Of String)
        With attList
            ' The ?. check means a missing user or a non-numeric ID yields "Unknown user" and no
            ' ID.
            If IsNumeric(oClsUser?.ID) Then
                If Not String.IsNullOrEmpty(oClsUser.Description) Then
                    .Add(oClsUser.Description)
                Else
                    ' Name fallback order: both names, then first only, then last only; with none,
                    ' only the ID follows.
                    If Not String.IsNullOrEmpty(oClsUser.FirstName) And Not String.IsNullOrEmpty(oClsUser.LastName) Then
                        .Add(oClsUser.FirstName & " " & oClsUser.LastName)
                    ElseIf Not String.IsNullOrEmpty(oClsUser.FirstName) Then
                        .Add(oClsUser.FirstName)
                    ElseIf Not String.IsNullOrEmpty(oClsUser.LastName) Then
                        .Add(oClsUser.LastName)
                    End If
                End If
                .Add(WB(oClsUser.ID))
            Else
                .Add("Unknown user")
            End If

            .Add(" ")

            If IsNumeric(oClsShop?.ID) Then
                ' With a numeric company ID the company name leads and the shop name goes through
                ' WB; otherwise the shop name is added as it is.
                If (IsNumeric(oClsShop.CompanyID)) Then
                    .Add(oClsShop.CompanyName)
                    .Add(WB(oClsShop.ShopName))
                Else
                    .Add(oClsShop.ShopName)
                End If

                .Add(WB(oClsShop.ID))
            End If

        End With
        Return String.Join("", attList.ToArray)
    End Function

    Private Function BuildAttach(ByVal oSentList As List(Of String)) As String
        ' Returns an "Attachments:" header followed by one link per line, or Nothing for an empty
        ' list; the callers check the count before calling.
        If oSentList.Count > 0 Then
            Dim item As String = "Attachments:"
            item &= ControlChars.NewLine
            item &= String.Join(ControlChars.NewLine, oSentList.ToArray())
            Return item
        Else
            Return Nothing
        End If
    End Function

    Private Function BuildTextDetails() As String
        ' Without a loaded user this yields Nothing, which the text builders show as an empty
        ' line.
        If oClsUser IsNot Nothing Then Return "From: " & FormatPhone(oClsUser.CellPhone)
        Return Nothing
    End Function

    Public Function SendOutlookEmail(oSent As ClsEmail) As Boolean
        Try
            ' Late-bound COM automation: CreateObject throws when the ProgID is not registered,
            ' and that lands in the Catch and returns False.
            Dim oApp As Object = CreateObject("Outlook.Application")
            If oApp IsNot Nothing Then
                ' Item type 0 is a mail item.
                Dim oMsg As Object = oApp.CreateItem(0)
                If oSent.AttList.Count > 0 Then
                    For i As Byte = 0 To oSent.AttList.Count - 1
                        oMsg.Attachments.Add(oSent.AttList(i))
                    Next
                End If

                ' Recipients are joined with semicolons, the separator the To property takes for
                ' several addresses.
                If oSent.ToList.Count > 0 Then oMsg.To = String.Join(";", oSent.ToList.ToArray)
                oMsg.subject = oSent.Subject
                oMsg.body = oSent.Body & ControlChars.NewLine & BuildSignature()
                ' The BCC copy goes to the loaded user's own address, so oClsUser must be set when
                ' SendBCCCopy is True.
                If oSent.SendBCCCopy Then oMsg.bcc = oClsUser.Email

                ' Display(True) opens the draft modally and blocks until the user closes it; True
                ' means the draft was shown, whether or not the user sent it.
                oMsg.Display(True)
                oMsg = Nothing
                Return True
            Else
                Return Nothing
            End If
        Catch ex As System.Exception
            MsgBox("There has been an error sending an email through Outlook." & ControlChars.NewLine _
            & "Open your Outlook email to verify that it is working. You may need to repair it if not working." & ControlChars.NewLine _
            & "If it is still a problem, contact support at (555) 555-0100.", , "Email Error")
            Return False
        Finally

        End Try
    End Function

    Public Function SendSystemEmail(ByVal oSent As ClsEmail) As Boolean
        ' The FrmEmail dialog opens when ShowUI is set or no recipient is given. Cancel returns
        ' False. On OK, the dialog's NewEmail replaces oSent, so all later steps use the edited
        ' copy.
        If oSent.ShowUI Or oSent.ToList.Count = 0 Then
            Using frm As New FrmEmail(oSent)
                If frm.ShowDialog() = DialogResult.Cancel Then
                    frm.NewEmail = Nothing
                    oSent = Nothing
                    Return False
                End If

                oSent = frm.NewEmail
                frm.NewEmail = Nothing
            End Using
        Else
            If oSent.ToList.Count = 0 Then
                MsgBox("Must have an email address to continue")
                Return False
            End If
        End If

        Dim myMessage As New MailMessage()

        With myMessage
            If oSent.ToList.Count > 0 Then
                For i As Byte = 0 To (oSent.ToList.Count - 1)
                    myMessage.To.Add(New MailAddress(oSent.ToList(i)))
                Next
            End If

            .Subject = oSent.Subject
            .Body = oSent.Body & ControlChars.NewLine & BuildSignature()

            If Not String.IsNullOrEmpty(oSent.XMLtoFile) Then
                ' The XML text is UTF-8 encoded into a memory stream and attached as
                ' "<ShopName>_Crab_Report.xml"; disposing the message later also disposes this
                ' stream.
                Dim mybytearray As Byte() = Encoding.UTF8.GetBytes(oSent.XMLtoFile)
                Dim stream As New MemoryStream(mybytearray)
                Dim attachment As New Attachment(stream, oClsShop.ShopName & "_Crab_Report.xml", "text/xml")
                .Attachments.Add(attachment)
            End If

            If oSent.AttList.Count > 0 Then
                For i As Byte = 0 To (oSent.AttList.Count - 1)
                    myMessage.Attachments.Add(New Attachment(oSent.AttList(i)))
                Next
            End If

            ' The same built address serves as both sender and reply-to, so replies go to the
            ' loaded user.
            .From = BuildFromAddress()
            .ReplyToList.Add(BuildFromAddress())
            If oSent.SendBCCCopy Then .Bcc.Add(New MailAddress(oClsUser.Email))
            .IsBodyHtml = False
        End With

        Try
            S.SMTPSupport.Send(myMessage)

            If oSent.ShowUI Or oSent.ShowMsg Then
                Dim frm As New DlgMini("Email sent successfully.", 2000, True)
                frm.Show()
                Application.DoEvents()
            End If
        Catch ex As System.Exception
            If oSent.ShowUI Then
                MsgBox("Error sending email. Contact support at (555) 555-0100 for assistance.")
            Else
                ' Unattended failures are texted to support. This new ClsEmail has no XMLtoFile,
                ' so TextSupport does not call back into SendSystemEmail.
                TextSupport(New ClsEmail With {.Body = "Send system email failed with error: " & ex.Message})
            End If
        Finally
            oSent = Nothing
            ' Disposing the message also disposes its attachments, which releases the attached
            ' files and the XML stream.
            myMessage.Dispose()
            myMessage = Nothing
        End Try

        Return True
    End Function

    Public Function SendSMTPEmail(oSent As ClsEmail) As Boolean

        'An email account must be selected by user before this function is used.

        If oClsUser Is Nothing Then
            ' Nothing is sent without a loaded user.
            MsgBox("Email cannot be sent until a user is identified.")
        Else
            ' As in SendSystemEmail, the dialog opens for ShowUI or an empty recipient list, and
            ' only OK goes on, with the dialog's NewEmail as the message.
            If oSent.ShowUI Or oSent.ToList.Count = 0 Then
                Using frm As New FrmEmail(oSent)
                    If frm.ShowDialog = DialogResult.OK Then
                        oSent = frm.NewEmail
                    Else
                        Return False
                    End If
                End Using
            End If

            Dim Message As New MailMessage()

            Using frm As New dlgMessage
                Try
                    With Message
                        For Each iMail As String In oSent.ToList
                            .To.Add(iMail)
                        Next
                        .Subject = oSent.Subject
                        .Body = oSent.Body & ControlChars.NewLine & BuildSignature()
                        ' A new MailMessage has no From, so this always fills it from
                        ' BuildFromAddress, which may be Nothing.
                        If .From Is Nothing Then .From = BuildFromAddress()
                        For Each att As String In oSent.AttList
                            .Attachments.Add(New Attachment(att))
                        Next
                        .IsBodyHtml = False
                        ' Reply-to is set to the sender only when a sender address exists.
                        If .ReplyToList.Count = 0 AndAlso .From IsNot Nothing Then .ReplyToList.Add(.From)

                        ' The wait dialog is shown only with ShowUI, but its labels are updated
                        ' after the send either way.
                        If oSent.ShowUI Then
                            With frm
                                .lblTitle.Text = "obroRa Technologies Email"
                                .lblTopLine.Text = "Please Wait..."
                                .lblBottomLine.Text = "Email generating in process."
                                .Show()
                                Application.DoEvents()
                                .BringToFront()
                            End With
                        End If
                    End With

                    S.SMTPSupport.Send(Message)
                    frm.lblTopLine.Text = "Email from obroRa " & My.Application.Info.AssemblyName
                    frm.lblBottomLine.Text = "Email sent successfully."
                    Application.DoEvents()
                    ' Sleep blocks the UI thread for two seconds so the success text stays visible
                    ' before Using disposes the dialog.
                    System.Threading.Thread.Sleep(2000)
                    Return True
                Catch ex As Exception When TypeOf ex Is SmtpException OrElse Message.From Is Nothing
                    frm.lblTopLine.Text = "Email from obroRa " & My.Application.Info.AssemblyName
                    frm.lblBottomLine.Text = "Your email message has failed. You can go to options and verify your settings or contact support"
                    Application.DoEvents()
                    Return False
                Finally
                    Message.Dispose()
                End Try
            End Using
        End If

    End Function

    Public Function CreateVCard() As Boolean
        ' Without a loaded user, support is texted and Nothing is returned, which a Boolean reads
        ' as False.
        If oClsUser Is Nothing Then
            TextSupport(New ClsEmail With {.Body = "Trying to send Vcard but no ClsUser"})
            Return Nothing
        Else
            Try
                Dim vCardPath As String
                Dim fs As Object
                Dim f As Object

                ' The card is named after the user ID, e.g. "<UserDocPath>\42.vcf", and
                ' CreateTextFile with True overwrites any earlier card.
                vCardPath = S.UserDocPath & "\" & oClsUser.ID & ".vcf"
                fs = CreateObject("Scripting.FileSystemObject")
                f = fs.CreateTextFile(vCardPath, True)
                f.WriteLine("BEGIN:VCARD")
                f.WriteLine("VERSION:2.1")
                Dim first As String = oClsUser.FirstName
                Dim last As New List(Of String) From {oClsUser.LastName}
                Dim company As String
                If oClsShop Is Nothing Then
                    If IsNumeric(oClsUser.CompanyID) Then
                        company = "Company ID " & WB(oClsUser.CompanyID) & "-Multishop"
                    Else
                        company = "Multishop (No company)"
                    End If
                Else
                    ' IIf evaluates both arguments, so CompanyName.Trim runs even when the company
                    ' ID is not numeric.
                    company = IIf(IsNumeric(oClsUser.CompanyID), oClsShop.CompanyName.Trim & " - ", "") & oClsShop.ShopName
                End If

                ' Replace is case-sensitive and also matches inside words. "Smith Auto Collision
                ' Center" becomes "Smith Auto  Center", then "Smith Auto", then "Smith".
                company = company.Replace("Collision", String.Empty).Trim
                company = company.Replace("Shop", String.Empty).Trim
                company = company.Replace("Center", String.Empty).Trim
                company = company.Replace("Auto", String.Empty).Trim
                company = company.Replace("Repairs", String.Empty).Trim
                ' The triple replace runs before the double one, so runs of up to four spaces left
                ' by the removals shrink to one.
                company = company.Replace("   ", " ")
                company = company.Replace("  ", " ")

                last.Add("(" & company & ")")

                With f
                    If oClsShop IsNot Nothing Then
                        ' The title is added only when the shop's Contact equals the user's "First
                        ' Last" exactly.
                        If oClsShop.Contact = oClsUser.FirstName & " " & oClsUser.LastName Then
                            last.Add("-")
                            last.Add(oClsShop.ContactTitle)
                            .WriteLine("TITLE:" & oClsShop.ContactTitle)
                        End If
                    End If

                    ' The family-name field carries the last name, the company in parentheses and
                    ' an optional "- title". Last "Doe", company "Smith", first "Jane" gives
                    ' "N:Doe (Smith);Jane" and "FN:Jane Doe (Smith)".
                    .WriteLine("N:" & String.Join(" ", last.ToArray) & ";" & first)
                    .WriteLine("FN:" & first & " " & String.Join(" ", last.ToArray))
                    .WriteLine("TEL;CELL:" & oClsUser.CellPhone)
                    .WriteLine("EMAIL;WORK:" & oClsUser.Email)
                    If oClsShop IsNot Nothing Then .WriteLine("ADR;WORK:;;" & oClsShop.Address & ";" & oClsShop.City & ";" & oClsShop.State & ";" & oClsShop.Zip & ";USA")
                    .WriteLine("END:VCARD")
                End With

                f.Close()
                ' The shared oClsEmail carries the card path to TextFromUser, which uploads it and
                ' texts the link; it is cleared afterward. VcardSent is set only when that text
                ' succeeds.
                oClsEmail = New ClsEmail With {.Body = "New user VCard"}

                oClsEmail.AttList.Add(vCardPath)
                If TextFromUser(oClsEmail) Then
                    oClsUser.VcardSent = True
                End If

                oClsEmail = Nothing
            Catch ex As System.Exception
                TextSupport(New ClsEmail With {.Body = "Exception error creating vcard. Msg: " & ex.Message})
            End Try
        End If
    End Function

    ''' <summary>
    ''' An Async Sub returns to its caller at the first Await, so callers cannot await the send or
    ''' see its result; failure is shown only through the message box below.
    ''' </summary>
    Public Async Sub SendEmailTwilio(oSent As ClsEmail)
        Dim sender As EmailSender

        With oSent
            Try
                If .ShowUI Or oSent.ToList.Count = 0 Then
                    Using frm As New FrmEmail(oSent)
                        frm.BringToFront()

                        If frm.ShowDialog() = DialogResult.Cancel Then
                            frm.NewEmail = Nothing
                            oSent = Nothing
                            Return
                        End If

                        oSent = frm.NewEmail
                        frm.NewEmail = Nothing
                    End Using

                    ' After the dialog, an empty recipient list ends the call without sending.
                    If oSent.ToList.Count = 0 Then
                        MsgBox("Must have an email address to continue")
                        Return
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End With

        sender = New EmailSender()
        ' The outcome comes from EmailSender.SendEmailAsync; only a False result is reported to
        ' the user.
        Dim res = Await sender.SendEmailAsync(oSent)

        If res = True Then
        Else
            MsgBox("Failed to send email.")
        End If
    End Sub

End Module
