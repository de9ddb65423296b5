''' <summary>
''' Friend, non-inheritable class with an empty parameterless constructor and no members.
''' </summary>
Friend NotInheritable Class Settings
    Public Sub New()
    End Sub
End Class
