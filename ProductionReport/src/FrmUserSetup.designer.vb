<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUserSetup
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TlpUser = New System.Windows.Forms.TableLayoutPanel()
        Me.tbxLastName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.mtbPhone = New System.Windows.Forms.MaskedTextBox()
        Me.tbxFirstName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblLast = New System.Windows.Forms.Label()
        Me.lblFirst = New System.Windows.Forms.Label()
        Me.tbxEmail = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlDesc = New System.Windows.Forms.Panel()
        Me.tbxDesc = New System.Windows.Forms.TextBox()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.lblOr = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.Panel4.SuspendLayout()
        Me.TlpUser.SuspendLayout()
        Me.pnlDesc.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.PeachPuff
        Me.Panel4.Controls.Add(Me.TlpUser)
        Me.Panel4.Controls.Add(Me.btnCancel)
        Me.Panel4.Controls.Add(Me.btnContinue)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(6, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(431, 448)
        Me.Panel4.TabIndex = 19
        '
        'TlpUser
        '
        Me.TlpUser.ColumnCount = 4
        Me.TlpUser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpUser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpUser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpUser.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TlpUser.Controls.Add(Me.tbxLastName, 2, 4)
        Me.TlpUser.Controls.Add(Me.Label6, 1, 0)
        Me.TlpUser.Controls.Add(Me.mtbPhone, 1, 11)
        Me.TlpUser.Controls.Add(Me.tbxFirstName, 1, 4)
        Me.TlpUser.Controls.Add(Me.Label1, 1, 10)
        Me.TlpUser.Controls.Add(Me.lblLast, 2, 3)
        Me.TlpUser.Controls.Add(Me.lblFirst, 1, 3)
        Me.TlpUser.Controls.Add(Me.tbxEmail, 1, 9)
        Me.TlpUser.Controls.Add(Me.Label3, 1, 2)
        Me.TlpUser.Controls.Add(Me.Label5, 1, 8)
        Me.TlpUser.Controls.Add(Me.pnlDesc, 1, 5)
        Me.TlpUser.Dock = System.Windows.Forms.DockStyle.Top
        Me.TlpUser.Location = New System.Drawing.Point(0, 0)
        Me.TlpUser.Name = "TlpUser"
        Me.TlpUser.RowCount = 12
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TlpUser.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TlpUser.Size = New System.Drawing.Size(431, 389)
        Me.TlpUser.TabIndex = 27
        '
        'tbxLastName
        '
        Me.tbxLastName.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.tbxLastName.Location = New System.Drawing.Point(247, 157)
        Me.tbxLastName.Name = "tbxLastName"
        Me.tbxLastName.Size = New System.Drawing.Size(131, 20)
        Me.tbxLastName.TabIndex = 5
        '
        'Label6
        '
        Me.TlpUser.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Crimson
        Me.Label6.Location = New System.Drawing.Point(21, 1)
        Me.Label6.Margin = New System.Windows.Forms.Padding(1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(388, 58)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "New Workstation/User Settings"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mtbPhone
        '
        Me.TlpUser.SetColumnSpan(Me.mtbPhone, 2)
        Me.mtbPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mtbPhone.Location = New System.Drawing.Point(170, 362)
        Me.mtbPhone.Margin = New System.Windows.Forms.Padding(150, 10, 150, 3)
        Me.mtbPhone.Mask = "(999) 000-0000"
        Me.mtbPhone.Name = "mtbPhone"
        Me.mtbPhone.Size = New System.Drawing.Size(90, 20)
        Me.mtbPhone.TabIndex = 8
        Me.mtbPhone.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbxFirstName
        '
        Me.tbxFirstName.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.tbxFirstName.Location = New System.Drawing.Point(52, 157)
        Me.tbxFirstName.Name = "tbxFirstName"
        Me.tbxFirstName.Size = New System.Drawing.Size(131, 20)
        Me.tbxFirstName.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.TlpUser.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(23, 312)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 40)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Enter a specific user cell phone number  This must be unique to this user." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (For support only -" &
    "  never shared)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblLast
        '
        Me.lblLast.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblLast.AutoSize = True
        Me.lblLast.Location = New System.Drawing.Point(284, 137)
        Me.lblLast.Name = "lblLast"
        Me.lblLast.Size = New System.Drawing.Size(56, 13)
        Me.lblLast.TabIndex = 3
        Me.lblLast.Text = "Last name"
        '
        'lblFirst
        '
        Me.lblFirst.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblFirst.AutoSize = True
        Me.lblFirst.Location = New System.Drawing.Point(90, 137)
        Me.lblFirst.Name = "lblFirst"
        Me.lblFirst.Size = New System.Drawing.Size(55, 13)
        Me.lblFirst.TabIndex = 6
        Me.lblFirst.Text = "First name"
        '
        'tbxEmail
        '
        Me.TlpUser.SetColumnSpan(Me.tbxEmail, 2)
        Me.tbxEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxEmail.Location = New System.Drawing.Point(23, 289)
        Me.tbxEmail.Name = "tbxEmail"
        Me.tbxEmail.Size = New System.Drawing.Size(384, 20)
        Me.tbxEmail.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.TlpUser.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(21, 81)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(388, 38)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Your first name, last name and your email address are required for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "program installation as well" &
    " as sending emails through this program."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.TlpUser.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(21, 247)
        Me.Label5.Margin = New System.Windows.Forms.Padding(1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(388, 38)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Enter a valid email address. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Must be unique to this user. For user ID purposes only."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pnlDesc
        '
        Me.TlpUser.SetColumnSpan(Me.pnlDesc, 2)
        Me.pnlDesc.Controls.Add(Me.tbxDesc)
        Me.pnlDesc.Controls.Add(Me.lblDesc)
        Me.pnlDesc.Controls.Add(Me.lblOr)
        Me.pnlDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDesc.Location = New System.Drawing.Point(20, 180)
        Me.pnlDesc.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlDesc.Name = "pnlDesc"
        Me.TlpUser.SetRowSpan(Me.pnlDesc, 3)
        Me.pnlDesc.Size = New System.Drawing.Size(390, 66)
        Me.pnlDesc.TabIndex = 21
        '
        'tbxDesc
        '
        Me.tbxDesc.Location = New System.Drawing.Point(32, 43)
        Me.tbxDesc.Margin = New System.Windows.Forms.Padding(60, 3, 60, 3)
        Me.tbxDesc.Name = "tbxDesc"
        Me.tbxDesc.Size = New System.Drawing.Size(326, 20)
        Me.tbxDesc.TabIndex = 6
        '
        'lblDesc
        '
        Me.lblDesc.AutoSize = True
        Me.lblDesc.Location = New System.Drawing.Point(136, 26)
        Me.lblDesc.Margin = New System.Windows.Forms.Padding(1)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(118, 13)
        Me.lblDesc.TabIndex = 16
        Me.lblDesc.Text = "Workstation description"
        Me.lblDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOr
        '
        Me.lblOr.AutoSize = True
        Me.lblOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOr.Location = New System.Drawing.Point(184, 8)
        Me.lblOr.Margin = New System.Windows.Forms.Padding(1)
        Me.lblOr.Name = "lblOr"
        Me.lblOr.Size = New System.Drawing.Size(23, 16)
        Me.lblOr.TabIndex = 14
        Me.lblOr.Text = "Or"
        Me.lblOr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.Location = New System.Drawing.Point(21, 409)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 30)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnContinue
        '
        Me.btnContinue.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnContinue.Location = New System.Drawing.Point(303, 410)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(108, 30)
        Me.btnContinue.TabIndex = 7
        Me.btnContinue.Text = "Save and continue"
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'FrmUserSetup
        '
        Me.AcceptButton = Me.btnContinue
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkRed
        Me.ClientSize = New System.Drawing.Size(443, 460)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmUserSetup"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmUserSetup"
        Me.Panel4.ResumeLayout(False)
        Me.TlpUser.ResumeLayout(False)
        Me.TlpUser.PerformLayout()
        Me.pnlDesc.ResumeLayout(False)
        Me.pnlDesc.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As Panel
    Friend WithEvents mtbPhone As MaskedTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents tbxEmail As TextBox
    Friend WithEvents tbxDesc As TextBox
    Friend WithEvents lblDesc As Label
    Friend WithEvents lblOr As Label
    Friend WithEvents btnContinue As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents lblLast As Label
    Friend WithEvents tbxLastName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblFirst As Label
    Friend WithEvents tbxFirstName As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TlpUser As TableLayoutPanel
    Friend WithEvents pnlDesc As Panel
End Class
