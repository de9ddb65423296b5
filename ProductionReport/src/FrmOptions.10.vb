' Copies sublet category items from another company's or shop's sublet settings into the current
' shop's settings, and edits column lengths for a vertical production page. Picking a source
' company fills the shop list. Picking a shop loads its settings into oCopySublet and labels the
' category buttons in tlpCopySublet. Clicking a button lists that category's items in
' lvwCopySublet and selects the target category in cbxCats by position. The three MouseUp handlers
' write items into the current shop's SubletSettings row, mirror the change into oClsSublet, and
' can rename the target category to the source title. The length spin boxes write straight into
' oClsProd on Leave and MouseUp.
Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form


#Region "Sublet"

    ''' <summary>
    ''' Rebuilds cbxCats from oClsSublet. Each key of CodeItemsDic becomes a row whose value is the
    ''' key and whose text is that key's title in CodeTitlesDic, after one blank row. oCatsList gets
    ''' the same titles in the same order. Every CodeItemsDic key must also exist in CodeTitlesDic.
    ''' </summary>
    Private Sub LoadCats()
        ' The data source is cleared first because a ComboBox will not let its Items collection be
        ' modified while DataSource is set.
        Me.cbxCats.DataSource = Nothing
        oCatsList = New List(Of String)
        Dim oDTSource As New DataTable
        With oDTSource
            .Columns.Add("Code", System.Type.GetType("System.String"))
            .Columns.Add("Cat", System.Type.GetType("System.String"))
        End With
        Me.cbxCats.Items.Clear()
        ' The blank row sits at index 0. That is why BtnSubs_Click adds 1 to a button's grid row
        ' to find its category, and why DisplayCopyButton treats an empty value as no category
        ' chosen.
        oDTSource.Rows.Add("", "")
        ' Keys(i) takes the key collection by position, so the combo follows the dictionary's
        ' enumeration order.
        For i As Short = 0 To oClsSublet.CodeItemsDic.Count - 1
            oCatsList.Add(CStr(oClsSublet.CodeTitlesDic(CStr(oClsSublet.CodeItemsDic.Keys(i)))))
            oDTSource.Rows.Add(oClsSublet.CodeItemsDic.Keys(i), oClsSublet.CodeTitlesDic(CStr(oClsSublet.CodeItemsDic.Keys(i))))
        Next
        Me.cbxCats.DataSource = oDTSource
        Me.cbxCats.DisplayMember = "Cat"
        Me.cbxCats.ValueMember = "Code"
    End Sub

    Private Sub DisplayCopyButton()
        Try
            ' Replace-all is offered only when a real target category is chosen and at least one
            ' source item is listed. Any exception from the comparison, for example while the
            ' combo is being rebound, is swallowed and leaves the visibility unchanged.
            Me.btnReplaceAll.Visible = ((Me.cbxCats.SelectedValue <> "") And (Me.lvwCopySublet.Items.Count > 0))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LoadCopyFromCompanies()
        ' When chkActiveCopy is checked, companies are read from obroRaDB; otherwise from
        ' obroRaDBTest. The UNION adds two fixed rows, ID 1 'No Company' and ID 0 blank.
        ' CbxSubletSourceCo_SelectedValueChanged gives both of these special meaning.
        ret = Data.GetData("SELECT ID,CompanyName FROM " & IIf(chkActiveCopy.Checked, "obroRaDB", "obroRaDBTest") & ".dbo.Companies Union Select 1,'No Company' Union SELECT 0,''")
        cbxSubletSourceCo.DataSource = ret.RetData.Tables(0)
        cbxSubletSourceCo.DisplayMember = "CompanyName"
        cbxSubletSourceCo.ValueMember = "ID"
    End Sub

    Private Sub CbxSubletSourceCo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        cbxSubletSourceCo.KeyDown
        ' Any key press keeps the list closed, so typing or arrowing changes the selection without
        ' the drop-down opening.
        cbxSubletSourceCo.DroppedDown = False
    End Sub

    Private Sub CbxSubletSourceShop_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        cbxSubletSourceShop.KeyDown
        cbxSubletSourceShop.DroppedDown = False
    End Sub

    Private Sub CbxSubletSourceCo_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cbxSubletSourceCo.SelectedValueChanged
        ' While DataSource and ValueMember are being assigned, SelectedValue can briefly be a
        ' non-numeric object. Those intermediate events are ignored.
        If Not IsNumeric(cbxSubletSourceCo.SelectedValue) Then Exit Sub
        ' The category buttons are blanked so labels from the previously chosen shop do not
        ' linger.
        Call ClearButtons()
        ' ID 0 is the blank row and empties the shop list. ID 1 ('No Company') passes Nothing to
        ' BuildSQLShops, which then lists shops that have no company. Any other ID lists that
        ' company's settings and shops.
        If cbxSubletSourceCo.SelectedValue = 0 Then
            cbxSubletSourceShop.DataSource = Nothing
        Else
            ret = Data.GetData(BuildSQLShops(IIf(cbxSubletSourceCo.SelectedValue = 1, Nothing, cbxSubletSourceCo.SelectedValue)))
            cbxSubletSourceShop.DataSource = ret.RetData.Tables(0)
            cbxSubletSourceShop.DisplayMember = "Shops"
            cbxSubletSourceShop.ValueMember = "ID"
        End If
    End Sub

    Private Sub CbxSubletSourceShop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cbxSubletSourceShop.SelectedIndexChanged
        ' The value here is a SubletSettings row ID, not a shop ID, because BuildSQLShops returns
        ' settings IDs. Rows whose subquery found no settings give a null value and fail the
        ' numeric test.
        Dim sID As Object = Me.cbxSubletSourceShop.SelectedValue
        If Not IsNumeric(sID) Then Exit Sub
        ' Zero comes from the blank rows. It drops any loaded source settings and blanks the
        ' buttons.
        If sID = 0 Then
            If oCopySublet IsNot Nothing Then oCopySublet = Nothing
            Call ClearButtons()
            Exit Sub
        End If
        ret = Data.GetSingleRow("SELECT * FROM " & IIf(chkActiveCopy.Checked, "obroRaDB", "obroRaDBTest") & ".dbo.SubletSettings WHERE ID = " & sID)
        If ret.IsNothing Then
            MsgBox("Sublet setting for this shop does not exist.")
        Else
            oCopySublet = New ClsSublet(ret.RetRow)
            ' Buttons are labelled in CodeTitlesDic order, row by row. Each button's Tag holds the
            ' code key that BtnSubs_Click later uses to look up that category's items.
            For ix As Short = 0 To oCopySublet.CodeTitlesDic.Count - 1
                tlpCopySublet.GetControlFromPosition(0, ix).Text = CStr(oCopySublet.CodeTitlesDic.Values(ix))
                tlpCopySublet.GetControlFromPosition(0, ix).Tag = oCopySublet.CodeTitlesDic.Keys(ix)
            Next
        End If
    End Sub

    Private Sub ClearButtons()
        ' Rows 0 through 16 give 17 buttons, matching btnSub0 to btnSub16. Only Text is cleared;
        ' each Tag keeps its previous code.
        For i As Byte = 0 To 16
            Me.tlpCopySublet.GetControlFromPosition(0, i).Text = String.Empty
        Next
    End Sub

    ''' <summary>
    ''' Builds one UNION query whose Sequence column fixes the display order. With a company ID the
    ''' order is: 0 blank, 1 System Settings (the row with no shop and no company), 2 blank
    ''' separator, 3 the company-level settings labelled with the company name, 4 each of that
    ''' company's shops. Without a numeric ID, sequence 3 is shops with no company and there is no
    ''' company row.
    ''' </summary>
    Private Function BuildSQLShops(ByVal oCoID As Object) As String
        Dim oSQL As New List(Of String)
        Dim oDB As String = IIf(chkActiveCopy.Checked, "obroRaDB", "obroRaDBTest")
        If IsNumeric(oCoID) Then
            ' Shops are labelled as "ShopName (id)". The P.ID Is Not NULL filter drops shops
            ' without a settings row, so the LEFT JOIN keeps only shops that can be copied from.
            oSQL.Add("Select 4 As Sequence, P.ID, S.ShopName + ' (' + cast(S.ID as varchar) + ')' As Shops FROM " & oDB & ".dbo.Shops S " &
                     "LEFT Join " & oDB & ".dbo.SubletSettings P on P.shopID = S.id WHERE S.CompanyID = " & oCoID & " And P.ID Is Not NULL")
            oSQL.Add("UNION")
            oSQL.Add("SELECT 1 as Sequence,(SELECT ID FROM " & oDB & ".dbo.SubletSettings WHERE ShopID Is NULL and CompanyID Is NULL) as 'ID', 'System Settings' As Shops")
            oSQL.Add("UNION")
            oSQL.Add("SELECT 3 as Sequence,(SELECT ID FROM " & oDB & ".dbo.SubletSettings WHERE ShopID Is NULL and CompanyID = " & oCoID & ") as 'ID', (SELECT CompanyName FROM " & oDB & ".dbo.Companies WHERE ID = " & oCoID & ") As 'Shops'")
            oSQL.Add("UNION")

        Else
            oSQL.Add("SELECT 3 As Sequence, P.ID, S.ShopName + ' (' + cast(S.ID as varchar) + ')' As Shops FROM " & oDB & ".dbo.Shops S " &
                     "LEFT Join " & oDB & ".dbo.SubletSettings P on p.shopID = S.id WHERE S.CompanyID Is NULL And P.ID Is Not NULL")
            oSQL.Add("UNION")
            oSQL.Add("SELECT 1 as Sequence,(SELECT ID FROM " & oDB & ".dbo.SubletSettings WHERE ShopID Is NULL and CompanyID Is NULL) as 'ID', 'System Settings' As Shops")
            oSQL.Add("UNION")
        End If
        ' Each branch above ends with "UNION", so these two blank rows complete the statement. The
        ' ORDER BY sorts the whole union.
        oSQL.Add("SELECT 0,'',''")
        oSQL.Add("UNION")
        oSQL.Add("SELECT 2,'',''")
        oSQL.Add("Order by Sequence, Shops")
        ' Fragments are joined with single spaces. For company 5 this yields "Select 4 ... WHERE
        ' S.CompanyID = 5 And P.ID Is Not NULL UNION SELECT 1 ... UNION SELECT 3 ... UNION SELECT
        ' 0,'','' UNION SELECT 2,'','' Order by Sequence, Shops".
        BuildSQLShops = Join(oSQL.ToArray, Space(1))
    End Function

    Private Sub BtnSubs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btnSub16.Click, btnSub15.Click, btnSub14.Click, _
        btnSub13.Click, btnSub12.Click, btnSub11.Click, btnSub10.Click, _
        btnSub9.Click, btnSub8.Click, btnSub7.Click, btnSub6.Click, btnSub5.Click, btnSub4.Click, btnSub3.Click, btnSub2.Click, btnSub1.Click, _
        btnSub0.Click
        ' oColLetter and oSelCode both take the button's Tag, the source category code. oSelCat
        ' takes the source title, which the copy handlers later compare with the target title to
        ' offer a rename.
        oColLetter = sender.Tag
        oSelCat = sender.Text
        oSelCode = sender.tag
        Dim oButton As Control
        With Me.tlpCopySublet
            ' Every button row except the grid's last row goes back to default colours, then the
            ' clicked button is highlighted in red.
            For ix As Short = 0 To .RowCount - 2
                oButton = .GetControlFromPosition(0, ix)
                oButton.BackColor = SystemColors.ButtonFace
                oButton.ForeColor = Color.Black
            Next
            sender.BackColor = Color.Red
            sender.ForeColor = Color.White
        End With
        Me.lvwCopySublet.Items.Clear()
        ' Button row r selects combo index r + 1 because of the blank first row. For example, the
        ' row-0 button selects the first real category. Source and target categories are matched
        ' purely by position.
        Me.cbxCats.SelectedIndex = Me.tlpCopySublet.GetRow(CType(sender, Control)) + 1
        ' With no source loaded, or an empty source category, the list stays empty and
        ' DisplayCopyButton hides replace-all.
        If oCopySublet IsNot Nothing AndAlso oCopySublet.CodeItemsDic(oColLetter).Count > 0 Then
            For ix As Short = 0 To oCopySublet.CodeItemsDic(oColLetter).Count - 1
                Me.lvwCopySublet.Items.Add(oCopySublet.CodeItemsDic(oColLetter)(ix))
            Next
        End If
        Me.DisplayCopyButton()
    End Sub

    Private Sub CbxCats_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cbxCats.SelectedIndexChanged
        Call DisplayCopyButton()
    End Sub

    Private Sub BtnClearSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btnClearSel.Click
        Me.lvwCopySublet.SelectedItems.Clear()
    End Sub

    Private Sub BtnReplaceAll_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        btnReplaceAll.MouseUp
        ' Left click performs the copy after a Yes. Right click only explains the action. No and
        ' Cancel both do nothing.
        Select Case e.Button
            Case MouseButtons.Left
                If MessageBox.Show("This will copy all of the displayed items and replace the exiting items in the selected category." & vbNewLine & vbNewLine & "Continue?", "Copy Sublet Items",
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim oDelim As New List(Of String)
                    For idx As SByte = 0 To Me.lvwCopySublet.Items.Count - 1
                        oDelim.Add(Me.lvwCopySublet.Items(idx).Text)
                    Next
                    ' The selected category's code is used as the SubletSettings column name, and
                    ' the items are stored comma-joined. For example, listed items "Glass" and
                    ' "Tow" become "Glass,Tow". Only the row whose ShopID is oClsShop.ID is
                    ' updated.
                    ret = Data.DoCommand("UPDATE SubletSettings SET " & Me.cbxCats.SelectedValue & " = " & WSQ(Join(oDelim.ToArray, ",")) & "WHERE ShopID = " & oClsShop.ID)
                    If ret.ErrorFound Then
                        MsgBox("Error updating database with copied items.", MsgBoxStyle.OkOnly, "Database Error")
                        Exit Sub
                    End If
                    ' The cached list is replaced with the new one only after the database write
                    ' reports no error.
                    oClsSublet.CodeItemsDic(CStr(Me.cbxCats.SelectedValue)) = oDelim
                    MsgBox("All items copied successfully.", MsgBoxStyle.OkOnly, "Copy Sublet Items")
                    ' A rename is offered when the current title stored under the source button's
                    ' code differs from the source button's text.
                    If oClsSublet.CodeTitlesDic(CStr(oSelCode)) <> oSelCat Then
                        If MessageBox.Show("Would you like to update the sublet category name from " & oClsSublet.CodeTitlesDic(CStr(oSelCode)) & " to " & oSelCat & "?", "Edit Sublet",
                                           MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                            oClsSublet.CodeTitlesDic(CStr(oSelCode)) = oSelCat
                            ' The Titles column holds every title comma-joined in CodeTitlesDic
                            ' order, so the whole list is rewritten even though only one title
                            ' changed.
                            ret = Data.DoCommand("Update SubletSettings SET Titles = " & WSQ(Join(oClsSublet.CodeTitlesDic.Values.ToArray, ",")) & " WHERE ShopID = " & oClsShop.ID)
                            If ret.ErrorFound Then
                                MsgBox("Error updating database with new title." & vbNewLine & "Contact support on this issue at (555) 010-0199.", MsgBoxStyle.OkOnly, "Database Error")
                            Else
                                ' The selected index is saved because LoadCats rebinds the combo
                                ' and loses the selection. Titles change but order does not, so
                                ' restoring the index reselects the same category.
                                Dim ix As Byte = CByte(Me.cbxCats.SelectedIndex)
                                Call LoadCats()
                                Me.cbxCats.SelectedIndex = ix
                                MsgBox("Sublet title updated successfully")
                            End If
                        End If
                    End If
                End If
            Case MouseButtons.Right
                ' Right click shows help text naming the target category.
                MsgBox("This will remove all existing items in the selected category" & WP(Me.cbxCats.Text) & " and replace them with all of the displayed items.")
        End Select
    End Sub

    Private Sub BtnReplaceWithSel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        btnReplaceWithSel.MouseUp
        Select Case e.Button
            Case MouseButtons.Left
                If MessageBox.Show("This will replace the exiting items in the selected category with all of the selected items." & vbNewLine & vbNewLine & "Continue?", "Copy Sublet Items",
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then

                    Dim oDelim As New List(Of String)
                    ' Only the selected items are copied, in the ListView's selection order, which
                    ' becomes the stored order.
                    For Each oItem As ListViewItem In Me.lvwCopySublet.SelectedItems
                        oDelim.Add(oItem.Text)
                    Next
                    ret = Data.DoCommand("UPDATE SubletSettings SET " & Me.cbxCats.SelectedValue & " = " & WSQ(Join(oDelim.ToArray, ",")) & "WHERE ShopID = " & oClsShop.ID)
                    ' The cached list for the target code becomes exactly the selected items,
                    ' matching what was written.
                    oClsSublet.CodeItemsDic(CStr(Me.cbxCats.SelectedValue)) = oDelim
                    MsgBox("All items copied successfully.", MsgBoxStyle.OkOnly, "Copy Sublet Items")
                    If oClsSublet.CodeTitlesDic(CStr(oSelCode)) <> oSelCat Then
                        If MessageBox.Show("Would you like to update the sublet category name from " & oClsSublet.CodeTitlesDic(CStr(oSelCode)) & " to " & oSelCat & "?", "Edit Sublet",
                                           MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                            oClsSublet.CodeTitlesDic(CStr(oSelCode)) = oSelCat
                            ret = Data.DoCommand("Update SubletSettings SET Titles = " & WSQ(Join(oClsSublet.CodeTitlesDic.Values.ToArray, ",")) & " WHERE ShopID = " & oClsShop.ID)
                            If ret.ErrorFound Then
                                MsgBox("Error updating database with new title." & vbNewLine & "Contact support on this issue at (555) 010-0199.", MsgBoxStyle.OkOnly, "Database Error")
                            Else
                                Dim ix As Byte = CByte(Me.cbxCats.SelectedIndex)
                                Call LoadCats()
                                Me.cbxCats.SelectedIndex = ix
                                MsgBox("Sublet title updated successfully")
                            End If
                        End If
                    End If
                End If
            Case MouseButtons.Right
                MsgBox("This will remove all existing items in the selected category" & WP(Me.cbxCats.Text) & " and replace them with all of the selected items.")
        End Select
    End Sub

    ''' <summary>
    ''' Merges rather than replaces. Each selected item not already in the target list is appended
    ''' to the cached list in place, then the whole merged list is written. For example, target
    ''' "A,B" with "B" and "C" selected becomes "A,B,C".
    ''' </summary>
    Private Sub BtnAddSub_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        btnAddSub.MouseUp
        Select Case e.Button
            Case MouseButtons.Left
                If MessageBox.Show("This will add the selected items in the selected category to the existing items." & vbNewLine & vbNewLine & "Continue?", "Add Sublet Items",
                                   MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim oDelim As New List(Of String)
                    For Each oItem As ListViewItem In Me.lvwCopySublet.SelectedItems
                        ' IndexOf uses exact, case-sensitive string equality, so "tow" and "Tow"
                        ' count as different items.
                        If oClsSublet.CodeItemsDic(CStr(Me.cbxCats.SelectedValue)).IndexOf(oItem.Text) = -1 Then
                            oDelim.Add(oItem.Text)
                            oClsSublet.CodeItemsDic(CStr(Me.cbxCats.SelectedValue)).Add(oItem.Text)
                        End If
                    Next
                    ret = Data.DoCommand("UPDATE SubletSettings SET " & Me.cbxCats.SelectedValue & " = " &
                                            WSQ(Join(oClsSublet.CodeItemsDic(CStr(Me.cbxCats.SelectedValue)).ToArray, ",")) & "WHERE ShopID = " & oClsShop.ID)
                    MsgBox("All items added successfully.", MsgBoxStyle.OkOnly, "Copy Sublet Items")
                    If oClsSublet.CodeTitlesDic(CStr(oSelCode)) <> oSelCat Then
                        If MessageBox.Show("Would you like to update the sublet category name from " & oClsSublet.CodeTitlesDic(CStr(oSelCode)) & " to " & oSelCat & "?", "Edit Sublet",
                                           MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                            oClsSublet.CodeTitlesDic(CStr(oSelCode)) = oSelCat
                            ret = Data.DoCommand("Update SubletSettings SET Titles = " & WSQ(Join(oClsSublet.CodeTitlesDic.Values.ToArray, ",")) & " WHERE ShopID = " & oClsShop.ID)
                            If ret.ErrorFound Then
                                MsgBox("Error updating database with new title." & vbNewLine & "Contact support on this issue at (555) 010-0199.", MsgBoxStyle.OkOnly, "Database Error")
                            Else
                                Dim ix As Byte = CByte(Me.cbxCats.SelectedIndex)
                                Call LoadCats()
                                Me.cbxCats.SelectedIndex = ix
                                MsgBox("Sublet title updated successfully")
                            End If
                        End If
                    End If
                End If
            Case MouseButtons.Right
                MsgBox("This will not change existing items in the selected category" & WP(Me.cbxCats.Text) & " but will add all of the selected items.")
        End Select
    End Sub

    ''' <summary>
    ''' The three selection-based buttons are shown only while at least one item is selected, and
    ''' hidden together otherwise.
    ''' </summary>
    Private Sub LvwCopySublet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        lvwCopySublet.SelectedIndexChanged
        Me.btnReplaceWithSel.Visible = Me.lvwCopySublet.SelectedItems.Count > 0
        Me.btnAddSub.Visible = Me.lvwCopySublet.SelectedItems.Count > 0
        Me.btnClearSel.Visible = Me.lvwCopySublet.SelectedItems.Count > 0
    End Sub

#End Region

#Region "PagesVertical"

    ''' <summary>
    ''' Copies the stored production settings into the page's controls. A stored length outside a
    ''' spin box's Minimum-to-Maximum range makes the Value assignment throw.
    ''' </summary>
    Private Sub LoadPage27()
        Me.chkStack.Checked = oClsProd.Stack
        Me.nudVehLen.Value = oClsProd.VehicleLen
        Me.nudOwnerLen.Value = oClsProd.OwnerLen
        Me.nudColorLen.Value = oClsProd.ColorLen
        Me.nudSubletLen.Value = oClsProd.SubletLen
        Me.nudWriterLen.Value = oClsProd.WriterLen
        Me.nudInsLen.Value = oClsProd.InsLen
        Me.nudPhaseLen.Value = oClsProd.PhaseLen
        Me.nudTechLen.Value = oClsProd.TechLen
        Me.nudPaintLen.Value = oClsProd.PaintLen
        Me.nudNotesLen.Value = oClsProd.NotesLen

    End Sub

    Private Sub ChkStack_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        chkStack.MouseUp
        ' The value is copied only on a mouse click. Setting Checked in LoadPage27 does not raise
        ' MouseUp, so loading the page does not write back.
        oClsProd.Stack = Me.chkStack.Checked
    End Sub

    Private Sub NudVehLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudVehLen.Leave
        ' Each length is saved in two places: on Leave, for a typed value once focus moves away,
        ' and on MouseUp, after clicking the arrows. CByte rounds a fractional Decimal to the
        ' nearest whole number (halves to even) and throws outside 0 to 255.
        oClsProd.VehicleLen = CByte(Me.nudVehLen.Value)
    End Sub

    Private Sub NudVehLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudVehLen.MouseUp
        ' Arrow clicks change Value without the control losing focus, so this handler saves the
        ' value right away.
        oClsProd.VehicleLen = CByte(Me.nudVehLen.Value)
    End Sub

    Private Sub NudOwnerLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudOwnerLen.Leave
        oClsProd.OwnerLen = CByte(Me.nudOwnerLen.Value)
    End Sub

    Private Sub NudOwnerLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudOwnerLen.MouseUp
        oClsProd.OwnerLen = CByte(Me.nudOwnerLen.Value)
    End Sub

    Private Sub NudColorLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudColorLen.Leave
        oClsProd.ColorLen = CByte(Me.nudColorLen.Value)
    End Sub

    Private Sub NudColorLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudColorLen.MouseUp
        oClsProd.ColorLen = CByte(Me.nudColorLen.Value)
    End Sub

    Private Sub NudSubletLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudSubletLen.Leave
        oClsProd.SubletLen = CByte(Me.nudSubletLen.Value)
    End Sub

    Private Sub NudSubletLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudSubletLen.MouseUp
        oClsProd.SubletLen = CByte(Me.nudSubletLen.Value)
    End Sub

    Private Sub NudWriterLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudWriterLen.Leave
        oClsProd.WriterLen = CByte(Me.nudWriterLen.Value)
    End Sub

    Private Sub NudWriterLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudWriterLen.MouseUp
        oClsProd.WriterLen = CByte(Me.nudWriterLen.Value)
    End Sub

    Private Sub NudInsLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudInsLen.Leave
        oClsProd.InsLen = CByte(Me.nudInsLen.Value)
    End Sub

    Private Sub NudInsLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudInsLen.MouseUp
        oClsProd.InsLen = CByte(Me.nudInsLen.Value)
    End Sub

    Private Sub NudPhaseLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudPhaseLen.Leave
        ' The phase length uses the same pair of Leave and MouseUp writes as the other lengths, so
        ' both handlers must change together if the property changes.
        oClsProd.PhaseLen = CByte(Me.nudPhaseLen.Value)
    End Sub

    Private Sub NudPhaseLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudPhaseLen.MouseUp
        oClsProd.PhaseLen = CByte(Me.nudPhaseLen.Value)
    End Sub

    Private Sub NudTechLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudTechLen.Leave
        oClsProd.TechLen = CByte(Me.nudTechLen.Value)
    End Sub

    Private Sub NudTechLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudTechLen.MouseUp
        oClsProd.TechLen = CByte(Me.nudTechLen.Value)
    End Sub

    Private Sub NudPaintLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudPaintLen.Leave
        oClsProd.PaintLen = CByte(Me.nudPaintLen.Value)
    End Sub

    Private Sub NudPaintLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudPaintLen.MouseUp
        oClsProd.PaintLen = CByte(Me.nudPaintLen.Value)
    End Sub

    Private Sub NudNotesLen_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudNotesLen.Leave
        ' Notes length is the last of the paired length handlers, and follows the same CByte
        ' conversion and 0 to 255 limit.
        oClsProd.NotesLen = CByte(Me.nudNotesLen.Value)
    End Sub

    Private Sub NudNotesLen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        nudNotesLen.MouseUp
        oClsProd.NotesLen = CByte(Me.nudNotesLen.Value)
    End Sub

    Private Sub BtnVersions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        btnVersions.Click
        ' Shows the Versions resource text in a modal frmMsgFormat. A form shown with ShowDialog
        ' is not disposed when it closes, so Using disposes it afterwards.
        Using oFrmAbout As New frmMsgFormat(My.Resources.Versions)
            oFrmAbout.ShowDialog()
        End Using
    End Sub


#End Region

End Class
