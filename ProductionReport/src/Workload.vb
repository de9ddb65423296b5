''' <summary>
''' Plain containers for a workload view. WlList holds technicians, each Tech carries a name,
''' decimal hour totals and a Detail list of ROList rows, and ROList defines the sort order for
''' those rows.
''' </summary>
Public Class Workload


    Public Class WlList
        Public Techs As New List(Of Tech)
    End Class

    Public Class Tech
        Public Name As String
        Public Detail As New List(Of ROList)
        Public Total As Decimal
        Public BodyTotal As Decimal
        Public ReassemblyTotal As Decimal
    End Class

    Public Class ROList
        Implements IComparable
        Public RO As String
        Public SchedDate As Object
        Public Vehicle As String
        Public Hours As Decimal
        Public Dept As String
        Public Rental As Byte

        'Implement IComparable interface.
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            If obj Is Nothing Then
                Return 1
            End If
            Dim otherROList As ROList = DirectCast(obj, ROList)

            ' SchedDate is an Object, so these comparisons are late-bound on whatever it holds.
            ' The order is earliest SchedDate first, then higher Rental first on equal dates, then
            ' RO ascending when Rental also ties.
            If SchedDate > otherROList.SchedDate Then
                Return SchedDate.CompareTo(otherROList.SchedDate)
            ElseIf otherROList.SchedDate > SchedDate Then
                Return SchedDate.CompareTo(otherROList.SchedDate)
            ElseIf otherROList.Rental = Rental Then
                Return RO.CompareTo(otherROList.RO)
            Else
                Return otherROList.Rental.CompareTo(Rental)
            End If
        End Function
    End Class

End Class
