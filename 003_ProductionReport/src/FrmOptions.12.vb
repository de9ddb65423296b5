Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

#Region "Groups (page 13)"
    ''' <summary>Opens on the writer groups.</summary>
    Private Sub LoadPage13()
        ShowGroups("Writer")
    End Sub

    ''' <summary>The groups of one kind, as ClsProdSettings parsed them from ProdSettings.</summary>
    Private Function GroupsOf(oKind As String) As ClsGroups.Groups
        Select Case oKind
            Case "Tech"
                If Crab.oTechGroups Is Nothing Then Crab.oTechGroups = New ClsGroups.Groups
                Return Crab.oTechGroups
            Case "Painter"
                If Crab.oPainterGroups Is Nothing Then Crab.oPainterGroups = New ClsGroups.Groups
                Return Crab.oPainterGroups
            Case Else
                If Crab.oWriterGroups Is Nothing Then Crab.oWriterGroups = New ClsGroups.Groups
                Return Crab.oWriterGroups
        End Select
    End Function

    Private Sub ShowGroups(oKind As String)
        oGroupType = oKind
        Label1.Text = oKind & " groups"
        lbxGroupNames.Items.Clear()
        For Each oGroup As ClsGroups.Group In GroupsOf(oKind).fz
            lbxGroupNames.Items.Add(oGroup.Name)
        Next
    End Sub

    ''' <summary>
    ''' No group chosen: the member list is empty and only a new group can be added.
    ''' </summary>
    Private Sub ClearGroups()
        lbxGroupNames.ClearSelected()
        lbxGroupMembers.Items.Clear()
        btnEditGroupName.Enabled = False
        btnDelGroupName.Enabled = False
        btnAddGroupMember.Enabled = False
        btnEditGroupMember.Enabled = False
        btnDelGroupMember.Enabled = False
    End Sub
#End Region

#Region "Data aliases (page 14)"
    ''' <summary>Which aliases page 14 shows: "Writer", "Tech", "Painter" or "Mech".</summary>
    Private oAliasKind As String

    ''' <summary>Opens on the writer aliases.</summary>
    Private Sub LoadPage14()
        ShowAliases("Writer")
    End Sub

    ''' <summary>Name to alias, as ClsProdSettings parsed them from ProdSettings.</summary>
    Private Function AliasesOf(oKind As String) As Dictionary(Of String, String)
        Select Case oKind
            Case "Tech" : Return oClsProd.TechAliasDic
            Case "Painter" : Return oClsProd.PainterAliasDic
            Case "Mech" : Return oClsProd.MechAliasDic
            Case Else : Return oClsProd.WriterAliasDic
        End Select
    End Function

    Private Sub ShowAliases(oKind As String)
        oAliasKind = oKind
        lblDataAliasTitle.Text = oKind & " aliases"
        lvwDataAliases.Items.Clear()
        For Each oAlias In AliasesOf(oKind)
            lvwDataAliases.Items.Add(New ListViewItem({oAlias.Key, oAlias.Value}))
        Next
        btnEditAlias.Enabled = False
        btnRemoveData.Enabled = False
    End Sub
#End Region

#Region "Insurance aliases (page 15)"
    ''' <summary>Lists the insurance company names and the alias each is shown as (InsAlias).</summary>
    Private Sub LoadPage15()
        lvwInsCoAlias.Items.Clear()
        ret = Data.GetData("SELECT Name, Alias FROM InsAlias ORDER BY Name")
        If ret.ErrorFound Then
            SendSQLError("Load insurance aliases", ret, True, False)
            Exit Sub
        End If
        For Each oRow As DataRow In ret.RetData.Tables(0).Rows
            lvwInsCoAlias.Items.Add(New ListViewItem({oRow("Name").ToString, oRow("Alias").ToString}))
        Next
    End Sub
#End Region

#Region "Backup and restore (page 16)"
    ''' <summary>Lists this shop's saved settings snapshots, newest first.</summary>
    Private Sub LoadPage16()
        lvwBackups.Items.Clear()
        Dim oDT As DataTable = Data.GetParamData("SELECT ID, BUDate FROM SettingsBackups WHERE ShopID = @ShopID ORDER BY BUDate DESC",
                                                 New Dictionary(Of String, Object) From {{"@ShopID", oClsShop.ID}})
        For Each oRow As DataRow In oDT.Rows
            lvwBackups.Items.Add(New ListViewItem({oRow("ID").ToString, CDate(oRow("BUDate")).ToString("g")}))
        Next
    End Sub
#End Region

#Region "Sublet catalogue (page 17)"
    ''' <summary>
    ''' Each code button shows its category title; the item list stays empty until a code is
    ''' picked.
    ''' </summary>
    Private Sub LoadPage17()
        For Each oBtn As Control In tlpSubletButtons.Controls
            Dim oCode As String = CStr(oBtn.Tag)
            oBtn.Text = If(oClsSublet.CodeTitlesDic.ContainsKey(oCode), oClsSublet.CodeTitlesDic(oCode), oCode)
            oBtn.BackColor = Color.DarkOrange
            oBtn.ForeColor = Color.Black
        Next
        lvwSublet.Items.Clear()
    End Sub
#End Region

#Region "Fonts (page 18)"
    ''' <summary>Shows the screen and print fonts and sizes of the grid and the printed reports.</summary>
    Private Sub LoadPage18()
        oFontsLoaded = False
        Dim oFamilies As String() = FontFamily.Families.Select(Function(f) f.Name).ToArray
        For Each cbx As ComboBox In {cbxScrnHdgFont, cbxScrnCellFont, cbxPrtHdgFont, cbxPrtCellFont}
            cbx.Items.Clear()
            cbx.Items.AddRange(oFamilies)
        Next
        With oClsProd
            cbxScrnHdgFont.Text = .ScrnHdingFont
            cbxScrnCellFont.Text = .ScrnCellsFont
            cbxPrtHdgFont.Text = .PrtHdingFont
            cbxPrtCellFont.Text = .PrtCellsFont
            nudScrnHdrFontSize.Value = If(.ScrnHdingSize, nudScrnHdrFontSize.Minimum)
            nudScrnCellFontSize.Value = If(.ScrnCellsSize, nudScrnCellFontSize.Minimum)
            nudPrtHdrFontSize.Value = If(.PrtHdingSize, nudPrtHdrFontSize.Minimum)
            nudPrtCellFontSize.Value = If(.PrtCellsSize, nudPrtCellFontSize.Minimum)
        End With
        oFontsLoaded = True
    End Sub
#End Region

#Region "Copy sublets (page 26)"
    ''' <summary>Opens on the live database's companies and this shop's categories.</summary>
    Private Sub LoadPage26()
        chkActiveCopy.Checked = True
        LoadCats()
        LoadCopyFromCompanies()
        DisplayCopyButton()
    End Sub
#End Region

End Class
