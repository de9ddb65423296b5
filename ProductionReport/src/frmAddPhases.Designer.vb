<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddPhases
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
        Me.tlpAddPhases = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPhase = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.TlpCheckboxes = New System.Windows.Forms.TableLayoutPanel()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0 = New System.Windows.Forms.CheckBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.tlpAddPhases.SuspendLayout()
        Me.TlpCheckboxes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpAddPhases
        '
        Me.tlpAddPhases.ColumnCount = 4
        Me.tlpAddPhases.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAddPhases.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.tlpAddPhases.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.tlpAddPhases.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAddPhases.Controls.Add(Me.lblPhase, 1, 2)
        Me.tlpAddPhases.Controls.Add(Me.Label1, 1, 1)
        Me.tlpAddPhases.Controls.Add(Me.lblNote, 1, 3)
        Me.tlpAddPhases.Controls.Add(Me.TlpCheckboxes, 1, 4)
        Me.tlpAddPhases.Controls.Add(Me.btnNext, 1, 5)
        Me.tlpAddPhases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAddPhases.Location = New System.Drawing.Point(0, 0)
        Me.tlpAddPhases.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tlpAddPhases.Name = "tlpAddPhases"
        Me.tlpAddPhases.RowCount = 7
        Me.tlpAddPhases.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAddPhases.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAddPhases.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlpAddPhases.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.tlpAddPhases.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.tlpAddPhases.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tlpAddPhases.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAddPhases.Size = New System.Drawing.Size(404, 512)
        Me.tlpAddPhases.TabIndex = 0
        '
        'lblPhase
        '
        Me.lblPhase.AutoSize = True
        Me.tlpAddPhases.SetColumnSpan(Me.lblPhase, 2)
        Me.lblPhase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPhase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhase.Location = New System.Drawing.Point(87, 56)
        Me.lblPhase.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPhase.Name = "lblPhase"
        Me.lblPhase.Size = New System.Drawing.Size(230, 30)
        Me.lblPhase.TabIndex = 3
        Me.lblPhase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.tlpAddPhases.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(87, 36)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(230, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Phase:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.tlpAddPhases.SetColumnSpan(Me.lblNote, 2)
        Me.lblNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(87, 88)
        Me.lblNote.Margin = New System.Windows.Forms.Padding(1)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(230, 35)
        Me.lblNote.TabIndex = 1
        Me.lblNote.Text = "Select each report you want the selected phase to be included"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TlpCheckboxes
        '
        Me.TlpCheckboxes.ColumnCount = 1
        Me.tlpAddPhases.SetColumnSpan(Me.TlpCheckboxes, 2)
        Me.TlpCheckboxes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpCheckboxes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox12, 0, 12)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox11, 0, 11)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox10, 0, 10)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox9, 0, 9)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox8, 0, 8)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox7, 0, 7)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox6, 0, 6)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox5, 0, 5)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox4, 0, 4)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox3, 0, 3)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox2, 0, 2)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox1, 0, 1)
        Me.TlpCheckboxes.Controls.Add(Me.CheckBox0, 0, 0)
        Me.TlpCheckboxes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpCheckboxes.Location = New System.Drawing.Point(89, 127)
        Me.TlpCheckboxes.Name = "TlpCheckboxes"
        Me.TlpCheckboxes.RowCount = 14
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692308!))
        Me.TlpCheckboxes.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TlpCheckboxes.Size = New System.Drawing.Size(226, 314)
        Me.TlpCheckboxes.TabIndex = 5
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox12.Location = New System.Drawing.Point(3, 291)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox12.TabIndex = 12
        Me.CheckBox12.Tag = "11"
        Me.CheckBox12.Text = "Waiting"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox11.Location = New System.Drawing.Point(3, 267)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox11.TabIndex = 11
        Me.CheckBox11.Tag = "4"
        Me.CheckBox11.Text = "Unassigned"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox10.Location = New System.Drawing.Point(3, 243)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox10.TabIndex = 10
        Me.CheckBox10.Tag = "6"
        Me.CheckBox10.Text = "Tech"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox9.Location = New System.Drawing.Point(3, 219)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox9.TabIndex = 9
        Me.CheckBox9.Tag = "14"
        Me.CheckBox9.Text = "Sublet"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox8.Location = New System.Drawing.Point(3, 195)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox8.TabIndex = 8
        Me.CheckBox8.Tag = "15"
        Me.CheckBox8.Text = "Parts"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox7.Location = New System.Drawing.Point(3, 171)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox7.TabIndex = 7
        Me.CheckBox7.Tag = "13"
        Me.CheckBox7.Text = "Mechanical"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox6.Location = New System.Drawing.Point(3, 147)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox6.TabIndex = 6
        Me.CheckBox6.Tag = "9"
        Me.CheckBox6.Text = "Go"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox5.Location = New System.Drawing.Point(3, 123)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox5.TabIndex = 5
        Me.CheckBox5.Tag = "10"
        Me.CheckBox5.Text = "Express"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox4.Location = New System.Drawing.Point(3, 99)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Tag = "5"
        Me.CheckBox4.Text = "Disassembly"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox3.Location = New System.Drawing.Point(3, 75)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Tag = "8"
        Me.CheckBox3.Text = "Detail"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox2.Location = New System.Drawing.Point(3, 51)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Tag = "7"
        Me.CheckBox2.Text = "Refinish"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox1.Location = New System.Drawing.Point(3, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Tag = "3"
        Me.CheckBox1.Text = "Production"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox0
        '
        Me.CheckBox0.AutoSize = True
        Me.CheckBox0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckBox0.Location = New System.Drawing.Point(3, 3)
        Me.CheckBox0.Name = "CheckBox0"
        Me.CheckBox0.Size = New System.Drawing.Size(220, 18)
        Me.CheckBox0.TabIndex = 0
        Me.CheckBox0.Tag = "2"
        Me.CheckBox0.Text = "Pre-Production"
        Me.CheckBox0.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.tlpAddPhases.SetColumnSpan(Me.btnNext, 2)
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(88, 447)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(228, 27)
        Me.btnNext.TabIndex = 4
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'frmAddPhases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(404, 512)
        Me.Controls.Add(Me.tlpAddPhases)
        Me.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddPhases"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New Phases"
        Me.tlpAddPhases.ResumeLayout(False)
        Me.tlpAddPhases.PerformLayout()
        Me.TlpCheckboxes.ResumeLayout(False)
        Me.TlpCheckboxes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpAddPhases As TableLayoutPanel
    Friend WithEvents lblNote As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblPhase As Label
    Friend WithEvents btnNext As Button
    Friend WithEvents TlpCheckboxes As TableLayoutPanel
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox0 As CheckBox
End Class
