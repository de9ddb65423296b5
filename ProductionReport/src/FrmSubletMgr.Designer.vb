<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSubletMgr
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
        Me.tlpSublet = New System.Windows.Forms.TableLayoutPanel()
        Me.lblRO = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tlpSubletButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lvwAvail = New System.Windows.Forms.ListView()
        Me.AvailCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AvailSublet = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.tlpSubletItems = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCreateSublet = New System.Windows.Forms.Button()
        Me.BtnCompleteAll = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnEditSublet = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.lvwSel = New System.Windows.Forms.ListView()
        Me.SelCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Cat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SelSublet = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lvwDone = New System.Windows.Forms.ListView()
        Me.DateStamp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CompItem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.tlpSublet.SuspendLayout()
        Me.tlpSubletButtons.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpSubletItems.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpSublet
        '
        Me.tlpSublet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tlpSublet.ColumnCount = 6
        Me.tlpSublet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSublet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.tlpSublet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpSublet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpSublet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 400.0!))
        Me.tlpSublet.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSublet.Controls.Add(Me.lblRO, 4, 2)
        Me.tlpSublet.Controls.Add(Me.Label1, 2, 2)
        Me.tlpSublet.Controls.Add(Me.tlpSubletButtons, 1, 3)
        Me.tlpSublet.Controls.Add(Me.lvwAvail, 2, 3)
        Me.tlpSublet.Controls.Add(Me.TableLayoutPanel1, 3, 3)
        Me.tlpSublet.Controls.Add(Me.tlpSubletItems, 4, 3)
        Me.tlpSublet.Controls.Add(Me.Label28, 1, 1)
        Me.tlpSublet.Controls.Add(Me.btnHelp, 3, 2)
        Me.tlpSublet.Controls.Add(Me.Label3, 4, 4)
        Me.tlpSublet.Controls.Add(Me.Panel1, 5, 3)
        Me.tlpSublet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSublet.Location = New System.Drawing.Point(6, 6)
        Me.tlpSublet.Margin = New System.Windows.Forms.Padding(6)
        Me.tlpSublet.Name = "tlpSublet"
        Me.tlpSublet.RowCount = 5
        Me.tlpSublet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSublet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpSublet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpSublet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 478.0!))
        Me.tlpSublet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSublet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSublet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSublet.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSublet.Size = New System.Drawing.Size(892, 601)
        Me.tlpSublet.TabIndex = 1
        '
        'lblRO
        '
        Me.lblRO.AutoSize = True
        Me.lblRO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRO.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRO.ForeColor = System.Drawing.Color.Blue
        Me.lblRO.Location = New System.Drawing.Point(457, 62)
        Me.lblRO.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRO.Name = "lblRO"
        Me.lblRO.Size = New System.Drawing.Size(398, 28)
        Me.lblRO.TabIndex = 6
        Me.lblRO.Text = "Sublet items for RO"
        Me.lblRO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(197, 62)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 28)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Available Sublet"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpSubletButtons
        '
        Me.tlpSubletButtons.ColumnCount = 1
        Me.tlpSubletButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.tlpSubletButtons.Controls.Add(Me.Button17, 0, 16)
        Me.tlpSubletButtons.Controls.Add(Me.Button16, 0, 15)
        Me.tlpSubletButtons.Controls.Add(Me.Button15, 0, 14)
        Me.tlpSubletButtons.Controls.Add(Me.Button14, 0, 13)
        Me.tlpSubletButtons.Controls.Add(Me.Button13, 0, 12)
        Me.tlpSubletButtons.Controls.Add(Me.Button12, 0, 11)
        Me.tlpSubletButtons.Controls.Add(Me.Button11, 0, 10)
        Me.tlpSubletButtons.Controls.Add(Me.Button10, 0, 9)
        Me.tlpSubletButtons.Controls.Add(Me.Button9, 0, 8)
        Me.tlpSubletButtons.Controls.Add(Me.Button8, 0, 7)
        Me.tlpSubletButtons.Controls.Add(Me.Button7, 0, 6)
        Me.tlpSubletButtons.Controls.Add(Me.Button6, 0, 5)
        Me.tlpSubletButtons.Controls.Add(Me.Button5, 0, 4)
        Me.tlpSubletButtons.Controls.Add(Me.Button4, 0, 3)
        Me.tlpSubletButtons.Controls.Add(Me.Button3, 0, 2)
        Me.tlpSubletButtons.Controls.Add(Me.Button2, 0, 1)
        Me.tlpSubletButtons.Controls.Add(Me.Button1, 0, 0)
        Me.tlpSubletButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSubletButtons.Location = New System.Drawing.Point(36, 91)
        Me.tlpSubletButtons.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpSubletButtons.Name = "tlpSubletButtons"
        Me.tlpSubletButtons.RowCount = 17
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.882352!))
        Me.tlpSubletButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSubletButtons.Size = New System.Drawing.Size(160, 478)
        Me.tlpSubletButtons.TabIndex = 1
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.DarkOrange
        Me.Button17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(0, 448)
        Me.Button17.Margin = New System.Windows.Forms.Padding(0)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(160, 30)
        Me.Button17.TabIndex = 16
        Me.Button17.Tag = "O"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.DarkOrange
        Me.Button16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(0, 420)
        Me.Button16.Margin = New System.Windows.Forms.Padding(0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(160, 28)
        Me.Button16.TabIndex = 15
        Me.Button16.Tag = "W"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.DarkOrange
        Me.Button15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.Location = New System.Drawing.Point(0, 392)
        Me.Button15.Margin = New System.Windows.Forms.Padding(0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(160, 28)
        Me.Button15.TabIndex = 14
        Me.Button15.Tag = "U"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.DarkOrange
        Me.Button14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Black
        Me.Button14.Location = New System.Drawing.Point(0, 364)
        Me.Button14.Margin = New System.Windows.Forms.Padding(0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(160, 28)
        Me.Button14.TabIndex = 13
        Me.Button14.Tag = "T"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.DarkOrange
        Me.Button13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(0, 336)
        Me.Button13.Margin = New System.Windows.Forms.Padding(0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(160, 28)
        Me.Button13.TabIndex = 12
        Me.Button13.Tag = "Z"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.DarkOrange
        Me.Button12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(0, 308)
        Me.Button12.Margin = New System.Windows.Forms.Padding(0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(160, 28)
        Me.Button12.TabIndex = 11
        Me.Button12.Tag = "S"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.DarkOrange
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(0, 280)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(160, 28)
        Me.Button11.TabIndex = 10
        Me.Button11.Tag = "R"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.DarkOrange
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(0, 252)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(160, 28)
        Me.Button10.TabIndex = 9
        Me.Button10.Tag = "P"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.DarkOrange
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(0, 224)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(160, 28)
        Me.Button9.TabIndex = 8
        Me.Button9.Tag = "F"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.DarkOrange
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(0, 196)
        Me.Button8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(160, 28)
        Me.Button8.TabIndex = 7
        Me.Button8.Tag = "L"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.DarkOrange
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(0, 168)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(160, 28)
        Me.Button7.TabIndex = 6
        Me.Button7.Tag = "C"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.DarkOrange
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(0, 140)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(160, 28)
        Me.Button6.TabIndex = 5
        Me.Button6.Tag = "G"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.DarkOrange
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(0, 112)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(160, 28)
        Me.Button5.TabIndex = 4
        Me.Button5.Tag = "D"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.DarkOrange
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(0, 84)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(160, 28)
        Me.Button4.TabIndex = 3
        Me.Button4.Tag = "B"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.DarkOrange
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(0, 56)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(160, 28)
        Me.Button3.TabIndex = 2
        Me.Button3.Tag = "N"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DarkOrange
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(0, 28)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(160, 28)
        Me.Button2.TabIndex = 1
        Me.Button2.Tag = "K"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkOrange
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(160, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Tag = "A"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'lvwAvail
        '
        Me.lvwAvail.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.AvailCode, Me.AvailSublet})
        Me.lvwAvail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwAvail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwAvail.FullRowSelect = True
        Me.lvwAvail.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwAvail.HideSelection = False
        Me.lvwAvail.Location = New System.Drawing.Point(198, 93)
        Me.lvwAvail.Margin = New System.Windows.Forms.Padding(2)
        Me.lvwAvail.Name = "lvwAvail"
        Me.lvwAvail.Size = New System.Drawing.Size(196, 474)
        Me.lvwAvail.TabIndex = 0
        Me.lvwAvail.UseCompatibleStateImageBehavior = False
        Me.lvwAvail.View = System.Windows.Forms.View.Details
        '
        'AvailCode
        '
        Me.AvailCode.Text = "Sublet Code"
        Me.AvailCode.Width = 0
        '
        'AvailSublet
        '
        Me.AvailSublet.Text = "Sublet Item"
        Me.AvailSublet.Width = 190
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnAdd, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRemove, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(399, 94)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(54, 472)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImage = My.Resources.Resources.SymbolRightArrow
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdd.Location = New System.Drawing.Point(3, 25)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(48, 54)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Visible = False
        '
        'btnRemove
        '
        Me.btnRemove.BackgroundImage = My.Resources.Resources.SymbolLeftArrow
        Me.btnRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemove.Location = New System.Drawing.Point(3, 145)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(48, 54)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.UseVisualStyleBackColor = True
        Me.btnRemove.Visible = False
        '
        'tlpSubletItems
        '
        Me.tlpSubletItems.ColumnCount = 4
        Me.tlpSubletItems.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSubletItems.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSubletItems.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSubletItems.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpSubletItems.Controls.Add(Me.BtnCreateSublet, 0, 1)
        Me.tlpSubletItems.Controls.Add(Me.BtnCompleteAll, 3, 1)
        Me.tlpSubletItems.Controls.Add(Me.Label2, 0, 4)
        Me.tlpSubletItems.Controls.Add(Me.btnEditSublet, 1, 1)
        Me.tlpSubletItems.Controls.Add(Me.btnClear, 2, 1)
        Me.tlpSubletItems.Controls.Add(Me.lvwSel, 0, 0)
        Me.tlpSubletItems.Controls.Add(Me.btnCancel, 0, 2)
        Me.tlpSubletItems.Controls.Add(Me.btnSave, 0, 3)
        Me.tlpSubletItems.Controls.Add(Me.lvwDone, 0, 5)
        Me.tlpSubletItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSubletItems.Location = New System.Drawing.Point(457, 92)
        Me.tlpSubletItems.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpSubletItems.Name = "tlpSubletItems"
        Me.tlpSubletItems.RowCount = 6
        Me.tlpSubletItems.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSubletItems.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpSubletItems.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpSubletItems.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpSubletItems.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpSubletItems.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.tlpSubletItems.Size = New System.Drawing.Size(398, 476)
        Me.tlpSubletItems.TabIndex = 8
        '
        'BtnCreateSublet
        '
        Me.BtnCreateSublet.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnCreateSublet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnCreateSublet.Location = New System.Drawing.Point(3, 226)
        Me.BtnCreateSublet.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.BtnCreateSublet.Name = "BtnCreateSublet"
        Me.BtnCreateSublet.Size = New System.Drawing.Size(93, 28)
        Me.BtnCreateSublet.TabIndex = 5
        Me.BtnCreateSublet.Text = "Create New"
        Me.BtnCreateSublet.UseVisualStyleBackColor = False
        Me.BtnCreateSublet.Visible = False
        '
        'BtnCompleteAll
        '
        Me.BtnCompleteAll.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnCompleteAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnCompleteAll.Location = New System.Drawing.Point(303, 226)
        Me.BtnCompleteAll.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.BtnCompleteAll.Name = "BtnCompleteAll"
        Me.BtnCompleteAll.Size = New System.Drawing.Size(94, 28)
        Me.BtnCompleteAll.TabIndex = 4
        Me.BtnCompleteAll.Text = "Complete All"
        Me.BtnCompleteAll.UseVisualStyleBackColor = False
        Me.BtnCompleteAll.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.tlpSubletItems.SetColumnSpan(Me.Label2, 4)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(1, 326)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(396, 24)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Completed Sublet"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEditSublet
        '
        Me.btnEditSublet.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnEditSublet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditSublet.Location = New System.Drawing.Point(102, 226)
        Me.btnEditSublet.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        Me.btnEditSublet.Name = "btnEditSublet"
        Me.btnEditSublet.Size = New System.Drawing.Size(93, 28)
        Me.btnEditSublet.TabIndex = 4
        Me.btnEditSublet.Text = "Edit"
        Me.btnEditSublet.UseVisualStyleBackColor = False
        Me.btnEditSublet.Visible = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClear.Location = New System.Drawing.Point(204, 226)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(92, 28)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "Clear All"
        Me.btnClear.UseVisualStyleBackColor = False
        Me.btnClear.Visible = False
        '
        'lvwSel
        '
        Me.lvwSel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SelCode, Me.Cat, Me.SelSublet})
        Me.tlpSubletItems.SetColumnSpan(Me.lvwSel, 4)
        Me.lvwSel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwSel.FullRowSelect = True
        Me.lvwSel.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwSel.HideSelection = False
        Me.lvwSel.Location = New System.Drawing.Point(2, 2)
        Me.lvwSel.Margin = New System.Windows.Forms.Padding(2)
        Me.lvwSel.Name = "lvwSel"
        Me.lvwSel.Size = New System.Drawing.Size(394, 221)
        Me.lvwSel.TabIndex = 2
        Me.lvwSel.UseCompatibleStateImageBehavior = False
        Me.lvwSel.View = System.Windows.Forms.View.Details
        '
        'SelCode
        '
        Me.SelCode.Text = "Sublet Code"
        Me.SelCode.Width = 0
        '
        'Cat
        '
        Me.Cat.Text = "Category"
        Me.Cat.Width = 100
        '
        'SelSublet
        '
        Me.SelSublet.Text = "Sublet Items on RO"
        Me.SelSublet.Width = 290
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tlpSubletItems.SetColumnSpan(Me.btnCancel, 4)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancel.Location = New System.Drawing.Point(1, 256)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(396, 28)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tlpSubletItems.SetColumnSpan(Me.btnSave, 4)
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Location = New System.Drawing.Point(1, 286)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(396, 38)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save and Close"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Visible = False
        '
        'lvwDone
        '
        Me.lvwDone.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DateStamp, Me.CompItem})
        Me.tlpSubletItems.SetColumnSpan(Me.lvwDone, 4)
        Me.lvwDone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwDone.FullRowSelect = True
        Me.lvwDone.HideSelection = False
        Me.lvwDone.Location = New System.Drawing.Point(3, 354)
        Me.lvwDone.MultiSelect = False
        Me.lvwDone.Name = "lvwDone"
        Me.lvwDone.Size = New System.Drawing.Size(392, 119)
        Me.lvwDone.TabIndex = 8
        Me.lvwDone.UseCompatibleStateImageBehavior = False
        Me.lvwDone.View = System.Windows.Forms.View.Details
        '
        'DateStamp
        '
        Me.DateStamp.Text = "Date Completed"
        Me.DateStamp.Width = 127
        '
        'CompItem
        '
        Me.CompItem.Text = "Sublet Item"
        Me.CompItem.Width = 261
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.tlpSublet.SetColumnSpan(Me.Label28, 4)
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(37, 32)
        Me.Label28.Margin = New System.Windows.Forms.Padding(1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(818, 28)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "Sublet Manager"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnHelp
        '
        Me.btnHelp.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.Location = New System.Drawing.Point(411, 62)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(15, 1, 15, 1)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(30, 28)
        Me.btnHelp.TabIndex = 9
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(459, 569)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(394, 32)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Double-click to remove completed item"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnDown)
        Me.Panel1.Controls.Add(Me.btnUp)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(856, 91)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(36, 478)
        Me.Panel1.TabIndex = 11
        '
        'btnDown
        '
        Me.btnDown.BackgroundImage = My.Resources.Resources.SymbolDownArrow
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDown.Location = New System.Drawing.Point(2, 84)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(31, 31)
        Me.btnDown.TabIndex = 1
        Me.btnDown.UseVisualStyleBackColor = True
        Me.btnDown.Visible = False
        '
        'btnUp
        '
        Me.btnUp.BackgroundImage = My.Resources.Resources.SymbolUpArrow
        Me.btnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUp.Location = New System.Drawing.Point(2, 32)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(31, 31)
        Me.btnUp.TabIndex = 0
        Me.btnUp.UseVisualStyleBackColor = True
        Me.btnUp.Visible = False
        '
        'FrmSubletMgr
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(904, 613)
        Me.Controls.Add(Me.tlpSublet)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmSubletMgr"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmSubletMgr"
        Me.tlpSublet.ResumeLayout(False)
        Me.tlpSublet.PerformLayout()
        Me.tlpSubletButtons.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tlpSubletItems.ResumeLayout(False)
        Me.tlpSubletItems.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpSublet As TableLayoutPanel
    Friend WithEvents tlpSubletButtons As TableLayoutPanel
    Friend WithEvents Button17 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents lvwAvail As ListView
    Friend WithEvents AvailCode As ColumnHeader
    Friend WithEvents AvailSublet As ColumnHeader
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents btnEditSublet As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents lvwSel As ListView
    Friend WithEvents SelCode As ColumnHeader
    Friend WithEvents SelSublet As ColumnHeader
    Friend WithEvents lblRO As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnRemove As Button
    Friend WithEvents tlpSubletItems As TableLayoutPanel
    Friend WithEvents btnSave As Button
    Friend WithEvents Cat As ColumnHeader
    Friend WithEvents btnHelp As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lvwDone As ListView
    Friend WithEvents DateStamp As ColumnHeader
    Friend WithEvents CompItem As ColumnHeader
    Friend WithEvents BtnCompleteAll As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnDown As Button
    Friend WithEvents btnUp As Button
    Friend WithEvents BtnCreateSublet As Button
End Class
