''' <summary>
''' Moves files to and from an FTP server and manages its folders, building a fresh request for each
''' call with the credentials in S.FTPUsername and S.FTPPassword. FTPDownload puts S.FTPPath in
''' front of a relative source, while FTPUpload, CreateFtpFolder and FTPDirectoryExists take full
''' FTP URIs. CreateFtpFolder calls FTPDirectoryExists first and sends MKD only when the listing
''' fails. Errors are shown in message boxes or passed to SendExError, and the caller gets False
''' instead of an exception.
''' </summary>
Module FTP
    Public Function FTPDownload(oSource As String, oDest As String, Optional oReadOnly As Boolean = True) As Boolean
        ' The inputs are checked before any network work. Return Nothing in a Boolean function
        ' gives False, so a missing path or folder returns the same value as a failed download.
        If oSource Is Nothing Or oSource = String.Empty Then
            MsgBox("Source path missing.", vbOKOnly, "Missing Path")
            Return Nothing
        ElseIf oDest Is Nothing Or oDest = String.Empty Then
            MsgBox("Destination path is missing", vbOKOnly, "Missing Path")
            Return Nothing
        ElseIf Not IO.Directory.Exists(IO.Path.GetDirectoryName(oDest)) Then
            MsgBox("Destination folder does not exist", vbOKOnly, "Missing folder")
            Return Nothing
        Else
            ' The source is relative to S.FTPPath, so "a/b.txt" becomes S.FTPPath & "a/b.txt". The
            ' destination is a local file path.
            oSource = S.FTPPath & oSource
            Try
                Using Client As New Net.WebClient
                    Client.Credentials = New Net.NetworkCredential(S.FTPUsername, S.FTPPassword)
                    Client.DownloadFile(oSource, oDest)
                End Using
                ' By default, setting Attributes in the FileInfo initializer marks the downloaded
                ' file read-only on disk.
                If oReadOnly Then
                    Dim FileStuff As New IO.FileInfo(oDest) With {.Attributes = IO.FileAttributes.ReadOnly}
                End If
                Return True
            Catch ex As Exception
                SendExError("Download " & WB(oDest) & " has failed.", ex, True, True, Nothing)
                Return False
            End Try
        End If
    End Function
    Public Function FTPUpload(oSource As String, oDest As String) As Boolean
        Dim lRequest As Net.FtpWebRequest
        lRequest = CType(Net.FtpWebRequest.Create(oDest), Net.FtpWebRequest)
        Try
            lRequest.Credentials = New Net.NetworkCredential(S.FTPUsername, S.FTPPassword)
            lRequest.Method = "STOR"
            ' The whole file is read into memory before the connection opens, so a missing local
            ' file fails here and is caught below.
            Dim bytes() As Byte = System.IO.File.ReadAllBytes(oSource)
            Using request_stream As IO.Stream = lRequest.GetRequestStream
                request_stream.Write(bytes, 0, bytes.Length)
                bytes = Nothing
                request_stream.Close()
                request_stream.Dispose()
            End Using
            Return True
        Catch ex As Exception
            SendExError("Upload FTP", ex, False, False, Nothing)
            MsgBox("Error uploading file. Message: " & ex.Message)
            Return False
        Finally
            ' Abort runs after both success and failure, which releases the request's connection.
            lRequest.Abort()
        End Try
    End Function

    Public Function CreateFtpFolder(folder_name As String) As Boolean
        ' If the listing succeeds, the folder counts as existing and True is returned without
        ' sending MKD.
        If Not FTPDirectoryExists(folder_name) Then
            Dim request As Net.FtpWebRequest =
                DirectCast(Net.FtpWebRequest.Create(folder_name),
                           Net.FtpWebRequest)
            request.Credentials = New Net.NetworkCredential(S.FTPUsername, S.FTPPassword)
            request.Method = "MKD"

            ' Get the response.
            Try
                Using response As Net.FtpWebResponse =
                    DirectCast(request.GetResponse, Net.FtpWebResponse)
                End Using
            Catch ex As Net.WebException
                Dim response As Net.FtpWebResponse =
                    DirectCast(ex.Response, Net.FtpWebResponse)
                ' 550 means the folder exists and gives False, and any other failure also
                ' gives False.
                If response IsNot Nothing AndAlso response.StatusCode = Net.FtpStatusCode.ActionNotTakenFileUnavailable Then
                    ' The folder exists.
                    Return Nothing
                End If
                Return False
            End Try
        End If
        Return True
    End Function

    Public Function FTPDirectoryExists(directory As String) As Boolean
        ' Listing the folder is the test. Any WebException counts as the folder being absent, not
        ' only a missing folder.
        Dim request As Net.FtpWebRequest = Net.FtpWebRequest.Create(directory)
        request.Method = Net.WebRequestMethods.Ftp.ListDirectory
        request.Credentials = New Net.NetworkCredential(S.FTPUsername, S.FTPPassword)

        Try
            Using response = request.GetResponse()
            End Using
            Return True
        Catch ex As Net.WebException
            Return False
        End Try
    End Function

End Module
