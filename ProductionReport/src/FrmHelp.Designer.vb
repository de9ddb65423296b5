<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmHelp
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnTips = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.BtnRemind = New System.Windows.Forms.Button()
        Me.btnReminderQR = New System.Windows.Forms.Button()
        Me.BtnQRHelp = New System.Windows.Forms.Button()
        Me.BtnTipsQR = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(150, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(254, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "obroRa Technologies Help"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(57, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(441, 38)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "For all help pertaining to this or any other obroRa program," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conta" &
    "ct Dana at (555) 010-4477 by phone or text."
        '
        'btnTips
        '
        Me.btnTips.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnTips.Location = New System.Drawing.Point(41, 209)
        Me.btnTips.Name = "btnTips"
        Me.btnTips.Size = New System.Drawing.Size(151, 46)
        Me.btnTips.TabIndex = 2
        Me.btnTips.Text = "View latest tips and tricks"
        Me.btnTips.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnHelp.Location = New System.Drawing.Point(283, 209)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(149, 46)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "Help and troublshooting"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(227, 275)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 32)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'BtnRemind
        '
        Me.BtnRemind.Location = New System.Drawing.Point(40, 162)
        Me.BtnRemind.Name = "BtnRemind"
        Me.BtnRemind.Size = New System.Drawing.Size(392, 41)
        Me.BtnRemind.TabIndex = 5
        Me.BtnRemind.Text = "Reminders - 'How To' on many options you may have forgotten"
        Me.BtnRemind.UseVisualStyleBackColor = True
        '
        'btnReminderQR
        '
        Me.btnReminderQR.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnReminderQR.Location = New System.Drawing.Point(438, 162)
        Me.btnReminderQR.Name = "btnReminderQR"
        Me.btnReminderQR.Size = New System.Drawing.Size(58, 41)
        Me.btnReminderQR.TabIndex = 6
        Me.btnReminderQR.Text = "QR code"
        Me.btnReminderQR.UseVisualStyleBackColor = True
        '
        'BtnQRHelp
        '
        Me.BtnQRHelp.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnQRHelp.Location = New System.Drawing.Point(438, 209)
        Me.BtnQRHelp.Name = "BtnQRHelp"
        Me.BtnQRHelp.Size = New System.Drawing.Size(58, 46)
        Me.BtnQRHelp.TabIndex = 7
        Me.BtnQRHelp.Text = "QR code"
        Me.BtnQRHelp.UseVisualStyleBackColor = True
        '
        'BtnTipsQR
        '
        Me.BtnTipsQR.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnTipsQR.Location = New System.Drawing.Point(198, 209)
        Me.BtnTipsQR.Name = "BtnTipsQR"
        Me.BtnTipsQR.Size = New System.Drawing.Size(58, 46)
        Me.BtnTipsQR.TabIndex = 8
        Me.BtnTipsQR.Text = "QR code"
        Me.BtnTipsQR.UseVisualStyleBackColor = True
        '
        'FrmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 331)
        Me.Controls.Add(Me.BtnTipsQR)
        Me.Controls.Add(Me.BtnQRHelp)
        Me.Controls.Add(Me.btnReminderQR)
        Me.Controls.Add(Me.BtnRemind)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnTips)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "obroRa Technologies Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnTips As Button
    Friend WithEvents btnHelp As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents BtnRemind As Button
    Friend WithEvents btnReminderQR As Button
    Friend WithEvents BtnQRHelp As Button
    Friend WithEvents BtnTipsQR As Button
End Class
