<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddRO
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
        Me.lblDisplayed = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.tbxNew = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblImpRO = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblActual = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tbxAdd = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnRevert = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 3)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(465, 35)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Add/Edit RO Number"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblDisplayed, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSave, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.tbxNew, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblImpRO, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblActual, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.tbxAdd, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAdd, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRevert, 1, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(543, 322)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lblDisplayed
        '
        Me.lblDisplayed.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblDisplayed, 2)
        Me.lblDisplayed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDisplayed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplayed.Location = New System.Drawing.Point(239, 106)
        Me.lblDisplayed.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.lblDisplayed.Name = "lblDisplayed"
        Me.lblDisplayed.Size = New System.Drawing.Size(265, 35)
        Me.lblDisplayed.TabIndex = 5
        Me.lblDisplayed.Text = "Displayed"
        Me.lblDisplayed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSave
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnSave, 2)
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Location = New System.Drawing.Point(242, 257)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(259, 29)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'tbxNew
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.tbxNew, 2)
        Me.tbxNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNew.Location = New System.Drawing.Point(242, 185)
        Me.tbxNew.Margin = New System.Windows.Forms.Padding(4, 6, 4, 4)
        Me.tbxNew.Name = "tbxNew"
        Me.tbxNew.Size = New System.Drawing.Size(259, 22)
        Me.tbxNew.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(39, 69)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 35)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Actual RO Number"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(39, 106)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(198, 35)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Currently Displayed as"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblImpRO
        '
        Me.lblImpRO.AutoSize = True
        Me.lblImpRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblImpRO.Location = New System.Drawing.Point(39, 143)
        Me.lblImpRO.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.lblImpRO.Name = "lblImpRO"
        Me.lblImpRO.Size = New System.Drawing.Size(198, 35)
        Me.lblImpRO.TabIndex = 2
        Me.lblImpRO.Text = "RO Number to Add"
        Me.lblImpRO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(39, 180)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 35)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "New Displayed RO Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActual
        '
        Me.lblActual.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblActual, 2)
        Me.lblActual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActual.Location = New System.Drawing.Point(239, 69)
        Me.lblActual.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.lblActual.Name = "lblActual"
        Me.lblActual.Size = New System.Drawing.Size(265, 35)
        Me.lblActual.TabIndex = 4
        Me.lblActual.Text = "RO Number"
        Me.lblActual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancel.Location = New System.Drawing.Point(42, 257)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(192, 29)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'tbxAdd
        '
        Me.tbxAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxAdd.Location = New System.Drawing.Point(242, 148)
        Me.tbxAdd.Margin = New System.Windows.Forms.Padding(4, 6, 4, 4)
        Me.tbxAdd.Name = "tbxAdd"
        Me.tbxAdd.Size = New System.Drawing.Size(159, 22)
        Me.tbxAdd.TabIndex = 5
        '
        'btnAdd
        '
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(406, 143)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(1, 1, 1, 1)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(98, 35)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnRevert
        '
        Me.btnRevert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRevert.Location = New System.Drawing.Point(42, 220)
        Me.btnRevert.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnRevert.Name = "btnRevert"
        Me.btnRevert.Size = New System.Drawing.Size(192, 29)
        Me.btnRevert.TabIndex = 10
        Me.btnRevert.Text = "Revert to original"
        Me.btnRevert.UseVisualStyleBackColor = True
        '
        'FrmAddRO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 322)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAddRO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit RO Alias"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblImpRO As Label
    Friend WithEvents lblActual As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblDisplayed As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents tbxNew As TextBox
    Friend WithEvents btnCancel As Button
    Friend WithEvents tbxAdd As TextBox
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnRevert As Button
End Class
