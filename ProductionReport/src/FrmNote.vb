''' <summary>
''' Edits the notes of one RO record in a dialog and writes them back to both the RO store and the
''' caller's DataRow. The constructor splits the stored note string on "|" into list items. Load
''' builds a header from optional date, time and user initials. Add, Edit, Delete and Cancel switch
''' between adding and editing through oNoteIdx. On Close, pending text is committed, then Save
''' joins the items and upserts the record.
''' </summary>
Public Class FrmNote
    ''' <summary>
    ''' Nothing means a new note is being typed; otherwise it holds the list index being edited.
    ''' BtnEdit sets it, and Add, Delete and Cancel clear it.
    ''' </summary>
    Dim oNoteIdx As Integer?
    Dim oRO As Long
    Dim oNoteStart As Short
    ''' <summary>
    ''' Built once in Load and put only in front of newly added notes, never in front of edited
    ''' ones.
    ''' </summary>
    Dim oHead As String = String.Empty
    Dim dr As DataRow
    Dim oROData As ClsRO.ROData
    Public Sub New(dr As DataRow)
        'Passing DataRow to update ListView Subitem; generic for others if needed
        InitializeComponent()

        Me.dr = dr
        oRO = dr("RO Number")

        ' An RO missing from the dictionary gets a fresh ROData holding only its number, so Save
        ' can still upsert it.
        If ClsRO.RODic.ContainsKey(oRO) Then
            oROData = ClsRO.RODic(oRO)
            lblTitle.Text &= " " & oROData.ROAlias
            If Not String.IsNullOrEmpty(oROData.Note) Then LbxNotes.Items.AddRange(oROData.Note.Split("|"c))
        Else
            oROData = New ClsRO.ROData With {.RO = oRO}
        End If

    End Sub

    Private Sub FrmNote_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The header starts with a line break only if the text box already holds text when the
        ' form loads.
        oHead &= IIf(tbxNote.Text.Length = 0, "", vbNewLine)

        ' Parts are added in order (date, then time, then initials), each followed by a space.
        If oClsProd.StampNotes Then oHead &= Now.ToString("MM/dd") & " "
        If oClsProd.IncludeTime Then oHead &= Now.ToString("h:mm") & " "

        oHead &= IIf(oClsUser.Initials = Nothing, "", oClsUser.Initials & " ")

    End Sub

    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        If oNoteIdx Is Nothing Then
            LbxNotes.Items.Add(oHead & FormatSentence(tbxNote.Text, Nothing, False))
            tbxNote.Text = String.Empty
        Else
            ' An edited note replaces the item exactly as typed, with no header and no
            ' FormatSentence.
            LbxNotes.Items(oNoteIdx) = tbxNote.Text
            tbxNote.Text = String.Empty
            LbxNotes.ClearSelected()
            oNoteIdx = Nothing
            BtnAdd.Text = "Add new"
        End If
        ' Add stays hidden until the next key press in the text box shows it again.
        BtnAdd.Visible = False
        btnCancel.Visible = False
    End Sub

    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' The Edit button is visible only when exactly one item is selected, so this index is a
        ' real item.
        oNoteIdx = LbxNotes.SelectedIndex
        tbxNote.Text = LbxNotes.SelectedItem
        BtnAdd.Visible = True
        BtnAdd.Text = "Save edited note"
        btnEdit.Visible = False
        btnDelete.Visible = False
        btnCancel.Visible = True
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        LbxNotes.Items.RemoveAt(LbxNotes.SelectedIndex)
        LbxNotes.ClearSelected()
        tbxNote.Text = String.Empty
        BtnAdd.Visible = False
        oNoteIdx = Nothing
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        tbxNote.Text = String.Empty
        BtnAdd.Text = "Add new"
        btnCancel.Visible = False
        BtnAdd.Visible = False
        LbxNotes.ClearSelected()
        oNoteIdx = Nothing
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        'User didn't hit [ADD!]; we'll do it for them
        If tbxNote.Text <> String.Empty Then If IsNumeric(oNoteIdx) Then LbxNotes.Items(oNoteIdx) = tbxNote.Text Else LbxNotes.Items.Add(oHead & FormatSentence(tbxNote.Text, Nothing, False))
        ' Text left in the box was committed above, so Save includes it, and Save runs even when
        ' nothing changed.
        Save()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub TbxNote_KeyDown(sender As Object, e As KeyEventArgs) Handles tbxNote.KeyDown
        BtnAdd.Visible = True
    End Sub

    Private Sub LbxNotes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LbxNotes.SelectedIndexChanged
        ' Edit, Delete and Cancel are offered only for a single selection.
        btnEdit.Visible = (LbxNotes.SelectedItems.Count = 1)
        btnDelete.Visible = (LbxNotes.SelectedItems.Count = 1)
        btnCancel.Visible = (LbxNotes.SelectedItems.Count = 1)
    End Sub

    Private Sub Save()

        'All notes were probably deleted; mark it as such here for DB update
        If LbxNotes.Items.Count = 0 Then
            oROData.Note = Nothing
            dr("Notes") = Nothing
        Else
            ' The DataRow gets line breaks for display, while ROData keeps "|" so the constructor
            ' can split it again. For example, items "a" and "b" become "a|b".
            Dim oNote As String = String.Join("|", LbxNotes.Items.Cast(Of String))
            oROData.Note = oNote
            dr("Notes") = oNote.Replace("|", vbNewLine)
        End If

        'This goes back to DB;  We're done with notes and has been serialized accordingly; Update and save ROData
        ClsRO.UpsertROData(oROData)

    End Sub
End Class
