''' <summary>
''' Edits printer settings in one of two modes chosen at construction: setup mode shows the full
''' options pane for saving program defaults, while single-print mode shows a row of copy-count
''' buttons with the options pane collapsed. Load fills the printer list and fields from
''' ProgramPageSettings, then clears oLoading so the checkbox handler starts reacting. Save writes
''' the fields to oReg and closes with OK, while a copy button sets oQty and closes with Yes, so the
''' caller tells the outcomes apart by DialogResult. Margin boxes are checked on leaving and reset
''' from ProgramPageSettings when invalid.
''' </summary>
Public Class frmPrintSetup
    ''' <summary>
    ''' Stays True until the end of Load so that setting ChkSystemDefault.Checked there does not
    ''' change whether the printer list is enabled.
    ''' </summary>
    Private oLoading As Boolean = True
    Private oSetup As Boolean
    ''' <summary>
    ''' Copy count, 1 unless a copy button is clicked.
    ''' </summary>
    Public oQty As Byte = 1

    Public Sub New(oSetup As Boolean)

        ' This call is required by the designer.
        InitializeComponent()
        Me.oSetup = oSetup
        If oSetup = True Then
            ' In setup mode the printer list starts disabled when the stored default-printer flag
            ' is set.
            cbxPrinters.Enabled = Not oReg.oUseDefaultPrinter
            lblTitle.Text = "Program default printer settings"
            lblShow.Text = ""
            tlpOptions.Visible = True
            tlpPrint.Visible = False
            tlpOptions.Height = 306
            Me.Height = 430
        Else
            lblTitle.Text = "Single instance printer settings"
            lblShow.Text = "Show more options >"
            ChkSystemDefault.Visible = False
            Me.Height = 257
            tlpOptions.Visible = False
            tlpPrint.Visible = True
            ' 43 * 5 + 31 = 246, the same amount LblShow_Click adds to or removes from the form
            ' height when the pane is toggled.
            tlpOptions.Height = (43 * 5) + 31
        End If
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub FrmPrintSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If enumeration throws, the message lists the printer names added before the failure.
            For Each oPrinter As String In Printing.PrinterSettings.InstalledPrinters
                cbxPrinters.Items.Add(oPrinter.ToString)
            Next
        Catch ex As Exception
            MsgBox("Failed at loading installed printers" & vbCrLf & "Error: " & ex.Message _
                   & vbCrLf & "Installed printers:" & vbCrLf & Join(cbxPrinters.Items.Cast(Of String).ToArray, vbCrLf))
        End Try

        Try
            With ProgramPageSettings
                cbxPrinters.Text = .PrinterSettings.PrinterName
                ChkSystemDefault.Checked = oReg.oUseDefaultPrinter
                rbnLandscape.Checked = .Landscape
                chkCollate.Checked = .PrinterSettings.Collate
                chkColor.Checked = .Color
                tbxTop.Text = .Margins.Top
                tbxLeft.Text = .Margins.Left
                tbxRight.Text = .Margins.Right
                tbxBottom.Text = .Margins.Bottom
            End With
        Catch ex As Exception
            MsgBox("Error loading settings from ProgramPageSettings" & vbCrLf & "Error:" & ex.Message)
        End Try

        If Not oSetup Then
            ' Buttons sit in columns 1 to 10 of row 0 of tlpCount. Each gets its column number as
            ' text, and button 1 is highlighted as the default count.
            For J As Byte = 1 To 10
                Dim oButton As Button = tlpCount.GetControlFromPosition(J, 0)
                oButton.Text = J
                If J = 1 Then
                    oButton.BackColor = Color.Red
                    oButton.ForeColor = Color.White
                End If
            Next
        End If

        btnSave.Focus()
        oLoading = False
    End Sub

    Private Sub TbxLeft_Leave(sender As Object, e As EventArgs) Handles tbxLeft.Leave

        ' An invalid entry is replaced by the value in ProgramPageSettings, not by the last valid
        ' value typed in this dialog.
        If Not IsValidMargin(sender.text) Then
            tbxLeft.Text = ProgramPageSettings.Margins.Left
        End If
    End Sub

    Private Sub TbxRight_Leave(sender As Object, e As EventArgs) Handles tbxRight.Leave
        If Not IsValidMargin(sender.text) Then
            tbxRight.Text = ProgramPageSettings.Margins.Right
        End If
    End Sub

    Private Sub TbxTop_Leave(sender As Object, e As EventArgs) Handles tbxTop.Leave

        If Not IsValidMargin(sender.text) Then
            tbxTop.Text = ProgramPageSettings.Margins.Top
        End If
    End Sub

    Private Sub TbxBottom_Leave(sender As Object, e As EventArgs) Handles tbxBottom.Leave

        If Not IsValidMargin(sender.text) Then
            tbxBottom.Text = ProgramPageSettings.Margins.Bottom
        End If
    End Sub

    Private Sub AllButtons_Click(sender As Button, e As EventArgs) Handles Button9.Click, Button8.Click, Button7.Click, Button6.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, Button10.Click, Button1.Click
        'Is called when simple preview is open. Used to determine the number of copies to print
        oQty = sender.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        oReg.PrinterName = cbxPrinters.Text
        oReg.UseDefaultPrinter = ChkSystemDefault.Checked
        oReg.Landscape = rbnLandscape.Checked
        oReg.Collate = chkCollate.Checked
        oReg.Color = chkColor.Checked
        ' Margins are stored as one comma-joined string in the order left, right, top, bottom, as
        ' typed. Only the Leave checks keep them numeric and in range.
        oReg.Margins = tbxLeft.Text & "," & tbxRight.Text & "," & tbxTop.Text & "," & tbxBottom.Text
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub LblShow_Click(sender As Object, e As EventArgs) Handles lblShow.Click
        If tlpOptions.Visible Then
            'closing options pane
            lblShow.Text = "Show more options >"
            tlpOptions.Visible = False
            Me.Height -= 246
        Else
            'opening options pane
            lblShow.Text = "Hide options <"
            tlpOptions.Visible = True
            Me.Height += 246
        End If
    End Sub

    Private Function IsValidMargin(oValue As Object) As Boolean
        'Return value of true indicates a valid level. Values of false are invalid according to criteria of individual value
        If oValue = String.Empty Then
            MsgBox("Invalid input. Must be a number between 0 and 100.", , "Invalid Entry")
        ElseIf IsNumeric(oValue) Then
            ' The bounds are exclusive, so 0 and 100 pass while 101 fails.
            If oValue > -1 And oValue < 101 Then Return True Else MsgBox("Invalid input. Must be between 0 and 100.", , "Invalid Entry")
        Else
            MsgBox("Invalid input. Must be a number value between 0 and 100.", , "Invalid Entry")
        End If
        Return False
    End Function

    Private Sub ChkSystemDefault_MouseUp(sender As Object, e As MouseEventArgs) Handles ChkSystemDefault.MouseUp
        ' Runs after the click has flipped Checked, so the list is disabled whenever the system
        ' default is chosen.
        cbxPrinters.Enabled = Not ChkSystemDefault.Checked
    End Sub

    Private Sub ChkSystemDefault_CheckedChanged(sender As Object, e As EventArgs) Handles ChkSystemDefault.CheckedChanged
        ' Load sets Checked in both modes, and a single print keeps its printer list enabled.
        If Not oLoading Then cbxPrinters.Enabled = Not ChkSystemDefault.Checked
    End Sub
End Class
