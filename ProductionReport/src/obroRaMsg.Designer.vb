<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class obroRaMsg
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.TlpYNC = New System.Windows.Forms.TableLayoutPanel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.tlpYesNot = New System.Windows.Forms.TableLayoutPanel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RtbMsg = New System.Windows.Forms.RichTextBox()
        Me.TlpYNC.SuspendLayout()
        Me.tlpYesNot.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom, System.Windows.Forms.AnchorStyles)
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(231, 134)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'TlpYNC
        '
        Me.TlpYNC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpYNC.ColumnCount = 3
        Me.TlpYNC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpYNC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpYNC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TlpYNC.Controls.Add(Me.Button3, 2, 0)
        Me.TlpYNC.Controls.Add(Me.Button2, 1, 0)
        Me.TlpYNC.Controls.Add(Me.Button1, 0, 0)
        Me.TlpYNC.Location = New System.Drawing.Point(12, 124)
        Me.TlpYNC.Name = "TlpYNC"
        Me.TlpYNC.RowCount = 1
        Me.TlpYNC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpYNC.Size = New System.Drawing.Size(505, 32)
        Me.TlpYNC.TabIndex = 2
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Location = New System.Drawing.Point(348, 3)
        Me.Button3.Margin = New System.Windows.Forms.Padding(12, 3, 12, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(145, 26)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Cancel"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Location = New System.Drawing.Point(180, 3)
        Me.Button2.Margin = New System.Windows.Forms.Padding(12, 3, 12, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 26)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "No"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Location = New System.Drawing.Point(12, 3)
        Me.Button1.Margin = New System.Windows.Forms.Padding(12, 3, 12, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 26)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Yes"
        '
        'tlpYesNot
        '
        Me.tlpYesNot.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.tlpYesNot.ColumnCount = 2
        Me.tlpYesNot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpYesNot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpYesNot.Controls.Add(Me.Button5, 1, 0)
        Me.tlpYesNot.Controls.Add(Me.Button6, 0, 0)
        Me.tlpYesNot.Location = New System.Drawing.Point(126, 124)
        Me.tlpYesNot.Name = "tlpYesNot"
        Me.tlpYesNot.RowCount = 1
        Me.tlpYesNot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpYesNot.Size = New System.Drawing.Size(276, 33)
        Me.tlpYesNot.TabIndex = 6
        '
        'Button5
        '
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Location = New System.Drawing.Point(150, 3)
        Me.Button5.Margin = New System.Windows.Forms.Padding(12, 3, 12, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(114, 27)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Not at this time"
        '
        'Button6
        '
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Location = New System.Drawing.Point(12, 3)
        Me.Button6.Margin = New System.Windows.Forms.Padding(12, 3, 12, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(114, 27)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Yes"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(474, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(53, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'RtbMsg
        '
        Me.RtbMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RtbMsg.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.RtbMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RtbMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RtbMsg.Location = New System.Drawing.Point(12, 70)
        Me.RtbMsg.MaximumSize = New System.Drawing.Size(505, 400)
        Me.RtbMsg.Name = "RtbMsg"
        Me.RtbMsg.ReadOnly = True
        Me.RtbMsg.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RtbMsg.Size = New System.Drawing.Size(505, 32)
        Me.RtbMsg.TabIndex = 8
        Me.RtbMsg.Text = ""
        '
        'obroRaMsg
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(529, 165)
        Me.Controls.Add(Me.RtbMsg)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tlpYesNot)
        Me.Controls.Add(Me.TlpYNC)
        Me.Controls.Add(Me.OK_Button)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(545, 600)
        Me.MinimizeBox = False
        Me.Name = "obroRaMsg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "obroRaMsg"
        Me.TlpYNC.ResumeLayout(False)
        Me.tlpYesNot.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents TlpYNC As TableLayoutPanel
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents tlpYesNot As TableLayoutPanel
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents RtbMsg As RichTextBox
End Class
