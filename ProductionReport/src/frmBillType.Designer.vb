<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBillType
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
        Me.pnlBilltype = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbxBillingType = New System.Windows.Forms.GroupBox()
        Me.rbnYear = New System.Windows.Forms.RadioButton()
        Me.rbnQtr = New System.Windows.Forms.RadioButton()
        Me.rbnMonth = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pnlBilltype.SuspendLayout()
        Me.gbxBillingType.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBilltype
        '
        Me.pnlBilltype.BackColor = System.Drawing.Color.PaleTurquoise
        Me.pnlBilltype.Controls.Add(Me.Label2)
        Me.pnlBilltype.Controls.Add(Me.gbxBillingType)
        Me.pnlBilltype.Controls.Add(Me.btnOK)
        Me.pnlBilltype.Controls.Add(Me.btnCancel)
        Me.pnlBilltype.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBilltype.Location = New System.Drawing.Point(5, 5)
        Me.pnlBilltype.Name = "pnlBilltype"
        Me.pnlBilltype.Size = New System.Drawing.Size(583, 249)
        Me.pnlBilltype.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(65, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(452, 24)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "obroRa Technologies Production Report Signup"
        '
        'gbxBillingType
        '
        Me.gbxBillingType.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.gbxBillingType.Controls.Add(Me.rbnYear)
        Me.gbxBillingType.Controls.Add(Me.rbnQtr)
        Me.gbxBillingType.Controls.Add(Me.rbnMonth)
        Me.gbxBillingType.Location = New System.Drawing.Point(21, 74)
        Me.gbxBillingType.Name = "gbxBillingType"
        Me.gbxBillingType.Size = New System.Drawing.Size(540, 103)
        Me.gbxBillingType.TabIndex = 3
        Me.gbxBillingType.TabStop = False
        Me.gbxBillingType.Text = "Select billing cycle"
        '
        'rbnYear
        '
        Me.rbnYear.AutoSize = True
        Me.rbnYear.Location = New System.Drawing.Point(165, 73)
        Me.rbnYear.Name = "rbnYear"
        Me.rbnYear.Size = New System.Drawing.Size(188, 17)
        Me.rbnYear.TabIndex = 2
        Me.rbnYear.TabStop = True
        Me.rbnYear.Tag = "12"
        Me.rbnYear.Text = "Yearly billing ($215.46 - Save 10%)"
        Me.rbnYear.UseVisualStyleBackColor = True
        '
        'rbnQtr
        '
        Me.rbnQtr.AutoSize = True
        Me.rbnQtr.Location = New System.Drawing.Point(339, 39)
        Me.rbnQtr.Name = "rbnQtr"
        Me.rbnQtr.Size = New System.Drawing.Size(138, 17)
        Me.rbnQtr.TabIndex = 1
        Me.rbnQtr.TabStop = True
        Me.rbnQtr.Tag = "3"
        Me.rbnQtr.Text = "Quarterly billing ($59.85)"
        Me.rbnQtr.UseVisualStyleBackColor = True
        '
        'rbnMonth
        '
        Me.rbnMonth.AutoSize = True
        Me.rbnMonth.Location = New System.Drawing.Point(29, 39)
        Me.rbnMonth.Name = "rbnMonth"
        Me.rbnMonth.Size = New System.Drawing.Size(178, 17)
        Me.rbnMonth.TabIndex = 0
        Me.rbnMonth.TabStop = True
        Me.rbnMonth.Tag = "1"
        Me.rbnMonth.Text = "Standard monthly billing ($19.95)"
        Me.rbnMonth.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnOK.Location = New System.Drawing.Point(200, 204)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(182, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "Continue"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.Location = New System.Drawing.Point(18, 204)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmBillType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MediumBlue
        Me.ClientSize = New System.Drawing.Size(593, 259)
        Me.Controls.Add(Me.pnlBilltype)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBillType"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Billing Type"
        Me.pnlBilltype.ResumeLayout(False)
        Me.pnlBilltype.PerformLayout()
        Me.gbxBillingType.ResumeLayout(False)
        Me.gbxBillingType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBilltype As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents gbxBillingType As System.Windows.Forms.GroupBox
    Friend WithEvents rbnMonth As System.Windows.Forms.RadioButton
    Friend WithEvents rbnYear As System.Windows.Forms.RadioButton
    Friend WithEvents rbnQtr As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
