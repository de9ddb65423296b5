''' <summary>
''' Fills the startup form's labels and icon from assembly metadata and resources when it loads.
''' </summary>
Public Class frmStartup

    Private Sub FrmStartup_Load(sender As Object, e As EventArgs) Handles Me.Load
        ApplicationTitle1.Text = My.Application.Info.ProductName
        Version.Text = "Software Version: " & My.Application.Info.Version.ToString & IIf(My.Application.Info.Trademark = String.Empty, "", "_" & My.Application.Info.Trademark)
        Copyright.Text = "Copyright " & Today.Year
        lblStatus.Text = "Begin startup procedure"
        ' Chr(169) appends the © sign.
        ApplicationTitle2.Text = "Powered by Amazon Web Services" & Chr(169)
        Me.Icon = My.Resources.AppIcon

    End Sub

End Class
