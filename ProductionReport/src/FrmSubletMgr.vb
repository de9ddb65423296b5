' Manages the sublet items of one repair order shown as a DataRow. It loads the stored record from
' ClsRO.RODic, or starts a new one, and shows it in three list views: lvwAvail for items of the
' current category, lvwSel for chosen items and lvwDone for completed ones. Category buttons set
' oCatLtr and oCatName, which FillCatItems uses to rebuild lvwAvail. Adding, creating, editing,
' completing, removing and reordering only change the list views and reveal btnSave. Only
' BtnSave_Click writes back: it joins the lists into comma-separated strings, upserts the record,
' updates the DataRow and sets DialogResult to OK.
Imports System.ComponentModel
Imports System.Windows.Forms.ListView

Public Class FrmSubletMgr
    ''' <summary>
    ''' Code of the last pressed category button, read from its Tag; it stays empty until one is
    ''' pressed, so every refresh of lvwAvail first checks it.
    ''' </summary>
    Dim oCatLtr As String
    Dim oCatName As String
    ''' <summary>
    ''' Replaced in the constructor by the stored record or a fresh one, then filled from the lists
    ''' on save.
    ''' </summary>
    Dim oROData As New ClsRO.ROData
    Dim oIndex As Short
    ''' <summary>
    ''' The caller's row; BtnSave_Click writes the Codes and Sublet columns back into it.
    ''' </summary>
    Dim dr As DataRow

    Public Sub New(ByVal dr As DataRow)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.dr = dr
        ' The RO number column is converted to Long to match the dictionary key, and the same
        ' value seeds a new record when none is stored.
        If ClsRO.RODic.ContainsKey(CLng(dr.Item("RO Number"))) Then
            oROData = ClsRO.RODic.Item(CLng(dr.Item("RO Number")))
        Else
            oROData = New ClsRO.ROData With {.RO = CLng(dr.Item("RO Number"))}
        End If
        ' Labels the first column of tlpSubletButtons in dictionary order, with the title as text
        ' and the code as Tag; this expects the grid to have a row for each entry.
        For rowCat As Short = 0 To Crab.oClsSublet.CodeTitlesDic.Count - 1
            tlpSubletButtons.GetControlFromPosition(0, rowCat).Text = Crab.oClsSublet.CodeTitlesDic.Values(rowCat)
            tlpSubletButtons.GetControlFromPosition(0, rowCat).Tag = Crab.oClsSublet.CodeTitlesDic.Keys(rowCat)
        Next
    End Sub

    Private Sub FrmSubletMgr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim subString As New List(Of String)
        Dim code As New List(Of String)
        Dim complete As New List(Of String)

        ' Code and SubString are parallel comma lists, so Code "A,B" with SubString "tires,glass"
        ' gives two rows: A, title of A, tires and B, title of B, glass.
        With oROData
            If Not String.IsNullOrEmpty(.SubString) Then
                subString.AddRange(.SubString.Split(","))
                code.AddRange(.Code.Split(","))
                If subString.Count = code.Count Then
                    For i As Short = 0 To code.Count - 1
                        Dim newAvail As New ListViewItem(code(i), 0)
                        newAvail.SubItems.Add(Crab.oClsSublet.CodeTitlesDic(code(i)))
                        newAvail.SubItems.Add(subString(i))
                        lvwSel.Items.Add(newAvail)
                    Next
                    btnClear.Visible = True
                    BtnCompleteAll.Visible = True
                Else
                    ' On a count mismatch the user is told, support is sent the RO number, and
                    ' loading stops, so the done list and RO label are left unfilled.
                    MsgBox("Mismatch of sublet codes and sublet items." & vbCrLf _
                       & "Error send to support and you can also contact support on this issue at (555) 555-0100.", vbOKOnly, "Error Loading Sublet")
                    Email.TextSupport(New ClsEmail With {.Body = "Mismatch of sublet codes and sublet items." & vbCrLf _
                                  & "RO number: " & oROData.RO})
                    Exit Sub
                End If
            End If
            If Not String.IsNullOrEmpty(.Complete) Then
                complete.AddRange(.Complete.Split(","))
                For i As Short = 0 To complete.Count - 1
                    ' Each completed entry is stored as "stamp\item"; the text before the first
                    ' backslash becomes column one and everything after it becomes the item, so
                    ' the item text may itself contain backslashes.
                    Dim IsSublet As New ListViewItem(complete(i).Split("\")(0))
                    IsSublet.SubItems.Add(complete(i).Split(New Char() {"\"c}, 2)(1))
                    lvwDone.Items.Add(IsSublet)
                Next
            End If
            ' Appends the alias when present, otherwise the rightmost oClsShop.ROLength characters
            ' of the RO number.
            lblRO.Text += " "c & IIf(String.IsNullOrEmpty(.ROAlias), Strings.Right(oROData.RO, oClsShop.ROLength), .ROAlias)
        End With
        subString = Nothing
        code = Nothing
        complete = Nothing
    End Sub

    ''' <summary>
    ''' Paints every button in the grid orange, highlights the pressed one, and makes its Tag and
    ''' text the current category before refilling lvwAvail.
    ''' </summary>
    Private Sub Sublet_Buttons_Click(sender As Button, e As MouseEventArgs) Handles Button1.MouseDown, Button10.MouseDown, Button11.MouseDown, Button12.MouseDown, Button13.MouseDown, Button14.MouseDown, Button15.MouseDown, Button16.MouseDown, Button17.MouseDown, Button2.MouseDown, Button3.MouseDown, Button4.MouseDown, Button5.MouseDown, Button6.MouseDown, Button7.MouseDown, Button8.MouseDown, Button9.MouseDown
        For Each btn As Control In tlpSubletButtons.Controls
            btn.BackColor = Color.DarkOrange
            btn.ForeColor = Color.Black
        Next
        sender.BackColor = Color.Blue
        sender.ForeColor = Color.White

        oCatLtr = CStr(sender.Tag)
        oCatName = sender.Text
        FillCatItems()
        ClearSelSelection()
        btnAdd.Visible = False
        btnRemove.Visible = False
        BtnCreateSublet.Visible = True
    End Sub

    ''' <summary>
    ''' Lists each item of the current category unless lvwSel already holds a row with the same code
    ''' and exactly the same item text; a category with tires and glass, where glass is selected,
    ''' shows only tires.
    ''' </summary>
    Private Sub FillCatItems()
        Dim selCat As New List(Of String)
        btnCancel.Visible = True
        lvwAvail.Items.Clear()

        For Each lvw As ListViewItem In lvwSel.Items
            If lvw.Text = oCatLtr Then selCat.Add(lvw.SubItems(2).Text)
        Next

        If Crab.oClsSublet.CodeItemsDic(oCatLtr).Count > 0 Then
            For row As Short = 0 To Crab.oClsSublet.CodeItemsDic(oCatLtr).Count - 1
                If selCat.IndexOf(Crab.oClsSublet.CodeItemsDic(oCatLtr)(row)) = -1 Then
                    Dim newAvail As New ListViewItem(oCatLtr, 0)
                    newAvail.SubItems.Add(Crab.oClsSublet.CodeItemsDic(oCatLtr)(row))
                    lvwAvail.Items.Add(newAvail)
                End If
            Next
        End If
        selCat.Clear()
    End Sub

    Private Sub LvwAvail_DoubleClick(sender As Object, e As EventArgs) Handles lvwAvail.DoubleClick
        ' Double-click acts only on a single selection; btnAdd handles several.
        If lvwAvail.SelectedItems.Count <> 1 Then Exit Sub
        MoveAvailToSel()
    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        MoveAvailToSel()
    End Sub


    ''' <summary>
    ''' Builds rows with the same three columns that Load creates: code, category title and item
    ''' text.
    ''' </summary>
    Private Sub MoveAvailToSel()
        For Each selectedItem As ListViewItem In lvwAvail.SelectedItems
            Dim newAvail As New ListViewItem(oCatLtr, 0)
            newAvail.SubItems.Add(oCatName)
            newAvail.SubItems.Add(lvwAvail.SelectedItems(0).SubItems(1))
            lvwSel.Items.Add(newAvail)
            selectedItem.Remove()
        Next
        btnAdd.Visible = False
        btnEditSublet.Visible = False
        btnClear.Visible = True
        BtnCompleteAll.Visible = True
        btnSave.Visible = True
    End Sub

    ''' <summary>
    ''' After removal, the current category is refilled so its removed items reappear in lvwAvail.
    ''' </summary>
    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        For Each selectedItem As ListViewItem In lvwSel.SelectedItems
            selectedItem.Remove()
        Next
        btnRemove.Visible = False
        btnClear.Visible = lvwSel.Items.Count > 0
        BtnCompleteAll.Visible = lvwSel.Items.Count > 0
        If Not String.IsNullOrEmpty(oCatLtr) Then FillCatItems()
        btnSave.Visible = True
    End Sub

    Private Sub LvwSel_DoubleClick(sender As Object, e As EventArgs) Handles lvwSel.DoubleClick
        Complete()
    End Sub

    ''' <summary>
    ''' Moves the selected rows to lvwDone with a time stamp and the item text; the code and title
    ''' are dropped, so completed items do not return to lvwSel.
    ''' </summary>
    Private Sub Complete()
        Dim date1 As String = FormatDateTime(Now).ToString
        ' Keeps all but the last six characters of the formatted current date and time.
        date1 = date1.Substring(0, (date1.Length - 6))

        For Each selectedItem As ListViewItem In lvwSel.SelectedItems
            Dim completedItem As New ListViewItem(date1, 0)
            completedItem.SubItems.Add(selectedItem.SubItems(2).Text)
            lvwDone.Items.Add(completedItem)
            selectedItem.Remove()
        Next
        If Not String.IsNullOrEmpty(oCatLtr) Then FillCatItems()
        btnSave.Visible = True
    End Sub

    ''' <summary>
    ''' Selects every row and reuses Complete, so all items get the same stamp.
    ''' </summary>
    Private Sub BtnCompleteAll_Click(sender As Object, e As EventArgs) Handles BtnCompleteAll.Click
        For Each selectedItem As ListViewItem In lvwSel.Items
            selectedItem.Selected = True
        Next
        Complete()
    End Sub

    ''' <summary>
    ''' Removes a completed entry outright; it does not go back to lvwSel.
    ''' </summary>
    Private Sub LbxDone_DoubleClick(sender As Object, e As EventArgs) Handles lvwDone.DoubleClick
        If lvwDone.SelectedItems.Count <> 1 Then Exit Sub
        lvwDone.Items.Remove(lvwDone.SelectedItems(0))
    End Sub

    Private Sub LvwSel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwSel.SelectedIndexChanged
        If lvwSel.SelectedItems.Count = 0 Then
            btnEditSublet.Visible = False
            btnRemove.Visible = False
        Else
            btnRemove.Visible = True
            ' Up and Down are hidden when the first or last row is selected, since that row cannot
            ' move further.
            btnUp.Visible = Not lvwSel.Items(0).Selected
            btnDown.Visible = Not lvwSel.Items(lvwSel.Items.Count - 1).Selected
        End If
    End Sub

    Private Sub LvwAvail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwAvail.SelectedIndexChanged
        btnAdd.Visible = lvwAvail.SelectedItems.Count > 0
    End Sub

    ''' <summary>
    ''' Clicking one list clears the other's selection, so the buttons act on only one list.
    ''' </summary>
    Private Sub LvwAvail_MouseUp(sender As Object, e As MouseEventArgs) Handles lvwAvail.MouseUp
        ClearSelSelection()
    End Sub

    Private Sub ClearAvailSelection()
        lvwAvail.SelectedItems.Clear()
    End Sub

    Private Sub LvwSel_MouseUp(sender As Object, e As MouseEventArgs) Handles lvwSel.MouseUp
        ' A right-click on a single selected row opens the edit prompt.
        If lvwSel.SelectedItems.Count = 1 AndAlso e.Button = MouseButtons.Right Then
            EditSubletItem()
        End If
        ClearAvailSelection()
    End Sub

    ''' <summary>
    ''' The row is added with code and title before the prompt; an empty answer, which Cancel also
    ''' gives, or one with a comma removes that last row again.
    ''' </summary>
    Private Sub BtnCreateSublet_Click(sender As Object, e As EventArgs) Handles BtnCreateSublet.Click
        Dim newItem As New ListViewItem(oCatLtr, 0)
        newItem.SubItems.Add(oCatName)

        lvwSel.Items.Add(newItem)

        Dim iBox = InputBox("Add the sublet item", "Edit Item")
        If String.IsNullOrEmpty(iBox) Then
            lvwSel.Items(lvwSel.Items.Count - 1).Remove()
        ElseIf iBox.Contains(",") Then
            ' Commas are refused because save joins items with commas and Load splits on them,
            ' which would break the code and item pairing.
            MsgBox("Commas are not allowed in sublet items")
            lvwSel.Items(lvwSel.Items.Count - 1).Remove()
        Else
            lvwSel.Items(lvwSel.Items.Count - 1).SubItems.Add(iBox)
            btnSave.Visible = True
        End If
    End Sub

    Private Sub BtnEditSublet_Click(sender As Object, e As EventArgs) Handles btnEditSublet.Click
        EditSubletItem()
    End Sub

    ''' <summary>
    ''' Works on the first selected row of lvwSel.
    ''' </summary>
    Private Sub EditSubletItem()
        Dim iBox = InputBox("Edit the sublet item", "Edit Item",
                            lvwSel.SelectedItems(0).SubItems(2).Text)

        ' An empty answer keeps the old text but still deselects, refreshes and shows Save; a
        ' comma leaves without any change.
        If String.IsNullOrEmpty(iBox) Then
        ElseIf iBox.Contains(",") Then
            MsgBox("Commas are not allowed in sublet items")
            Exit Sub
        Else
            lvwSel.SelectedItems(0).SubItems(2).Text = iBox
        End If
        btnEditSublet.Visible = False
        lvwSel.SelectedIndices.Clear()
        If Not String.IsNullOrEmpty(oCatLtr) Then FillCatItems()
        btnSave.Visible = True
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        lvwSel.Items.Clear()
        If Not String.IsNullOrEmpty(oCatLtr) Then FillCatItems()
        btnSave.Visible = True
    End Sub

    Private Sub ClearSelSelection()
        lvwSel.SelectedItems.Clear()
    End Sub

    Private Sub BtnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
        ' Each selected row is taken out and put back one place higher.
        For row As Short = 0 To lvwSel.SelectedIndices.Count - 1
            Dim selIndex = lvwSel.SelectedIndices(row)
            Dim selItem = lvwSel.Items(selIndex)
            lvwSel.Items.RemoveAt(selIndex)
            lvwSel.Items.Insert(selIndex - 1, selItem)
        Next
        btnSave.Visible = True
        lvwSel.Focus()
    End Sub

    Private Sub BtnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        ' Moves from the highest selected index down, so with rows 2 and 3 selected, 3 moves to 4
        ' before 2 moves to 3 and the moved rows do not overlap.
        For row As Short = lvwSel.SelectedIndices.Count - 1 To 0 Step -1
            Dim selIndex = lvwSel.SelectedIndices(row)
            Dim selItem = lvwSel.Items(selIndex)
            lvwSel.Items.RemoveAt(selIndex)
            lvwSel.Items.Insert(selIndex + 1, selItem)
        Next
        btnSave.Visible = True
        lvwSel.Focus()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim subList As New List(Of String)
        Dim subItems As New List(Of String)
        Dim complete As New List(Of String)
        ' Column one gives the code and column three the item text, keeping both lists in lvwSel
        ' order.
        For Each code As ListViewItem In lvwSel.Items
            subList.Add(code.Text)
            subItems.Add(code.SubItems(2).Text)
        Next
        For Each done As ListViewItem In lvwDone.Items
            complete.Add(done.Text & "\" & done.SubItems(1).Text)
        Next

        With oROData
            ' Empty lists are stored as Nothing rather than as empty strings.
            .SubString = IIf(subItems.Count = 0, Nothing, String.Join(",", subItems.ToArray))
            .Code = IIf(subList.Count = 0, Nothing, String.Join(",", subList.ToArray))
            .Complete = IIf(complete.Count = 0, Nothing, String.Join(",", complete.ToArray))
        End With

        ClsRO.UpsertROData(oROData)
        With dr
            .Item("Codes") = oROData.Code
            If String.IsNullOrEmpty(oROData.SubString) Then
                .Item("Sublet") = Nothing
            Else
                ' Without an active SubletCode every item goes into the Sublet column; otherwise
                ' only the items IsolateSublet returns for that code do. Crab.oClsProd.Stack puts
                ' one item per line instead of joining them with commas.
                If String.IsNullOrEmpty(Crab.ActiveReport.SubletCode) Then
                    If Crab.oClsProd.Stack Then
                        .Item("Sublet") = oROData.SubString.Replace(",", vbCrLf)
                    Else
                        .Item("Sublet") = oROData.SubString
                    End If
                Else
                    Dim subletItems As New List(Of String)
                    subletItems.AddRange(Crab.IsolateSublet(oROData, Crab.ActiveReport.SubletCode))
                    If Crab.oClsProd.Stack Then
                        .Item("Sublet") = String.Join(vbCrLf, subletItems.ToArray)
                    Else
                        .Item("Sublet") = String.Join(",", subletItems.ToArray)
                    End If
                    subletItems.Clear()
                    subletItems = Nothing
                End If
            End If
        End With
        ' Tells the caller that the record and row were updated.
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Opens the help page in a separate, non-modal browser form.
    ''' </summary>
    Private Sub BtnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        Dim frmTicketBrowse = New FrmBrowser(New ClsBrowse With {.FilePath = "https://docs.example/help/sublet.htm"}, "")
        frmTicketBrowse.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub
End Class
