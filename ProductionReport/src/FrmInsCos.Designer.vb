<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInsCos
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
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.cbxInsAlias = New System.Windows.Forms.ComboBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbnUpper = New System.Windows.Forms.RadioButton()
        Me.rbnProper = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnOK.Location = New System.Drawing.Point(28, 230)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(190, 23)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'cbxInsAlias
        '
        Me.cbxInsAlias.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cbxInsAlias.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbxInsAlias.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxInsAlias.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxInsAlias.FormattingEnabled = True
        Me.cbxInsAlias.Location = New System.Drawing.Point(28, 117)
        Me.cbxInsAlias.Name = "cbxInsAlias"
        Me.cbxInsAlias.Size = New System.Drawing.Size(190, 24)
        Me.cbxInsAlias.TabIndex = 6
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Location = New System.Drawing.Point(28, 31)
        Me.lblName.MinimumSize = New System.Drawing.Size(190, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(190, 40)
        Me.lblName.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(73, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Ins company name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(77, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "New name (alias)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnUpper)
        Me.GroupBox1.Controls.Add(Me.rbnProper)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(190, 60)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Set case"
        '
        'rbnUpper
        '
        Me.rbnUpper.AutoSize = True
        Me.rbnUpper.Location = New System.Drawing.Point(105, 26)
        Me.rbnUpper.Name = "rbnUpper"
        Me.rbnUpper.Size = New System.Drawing.Size(62, 17)
        Me.rbnUpper.TabIndex = 1
        Me.rbnUpper.TabStop = True
        Me.rbnUpper.Text = "All caps"
        Me.rbnUpper.UseVisualStyleBackColor = True
        '
        'rbnProper
        '
        Me.rbnProper.AutoSize = True
        Me.rbnProper.Location = New System.Drawing.Point(22, 26)
        Me.rbnProper.Name = "rbnProper"
        Me.rbnProper.Size = New System.Drawing.Size(56, 17)
        Me.rbnProper.TabIndex = 0
        Me.rbnProper.TabStop = True
        Me.rbnProper.Text = "Proper"
        Me.rbnProper.UseVisualStyleBackColor = True
        '
        'FrmInsCos
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 270)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.cbxInsAlias)
        Me.Controls.Add(Me.BtnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInsCos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Insurance Company"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents cbxInsAlias As System.Windows.Forms.ComboBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnUpper As System.Windows.Forms.RadioButton
    Friend WithEvents rbnProper As System.Windows.Forms.RadioButton
End Class
