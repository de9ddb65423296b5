<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImportSelect))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RbnImportRebuild = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RbnImportSync = New System.Windows.Forms.RadioButton()
        Me.RbnImportNew = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnContinue = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.RbnImportRebuild)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.RbnImportSync)
        Me.GroupBox1.Controls.Add(Me.RbnImportNew)
        Me.GroupBox1.Location = New System.Drawing.Point(54, 137)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(698, 374)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select import type"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(73, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(571, 32)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Any phases added in this process will have to be manually added to each report yo" &
    "u want them " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to be inluded. Phases no longer in the system will be removed from each repo" &
    "rt."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(73, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(571, 48)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Use this process for new Crab installations." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Any phases added in this " &
    "process will have to be manually added to each report you want them " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to be inluded." &
    ""
        '
        'RbnImportRebuild
        '
        Me.RbnImportRebuild.AutoSize = True
        Me.RbnImportRebuild.Location = New System.Drawing.Point(56, 258)
        Me.RbnImportRebuild.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RbnImportRebuild.Name = "RbnImportRebuild"
        Me.RbnImportRebuild.Size = New System.Drawing.Size(552, 24)
        Me.RbnImportRebuild.TabIndex = 4
        Me.RbnImportRebuild.TabStop = True
        Me.RbnImportRebuild.Text = "Rebuild phases - Removes all existing phases and add all imported phases"
        Me.RbnImportRebuild.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(73, 291)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(563, 48)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'RbnImportSync
        '
        Me.RbnImportSync.AutoSize = True
        Me.RbnImportSync.Location = New System.Drawing.Point(57, 154)
        Me.RbnImportSync.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RbnImportSync.Name = "RbnImportSync"
        Me.RbnImportSync.Size = New System.Drawing.Size(596, 24)
        Me.RbnImportSync.TabIndex = 1
        Me.RbnImportSync.TabStop = True
        Me.RbnImportSync.Text = "Syncronize phases - Adds new  phases and removes phases not in the import list"
        Me.RbnImportSync.UseVisualStyleBackColor = True
        '
        'RbnImportNew
        '
        Me.RbnImportNew.AutoSize = True
        Me.RbnImportNew.Location = New System.Drawing.Point(56, 48)
        Me.RbnImportNew.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RbnImportNew.Name = "RbnImportNew"
        Me.RbnImportNew.Size = New System.Drawing.Size(535, 24)
        Me.RbnImportNew.TabIndex = 0
        Me.RbnImportNew.TabStop = True
        Me.RbnImportNew.Text = "Import new phases only - Adds only  phases not currently in Crab system"
        Me.RbnImportNew.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(50, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(691, 40)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Importing phases with any of the selections below will require going through each " &
    "report type and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selecting/verifying  added phases"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(290, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(211, 31)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Phase Importing"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(54, 554)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(92, 34)
        Me.BtnCancel.TabIndex = 4
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnContinue
        '
        Me.BtnContinue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnContinue.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnContinue.Enabled = False
        Me.BtnContinue.Location = New System.Drawing.Point(258, 554)
        Me.BtnContinue.Name = "BtnContinue"
        Me.BtnContinue.Size = New System.Drawing.Size(274, 34)
        Me.BtnContinue.TabIndex = 5
        Me.BtnContinue.Text = "Continue"
        Me.BtnContinue.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.BtnContinue)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 603)
        Me.Panel1.TabIndex = 6
        '
        'FrmImportSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumOrchid
        Me.ClientSize = New System.Drawing.Size(810, 619)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmImportSelect"
        Me.Padding = New System.Windows.Forms.Padding(8)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Import Type"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RbnImportNew As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents RbnImportSync As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents RbnImportRebuild As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnContinue As Button
    Friend WithEvents Panel1 As Panel
End Class
