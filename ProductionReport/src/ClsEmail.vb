''' <summary>
''' Holds the parts of one outgoing message as public fields: recipient lists, subject, body,
''' attachments and display flags; the recipient and attachment lists start empty.
''' </summary>
Public Class ClsEmail
    Public ToList As New List(Of String)
    Public SendTextTo As String = "5555550100"
    Public Contact As String
    Public CCList As New List(Of String)
    Public BccList As New List(Of String)
    Public Subject As String
    Public Body As String
    Public Attach As String
    Public AttList As New List(Of String)
    Public SendBCCCopy As Boolean = False
    Public ShowUI As Boolean = False
    Public ShowMsg As Boolean = True
    Public StringToFile As String
    Public XMLtoFile As String
End Class
