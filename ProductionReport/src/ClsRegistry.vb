' Keeps per-user settings under one key of HKEY_CURRENT_USER and mirrors the printing ones into
' ProgramPageSettings. The constructor creates the key if it is absent, then reads each value. For
' a printer setting missing from the registry, it assigns a default through the matching
' write-only property, which both stores and applies it. Every setter goes through SetRegValue,
' which writes or deletes the registry value and returns the typed value kept in the backing
' field. Printer values carry a suffix that WB builds from the application description, so each
' program keeps its own printer choices under the shared key.
Imports Microsoft.Win32

Public Class ClsRegistry
    ''' <summary>
    ''' RegPath is relative, for OpenSubKey and CreateSubKey. RegFullPath is the full name that
    ''' My.Computer.Registry.GetValue and SetValue need. Both must name the same key.
    ''' </summary>
    Private ReadOnly RegPath As String = "Software\obroRa Technologies"
    Private ReadOnly RegFullPath As String = "HKEY_CURRENT_USER\Software\obroRa Technologies"
    Private ReadOnly oProgID As String = WB(My.Application.Info.Description)
    Private ReadOnly Obj As Object = Nothing
    Public MacAddress As Object
    ''' <summary>
    ''' oErrLoc is updated before each step of the constructor, so the failure report in the Catch
    ''' names the last step that began.
    ''' </summary>
    Private ReadOnly oErrLoc As String = "Nothing"
    Public oUseDefaultPrinter, oColor, oCollate, oLandscape As Boolean
    Public oPrinterName, oMargins As String
    Private oUID As Integer?
    Private oUIDTemp As Object
    Private oUserName, oPassword As String
    Public oProdPath As String
    Public oLastDelDate As Date?
    Public oStartStatus As String
    Sub New()
        Try
            With My.Computer.Registry
                oErrLoc = "Initial load"
                ' Opening for write, and creating the key when it is missing, makes sure the key
                ' exists before any setter runs. The delete branches in SetRegValue open it and
                ' use the result directly.
                Using oKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey(RegPath, True)
                    If oKey Is Nothing Then
                        Using oNewKey As RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey(RegPath)
                        End Using
                    End If
                End Using
                oErrLoc = "oUID"
                ' UID is loaded only when the stored value is numeric; otherwise it stays Nothing.
                If IsNumeric(.GetValue(RegFullPath, "UID", Nothing)) Then oUID = .GetValue(RegFullPath, "UID", Nothing)
                oErrLoc = "oUIDTemp"
                oUIDTemp = .GetValue(RegFullPath, "UIDTemp", Nothing)
                oErrLoc = "oUserName"
                oUserName = .GetValue(RegFullPath, "UserName", Nothing)
                oErrLoc = "oPassword"
                oPassword = .GetValue(RegFullPath, "Password", Nothing)
                oErrLoc = "oProdPath"
                oProdPath = .GetValue(RegFullPath, "ProdPath", Nothing)
                oErrLoc = "oLastDelDate"
                Obj = .GetValue(RegFullPath, "LastDelDate", Nothing)
                ' A stored value that is not a date leaves oLastDelDate as Nothing.
                If IsDate(Obj) Then oLastDelDate = Obj
                AddStatus("    Start printer section")
                oErrLoc = "oUseDefaultPrinter"
                Obj = .GetValue(RegFullPath, "UseDefaultPrinter-Program " & oProgID, Nothing)
                ' A missing value defaults to False without any registry write. The printer values
                ' below persist their defaults through the properties instead.
                If Obj Is Nothing Then
                    oUseDefaultPrinter = False
                Else
                    UseDefaultPrinter = Obj
                End If
                oErrLoc = "PrinterName"
                ' When the default printer is used, or no name was stored, the current printer
                ' name of ProgramPageSettings is written back as this program's printer.
                If oUseDefaultPrinter Then
                    PrinterName = ProgramPageSettings.PrinterSettings.PrinterName
                Else
                    Obj = .GetValue(RegFullPath, "PrinterName-Program " & oProgID, Nothing)
                    If Obj Is Nothing Then
                        PrinterName = ProgramPageSettings.PrinterSettings.PrinterName
                    Else
                        oPrinterName = Obj
                    End If
                End If
                ' Reapplies the chosen name. When the name came from the registry, this is the
                ' only place it reaches ProgramPageSettings.
                ProgramPageSettings.PrinterSettings.PrinterName = oPrinterName
                oErrLoc = "Color"
                Obj = .GetValue(RegFullPath, "Color-Program " & oProgID, Nothing)
                If Obj Is Nothing Then
                    ' Assigning through the property writes True to the registry, so the default
                    ' is persisted and later loads take the Else branch.
                    Color = True
                Else
                    ' The registry stores non-integer types as text, so a saved Boolean comes back
                    ' as "True" or "False" and is converted on assignment to the Boolean field.
                    oColor = Obj
                End If
                ProgramPageSettings.Color = oColor
                oErrLoc = "Collate"
                Obj = .GetValue(RegFullPath, "Collate-Program " & oProgID, Nothing)
                If Obj Is Nothing Then
                    Collate = True
                Else
                    oCollate = Obj
                End If
                ProgramPageSettings.PrinterSettings.Collate = oCollate
                oErrLoc = "Margins"
                Obj = .GetValue(RegFullPath, "Margins-Program " & oProgID, Nothing)
                If Obj Is Nothing Then
                    ' The default is stored as text. The Split below turns "25,25,25,25" into four
                    ' parts, giving left, right, top and bottom margins of 25 each. Text without
                    ' four comma-separated integers throws, and the Catch reports step Margins.
                    Margins = "25,25,25,25"
                Else
                    oMargins = Obj
                End If
                Dim oaMargins = oMargins.Split(",")
                ProgramPageSettings.Margins = New Printing.Margins(CInt(oaMargins(0)), CInt(oaMargins(1)), CInt(oaMargins(2)), CInt(oaMargins(3)))
                oErrLoc = "Landscape"
                Obj = .GetValue(RegFullPath, "Landscape-Program " & oProgID, Nothing)
                If Obj Is Nothing Then
                    ' With no stored value, the application description picks the default:
                    ' descriptions 1, 4, 9 and 10 start in landscape and all others in portrait.
                    ' The choice is then stored.
                    Select Case My.Application.Info.Description
                        Case 1, 4, 9, 10
                            Landscape = True
                        Case Else
                            Landscape = False
                    End Select
                Else
                    oLandscape = Obj
                End If
                ProgramPageSettings.Landscape = oLandscape
            End With
        Catch ex As Exception
            ' A failure reports the step held in oErrLoc and adds the exception message to
            ' SendLogReason on S. Settings read before the failure keep their values; later ones
            ' stay at their field defaults.
            Email.TextSimpleNoInfo(New ClsEmail With {.Body = "Failed at loading registry at " & oErrLoc})
            S.SendLogReason.Add("Failed at load reg - " & ex.Message)
        Finally

        End Try
    End Sub
    Public WriteOnly Property UseDefaultPrinter As Object
        Set(value As Object)
            ' The field takes the returned value, not the input. A string "True" becomes the
            ' Boolean True, and Nothing or an empty string deletes the registry value and leaves
            ' the field False.
            oUseDefaultPrinter = SetRegValue("UseDefaultPrinter-Program " & oProgID, value)
        End Set
    End Property
    Public WriteOnly Property Color As Object
        Set(value As Object)
            oColor = SetRegValue("Color-Program " & oProgID, value)
            ProgramPageSettings.Color = oColor
        End Set
    End Property
    Public WriteOnly Property Collate As Object
        Set(value As Object)
            oCollate = SetRegValue("Collate-Program " & oProgID, value)
            ProgramPageSettings.PrinterSettings.Collate = oCollate
        End Set
    End Property
    Public WriteOnly Property Landscape As Object
        Set(value As Object)
            oLandscape = SetRegValue("Landscape-Program " & oProgID, value)
            ProgramPageSettings.Landscape = oLandscape
        End Set
    End Property
    Public WriteOnly Property PrinterName As Object
        Set(value As Object)
            oPrinterName = SetRegValue("PrinterName-Program " & oProgID, value)
            ' Clearing the name deletes the registry value but leaves the printer already set in
            ' ProgramPageSettings unchanged.
            If oPrinterName IsNot Nothing Then ProgramPageSettings.PrinterSettings.PrinterName = oPrinterName
        End Set
    End Property
    Public WriteOnly Property Margins As Object
        Set(value As Object)
            oMargins = SetRegValue("Margins-Program " & oProgID, value)
            ' The value is stored before it is parsed, so text that is not four comma-separated
            ' integers is saved first and then throws on Split and CInt below.
            If oMargins IsNot Nothing Then
                Dim oaMargins = oMargins.Split(",")
                ProgramPageSettings.Margins = New Printing.Margins(CInt(oaMargins(0)), CInt(oaMargins(1)), CInt(oaMargins(2)), CInt(oaMargins(3)))
            End If
        End Set
    End Property
    Public Property UID As Integer?
        Get
            Return oUID
        End Get
        Set(value As Integer?)
            ' Nothing deletes the stored UID. A number arrives boxed as an Int32, so it is written
            ' as a 32-bit integer value.
            oUID = SetRegValue("UID", value)
        End Set
    End Property
    Public Property UIDTemp As Object
        Get
            Return oUIDTemp
        End Get
        Set(value As Object)
            oUIDTemp = SetRegValue("UIDTemp", value)
        End Set
    End Property
    Public Property UserName As Object
        Get
            Return oUserName
        End Get
        Set(value As Object)
            oUserName = SetRegValue("UserName", value)
        End Set
    End Property
    Public Property Password As Object
        Get
            Return oPassword
        End Get
        Set(value As Object)
            oPassword = SetRegValue("Password", value)
        End Set
    End Property
    Public WriteOnly Property ProdPath As Object
        Set(value As Object)
            oProdPath = SetRegValue("ProdPath", value)
        End Set
    End Property
    Public WriteOnly Property LastDelDate As Object
        Set(value As Object)
            oLastDelDate = SetRegValue("LastDelDate", value)
        End Set
    End Property
    Public WriteOnly Property StartStatus As String
        Set(value As String)
            ' Appends to the list built by this instance rather than to the stored one, because
            ' oStartStatus is not read at load. Assigning "A" stores "A" over any older value, and
            ' a following "B" stores "A,B".
            oStartStatus = SetRegValue("StartStatus", If(oStartStatus = Nothing, "", oStartStatus & ",") & value)
        End Set
    End Property

    ''' <summary>
    ''' Chooses a branch by the runtime TypeCode of oValue, with Nothing mapped to 0, which is
    ''' TypeCode.Empty. Empty and DBNull delete the value if present and return Nothing. Each
    ''' supported primitive is written and returned converted to its own type, so the caller's field
    ''' holds the same value that was stored.
    ''' </summary>
    Private Function SetRegValue(oSetting As String, oValue As Object) As Object
        Dim oCase = If(oValue Is Nothing, 0, If(IsNothing(oValue), 0, Type.GetTypeCode(oValue.GetType)))
        Select Case oCase
            Case TypeCode.Empty, TypeCode.DBNull
                Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
                If regKey.GetValue(oSetting) IsNot Nothing Then regKey.DeleteValue(oSetting)
                regKey.Close()
                Return Nothing
            Case TypeCode.Boolean
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CBool(oValue))
                Return CBool(oValue)
            Case TypeCode.Char
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CChar(oValue))
                Return CChar(oValue)
            Case TypeCode.Byte
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CByte(oValue))
                Return CByte(oValue)
            Case TypeCode.Int16
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CShort(oValue))
                Return CShort(oValue)
            Case TypeCode.Int32
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CInt(oValue))
                Return CInt(oValue)
            Case TypeCode.Int64
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CLng(oValue))
                Return CLng(oValue)
            Case TypeCode.Single
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CSng(oValue))
                Return CSng(oValue)
            Case TypeCode.Double
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CDbl(oValue))
                Return CDbl(oValue)
            Case TypeCode.Decimal
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CDec(oValue))
                Return CDec(oValue)
            Case TypeCode.DateTime
                My.Computer.Registry.SetValue(RegFullPath, oSetting, CDate(oValue))
                Return CDate(oValue)
            Case TypeCode.String
                ' An empty string is treated like Nothing: the value is deleted and Nothing is
                ' returned.
                If String.IsNullOrEmpty(oValue) Then
                    Dim Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath, True)
                    If Key.GetValue(oSetting) IsNot Nothing Then Key.DeleteValue(oSetting)
                    Key.Close()
                    Return Nothing
                ElseIf oValue = "True" Or oValue = "False" Then
                    My.Computer.Registry.SetValue(RegFullPath, oSetting, CBool(oValue))
                    Return CBool(oValue)
                Else
                    My.Computer.Registry.SetValue(RegFullPath, oSetting, oValue)
                    Return CStr(oValue)
                End If
            Case Else
                ' Unsupported types, such as arrays or other objects, are not written. A message
                ' box shows the TypeCode number and the setting, and the value is returned
                ' unchanged, so the field still takes it.
                MsgBox("No value for " & oCase & " (" & oSetting & ")")
                Return oValue
        End Select
    End Function
End Class
