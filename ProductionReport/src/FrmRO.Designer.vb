<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmRO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TlpRO = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblRO = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbxSublet = New System.Windows.Forms.ListBox()
        Me.TbxNote = New System.Windows.Forms.TextBox()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tlpForm = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.LlbAllData = New System.Windows.Forms.LinkLabel()
        Me.BtnImage = New System.Windows.Forms.Button()
        Me.BtnEditSublet = New System.Windows.Forms.Button()
        Me.lvwDone = New System.Windows.Forms.ListView()
        Me.DateStamp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CompItem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbxNotes = New System.Windows.Forms.ListBox()
        Me.chkRental = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TlpRO.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tlpForm.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpRO
        '
        Me.TlpRO.ColumnCount = 3
        Me.tlpForm.SetColumnSpan(Me.TlpRO, 3)
        Me.TlpRO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 138.0!))
        Me.TlpRO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpRO.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpRO.Controls.Add(Me.Label1, 0, 0)
        Me.TlpRO.Controls.Add(Me.PictureBox1, 2, 0)
        Me.TlpRO.Controls.Add(Me.lblRO, 1, 0)
        Me.TlpRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpRO.Location = New System.Drawing.Point(0, 0)
        Me.TlpRO.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpRO.Name = "TlpRO"
        Me.TlpRO.RowCount = 1
        Me.TlpRO.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TlpRO.Size = New System.Drawing.Size(818, 38)
        Me.TlpRO.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 1)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 38)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "RO #"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(481, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(334, 34)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'lblRO
        '
        Me.lblRO.AutoSize = True
        Me.lblRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRO.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRO.ForeColor = System.Drawing.Color.Blue
        Me.lblRO.Location = New System.Drawing.Point(139, 1)
        Me.lblRO.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRO.Name = "lblRO"
        Me.lblRO.Size = New System.Drawing.Size(338, 38)
        Me.lblRO.TabIndex = 2
        Me.lblRO.Text = "Label3"
        Me.lblRO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNote.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(310, 39)
        Me.lblNote.Margin = New System.Windows.Forms.Padding(1)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(198, 34)
        Me.lblNote.TabIndex = 1
        Me.lblNote.Text = "Note"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnNext
        '
        Me.BtnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnNext.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNext.Location = New System.Drawing.Point(555, 419)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(260, 37)
        Me.BtnNext.TabIndex = 1
        Me.BtnNext.Text = "Next"
        Me.BtnNext.UseVisualStyleBackColor = True
        Me.BtnNext.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(303, 40)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Sublet"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbxSublet
        '
        Me.lbxSublet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbxSublet.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxSublet.FormattingEnabled = True
        Me.lbxSublet.ItemHeight = 15
        Me.lbxSublet.Location = New System.Drawing.Point(3, 207)
        Me.lbxSublet.Name = "lbxSublet"
        Me.tlpForm.SetRowSpan(Me.lbxSublet, 5)
        Me.lbxSublet.Size = New System.Drawing.Size(303, 196)
        Me.lbxSublet.TabIndex = 3
        '
        'TbxNote
        '
        Me.tlpForm.SetColumnSpan(Me.TbxNote, 3)
        Me.TbxNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbxNote.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxNote.Location = New System.Drawing.Point(0, 406)
        Me.TbxNote.Margin = New System.Windows.Forms.Padding(0)
        Me.TbxNote.Multiline = True
        Me.TbxNote.Name = "TbxNote"
        Me.TbxNote.Size = New System.Drawing.Size(818, 10)
        Me.TbxNote.TabIndex = 4
        Me.TbxNote.Text = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx" &
    "xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        '
        'BtnBack
        '
        Me.BtnBack.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBack.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBack.Location = New System.Drawing.Point(3, 419)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(259, 37)
        Me.BtnBack.TabIndex = 5
        Me.BtnBack.Text = "Back"
        Me.BtnBack.UseVisualStyleBackColor = True
        Me.BtnBack.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(512, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(303, 40)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Completed Sublet"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.Location = New System.Drawing.Point(312, 419)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(194, 37)
        Me.BtnClose.TabIndex = 8
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.tlpForm)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(818, 459)
        Me.Panel1.TabIndex = 9
        '
        'tlpForm
        '
        Me.tlpForm.ColumnCount = 3
        Me.tlpForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpForm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpForm.Controls.Add(Me.BtnClear, 0, 1)
        Me.tlpForm.Controls.Add(Me.TlpRO, 0, 0)
        Me.tlpForm.Controls.Add(Me.LlbAllData, 1, 5)
        Me.tlpForm.Controls.Add(Me.BtnBack, 0, 10)
        Me.tlpForm.Controls.Add(Me.BtnClose, 1, 10)
        Me.tlpForm.Controls.Add(Me.BtnImage, 1, 6)
        Me.tlpForm.Controls.Add(Me.lblNote, 1, 1)
        Me.tlpForm.Controls.Add(Me.BtnNext, 2, 10)
        Me.tlpForm.Controls.Add(Me.BtnEditSublet, 1, 4)
        Me.tlpForm.Controls.Add(Me.lvwDone, 2, 4)
        Me.tlpForm.Controls.Add(Me.Label3, 0, 3)
        Me.tlpForm.Controls.Add(Me.Label4, 2, 3)
        Me.tlpForm.Controls.Add(Me.lbxSublet, 0, 4)
        Me.tlpForm.Controls.Add(Me.Button1, 2, 1)
        Me.tlpForm.Controls.Add(Me.TbxNote, 0, 9)
        Me.tlpForm.Controls.Add(Me.lbxNotes, 0, 2)
        Me.tlpForm.Controls.Add(Me.chkRental, 1, 8)
        Me.tlpForm.Controls.Add(Me.Panel2, 1, 3)
        Me.tlpForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpForm.Location = New System.Drawing.Point(0, 0)
        Me.tlpForm.Name = "tlpForm"
        Me.tlpForm.RowCount = 11
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tlpForm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.tlpForm.Size = New System.Drawing.Size(818, 459)
        Me.tlpForm.TabIndex = 17
        '
        'BtnClear
        '
        Me.BtnClear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnClear.Location = New System.Drawing.Point(1, 39)
        Me.BtnClear.Margin = New System.Windows.Forms.Padding(1)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(307, 34)
        Me.BtnClear.TabIndex = 12
        Me.BtnClear.Text = "Clear note"
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'LlbAllData
        '
        Me.LlbAllData.AutoSize = True
        Me.LlbAllData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LlbAllData.Location = New System.Drawing.Point(312, 240)
        Me.LlbAllData.Name = "LlbAllData"
        Me.LlbAllData.Size = New System.Drawing.Size(194, 36)
        Me.LlbAllData.TabIndex = 16
        Me.LlbAllData.TabStop = True
        Me.LlbAllData.Text = "View all row data"
        Me.LlbAllData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnImage
        '
        Me.BtnImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnImage.Location = New System.Drawing.Point(312, 279)
        Me.BtnImage.Name = "BtnImage"
        Me.BtnImage.Size = New System.Drawing.Size(194, 34)
        Me.BtnImage.TabIndex = 13
        Me.BtnImage.Text = "Take image"
        Me.BtnImage.UseVisualStyleBackColor = True
        '
        'BtnEditSublet
        '
        Me.BtnEditSublet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnEditSublet.Location = New System.Drawing.Point(312, 207)
        Me.BtnEditSublet.Name = "BtnEditSublet"
        Me.BtnEditSublet.Size = New System.Drawing.Size(194, 30)
        Me.BtnEditSublet.TabIndex = 9
        Me.BtnEditSublet.Text = "Edit Sublet"
        Me.BtnEditSublet.UseVisualStyleBackColor = True
        '
        'lvwDone
        '
        Me.lvwDone.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DateStamp, Me.CompItem})
        Me.lvwDone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwDone.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwDone.FullRowSelect = True
        Me.lvwDone.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwDone.HideSelection = False
        Me.lvwDone.Location = New System.Drawing.Point(512, 207)
        Me.lvwDone.MultiSelect = False
        Me.lvwDone.Name = "lvwDone"
        Me.tlpForm.SetRowSpan(Me.lvwDone, 5)
        Me.lvwDone.Size = New System.Drawing.Size(303, 196)
        Me.lvwDone.TabIndex = 10
        Me.lvwDone.UseCompatibleStateImageBehavior = False
        Me.lvwDone.View = System.Windows.Forms.View.Details
        '
        'DateStamp
        '
        Me.DateStamp.Text = "Date Completed"
        Me.DateStamp.Width = 101
        '
        'CompItem
        '
        Me.CompItem.Text = "Sublet Item"
        Me.CompItem.Width = 261
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = My.Resources.Resources.microphone
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Location = New System.Drawing.Point(512, 49)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 22)
        Me.Button1.TabIndex = 15
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'lbxNotes
        '
        Me.tlpForm.SetColumnSpan(Me.lbxNotes, 3)
        Me.lbxNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbxNotes.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxNotes.FormattingEnabled = True
        Me.lbxNotes.ItemHeight = 15
        Me.lbxNotes.Location = New System.Drawing.Point(3, 77)
        Me.lbxNotes.Name = "lbxNotes"
        Me.lbxNotes.Size = New System.Drawing.Size(812, 84)
        Me.lbxNotes.TabIndex = 17
        '
        'chkRental
        '
        Me.chkRental.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkRental.AutoSize = True
        Me.chkRental.Enabled = False
        Me.chkRental.Location = New System.Drawing.Point(372, 386)
        Me.chkRental.Name = "chkRental"
        Me.chkRental.Size = New System.Drawing.Size(74, 17)
        Me.chkRental.TabIndex = 11
        Me.chkRental.Text = "Rental car"
        Me.chkRental.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnCancel)
        Me.Panel2.Controls.Add(Me.btnDel)
        Me.Panel2.Controls.Add(Me.btnEdit)
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Location = New System.Drawing.Point(309, 164)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 40)
        Me.Panel2.TabIndex = 18
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(149, 2)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(48, 37)
        Me.btnDel.TabIndex = 2
        Me.btnDel.Text = "Delete" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note"
        Me.btnDel.UseVisualStyleBackColor = True
        Me.btnDel.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(79, 2)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(48, 37)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "Edit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note"
        Me.btnEdit.UseVisualStyleBackColor = True
        Me.btnEdit.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(3, 2)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(48, 37)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(54, 3)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(27, 37)
        Me.BtnCancel.TabIndex = 10
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        Me.BtnCancel.Visible = False
        '
        'FrmRO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SlateBlue
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(834, 475)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmRO"
        Me.Padding = New System.Windows.Forms.Padding(8)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmRO"
        Me.TlpRO.ResumeLayout(False)
        Me.TlpRO.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.tlpForm.ResumeLayout(False)
        Me.tlpForm.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TlpRO As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents lblNote As Label
    Friend WithEvents lblRO As Label
    Friend WithEvents BtnNext As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents lbxSublet As ListBox
    Friend WithEvents TbxNote As TextBox
    Friend WithEvents BtnBack As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents BtnClose As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnEditSublet As Button
    Friend WithEvents lvwDone As ListView
    Friend WithEvents DateStamp As ColumnHeader
    Friend WithEvents CompItem As ColumnHeader
    Friend WithEvents chkRental As CheckBox
    Friend WithEvents BtnClear As Button
    Friend WithEvents BtnImage As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button1 As Button
    Friend WithEvents LlbAllData As LinkLabel
    Friend WithEvents tlpForm As TableLayoutPanel
    Friend WithEvents lbxNotes As ListBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnDel As Button
    Friend WithEvents btnEdit As Button
    Friend WithEvents btnAdd As Button
    Friend WithEvents BtnCancel As Button
End Class
