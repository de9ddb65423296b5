<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmSQL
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnListAll = New System.Windows.Forms.Button()
        Me.tbxSQL = New System.Windows.Forms.TextBox()
        Me.lblSQL = New System.Windows.Forms.Label()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grdMain = New System.Windows.Forms.DataGridView()
        Me.cbxTables = New System.Windows.Forms.ComboBox()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.btnListTop = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.BtnConvert = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 77.57417!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.860384!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.369983!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.195463!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnListAll, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbxSQL, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSQL, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRun, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.grdMain, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cbxTables, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnInfo, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnListTop, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCount, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnConvert, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1146, 550)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnListAll
        '
        Me.btnListAll.Location = New System.Drawing.Point(1078, 87)
        Me.btnListAll.Name = "btnListAll"
        Me.btnListAll.Size = New System.Drawing.Size(65, 21)
        Me.btnListAll.TabIndex = 120
        Me.btnListAll.Text = "List All"
        Me.btnListAll.UseVisualStyleBackColor = True
        '
        'tbxSQL
        '
        Me.tbxSQL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxSQL.Location = New System.Drawing.Point(3, 3)
        Me.tbxSQL.Multiline = True
        Me.tbxSQL.Name = "tbxSQL"
        Me.TableLayoutPanel1.SetRowSpan(Me.tbxSQL, 2)
        Me.tbxSQL.Size = New System.Drawing.Size(883, 50)
        Me.tbxSQL.TabIndex = 0
        '
        'lblSQL
        '
        Me.lblSQL.AutoSize = True
        Me.lblSQL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSQL.Location = New System.Drawing.Point(3, 59)
        Me.lblSQL.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.lblSQL.Name = "lblSQL"
        Me.TableLayoutPanel1.SetRowSpan(Me.lblSQL, 2)
        Me.lblSQL.Size = New System.Drawing.Size(883, 50)
        Me.lblSQL.TabIndex = 1
        '
        'btnRun
        '
        Me.btnRun.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRun.Location = New System.Drawing.Point(892, 3)
        Me.btnRun.Name = "btnRun"
        Me.TableLayoutPanel1.SetRowSpan(Me.btnRun, 2)
        Me.btnRun.Size = New System.Drawing.Size(107, 50)
        Me.btnRun.TabIndex = 2
        Me.btnRun.Text = "Run SQL"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnClose, 2)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Location = New System.Drawing.Point(1005, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(138, 22)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.grdMain.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdMain.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel1.SetColumnSpan(Me.grdMain, 4)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.DefaultCellStyle = DataGridViewCellStyle3
        Me.grdMain.Location = New System.Drawing.Point(3, 115)
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersWidth = 62
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.grdMain.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdMain.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdMain.Size = New System.Drawing.Size(1140, 432)
        Me.grdMain.TabIndex = 116
        Me.grdMain.TabStop = False
        '
        'cbxTables
        '
        Me.cbxTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxTables.FormattingEnabled = True
        Me.cbxTables.Location = New System.Drawing.Point(892, 59)
        Me.cbxTables.Name = "cbxTables"
        Me.cbxTables.Size = New System.Drawing.Size(107, 21)
        Me.cbxTables.TabIndex = 117
        '
        'btnInfo
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnInfo, 2)
        Me.btnInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnInfo.Location = New System.Drawing.Point(1005, 59)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(138, 22)
        Me.btnInfo.TabIndex = 118
        Me.btnInfo.Text = "Info"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'btnListTop
        '
        Me.btnListTop.Location = New System.Drawing.Point(1005, 87)
        Me.btnListTop.Name = "btnListTop"
        Me.btnListTop.Size = New System.Drawing.Size(67, 21)
        Me.btnListTop.TabIndex = 119
        Me.btnListTop.Text = "List Top"
        Me.btnListTop.UseVisualStyleBackColor = True
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblCount, 2)
        Me.lblCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(1005, 28)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(138, 28)
        Me.lblCount.TabIndex = 121
        '
        'BtnConvert
        '
        Me.BtnConvert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnConvert.Location = New System.Drawing.Point(891, 86)
        Me.BtnConvert.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BtnConvert.Name = "BtnConvert"
        Me.BtnConvert.Size = New System.Drawing.Size(109, 24)
        Me.BtnConvert.TabIndex = 122
        Me.BtnConvert.Text = "Convert to list"
        Me.BtnConvert.UseVisualStyleBackColor = True
        '
        'FrmSQL
        '
        Me.AcceptButton = Me.btnRun
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1146, 550)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "FrmSQL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SQL Statement"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents tbxSQL As TextBox
    Friend WithEvents lblSQL As Label
    Friend WithEvents btnRun As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents grdMain As DataGridView
    Friend WithEvents cbxTables As ComboBox
    Friend WithEvents btnInfo As Button
    Friend WithEvents btnListTop As Button
    Friend WithEvents btnListAll As Button
    Friend WithEvents lblCount As Label
    Friend WithEvents BtnConvert As Button
End Class
