<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEmail
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.tbxSubject = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbxBody = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblContacts = New System.Windows.Forms.Label()
        Me.lbxAttach = New System.Windows.Forms.ListBox()
        Me.tlpEmail = New System.Windows.Forms.TableLayoutPanel()
        Me.btnBcc = New System.Windows.Forms.Button()
        Me.btnCc = New System.Windows.Forms.Button()
        Me.btnTo = New System.Windows.Forms.Button()
        Me.btnAddAttach = New System.Windows.Forms.Button()
        Me.lbxTo = New System.Windows.Forms.ListBox()
        Me.lbxCC = New System.Windows.Forms.ListBox()
        Me.lbxBCC = New System.Windows.Forms.ListBox()
        Me.chkSendCopy = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpEmail.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnInfo, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 508)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(462, 41)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOK.Location = New System.Drawing.Point(325, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 35)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "Send"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(395, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(64, 35)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'btnInfo
        '
        Me.btnInfo.BackColor = System.Drawing.Color.Red
        Me.btnInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnInfo.ForeColor = System.Drawing.Color.White
        Me.btnInfo.Location = New System.Drawing.Point(3, 3)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(316, 35)
        Me.btnInfo.TabIndex = 2
        Me.btnInfo.Text = "Your setup does not track emails that have been sent. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cl" &
    "ick here for more information."
        Me.btnInfo.UseVisualStyleBackColor = False
        Me.btnInfo.Visible = False
        '
        'tbxSubject
        '
        Me.tlpEmail.SetColumnSpan(Me.tbxSubject, 3)
        Me.tbxSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxSubject.Location = New System.Drawing.Point(97, 193)
        Me.tbxSubject.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.tbxSubject.Multiline = True
        Me.tbxSubject.Name = "tbxSubject"
        Me.tbxSubject.Size = New System.Drawing.Size(362, 37)
        Me.tbxSubject.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 193)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 44)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Subject:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxBody
        '
        Me.tlpEmail.SetColumnSpan(Me.tbxBody, 3)
        Me.tbxBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxBody.Location = New System.Drawing.Point(97, 243)
        Me.tbxBody.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.tbxBody.Multiline = True
        Me.tbxBody.Name = "tbxBody"
        Me.tbxBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxBody.Size = New System.Drawing.Size(362, 74)
        Me.tbxBody.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(3, 243)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 81)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Body:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblContacts
        '
        Me.lblContacts.AutoSize = True
        Me.lblContacts.Location = New System.Drawing.Point(88, 63)
        Me.lblContacts.Name = "lblContacts"
        Me.lblContacts.Size = New System.Drawing.Size(0, 13)
        Me.lblContacts.TabIndex = 14
        '
        'lbxAttach
        '
        Me.tlpEmail.SetColumnSpan(Me.lbxAttach, 3)
        Me.lbxAttach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbxAttach.FormattingEnabled = True
        Me.lbxAttach.Location = New System.Drawing.Point(97, 330)
        Me.lbxAttach.Name = "lbxAttach"
        Me.lbxAttach.ScrollAlwaysVisible = True
        Me.lbxAttach.Size = New System.Drawing.Size(362, 104)
        Me.lbxAttach.TabIndex = 15
        '
        'tlpEmail
        '
        Me.tlpEmail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpEmail.ColumnCount = 4
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.3959!))
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 29.51408!))
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.04501!))
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.04501!))
        Me.tlpEmail.Controls.Add(Me.btnBcc, 0, 3)
        Me.tlpEmail.Controls.Add(Me.btnCc, 0, 2)
        Me.tlpEmail.Controls.Add(Me.btnTo, 0, 1)
        Me.tlpEmail.Controls.Add(Me.lbxAttach, 1, 6)
        Me.tlpEmail.Controls.Add(Me.tbxBody, 1, 5)
        Me.tlpEmail.Controls.Add(Me.tbxSubject, 1, 4)
        Me.tlpEmail.Controls.Add(Me.Label3, 0, 4)
        Me.tlpEmail.Controls.Add(Me.Label4, 0, 5)
        Me.tlpEmail.Controls.Add(Me.btnAddAttach, 0, 6)
        Me.tlpEmail.Controls.Add(Me.lbxTo, 1, 1)
        Me.tlpEmail.Controls.Add(Me.lbxCC, 1, 2)
        Me.tlpEmail.Controls.Add(Me.lbxBCC, 1, 3)
        Me.tlpEmail.Location = New System.Drawing.Point(12, 12)
        Me.tlpEmail.Name = "tlpEmail"
        Me.tlpEmail.RowCount = 7
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEmail.Size = New System.Drawing.Size(462, 437)
        Me.tlpEmail.TabIndex = 23
        '
        'btnBcc
        '
        Me.btnBcc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBcc.Location = New System.Drawing.Point(3, 138)
        Me.btnBcc.Margin = New System.Windows.Forms.Padding(3, 3, 3, 30)
        Me.btnBcc.Name = "btnBcc"
        Me.btnBcc.Size = New System.Drawing.Size(88, 22)
        Me.btnBcc.TabIndex = 27
        Me.btnBcc.Text = "Bcc - >"
        Me.btnBcc.UseVisualStyleBackColor = True
        '
        'btnCc
        '
        Me.btnCc.Location = New System.Drawing.Point(3, 83)
        Me.btnCc.Margin = New System.Windows.Forms.Padding(3, 3, 3, 30)
        Me.btnCc.Name = "btnCc"
        Me.btnCc.Size = New System.Drawing.Size(88, 22)
        Me.btnCc.TabIndex = 26
        Me.btnCc.Text = "Cc - >"
        Me.btnCc.UseVisualStyleBackColor = True
        '
        'btnTo
        '
        Me.btnTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTo.Location = New System.Drawing.Point(3, 23)
        Me.btnTo.Margin = New System.Windows.Forms.Padding(3, 3, 3, 29)
        Me.btnTo.Name = "btnTo"
        Me.btnTo.Size = New System.Drawing.Size(88, 28)
        Me.btnTo.TabIndex = 25
        Me.btnTo.Text = "To - >"
        Me.btnTo.UseVisualStyleBackColor = True
        '
        'btnAddAttach
        '
        Me.btnAddAttach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddAttach.Location = New System.Drawing.Point(3, 330)
        Me.btnAddAttach.Margin = New System.Windows.Forms.Padding(3, 3, 3, 60)
        Me.btnAddAttach.Name = "btnAddAttach"
        Me.btnAddAttach.Size = New System.Drawing.Size(88, 47)
        Me.btnAddAttach.TabIndex = 13
        Me.btnAddAttach.Text = "Add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Attatchment"
        Me.btnAddAttach.UseVisualStyleBackColor = True
        '
        'lbxTo
        '
        Me.tlpEmail.SetColumnSpan(Me.lbxTo, 3)
        Me.lbxTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbxTo.FormattingEnabled = True
        Me.lbxTo.Location = New System.Drawing.Point(97, 23)
        Me.lbxTo.Name = "lbxTo"
        Me.lbxTo.Size = New System.Drawing.Size(362, 54)
        Me.lbxTo.TabIndex = 25
        '
        'lbxCC
        '
        Me.tlpEmail.SetColumnSpan(Me.lbxCC, 3)
        Me.lbxCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbxCC.FormattingEnabled = True
        Me.lbxCC.Location = New System.Drawing.Point(97, 83)
        Me.lbxCC.Name = "lbxCC"
        Me.lbxCC.Size = New System.Drawing.Size(362, 49)
        Me.lbxCC.TabIndex = 26
        '
        'lbxBCC
        '
        Me.tlpEmail.SetColumnSpan(Me.lbxBCC, 3)
        Me.lbxBCC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbxBCC.FormattingEnabled = True
        Me.lbxBCC.Location = New System.Drawing.Point(97, 138)
        Me.lbxBCC.Name = "lbxBCC"
        Me.lbxBCC.Size = New System.Drawing.Size(362, 49)
        Me.lbxBCC.TabIndex = 27
        '
        'chkSendCopy
        '
        Me.chkSendCopy.AutoSize = True
        Me.chkSendCopy.Location = New System.Drawing.Point(109, 470)
        Me.chkSendCopy.Name = "chkSendCopy"
        Me.chkSendCopy.Size = New System.Drawing.Size(121, 17)
        Me.chkSendCopy.TabIndex = 24
        Me.chkSendCopy.Text = "Send copy to myself"
        Me.chkSendCopy.UseVisualStyleBackColor = True
        '
        'FrmEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(488, 562)
        Me.Controls.Add(Me.chkSendCopy)
        Me.Controls.Add(Me.tlpEmail)
        Me.Controls.Add(Me.lblContacts)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEmail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Send Email"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tlpEmail.ResumeLayout(False)
        Me.tlpEmail.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnOK As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents tbxSubject As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tbxBody As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lblContacts As Label
    Friend WithEvents lbxAttach As ListBox
    Friend WithEvents tlpEmail As TableLayoutPanel
    Friend WithEvents lbxTo As ListBox
    Friend WithEvents lbxCC As ListBox
    Friend WithEvents lbxBCC As ListBox
    Friend WithEvents btnBcc As Button
    Friend WithEvents btnCc As Button
    Friend WithEvents btnTo As Button
    Friend WithEvents btnAddAttach As Button
    Friend WithEvents btnInfo As Button
    Friend WithEvents chkSendCopy As CheckBox
End Class
