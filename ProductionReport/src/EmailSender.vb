' Sends mail through the SendGrid client in two ways. The first overload takes explicit sender,
' recipient, subject, plain and HTML bodies, and optional file paths. The second takes a ClsEmail:
' it mails every address in ToList, attaches the XMLtoFile string as a spreadsheet, and attaches
' the AttList files. Both read each file from disk, Base64-encode it, and label .jpg files
' image/jpeg and everything else text/plain. Each returns True only on a 202 Accepted reply; any
' other status or exception yields False.
Imports SendGrid
Imports SendGrid.Helpers.Mail
Imports System.IO

''' <summary>
''' Holds no fields; each call builds its own client and message.
''' </summary>
Public Class EmailSender
    'Sends a single email with a list of attachments
    Public Async Function SendEmailAsync(fromEmail As String, fromName As String, toEmail As String, toName As String, subject As String, oBody As String, htmlContent As String, Optional oAttach As List(Of String) = Nothing) As Task(Of Boolean)
        Dim oSendGridClient As SendGridClient
        Dim oFromEmail As EmailAddress
        Dim oToEmail As EmailAddress
        Dim oSendGridMessage As SendGridMessage
        Dim i As SByte
        Dim oFullPath, oFileNameOnly As String
        Dim oImageBytes As Byte()
        Dim oImageEncoded As String
        Dim oMIME As String
        Dim oAttachment As Attachment

        Try
            ' Initialize SendGrid client
            oSendGridClient = New SendGridClient(S.ApiKey)
            oFromEmail = New EmailAddress(fromEmail, fromName)
            oToEmail = New EmailAddress(toEmail, toName)

            ' Create single email message
            oSendGridMessage = MailHelper.CreateSingleEmail(oFromEmail, oToEmail, subject, oBody, htmlContent)

            ' A Nothing or empty list skips this block, leaving Attachments unset, so the message
            ' goes out with its bodies only.
            If oAttach IsNot Nothing AndAlso oAttach.Count > 0 Then

                'Loop through and add each file in the collection to the email
                oSendGridMessage.Attachments = New List(Of Attachment)()
                For i = 0 To oAttach.Count() - 1
                    'SendGrid requires the attachment to be encoded in Base64
                    oFullPath = oAttach(i)
                    oFileNameOnly = Path.GetFileName(oAttach(i))
                    ' ReadAllBytes loads the whole file into memory and throws on a missing or
                    ' unreadable path; the Catch below turns that into False, so one bad path
                    ' cancels the entire send.
                    oImageBytes = File.ReadAllBytes(oFullPath)
                    oImageEncoded = Convert.ToBase64String(oImageBytes)
                    ' The comparison is exact and case-sensitive, so photo.jpg gets image/jpeg
                    ' while photo.JPG or photo.jpeg fall through to text/plain.
                    If Path.GetExtension(oAttach(i)) = ".jpg" Then
                        oMIME = "image/jpeg"
                    Else
                        oMIME = "text/plain"
                    End If

                    oAttachment = New Attachment()
                    oAttachment.Content = oImageEncoded
                    oAttachment.Type = oMIME
                    oAttachment.Filename = oFileNameOnly
                    oAttachment.Disposition = "attachment"
                    oSendGridMessage.Attachments.Add(oAttachment)

                Next i
            End If
            ' Send the email
            Dim response = Await oSendGridClient.SendEmailAsync(oSendGridMessage)

            ' Only 202 counts as success; any other status code, including other 2xx codes, falls
            ' to the logging branch and returns False.
            If response.StatusCode = System.Net.HttpStatusCode.Accepted Then
                Return True
            Else
                ' The response body holds the service's explanation of the rejection and is read
                ' only to write it to the console.
                Dim result = Await response.Body.ReadAsStringAsync()
                Console.WriteLine(result)
            End If
        Catch ex As Exception
            Console.WriteLine($"Error sending email: {ex.Message}")
        End Try

        Return False
    End Function

    'Accepts a ClsEmail object to add the attachments and email list
    Public Async Function SendEmailAsync(oSent As ClsEmail) As Task(Of Boolean)
        Dim oSendGridClient As SendGridClient
        Dim oFromEmail As EmailAddress
        Dim oToEmailList As List(Of EmailAddress)
        Dim i As Byte
        Dim oSendGridMessage As SendGridMessage
        Dim oAttachmentName As String
        Dim oMIME As String
        Dim oBytes() As Byte
        Dim oBase64Encoded As String
        Dim oFullPath, oFileNameOnly As String
        Dim j As SByte
        Dim oImageBytes As Byte()
        Dim oImageEncoded As String
        Dim oAttachment As Attachment

        Try
            ' Initialize SendGrid client
            oSendGridClient = New SendGridClient(S.ApiKey)
            ' The display name joins oClsUser's first and last names with a fixed suffix, so
            ' oClsUser must be set before this overload runs.
            oFromEmail = New EmailAddress("reports@shopmail.example", oClsUser.FirstName & " " & oClsUser.LastName & " (Crab Report)")

            ' Create the multiple recipient email list
            oToEmailList = New List(Of EmailAddress)
            For i = 0 To oSent.ToList.Count - 1
                ' Addresses are added without display names, in ToList order.
                oToEmailList.Add(New EmailAddress(oSent.ToList(i), Nothing))
            Next

            ' Create the message
            oSendGridMessage = MailHelper.CreateSingleEmailToMultipleRecipients(oFromEmail, oToEmailList, oSent.Subject, oSent.Body, Nothing)

            ' The XML string is UTF-8 encoded, then Base64 encoded in memory without touching
            ' disk; the file name comes from oClsShop.ShopName, so oClsShop must be set whenever
            ' XMLtoFile is present.
            If Not oSent.XMLtoFile Is Nothing Then
                'Add xls Excel attachment
                oSendGridMessage.Attachments = New List(Of Attachment)
                oAttachmentName = oClsShop.ShopName & "_Crab_Report.xls"
                oMIME = "text/plain"
                oBytes = System.Text.Encoding.UTF8.GetBytes(oSent.XMLtoFile)
                oBase64Encoded = Convert.ToBase64String(oBytes)

                oSendGridMessage.AddAttachment(oAttachmentName, oBase64Encoded, oMIME)
            End If

            If oSent.AttList.Count > 0 Then
                'Loop through and add each file in the collection to the email
                If oSendGridMessage.Attachments Is Nothing Then
                    oSendGridMessage.Attachments = New List(Of Attachment)()
                End If
                For j = 0 To oSent.AttList.Count - 1
                    'SendGrid requires the attachment to be encoded in Base64
                    oFullPath = oSent.AttList(j)
                    oFileNameOnly = Path.GetFileName(oSent.AttList(j))
                    oImageBytes = File.ReadAllBytes(oFullPath)
                    oImageEncoded = Convert.ToBase64String(oImageBytes)
                    If Path.GetExtension(oSent.AttList(j)) = ".jpg" Then
                        oMIME = "image/jpeg"
                    Else
                        oMIME = "text/plain"
                    End If

                    oAttachment = New Attachment()
                    oAttachment.Content = oImageEncoded
                    oAttachment.Type = oMIME
                    oAttachment.Filename = oFileNameOnly
                    oAttachment.Disposition = "attachment"
                    oSendGridMessage.Attachments.Add(oAttachment)
                Next j
            End If

            ' Send the email
            Dim response = Await oSendGridClient.SendEmailAsync(oSendGridMessage)

            'Return status
            If response.StatusCode = System.Net.HttpStatusCode.Accepted Then
                Return True
            Else
                Dim result = Await response.Body.ReadAsStringAsync()
                ' Unlike the first overload, this one reports the service's error text in a
                ' message box rather than on the console.
                MsgBox(result)
            End If
        Catch ex As Exception
            MsgBox($"Error sending email: {ex.Message}")
        End Try

        Return False
    End Function

End Class
