''' <summary>
''' Shows a message dialog whose text is built in a RichTextBox from up to three sections: black
''' main text, an optional blue italic section and an optional closing black section, each set off
''' by blank lines. The constructor chooses the button panel from oBtn, the icon from a one-letter
''' code and the title. On Load the box is set to a fixed width and the form is resized to fit the
''' measured text height. The OK button closes the form with DialogResult.OK.
''' </summary>
Public Class obroRaMsg
    Public Sub New(ByVal oTitle As String, ByVal oString As String, Optional ByVal oColorText As String = Nothing, Optional ByVal oStrBlack As String = Nothing, Optional ByVal oBtn As String = "OK", Optional ByVal oIcon As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' One of the three button sets shows when oBtn is "OK", "ynot" or "ync"; any other value
        ' hides all three.
        Me.OK_Button.Visible = (oBtn = "OK")

        Me.tlpYesNot.Visible = (oBtn = "ynot")
        Me.TlpYNC.Visible = (oBtn = "ync")

        AddColoredText(Me.RtbMsg, oString, Color.Black)

        If oColorText IsNot Nothing Then 'New line required so the message is spaced out and not cramped together.
            RtbMsg.AppendText(Nl & Nl)
            AddColoredText(Me.RtbMsg, oColorText, Color.Blue)
        End If


        If oStrBlack IsNot Nothing Then
            RtbMsg.AppendText(Nl & Nl)
            AddColoredText(Me.RtbMsg, oStrBlack, Color.Black)
        End If

        ' Letters other than I, E and Q, including the default empty string, keep the designer's
        ' image.
        Select Case oIcon
            Case "I" : PictureBox1.Image = My.Resources.information
            Case "E" : PictureBox1.Image = My.Resources.computer
            Case "Q" : PictureBox1.Image = My.Resources.question
        End Select

        Me.Text = oTitle
    End Sub

    Private Sub obroRaMsg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resize form after initial text is set, if multiline
        ResizeFormForMultilineText()


    End Sub

    ''' <summary>
    ''' Records the length before appending so the new span can be selected and colored; blue text
    ''' is also made italic, which marks the oColorText section.
    ''' </summary>
    Private Sub AddColoredText(rtb As RichTextBox, msgText As String, textColor As Color) 'Adds multiline text from code.
        Dim startLength As Integer = rtb.Text.Length
        rtb.AppendText(msgText)
        rtb.SelectionStart = startLength
        rtb.SelectionLength = msgText.Length
        rtb.SelectionColor = textColor
        If textColor = Color.Blue Then
            Dim oldFont As Font = rtb.SelectionFont
            rtb.SelectionFont = New Font(oldFont, FontStyle.Italic)
        End If
        ' Reset selection
        rtb.SelectionStart = rtb.Text.Length
        rtb.SelectionLength = 0
    End Sub

    ''' <summary>
    ''' The width is fixed, so only the height follows the text; with the box top at 20 and a
    ''' measured height of 85, the client area becomes 640 by 205.
    ''' </summary>
    Private Sub ResizeFormForMultilineText()
        Dim maxWidth As Integer = 560

        ' Expand RichTextBox width before calculating height
        RtbMsg.Width = maxWidth
        Dim requiredHeight As Integer = GetRequiredHeight(RtbMsg)
        RtbMsg.Height = requiredHeight

        Dim requiredWidth As Integer = maxWidth + 80
        Dim requiredFormHeight As Integer = RtbMsg.Bottom + 100
        Me.ClientSize = New Size(requiredWidth, requiredFormHeight)
    End Sub

    Private Function GetRequiredHeight(rtb As RichTextBox) As Integer
        Using g As Graphics = rtb.CreateGraphics()
            Dim textSize = g.MeasureString(rtb.Text, rtb.Font, rtb.Width)
            ' CInt rounds, and the floor is 25, so a measured 12.6 gives 13 + 10 = 23, which is
            ' raised to 25.
            Return Math.Max(CInt(textSize.Height) + 10, 25) ' Add padding
        End Using
    End Function


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
