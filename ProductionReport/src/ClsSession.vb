' Builds the state for one run in its constructor: the database connection string and its parts,
' folder paths under the user profile, a deployment flag and a machine identifier. The remaining
' fields are plain state set elsewhere. Each step records its name in oLast, so a failure can be
' reported by step and shown in a dialog.
Imports Newtonsoft.Json.Linq
Imports System.IO

Public Class ClsSession
    Public oLast As String
    Public Database As String = "Database=obroRaDB"
    Public IsAdmin As Boolean
    Public SelFromList As Boolean
    Public UIDChanged As Boolean
    Public Version As String
    Public PhoneSupport, PhoneNew, PhoneUser As Object
    Public FTPPath, HTMLPath, FTPUsername, FTPPassword As String
    Public ApiKey, SID, Token As String 'Twilio api call
    Public AIApiName, AIApiSecretKey As String
    Public FullReset, Refresh, ResetFonts, ResetColumns, RerunDisplay, ResetSubletMenu, ResetDateCols, ResetShops As Boolean
    Public ConnList As New List(Of String)
    Public ConnString As Object
    Public Ver As String = My.Application.Info.Version.ToString & If(My.Application.Info.Trademark = String.Empty, "", "_" & My.Application.Info.Trademark)
    Public MandatoryUpgrade As Boolean
    Public UpgradeAvailable As Boolean
    Public Downgrade As Boolean
    Public ErrorPath As String
    Public MacAddress As Object
    Public MsgReason As Object
    Public DevCPU As Boolean = False
    Public SMTPSupport As Mail.SmtpClient
    Public SMTPUser As Mail.SmtpClient
    Public SMTPTalvoto As Mail.SmtpClient
    Public SendLogReason As New List(Of String)
    Public ShowNote As Boolean
    Public LastRODataCheck As Date?
    Public UserProfile, UserDocPath As Object
    Public TeamViewerPath As String
    Public TempPath As Object
    Public ProgDocPath As Object
    Public ViewFileStatus As Boolean
    Sub New()
        Try
            oLast = "Load conn string"
            ConnString = "Server=sqlhost.example,1433;Database=obroRaDB;User ID=<db-user>;Password=<db-password>"
            ' ConnList holds the same four key=value parts as ConnString, one per entry, in the
            ' same order.
            ConnList.Add("Server=sqlhost.example,1433")
            ConnList.Add("Database=obroRaDB")
            ConnList.Add("User ID=<db-user>")
            ConnList.Add("Password=<db-password>")
            oLast = "Load user profile"
            UserProfile = Environ("UserProfile")
            oLast = "Get doc path"
            UserDocPath = IO.Path.Combine(UserProfile, "Documents")
            ' Creating the Documents folder is harmless when it already exists, and it gives the
            ' error file and other paths below a parent folder.
            My.Computer.FileSystem.CreateDirectory(UserDocPath)
            oLast = "Set error path"
            ErrorPath = IO.Path.Combine(UserDocPath, "ErrorFile.txt")
            oLast = "Set Team Viewer path"
            TeamViewerPath = IO.Path.Combine(UserDocPath, "TeamViewerQS.exe")
            oLast = "Is devcpu"
            ' DevCPU is True whenever the program is not running as a network (ClickOnce)
            ' deployment, for example when started from a build folder.
            DevCPU = Not System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed
            oLast = "Temp path"
            TempPath = Environ("Temp")

            oLast = "Mac address"
            ' The first interface whose name matches "Local Area Connection*" supplies its
            ' hardware address as hex digits without separators; later matches are ignored.
            For Each n As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
                If n.Name Like "Local Area Connection*" Then
                    MacAddress = n.GetPhysicalAddress.ToString
                    Exit For
                End If
            Next
            oLast = "Get mac address"
            ' With no matching interface, the computer name is used instead, so MacAddress is set
            ' unless an earlier step threw.
            If MacAddress Is Nothing Then
                oLast = "computer name"
                MacAddress = Environ("COMPUTERNAME")
            End If
        Catch ex As Exception
            ' A failure emails the step held in oLast and shows the exception message in a dialog.
            ' Fields set before the failure keep their values.
            Email.TextSimpleNoInfo(New ClsEmail With {.Body = "Failed at loading session " & WP(oLast)})
            Using DlgExMsg As New DlgExMsg("Load new session", "Unknown failure", ex.Message, True, Nothing)
                DlgExMsg.ShowDialog()
            End Using
        End Try
    End Sub
End Class
