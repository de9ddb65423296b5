' A form that sizes itself to at most 1353 by 813, clipped to the screen's working area, and
' centers itself. Once shown, it keeps a wait dialog up while a web view loads a page. On close,
' it can store the current version as the user's note number.
Public Partial Class FrmChanges
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim WidthX As Int16 = 1353
        Dim HeightX As Int16 = 813
        If WidthX > My.Computer.Screen.WorkingArea.Width Then WidthX = My.Computer.Screen.WorkingArea.Width
        If HeightX > My.Computer.Screen.WorkingArea.Height Then HeightX = My.Computer.Screen.WorkingArea.Height
        Me.Size = New System.Drawing.Size(WidthX, HeightX)
        ' For example, a 1920-wide working area with a 1353-wide form gives an X of about 284.
        Me.Location = New Point((My.Computer.Screen.WorkingArea.Width - Me.Width) / 2, (My.Computer.Screen.WorkingArea.Height - Me.Height) / 2)

    End Sub
    Private Sub FmChanges_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' The preference changes only when the box is ticked.
        If chkNoShowNote.Checked Then Crab.oClsUserPref.CurrentNoteNumber = Common.S.Ver
        Me.Close()
    End Sub

    Private Sub FmChanges_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim dlg As New DlgMini("Please wait while loading...", 0, True)
        dlg.Show()
        dlg.BringToFront()
        ' This lets the wait dialog paint before the blocking page load.
        Application.DoEvents()

        lblTitle.BringToFront()

        WebView1 = New VELTELIX.WebBrowser.WebView
        WebControl1.WebView = WebView1
        Try
            WebView1.LoadUrlAndWait("https://vendor.example/crab/upgrade.htm")
            Application.DoEvents()
        Finally
            ' The dialog is disposed even if the load throws.
            dlg.Dispose()
        End Try
    End Sub

End Class
