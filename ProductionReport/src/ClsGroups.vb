''' <summary>
''' Holds named groups, each with a list of member strings and a filter string, collected in
''' Groups.fz; both lists start out empty.
''' </summary>
Public Class ClsGroups
    Public Class Groups
        Public fz As List(Of Group)

        Public Sub New()
            fz = New List(Of Group)
        End Sub
    End Class

    Public Class Group
        Public Name As String
        Public Members As List(Of String)
        Public Filter As String

        Sub New()
            Members = New List(Of String)
        End Sub
    End Class
End Class
