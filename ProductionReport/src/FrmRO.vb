''' <summary>
''' Shows one repair order and edits its notes in place. Note changes are written to both
''' ClsRO.RODic and oDt, and saved to ROData.
''' </summary>
Public Class FrmRO
    ''' <summary>
    ''' Shared font for the field-name labels built in PaintForm and for measuring the note box text
    ''' in the constructor.
    ''' </summary>
    Private oFont As New Font("Calibri", 12)
    ''' <summary>
    ''' Position of the shown repair order's row in oDt, found from the RO number by
    ''' GetDTIndexFromRO; SaveNotes writes the joined notes to this row.
    ''' </summary>
    Private oDTIndex As Short
    ''' <summary>
    ''' oIndex holds a position in dv when the form browses the view and stays Nothing when opened
    ''' for one RO; oRO is the RO number used as the key into ClsRO.RODic and ROData.
    ''' </summary>
    Private oIndex As Object, oDTRow, oDVRow As DataRow, oRO As Object
    ''' <summary>
    ''' Index in lbxNotes of the note being edited, captured when editing starts so the save
    ''' replaces that same item even if the selection changes.
    ''' </summary>
    Private oNoteStart As Short
    ''' <summary>
    ''' Single overlay text box reused for both adding and editing notes; it is placed inside
    ''' lbxNotes when shown.
    ''' </summary>
    Private oTbx As New TextBox
    ''' <summary>
    ''' Scrolling container for the Repair Plan Comments row, so long comment text scrolls instead
    ''' of stretching the layout.
    ''' </summary>
    Private oPanel As New Panel With {.Height = 150,
                                    .AutoScroll = True,
                                    .Dock = DockStyle.Fill,
                                    .BorderStyle = BorderStyle.FixedSingle}
    ''' <summary>
    ''' Receives the Repair Plan Comments text inside oPanel; AutoSize lets it grow up to its
    ''' maximum size so the panel can scroll.
    ''' </summary>
    Private panelLabel As New Label With {.AutoEllipsis = True,
                                    .AutoSize = True,
                                    .Font = New Font("Calibri", 12),
                                    .ForeColor = Color.Blue,
                                    .MaximumSize = New Size(599, 300),
                                    .Size = New Size(599, 300),
                                    .Dock = DockStyle.Top}
    ''' <summary>
    ''' Length of the prefix placed in oTbx before the user types; the add path formats only the
    ''' text after this point, and an edit sets it to the whole note length.
    ''' </summary>
    Private oLen As Byte = 0

    ''' <summary>
    ''' Opened either with a dv position in oIndx, which enables Back/Next browsing, or with an RO
    ''' number in oSentRO; a numeric oIndx wins and oSentRO is then ignored.
    ''' </summary>
    Public Sub New(Optional oSentRO As Object = Nothing, Optional oIndx As Object = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If IsNumeric(oIndx) Then
            oIndex = oIndx
            ' Back is offered only past the first view row and Next only before the last, so for
            ' dv.Count = 5 and oIndx = 4 Back shows and Next stays hidden.
            If oIndx > 0 Then BtnBack.Visible = True
            If oIndx < dv.Count - 1 Then BtnNext.Visible = True
        Else
            If IsNumeric(oSentRO) Then oRO = oSentRO
        End If

        'set size of form
        Dim g As Drawing.Graphics = System.Drawing.Graphics.FromHwnd(IntPtr.Zero)
        ' The form width comes from the measured width of the note box's current text in the 12pt
        ' font, plus 20 pixels.
        Dim fz As SizeF = g.MeasureString(TbxNote.Text, oFont)
        g.Dispose()
        Me.Width = fz.Width + 20
        ' Height keeps a fixed ratio to width, so a width of 600 gives about 365; PaintForm then
        ' adds the height of each data row.
        Me.Height = Me.Width * 0.609
        Me.MaximumSize = My.Computer.Screen.WorkingArea.Size

        lblNote.Text = String.Empty

        BtnCancel.Size = New System.Drawing.Size(48, 37)
        BtnCancel.Left = 3

        ' Rows are built once here and LoadRO only fills them, so LoadRO's walk over ColList must
        ' step through rows in the same order they were added.
        PaintForm()
    End Sub

    ''' <summary>
    ''' Builds one layout row per column in ActiveReport.ColList, a name label in column 0 and a
    ''' blue value label in column 1, growing the table, the outer layout's first row and the form
    ''' by each row's height.
    ''' </summary>
    Private Sub PaintForm()
        ' The loop starts at index 1, so the first ColList entry gets no row here.
        For i As Short = 1 To ActiveReport.ColList.Count - 1
            Select Case ActiveReport.ColList.Item(i)
                ' Sublet and Notes get no row because their data is shown in lbxSublet and
                ' lbxNotes.
                Case "Sublet", "Notes"
                    'special cases - do not do anything because they're handled separately - no normal row
                Case "Repair Plan Comments"
                    'special case - row with a scrolling panel
                    With TlpRO
                        .RowCount += 1
                        ' Repair Plan Comments gets a taller row whose value cell is the scrolling
                        ' oPanel, spread over columns 1 and 2.
                        .RowStyles.Add(New RowStyle(SizeType.Absolute, 130))
                        Dim r As New Label With {.Font = oFont,
                            .Margin = New Padding(1),
                            .Text = oClsProd.ColumnNamesDic.Item(ActiveReport.ColList.Item(i)),
                            .Dock = DockStyle.Fill}
                        .Controls.Add(r, 0, .RowCount - 1)

                        .Controls.Add(oPanel, 1, .RowCount - 1)
                        oPanel.Controls.Add(panelLabel)
                        Dim c As Control = .GetControlFromPosition(1, .RowCount - 1)
                        .SetColumnSpan(c, 2)

                        ' The row is then fixed at 123 pixels and the table and outer row grow by
                        ' that much, while the form grows by 143.
                        .RowStyles(.RowCount - 1).Height = 123
                        tlpForm.RowStyles(0).Height += 123
                        .Height += 123
                        Me.Height += 143
                    End With
                Case Else
                    With TlpRO
                        .RowCount += 1
                        .RowStyles.Add(New RowStyle(SizeType.Absolute, 22))
                        Dim l As New Label With {.Font = oFont,
                            .Margin = New Padding(1),
                            .Text = oClsProd.ColumnNamesDic.Item(ActiveReport.ColList.Item(i)),
                            .Dock = DockStyle.Fill}
                        .Controls.Add(l, 0, .RowCount - 1)

                        Dim z As New Label With {.Font = oFont,
                            .Text = String.Empty,
                            .ForeColor = Color.Blue,
                            .Dock = DockStyle.Fill}
                        .Controls.Add(z, 1, .RowCount - 1)

                        ' The control at column 2, row 0 has its row span reset to the current row
                        ' count after every ordinary row, so it runs down beside all rows added so
                        ' far.
                        Dim r As Control = .GetControlFromPosition(2, 0)
                        .SetRowSpan(r, .RowCount)

                        .RowStyles(.RowCount - 1).Height = 22
                        tlpForm.RowStyles(0).Height += 22
                        .Height += 22
                        Me.Height += 22
                    End With
            End Select
        Next
        'final row
        With TlpRO
            .RowCount += 1
            .RowStyles.Add(New RowStyle(SizeType.Absolute, Me.Height = 22))
            ' A 10 pixel spacer closes the table below the last data row.
            .RowStyles(.RowCount - 1).Height = 10
            TlpRO.Height += 10
        End With

        ' Widens the picture box to 320 while keeping its right edge in place, so a box 200 wide
        ' at X 500 moves to X 380, and sets it 60 pixels from the top.
        PictureBox1.Location = New Point(PictureBox1.Location.X - (320 - PictureBox1.Width), 60)
        PictureBox1.Size = New Size(320, 230)

        lblNote.Text = oClsProd.ColumnNamesDic.Item("Notes")
    End Sub

    Private Sub FrmRO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filling happens on Load, after the constructor has built every row.
        LoadRO()
    End Sub

    Private Sub FrmRO_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TbxNote.Focus()
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        ' Clearing oRO lets LoadRO take the RO number from the new dv position.
        oRO = Nothing
        oIndex += 1
        LoadRO()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        oRO = Nothing
        oIndex -= 1
        LoadRO()
    End Sub

    ''' <summary>
    ''' Fills the form for the current RO: lists from ClsRO.RODic, the picture from ROData, and each
    ''' value label from the oDt row, walking ColList with oIdx as the layout row index.
    ''' </summary>
    Private Sub LoadRO()
        Dim oIdx As Byte = 0 'index for the layout control lables
        Dim i As Short

        lbxSublet.Items.Clear()
        lvwDone.Items.Clear()
        lbxNotes.Items.Clear()

        TbxNote.Clear()
        'get the RO from the DataView index, then the DataTable index from the RO
        If IsNumeric(oIndex) Then
            oRO = dv.Item(oIndex).Item("RO Number")
            BtnBack.Visible = oIndex > 0
            BtnNext.Visible = oIndex < dv.Count - 1
            oDVRow = dv.Item(oIndex).Row
        End If
        ' oDTRow always comes from oDt rather than the view row, so writes through it land in the
        ' table.
        oDTIndex = GetDTIndexFromRO(oRO)
        oDTRow = oDt.Rows(oDTIndex)

        If ClsRO.RODic.ContainsKey(oRO) Then
            With ClsRO.RODic(oRO)
                'note
                lbxNotes.Items.Clear()
                ' Notes are stored as one string with items joined by |, so "a|b" gives two list
                ' items; SaveNotes writes them back in the same form.
                If Not String.IsNullOrEmpty(.Note) Then lbxNotes.Items.AddRange(.Note.Split("|"))
                'sublet
                If Not IsNothing(.SubString) Then lbxSublet.Items.AddRange(.SubString.Split(","))

                'completed sublets
                If Not String.IsNullOrEmpty(.Complete) Then
                    Dim args As New List(Of String)
                    args.AddRange(.Complete.Split(","))
                    For i = 0 To args.Count - 1
                        Dim li As New ListViewItem(args(i).Split("\")(0))
                        li.SubItems.Add(args(i).Split("\")(1))
                        lvwDone.Items.Add(li)
                    Next
                End If
            End With
            ' Only ROs with an RODic entry look up a stored image; others get an empty picture
            ' box.
            LoadImage()
        Else
            ClearImage()
        End If
        'now the row layout
        For i = 0 To ActiveReport.ColList.Count - 1
            Select Case ActiveReport.ColList.Item(i)
                ' Codes has a row built in PaintForm, so oIdx still advances for it, while Sublet
                ' and Notes have none to step past.
                Case "Sublet", "Notes", "Codes"
                    'special cases - handled separately - Codes still has a layout row to step past
                    If ActiveReport.ColList.Item(i) = "Codes" Then oIdx += 1
                Case "Created Date", "Scheduled Out", "Repairs Completed"
                    If IsDate(oDTRow(ActiveReport.ColList.Item(i))) Then
                        ' Dates show as month/day with a short weekday name; a non-date value
                        ' blanks the cell.
                        TlpRO.GetControlFromPosition(1, oIdx).Text = CDate(oDTRow(ActiveReport.ColList.Item(i))).ToString("M/d (ddd)")
                    Else
                        TlpRO.GetControlFromPosition(1, oIdx).Text = String.Empty
                    End If
                    oIdx += 1
                Case "Parts Received %", "Labor Assigned %"
                    If IsNumeric(oDTRow(ActiveReport.ColList.Item(i))) Then
                        ' Percentages are stored as fractions, so 0.756 shows as 76%.
                        TlpRO.GetControlFromPosition(1, oIdx).Text = FormatNumber(oDTRow(ActiveReport.ColList.Item(i)) * 100, 0) & "%"
                    Else
                        TlpRO.GetControlFromPosition(1, oIdx).Text = String.Empty
                    End If
                    oIdx += 1
                Case "Sales $", "Estimate $"
                    If IsNumeric(oDTRow(ActiveReport.ColList.Item(i))) Then
                        ' Money shows as currency with no decimal places.
                        TlpRO.GetControlFromPosition(1, oIdx).Text = FormatCurrency(oDTRow(ActiveReport.ColList.Item(i)), 0)
                    Else
                        TlpRO.GetControlFromPosition(1, oIdx).Text = String.Empty
                    End If
                    oIdx += 1
                Case "License Plate Number"
                    TlpRO.GetControlFromPosition(1, oIdx).Text = ValueOrNothing(oDTRow(ActiveReport.ColList.Item(i))).toupper
                    oIdx += 1
                Case "Repair Plan Comments"
                    ' The comments text goes into panelLabel because this row's value cell is
                    ' oPanel rather than a label.
                    panelLabel.Text = ValueOrNothing(oDTRow(ActiveReport.ColList.Item(i)))
                    oIdx += 1
                Case Else
                    TlpRO.GetControlFromPosition(1, oIdx).Text = ValueOrNothing(oDTRow(ActiveReport.ColList.Item(i)))
                    oIdx += 1
            End Select
        Next

        ' Rental is read as a number; a non-numeric value leaves the box unchecked.
        If IsNumeric(oDTRow("Rental")) Then
            chkRental.Checked = CBool(oDTRow("Rental"))
        Else
            chkRental.Checked = False
        End If
        TbxNote.Focus()
    End Sub

    Private Sub LoadImage()
        ' Fetches the stored image bytes for this shop and RO number.
        ret = Common.Data.GetSingleArray("SELECT Image FROM ROData WHERE ShopID = " & oClsShop.ID & " AND RO = " & CLng(oRO))
        If ret.IsNothing Then ClearImage() : Exit Sub
        Using ms = New IO.MemoryStream()
            ms.Write(ret.Img, 0, ret.Img.Length)
            ms.Position = 0
            ' The bitmap is copied while the stream is still open, because a Bitmap read from a
            ' stream needs that stream kept alive and the copy does not.
            Using src As New Bitmap(ms)
                Dim bmp As New Bitmap(src)
                ' The old image is disposed only once the new one is ready.
                ClearImage()
                PictureBox1.Image = bmp
            End Using
        End Using
    End Sub

    Private Sub ClearImage()
        ' Detaching before disposing keeps the picture box from ever holding a disposed image.
        Dim old As Image = PictureBox1.Image
        PictureBox1.Image = Nothing
        If old IsNot Nothing Then old.Dispose()
    End Sub

    Private Sub BtnEditSublet_Click(sender As Object, e As EventArgs) Handles BtnEditSublet.Click
        ' Finds the oDt row by RO number; oRO goes into the filter unquoted, so it is compared as
        ' a number.
        Dim foundRows() As DataRow = oDt.Select(String.Format("[{0}] = {1}", "RO Number", oRO))
        Dim oRow As DataRow = foundRows(0)
        ' Only an OK result from the sublet dialog goes on to refresh the lists from RODic.
        Using o As New FrmSubletMgr(oRow)
            If o.ShowDialog = DialogResult.OK Then
            Else
                Exit Sub
            End If
        End Using

        ' Lists are rebuilt in the same format LoadRO uses.
        With ClsRO.RODic(oRO)
            'sublet
            lbxSublet.Items.Clear()
            If Not IsNothing(.SubString) Then
                lbxSublet.Items.AddRange(.SubString.Split(","))
            End If

            'completed sublets
            lvwDone.Items.Clear()
            If Not String.IsNullOrEmpty(.Complete) Then
                Dim args As New List(Of String)
                args.AddRange(.Complete.Split(","))
                For i As Short = 0 To args.Count - 1
                    Dim li As New ListViewItem(args(i).Split("\")(0))
                    li.SubItems.Add(args(i).Split("\")(1))
                    lvwDone.Items.Add(li)
                Next
            End If
        End With
    End Sub

    Private Sub BtnClear_Click(sender As Object, e As EventArgs) Handles BtnClear.Click
        TbxNote.Text = String.Empty
        lbxNotes.Items.Clear()
        ' Clears the note in RODic, the table row and ROData, and stamps the shop's update
        ' time.
        If ClsRO.RODic.ContainsKey(oRO) AndAlso ClsRO.RODic(oRO) IsNot Nothing Then 'exists, remove the note
            ClsRO.RODic(oRO).Note = Nothing
            oDTRow.Item("Notes") = Nothing
            ClsRO.UpsertROData(ClsRO.RODic(oRO))
            oClsShop.RODataUpdate = Now
        End If
    End Sub

    Private Sub BtnImage_Click(sender As Object, e As EventArgs) Handles BtnImage.Click
        ' After a capture returns OK, the picture is reloaded from ROData.
        Using Dlg As New FrmCaptureImage(oRO)
            If Dlg.ShowDialog = DialogResult.OK Then
                LoadImage()
            End If
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TbxNote.Focus()
    End Sub

    Private Sub LlbAllData_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LlbAllData.LinkClicked
        Using Dlg As New DlgRowData(oDTRow)
            Dlg.ShowDialog()
        End Using
    End Sub

    Private Sub FrmRO_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' The right (39) and left (37) arrow keys step through dv like Next and Back, but only
        ' while that button is visible.
        If e.KeyValue = 39 Then
            If BtnNext.Visible = True Then
                oIndex += 1
                LoadRO()
            End If
        ElseIf e.KeyValue = 37 Then
            If BtnBack.Visible = True Then
                oIndex -= 1
                LoadRO()
            End If
        End If
    End Sub

    Private Sub LbxNotes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbxNotes.SelectedIndexChanged
        ' One selected note offers edit, delete and cancel; with no selection, only add is
        ' offered.
        btnEdit.Visible = lbxNotes.SelectedItems.Count = 1
        btnDel.Visible = lbxNotes.SelectedItems.Count = 1
        btnAdd.Visible = lbxNotes.SelectedItems.Count = 0
        BtnCancel.Visible = lbxNotes.SelectedItems.Count = 1
        BtnCancel.Left = 3
    End Sub
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' The button caption holds the state: the first click opens oTbx with a prefix, the second
        ' saves.
        If btnAdd.Text = "Add" & vbNewLine & "Note" Then
            With oTbx
                .Multiline = True
                .Font = New Font("Calibri", 12)
                .BackColor = Color.Green
                .ForeColor = Color.White
                .Size = New Size(lbxNotes.Width, 60)
                .Location = New Point(0, 28)
                .BorderStyle = BorderStyle.FixedSingle

                ' The prefix is made of the date, the time and the user's initials, each only as
                ' the settings allow.
                If oClsProd.StampNotes Then .Text += Now().ToString("MM/dd") & " "
                If oClsProd.IncludeTime Then .Text += Now().ToString("h:mm") & " "
                .Text += IIf(oClsUser.Initials = Nothing, "", oClsUser.Initials & " ")

                lbxNotes.Controls.Add(oTbx)
                .Focus()
                ' oLen records where the prefix ends so the typed part can be told apart on save.
                oLen = .Text.Length
                .SelectionStart = oLen
                .Show()
                btnAdd.Text = "Save" & vbNewLine & "Note"

                BtnCancel.Visible = True
                BtnCancel.Left = 149
            End With
        Else
            ' A note is added only if something was typed after the prefix; the prefix is kept as
            ' is and only the rest goes through FormatSentence.
            If oTbx.Text.Length > oLen Then lbxNotes.Items.Add(oTbx.Text.Substring(0, oLen) & FormatSentence(oTbx.Text.Substring(oLen), Nothing, False))
            oLen = 0
            oTbx.Text = String.Empty
            oTbx.Hide()
            btnAdd.Text = "Add" & vbNewLine & "Note"
            ' Saving runs even when nothing was added.
            SaveNotes()
        End If
    End Sub
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        If btnEdit.Text = "Edit" & vbNewLine & "Note" Then
            With oTbx
                .Multiline = True
                .Font = New Font("Calibri", 12)
                .BackColor = Color.Green
                .ForeColor = Color.White
                .Size = New Size(lbxNotes.Width, 60)
                .Location = New Point(0, 28)
                .BorderStyle = BorderStyle.FixedSingle

                ' The selected note becomes the edit text, and oLen is its full length so the
                ' caret starts at the end.
                .Text = lbxNotes.SelectedItem
                oNoteStart = lbxNotes.SelectedIndex
                oLen = .Text.Length
                .SelectionStart = oLen
                lbxNotes.Controls.Add(oTbx)
                .Focus()
                .Show()
                btnEdit.Text = "Save" & vbNewLine & "Note"

                ' Delete is hidden while editing so the item at oNoteStart can't be removed before
                ' the save.
                btnDel.Visible = False
            End With
        Else
            ' This replaces the note that was selected when editing began.
            lbxNotes.Items(oNoteStart) = oTbx.Text
            oTbx.Text = String.Empty
            oTbx.Hide()
            btnEdit.Text = "Edit" & vbNewLine & "Note"
            lbxNotes.ClearSelected()
            BtnCancel.Visible = False
            SaveNotes()
        End If
    End Sub
    Private Sub BtnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        ' Relies on one item being selected, which the delete button's visibility rule ensures.
        lbxNotes.Items.RemoveAt(lbxNotes.SelectedIndex)
        lbxNotes.ClearSelected()
        SaveNotes()
    End Sub
    ''' <summary>
    ''' Writes the list back to RODic as |-joined text and to the oDt row with line breaks instead,
    ''' creating an RODic entry for the first note; an empty list clears both.
    ''' </summary>
    Private Sub SaveNotes()
        If lbxNotes.Items.Count = 0 Then 'no notes
            If ClsRO.RODic.ContainsKey(oRO) = True Then
                ClsRO.RODic(oRO).Note = Nothing
                oDTRow.Item("Notes") = Nothing
            End If
        Else
            If ClsRO.RODic.ContainsKey(oRO) = False Then
                ClsRO.RODic.Add(oRO, New ClsRO.ROData With {.RO = oRO})
            End If
            Dim oNotes As String = String.Join("|", lbxNotes.Items.Cast(Of String))
            ClsRO.RODic(oRO).Note = oNotes
            ' This is the same row as oDTRow, reached through oDTIndex.
            oDt.Rows(oDTIndex).Item("Notes") = oNotes.Replace("|", vbNewLine)
        End If
        ' Saved to ROData as FrmNote saves its notes.
        If ClsRO.RODic.ContainsKey(oRO) Then ClsRO.UpsertROData(ClsRO.RODic(oRO))
        ' The shop's update time is stamped even when there was no entry to save.
        oClsShop.RODataUpdate = Now
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' Cancel drops any typed text without saving and resets both button captions.
        lbxNotes.ClearSelected()
        oTbx.Visible = False
        oTbx.Text = String.Empty
        btnEdit.Text = "Edit" & vbNewLine & "Note"
        BtnCancel.Visible = False
        btnAdd.Text = "Add" & vbNewLine & "Note"
    End Sub

End Class
