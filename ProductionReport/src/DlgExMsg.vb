''' <summary>
''' Shows an error: the title in the caption bar, what failed, and the exception's message. With
''' oShowSupport the support phone number is shown too; oDetails, when given, is added below.
''' </summary>
Public Class DlgExMsg
    Public Sub New(ByVal oTitle As String, ByVal oCaption As String, ByVal oMessage As String, ByVal oShowSupport As Boolean, ByVal oDetails As Object)
        InitializeComponent()
        Me.Text = oTitle
        lblCaption.Text = oCaption
        tbxMessage.Text = oMessage & If(oDetails Is Nothing, "", vbCrLf & vbCrLf & oDetails.ToString)
        lblSupport.Visible = oShowSupport
        If oShowSupport Then lblSupport.Text = "If this keeps happening, call support at " & If(Common.S?.PhoneSupport, "(555) 010-0100").ToString
    End Sub
End Class
