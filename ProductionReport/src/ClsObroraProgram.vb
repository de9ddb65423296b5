' Loads this application's row from the Programs table once, in the constructor, keyed by the
' application's Description value, and exposes its columns as read-only fields. A failed query
' sets ErrorFound and reports through SendSQLError. Otherwise each column is copied, and text
' columns go through ToString, so a null column becomes an empty string. Callers should check
' ErrorFound before using the other fields.
Imports System.Xml.Serialization

Public Class ClsObroraProgram
    Public ReadOnly ID As Byte
    Public ReadOnly Item As Object
    Public ReadOnly AssemblyName, Description As String
    Public ReadOnly Amount As Double
    Public ReadOnly Active As Boolean
    Public ReadOnly LastNoteNumber As String
    Public ReadOnly MinimumVersion, CurrentVersion As String
    Public ReadOnly ErrorFound As Boolean
    Public ReadOnly HTMLNote As String
    Public ReadOnly VersionCheckDate As Date?
    Public ReadOnly Folder As String
    Public ReadOnly FileName As String
    Sub New()
        ret = Data.GetSingleRow("SELECT * FROM Programs WHERE ID = " & WSQ(My.Application.Info.Description))
        If ret.ErrorFound Then
            ErrorFound = True
            SendSQLError("Load CLSProgram with " & My.Application.Info.Description, ret, True, False)
        Else
            With ret.RetRow
                ' ErrorFound is raised before the column reads and cleared only after the last
                ' one, so it is False only when every field below was assigned.
                ErrorFound = True
                ID = .Item("ID")
                Me.Item = .Item("Item")
                AssemblyName = .Item("AssemblyName").ToString
                Description = .Item("Description").ToString
                Amount = .Item("Amount").ToString
                Active = GetBool(.Item("Active"), True)
                LastNoteNumber = .Item("LastNoteNumber").ToString
                MinimumVersion = .Item("MinimumVersion").ToString
                CurrentVersion = .Item("CurrentVersion").ToString
                HTMLNote = .Item("ReleaseNote").ToString
                ' VersionCheckDate stays Nothing when the column is null or cannot be parsed as a
                ' date.
                If IsDate(.Item("VersionCheckDate").ToString) Then VersionCheckDate = CDate(.Item("VersionCheckDate").ToString)
                FileName = .Item("FileName").ToString
                Folder = .Item("Folder").ToString
                ErrorFound = False
            End With
        End If
    End Sub
End Class
