' Builds the main form's drop-down menus from the rows of Crab.oDt, so that table must be filled
' before any Load function runs. Each Load function first fills a list with the distinct non-null
' values of one column and sorts it, then turns each non-empty entry into a ToolStripMenuItem
' wired to a click handler. Technician and painter items also get department, express and
' per-person phase sub-items. Sublet titles come from comma-separated codes mapped through
' Crab.oClsSublet. Failures are reported through Common, LogExError or a support email and usually
' become a False result.
#Region "Imports"

Imports ProductionReport.Schema
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Xml.Serialization

#End Region

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Methods"



#Region "    Load      "

#Region "   --  Technicians --   "

    ''' <summary>
    ''' Gathers the distinct "Current Phase" values of rows whose "Estimator" equals writer and adds
    ''' one sorted sub-item per phase, each sending its click to WriterSubItemClick. VB string
    ''' equality treats Nothing as an empty string, so rows with no estimator would only match an
    ''' empty writer.
    ''' </summary>
    Private Sub AddWriterPhaseSubItems(ByVal menuItem As ToolStripMenuItem, ByVal writer As String)

        Dim phaseList As New List(Of String)
        phaseList.AddRange((From row In Crab.oDt
                            Where row.Field(Of String)("Estimator") = writer
                            Select row.Field(Of String)("Current Phase")).Distinct().ToList)

        RemoveNothingFromList(phaseList)
        phaseList.Sort()

        For Each phase In phaseList
            Dim itm = New ToolStripMenuItem(phase)
            menuItem.DropDownItems.Add(itm)
            AddHandler itm.Click,
                AddressOf WriterSubItemClick
        Next phase


    End Sub

    ''' <summary>
    ''' The steps run in a fixed order because CreateTechnicianMenuItems reads oBodyList, which
    ''' PopulateTechniciansList fills. A False from either step stops the sequence and is passed on
    ''' unchanged.
    ''' </summary>
    Private Function LoadTechniciansMenu() As Boolean
        Try


            If Not PopulateTechniciansList() Then Return False
            If Not CreateTechnicianMenuItems() Then Return False
            Return True

        Catch ex As Exception
            LogExError("LoadTechniciansMenu", ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills oBodyList with every distinct "Body Technician" value and then adds group names. The
    ''' list is appended to rather than cleared here.
    ''' </summary>
    Private Function PopulateTechniciansList() As Boolean

        Try
            ' Field(Of String) returns Nothing for DBNull cells, and Distinct collapses them into
            ' a single Nothing entry. RemoveNothingFromList then drops that entry.
            oBodyList.AddRange((From row In Crab.oDt
                                Select row.Field(Of String)("Body Technician")).Distinct().ToList)

            RemoveNothingFromList(oBodyList)
            ' The list is sorted before the group names are appended. Group names therefore follow
            ' all individual technicians, in the order held by Crab.oTechGroups.fz, and are not
            ' sorted.
            oBodyList.Sort()


            ' Tech group listing
            If Not Crab.oTechGroups Is Nothing AndAlso Crab.oTechGroups.fz.Count > 0 Then
                For i = 0 To Crab.oTechGroups.fz.Count - 1
                    oBodyList.Add(Crab.oTechGroups.fz(i).Name)
                Next
            End If

            Return True

        Catch ex As Exception
            Common.SendFatal("PopulateTechniciansList", ex.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' An empty list counts as success. Empty-string entries are skipped, so no blank menu item is
    ''' created.
    ''' </summary>
    Private Function CreateTechnicianMenuItems() As Boolean
        If oBodyList.Count = 0 Then Return True

        Try
            For Each tech In oBodyList
                If Not String.IsNullOrEmpty(tech) Then
                    Dim bodyMenu = CreateTechnicianMenuItem(tech)
                    Me.tspTechs.DropDownItems.Add(bodyMenu)
                End If
            Next
            Return True

        Catch ex As Exception

            Common.SendFatal("CreateTechnicianMenuItems", ex.Message)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Each technician item carries department, express and phase sub-items that all route to
    ''' TechSubItemClick. Clicking the parent item itself goes to ClickTechs.
    ''' </summary>
    Private Function CreateTechnicianMenuItem(tech As String) As ToolStripMenuItem

        Dim oMenu = New ToolStripMenuItem With {
            .Text = tech,
            .Tag = 6
            }


        AddDepartmentSubItems(oMenu, AddressOf TechSubItemClick)
        AddExpressSubItem(oMenu, AddressOf TechSubItemClick)
        AddTechPhaseSubItems(oMenu, tech)
        '**  Sets body tech or painter as the "User" - used as a filter.
        AddHandler oMenu.Click, AddressOf ClickTechs
        Return oMenu

    End Function
    ''' <summary>
    ''' Same pattern as the writer sub-items, but it filters on "Body Technician". A group name
    ''' matches no rows, so a group item gets no phase sub-items unless a row happens to hold that
    ''' exact name.
    ''' </summary>
    Private Sub AddTechPhaseSubItems(ByVal menuItem As ToolStripMenuItem, tech As String)
        Dim phaseList As New List(Of String)
        phaseList.AddRange((From row In Crab.oDt
                            Where row.Field(Of String)("Body Technician") = tech
                            Select row.Field(Of String)("Current Phase")).Distinct().ToList)

        RemoveNothingFromList(phaseList)
        phaseList.Sort()

        For Each phase In phaseList
            Dim itm = New ToolStripMenuItem(phase)
            menuItem.DropDownItems.Add(itm)
            AddHandler itm.Click,
                AddressOf TechSubItemClick
        Next

    End Sub

#End Region
#Region "   --   Painters --    "
    ''' <summary>
    ''' Mirrors LoadTechniciansMenu for painters. PopulatePaintersList must finish before
    ''' CreatePainterMenuItems reads oPaintList.
    ''' </summary>
    Private Function LoadPaintersMenu() As Boolean

        Try
            If Not PopulatePaintersList() Then Return False
            If Not CreatePainterMenuItems() Then Return False
            Return True

        Catch ex As Exception
            Common.SendFatal("LoadPaintersMenu", ex.Message)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Collects distinct "Paint Technician" values, removes the Nothing entry and sorts. Painter
    ''' group names from Crab.oPainterGroups.fz are then appended unsorted after the individual
    ''' painters.
    ''' </summary>
    Private Function PopulatePaintersList() As Boolean

        Try
            oPaintList.AddRange((From row In Crab.oDt
                                 Select row.Field(Of String)("Paint Technician")).Distinct().ToList)
            RemoveNothingFromList(oPaintList)
            oPaintList.Sort()

            ' Painter group listing
            If Not Crab.oPainterGroups Is Nothing AndAlso Crab.oPainterGroups.fz.Count > 0 Then
                For i = 0 To Crab.oPainterGroups.fz.Count - 1
                    oPaintList.Add(Crab.oPainterGroups.fz(i).Name)
                Next
            End If

            Return True

        Catch ex As Exception
            Common.SendFatal("PopulatePaintersList", ex.Message)
            Return False
        End Try

    End Function
    Private Function CreatePainterMenuItems() As Boolean

        If oPaintList.Count = 0 Then Return True

        Try
            For Each painter In oPaintList
                If Not String.IsNullOrEmpty(painter) Then
                    Dim paintMenu = CreatePainterMenuItem(painter)
                    Me.tspPainters.DropDownItems.Add(paintMenu)
                End If
            Next
            Return True

        Catch ex As Exception

            Common.SendFatal("CreatePainterMenuItems", ex.Message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Painter items mirror technician items but route sub-item clicks to PaintSubItemClick and
    ''' parent clicks to ClickPainter.
    ''' </summary>
    Private Function CreatePainterMenuItem(painter As String) As ToolStripMenuItem
        Dim oMenu = New ToolStripMenuItem With {
            .Text = painter,
            .Tag = 16
            }
        AddDepartmentSubItems(oMenu, AddressOf PaintSubItemClick)
        AddExpressSubItem(oMenu, AddressOf PaintSubItemClick)
        AddPainterPhaseSubItems(oMenu, painter)

        '**  Sets body tech or painter as the "User" used as a filter.
        AddHandler oMenu.Click, AddressOf ClickPainter
        Return oMenu
    End Function

    ''' <summary>
    ''' Phase sub-items for one painter come from the distinct "Current Phase" values of the rows
    ''' assigned to that painter.
    ''' </summary>
    Private Sub AddPainterPhaseSubItems(ByVal menuItem As ToolStripMenuItem, ByVal painter As String)

        Dim phaseList As New List(Of String)
        phaseList.AddRange((From row In Crab.oDt
                            Where row.Field(Of String)("Paint Technician") = painter
                            Select row.Field(Of String)("Current Phase")).Distinct.ToList)
        RemoveNothingFromList(phaseList)
        phaseList.Sort()

        For Each phase In phaseList
            Dim itm = New ToolStripMenuItem(phase)
            menuItem.DropDownItems.Add(itm)
            AddHandler itm.Click,
                AddressOf PaintSubItemClick
        Next phase


    End Sub


#End Region
    ''' <summary>
    ''' Only collects distinct "Mechanical Technician" names into oMechList. Unlike the other lists
    ''' it is neither sorted nor turned into menu items here.
    ''' </summary>
    Private Function LoadMechanicsList() As Boolean

        Try
            oMechList.AddRange((From row In Crab.oDt
                                Select row.Field(Of String)("Mechanical Technician")).Distinct().ToList)
            RemoveNothingFromList(oMechList)
            Return True
        Catch ex As Exception
            Common.SendFatal("LoadMechanicsList", ex.Message)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' A False from PopulateInsuranceList would stop here. However, that function returns True even
    ''' after an exception, so CreateInsuranceMenuItems still runs on whatever entries were added.
    ''' </summary>
    Private Function LoadInsuranceMenu() As Boolean
        Try
            If Not PopulateInsuranceList() Then Return False
            If Not CreateInsuranceMenuItems() Then Return False
            Return True

        Catch ex As Exception
            Common.SendFatal("LoadInsuranceMenu", ex.Message)
            Return False
        End Try

    End Function

    Private Function PopulateInsuranceList() As Boolean

        Try
            ' "Express" is added only when display entry 10 has a non-empty PhaseList. The Sort
            ' below moves it to its alphabetical position among the company names rather than
            ' leaving it first.
            If Not String.IsNullOrEmpty(Crab.oClsProd.DisplayDic(10).PhaseList) Then Crab.oInsList.Add("Express")
            Crab.oInsList.AddRange((From row In Crab.oDt
                                    Select row.Field(Of String)("Insurance Company")).Distinct().ToList)

            RemoveNothingFromList(Crab.oInsList)
            Crab.oInsList.Sort()
            Return True
        Catch ex As Exception
            ' The error is reported under the name "LoadInsuranceMenu" and sent with SendError
            ' rather than SendFatal. The function still returns True, which lets the menu load
            ' continue.
            Common.SendError("LoadInsuranceMenu", ex.Message)
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Builds one item per non-empty insurance name in Crab.oInsList, each wired to ClickInsCo. An
    ''' empty list is treated as success.
    ''' </summary>
    Private Function CreateInsuranceMenuItems() As Boolean

        If Crab.oInsList.Count = 0 Then Return True

        Try
            For Each insItm In Crab.oInsList
                If Not String.IsNullOrEmpty(insItm) Then
                    Dim itm = New System.Windows.Forms.ToolStripMenuItem(insItm)
                    tspIns.DropDownItems.Add(itm)
                    AddHandler itm.Click, AddressOf ClickInsCo
                End If
            Next
            Return True

        Catch ex As Exception
            Common.SendFatal("CreateInsuranceMenuItems", ex.Message)
            Return False
        End Try

    End Function

    Private Function LoadPhasesMenu() As Boolean

        Try

            If Not PopulatePhasesList() Then Return False
            If Not CreatePhaseMenuItems() Then Return False
            Return True

        Catch ex As Exception
            Common.SendFatal("LoadPhasesMenu", ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Unlike the other lists, oPhaseList is cleared first. Repeated calls therefore rebuild it
    ''' instead of appending duplicates.
    ''' </summary>
    Private Function PopulatePhasesList() As Boolean

        Try
            oPhaseList.Clear()
            oPhaseList.AddRange((From row In Crab.oDt
                                 Select row.Field(Of String)("Current Phase")).Distinct().ToList)
            RemoveNothingFromList(oPhaseList)
            oPhaseList.Sort()
            Return True
        Catch ex As Exception
            Common.SendFatal("PopulatePhasesList", ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds one item per non-empty phase in oPhaseList, each wired to ClickPhase. An empty list
    ''' counts as success.
    ''' </summary>
    Private Function CreatePhaseMenuItems() As Boolean

        If oPhaseList.Count = 0 Then Return True


        Try
            For Each phs In oPhaseList
                If Not String.IsNullOrEmpty(phs) Then
                    Dim itm = New System.Windows.Forms.ToolStripMenuItem(phs)
                    tspPhases.DropDownItems.Add(itm)
                    AddHandler itm.Click, AddressOf ClickPhase
                End If

            Next
            Return True

        Catch ex As Exception
            Common.SendFatal("CreatePhaseMenuItems", ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' List.Remove deletes only the first Nothing. That is enough here because every caller passes
    ''' a list built by Distinct, which holds at most one Nothing.
    ''' </summary>
    Private Sub RemoveNothingFromList(list As List(Of String))

        If list.Contains(Nothing) Then list.Remove(Nothing)
    End Sub

#Region " --  Sublets   --  "

    ''' <summary>
    ''' The sublet menu is cleared before it is rebuilt, so calling this again does not duplicate
    ''' items. A table with no codes leaves the menu empty and still returns True.
    ''' </summary>
    Public Function LoadSubletMenu() As Boolean
        Try
            Crab.oTest.Add("Load sublet menu")

            tspSublet.DropDownItems.Clear()

            Dim distinctCodes As List(Of String) = GetDistinctSubletCodes()
            If distinctCodes.Count = 0 Then
                Return True
            End If

            Dim sortedCodeTitles As SortedDictionary(Of String, String) = CreateSortedCodeTitles(distinctCodes)
            CreateSubletMenuItems(sortedCodeTitles)

            Return True

        Catch ex As Exception
            HandleSubletMenuError(ex)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The dictionary is keyed by title, so items come out sorted by title. When two codes share a
    ''' title, the first code seen keeps it and later codes with that title are dropped. Codes whose
    ''' title is empty are skipped.
    ''' </summary>
    Private Function CreateSortedCodeTitles(codes As List(Of String)) As SortedDictionary(Of String, String)

        Dim sortedCodeTitles = New SortedDictionary(Of String, String)

        For Each code In codes
            ' Each lookup has its own Try. A code that throws, for example one missing from
            ' CodeTitlesDic, sends one support email and the loop moves on to the remaining codes.
            Try
                Dim title As String = Crab.oClsSublet.CodeTitlesDic(code)
                If Not String.IsNullOrEmpty(title) AndAlso Not sortedCodeTitles.ContainsKey(title) Then
                    sortedCodeTitles.Add(title, code)
                End If
            Catch ex As Exception
                LogCodeLookupError(code, ex)
            End Try
        Next

        Return sortedCodeTitles

    End Function

    ''' <summary>
    ''' The visible text is the title and Tag holds the code it maps to, so ClickSublet receives the
    ''' code through the item's Tag.
    ''' </summary>
    Private Sub CreateSubletMenuItems(sortedCodeTitles As SortedDictionary(Of String, String))

        For Each kvp In sortedCodeTitles
            Dim itm As New ToolStripMenuItem(kvp.Key)
            itm.Tag = kvp.Value
            tspSublet.DropDownItems.Add(itm)
            AddHandler itm.Click, AddressOf ClickSublet
        Next
    End Sub

    ''' <summary>
    ''' Sends the full stack trace to support by text and shows the user only the message.
    ''' </summary>
    Private Sub HandleSubletMenuError(ex As Exception)
        Dim msg As String = $"Load sublet menu failed{vbCrLf}Ex msg: {ex.Message}"
        Dim d As New ClsEmail With {
                    .Body = $"LoadSubletMenu Error: {ex.Message}{vbCrLf}Stack: {ex.StackTrace}"
                    }
        Email.TextSupport(d)
        MessageBox.Show(msg, "Sublet Menu Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub LogCodeLookupError(code As String, ex As Exception)
        Dim d As New ClsEmail With {
                .Body = $"Code lookup error for '{code}': {ex.Message}"
            }
        Email.TextSupport(d)
    End Sub

    ''' <summary>
    ''' Splits each non-empty "Codes" cell on commas and trims each piece before removing blanks and
    ''' duplicates. For example, cells "A1, B2" and "B2," yield A1 and B2.
    ''' </summary>
    Private Function GetDistinctSubletCodes() As List(Of String)
        Return (From row In Crab.oDt
                Select row.Field(Of String)("Codes")) _
                .Where(Function(codes) Not String.IsNullOrEmpty(codes)) _
                .SelectMany(Function(codes) codes.Split(","c)) _
                .Select(Function(code) code.Trim()) _
                .Where(Function(code) Not String.IsNullOrWhiteSpace(code)) _
                .Distinct() _
                .ToList()
    End Function

    ''' <summary>
    ''' Applies Distinct to whole cells, joins them, splits on commas and applies Distinct again
    ''' without trimming. For example, "A1, B2" yields "A1" and " B2" as separate entries, with the
    ''' leading space kept.
    ''' </summary>
    Private Function GetDistinctSubletCodesOlderStyle() As List(Of String)
        Dim codes As List(Of String) = (From row In Crab.oDt
                                        Select row.Field(Of String)("Codes")).Distinct().ToList()
        codes.RemoveAll(Function(code) String.IsNullOrEmpty(code))

        If codes.Count = 0 Then Return New List(Of String)()
        Dim joined = String.Join(",", codes)
        Dim partList As List(Of String) = joined.Split(","c).Distinct.ToList
        partList.RemoveAll(Function(code) String.IsNullOrWhiteSpace(code))
        Return partList
    End Function


#End Region

    ''' <summary>
    ''' ApplyColumnStyles runs only after ValidateDataSource confirms the table exists and has
    ''' columns. Any exception from either step is logged and returns False.
    ''' </summary>
    Private Function SetColumns() As Boolean
        '**  Set the visible columns and their order
        Try
            If Not ValidateDataSource() Then
                Return False
            End If
            If Not ApplyColumnStyles() Then
                Return False
            End If

            Return True

        Catch ex As Exception
            LogExError("SetColumns", ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each failure case sends its own email body, so support can tell a missing table from one
    ''' with no columns.
    ''' </summary>
    Private Function ValidateDataSource() As Boolean
        If Crab.oDt Is Nothing Then
            Dim d As New ClsEmail With {
                        .Body = "Error set columns" & vbCrLf & "DataTable is Nothing"
                        }
            Email.TextSupport(d)
            Return False
        Else
            If Crab.oDt.Columns.Count = 0 Then
                Dim d As New ClsEmail With {
                        .Body = "Error set columns" & vbCrLf & "DataTable has no columns"
                        }
                Email.TextSupport(d)
                Return False
            Else
                Return True

            End If

        End If

    End Function


#End Region

#End Region

End Class
