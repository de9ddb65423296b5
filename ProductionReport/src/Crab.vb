' Shared program-wide state lives here: lookup dictionaries, column lists, the main DataTable and
' DataView, user, settings and group objects, and installation identifiers, along with helpers
' that act on them. CreateNewSettings makes a shop's settings row by copying the company row for
' the given table, first creating that company row from the system row if it is missing.
' CleanPhaseAlias shortens phase text, and IsolateSublet pairs two comma lists by position.
' GetDTIndexFromRO and GetDVIndexFromRO scan oDt and dv by their "RO Number" column, so those must
' be filled before either is called.
Imports System.Collections.Generic
Imports System.Drawing.Printing

Module Crab

    Public SelRONo As Int64
    Public PrintData As New ClsProdSettings.DisplayData

#Region "Declarations Public"

    Public oFileSpec As FileSpec
    Public Info As FileInformation
    ''' <summary>
    ''' A SortedDictionary, so enumeration yields report types in ascending Byte key order.
    ''' </summary>
    Public oReportTypeDic As New SortedDictionary(Of Byte, String)
    Public oReportDBNameDic As New Dictionary(Of Byte, String)
    Public oMenuDeptsDic As New Dictionary(Of Byte, String)
    Public oButtonIDDic As New Dictionary(Of Byte, Byte)
    Public oCasingDic As New Dictionary(Of String, String)
    Public oTest As New List(Of String)
    Public CCC_Col As New List(Of String)()
    Public oDt As New DataTable
    Public oInsAliasDic As New Dictionary(Of String, String)
    Public oInsLikeDic As New Dictionary(Of String, String)
    Public oInsAliasStartDic As New Dictionary(Of String, String)
    Public oColorAliasDic As New Dictionary(Of String, String)
    Public ColsList As New List(Of String)
    Public ColAliasList As New List(Of String)
    Public TrackerDic As New Dictionary(Of String, ClsTracker.Track)
    ''' <summary>
    ''' ReadOnly fixes only the list reference; entries can still be added and removed.
    ''' </summary>
    Public ReadOnly oMissingPhases As New List(Of String)
    Public oClsProd As ClsProdSettings
    Public oDispMini As New ClsProdSettings.DisplayData
    Public ActiveReport As ClsProdSettings.DisplayData
    Public oClsUser As ClsUser
    Public oClsUserPref As ClsUserPref
    Public oClsUserTemp As ClsUserTemp
    Public oModelsDic As New Dictionary(Of String, String)
    Public oReportTypeDT As DataTable
    Public dv As DataView
    Public oClsSublet As ClsSublet
    Public oDlg As DlgMsg
    Public oWriterGroups As ClsGroups.Groups
    Public oTechGroups As ClsGroups.Groups
    Public oPainterGroups As ClsGroups.Groups
    Public oExpress As Boolean
    Public oWarranty As Boolean

#Region "Installation Variables"

    ''' <summary>
    ''' The installation identifiers are Nullable, so an unset value stays Nothing and can be told
    ''' apart from zero.
    ''' </summary>
    Public oInstUserID As Nullable(Of Int32)
    Public oInstCompanyID As Nullable(Of Byte)
    Public oInstShopID As Nullable(Of Int16)
    Public oInstShops As String
    Public oInsList As List(Of String)
    Public XLCol As List(Of String)
    Public oInstancePageSett As PageSettings

#End Region


#End Region


    Public Class FileSpec

        Public WriteDate As Nullable(Of DateTime)
        Public Type As String
        Public XML As String
        Public ShopID As Nullable(Of Int16)
        Public ShopName As String

    End Class

    ''' <summary>
    ''' String properties start as String.Empty rather than Nothing, and the flags start False until
    ''' they are set.
    ''' </summary>
    Public Class FileInformation
        Public Property Location As String = String.Empty
        Public Property Locations As String = String.Empty
        Public Property LocShop As String = String.Empty
        Public Property LocCompany As String = String.Empty
        Public Property ReportName As String = String.Empty
        Public Property IsCrabReport As Boolean = False
        Public Property IsProdReport As Boolean = False
        Public Property IsValid As Boolean = False
        Public Property ErrorMessage As String = String.Empty
        Public Property ShopID As Nullable(Of Int16)
        Public Property CompanyName As String
        Public Property CompanyID As Nullable(Of Byte)
    End Class
    Public oAutoPrinting As Boolean

    ''' <summary>
    ''' Returns True only once a shop-level row has been inserted and its new identity read back;
    ''' failures are reported and return False.
    ''' </summary>
    Public Function CreateNewSettings(ByVal oTable As String) As Boolean
        Dim oCols As New List(Of String)
        ' Doubling single quotes lets the table name sit inside the SQL string literal.
        ret = Common.Data.GetData("SELECT Column_Name FROM information_schema.columns WHERE table_name = '" & oTable.Replace("'", "''") & "' Order BY ordinal_position")
        If ret.ErrorFound Then
            SendFatal("db error - CreateNewSettings" & WP(oTable), Ret.ErrorInfo)
            Return False
        End If
        For i As Byte = 0 To ret.RetData.Tables(0).Rows.Count - 1
            ' ID, CompanyID and ShopID match the empty case and are left out, so copies get a
            ' fresh identity and their own scope columns.
            Select Case ret.RetData.Tables(0).Rows(i).Item(0)
                Case "ID", "CompanyID", "ShopID"
                Case Else
                    oCols.Add(ret.RetData.Tables(0).Rows(i).Item(0))
            End Select
        Next
        ' A numeric CompanyID selects the company-row path; otherwise the system row is copied
        ' straight to the shop.
        If IsNumeric(oClsShop.CompanyID) Then
            Do
                ' A company-level row has this CompanyID and a NULL ShopID.
                ret = Common.Data.GetSingleValue("SELECT ID FROM " & oTable & " WHERE CompanyID = " & oClsShop.CompanyID & " And ShopID Is NULL")
                If IsNumeric(ret.Ret) Then
                    ' The trailing SCOPE_IDENTITY select returns the inserted row's ID in the same
                    ' batch, so a numeric result means the copy took place.
                    ret = Common.Data.GetSingleValue("INSERT INTO " & oTable & " (ShopID," & String.Join(",", oCols.ToArray) & ") SELECT " & oClsShop.ID & "," & String.Join(",", oCols.ToArray) & " FROM " & oTable & " WHERE ID = " & ret.Ret & " SELECT NEWID = SCOPE_IDENTITY()")
                    If ret.ErrorFound Then
                        SendFatal("db error - CreateNewSettings" & WP(oTable) & " from company settings", Ret.ErrorInfo)
                        Return False
                    ElseIf IsNumeric(ret.Ret) Then
                        Return True
                    Else
                        Email.TextSupport(New ClsEmail With {.Body = "Failed to copy company row to shop row on table " & oTable})
                        Return False
                    End If
                Else
                    ' With no company row, the system row, where both CompanyID and ShopID are
                    ' NULL, becomes the source.
                    ret = Common.Data.GetSingleValue("SELECT ID FROM " & oTable & " WHERE CompanyID Is NULL And ShopID Is NULL")
                    If IsNumeric(ret.Ret) Then
                        ret = Common.Data.GetSingleValue("INSERT INTO " & oTable & " (CompanyID," & String.Join(",", oCols.ToArray) & ") SELECT " & oClsShop.CompanyID & "," & String.Join(",", oCols.ToArray) & " FROM " & oTable & " WHERE ID = " & ret.Ret & " SELECT NEWID = SCOPE_IDENTITY()")
                        If ret.ErrorFound Then
                            SendFatal("db error - CreateNewSettings" & WP(oTable) & " from system settings", Ret.ErrorInfo)
                            Return False
                        ElseIf IsNumeric(ret.Ret) Then
                            ' The next pass now finds the new company row and copies it to the
                            ' shop. For example, company 3 with no row of its own: pass one copies
                            ' the system row into company 3, and pass two creates the shop row and
                            ' returns True.
                            Continue Do
                        Else
                            Email.TextSupport(New ClsEmail With {.Body = "Failed to copy system row to company on table " & oTable})
                            Return False
                        End If
                    Else
                        ' Reports the database error text when there is one, otherwise the absence
                        ' of any system row.
                        SendFatal("db error - CreateNewSettings" & WP(oTable) & " from system settings", If(ret.ErrorFound, ret.ErrorInfo, "No system settings row to copy"))
                        Return False
                    End If
                End If
            Loop
        Else
            ret = Common.Data.GetSingleValue("INSERT INTO " & oTable & " (ShopID," & String.Join(",", oCols.ToArray) & ") SELECT " & oClsShop.ID & "," & String.Join(",", oCols.ToArray) & " FROM " & oTable & " WHERE ShopID Is NULL AND CompanyID Is NULL SELECT NEWID = SCOPE_IDENTITY()")
            If ret.ErrorFound Then
                SendFatal("db error - CreateNewSettings" & WP(oTable), Ret.ErrorInfo)
                Return False
            ElseIf IsNumeric(ret.Ret) Then
                Return True
            Else
                SendFatal("db error - CreateNewSettings" & WP(oTable), "Failed to copy data but not a db error")
                Return False
            End If
        End If
    End Function

    Public Function CleanPhaseAlias(ByVal oString As String) As String
        ' For Each enumerates the string as it was passed in, so reassigning oString inside the
        ' loop does not change which characters are visited. Each Replace removes every occurrence
        ' of that character.
        For Each ch In oString
            Select Case Asc(ch)
                ' Codes 48 to 57 are the digits, and 44, 45, 46, 91 and 93 are the comma, hyphen,
                ' period and square brackets.
                Case 48 To 57
                    oString = oString.Replace(Chr(Asc(ch)), "")
                Case 44, 45, 46, 91, 93
                    oString = oString.Replace(Chr(Asc(ch)), "")
            End Select
        Next
        oString = oString.Trim
        ' "Waiting on " is replaced before the "W " rule. For example, "12. Waiting on Parts"
        ' loses "12." and its leading space, then becomes "W/Parts".
        oString = oString.Replace("Waiting on ", "W/")
        oString = oString.Replace("W ", "W/").Replace("H ", String.Empty).Replace("On Hold / Insurance", "W/Insurance")
        ' Like with a leading * matches any text ending in that phrase.
        If oString Like "*Clean QC and Deliver" Then oString = "Clean and QC"

        ' The final Trim removes spaces left at the edges by the replacements.
        Return oString.Trim

    End Function

    ''' <summary>
    ''' Code and SubString are comma lists aligned by position. SubString needs at least as many
    ''' entries as Code. Matching is exact with no trimming, and repeated codes each add their
    ''' substring in order.
    ''' </summary>
    Public Function IsolateSublet(oROData As ClsRO.ROData, oCode As String) As List(Of String)
        Dim oCodes As New List(Of String)
        Dim oSubString As New List(Of String)
        Dim oCodeStrings As New List(Of String)

        oCodes.AddRange(oROData.Code.Split(","))
        oSubString.AddRange(oROData.SubString.Split(","))

        For i As Int16 = 0 To oCodes.Count - 1
            If oCodes(i) = oCode Then
                oCodeStrings.Add(oSubString(i))
            End If
        Next

        Return oCodeStrings
    End Function


    ''' <summary>
    ''' Returns the first matching row index in oDt, or 0 when nothing matches.
    ''' </summary>
    Public Function GetDTIndexFromRO(oRO As Int64) As Int16

        For i As Int16 = 0 To oDt.Rows.Count - 1
            If oDt.Rows(i).Item("RO Number") = oRO Then
                Return i
            End If
        Next

        Return 0


    End Function

    ''' <summary>
    ''' The index is a position in the DataView, so it reflects the view's sort and filter and can
    ''' differ from the oDt index. With no match, the function ends without a Return and yields the
    ''' Int16 default of 0.
    ''' </summary>
    Public Function GetDVIndexFromRO(oRO As Int64) As Int16

        For i As Int16 = 0 To dv.Count - 1
            If dv.Item(i).Item("RO Number") = oRO Then
                Return i
            End If
        Next

    End Function

End Module
