<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddRemCol
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblColName = New System.Windows.Forms.Label()
        Me.lblColAlias = New System.Windows.Forms.Label()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.BtnRenameAlias = New System.Windows.Forms.Button()
        Me.lvwColumns = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.BtnInsertCol = New System.Windows.Forms.Button()
        Me.BtnMove = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 3)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(646, 34)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Add/Remove/Rename Column"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnInsert, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblColName, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblColAlias, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRemove, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnRenameAlias, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lvwColumns, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnInsertCol, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnMove, 1, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(690, 337)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'btnInsert
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnInsert, 3)
        Me.btnInsert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnInsert.Location = New System.Drawing.Point(23, 203)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(642, 30)
        Me.btnInsert.TabIndex = 6
        Me.btnInsert.Text = "Insert a column"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 93)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(214, 34)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Column Displayed Text"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 57)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 34)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Column Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblColName
        '
        Me.lblColName.AutoSize = True
        Me.lblColName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblColName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColName.ForeColor = System.Drawing.Color.Blue
        Me.lblColName.Location = New System.Drawing.Point(237, 57)
        Me.lblColName.Margin = New System.Windows.Forms.Padding(1)
        Me.lblColName.Name = "lblColName"
        Me.lblColName.Size = New System.Drawing.Size(214, 34)
        Me.lblColName.TabIndex = 3
        Me.lblColName.Text = "Column Name"
        Me.lblColName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblColAlias
        '
        Me.lblColAlias.AutoSize = True
        Me.lblColAlias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblColAlias.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColAlias.ForeColor = System.Drawing.Color.Blue
        Me.lblColAlias.Location = New System.Drawing.Point(237, 93)
        Me.lblColAlias.Margin = New System.Windows.Forms.Padding(1)
        Me.lblColAlias.Name = "lblColAlias"
        Me.lblColAlias.Size = New System.Drawing.Size(214, 34)
        Me.lblColAlias.TabIndex = 4
        Me.lblColAlias.Text = "Display Text"
        Me.lblColAlias.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRemove
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnRemove, 3)
        Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemove.Location = New System.Drawing.Point(23, 131)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(642, 30)
        Me.btnRemove.TabIndex = 5
        Me.btnRemove.Text = "Remove this column from this report"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'BtnRenameAlias
        '
        Me.BtnRenameAlias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnRenameAlias.Location = New System.Drawing.Point(455, 95)
        Me.BtnRenameAlias.Name = "BtnRenameAlias"
        Me.BtnRenameAlias.Size = New System.Drawing.Size(210, 30)
        Me.BtnRenameAlias.TabIndex = 7
        Me.BtnRenameAlias.Text = "Edit column header text (alias)"
        Me.BtnRenameAlias.UseVisualStyleBackColor = True
        '
        'lvwColumns
        '
        Me.lvwColumns.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.TableLayoutPanel1.SetColumnSpan(Me.lvwColumns, 3)
        Me.lvwColumns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwColumns.FullRowSelect = True
        Me.lvwColumns.HideSelection = False
        Me.lvwColumns.Location = New System.Drawing.Point(140, 239)
        Me.lvwColumns.Margin = New System.Windows.Forms.Padding(120, 3, 120, 3)
        Me.lvwColumns.MultiSelect = False
        Me.lvwColumns.Name = "lvwColumns"
        Me.lvwColumns.Size = New System.Drawing.Size(408, 29)
        Me.lvwColumns.TabIndex = 8
        Me.lvwColumns.UseCompatibleStateImageBehavior = False
        Me.lvwColumns.View = System.Windows.Forms.View.Details
        Me.lvwColumns.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Column Name"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Column Alias"
        Me.ColumnHeader2.Width = 200
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancel.Location = New System.Drawing.Point(23, 284)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(210, 30)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'BtnInsertCol
        '
        Me.BtnInsertCol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnInsertCol.Location = New System.Drawing.Point(455, 284)
        Me.BtnInsertCol.Name = "BtnInsertCol"
        Me.BtnInsertCol.Size = New System.Drawing.Size(210, 30)
        Me.BtnInsertCol.TabIndex = 10
        Me.BtnInsertCol.Text = "Insert selected column"
        Me.BtnInsertCol.UseVisualStyleBackColor = True
        Me.BtnInsertCol.Visible = False
        '
        'BtnMove
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.BtnMove, 3)
        Me.BtnMove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnMove.Location = New System.Drawing.Point(23, 167)
        Me.BtnMove.Name = "BtnMove"
        Me.BtnMove.Size = New System.Drawing.Size(642, 30)
        Me.BtnMove.TabIndex = 7
        Me.BtnMove.Text = "Move selected column in front of..."
        Me.BtnMove.UseVisualStyleBackColor = True
        '
        'FrmAddRemCol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 337)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddRemCol"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Column Editor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnInsert As Button
    Friend WithEvents lblColName As Label
    Friend WithEvents lblColAlias As Label
    Friend WithEvents btnRemove As Button
    Friend WithEvents BtnRenameAlias As Button
    Friend WithEvents lvwColumns As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents btnCancel As Button
    Friend WithEvents BtnInsertCol As Button
    Friend WithEvents BtnMove As Button
End Class
