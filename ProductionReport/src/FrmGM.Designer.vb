<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGM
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.llbEditName = New System.Windows.Forms.LinkLabel()
        Me.llbEditPhone = New System.Windows.Forms.LinkLabel()
        Me.llbEditEmail = New System.Windows.Forms.LinkLabel()
        Me.LblName = New System.Windows.Forms.Label()
        Me.LblEmail = New System.Windows.Forms.Label()
        Me.LblPhone = New System.Windows.Forms.Label()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnMe = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.llbEditName, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.llbEditPhone, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.llbEditEmail, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LblName, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPhone, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblEmail, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnOK, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnMe, 2, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(510, 368)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 3)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(448, 78)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Verify Manager/GM"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(31, 130)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 58)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Contact"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 190)
        Me.Label3.Margin = New System.Windows.Forms.Padding(1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(198, 58)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Cell phone #"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(31, 250)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 58)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Email Address"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'llbEditName
        '
        Me.llbEditName.AutoSize = True
        Me.llbEditName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbEditName.Location = New System.Drawing.Point(431, 130)
        Me.llbEditName.Margin = New System.Windows.Forms.Padding(1)
        Me.llbEditName.Name = "llbEditName"
        Me.llbEditName.Size = New System.Drawing.Size(48, 58)
        Me.llbEditName.TabIndex = 4
        Me.llbEditName.TabStop = True
        Me.llbEditName.Text = "Edit"
        Me.llbEditName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'llbEditPhone
        '
        Me.llbEditPhone.AutoSize = True
        Me.llbEditPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbEditPhone.Location = New System.Drawing.Point(431, 190)
        Me.llbEditPhone.Margin = New System.Windows.Forms.Padding(1)
        Me.llbEditPhone.Name = "llbEditPhone"
        Me.llbEditPhone.Size = New System.Drawing.Size(48, 58)
        Me.llbEditPhone.TabIndex = 5
        Me.llbEditPhone.TabStop = True
        Me.llbEditPhone.Text = "Edit"
        Me.llbEditPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'llbEditEmail
        '
        Me.llbEditEmail.AutoSize = True
        Me.llbEditEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbEditEmail.Location = New System.Drawing.Point(431, 250)
        Me.llbEditEmail.Margin = New System.Windows.Forms.Padding(1)
        Me.llbEditEmail.Name = "llbEditEmail"
        Me.llbEditEmail.Size = New System.Drawing.Size(48, 58)
        Me.llbEditEmail.TabIndex = 6
        Me.llbEditEmail.TabStop = True
        Me.llbEditEmail.Text = "Edit"
        Me.llbEditEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblName.ForeColor = System.Drawing.Color.Blue
        Me.LblName.Location = New System.Drawing.Point(231, 130)
        Me.LblName.Margin = New System.Windows.Forms.Padding(1)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(198, 58)
        Me.LblName.TabIndex = 7
        Me.LblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEmail
        '
        Me.LblEmail.AutoSize = True
        Me.LblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEmail.ForeColor = System.Drawing.Color.Blue
        Me.LblEmail.Location = New System.Drawing.Point(231, 250)
        Me.LblEmail.Margin = New System.Windows.Forms.Padding(1)
        Me.LblEmail.Name = "LblEmail"
        Me.LblEmail.Size = New System.Drawing.Size(198, 58)
        Me.LblEmail.TabIndex = 9
        Me.LblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblPhone
        '
        Me.LblPhone.AutoSize = True
        Me.LblPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPhone.ForeColor = System.Drawing.Color.Blue
        Me.LblPhone.Location = New System.Drawing.Point(231, 190)
        Me.LblPhone.Margin = New System.Windows.Forms.Padding(1)
        Me.LblPhone.Name = "LblPhone"
        Me.LblPhone.Size = New System.Drawing.Size(198, 58)
        Me.LblPhone.TabIndex = 8
        Me.LblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnOK
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.BtnOK, 3)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOK.Location = New System.Drawing.Point(33, 312)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(444, 34)
        Me.BtnOK.TabIndex = 10
        Me.BtnOK.Text = "Continue"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnMe
        '
        Me.BtnMe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnMe.Location = New System.Drawing.Point(233, 102)
        Me.BtnMe.Name = "BtnMe"
        Me.BtnMe.Size = New System.Drawing.Size(194, 24)
        Me.BtnMe.TabIndex = 11
        Me.BtnMe.Text = "Change manager to me"
        Me.BtnMe.UseVisualStyleBackColor = True
        '
        'FrmGM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(520, 378)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmGM"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Verify Manager"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents llbEditName As LinkLabel
    Friend WithEvents llbEditPhone As LinkLabel
    Friend WithEvents llbEditEmail As LinkLabel
    Friend WithEvents LblName As Label
    Friend WithEvents LblPhone As Label
    Friend WithEvents LblEmail As Label
    Friend WithEvents BtnOK As Button
    Friend WithEvents BtnMe As Button
End Class
