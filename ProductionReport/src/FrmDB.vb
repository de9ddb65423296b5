''' <summary>
''' Looks up a user ID in the database and shows that user's name, company, shop and comma-separated
''' list of extra shops, then hands the chosen values back through oInstUserID, oInstCompanyID,
''' oInstShopID, oInstShops and S when OK is pressed. Load fills the company combo and then runs
''' SearchUID for the ID held in oReg.UID. Choosing a company reloads the shop combo, and choosing a
''' shop fills the shop-number box and refreshes the add and remove buttons. oShopsList mirrors the
''' text in tbxShops, and the search, add and remove paths keep the two in step. The Save buttons
''' write to UserPrefCrab or oReg.UID on their own, separately from OK.
''' </summary>
Public Class FrmDB
    ''' <summary>
    ''' Shop IDs parsed from tbxShops; CheckList tests the selected shop against this list to show
    ''' either the add or the remove button.
    ''' </summary>
    Private oShopsList As New List(Of Short)

    ' # #  F o r m   E v e n t s  # # #
    Private Sub FrmDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        chkAdmin.Checked = S.IsAdmin
        chkDev.Checked = S.DevCPU
        ' Companies must be loaded before SearchUID runs, because SearchUID selects by value and a
        ' value can only match once the data source is set.
        LoadCompanies()

        If IsNumeric(oReg.UID) Then
            tbxUID.Text = oReg.UID
            ' Tag keeps the ID loaded at start so a bad entry can be reverted and a searched ID
            ' can be compared against it.
            tbxUID.Tag = oReg.UID
            SearchUID()
        End If

        AcceptButton = btnOK
        btnOK.Focus()
    End Sub

    Private Sub SetAll()
        If IsNumeric(oReg.UID) Then
            tbxUID.Text = oReg.UID
            SearchUID()
        End If
        BtnReset.Visible = False
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub TbxUID_KeyUp(sender As Object, e As KeyEventArgs) Handles tbxUID.KeyUp
        ' Empty text does nothing. A numeric entry disables OK until a search succeeds. Any other
        ' text, such as "12a", is replaced by the Tag value.
        If String.IsNullOrEmpty(tbxUID.Text) Then
        ElseIf IsNumeric(tbxUID.Text) Then
            btnOK.Enabled = False
            btnSearch.Visible = True
            BtnReset.Visible = True
        Else
            MsgBox("Must be a numeric value")
            tbxUID.Text = tbxUID.Tag
            tbxUID.Focus()
        End If
    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        If SearchUID() Then
            ' Save user and Reset show only when the searched ID differs from the one loaded at
            ' start; for example, Tag "5" and text "7" shows both.
            BtnSaveUser.Visible = (tbxUID.Tag <> tbxUID.Text)
            BtnSaveShop.Visible = False

            BtnReset.Visible = (tbxUID.Tag <> tbxUID.Text)
            BtnSaveShops.Visible = False
            ' The ID box stays locked after a successful search until Clear enables it again.
            tbxUID.Enabled = False
        Else
            tbxUID.Text = tbxUID.Tag
            tbxUID.Focus()
        End If
    End Sub
    Private Function SearchUID() As Boolean    ' Return True or False that the data base user search worked
        btnSearch.Visible = False
        ' The range is checked with CDbl first because CShort overflows outside the Short range.
        If IsNumeric(tbxUID.Text) AndAlso CDbl(tbxUID.Text) >= Short.MinValue AndAlso CDbl(tbxUID.Text) <= Short.MaxValue Then
            ' CShort limits the ID to the Short range. Larger numbers count as an invalid entry.
            ret = Data.GetSingleRow("EXECUTE GetAdminUser @UserID = " & CShort(tbxUID.Text) & ",@ProgID = " & oClSeShopProgram.ID)
            If ret.IsNothing Then
                MsgBox("Invalid Entry")
                Return False
            Else
                With ret.RetRow
                    tbxFirstname.Text = .Item("FirstName").ToString
                    tbxLastname.Text = .Item("LastName").ToString
                    chkMulti.Checked = Not String.IsNullOrEmpty(.Item("Shops").ToString)
                    If IsNumeric(.Item("ShopID")) Then
                        ' The company is set before the shop because changing it reloads cbxShops,
                        ' and the shop can only be selected once that list exists. A missing
                        ' CompanyID falls back to 1, the row that lists shops with no company.
                        cbxCompanies.SelectedValue = If(IsNumeric(.Item("CompanyID")), .Item("CompanyID"), 1)
                        cbxShops.SelectedValue = .Item("ShopID")
                        cbxShops.Tag = .Item("ShopID")
                    Else
                        cbxCompanies.SelectedValue = If(IsNumeric(.Item("CompanyID")), .Item("CompanyID"), 1)
                        cbxShops.SelectedValue = 0
                        cbxShops.Tag = 0
                        tbxShopNO.Text = String.Empty
                    End If
                    tbxShops.Text = .Item("Shops").ToString
                    tbxShops.Tag = .Item("Shops").ToString
                    oShopsList.Clear()
                    If Not String.IsNullOrEmpty(tbxShops.Text) Then
                        ' The Shops column is read as comma-separated numbers: "12, 40" becomes
                        ' {12, 40}. Short.Parse throws on any piece that is not a number in range.
                        oShopsList.AddRange(tbxShops.Text.Split(","c).Select(Function(s) Short.Parse(s.Trim)))
                    End If
                End With
                btnOK.Enabled = True
                btnSearch.Visible = False
                btnClear.Visible = True
                BtnReset.Visible = True

                BtnSaveUser.Text = "Save user on this computer"

                BtnSaveShop.Visible = False
                ' This hides the shop-list save button again after setting tbxShops.Text above
                ' made it visible.
                BtnSaveShops.Visible = False
                CheckList()

                Return True
            End If
        Else
            MsgBox("Invalid Entry")
            Return False
        End If
    End Function
    Private Sub LoadCompanies()
        ' The two Union rows add ID 1 as "No Company" and ID 0 with an empty name. The shop
        ' handler treats 0 as no selection and 1 as shops without a company.
        ret = Data.GetData("SELECT ID,CompanyName FROM Companies Union SELECT 1,'No Company' Union SELECT 0,''")
        With cbxCompanies
            .DataSource = ret.RetData.Tables(0)
            .DisplayMember = "CompanyName"
            .ValueMember = "ID"
        End With
    End Sub
    Private Sub CbxCompanies_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbxCompanies.SelectedValueChanged
        If IsNumeric(cbxCompanies.SelectedValue) Then
            ' Case 0 empties the shop combo, case 1 lists shops with a NULL CompanyID, and any
            ' other value lists that company's shops.
            Select Case cbxCompanies.SelectedValue
                Case 0
                    cbxShops.DataSource = Nothing
                    tbxShopNO.Text = String.Empty
                Case 1
                    ' The extra row (Seq 0, ID 0, empty name) sorts ahead of every Seq 1 row, so
                    ' the blank choice is always first.
                    ret = Data.GetData("SELECT 1 As 'Seq', ID,ShopName FROM Shops WHERE CompanyID Is NULL Union SELECT 0,0,'' ORDER By seq,ShopName")
                    With cbxShops
                        .DataSource = ret.RetData.Tables(0)
                        .DisplayMember = "ShopName"
                        .ValueMember = "ID"
                    End With
                Case Else


                    ret = Data.GetData("SELECT 1 As 'Seq',ID,ShopName FROM Shops WHERE CompanyID = " & cbxCompanies.SelectedValue & " Union Select 0,0,'' ORDER By seq,ShopName")
                    With cbxShops
                        .DataSource = ret.RetData.Tables(0)
                        .DisplayMember = "ShopName"
                        .ValueMember = "ID"
                    End With
            End Select
        End If
    End Sub

    Private Sub CbxCompanies_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxCompanies.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only when the user changes the combo, so values set in
        ' code do not show the save button.
        tbxShopNO.Text = String.Empty
        BtnReset.Visible = True
        BtnSaveShop.Visible = IsNumeric(tbxUID.Text)
    End Sub

    Private Sub CbxShops_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbxShops.SelectedValueChanged
        If IsNumeric(cbxShops.SelectedValue) Then
            ' Values of 0 and 1 leave the shop number empty; for example, 37 gives "37" and 0
            ' gives "".
            tbxShopNO.Text = If(cbxShops.SelectedValue > 1, cbxShops.SelectedValue, String.Empty)
            CheckList()
        End If
    End Sub

    Private Sub CbxShops_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbxShops.SelectionChangeCommitted
        BtnSaveShop.Visible = IsNumeric(tbxUID.Text)
        BtnReset.Visible = True

        tbxShopNO.Text = If(cbxShops.SelectedValue > 1, cbxShops.SelectedValue, String.Empty)
    End Sub
    Private Sub CheckList()
        ' The blank row 0 is normally absent from the list, so Add shows for it, but
        ' BtnAddShop_Click ignores 0.
        BtnAddShop.Visible = Not oShopsList.Contains(cbxShops.SelectedValue)
        BtnRemoveShop.Visible = oShopsList.Contains(cbxShops.SelectedValue)
    End Sub

    Private Sub CbxShops_KeyDown(sender As Object, e As KeyEventArgs) Handles cbxShops.KeyDown
        cbxShops.DroppedDown = False
    End Sub
    Private Sub BtnFind_MouseUp(sender As Object, e As MouseEventArgs) Handles btnFind.MouseUp
        ' A right click clears the number first, so FindShop takes its else branch and resets both
        ' combos to 0.
        If e.Button = MouseButtons.Right Then tbxShopNO.Text = String.Empty
        FindShop()
    End Sub

    Private Sub FindShop()
        If IsNumeric(tbxShopNO.Text) AndAlso CDbl(tbxShopNO.Text) >= Short.MinValue AndAlso CDbl(tbxShopNO.Text) <= Short.MaxValue Then
            ' Tag keeps the number because selecting the company below reloads cbxShops, and its
            ' SelectedValueChanged overwrites tbxShopNO.Text.
            tbxShopNO.Tag = tbxShopNO.Text
            ret = Data.GetSingleValue("SELECT CompanyID FROM Shops WHERE ID = " & CShort(tbxShopNO.Text))
            ' If no shop row is found, company 1 is chosen. The CByte conversion needs company IDs
            ' from 0 to 255.
            If ret.IsNothing Then
                cbxCompanies.SelectedValue = 1
            ElseIf IsNumeric(ret.Ret) Then
                cbxCompanies.SelectedValue = CByte(ret.Ret)
            End If
            Try
                ' Errors here are shown in a message box, and the shop save button is still shown
                ' afterward.
                cbxShops.SelectedValue = CShort(tbxShopNO.Tag)
                AcceptButton = btnOK
            Catch ex As Exception
                MsgBox("Error finding shop/company" & vbCrLf & "Error: " & ex.Message)
            End Try
            BtnSaveShop.Visible = True
        Else
            cbxCompanies.SelectedValue = 0
            cbxShops.SelectedValue = 0
        End If
        BtnReset.Visible = True
    End Sub
    Private Sub TbxShopNO_MouseUp(sender As Object, e As MouseEventArgs) Handles tbxShopNO.MouseUp
        ' Clicking in the shop number box makes Enter run Find; FindShop switches Enter back to OK
        ' after it selects a shop.
        AcceptButton = btnFind
    End Sub
    Private Sub BtnReset_Click(sender As Object, e As EventArgs) Handles BtnReset.Click
        ' Reset prefers oReg.UID and falls back to the ID kept in Tag.
        If IsNumeric(oReg.UID) Then
            tbxUID.Text = oReg.UID
            SearchUID()
        ElseIf IsNumeric(tbxUID.Tag) Then
            tbxUID.Text = tbxUID.Tag
            SearchUID()
        Else
            MsgBox("No user ID in registry or UID.tag")
        End If
        BtnReset.Visible = False
        btnClear.Visible = True

        BtnSaveUser.Visible = False

        BtnSaveShop.Visible = False


    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        tbxUID.Text = String.Empty
        tbxFirstname.Text = String.Empty
        tbxLastname.Text = String.Empty
        cbxCompanies.SelectedIndex = 0
        cbxShops.SelectedValue = 0
        tbxShopNO.Text = String.Empty
        btnOK.Enabled = True
        tbxShops.Text = String.Empty
        BtnSaveShop.Visible = False
        BtnSaveShops.Visible = False
        btnClear.Visible = False
        BtnReset.Visible = True

        ' After a clear, BtnSaveUser_Click sees empty text and sets oReg.UID to Nothing, so the
        ' button offers this only when an ID is stored.
        BtnSaveUser.Visible = oReg.UID.HasValue
        BtnSaveUser.Text = "Clear user on this computer"

        tbxUID.Enabled = True

        tbxShops.Text = String.Empty
        oShopsList.Clear()
        BtnAddShop.Visible = False
        BtnRemoveShop.Visible = False
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If IsNumeric(tbxUID.Text) Then
            ' Company and shop values of 0 or 1 become Nothing, so only real picks are passed on.
            ' Company IDs above 255 overflow CByte.
            oInstUserID = CInt(tbxUID.Text)
        Else
            oInstUserID = Nothing
        End If
        If IsNumeric(cbxCompanies.SelectedValue) AndAlso cbxCompanies.SelectedValue > 1 Then
            oInstCompanyID = CByte(CShort(cbxCompanies.SelectedValue))
        Else
            oInstCompanyID = Nothing
        End If
        If IsNumeric(cbxShops.SelectedValue) AndAlso cbxShops.SelectedValue > 1 Then
            oInstShopID = cbxShops.SelectedValue
        Else
            oInstShopID = Nothing
        End If
        oInstShops = tbxShops.Text


        S.IsAdmin = chkAdmin.Checked

        S.DevCPU = chkDev.Checked
        ' This can only turn ViewFileStatus on, never off.
        If chkShow.Checked Then S.ViewFileStatus = True
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnSaveShop_Click(sender As Object, e As EventArgs) Handles BtnSaveShop.Click
        Try
            ' Shop 0 is saved as NULL, and so is company 0 or 1. Unlike OK, the shared values
            ' below are set to 0 rather than Nothing.
            ret = Data.DoCommand("UPDATE UserPrefCrab SET ShopID = " & If(cbxShops.SelectedValue > 0, CShort(cbxShops.SelectedValue), "NULL") & ",CompanyID = " & If(cbxCompanies.SelectedValue > 1, cbxCompanies.SelectedValue, "NULL") & " WHERE UserID = " & CInt(tbxUID.Text))
            oInstCompanyID = If(cbxCompanies.SelectedValue > 1, CByte(cbxCompanies.SelectedValue), CByte(0))
            oInstShopID = If(cbxShops.SelectedValue > 1, CShort(cbxShops.SelectedValue), CShort(0))
            BtnSaveShop.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnSaveUser_Click(sender As Object, e As EventArgs) Handles BtnSaveUser.Click
        If IsNumeric(tbxUID.Text) Then
            oReg.UID = CInt(tbxUID.Text)
        Else
            oReg.UID = Nothing
        End If
        BtnSaveUser.Visible = False
    End Sub

    Private Sub TbxShops_TextChanged(sender As Object, e As EventArgs) Handles tbxShops.TextChanged
        ' Any text change shows this button, including changes made by SearchUID and by the add
        ' and remove buttons.
        BtnSaveShops.Visible = True
    End Sub
    Private Sub BtnSaveShops_Click(sender As Object, e As EventArgs) Handles BtnSaveShops.Click
        Try
            ' The stored shop list takes effect for this session only after the update succeeds.
            ret = Data.DoCommand($"UPDATE UserPrefCrab SET Shops = {WQ(tbxShops.Text)} WHERE UserID = {CInt(tbxUID.Text)}")
            oInstShops = tbxShops.Text
            BtnSaveShops.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BtnHelp_Click(sender As Object, e As EventArgs) Handles BtnHelp.Click
        Dim sb As New Text.StringBuilder
        With sb
            .AppendLine("Selecting company And shop can be used for the New user")
            .AppendLine("")
            .AppendLine("Best to put in non-admin status")
            .AppendLine("")
            .AppendLine("When starting up as a user:  ")
            .AppendLine("")
            .AppendLine("   For prospects enter 'SXXX' to select the correct shop. Continue as normal with new user")
            .AppendLine("")
            .AppendLine("   For existing user enter UXXX or email or cell phone then continue to select the user from the db. Will start with connected shop but another existing or new shop can be added with a new CCC export an then remove old shop in user settings")
            .AppendLine("")
            .AppendLine("   For new user enter skip to go to new user form then get shop from CCC export")
            .AppendLine("")
            MsgBox(.ToString)
        End With
    End Sub

    Private Sub BtnSQL_Click(sender As Object, e As EventArgs) Handles btnSQL.Click
        Using f As New FrmSQL
            ' Not TopMost while FrmSQL is open, so this form does not cover it. TopMost is
            ' restored when FrmSQL closes.
            Dim wasTopMost As Boolean = TopMost
            TopMost = False
            f.ShowDialog(Me)
            TopMost = wasTopMost
        End Using
    End Sub

    Private Sub BtnAddShop_Click(sender As Object, e As EventArgs) Handles BtnAddShop.Click
        ' The blank row and non-numeric values are ignored. Duplicates are avoided because
        ' CheckList hides Add for a shop already in the list.
        If Not IsNumeric(cbxShops.SelectedValue) OrElse cbxShops.SelectedValue = 0 Then Return
        oShopsList.Add(cbxShops.SelectedValue)
        ' The text is rebuilt in insertion order; for example, {12,40} plus 7 gives "12,40,7". The
        ' text change then shows the save button.
        tbxShops.Text = String.Join(",", oShopsList.ToArray)
        CheckList()
    End Sub

    Private Sub BtnRemoveShop_Click(sender As Object, e As EventArgs) Handles BtnRemoveShop.Click
        ' Only the first matching entry is removed, and nothing changes when the shop is absent.
        oShopsList.Remove(cbxShops.SelectedValue)
        tbxShops.Text = String.Join(",", oShopsList.ToArray)
        CheckList()
    End Sub
End Class
