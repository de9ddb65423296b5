''' <summary>
''' Shows a block of text in a rich text box sized to its line count and highlights known marker
''' phrases. The constructor loads the text and sets the form height. On Load, FormatText is called
''' once per phrase to color, size, bold and optionally center each occurrence. The calls run in
''' order, so a later phrase can reformat text that an earlier one already touched.
''' </summary>
Public Class frmMsgFormat
    Private oStrings() As String
    Public Sub New(ByVal oString As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        rtbMessage.Text = oString
        oStrings = oString.Split(vbLf)
        ' About 13 pixels per line plus 100 for the frame; for example, 20 lines give 360, capped
        ' at the screen's working area height.
        Me.Height = 100 + oStrings.Count * 13
        If Me.Height > My.Computer.Screen.WorkingArea.Height Then
            Me.Height = My.Computer.Screen.WorkingArea.Height
        End If
        Me.Icon = My.Resources.AppIcon
    End Sub
    Private Sub FrmMsgFormat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatText("Successful", Color.Green, Color.Transparent, 8, False)
        FormatText("=========================Begin Common Startup Actions=================================================================", Color.Blue, Color.Transparent, 8, True)
        FormatText("End Common Startup Actions", Color.Blue, Color.Transparent, 8, False)
        FormatText("=========================Begin Program Specific Actions=================================================================", Color.Blue, Color.Transparent, 8, True)
        FormatText("End Program Specific Actions", Color.Blue, Color.Transparent, 8, False)
        FormatText("=========================Begin Finalize Actions=================================================================", Color.Blue, Color.Transparent, 8, True)
        FormatText("End Finalize Actions", Color.Blue, Color.Transparent, 8, False)
        FormatText("Failed", Color.Red, Color.Transparent, 8, False)
        FormatText("Warning", Color.Red, Color.Transparent, 8, False)
        FormatText("Initial Paths Verify", Color.Blue, Color.Transparent, 8, False)
        FormatText("Computer Environment", Color.Blue, Color.Transparent, 8, False)
        ' Only this call sets oLine, so the whole session log line is highlighted, not just the
        ' phrase.
        FormatText("Start Session Log", Color.Blue, Color.Transparent, 10, True, True)
        FormatText("This is a list of all web addresses for each list.", Color.Red, Color.Transparent, 12, True)
        FormatText("Copy And paste the appropriate link in an email to the recipient.", Color.Red, Color.Transparent, 12, True)
        ' Clears the last highlight selection so the text opens with the caret at the start and
        ' nothing selected.
        rtbMessage.SelectionStart = 0
        rtbMessage.SelectionLength = 0

    End Sub
    Private Sub FormatText(ByVal oString As String, oFColor As System.Drawing.Color, oBColor As System.Drawing.Color, oSize As Short, oCenter As Boolean, Optional oLine As Boolean = False)
        Dim begin As Integer = 0
        Dim oLength As Integer = oString.Length

        Do
            ' Searches from begin so each pass finds the next occurrence; the loop ends when
            ' IndexOf returns -1.
            begin = rtbMessage.Text.IndexOf(oString.Trim, begin)
            If begin > -1 Then
                If oLine Then
                    ' Extends the selection from the match to the next line feed; when the match
                    ' is on the last line with no feed, it runs to the end of the text.
                    oLength = rtbMessage.Text.IndexOf(vbLf, begin) - begin
                    If oLength < 0 Then
                        oLength = rtbMessage.Text.Length - begin
                    End If
                End If
                rtbMessage.Select(begin, oLength)

                rtbMessage.SelectionColor = oFColor
                rtbMessage.SelectionBackColor = oBColor
                rtbMessage.SelectionFont = New Font("Microsoft Sans Serif", oSize, FontStyle.Bold)

                If oCenter Then
                    rtbMessage.SelectionAlignment = HorizontalAlignment.Center
                End If
            Else
                Exit Do
            End If
            ' Moves past the formatted span so the same occurrence is not found again.
            begin += oLength
        Loop
    End Sub
End Class
