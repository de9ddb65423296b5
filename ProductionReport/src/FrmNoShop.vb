''' <summary>
''' A help form whose four link labels each open a separate kind of assistance: a web page in a
''' browser form, two modal instruction dialogs for exporting the report, and remote support. The
''' handlers are independent and share no state; each click builds its own objects and disposes the
''' dialogs once they close. The remote-support link behaves differently on a right click, deleting
''' a stored file before launching.
''' </summary>
Public Class FrmNoShop
    Private Sub FrmNoShop_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = My.Resources.AppIcon
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' FilePath is set before the browser form is built, because the form receives this
        ' ClsBrowse instance through its constructor.
        Dim b As New ClsBrowse()
        b.FilePath = "https://support.example/crab/createcccreport.htm" 'CCC example page
        Dim Browser As New FrmBrowser(b, "")
        ' Show rather than ShowDialog opens the page without blocking, so this form stays usable
        ' while the page is open.
        Browser.Show()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' The long instruction text is rebuilt on every click; the Using block disposes the dialog
        ' after ShowDialog returns.
        Using msg As New obroRaMsg("Locate Shop",
                                   "Running and exporting this report is designed to identify the shop on new workstations or for new users." & $"{Nl}" &
                                   "It does not contain any data but will populate the data from the cloud database if someone else in your shop is using the Crab progrm." & $"{Nl}" &
                                   "If this is a new shop, or you want to be able to export new data, either create the Crab report yourself using the instructions" &
                                   $" below on this form or contact support and they will create it for you." & $"{Nl}" &
                                   $"To continue, follow these instructions in CCC to identify your shop: {Nl + Nl}" &
                                   $"1. Go to 'Find Report'{Nl}" &
                                   $"2. On the left side next to 'Reports', select 'Production' in the dropdown box{Nl}" &
                                   $"3. On the right column open 'Production Schedule'{Nl}" &
                                   $"4. Make sure the correct shop is selected if there is a choice{Nl}" &
                                   $"5. Click 'Apply'{Nl}" &
                                   $"6. Click on 'Save As Excel' and select Save (use the default location){Nl}" &
                                   $"7. After the file is saved, Click 'Refresh' to continue", Nothing, Nothing, "OK", "I")
            msg.ShowDialog()
        End Using
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Using msg As New obroRaMsg("Export Crab Report",
                                  "If you already have the Crab report in CCC, just run it as normal and select 'Refresh' when done. Any shop location you use to export will add it to the Crab program." & vbCrLf &
                                  "If you do not have the Crab report in CCC, you can create it by following the instructions on the other link." & vbCrLf &
                                  "If you want support to create it for you just call the number below.", Nothing, Nothing, "OK", "I")
            ' ShowDialog blocks until the user presses OK, and disposal then follows at End Using.
            msg.ShowDialog()
        End Using
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        ' Only a right click clears the stored file; a left click goes straight to remote support.
        If e.Button = MouseButtons.Right Then   'Reset instructions
            If My.Computer.FileSystem.FileExists(S.TeamViewerPath) Then
                ' A failed delete is caught and reported through Email.TextSupport with the
                ' exception message, so the launch below still happens.
                Try
                    My.Computer.FileSystem.DeleteFile(S.TeamViewerPath)
                Catch ex As Exception
                    Email.TextSupport(New ClsEmail With {.Body = "Error deleting file - Remote support file error: " + ex.Message})
                End Try
            End If
        End If
        ' Runs on every click, whether the file was deleted, absent or failed to delete.
        Common.RunRemoteSupport()
    End Sub
End Class
