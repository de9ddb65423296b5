' Shows the upgrade notice with the current version and no control box, so the user closes it
' through its buttons. The one-week and one-day buttons set LastNotifyUpdate to 6 days and 1 day
' after today.
Imports Helpers


Public Class FrmUpgrade
    Private Sub FrmUpgrade_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
        Me.ControlBox = False
        lblVersion.Text = "Version " & oClSeShopProgram.CurrentVersion & " includes performance improvements, bug fixes, and new features."
    End Sub
    Private Sub BtnOneWeek_Click(sender As Object, e As EventArgs) Handles btnOneWeek.Click
        oClsUserPref.LastNotifyUpdate = DateAdd(DateInterval.Day, 6, Today)
    End Sub

    Private Sub BtnOneDay_Click(sender As Object, e As EventArgs) Handles btnOneDay.Click
        oClsUserPref.LastNotifyUpdate = DateAdd(DateInterval.Day, 1, Today)
    End Sub

End Class
