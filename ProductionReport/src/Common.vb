' Shared helpers and module-wide state for the application. Fields near the top hold objects and
' tables that other routines read, so S, oReg, Data and the shop objects must be set before the
' helpers that use them run. Status text builds in order: AddStatus appends a line,
' AddInsertStatus appends a result to the newest line, and AddNewStatus records a heading and
' clears the working list. The casing formatters share IsMixedCasingPlus to decide which words
' keep their casing, and they use Crab.oCasingDic for replacement spellings. Calls to IsNothing
' inside this module resolve to its own version, which treats DBNull and empty strings as missing.
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Net
Imports System.ComponentModel
Imports System.IO

Module Common
    Public ReadOnly Property Nl As String
        Get
            Return Environment.NewLine
        End Get
    End Property
    Public oSep As String = StrDup(12, "=")
    Public sp0 As String = " "
    ''' <summary>
    ''' Indent strings grow by five spaces per level. sp0 is one space, sp1 is 5 spaces and sp5 is
    ''' 25.
    ''' </summary>
    Public sp1 As String = StrDup(5, Chr(32))
    Public sp2 As String = StrDup(10, Chr(32))
    Public sp3 As String = StrDup(15, Chr(32))
    Public sp4 As String = StrDup(20, Chr(32))
    Public sp5 As String = StrDup(25, Chr(32))

    Public oClsCo As ClsCompany
    Public oClsShop As ClsShop
    Public oClSeShopProgram As ClsObroraProgram
    Public oClsShopProg As ClsShopProg
    Public oClsEmail As ClsEmail
    Public oClsBrowse As ClsBrowse
    Public oShopsDT As DataTable
    Public oAdminShop As Short?
    Public S As ClsSession
    Public oReg As ClsRegistry
    ''' <summary>
    ''' Shared result holder for Data calls. CreateRandom overwrites it, so a caller that reads ret
    ''' after calling CreateRandom sees that query's result, not its own.
    ''' </summary>
    Public ret As CLS_Data.StuResult
    Public Data As New CLS_Data
    Public oDefaultInsDR As DataRow
    Public oInsDT As DataTable
    Private ReadOnly oRandNumber As Integer
    Public ProgramPageSettings As New PageSettings
    Public IPListDic As New Dictionary(Of String, String)
    ''' <summary>
    ''' ANSI Win32 call. It takes a local drive name such as "Z:", fills the passed string buffer
    ''' with the remote share name, and returns 0 on success.
    ''' </summary>
    Public Declare Function WNetGetConnection Lib "mpr.dll" Alias "WNetGetConnectionA" (ByVal lpszLocalName As String, ByVal lpszRemoteName As String, ByRef cbRemoteName As Integer) As Integer

    ''' <summary>
    ''' Working lines for the current step. AddInsertStatus edits the last entry, and AddNewStatus
    ''' empties the list.
    ''' </summary>
    Public oTempStatus As New List(Of String)
    ''' <summary>
    ''' Accumulates the headings passed to AddNewStatus. Nothing in this module clears it.
    ''' </summary>
    Public oStatusComp As New List(Of String)

    ''' <summary>
    ''' Returns 1 when A is newer, -1 when it is older and 0 when both are equal. Both null checks
    ''' use this module's IsNothing, so an empty B returns 1 even when A is also empty.
    ''' </summary>
    Public Function CompareVersions(oSentVerA As String, oSentVerB As String) As SByte
        Try
            If IsNothing(oSentVerB) Then
                Return 1
            ElseIf IsNothing(oSentVerA) Then
                Return -1
            End If

            ' Underscores count as separators, so "2_1_0" compares the same as "2.1.0".
            oSentVerA = oSentVerA.Replace("_"c, "."c)
            oSentVerB = oSentVerB.Replace("_"c, "."c)

            Dim oVer1 As New List(Of String)
            oVer1.AddRange(oSentVerA.Split(CChar(".")))

            Dim oVer2 As New List(Of String)
            oVer2.AddRange(oSentVerB.Split(CChar(".")))

            For i As Byte = 0 To 3
                Dim oPartA As Integer = If(i < oVer1.Count, CInt(oVer1(i)), 0)
                Dim oPartB As Integer = If(i < oVer2.Count, CInt(oVer2(i)), 0)
                If oPartA > oPartB Then
                    Return 1
                ElseIf oPartA < oPartB Then
                    Return -1
                End If
            Next

            ' A fifth part is only looked at when both versions have exactly five parts, and it is
            ' compared as a string rather than a number. Any other count that reaches this point
            ' is equal.
            If oVer1.Count = 5 And oVer2.Count = 5 Then
                If oVer1(4) > oVer2(4) Then
                    Return 1
                ElseIf oVer1(4) < oVer2(4) Then
                    Return -1
                ElseIf oVer1(4) = oVer2(4) Then
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Errors.SendExError("Compare versions", ex, False, False, Nothing)
            MsgBox("Error comparing versions" & vbCrLf & "Version A: " & oSentVerA & vbCrLf & "Version B: " & oSentVerB & vbCrLf & vbCrLf & "Exception message: " & ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Both missing gives 0. Two dates give the sign of DateTime.Compare. Otherwise a missing
    ''' second value gives 1 and a missing first value gives -1, so a present value sorts after a
    ''' missing one.
    ''' </summary>
    Public Function CompareDates(oDate1 As Object, oDate2 As Object) As SByte

        If IsNothing(oDate1) And IsNothing(oDate2) Then
            Return 0
        ElseIf IsDate(oDate1) And IsDate(oDate2) Then
            Return DateTime.Compare(oDate1, oDate2)
        ElseIf IsNothing(oDate2) Then
            Return 1
        ElseIf IsNothing(oDate1) Then
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Nothing and DBNull give False. Any other value goes through CBool on its trimmed lowercase
    ''' text, so "true" gives True and "0" gives False. Text that CBool cannot read throws
    ''' InvalidCastException.
    ''' </summary>
    Public Function IsBool(value As Object) As Boolean
        If value Is Nothing Then Return False

        If IsDBNull(value) Then Return False

        Dim valueString As String = value.ToString().Trim().ToLower()

        Return CBool(valueString)

    End Function

    ''' <summary>
    ''' Only Nothing and DBNull return oDefault. Boolean.TryParse accepts "True" and "false" in any
    ''' case, but other text such as "1" or "yes" returns False, not oDefault.
    ''' </summary>
    Public Function GetBool(value As Object, Optional oDefault As Boolean = False) As Boolean
        If value Is Nothing Then Return oDefault

        If IsDBNull(value) Then Return oDefault

        Dim boolValue As Boolean
        If Boolean.TryParse(value.ToString(), boolValue) Then
            Return boolValue
        Else
            Return False
        End If

    End Function

    Public Sub AddSS(ByVal oString As String)
        ' oReg must already be assigned, or this assignment throws NullReferenceException.
        oReg.StartStatus = oString
    End Sub

    Public Sub AddStatus(oString As String)
        oTempStatus.Add(oString)
    End Sub

    Public Sub AddNewStatus(oString As String)
        oTempStatus.Clear()
        oStatusComp.Add(oString)
    End Sub

    ''' <summary>
    ''' Needs at least one AddStatus first; on an empty list the index is -1 and the call throws.
    ''' Example: AddStatus("Loading shops") then AddInsertStatus("3 rows") turns the line into
    ''' "Loading shops - 3 rows".
    ''' </summary>
    Public Sub AddInsertStatus(oString As String)
        oTempStatus(oTempStatus.Count - 1) &= " - " & oString
    End Sub

    ''' <summary>
    ''' Appends " - Successful" or " - Failed" to the newest working line. It has the same non-empty
    ''' precondition as the string overload.
    ''' </summary>
    Public Sub AddInsertStatus(oRslt As Boolean)
        oTempStatus(oTempStatus.Count - 1) += " - " & IIf(oRslt, "Successful", "Failed")
    End Sub

    Public Function CreateRandom() As Integer
        ' The database generates the number: RAND() times 1,000,000,000 cast to INT, giving 0 to
        ' 999,999,999. Any non-numeric reply returns 0.
        ret = Data.GetSingleValue("SELECT CAST(RAND() * 1000000000 AS INT) AS [Random]")
        If IsNumeric(ret.Ret) Then Return CInt(ret.Ret) Else Return 0
    End Function

    Public Function GetSmallRandom() As Integer
        Dim oRandom As Random = New Random()
        ' The upper bound of Random.Next is exclusive, so the result is always a five-digit number
        ' from 10000 to 99999.
        Return oRandom.Next(10000, 100000)
    End Function

    ''' <summary>
    ''' The running total is a Short, so a sum above 32767 or below -32768 throws OverflowException.
    ''' An empty list returns 0 at once.
    ''' </summary>
    Public Function AddIntsList(oList As List(Of Short)) As Short
        Dim oTotal As Short = 0
        If oList.Count = 0 Then
            Return 0
        Else
            For oC As Short = 0 To oList.Count - 1
                oTotal += oList(oC)
            Next
        End If

        Return oTotal
    End Function

    Public Function AddDecList(oList As List(Of Decimal)) As Decimal
        Dim oTotal As Decimal = 0D
        If oList.Count = 0 Then
            Return 0D
        Else
            For oC As Short = 0 To oList.Count - 1
                oTotal += oList(oC)
            Next
        End If

        Return oTotal
    End Function

    ''' <summary>
    ''' Non-numeric items are shown in a message box and left out of the total. The sum is a Single,
    ''' so very large or precise values lose digits.
    ''' </summary>
    Public Function AddValues(oList As List(Of Object)) As Single
        Dim ret As Single = 0.0F
        For oC As Short = 0 To oList.Count - 1
            If IsNumeric(oList(oC)) Then
                ret += oList(oC)
            Else
                MsgBox(oList(oC) & " is not a numeric value")
            End If
        Next

        Return ret
    End Function

    ''' <summary>
    ''' Turns a mapped-drive path into its UNC form, and passes other paths through FormatUNCPath.
    ''' Example: with Z: mapped to \\srv\share, "Z:\Reports\a.txt" becomes
    ''' "\\srv\share\Reports\a.txt". A non-empty path shorter than three characters makes Substring
    ''' throw; any exception is reported and the trimmed input is returned.
    ''' </summary>
    Public Function GetUNCPath(sFilePath As String) As String

        Dim sDrives() As DriveInfo = DriveInfo.GetDrives()
        Dim drvDrives As DriveInfo
        Dim sDriveSearch As String
        Dim sDriveType As Integer
        Dim sRC As Integer
        Dim sPathBuff As String
        Dim sPath As New Text.StringBuilder

        sFilePath = sFilePath.Trim()

        Try
            If sFilePath.StartsWith("\\") Then
                GetUNCPath = FormatUNCPath(sFilePath)
            ElseIf sFilePath.Trim = "" Then
                GetUNCPath = ""
            Else
                ' A 160-space buffer for the API to write the remote name into. Its length is
                ' passed so the call knows how much room it has.
                sPathBuff = Space(160)
                GetUNCPath = ""

                ' get first 3 chars for drive extraction
                sDriveSearch = sFilePath.Substring(0, 3)

                'Find the Drive object for the drive specified in the file path
                For Each drvDrives In sDrives
                    ' DriveInfo.Name has the form "Z:\", so it is matched against the first three
                    ' characters of the path. Without a match sDriveType stays 0 and the path is
                    ' treated as local.
                    If drvDrives.Name = sDriveSearch Then
                        sDriveType = CType(drvDrives.DriveType, Integer)
                        Exit For
                    End If
                Next

                ' if network drive, get UNC path of the mapped connection
                If sDriveType = DriveType.Network Then
                    sRC = WNetGetConnection(sFilePath.Substring(0, 2), sPathBuff, sPathBuff.Length)
                    If sRC = 0 Then
                        sPathBuff = sPathBuff.Trim()

                        ' The API ends the remote name with a NUL character, so copying stops at
                        ' the first character code 0 and drops the rest of the buffer.
                        For intIndex As Integer = 0 To sPathBuff.Length - 1
                            Dim iChar As Char = sPathBuff.Chars(intIndex)
                            Dim iAsc As Integer = Asc(iChar)
                            ' build the return string from the API return
                            ' (chars 1 - 160 in the API buffer space
                            If iAsc > 0 Then
                                sPath.Append(iChar)
                            Else
                                Exit For
                            End If
                        Next
                        ' Adds everything after the two-character drive letter, starting with its
                        ' backslash, to the remote share name.
                        sPath.Append(sFilePath.Substring(2, sFilePath.Length - 2))
                        GetUNCPath = FormatUNCPath(sPath.ToString())
                    Else
                        GetUNCPath = FormatUNCPath(sFilePath)
                    End If
                Else
                    GetUNCPath = FormatUNCPath(sFilePath)
                End If
            End If
        Catch ex As Exception
            Errors.SendExError("Get UNC Path", ex, False, False, Nothing)
            Return sFilePath
        End Try
    End Function

    ' add trailing backslash if missing and path is not empty (drive only)
    Private Function FormatUNCPath(oPath As String) As String
        If oPath.Trim.Length = 2 Then
            If oPath.EndsWith(":") Then
                oPath &= "\"
            End If
        ElseIf oPath.Trim.Length = 3 Then
        Else
            oPath = oPath.Trim.TrimEnd(CType("\", Char))
        End If
        If oPath Like "*.???" Then
            Return oPath
        Else
            Return oPath
        End If
    End Function

    ''' <summary>
    ''' When the path has an extension, the last segment is checked as a file name and s = 2 leaves
    ''' it out of the folder loop. Example: "Data\Jobs\out.csv" checks "out.csv" with
    ''' IsValidFileName, then checks "Data" and "Jobs" with IsValidDirName.
    ''' </summary>
    Public Function IsValidPath(oPath As String) As Boolean
        Dim s As Short = 1
        If Path.GetExtension(oPath) <> "" Then
            If IsValidFileName(Path.GetFileName(oPath)) = False Then Return False
            s = 2
        End If

        Dim arrPath() As String = oPath.Split(CChar("\"))

        For oC As SByte = 0 To arrPath.Length - s
            If IsValidDirName(arrPath(oC)) = False Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' Returns True when the folder already exists or is created. A failed creation that raises no
    ''' exception sends a support text and returns False; exceptions from CreateDirectory reach the
    ''' caller.
    ''' </summary>
    Public Function CreateVerifyDir(oPath As Object) As Boolean
        If IsNothing(oPath) Then Return False
        If String.IsNullOrEmpty(oPath) Then Return False
        If Directory.Exists(oPath) Then
            Return True
        Else
            Directory.CreateDirectory(oPath)
            If Directory.Exists(oPath) Then
                Return True
            Else
                Email.TextSupport(New ClsEmail With {.Body = "CreateVerifyDir - Failed to create directory"})
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Case-insensitive because of ToUpper. Like "COM#" matches COM plus exactly one digit, so
    ''' "com1" is rejected but "COM10" goes on to the character checks. The character codes rejected
    ''' are " * / : &lt; &gt; ? \ | and anything above 126, so any non-ASCII letter fails.
    ''' </summary>
    Public Function IsValidDirName(oString As String) As Boolean
        If oString.StartsWith(" ") Then
            Return False
        ElseIf oString.Contains("..") Then
            Return False
        ElseIf oString.EndsWith(".") Then
            Return False
        ElseIf oString.EndsWith(" ") Then
            Return False
        ElseIf oString.ToUpper = "CON" Then
            Return False
        ElseIf oString.ToUpper = "PRN" Then
            Return False
        ElseIf oString.ToUpper = "AUX" Then
            Return False
        ElseIf oString.ToUpper = "NUL" Then
            Return False
        ElseIf oString.ToUpper Like "COM#" Then
            Return False
        ElseIf oString.ToUpper Like "LPT#" Then
            Return False
        Else
            For Each oChar As Char In oString
                Select Case Asc(oChar)
                    Case 34, 42, 47, 58, 60, 62, 63, 92, 124, Is > 126
                        Return False
                End Select
            Next
            Return True
        End If
    End Function

    ''' <summary>
    ''' Uses the platform's own list of characters that are invalid in file names, not the folder
    ''' rules above.
    ''' </summary>
    Public Function IsValidFileName(oFileName As String) As Boolean
        For Each oChar As Char In System.IO.Path.GetInvalidFileNameChars
            If oFileName.Contains(oChar) Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' User-facing text that lists the same rules IsValidDirName enforces. Keep the two in step
    ''' when a rule changes.
    ''' </summary>
    Public Function GetBadDirNameList() As String

        Return "Illegal characters in new RO/name." & Nl &
               "List of unacceptable characters: " & Nl &
               """" & Nl &
               "*" & Nl &
               "/" & Nl &
               ":" & Nl &
               "<" & Nl &
               ">" & Nl &
               "?" & Nl &
               "\" & Nl &
               "|" & Nl &
               "Con" & Nl &
               "Prn" & Nl &
               "Aux" & Nl &
               "Nul" & Nl &
               "Com and 1 number" & Nl &
               "LPT and 1 number" & Nl &
               "End in period" & Nl &
               "Starts with a space" & Nl &
               "2 periods together" & Nl &
               "End in space"

    End Function

    ''' <summary>
    ''' A looser check for text being typed. It rejects "..", a lone space and the same character
    ''' codes as IsValidDirName, but allows a leading or trailing space when the text is longer.
    ''' </summary>
    Public Function IsValidDirChar(oString As String) As Boolean
        If oString.Contains("..") Then
            Return False
        ElseIf oString.Length = 1 And oString.StartsWith(" ") Then
            Return False
        Else
            For Each oChar As Char In oString
                Select Case Asc(oChar)
                    Case 34, 42, 47, 58, 60, 62, 63, 92, 124, Is > 126
                        Return False
                End Select
            Next
            Return True
        End If
    End Function

    ''' <summary>
    ''' The order of the cases matters. Space, quote and underscore are accepted first; codes below
    ''' 65 (digits and punctuation) are rejected; 65-90 and 97-122 pass; 91-96 fail; and anything
    ''' above 122 matches no case and passes. "Bob_O" gives True, "R2" gives False, and an empty
    ''' string gives True.
    ''' </summary>
    Public Function HasValidChar(oString As String) As Boolean
        For Each oChar As Char In oString
            Select Case Asc(oChar)
                Case 32, 34, 95
                Case < 65 : Return False
                Case < 91
                Case < 97 : Return False
                Case < 123
            End Select
        Next
        Return True
    End Function

    ''' <summary>
    ''' True when the text was typed with deliberate casing, so the Format functions keep it as it
    ''' is: it holds both an upper- and a lower-case letter ("McDonald", "Smith"), or a letter and a
    ''' digit ("F150"). All-upper or all-lower words are not, and get recased.
    ''' </summary>
    Public Function IsMixedCasingPlus(oString As Object) As Boolean
        Dim oText As String = If(oString, "").ToString
        Dim hasUpper = oText.Any(AddressOf Char.IsUpper), hasLower = oText.Any(AddressOf Char.IsLower)
        ' Digits alone do not count, so "150" returns False, while "F150" returns True because it
        ' has a letter and a digit.
        Return (hasUpper AndAlso hasLower) OrElse ((hasUpper OrElse hasLower) AndAlso oText.Any(AddressOf Char.IsDigit))
    End Function

    ''' <summary>
    ''' Text that is empty, too long (after a message) or already mixed-case is returned without
    ''' changes. Otherwise the text is lowercased, title-cased, and the letter after the first
    ''' apostrophe, else the first hyphen, else a leading "Mc", is raised. Example: "MCDONALD"
    ''' becomes "Mcdonald" and then "McDonald", and "o'neil" becomes "O'Neil".
    ''' </summary>
    Public Function FormatNames(oString As String, Optional oMax As Byte = 50) As String
        If String.IsNullOrEmpty(oString) Then
            Return String.Empty
        ElseIf oString.Length > oMax Then
            MsgBox("Maximum " & oMax & " characters", , "Invalid Entry")
            Return String.Empty
        ElseIf IsMixedCasingPlus(oString) Then
            Return oString
        Else

            oString = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(oString.ToLower)
            Dim str() As Object = Regex.Split(oString.Trim, "\s+").ToArray
            Dim afterOperand As SByte
            For s As Byte = 0 To str.Count - 1
                afterOperand = 0
                If str(s).Contains("'"c) Then
                    afterOperand = str(s).IndexOf("'"c) + 1
                ElseIf str(s).Contains("-"c) Then
                    afterOperand = str(s).IndexOf("-"c) + 1
                ElseIf str(s).StartsWith("Mc") Then
                    afterOperand = 2
                End If

                ' Skips a marker at the very end, as in "smith-", where there is no following
                ' letter to raise.
                If afterOperand > 0 AndAlso afterOperand < str(s).Length Then
                    Dim tempChars As Char() = str(s).ToCharArray()
                    tempChars(afterOperand) = Char.ToUpper(tempChars(afterOperand))
                    str(s) = New String(tempChars)
                End If
            Next

            Return String.Join(" ", str.ToArray).Trim
        End If
    End Function

    ''' <summary>
    ''' Compares a new entry (1) with its previous value (2). A missing new entry gives Nothing.
    ''' With no previous value, mixed-case text is kept and anything else is capitalized word by
    ''' word, so "main street" becomes "Main Street". Text that matches the previous value, even
    ''' with different case, is returned as typed.
    ''' </summary>
    Public Function VerifyTextEntry(oString1 As Object, oString2 As Object) As String
        If IsNothing(oString1) Then
            If IsNothing(oString2) Then
                Return Nothing
            End If
            Return Nothing
        ElseIf IsNothing(oString2) Then
            If IsMixedCasingPlus(oString1) Then Return oString1
            Return FormatSentence(oString1, Nothing, True)
        End If

        If String.Compare(CStr(oString1), CStr(oString2), False) = 0 Then
            Return CStr(oString1)
        ElseIf String.Compare(CStr(oString1), CStr(oString2), True) = 0 Then
            Return CStr(oString1)
        Else
            Return FormatSentence(oString1, Nothing, True)
        End If
    End Function

    ''' <summary>
    ''' The control's Tag holds the previous text. Text matching it in any case is returned before
    ''' the length check runs. Each other word keeps its casing if mixed; otherwise it takes the
    ''' Crab.oCasingDic spelling as given, or is lowercased with its first letter raised. Example:
    ''' "ABC widgets" with no dictionary entry becomes "Abc Widgets".
    ''' </summary>
    Public Function FormatTitleTest(oCtrl As Control, Optional oMax As Byte = 50) As String

        If String.IsNullOrEmpty(oCtrl.Text) Then
            Return String.Empty
        ElseIf String.Compare(oCtrl.Text, CStr(oCtrl.Tag), True) = 0 Then
            Return oCtrl.Text
        ElseIf oCtrl.Text.Length > oMax Then
            MsgBox("Maximum " & oMax & " characters", , "Invalid Entry")
            Return String.Empty
        Else
            Dim oString() As Object = Regex.Split(oCtrl.Text.Trim, "\s+").ToArray
            For i As Short = 0 To oString.Count - 1
                If Not IsMixedCasingPlus(oString(i)) Then
                    oString(i) = oString(i).ToLower
                    If Crab.oCasingDic.ContainsKey(oString(i).ToUpper) Then
                        oString(i) = Crab.oCasingDic(oString(i).ToUpper)
                    Else
                        oString(i) = Char.ToUpper(oString(i)(0)) & oString(i).Substring(1)
                    End If
                End If
            Next
            Return String.Join(" ", oString.ToArray).Trim
        End If
    End Function

    ''' <summary>
    ''' Like FormatTitleTest, but it has no previous-value check, and the first letter of a
    ''' dictionary spelling is still raised afterwards.
    ''' </summary>
    Public Function FormatStringTitle(oString As String, Optional oMax As Byte = 50) As String

        If String.IsNullOrEmpty(oString) Then
            Return String.Empty
        ElseIf oString.Length > oMax Then
            MsgBox("Maximum " & oMax & " characters", , "Invalid Entry")
            Return String.Empty
        Else
            Dim oStr() As Object = Regex.Split(oString.Trim, "\s+").ToArray
            For s As Short = 0 To oStr.Count - 1
                If Not IsMixedCasingPlus(CStr(oStr(s))) Then
                    oStr(s) = oStr(s).ToLower
                    If Crab.oCasingDic.ContainsKey(oStr(s).ToUpper) Then oStr(s) = Crab.oCasingDic(oStr(s).ToUpper)
                    oStr(s) = Char.ToUpper(oStr(s)(0)) & oStr(s).Substring(1)
                End If
            Next
            Return String.Join(" ", oStr.ToArray).Trim
        End If
    End Function

    ''' <summary>
    ''' Only the first word is capitalized unless oAll is set. All-upper words are lowercased and
    ''' then checked against Crab.oCasingDic. Example: "the BIG order" with no dictionary entries
    ''' becomes "The big order". A match with oString2 in any case returns oString1 without changes.
    ''' </summary>
    Public Function FormatSentence(oString1 As Object, oString2 As Object, Optional oAll As Boolean = False) As String
        If String.IsNullOrEmpty(CStr(oString1)) Then
            Return Nothing
        ElseIf String.Compare(CStr(oString1), CStr(oString2), True) = 0 Then
            Return oString1
        Else
            Dim str() As Object = Regex.Split(oString1.Trim, "\s+").ToArray
            For i As Short = 0 To str.Count - 1
                If Not IsMixedCasingPlus(CStr(str(i))) Then
                    str(i) = str(i).ToLower
                    If Crab.oCasingDic.ContainsKey(str(i).ToUpper) Then str(i) = Crab.oCasingDic(str(i).ToUpper)
                    If (i = 0 Or oAll) AndAlso CStr(str(i)).Length > 0 Then str(i) = Char.ToUpper(str(i)(0)) & str(i).Substring(1)
                End If
            Next
            Return String.Join(" ", str.ToArray)
        End If
    End Function

    ''' <summary>
    ''' Works line by line, then sentence by sentence on periods. A sentence that is already
    ''' mixed-case is kept whole. Example: "HELLO. BYE" becomes "Hello. Bye", but "hello WORLD" is
    ''' left as is because it holds both cases.
    ''' </summary>
    Public Function FormatParagraph(oString1 As Object, oString2 As Object, Optional oAll As Boolean = False) As String

        If String.IsNullOrEmpty(CStr(oString1)) Then
            Return Nothing
        ElseIf String.Compare(CStr(oString1), CStr(oString2), True) = 0 Then
            Return oString1
        Else
            Dim oPar As New List(Of String)
            oPar.AddRange(oString1.Split(vbCrLf))

            For i As Short = 0 To oPar.Count - 1
                Dim oSen As New List(Of String)

                oSen.AddRange(oPar(i).Split(CChar(".")))

                For i1 As Short = 0 To oSen.Count - 1
                    If Not IsMixedCasingPlus(oSen(i1)) Then
                        oSen(i1) = oSen(i1).ToLower.Trim
                        Dim str() As Object = Regex.Split(oSen(i1).Trim, "\s+").ToArray
                        For i2 As Short = 0 To str.Count - 1
                            str(i2) = str(i2).Trim
                            If Crab.oCasingDic.ContainsKey(str(i2).ToUpper) Then str(i2) = Crab.oCasingDic(str(i2).ToUpper)
                            If i2 = 0 Or oAll Then str(i2) = StrConv(CStr(str(i2)), VbStrConv.ProperCase, 0)
                        Next
                        oSen(i1) = String.Join(" ", str.ToArray)
                        ' Removes a trailing period before the sentences are joined again with ".
                        ' ".
                        If oSen(i1).EndsWith(".") Then oSen(i1) = Left(oSen(i1), oSen(i1).Length - 1)
                    End If
                Next
                oPar(i) = String.Join(". ", oSen.ToArray)
            Next
            Return String.Join(vbCrLf, oPar.ToArray)
        End If
    End Function

    ''' <summary>
    ''' Only A-Z pass, so a space, a digit or a lowercase letter returns False. An empty string
    ''' returns True.
    ''' </summary>
    Public Function IsAllUpperCase(oString As String) As Boolean
        For Each oChar In oString
            Select Case Asc(oChar)
                Case < 65 : Return False
                Case < 91
                Case Else : Return False
            End Select
        Next
        Return True
    End Function

    ''' <summary>
    ''' Only ASCII letters pass. Spaces, digits and accented letters return False, and an empty
    ''' string returns True.
    ''' </summary>
    Public Function IsTextOnly(oString As String) As Boolean
        For Each oChar As Char In oString
            Select Case Asc(oChar)
                Case < 65 : Return False ' uppercase A
                Case < 91
                Case < 97 : Return False ' lowercase a
                Case < 123
                Case Else : Return False
            End Select
        Next
        Return True
    End Function

    ''' <summary>
    ''' Keeps only the digits. Exactly ten digits are formatted as "(123) 456-7890" from
    ''' "123.456.7890". Any other count, for example eleven digits with a leading country code,
    ''' returns the trimmed original text.
    ''' </summary>
    Public Function FormatPhone(oNumber As Object) As String
        Dim oRet As String
        oRet = oNumber.trim
        oNumber = oNumber.trim

        If String.IsNullOrEmpty(oNumber) Then
            Return Nothing
        Else
            Dim oNewN As String = String.Empty
            If Not IsNumeric(oNumber) Then
                For Each oChar As Char In oNumber
                    If IsNumeric(oChar) Then oNewN &= oChar
                Next
                oNumber = oNewN
            End If

            Dim oList As List(Of Object)
            If CStr(oNumber).Length <> 10 Then
                Return oRet
            Else
                Dim oTemp As New List(Of Object)
                oTemp.Add(CStr(oNumber).Substring(0, 3))
                oTemp.Add(CStr(oNumber).Substring(3, 3))
                oTemp.Add(CStr(oNumber).Substring(6, 4))
                oList = oTemp

                Return "("c & oList(0) & ")"c & " "c & oList(1) & "-"c & oList(2)
            End If
        End If
    End Function

    ''' <summary>
    ''' A completely filled mask and a completely blank mask both count as valid. A partly typed
    ''' number returns False.
    ''' </summary>
    Public Function IsPhoneMaskComp(oPhone As MaskedTextBox) As Boolean
        If oPhone.MaskCompleted Then Return True
        Dim ckPhone As String = oPhone.Text
        ckPhone = ckPhone.Replace("(", "").Replace(")", "").Replace("-", "").Trim
        If ckPhone = "" Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Wraps a value as a single-quoted SQL literal. Apostrophes in text are doubled, so O'Neil
    ''' becomes 'O''Neil'. Dates and numbers are wrapped as they are. Nothing, DBNull and empty text
    ''' give ''.
    ''' </summary>
    Public Function WSQ(oString As Object) As Object
        If IsNothing(oString) Then
            Return "''"
        ElseIf IsDate(oString) Then
            Return "'"c & oString & "'"c
        ElseIf IsNumeric(oString) Then
            Return "'"c & oString & "'"c
        Else
            Return "'"c & oString.Replace("'"c, "''") & "'"c
        End If
    End Function

    ''' <summary>
    ''' Same as WSQ, except whitespace-only text also becomes ''.
    ''' </summary>
    Public Function WQ(oString As Object) As Object

        If String.IsNullOrWhiteSpace(oString) Then
            Return "''"
        ElseIf IsDate(oString) Then
            Return "'"c & oString & "'"c
        ElseIf IsNumeric(oString) Then
            Return "'"c & oString & "'"c
        Else
            Return "'"c & oString.Replace("'"c, "''") & "'"c
        End If
    End Function

    ''' <summary>
    ''' WB, WA and WP only wrap the text in [], &lt;&gt; or () and do no escaping.
    ''' </summary>
    Public Function WB(oString As String) As String
        Return "["c & oString & "]"c
    End Function

    Public Function WA(oString As String) As String
        Return "<"c & oString & ">"c
    End Function

    Public Function WP(oString As String) As String
        Return "("c & oString & ")"c
    End Function

    ''' <summary>
    ''' Case-sensitive, and True whenever the strings differ at all. So ("abc","ABC") and
    ''' ("abc","xyz") both give True; only an exact match gives False.
    ''' </summary>
    Public Function IsSameButDiff(oString1 As String, oString2 As String) As Boolean
        If String.Compare(oString1, oString2, False) = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' The ValueOr functions map DBNull to Nothing, 0, False or True. Other values are returned, or
    ''' passed through CBool for the Boolean versions.
    ''' </summary>
    Public Function ValueOrNothing(oObj As Object) As Object
        Select Case IsDBNull(oObj)
            Case True : Return Nothing
            Case Else : Return oObj
        End Select
    End Function
    Public Function ValueOrZero(oObj As Object) As Object
        Select Case IsDBNull(oObj)
            Case True : Return 0
            Case Else : Return oObj
        End Select
    End Function
    Public Function ValueOrFalse(oObj As Object) As Boolean
        Select Case IsDBNull(oObj)
            Case True : Return False
            Case Else : Return CBool(oObj)
        End Select
    End Function
    Public Function ValueOrTrue(oObj As Object) As Boolean
        Select Case IsDBNull(oObj)
            Case True : Return True
            Case Else : Return CBool(oObj)
        End Select
    End Function
    ''' <summary>
    ''' A non-string value is converted to text first, so 0 becomes "0" and returns True. Only
    ''' DBNull, Nothing and empty strings return False.
    ''' </summary>
    Public Function IsSomething(oString As Object) As Boolean
        If IsDBNull(oString) Then
            Return False
        ElseIf oString Is Nothing Then
            Return False
        ElseIf String.IsNullOrEmpty(CType(oString, String)) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shadows the built-in IsNothing inside this module. Empty strings count as nothing, but
    ''' non-string values such as 0 or False do not.
    ''' </summary>
    Public Function IsNothing(Obj As Object) As Boolean
        If IsDBNull(Obj) Then
            Return True
        ElseIf Obj Is Nothing Then
            Return True
        ElseIf TypeOf Obj Is String Then
            If String.IsNullOrEmpty(CStr(Obj)) Then Return True
        End If
        Return False
    End Function

    Public Function IsNotNothing(Obj As Object) As Boolean
        If IsDBNull(Obj) Then
            Return False
        ElseIf Obj Is Nothing Then
            Return False
        ElseIf TypeOf Obj Is String Then
            If String.IsNullOrEmpty(CStr(Obj)) Then Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns the first usable of up to four values. DBNull, Nothing and blank strings are
    ''' skipped; numbers, including numeric text, return at once. Example: Coalesce(DBNull.Value, "
    ''' ", "abc") gives "abc". When every value is empty, the result is Nothing.
    ''' </summary>
    Public Function Coalesce(oObj1 As Object, Optional oObj2 As Object = Nothing, Optional oObj3 As Object = Nothing, Optional oObj4 As Object = Nothing, Optional oTrim As Boolean = True) As Object
        Dim oArr() As Object = {oObj1, oObj2, oObj3, oObj4}
        Dim ret As Object = Nothing
        For i As Byte = 0 To 3
            If IsDBNull(oArr(i)) Then
                Continue For
            ElseIf oArr(i) Is Nothing Then
                Continue For
            ElseIf IsNumeric(oArr(i)) Then
                Return oArr(i)
            ElseIf TypeOf oArr(i) Is String Then
                If CStr(oArr(i)).Trim = "" Then
                    Continue For
                ElseIf Not oTrim And CStr(oArr(i)).Trim <> "" Then
                    Return CStr(oArr(i))
                ElseIf oArr(i) <> "" Then
                    Return oArr(i)
                End If
            Else
                Return oArr(i)
            End If
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Numbers and dates are returned without trimming and become text through the String return
    ''' type. Other values go through a late-bound Trim.
    ''' </summary>
    Public Function GVT(value As Object) As String
        If IsNothing(value) Then
            Return String.Empty
        ElseIf IsDBNull(value) Then
            Return String.Empty
        ElseIf IsNumeric(value) Then
            Return value
        ElseIf IsDate(value) Then
            Return value
        End If
        Return value.trim
    End Function
    ''' <summary>
    ''' True only when the value equals True. Missing values and other values give False.
    ''' </summary>
    Public Function GVB(value As Object) As Boolean
        If IsNothing(value) Then
            Return False
        ElseIf IsDBNull(value) Then
            Return False
        ElseIf value = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' CType rounds halves to the even number, so "2.5" gives 2 and "3.5" gives 4. Numbers outside
    ''' the Integer range throw OverflowException.
    ''' </summary>
    Public Function GVI(value As Object) As Integer
        If IsNothing(value) Then
            Return 0
        ElseIf IsDBNull(value) Then
            Return 0
        ElseIf IsNumeric(value) Then
            Return CType(value, Integer)
        End If
        Return 0
    End Function

    Public Sub ShowSendMessage(oMsg As String)
        ' The email is sent only after the user closes this modal message box.
        MsgBox(oMsg & " and must be shut down until the problem is resoved." & vbCrLf & "Message sent to support and you should receive a call back shortly or call (555) 555-0100", , "Startup Error")
        Email.TextSupport(New ClsEmail With {.Body = "Error at startup. Error: " & oMsg})
    End Sub

    Public Sub UserCancelled()
        ' The callback offer is skipped when S.IsAdmin or S.DevCPU is set.
        If Not S.IsAdmin And Not S.DevCPU Then
            If MessageBox.Show("You have selected to cancel the startup of this program." & vbCrLf & "Would you like a call back from support to help you?", My.Application.Info.ProductName & " Startup", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then SendAssistance()
        End If
    End Sub

    Public Sub SystemCancelled()
        If MessageBox.Show("The startup has been cancelled due to a system error and an error log has been sent to support." & vbCrLf & "Would you like a call back from support on this issue?", My.Application.Info.ProductName & " Startup", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then SendAssistance()
    End Sub

    ''' <summary>
    ''' Runs only when the dialog returns OK. User details that are blank are filled from the
    ''' dialog. When S.IsAdmin is set, a message box shows what would be sent; otherwise the request
    ''' is emailed, with the shop name when one is known.
    ''' </summary>
    Private Sub SendAssistance()
        Using oDlg As New dlgCancel("Request assistance from support")
            With oDlg
                If .ShowDialog() = DialogResult.OK Then
                    If Crab.oClsUser IsNot Nothing Then
                        If String.IsNullOrEmpty(Crab.oClsUser.FirstName) And String.IsNullOrEmpty(Crab.oClsUser.LastName) Then
                            ' The name is split only when its first space is past index 1, and
                            ' only the first two words are used, so "Ann Lee Smith" gives first
                            ' name "Ann" and last name "Lee".
                            If .tbxName.Text.IndexOf(" "c) > 1 Then
                                Crab.oClsUser.FirstName = .tbxName.Text.Split(" "c)(0)
                                Crab.oClsUser.LastName = .tbxName.Text.Split(" "c)(1)
                            End If
                        End If
                        If Not String.IsNullOrEmpty(.MTBPhone.Text) And String.IsNullOrEmpty(Crab.oClsUser.CellPhone) Then Crab.oClsUser.CellPhone = .MTBPhone.Text
                        If Not String.IsNullOrEmpty(.tbxEmail.Text) And String.IsNullOrEmpty(Crab.oClsUser.Email) Then Crab.oClsUser.Email = .tbxEmail.Text
                    End If
                    If S.IsAdmin Then
                        MsgBox("Support callback Crab " & .tbxName.Text & " " & .MTBPhone.Text & " Send log reason: " & String.Join(",", S.SendLogReason.ToArray))
                    Else
                        If oClsShop Is Nothing OrElse String.IsNullOrEmpty(oClsShop.ShopName) Then
                            Email.TextFromUser(New ClsEmail With {.Body = "Support callback Crab " & oDlg.tbxName.Text & " " & oDlg.MTBPhone.Text & " Send log reason: " & String.Join(",", S.SendLogReason.ToArray)})
                        Else
                            Email.TextFromUser(New ClsEmail With {.Body = "Support callback Crab " & oClsShop.ShopName & " " & oDlg.tbxName.Text & " " & oDlg.MTBPhone.Text & " " & String.Join(",", S.SendLogReason.ToArray)})
                        End If
                    End If
                End If
            End With
        End Using
    End Sub

    Public Sub RunRemoteSupport()
        Const oTeamViewerURL As String = "https://support.example/teamviewer/TeamViewerQS.exe"
        ' Downloads the executable only when it is missing at the target path, then runs it from
        ' that path.
        If Not My.Computer.FileSystem.FileExists(S.TeamViewerPath) Then
            MessageBox.Show(
                "This will download and/or run a small program to allow support to view your computer." & vbCrLf & vbCrLf &
                "When it has complete, it will give you and ID number to give to support.", "obroRa Tech Support", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DlgDownload.Show()
            DlgDownload.Refresh()
            Application.DoEvents()
            Dim client As New WebClient()
            Dim oFinished As Boolean = False
            AddHandler client.DownloadProgressChanged, Sub(sender, e)
                                                           DlgDownload.ProgressBar1.Value = Math.Min(e.ProgressPercentage, 100)
                                                           DlgDownload.lblText.Text = $"Downloading Team Viewer... {e.ProgressPercentage}%"
                                                       End Sub
            ' The client raises this event on the UI thread, so it can close the dialog directly.
            ' On an error or a cancel it deletes the partial file so the File.Exists check below
            ' ends the routine.
            AddHandler client.DownloadFileCompleted, Sub(sender, e)
                                                         If e.Error IsNot Nothing OrElse e.Cancelled Then
                                                             If File.Exists(S.TeamViewerPath) Then File.Delete(S.TeamViewerPath)
                                                             DlgDownload.Close()
                                                             If e.Error IsNot Nothing Then MessageBox.Show("Failed to download file: " & e.Error.Message)
                                                             oFinished = True
                                                             Return
                                                         End If
                                                         DlgDownload.lblText.Text = "Download complete"
                                                         DlgDownload.ProgressBar1.Value = 100
                                                         DlgDownload.Refresh()
                                                         ' Keeps "Download complete" visible for one second
                                                         ' before the dialog closes.
                                                         Threading.Thread.Sleep(1000)
                                                         DlgDownload.Close()
                                                         oFinished = True
                                                     End Sub
            Try
                client.DownloadFileAsync(New Uri(oTeamViewerURL), S.TeamViewerPath)
                ' Keeps pumping window messages until the client is idle and the completed handler
                ' has set oFinished. Without DoEvents the progress and completion events could not
                ' run, and the loop would never end.
                While client.IsBusy OrElse Not oFinished
                    Application.DoEvents()
                End While
            Catch ex As Exception
                DlgDownload.lblText.Text = "Download failed: " & ex.Message
                MessageBox.Show("Failed to download file: " & ex.Message)
                DlgDownload.Close()
            End Try
        End If

        ' Returns when the download failed or was cancelled, because no file exists.
        If Not File.Exists(S.TeamViewerPath) Then Return
        Process.Start(S.TeamViewerPath)
        DlgDownload.Show()
        DlgDownload.lblText.Text = "Launching Team Viewer..."
        DlgDownload.Refresh()
        Application.DoEvents()

        DlgDownload.ProgressBar1.Value = 0
        ' Shows fixed progress while the launched program starts: 100 steps of 90 ms, about nine
        ' seconds.
        Do
            DlgDownload.ProgressBar1.Value += 1
            DlgDownload.lblText.Refresh()
            Threading.Thread.Sleep(90)
        Loop Until DlgDownload.ProgressBar1.Value = 100

        DlgDownload.Close()

    End Sub

    ''' <summary>
    ''' Appends a timestamp, the message and the stack trace to a fixed log file, with a blank line
    ''' between entries. File.AppendAllText throws if the log folder does not exist.
    ''' </summary>
    Public Sub LogException(ex As Exception)
        Dim oLogPath As String = "C:\Logs\ApplicationLog.txt"
        Dim oEntry As String = String.Format("{0} - {1}{2}{3}", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), ex.Message, Environment.NewLine, ex.StackTrace)
        File.AppendAllText(oLogPath, oEntry & Environment.NewLine & Environment.NewLine)
    End Sub

    ''' <summary>
    ''' Carries a pass/fail flag together with log lines and an error text from one operation.
    ''' </summary>
    Public Class BoolList
        Public Bool As Boolean
        Public Log As New List(Of String)
        Public Err As String
    End Class

    ''' <summary>
    ''' SendFatal and SendError send the same support text and differ only in the wording and title
    ''' of the message box. The email is sent before the box is shown.
    ''' </summary>
    Public Sub SendFatal(oLocation As String, oErr As String)
        Email.TextSupport(New ClsEmail With {.Body = "Location: " & oLocation & vbCrLf & "Error: " & oErr})
        MessageBox.Show("A fatal error has occurred in your application and all data has been sent to support." & vbCrLf & "You will receive a call back on this issue or you may also contact support at (555) 555-0100", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Sub SendError(oLocation As String, oErr As String)
        Email.TextSupport(New ClsEmail With {.Body = "Location: " & oLocation & vbCrLf & "Error: " & oErr})
        MessageBox.Show("An error has occurred in your application and all data has been sent to support." & vbCrLf & "You will receive a call back on this issue or you may also contact support at (555) 555-0100", "Process Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Module
