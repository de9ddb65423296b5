''' <summary>
''' A dialog for one report column, opened with the column's name, its title and a byte key into
''' oClsProd.DisplayDic. Each action reports back through the dialog result: No for removal, Yes for
''' inserting a picked column, Retry for moving next to a picked column, OK after a rename. Insert
''' and Move fill the shared list view from oClsProd and resize the form to fit it. Renaming writes
''' into oClsProd's title map and rebuilds its comma-joined title string.
''' </summary>
Public Class FrmAddRemCol

    ''' <summary>
    ''' Key into oClsProd.DisplayDic choosing whose column list Insert and Move read.
    ''' </summary>
    Private oButton As Byte

    Public Sub New(oButton As Byte, oName As String, oAlias As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.oButton = oButton
        lblColName.Text = oName
        lblColAlias.Text = oAlias

    End Sub

    Private Sub FrmAddRemCol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
    End Sub

    Private Sub BtnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click

        Dim nButton As DialogResult

        nButton = MessageBox.Show("This will remove the selected column from this report." & vbNewLine & _
                                        vbNewLine & "Continue?", "Remove Column", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        If nButton = DialogResult.Yes Then
            ' Setting the form's DialogResult closes the modal dialog at once; No or Cancel in the
            ' prompt leaves it open.
            Me.DialogResult = DialogResult.No
        End If

    End Sub

    Private Sub BtnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        ' Each listed row adds 20 to the height, so the old rows' share comes off first; e.g. 5
        ' rows then 3: minus 100, plus 60.
        Me.Height = Me.Height - (lvwColumns.Items.Count * 20)
        lvwColumns.Items.Clear()

        ' Offers only columns not already in this display's list, with the column title as the
        ' second cell.
        For Each kvp As KeyValuePair(Of String, String) In oClsProd.ColumnNamesDic
            If oClsProd.DisplayDic(oButton).ColList.Contains(kvp.Key) = False Then
                Dim Items As New ListViewItem
                Items.Text = kvp.Key
                Items.SubItems.Add(kvp.Value)
                lvwColumns.Items.Add(Items)
            End If
        Next

        Me.Height = Me.Height + (lvwColumns.Items.Count * 20)

        lvwColumns.Visible = True

        ' Recentres the form vertically after the height change.
        Me.Top = (My.Computer.Screen.WorkingArea.Height - Me.Height) / 2

        BtnInsertCol.DialogResult = DialogResult.Yes

    End Sub

    Private Sub BtnMove_Click(sender As Object, e As EventArgs) Handles BtnMove.Click

        BtnInsertCol.DialogResult = DialogResult.Retry

        Me.Height = Me.Height - (lvwColumns.Items.Count * 20)
        lvwColumns.Items.Clear()

        With oClsProd.DisplayDic(oButton)

            For i As SByte = 0 To .ColList.Count - 1
                ' The current column is left out because it can't be placed next to itself.
                If .ColList(i) <> lblColName.Text Then
                    Dim Item As New ListViewItem With {.Text = oClsProd.DisplayDic(oButton).ColList(i)}
                    Item.SubItems.Add(oClsProd.ColumnNamesDic(.ColList(i)))
                    lvwColumns.Items.Add(Item)
                End If
            Next

        End With

        Me.Height = Me.Height + (lvwColumns.Items.Count * 20)

        lvwColumns.Visible = True

        Me.Top = (My.Computer.Screen.WorkingArea.Height - Me.Height) / 2

        BtnInsertCol.Text = "Continue to move column"
        BtnInsertCol.DialogResult = DialogResult.Retry

    End Sub

    Private Sub FrmAddRemCol_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        lvwColumns.Columns(0).Width = lvwColumns.Width / 2
        lvwColumns.Columns(1).Width = lvwColumns.Width / 2

    End Sub

    Private Sub LvwColumns_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwColumns.SelectedIndexChanged
        ' The confirm button shows only for a single selection, so the caller gets exactly one
        ' chosen row.
        BtnInsertCol.Visible = lvwColumns.SelectedItems.Count = 1
    End Sub

    Private Sub BtnRenameAlias_Click(sender As Object, e As EventArgs) Handles BtnRenameAlias.Click

        Dim vText As String
        vText = InputBox("Enter new title for this column:" & vbNewLine & _
                         "(Changes will apply to all reports)", "Column Editor", "")

        ' Empty input, which is also what InputBox returns on Cancel, changes nothing.
        If vText <> "" Then

            ' Commas are refused because the titles are joined into one comma-separated string
            ' below.
            If vText.Contains(",") = True Then
                MsgBox("Invalid character (cannnot use a comma)", , "Input Error")
                Exit Sub
            End If

            vText = FormatSentence(vText, Nothing, True)
            vText = System.Text.RegularExpressions.Regex.Replace(vText, "\bro ", "RO ")
            vText = System.Text.RegularExpressions.Regex.Replace(vText, "\bRo ", "RO ")
            vText = vText.Replace("RO ", "RO ")

            oClsProd.ColumnNamesDic(lblColName.Text) = vText

            Dim TempColAl As New List(Of String)
            ' Titles are gathered in ColsList order, so the joined string matches that list
            ' position by position.
            For i As SByte = 0 To ColsList.Count - 1
                TempColAl.Add(oClsProd.ColumnNamesDic(ColsList(i)))
            Next i

            oClsProd.ColumnAliasString = String.Join(",", TempColAl.ToArray)

            lblColAlias.Text = vText

            ' After a rename only Continue remains, and it closes the form with OK.
            btnInsert.Enabled = False
            BtnMove.Enabled = False
            btnRemove.Enabled = False
            BtnInsertCol.Visible = True
            BtnInsertCol.Text = "Continue"
            BtnInsertCol.DialogResult = DialogResult.OK
            Me.DialogResult = DialogResult.OK

        End If

    End Sub

    Private Sub BtnInsertCol_Click(sender As Object, e As EventArgs) Handles BtnInsertCol.Click
        Me.Close()
    End Sub

End Class
