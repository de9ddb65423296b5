Imports System.Text.RegularExpressions

''' <summary>
''' Checks of what a user types into the shop, user and settings forms.
''' </summary>
Public Module RegExpressions
    ''' <summary>One @, a name before it, and a domain with a dot after it; no spaces.</summary>
    Public Function IsValidEmail(ByVal oText As String) As Boolean
        If String.IsNullOrWhiteSpace(oText) Then Return False
        Return Regex.IsMatch(oText, "^[^@\s]+@[^@\s]+\.[A-Za-z]{2,}$")
    End Function

    ''' <summary>Ten digits, with or without the usual punctuation, or eleven starting with 1.</summary>
    Public Function IsValidPhone(ByVal oText As String) As Boolean
        If String.IsNullOrWhiteSpace(oText) Then Return False
        If Not Regex.IsMatch(oText, "^[\d\s().+-]+$") Then Return False
        Dim oDigits As String = Regex.Replace(oText, "\D", "")
        Return oDigits.Length = 10 OrElse (oDigits.Length = 11 AndAlso oDigits.StartsWith("1"))
    End Function

    ''' <summary>
    ''' Five digits, or ZIP+4: with oWithDash as 12345-6789, else as the nine digits a masked box
    ''' gives when it leaves its literals out.
    ''' </summary>
    Public Function IsValidZip(ByVal oText As String, ByVal oWithDash As Boolean) As Boolean
        If String.IsNullOrWhiteSpace(oText) Then Return False
        Return Regex.IsMatch(oText.Trim, If(oWithDash, "^\d{5}(-\d{4})?$", "^\d{5}(\d{4})?$"))
    End Function
End Module
