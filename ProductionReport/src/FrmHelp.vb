''' <summary>
''' Help window whose buttons either open a web page in a new FrmBrowser window or show a resource
''' image in a DlgQR dialog. Browser windows are shown modelessly, so this form stays usable beside
''' them. For each QR dialog the form hides itself, waits on ShowDialog, then reappears, and the
''' Using block disposes the dialog afterwards.
''' </summary>
Public Class FrmHelp
    Private Sub FrmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.AppIcon
    End Sub

    Private Sub BtnTips_Click(sender As Object, e As EventArgs) Handles btnTips.Click
        ' Every click builds a new window, so repeated clicks open duplicate pages.
        Dim frm As New FrmBrowser(New ClsBrowse With {.FilePath = "https://www.eshoptech.example/crab/crabtips.htm"}, "")
        frm.Show()
    End Sub

    Private Sub BtnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Dim frm As New FrmBrowser(New ClsBrowse With {.FilePath = "https://eshoptech.example/crab/crabhelp.htm"}, "")
        frm.Show()
    End Sub

    Private Sub BtnRemind_Click(sender As Object, e As EventArgs) Handles BtnRemind.Click
        Dim frm As New FrmBrowser(New ClsBrowse With {.FilePath = "https://eshoptech.example/crab/crabreminders.htm"}, "")
        frm.Show()
    End Sub

    Private Sub BtnReminderQR_Click(sender As Object, e As EventArgs) Handles btnReminderQR.Click
        Using dlg As New DlgQR(My.Resources.QRReminder)
            ' Hiding first leaves only the dialog on screen; Me.Show runs only once ShowDialog
            ' returns after the dialog closes.
            Me.Hide()
            dlg.ShowDialog()
            Me.Show()
        End Using
    End Sub

    Private Sub BtnQRHelp_Click(sender As Object, e As EventArgs) Handles BtnQRHelp.Click
        Using dlg As New DlgQR(My.Resources.QRHelp)
            Me.Hide()
            dlg.ShowDialog()
            Me.Show()
        End Using

    End Sub

    Private Sub BtnTipsQR_Click(sender As Object, e As EventArgs) Handles BtnTipsQR.Click
        Using dlg As New DlgQR(My.Resources.QRTips)
            Me.Hide()
            dlg.ShowDialog()
            Me.Show()
        End Using

    End Sub
End Class
