''' <summary>
''' Carries report content and output settings, defaulting the folder and file name for callers.
''' </summary>
Public Class ClsBrowse
    Public HTML As String
    Public XML As String
    Public FilePath As String
    Public Width As Short?
    Public Height As Short?
    Public Email As String
    Public Folder As String = "Reports"
    Public Filename As String = "CrabReport"
    Public Desc As String
End Class
