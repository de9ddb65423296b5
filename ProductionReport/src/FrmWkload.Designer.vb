<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWkload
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
        Me.gbxWkload = New System.Windows.Forms.GroupBox()
        Me.rbnBoth = New System.Windows.Forms.RadioButton()
        Me.rbnTables = New System.Windows.Forms.RadioButton()
        Me.rbnGraph = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.chkNoShow = New System.Windows.Forms.CheckBox()
        Me.gbxWkload.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxWkload
        '
        Me.gbxWkload.Controls.Add(Me.rbnBoth)
        Me.gbxWkload.Controls.Add(Me.rbnTables)
        Me.gbxWkload.Controls.Add(Me.rbnGraph)
        Me.gbxWkload.Location = New System.Drawing.Point(33, 47)
        Me.gbxWkload.Name = "gbxWkload"
        Me.gbxWkload.Size = New System.Drawing.Size(355, 147)
        Me.gbxWkload.TabIndex = 0
        Me.gbxWkload.TabStop = False
        Me.gbxWkload.Text = "Select your preferred display"
        '
        'rbnBoth
        '
        Me.rbnBoth.AutoSize = True
        Me.rbnBoth.Location = New System.Drawing.Point(44, 110)
        Me.rbnBoth.Name = "rbnBoth"
        Me.rbnBoth.Size = New System.Drawing.Size(77, 17)
        Me.rbnBoth.TabIndex = 2
        Me.rbnBoth.TabStop = True
        Me.rbnBoth.Text = "Show Both"
        Me.rbnBoth.UseVisualStyleBackColor = True
        '
        'rbnTables
        '
        Me.rbnTables.AutoSize = True
        Me.rbnTables.Location = New System.Drawing.Point(44, 75)
        Me.rbnTables.Name = "rbnTables"
        Me.rbnTables.Size = New System.Drawing.Size(87, 17)
        Me.rbnTables.TabIndex = 1
        Me.rbnTables.TabStop = True
        Me.rbnTables.Text = "Show Tables"
        Me.rbnTables.UseVisualStyleBackColor = True
        '
        'rbnGraph
        '
        Me.rbnGraph.AutoSize = True
        Me.rbnGraph.Location = New System.Drawing.Point(44, 40)
        Me.rbnGraph.Name = "rbnGraph"
        Me.rbnGraph.Size = New System.Drawing.Size(84, 17)
        Me.rbnGraph.TabIndex = 0
        Me.rbnGraph.TabStop = True
        Me.rbnGraph.Text = "Show Graph"
        Me.rbnGraph.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(163, 210)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(86, 33)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'chkNoShow
        '
        Me.chkNoShow.AutoSize = True
        Me.chkNoShow.Location = New System.Drawing.Point(33, 219)
        Me.chkNoShow.Name = "chkNoShow"
        Me.chkNoShow.Size = New System.Drawing.Size(108, 17)
        Me.chkNoShow.TabIndex = 2
        Me.chkNoShow.Text = "Don't show again"
        Me.chkNoShow.UseVisualStyleBackColor = True
        '
        'FrmWkload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(421, 255)
        Me.Controls.Add(Me.chkNoShow)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbxWkload)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmWkload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Workload Display Preference"
        Me.gbxWkload.ResumeLayout(False)
        Me.gbxWkload.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gbxWkload As GroupBox
    Friend WithEvents rbnBoth As RadioButton
    Friend WithEvents rbnTables As RadioButton
    Friend WithEvents rbnGraph As RadioButton
    Friend WithEvents btnOK As Button
    Friend WithEvents chkNoShow As CheckBox
End Class
