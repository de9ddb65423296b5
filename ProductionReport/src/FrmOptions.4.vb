' Drives the options dialog. A tree view picks pages of a tab control whose tab headers are shrunk
' out of sight, and each page change calls a loader that fills the page from the shared user,
' preference, shop and production objects. LoadPage1 and LoadPage4 do their work only once,
' guarded by a loaded flag. Edits are written back straight away from Leave, MouseUp and Click
' handlers, not when the form closes. Expanding the Shop, Company or Admin tree nodes may first
' require a password through FrmLogin, and a successful login is kept in oLogIn or oAdminLogIn for
' as long as the form instance lives.
Imports System.IO
Imports ProductionReport.Common
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set when a shop or company login returns OK. While it is True, later expansions of the Shop
    ''' node skip their prompt, but the Company node still prompts every time.
    ''' </summary>
    Public oLogIn As Boolean = False
    ''' <summary>
    ''' Set by a successful Admin login. While it is True, TvwOptions_BeforeExpand skips every
    ''' password gate, including those for Shop and Company.
    ''' </summary>
    Public oAdminLogIn As Boolean = False
    Dim oResult As Integer

    Dim oProdSettingsColumns As New List(Of String)

    Dim IsUserCombo As Boolean
    Dim IsUserPrefCombo As Boolean

    Dim LoadPage8Done As Boolean = False

    Dim LoadPage10Done As Boolean = False
    Dim oDicType As String = Nothing
    ''' <summary>
    ''' Emptied and set to Nothing in FormClosing, so nothing may use it once closing has started.
    ''' </summary>
    Dim oDicList As New List(Of Dictionary(Of String, String))

    Dim LoadPage17Done As Boolean = False

    Dim oPage29Loaded As Boolean = False

    ''' <summary>
    ''' oPage is stored untyped. FrmOptions_Shown uses it as a tab index only when IsNumeric accepts
    ''' it.
    ''' </summary>
    Public Sub New(ByVal oPage As Object)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.oPage = oPage 'touch tab

        ' The width comes from the cancel button's caption measured in 12pt Calibri, plus 20
        ' pixels. It is measured before the caption becomes "Close". A screen graphics context
        ' (window handle zero) is enough for measuring text.
        Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero), oFont As New Font("Calibri", 12)
            Dim sizeF As SizeF = g.MeasureString(btnCancel.Text, oFont)
            Me.Width = sizeF.Width + 20
        End Using
        ' The height keeps a fixed ratio to the width. For example, a width of 700 gives
        ' CInt(427.0) = 427.
        Me.Height = CInt(Me.Width * 0.61)
        btnCancel.Text = "Close"
        ' Caps resizing and maximizing at the primary screen's working area.
        Me.MaximumSize = New System.Drawing.Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)
    End Sub

    Private Sub FrmOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Flat buttons with a fixed item size of 0 by 1 hide the tab headers, so pages change only
        ' through the tree view or code.
        Me.tabOptions.Appearance = TabAppearance.FlatButtons
        Me.tabOptions.ItemSize = New Size(0, 1)
        Me.tabOptions.SizeMode = TabSizeMode.Fixed
        ' Aligns the tree with the vertical band of the tab pages.
        Me.tvwOptions.Top = Me.tabOptions.Top
        Me.tvwOptions.Height = Me.tabOptions.Height
        Me.Icon = My.Resources.AppIcon

    End Sub

    Private Sub FrmOptions_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' A numeric oPage such as 4 or "4" opens that tab directly, and anything else falls back
        ' to tab 0. Setting SelectedIndex raises SelectedIndexChanged only if the index actually
        ' changes, so tab 0 runs no loader here.
        If IsNumeric(oPage) Then
            Me.tabOptions.SelectedIndex = oPage
        Else
            Me.tabOptions.SelectedIndex = 0
        End If
        ' Clearing the selection means the first click on any node raises AfterSelect.
        Me.tvwOptions.SelectedNode = Nothing

    End Sub

    Private Sub FrmOptions_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        oDicList.Clear()
        oDicList = Nothing

    End Sub

    Private Sub TabOptions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabOptions.SelectedIndexChanged
        ' Maps the tab index to its loader. Indices 0 and 5 load nothing. Tabs 19, 20 and 22 call
        ' LoadPage26, LoadPage27 and LoadPage29, so past 18 the loader numbers differ from the
        ' indices. Index 21 and unlisted values do nothing.
        Dim oIndex As Integer = Me.tabOptions.SelectedIndex
        Select Case oIndex
            Case 1
                LoadPage1()
            Case 2
                LoadPage2()
            Case 3
                LoadPage3()
            Case 4
                LoadPage4()
            Case 5
                'Page5
            Case 6
                LoadPage6()
            Case 7
                LoadPage7()
            Case 8
                LoadPage8()
            Case 9
                LoadPage9()
            Case 10
                LoadPage10()
            Case 11
                LoadPage11()
            Case 12
                LoadPage12()
            Case 13
                LoadPage13()
                ' ClearGroups runs after LoadPage13 on every visit to tab 13.
                ClearGroups()
            Case 14
                LoadPage14()
            Case 15
                LoadPage15()
            Case 16
                LoadPage16()
            Case 17
                LoadPage17()
            Case 18
                LoadPage18()
            Case 19
                LoadPage26()
            Case 20
                LoadPage27()
            Case 22
                LoadPage29()
        End Select
    End Sub

    Private Sub TvwOptions_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvwOptions.AfterSelect
        ' Holds the node's position among its siblings, not a tab number.
        Me.oCurrentNode = e.Node.Index
        ' Selecting a top-level node moves the selection to its first child, which raises
        ' AfterSelect again for that child, and then expands the group. Each top-level node
        ' therefore needs at least one child. The rest of this call still uses the parent's Tag.
        If e.Node.Parent Is Nothing Then
            'expand Node
            tvwOptions.SelectedNode = tvwOptions.Nodes(e.Node.Index).Nodes(0)
            e.Node.Expand()
        Else
            Me.oParentNode = e.Node.Parent.Index
        End If
        ' The node's Tag holds the tab index to show. Nodes with non-numeric tags only change the
        ' tree selection.
        If IsNumeric(e.Node.Tag) Then
            Me.tabOptions.SelectedIndex = CInt(e.Node.Tag)
            ' Two nodes share tag 9, and the node name decides which of oShop and oCompany is True
            ' while the other is cleared. For example, node InsCosCompany gives oShop False and
            ' oCompany True. Any other tag-9 node clears both.
            If e.Node.Tag = 9 Then
                oShop = If(e.Node.Name = "InsCosShop", True, False)
                oCompany = If(e.Node.Name = "InsCosCompany", True, False)
            ElseIf e.Node.Tag = 23 Then
                Using dia As FrmSQL = New FrmSQL
                    dia.ShowDialog()
                End Using
            End If
        End If
    End Sub

    Private Sub TvwOptions_BeforeExpand(sender As Object, e As TreeViewCancelEventArgs) Handles tvwOptions.BeforeExpand
        ' The gates apply only when neither S.IsAdmin nor an earlier admin login is True. Nodes
        ' other than Shop, Company and Admin always expand freely.
        If Not S.IsAdmin And Not oAdminLogIn Then
            Select Case e.Node.Name
                Case "Shop"
                    ' The Shop group needs a current shop; without one the expansion is cancelled
                    ' before any password check.
                    If oClsShop Is Nothing Then
                        MsgBox("Not available until a location is selected", , "Unavailable")
                        e.Cancel = True
                        Exit Sub
                    End If
                    ' A shop with a null or empty password expands without a prompt. Otherwise one
                    ' successful login covers later expansions.
                    If Not String.IsNullOrEmpty(oClsShop.Password) Then
                        If Not oLogIn And Not oAdminLogIn Then
                            Using f As FrmLogin = New FrmLogin(False, False)
                                f.lblTitle.Text = "Enter password to gain access to shop-wide settings"
                                If f.ShowDialog() = DialogResult.OK Then
                                    oLogIn = True
                                Else
                                    ' Cancelling stops the expansion, and clearing the selection
                                    ' drops the child that AfterSelect may already have selected
                                    ' inside the locked group.
                                    e.Cancel = True
                                    tvwOptions.SelectedNode = Nothing
                                    Exit Sub
                                End If
                            End Using
                        End If
                    End If
                Case "Company"
                    ' Company prompts on every expansion, even after an earlier login; the
                    ' FrmLogin flags here differ from those used for Shop and Admin.
                    Using f As FrmLogin = New FrmLogin(False, True)
                        f.lblTitle.Text = "Enter password to gain access to company-wide settings"
                        If f.ShowDialog() = DialogResult.OK Then
                            oLogIn = True
                        Else
                            e.Cancel = True
                            tvwOptions.SelectedNode = Nothing
                            Exit Sub
                        End If
                    End Using
                Case "Admin"
                    ' Success sets oAdminLogIn, which lifts every later gate in this handler.
                    Using f As FrmLogin = New FrmLogin(True, False)
                        f.lblTitle.Text = "Enter password to gain access to administrator settings"
                        If f.ShowDialog() = DialogResult.OK Then
                            oAdminLogIn = True
                        Else
                            e.Cancel = True
                            tvwOptions.SelectedNode = Nothing
                            Exit Sub
                        End If
                    End Using
            End Select
        End If
    End Sub

    Private Sub LoadPage1()
        ' Runs once per form instance, so later visits keep whatever is on the page.
        If Page1Loaded = False Then
            Me.TbxFirstName.Text = oClsUser.FirstName
            Me.TbxLastName.Text = oClsUser.LastName
            Me.TbxDescription.Text = oClsUser.Description
            Me.TbxEmail.Text = oClsUser.Email
            Me.MtbCell.Text = oClsUser.CellPhone
            Me.tbxXLFilePath.Text = oReg.oProdPath
            ' Tag keeps the path text as it was loaded, alongside the editable Text.
            Me.tbxXLFilePath.Tag = Me.tbxXLFilePath.Text
            Me.chkReadXLOnly.Checked = oClsUserPref.ReadXLOnly
            Me.chkExcelStatus.Checked = S.ViewFileStatus

            ' The startup button appears only for multi-shop users. Its caption checks SaveLast
            ' first, then a numeric ShopID looked up to a shop name, and otherwise shows no
            ' location.
            If oClsUserPref.MultiShop Then
                If oClsUserPref.SaveLast = True Then
                    Me.BtnStartup.Text = "Startup options - currently start with last viewed location"
                ElseIf IsNumeric(oClsUserPref.ShopID) Then
                    ' ShopID is appended to the query unquoted, and the IsNumeric check above
                    ' means only numeric IDs reach it. ret.Ret carries the single ShopName
                    ' returned.
                    ret = Data.GetSingleValue("SELECT ShopName FROM Shops WHERE ID = " & oClsUserPref.ShopID)
                    Me.BtnStartup.Text = "Startup options - start always with " & ret.Ret
                Else
                    Me.BtnStartup.Text = "Startup options - currently start with no selected location"
                End If
                Me.BtnStartup.Visible = True
            End If

            'Load shops
            With Me.CbxShops
                'https://stackoverflow.com/questions/1909973/add-a-datarow-to-a-datatable-and-show-it-in-combo-box-list
                'https://stackoverflow.com/questions/10770804/datatable-combobox-remove-a-item
                .DataSource = oShopsDT
                ' IDs become the values and shop names the displayed text. SelectedIndex -1 undoes
                ' the automatic selection of the first row that happens on binding.
                .ValueMember = "ID"
                .DisplayMember = "ShopName"
                .SelectedIndex = -1
            End With

            ' With exactly one shop there is nothing to choose, so the list and its label are
            ' hidden.
            If oShopsDT.Rows.Count = 1 Then
                Me.LblShopsList.Visible = False
                Me.CbxShops.Visible = False
            End If
            Me.chkUseTracker.Checked = oClsUserPref.UseTracker

            Me.chkPrintTracker.Checked = oClsUserPref.PrintTracker
            Me.chkWebTracker.Checked = oClsUserPref.WebTracker
            Page1Loaded = True
        End If
    End Sub

    Private Sub TbxFirstName_Leave(sender As TextBox, e As EventArgs) Handles TbxFirstName.Leave
        ' FormatSentence runs only when the text differs from the stored name by a case-sensitive
        ' comparison. The text is stored afterwards either way. The last-name and description
        ' handlers follow the same pattern.
        If String.Compare(sender.Text, oClsUser.FirstName, False) <> 0 Then sender.Text = FormatSentence(sender.Text, oClsUser.FirstName, True)
        oClsUser.FirstName = sender.Text
    End Sub

    Private Sub TbxLastName_Leave(sender As TextBox, e As EventArgs) Handles TbxLastName.Leave
        If String.Compare(sender.Text, oClsUser.LastName, False) <> 0 Then sender.Text = FormatSentence(sender.Text, oClsUser.LastName, True)
        oClsUser.LastName = sender.Text
    End Sub

    Private Sub TbxDescription_Leave(sender As TextBox, e As EventArgs) Handles TbxDescription.Leave
        If String.Compare(sender.Text, oClsUser.Description, False) <> 0 Then sender.Text = FormatSentence(sender.Text, oClsUser.Description, True)
        oClsUser.Description = sender.Text
    End Sub

    Private Sub MtbCell_Enter(sender As Object, e As EventArgs) Handles MtbCell.Enter
        ' For an empty mask, the caret moves to the first position so typing starts at the
        ' beginning of the mask.
        If MtbCell.Text = String.Empty Then
            MtbCell.SelectionStart = 0
            MtbCell.SelectionLength = 0
        End If
    End Sub

    Private Sub TbxEmail_Leave(sender As TextBox, e As EventArgs) Handles TbxEmail.Leave
        ' A blank field is refilled with the stored address when one exists, so the email cannot
        ' be cleared here.
        If sender.Text = String.Empty Then
            If Not String.IsNullOrEmpty(oClsUser.Email) Then
                sender.Text = oClsUser.Email
            End If
            Exit Sub
        End If
        ' An invalid address reverts to the stored value and focus returns to the box. A valid one
        ' is lower-cased before it is stored.
        If Not RegExpressions.IsValidEmail(sender.Text) Then
            MsgBox("Invalid email address", , "Invalid Input")
            sender.Text = oClsUser.Email
            sender.Focus()
        Else
            sender.Text = sender.Text.ToLower

            oClsUser.Email = sender.Text
        End If
    End Sub

    Private Sub MtbCell_Leave(sender As Object, e As EventArgs) Handles MtbCell.Leave
        ' Empty stores Nothing. A partly filled mask is rejected and emptied, and the stored
        ' number stays as it was.
        If MtbCell.Text = String.Empty Then
            oClsUser.CellPhone = Nothing
        ElseIf MtbCell.MaskCompleted Then
            oClsUser.CellPhone = MtbCell.Text
        Else
            MessageBox.Show("Invalid Entry", "Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MtbCell.Text = String.Empty
            MtbCell.Focus()
        End If

    End Sub

    Private Sub BtnClearXLPath_Click(sender As Object, e As EventArgs) Handles btnClearXLPath.Click
        tbxXLFilePath.Text = String.Empty
        ' Clearing stores Nothing in oReg.ProdPath, not an empty string.
        oReg.ProdPath = Nothing
    End Sub

    Private Sub BtnBrowseXLPath_Click(sender As Object, e As EventArgs) Handles btnBrowseXLPath.Click
        ' Only Yes leads to the folder browser; No and Cancel leave the path unchanged.
        If MessageBox.Show("Setting a location here is used when you 'Save to Excel' in CCC. If the file from CCC is saved, by default, to the OneDrive\Documents or the current User\Document location the program will find the file and this is not needed." &
                        ControlChars.NewLine & "If the file is saved anywhere else, set that path here as it is required to run the program." &
                        ControlChars.NewLine & "It's best to start by saving the file in CCC to the default location and note the location that CCC is saving the file." &
                        ControlChars.NewLine & ControlChars.NewLine & "Continue?", "Browse for Excel File Path", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = DialogResult.Yes Then
            Using oDlg As New FolderBrowserDialog
                With oDlg
                    .Description = "Locate the directory where the Excel file will be located"
                    .ShowNewFolderButton = True
                    ' The chosen folder is written straight to oReg.ProdPath; cancelling the
                    ' browser saves nothing.
                    If .ShowDialog = DialogResult.OK Then
                        tbxXLFilePath.Text = .SelectedPath
                        oReg.ProdPath = .SelectedPath
                    End If
                End With
            End Using
        End If
    End Sub

    Private Sub ChkExcelStatus_MouseUp(sender As Object, e As MouseEventArgs) Handles chkExcelStatus.MouseUp
        ' Handling MouseUp instead of CheckedChanged means values set by code while the page loads
        ' are not written back.
        S.ViewFileStatus = chkExcelStatus.Checked
    End Sub

    Private Sub ChkUseTracker_MouseUp(sender As Object, e As MouseEventArgs) Handles chkUseTracker.MouseUp
        oClsUserPref.UseTracker = chkUseTracker.Checked
        ' Turning tracking off also clears and saves both sub-options. Both stay disabled until
        ' tracking is switched on again.
        If Not chkUseTracker.Checked Then
            oClsUserPref.PrintTracker = False
            Me.chkPrintTracker.Checked = False
            oClsUserPref.WebTracker = False
            Me.chkWebTracker.Checked = False
        End If
        chkPrintTracker.Enabled = chkUseTracker.Checked
        chkWebTracker.Enabled = chkUseTracker.Checked
    End Sub

    Private Sub ChkPrintTracker_MouseUp(sender As Object, e As MouseEventArgs) Handles chkPrintTracker.MouseUp
        oClsUserPref.PrintTracker = chkPrintTracker.Checked
    End Sub

    Private Sub ChkWebTracker_MouseUp(sender As Object, e As MouseEventArgs) Handles chkWebTracker.MouseUp
        oClsUserPref.WebTracker = chkWebTracker.Checked
    End Sub

    Private Sub BtnStartup_Click(sender As Object, e As EventArgs) Handles BtnStartup.Click
        Using dia As New DlgStartup
            dia.ShowDialog()
            ' After the dialog closes, the caption is rebuilt from preferences it may have
            ' changed, using the same rules as LoadPage1.
            If oClsUserPref.SaveLast = True Then
                Me.BtnStartup.Text = "Startup options - currently start with last viewed location"
            ElseIf IsNumeric(oClsUserPref.ShopID) Then
                ret = Data.GetSingleValue("SELECT ShopName FROM Shops WHERE ID = " & oClsUserPref.ShopID)
                BtnStartup.Text = "Startup options - start always with " & ret.Ret
            Else
                BtnStartup.Text = "Startup options - currently start with no selected location"
            End If
        End Using
    End Sub

    Private Sub LoadPage2()
    End Sub

    Private Sub LoadPage3()
    End Sub

    Private Sub BtnUserProp_Click(sender As Object, e As EventArgs) Handles BtnUserProp.Click
        If oClsUser Is Nothing Then
            MsgBox("Does not exist")
        Else

            ' PropertyGrid1 edits the live object, so changes made in the grid apply directly to
            ' oClsUser. The other property buttons work the same way for their objects.
            PropertyGrid1.SelectedObject = oClsUser
        End If
    End Sub

    Private Sub BtnUserPrefProp_Click(sender As Object, e As EventArgs) Handles BtnUserPrefProp.Click
        If oClsUserPref Is Nothing Then
            MsgBox("Does not exist")
        Else

            PropertyGrid1.SelectedObject = oClsUserPref
        End If
    End Sub

    Private Sub BtnShopProd_Click(sender As Object, e As EventArgs) Handles BtnShopProp.Click
        If oClsShop Is Nothing Then
            MsgBox("Does not exist")
        Else

            PropertyGrid1.SelectedObject = oClsShop
        End If
    End Sub

    Private Sub BtnShopProgramProp_Click(sender As Object, e As EventArgs) Handles BtnShopProgramProp.Click
        If oClsShopProg Is Nothing Then
            MsgBox("Does not exist")
        Else

            PropertyGrid1.SelectedObject = oClsShopProg
        End If
    End Sub

    Private Sub BtnROProp_Click(sender As Object, e As EventArgs) Handles BtnROProp.Click

        MsgBox("Not working - changed form properties")
    End Sub

    Private Sub BtnProdProp_Click(sender As Object, e As EventArgs) Handles BtnProdProp.Click
        If oClsProd Is Nothing Then
            MsgBox("Does not exist")
        Else

            PropertyGrid1.SelectedObject = oClsProd
        End If
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs)
        ' Converts ProdSettings rows with an ID below 10 and a ShopID into AutoPrint rows. The
        ' comma-separated type, count and description lists are split and matched by position,
        ' with one insert per type.
        ret = Data.GetData("SELECT [ShopID],[AutoPrintTypes],[AutoPrintCount],[AutoPrintDesc] FROM ProdSettings WHERE ID < 10 AND ShopID Is Not NULL")
        Dim oDT1 As DataTable = ret.RetData.Tables(0)

        Dim s1(), s2(), s3() As String
        Dim Types, Counts, Descr As New List(Of String)
        Dim oDR As DataRow

        Dim oFields As New List(Of String) From {"[Seq]", "[ShopID]", "[Type]", "[Qty]", "[Desc]"}
        Dim oValues As List(Of String)
        For ri As Short = 0 To oDT1.Rows.Count - 1
            oDR = oDT1.Rows(ri)

            ' The lists are cleared for each source row so that entries do not carry over between
            ' shops.
            Types.Clear()
            Counts.Clear()
            Descr.Clear()
            Types.AddRange(oDR("AutoPrintTypes").ToString.Split(","))
            Counts.AddRange(oDR("AutoPrintCount").ToString.Split(","))
            Descr.AddRange(oDR("AutoPrintDesc").ToString.Split(","))

            ' Entry ti of each list forms one row, with ti as Seq. For example, types "A,B" with
            ' counts "1,2" give rows with Seq 0 and 1. Counts and descriptions need at least as
            ' many entries as types.
            For ti As Byte = 0 To Types.Count - 1
                ' The closing parenthesis is attached to the last value, so joining the values
                ' completes the VALUES list.
                oValues = New List(Of String) From {CStr(ti), CShort(oDR("ShopID")),
                                                        WQ(Types(ti)), CByte(Counts(ti)),
                                                            WQ(Descr(ti)) & ")"c}
                ret = Data.DoCommand("INSERT INTO AutoPrint (" & String.Join(",", oFields.ToArray()) & ") Values(" & String.Join(",", oValues.ToArray))
                oValues.Clear()
            Next
        Next
    End Sub

    Private Sub LoadPage4()
        Dim sMsg As String = Nothing
        ' The flag is set only after a full load, so a visit with no shop, or one that hit an
        ' error, tries again next time.
        If oPage4Loaded Then Exit Sub

        ' These two controls are disabled while no shop is selected and enabled again when a
        ' later visit has one.
        If oClsShop Is Nothing Then
            MsgBox("No shop selected")
            Me.nudROLength.Enabled = False
            Me.btnEditShop.Enabled = False
            Exit Sub
        End If
        Me.nudROLength.Enabled = True
        Me.btnEditShop.Enabled = True
        Try
            ' sMsg records the current step, so the error message names where loading stopped.
            sMsg = "RO length"
            Me.nudROLength.Value = oClsShop.ROLength
            sMsg = "Load locations"
            ' Company fields, and the date and time stamp boxes, are filled only when the shop has
            ' a numeric CompanyID.
            If IsNumeric(oClsShop.CompanyID) Then
                sMsg = "Shop title"
                Me.lblShopTitle.Text = "Company, Location and Shop Options"
                sMsg = "Company label visible"
                Me.lblCompany.Visible = True
                sMsg = "Company name"
                Me.tbxCompany.Text = oClsShop.CompanyName
                sMsg = "Company textbox visible"
                Me.tbxCompany.Visible = True
                sMsg = "Location label"
                Me.lblLocation.Text = "Location"
                sMsg = "Company ID"
                ' The shop number fields are shown only when CompanyID equals 52.
                If oClsShop.CompanyID = 52 Then
                    Me.lblShopNo.Visible = True
                    Me.tbxShopNo.Visible = True
                    Me.tbxShopNo.Text = oClsShop.ShopNo
                End If

                Me.ChkAddDate.Checked = oClsProd.StampNotes
                Me.ChkAddTime.Checked = oClsProd.IncludeTime

            End If
            sMsg = "Shop name"
            Me.tbxShop.Text = oClsShop.ShopName

            ' Each time option holds 0, 1 or 2, matching its None, Use and Use-and-show buttons.
            ' Any other value leaves all three buttons unchecked.
            Me.rbnArrivalNone.Checked = (oClsProd.ArrivalTime = 0)
            Me.rbnArrivalUse.Checked = (oClsProd.ArrivalTime = 1)
            Me.rbnArrivalUseShow.Checked = (oClsProd.ArrivalTime = 2)

            Me.rbnSchedNone.Checked = (oClsProd.SchedTime = 0)
            Me.rbnSchedUse.Checked = (oClsProd.SchedTime = 1)
            Me.rbnSchedUseShow.Checked = (oClsProd.SchedTime = 2)

            Me.rbnCompNone.Checked = (oClsProd.CompTime = 0)
            Me.rbnCompUse.Checked = (oClsProd.CompTime = 1)
            Me.rbnCompUseShow.Checked = (oClsProd.CompTime = 2)

            Me.rbnTimeNone.Checked = (oClsProd.TimeDate = 0)
            Me.rbntTmeUse.Checked = (oClsProd.TimeDate = 1)
            Me.rbnTimeUseShow.Checked = (oClsProd.TimeDate = 2)

            ' Marked as loaded only after every control above has been filled.
            oPage4Loaded = True
        Catch ex As Exception
            MsgBox("Failed at " & sMsg & ControlChars.NewLine & "Error msg: " & ex.Message)
        End Try

    End Sub

    Private Sub NudROLength_MouseUp(sender As Object, e As MouseEventArgs) Handles nudROLength.MouseUp
        ' Saved on each MouseUp of the numeric control, and S.FullReset is set to True on every
        ' change.
        oClsShop.ROLength = CByte(Me.nudROLength.Value)
        S.FullReset = True

    End Sub

    Private Sub ChkReadXLOnly_MouseUp(sender As Object, e As MouseEventArgs) Handles chkReadXLOnly.MouseUp
        oClsUserPref.ReadXLOnly = Me.chkReadXLOnly.Checked
    End Sub

    Private Sub BtnEditShop_Click(sender As Object, e As EventArgs) Handles btnEditShop.Click
        Using dia As New FrmShop
            dia.ShowDialog()
        End Using
    End Sub

    Private Sub ChkAddDate_MouseUp(sender As Object, e As MouseEventArgs) Handles ChkAddDate.MouseUp
        oClsProd.StampNotes = ChkAddDate.Checked
    End Sub

    Private Sub ChkAddTime_MouseUp(sender As Object, e As MouseEventArgs) Handles ChkAddTime.MouseUp
        oClsProd.IncludeTime = ChkAddTime.Checked
    End Sub

    Private Sub RbnArrival_MouseUp(sender As Object, e As EventArgs) Handles rbnArrivalUseShow.MouseUp,
        rbnArrivalNone.MouseUp, rbnArrivalUse.MouseUp
        ' The clicked button's Tag becomes the stored value that LoadPage4 compares with 0, 1 and
        ' 2. S.ResetDateCols is set to True on every click, and the scheduled, completion and time
        ' handlers below follow the same pattern.
        oClsProd.ArrivalTime = CByte(sender.tag)
        S.ResetDateCols = True
    End Sub

    Private Sub RbnSched_MouseUp(sender As Object, e As EventArgs) Handles rbnSchedNone.MouseUp,
        rbnSchedUse.MouseUp, rbnSchedUseShow.MouseUp
        oClsProd.SchedTime = CByte(sender.tag)
        S.ResetDateCols = True
    End Sub

    Private Sub RbnComp_MouseUp(sender As Object, e As EventArgs) Handles rbnCompNone.MouseUp,
        rbnCompUse.MouseUp, rbnCompUseShow.MouseUp
        oClsProd.CompTime = CByte(sender.tag)
        S.ResetDateCols = True
    End Sub

    Private Sub RbnTime_MouseUp(sender As Object, e As EventArgs) Handles rbnTimeNone.MouseUp,
        rbntTmeUse.MouseUp, rbnTimeUseShow.MouseUp
        oClsProd.TimeDate = CByte(sender.tag)
        S.ResetDateCols = True
    End Sub

End Class
