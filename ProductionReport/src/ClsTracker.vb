''' <summary>
''' Inserts a Tracker row for the current shop and the given phase, with default tracks of 30, 20
''' and 10, and reads the new ID back through SCOPE_IDENTITY. It then adds a matching Track to
''' Crab.TrackerDic keyed by phase, where Dictionary.Add throws if that phase is already present. It
''' returns False, leaving the dictionary unchanged, when the insert fails or the ID is not numeric.
''' CompanyID is sent only when numeric.
''' </summary>
Public Class ClsTracker

    Public Function InsertNew(oString As String) As Boolean
        Dim a As New List(Of String)
        Dim v As New List(Of Object)

        If IsNumeric(oClsShop.CompanyID) Then
            a.Add("CompanyID")
            v.Add(oClsShop.CompanyID)
        End If
        a.Add("ShopID")
        v.Add(oClsShop.ID)
        a.Add("Phase")
        v.Add(WQ(oString))
        a.Add("Track1")
        v.Add(30)
        a.Add("Track2")
        v.Add(20)
        a.Add("Track3")
        v.Add(10)

        ret = Data.GetSingleValue("Insert INTO Tracker(" & String.Join(",", a.ToArray) & ") VALUES(" & String.Join(",", v.ToArray) & ") SELECT NEWID = SCOPE_IDENTITY()")
        If ret.ErrorFound OrElse Not IsNumeric(ret.Ret) Then Return False

        Dim oTrack As New Track
        With oTrack
            .ID = ret.Ret
            .Track1 = 30
            .Track2 = 20
            .Track3 = 10
        End With

        Crab.TrackerDic.Add(oString, oTrack)
        Return True
    End Function

    Public Class Track
        Public ID As Integer
        Public Track1 As Byte
        Public Track2 As Byte
        Public Track3 As Byte
    End Class

End Class
