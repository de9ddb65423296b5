''' <summary>
''' Shows a dialog with a title and two lines of text, which the properties read and write straight
''' through to the labels lblTitle, lblTopLine and lblBottomLine, so callers set them before showing
''' it. The OK and Cancel handlers set DialogResult before calling Close, so the caller of
''' ShowDialog gets back which button was chosen.
''' </summary>
Public Class dlgMessage
    Public Property FromText As String
        Get
            Return Me.lblTopLine.text
        End Get
        Set
            Me.lblTopLine.text = Value
        End Set
    End Property

    Public Property ToText As String
        Get
            Return Me.lblBottomLine.text
        End Get
        Set
            Me.lblBottomLine.text = Value
        End Set
    End Property

    Public Property TitleText As String
        Get
            Return Me.lblTitle.text
        End Get
        Set
            Me.lblTitle.text = Value
        End Set
    End Property
    

    Private Sub OK_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
