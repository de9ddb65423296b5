''' <summary>
''' Fills a combo box with the machine's drive names when the form loads, then on button click shows
''' details of the chosen drive in the second column of a table layout. The list must be filled
''' before a click can find a selection. Each drive property is read in its own Try, so a property
''' that fails shows "Drive not ready" in its row without stopping the other rows.
''' </summary>
Public Class FrmDriveTest
    Private Sub FrmDriveTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Get a list of local drives
        Dim allDrives() As System.IO.DriveInfo = System.IO.DriveInfo.GetDrives()

        For Each d As System.IO.DriveInfo In allDrives
            cbxDrives.Items.Add(d.Name)
        Next d
    End Sub

    Private Sub BtnGetInfo_Click(sender As Object, e As EventArgs) Handles btnGetInfo.Click
        ' With nothing selected there is no drive to query, so the table keeps whatever it showed
        ' before.
        If cbxDrives.SelectedItem Is Nothing Then Exit Sub

        ' Get the selected drive
        Dim driveName As String = cbxDrives.SelectedItem.ToString()

        Dim d As System.IO.DriveInfo = New System.IO.DriveInfo(driveName)

        With tlpInfo
            ' Column 1, rows 0 to 6, must already hold controls, because the result of
            ' GetControlFromPosition is used directly.
            .GetControlFromPosition(1, 0).Text = d.RootDirectory.ToString()

            Try      ' Show the current volume name.
                .GetControlFromPosition(1, 1).Text = d.VolumeLabel
            Catch driveNotReady As Exception
                .GetControlFromPosition(1, 1).Text = "Drive not ready"
            End Try
            Try      ' Show the drive type (ie, network).
                .GetControlFromPosition(1, 2).Text = d.DriveType.ToString()
            Catch driveNotReady As Exception
                .GetControlFromPosition(1, 2).Text = "Drive not ready"
            End Try
            Try      ' Show the format (for example, NTFS).
                .GetControlFromPosition(1, 3).Text = d.DriveFormat
            Catch driveNotReady As Exception
                .GetControlFromPosition(1, 3).Text = "Drive not ready"
            End Try
            Try      ' Show the total size.
                ' Bytes are divided by 1073741824 (2^30), so 536870912000 bytes shows as "500.00
                ' GB".
                .GetControlFromPosition(1, 4).Text = FormatNumber(d.TotalSize / 1073741824, 2) & " GB"
            Catch driveNotReady As Exception
                .GetControlFromPosition(1, 4).Text = "Drive not ready"
            End Try
            Try      ' Show the total free space available.
                .GetControlFromPosition(1, 5).Text = FormatNumber(d.TotalFreeSpace / 1073741824, 2) & " GB"
            Catch driveNotReady As Exception
                .GetControlFromPosition(1, 5).Text = "Drive not ready"
            End Try
            Try      ' Show whether the drive is ready.
                ' IsReady returns False rather than throwing for a drive that is not ready, so
                ' this row normally shows "False" instead of the Catch text.
                .GetControlFromPosition(1, 6).Text = d.IsReady.ToString()
            Catch ex As Exception
                .GetControlFromPosition(1, 6).Text = "Drive not ready"
            End Try
        End With
    End Sub

End Class
