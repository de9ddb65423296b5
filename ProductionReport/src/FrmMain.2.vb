' Runs the main form's startup, shop selection, closing and resize handling. Load sets the title,
' collects the filter buttons and fills the shop combo; Shown maximizes the window, shows note and
' upgrade dialogs, picks a starting shop and calls ProcessNew. Picking a location in the combo
' stores the shop ID in Crab.oInstShopID and reruns ProcessNew. Window state changes and resize
' ends recompute grid column widths from Crab.ActiveReport. oErrorLoc is set before each risky
' step so the catch handlers can report where a failure happened.
Imports System.Text

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Month without a leading zero, two-digit day and 24-hour time, e.g. "3/05 14:07:09".
    ''' </summary>
    Private DateFrmt As String = "M/dd HH:mm:ss"
    Public XLdt As New DataTable
    Private oHasTotal As Boolean = False    ' Indicates if there is a total on the report

    '==============================================================
    ' List variables used by the program instead of Public In other classes
    ' This makes for easier understanding.
    Private oBldr As New List(Of String)
    Private oImpColList As New List(Of String) ' Body parts to include Total from.
    Private oErrorList As New List(Of String)
    ''' <summary>
    ''' Last window state seen by MyForm_Resize, so widths are recomputed only when the state
    ''' actually changes.
    ''' </summary>
    Private previousState As FormWindowState = FormWindowState.Normal
    Private oRowInfo As New StringBuilder()

    Private oButtonList As New List(Of Button)

    Private oLinkList As New List(Of String)
    Private isDragging As Boolean = False
    ''' <summary>
    ''' -1 means no row is marked as the start row.
    ''' </summary>
    Private startRowIndex As Short = -1

    Public Sub New()
        InitializeComponent()

        previousState = FormWindowState.Maximized

        ' The grid is bound to a DataView over Crab.oDt, so sorting or filtering through Crab.dv
        ' changes what the grid shows without altering the table.
        Crab.dv = New DataView(Crab.oDt)
        grdMain.DataSource = Crab.dv
    End Sub

    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Button1.Visible = S.IsAdmin

            ' Each step overwrites oErrorLoc, so the catch reports only the step that was running;
            ' Finally clears it.
            oErrorLoc = "grdMain.datasource - " & If(Crab.oDt Is Nothing, "Data table is nothing", "Data table OK")
            AddHandler grdMain.CellFormatting, AddressOf GrdMain_CellFormatting

            oErrorLoc = "Set title text"
            Dim sb As New StringBuilder("Bluefield Systems - Crab Version:")
            sb.Append(sp0 & S.Ver)

            ' If preferences are Nothing, the ?. yields Nothing, which the If treats as False.
            If Crab.oClsUserPref?.MultiShop Then sb.Append(" - Multishop setup")
            If Crab.oClsUser IsNot Nothing Then
                sb.Append(sp1 & "User:")
                If Not String.IsNullOrEmpty(Crab.oClsUser.FirstName) Then sb.Append(sp0 & Crab.oClsUser.FirstName)
                If Not String.IsNullOrEmpty(Crab.oClsUser.LastName) Then sb.Append(sp0 & Crab.oClsUser.LastName)
                If Not String.IsNullOrEmpty(Crab.oClsUser.Description) Then sb.Append(sp0 & Crab.oClsUser.Description)
                ' The ID is appended even when every name field is empty.
                sb.Append(sp0 & "(UID = " & Crab.oClsUser.ID & ")")
            End If
            Me.Text = sb.ToString()

            oErrorLoc = "Load all buttons to list"
            oButtonList.AddRange({btnAll, btnDis, btnMech, btnSublet, btnUnassigned, btnWait, btnProd, btnPreProd, btnParts, btnExpress, btnDetail, btnGo, btnRefinish, BtnWarranty})

            oErrorLoc = "Populate shops list"
            PopulateShopList()
            ' Column 8 of the button layout is 200 wide only when more than one shop row was
            ' loaded; otherwise it is collapsed to 0.
            tlpButtons.ColumnStyles(8).Width = If(oShopsDT.Rows.Count > 1, 200, 0)

            oErrorLoc = "Hide totals"
            chkHideTotals.Checked = Crab.oClsUserPref.HideTotals
            lblAmt.Visible = Not chkHideTotals.Checked
            Button1.Visible = S.IsAdmin

        Catch ex As Exception
            ' Failures are both sent to support and shown to the user.
            Email.TextSupport(New ClsEmail With {.Body = "Error at FrmMain_Load: " & WB(oErrorLoc) & vbCrLf & "EX msg: " & ex.Message})
            Using dlg As New DlgExMsg("Failed at Main form load (" & oErrorLoc & ")", "Error at loading main form.", ex.Message, True, Nothing)
                dlg.ShowDialog()
            End Using
        Finally
            oErrorLoc = ""
        End Try
    End Sub

    Private Sub FrmMain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            oErrorLoc = "Show admin note"
            If Not String.IsNullOrWhiteSpace(Crab.oClsUser.Note) Then
                Using frm As New FrmDevMessage
                    frm.ShowDialog()
                End Using
            End If

            oErrorLoc = "Screen sizing"
            ' Setting previousState first means the Resize raised by maximizing sees no change, so
            ' ResetColumnWidths is not run from here.
            previousState = FormWindowState.Maximized
            Me.WindowState = FormWindowState.Maximized
            Me.KeyPreview = True

            oErrorLoc = "Show upgrade and notes"
            ' A mandatory upgrade closes the form after its dialog and skips shop selection and
            ' ProcessNew.
            If S.MandatoryUpgrade Then
                Using dlg As New FrmMustUpgrade
                    dlg.ShowDialog()
                End Using
                Me.Close()
                Exit Sub
            ElseIf S.UpgradeAvailable Then
                Using dlg As New FrmUpgrade
                    dlg.ShowDialog()
                End Using
            Else
                If S.ShowNote Then
                    Using dlg As New FrmChanges
                        dlg.ShowDialog()
                    End Using
                End If
            End If

            Crab.oTest.Add("Startup program")
            oErrorLoc = "Run process new"

            ' An instance shop ID takes priority; otherwise a single saved shop is adopted and
            ' also stored as the preferred shop. With several shops and no ID, nothing is
            ' preselected.
            If IsNumeric(Crab.oInstShopID) Then
                cbxLocations.SelectedValue = Crab.oInstShopID
            ElseIf Crab.oClsUserPref.ShopsList.Count = 1 Then
                Crab.oInstShopID = Crab.oClsUserPref.ShopsList(0)
                Crab.oClsUserPref.ShopID = Crab.oInstShopID
                cbxLocations.SelectedValue = Crab.oInstShopID
            End If

            If ProcessNew() = False Then
                Exit Sub
            End If

        Catch ex As Exception
            Email.TextSupport(New ClsEmail With {.Body = "Error at FrmMain_Shown: " & WB(oErrorLoc) & vbCrLf & "EX msg: " & ex.Message})
            Using dlg As New DlgExMsg("Failed at Main form shown (" & oErrorLoc & ")", "Error at showing main form.", ex.Message, False, Nothing)
                dlg.ShowDialog()
            End Using
        Finally
            oErrorLoc = ""
        End Try
    End Sub

    ''' <summary>
    ''' Merges the comma-separated shop IDs into the user's list, sets MultiShop, loads matching
    ''' shop rows and binds them to the combo. Returns False on a SQL error or an exception.
    ''' </summary>
    Private Function PopulateShopList() As Boolean
        Dim oCustomerList As New List(Of String)
        Dim oCustomerData As New List(Of String)
        Try
            Dim oStr As String = Crab.oInstShops
            If Not String.IsNullOrWhiteSpace(Crab.oInstShops) Then
                ' Each entry must parse as a Short. A non-numeric entry or one outside
                ' -32768..32767 throws, the catch reports it, and the function returns False.
                ' Only shops not already on the user's saved list are added.
                Crab.oClsUserPref.ShopsList.AddRange(If(Crab.oInstShops?.Split(","c)?.Select(Function(s As String) Short.Parse(s.Trim())), New Short() {}).Except(Crab.oClsUserPref.ShopsList).ToList)
            End If
            ' E.g. "12,15" with a saved list {12} gives {12,15}, so MultiShop becomes True.
            Crab.oClsUserPref.MultiShop = Crab.oClsUserPref.ShopsList.Count > 1
            ' The query filters on the raw string, not the merged list; when it is empty, the
            ' single ID 90000 is used.
            If String.IsNullOrEmpty(oStr) Then oStr = "90000"

            ret = Data.GetData($"SELECT ID, ShopName FROM Shops WHERE ID IN {WP(oStr)} ORDER BY ShopName")
            If ret.ErrorFound Then
                SendSQLError("frmMain/PopulateShopList", ret, True, True)
                Return False
            End If
            oShopsDT = ret.RetData.Tables(0)

            cbxLocations.DataSource = oShopsDT
            cbxLocations.DisplayMember = "ShopName"
            cbxLocations.ValueMember = "ID"
            cbxLocations.SelectedValue = 0
            If IsNumeric(Crab.oInstShopID) Then
                ' An instance shop missing from the user's list gets its name fetched and a row
                ' appended to the bound table, so the combo can display it.
                If Not Crab.oClsUserPref.ShopsList.Contains(Crab.oInstShopID.Value) Then
                    ret = Data.GetSingleValue("SELECT ShopName FROM Shops WHERE ID = " & Crab.oInstShopID)
                    oShopsDT.Rows.Add(Crab.oInstShopID, ret.Ret)
                End If
            End If
            Return True
        Catch ex As Exception
            SendExError("frmMain/PopulateShopList", ex, True, True, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Only non-admins save a shop: multishop users only when SaveLast is set, single-shop users
    ''' always. Nothing is saved if no shop is loaded.
    ''' </summary>
    Private Sub FrmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not S.IsAdmin Then
            If Crab.oClsUserPref.MultiShop Then
                If Crab.oClsUserPref.SaveLast Then
                    If oClsShop IsNot Nothing Then Crab.oClsUserPref.ShopID = oClsShop.ID
                End If
            Else
                If oClsShop IsNot Nothing Then Crab.oClsUserPref.ShopID = oClsShop.ID
            End If
        End If
    End Sub

    Private Sub MyForm_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Dragging the border in Normal state raises Resize without a state change;
        ' FrmMain_ResizeEnd covers that case.
        If Me.WindowState <> previousState Then
            Select Case Me.WindowState
                Case FormWindowState.Maximized
                    Debug.WriteLine("Window maximized")
                    ResetColumnWidths()
                Case FormWindowState.Normal
                    Debug.WriteLine("Window returned to normal")
                    ResetColumnWidths()
                Case FormWindowState.Minimized
                    Debug.WriteLine("Window minimized")
            End Select

            previousState = Me.WindowState
        End If
    End Sub

    Private Sub FrmMain_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        ResetColumnWidths()
    End Sub

    ''' <summary>
    ''' Each report column except the last gets a fixed width of grid width times its WidList entry;
    ''' the last column fills the rest. E.g. a 1000-pixel grid and an entry of 0.15 give 150. The
    ''' grid is hidden while widths change and shown again afterwards.
    ''' </summary>
    Private Sub ResetColumnWidths()
        If Crab.ActiveReport Is Nothing Then Return
        If Crab.ActiveReport.ColList.Count <= 0 Then Exit Sub
        grdMain.Hide()
        tlpButtons.Refresh()
        For cEE As Byte = 0 To Crab.ActiveReport.ColList.Count - 1
            With grdMain.Columns(Crab.ActiveReport.ColList(cEE))
                If cEE = Crab.ActiveReport.ColList.Count - 1 Then
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                Else
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    .Width = grdMain.Width * Crab.ActiveReport.WidList(cEE)
                End If
            End With
        Next
        grdMain.Show()
    End Sub

    Private Sub CbxLocations_MouseDown(sender As Object, e As MouseEventArgs) Handles cbxLocations.MouseDown
        ' This works and drops down the combo box
        sender.DroppedDown = True
    End Sub

    ''' <summary>
    ''' The combo is hidden while the new shop loads and is shown again only when ProcessNew
    ''' succeeds; the file spec and test log are reset first.
    ''' </summary>
    Private Sub CbxLocations_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxLocations.SelectionChangeCommitted
        cbxLocations.Hide()
        llbAddToList.Visible = False

        Crab.oTest.Clear()
        Crab.oTest.Add("Start change location")
        Crab.oFileSpec = Nothing

        ' DirectCast succeeds only if SelectedValue is a boxed Short or Nothing; any other type
        ' throws.
        Crab.oInstShopID = DirectCast(cbxLocations.SelectedValue, Short?)
        If ProcessNew() = False Then Exit Sub
        cbxLocations.Show()

    End Sub

    Private Sub CbxLocations_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxLocations.SelectedIndexChanged
        ' This also fires while the combo is being bound and when SelectedValue is set in code.
        ' IsNumeric skips Nothing or row-object values, so oInstShopID changes only for real IDs.
        If IsNumeric(cbxLocations.SelectedValue) Then Crab.oInstShopID = CShort(cbxLocations.SelectedValue)
    End Sub

End Class
