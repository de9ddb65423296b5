Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()

        '
        'tlp18
        '
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))

        Me.tlp18.Size = New System.Drawing.Size(910, 576)
        Me.tlp18.TabIndex = 0
        '
        'Label37
        '
        Label37.AutoSize = True
        Me.tlp18.SetColumnSpan(Label37, 7)
        Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Label37.Font = New System.Drawing.Font("Calibri", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.Location = New System.Drawing.Point(136, 88)
        Label37.Margin = New System.Windows.Forms.Padding(1)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(638, 38)
        Label37.TabIndex = 0
        Label37.Text = "Screen Grid and Printing Options"
        Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Label38.AutoSize = True
        Me.tlp18.SetColumnSpan(Label38, 4)
        Label38.Dock = System.Windows.Forms.DockStyle.Fill
        Label38.Font = New System.Drawing.Font("Calibri", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label38.Location = New System.Drawing.Point(136, 168)
        Label38.Margin = New System.Windows.Forms.Padding(1)
        Label38.Name = "Label38"
        Label38.Size = New System.Drawing.Size(318, 30)
        Label38.TabIndex = 1
        Label38.Text = "Screen Grid"
        Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Label43.AutoSize = True
        Me.tlp18.SetColumnSpan(Label43, 3)
        Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Label43.Font = New System.Drawing.Font("Calibri", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.Location = New System.Drawing.Point(456, 168)
        Label43.Margin = New System.Windows.Forms.Padding(1)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(318, 30)
        Label43.TabIndex = 2
        Label43.Text = "Printing Grid"
        Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Label44.AutoSize = True
        Me.tlp18.SetColumnSpan(Label44, 2)
        Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Label44.Location = New System.Drawing.Point(136, 200)
        Label44.Margin = New System.Windows.Forms.Padding(1)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(158, 28)
        Label44.TabIndex = 3
        Label44.Text = "Column Heading Font"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Label45.AutoSize = True
        Me.tlp18.SetColumnSpan(Label45, 2)
        Label45.Dock = System.Windows.Forms.DockStyle.Fill
        Label45.Location = New System.Drawing.Point(136, 230)
        Label45.Margin = New System.Windows.Forms.Padding(1)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(158, 28)
        Label45.TabIndex = 4
        Label45.Text = "Column Heading Font Size"
        Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Label46.AutoSize = True
        Me.tlp18.SetColumnSpan(Label46, 2)
        Label46.Dock = System.Windows.Forms.DockStyle.Fill
        Label46.Location = New System.Drawing.Point(136, 260)
        Label46.Margin = New System.Windows.Forms.Padding(1)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(158, 28)
        Label46.TabIndex = 5
        Label46.Text = "Grid Cell Font"
        Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Label47.AutoSize = True
        Me.tlp18.SetColumnSpan(Label47, 2)
        Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Label47.Location = New System.Drawing.Point(136, 290)
        Label47.Margin = New System.Windows.Forms.Padding(1)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(158, 28)
        Label47.TabIndex = 6
        Label47.Text = "Grid Cell Font Size"
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.Dock = System.Windows.Forms.DockStyle.Fill
        Label49.Location = New System.Drawing.Point(456, 200)
        Label49.Margin = New System.Windows.Forms.Padding(1)
        Label49.Name = "Label49"
        Label49.Size = New System.Drawing.Size(158, 28)
        Label49.TabIndex = 8
        Label49.Text = "Column Heading Font"
        Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label50
        '
        Label50.AutoSize = True
        Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Label50.Location = New System.Drawing.Point(456, 230)
        Label50.Margin = New System.Windows.Forms.Padding(1)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(158, 28)
        Label50.TabIndex = 9
        Label50.Text = "Column Heading Font Size"
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Label51.AutoSize = True
        Label51.Dock = System.Windows.Forms.DockStyle.Fill
        Label51.Location = New System.Drawing.Point(456, 260)
        Label51.Margin = New System.Windows.Forms.Padding(1)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(158, 28)
        Label51.TabIndex = 10
        Label51.Text = "Grid Cell Font"
        Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Label52.AutoSize = True
        Label52.Dock = System.Windows.Forms.DockStyle.Fill
        Label52.Location = New System.Drawing.Point(456, 290)
        Label52.Margin = New System.Windows.Forms.Padding(1)
        Label52.Name = "Label52"
        Label52.Size = New System.Drawing.Size(158, 28)
        Label52.TabIndex = 11
        Label52.Text = "Grid Cell Font Size"
        Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbxScrnHdgFont
        '
        Me.tlp18.SetColumnSpan(Me.cbxScrnHdgFont, 2)
        Me.cbxScrnHdgFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxScrnHdgFont.FormattingEnabled = True
        Me.cbxScrnHdgFont.Location = New System.Drawing.Point(297, 204)
        Me.cbxScrnHdgFont.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.cbxScrnHdgFont.Name = "cbxScrnHdgFont"
        Me.cbxScrnHdgFont.Size = New System.Drawing.Size(156, 23)
        Me.cbxScrnHdgFont.TabIndex = 13
        '
        'cbxScrnCellFont
        '
        Me.tlp18.SetColumnSpan(Me.cbxScrnCellFont, 2)
        Me.cbxScrnCellFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxScrnCellFont.FormattingEnabled = True
        Me.cbxScrnCellFont.Location = New System.Drawing.Point(297, 264)
        Me.cbxScrnCellFont.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.cbxScrnCellFont.Name = "cbxScrnCellFont"
        Me.cbxScrnCellFont.Size = New System.Drawing.Size(156, 23)
        Me.cbxScrnCellFont.TabIndex = 14
        '
        'cbxPrtHdgFont
        '
        Me.tlp18.SetColumnSpan(Me.cbxPrtHdgFont, 2)
        Me.cbxPrtHdgFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxPrtHdgFont.FormattingEnabled = True
        Me.cbxPrtHdgFont.Location = New System.Drawing.Point(617, 204)
        Me.cbxPrtHdgFont.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.cbxPrtHdgFont.Name = "cbxPrtHdgFont"
        Me.cbxPrtHdgFont.Size = New System.Drawing.Size(156, 23)
        Me.cbxPrtHdgFont.TabIndex = 15
        '
        'cbxPrtCellFont
        '
        Me.tlp18.SetColumnSpan(Me.cbxPrtCellFont, 2)
        Me.cbxPrtCellFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxPrtCellFont.FormattingEnabled = True
        Me.cbxPrtCellFont.Location = New System.Drawing.Point(617, 264)
        Me.cbxPrtCellFont.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.cbxPrtCellFont.Name = "cbxPrtCellFont"
        Me.cbxPrtCellFont.Size = New System.Drawing.Size(156, 23)
        Me.cbxPrtCellFont.TabIndex = 16
        '
        'nudScrnHdrFontSize
        '
        Me.nudScrnHdrFontSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudScrnHdrFontSize.Location = New System.Drawing.Point(297, 234)
        Me.nudScrnHdrFontSize.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.nudScrnHdrFontSize.Maximum = New Decimal(New Integer() {14, 0, 0, 0})
        Me.nudScrnHdrFontSize.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudScrnHdrFontSize.Name = "nudScrnHdrFontSize"
        Me.nudScrnHdrFontSize.Size = New System.Drawing.Size(52, 23)
        Me.nudScrnHdrFontSize.TabIndex = 17
        Me.nudScrnHdrFontSize.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.nudScrnHdrFontSize.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'nudScrnCellFontSize
        '
        Me.nudScrnCellFontSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudScrnCellFontSize.Location = New System.Drawing.Point(297, 294)
        Me.nudScrnCellFontSize.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.nudScrnCellFontSize.Maximum = New Decimal(New Integer() {18, 0, 0, 0})
        Me.nudScrnCellFontSize.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudScrnCellFontSize.Name = "nudScrnCellFontSize"
        Me.nudScrnCellFontSize.Size = New System.Drawing.Size(52, 23)
        Me.nudScrnCellFontSize.TabIndex = 18
        Me.nudScrnCellFontSize.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.nudScrnCellFontSize.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'nudPrtHdrFontSize
        '
        Me.nudPrtHdrFontSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPrtHdrFontSize.Location = New System.Drawing.Point(617, 234)
        Me.nudPrtHdrFontSize.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.nudPrtHdrFontSize.Maximum = New Decimal(New Integer() {14, 0, 0, 0})
        Me.nudPrtHdrFontSize.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPrtHdrFontSize.Name = "nudPrtHdrFontSize"
        Me.nudPrtHdrFontSize.Size = New System.Drawing.Size(52, 23)
        Me.nudPrtHdrFontSize.TabIndex = 20
        Me.nudPrtHdrFontSize.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.nudPrtHdrFontSize.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'nudPrtCellFontSize
        '
        Me.nudPrtCellFontSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudPrtCellFontSize.Location = New System.Drawing.Point(617, 294)
        Me.nudPrtCellFontSize.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.nudPrtCellFontSize.Maximum = New Decimal(New Integer() {14, 0, 0, 0})
        Me.nudPrtCellFontSize.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPrtCellFontSize.Name = "nudPrtCellFontSize"
        Me.nudPrtCellFontSize.Size = New System.Drawing.Size(52, 23)
        Me.nudPrtCellFontSize.TabIndex = 21
        Me.nudPrtCellFontSize.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.nudPrtCellFontSize.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'btnResetPrt
        '
        Me.tlp18.SetColumnSpan(Me.btnResetPrt, 2)
        Me.btnResetPrt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnResetPrt.Location = New System.Drawing.Point(617, 351)
        Me.btnResetPrt.Margin = New System.Windows.Forms.Padding(2)
        Me.btnResetPrt.Name = "btnResetPrt"
        Me.tlp18.SetRowSpan(Me.btnResetPrt, 2)
        Me.btnResetPrt.Size = New System.Drawing.Size(156, 76)
        Me.btnResetPrt.TabIndex = 24
        Me.btnResetPrt.Text = "Revert all printing settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "back to default settings"
        Me.btnResetPrt.UseVisualStyleBackColor = True
        '
        'btnResetScrn
        '
        Me.tlp18.SetColumnSpan(Me.btnResetScrn, 2)
        Me.btnResetScrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnResetScrn.Location = New System.Drawing.Point(297, 351)
        Me.btnResetScrn.Margin = New System.Windows.Forms.Padding(2)
        Me.btnResetScrn.Name = "btnResetScrn"
        Me.tlp18.SetRowSpan(Me.btnResetScrn, 2)
        Me.btnResetScrn.Size = New System.Drawing.Size(156, 76)
        Me.btnResetScrn.TabIndex = 23
        Me.btnResetScrn.Text = "Revert all screen settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "back to default sett" & "ings"
        Me.btnResetScrn.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Label99.AutoSize = True
        Me.tlp18.SetColumnSpan(Label99, 4)
        Label99.Dock = System.Windows.Forms.DockStyle.Fill
        Label99.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label99.ForeColor = System.Drawing.Color.Blue
        Label99.Location = New System.Drawing.Point(296, 128)
        Label99.Margin = New System.Windows.Forms.Padding(1)
        Label99.Name = "Label99"
        Label99.Size = New System.Drawing.Size(374, 38)
        Label99.TabIndex = 25
        Label99.Text = "Changes saved automatically"
        Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage26
        '
        TabPage26.BackColor = System.Drawing.Color.PaleGoldenrod
        TabPage26.Controls.Add(tlp26)
        TabPage26.Location = New System.Drawing.Point(4, 24)
        TabPage26.Name = "TabPage26"
        TabPage26.Padding = New System.Windows.Forms.Padding(3)
        TabPage26.Size = New System.Drawing.Size(914, 580)
        TabPage26.TabIndex = 45
        TabPage26.Tag = "26"
        TabPage26.Text = "26"
        '
        'tlp26
        '
        tlp26.ColumnCount = 7
        tlp26.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 13.0!))
        tlp26.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 200.0!))
        tlp26.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20.0!))
        tlp26.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        tlp26.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 30.0!))
        tlp26.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 30.0!))
        tlp26.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 13.0!))
        tlp26.Controls.Add(Label25, 3, 1)
        tlp26.Controls.Add(TableLayoutPanel11, 4, 2)
        tlp26.Controls.Add(TableLayoutPanel12, 1, 2)
        tlp26.Controls.Add(tlpCopySublet, 3, 2)
        tlp26.Controls.Add(chkActiveCopy, 1, 1)
        tlp26.Controls.Add(TableLayoutPanel4, 3, 3)
        tlp26.Controls.Add(btnClearSel, 1, 3)
        tlp26.Dock = DockStyle.Fill
        tlp26.Location = New System.Drawing.Point(3, 3)
        tlp26.Margin = New System.Windows.Forms.Padding(2)
        tlp26.Name = "tlp26"
        tlp26.RowCount = 5
        tlp26.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        tlp26.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp26.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp26.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp26.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        tlp26.Size = New System.Drawing.Size(908, 574)
        tlp26.TabIndex = 1
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Label25.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.Location = New System.Drawing.Point(234, 14)
        Label25.Margin = New System.Windows.Forms.Padding(1)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(600, 28)
        Label25.TabIndex = 5
        Label25.Text = "Sublet Copy Manager"
        Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel11
        '
        TableLayoutPanel11.ColumnCount = 1
        TableLayoutPanel11.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        TableLayoutPanel11.Controls.Add(Button39, 0, 1)
        TableLayoutPanel11.Controls.Add(Button40, 0, 3)
        TableLayoutPanel11.Dock = DockStyle.Fill
        TableLayoutPanel11.Location = New System.Drawing.Point(866, 44)
        TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(1)
        TableLayoutPanel11.Name = "TableLayoutPanel11"
        TableLayoutPanel11.RowCount = 5
        TableLayoutPanel11.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        TableLayoutPanel11.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        TableLayoutPanel11.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        TableLayoutPanel11.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        TableLayoutPanel11.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        TableLayoutPanel11.Size = New System.Drawing.Size(28, 466)
        TableLayoutPanel11.TabIndex = 6
        '
        'Button39
        '
        Button39.BackgroundImage = My.Resources.Resources.SymbolUpArrow
        Button39.BackgroundImageLayout = ImageLayout.Stretch
        Button39.Dock = DockStyle.Fill
        Button39.Location = New System.Drawing.Point(1, 189)
        Button39.Margin = New System.Windows.Forms.Padding(1)
        Button39.Name = "Button39"
        Button39.Size = New System.Drawing.Size(26, 28)
        Button39.TabIndex = 0
        Button39.UseVisualStyleBackColor = True
        Button39.Visible = False
        '
        'Button40
        '
        Button40.BackgroundImage = My.Resources.Resources.SymbolDownArrow
        Button40.BackgroundImageLayout = ImageLayout.Stretch
        Button40.Dock = DockStyle.Fill
        Button40.Location = New System.Drawing.Point(1, 249)
        Button40.Margin = New System.Windows.Forms.Padding(1)
        Button40.Name = "Button40"
        Button40.Size = New System.Drawing.Size(26, 28)
        Button40.TabIndex = 1
        Button40.UseVisualStyleBackColor = True
        Button40.Visible = False
        '
        'TableLayoutPanel12
        '
        TableLayoutPanel12.ColumnCount = 1
        TableLayoutPanel12.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        TableLayoutPanel12.Controls.Add(cbxSubletSourceCo, 0, 1)
        TableLayoutPanel12.Controls.Add(Label40, 0, 0)
        TableLayoutPanel12.Controls.Add(Label41, 0, 2)
        TableLayoutPanel12.Controls.Add(cbxSubletSourceShop, 0, 3)
        TableLayoutPanel12.Controls.Add(cbxCats, 0, 8)
        TableLayoutPanel12.Controls.Add(Label57, 0, 4)
        TableLayoutPanel12.Controls.Add(Label58, 0, 6)
        TableLayoutPanel12.Dock = DockStyle.Fill
        TableLayoutPanel12.Location = New System.Drawing.Point(16, 46)
        TableLayoutPanel12.Name = "TableLayoutPanel12"
        TableLayoutPanel12.RowCount = 9
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 10.0!))
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 10.0!))
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 10.0!))
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 10.0!))
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 10.0!))
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 10.0!))
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 10.0!))
        TableLayoutPanel12.RowStyles.Add(New RowStyle(SizeType.Percent, 10.0!))
        TableLayoutPanel12.Size = New System.Drawing.Size(194, 462)
        TableLayoutPanel12.TabIndex = 41
        '
        'cbxSubletSourceCo
        '
        cbxSubletSourceCo.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cbxSubletSourceCo.AutoCompleteSource = AutoCompleteSource.ListItems
        cbxSubletSourceCo.Dock = DockStyle.Fill
        cbxSubletSourceCo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbxSubletSourceCo.FormattingEnabled = True
        cbxSubletSourceCo.Location = New System.Drawing.Point(3, 57)
        cbxSubletSourceCo.Margin = New System.Windows.Forms.Padding(3, 7, 3, 7)
        cbxSubletSourceCo.Name = "cbxSubletSourceCo"
        cbxSubletSourceCo.Size = New System.Drawing.Size(188, 27)
        cbxSubletSourceCo.TabIndex = 40
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Dock = DockStyle.Fill
        Label40.Location = New System.Drawing.Point(1, 1)
        Label40.Margin = New System.Windows.Forms.Padding(1)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(192, 48)
        Label40.TabIndex = 41
        Label40.Text = "Select company to copy data from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select 'No Company' for independent shops"
        Label40.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Dock = DockStyle.Fill
        Label41.Location = New System.Drawing.Point(1, 102)
        Label41.Margin = New System.Windows.Forms.Padding(1)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(192, 49)
        Label41.TabIndex = 42
        Label41.Text = "Select shop to copy data from"
        Label41.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cbxSubletSourceShop
        '
        cbxSubletSourceShop.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        cbxSubletSourceShop.AutoCompleteSource = AutoCompleteSource.ListItems
        cbxSubletSourceShop.Dock = DockStyle.Fill
        cbxSubletSourceShop.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cbxSubletSourceShop.FormattingEnabled = True
        cbxSubletSourceShop.Location = New System.Drawing.Point(3, 159)
        cbxSubletSourceShop.Margin = New System.Windows.Forms.Padding(3, 7, 3, 7)
        cbxSubletSourceShop.Name = "cbxSubletSourceShop"
        cbxSubletSourceShop.Size = New System.Drawing.Size(188, 27)
        cbxSubletSourceShop.TabIndex = 41
        '
        'cbxCats
        '
        cbxCats.Dock = DockStyle.Fill
        cbxCats.FormattingEnabled = True
        cbxCats.Location = New System.Drawing.Point(3, 410)
        cbxCats.Name = "cbxCats"
        cbxCats.Size = New System.Drawing.Size(188, 23)
        cbxCats.TabIndex = 45
        '
        'Label57
        '
        Label57.AutoSize = True
        Label57.Dock = DockStyle.Fill
        Label57.Location = New System.Drawing.Point(3, 203)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(188, 51)
        Label57.TabIndex = 44
        Label57.Text = "Select one of the categories to display the items to be copied"
        Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Label58.AutoSize = True
        Label58.Dock = DockStyle.Fill
        Label58.Location = New System.Drawing.Point(3, 305)
        Label58.Name = "Label58"
        TableLayoutPanel12.SetRowSpan(Label58, 2)
        Label58.Size = New System.Drawing.Size(188, 102)
        Label58.TabIndex = 46
        Label58.Text = "This is the destination category for this shop's sublet categories." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "You can replace all or add to this category."
        Label58.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tlpCopySublet
        '
        tlpCopySublet.ColumnCount = 2
        tlp26.SetColumnSpan(tlpCopySublet, 2)
        tlpCopySublet.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 134.0!))
        tlpCopySublet.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        tlpCopySublet.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20.0!))
        tlpCopySublet.Controls.Add(btnSub16, 0, 16)
        tlpCopySublet.Controls.Add(btnSub15, 0, 15)
        tlpCopySublet.Controls.Add(btnSub14, 0, 14)
        tlpCopySublet.Controls.Add(btnSub13, 0, 13)
        tlpCopySublet.Controls.Add(btnSub12, 0, 12)
        tlpCopySublet.Controls.Add(lvwCopySublet, 1, 0)
        tlpCopySublet.Controls.Add(btnSub11, 0, 11)
        tlpCopySublet.Controls.Add(btnSub10, 0, 10)
        tlpCopySublet.Controls.Add(btnSub9, 0, 9)
        tlpCopySublet.Controls.Add(btnSub8, 0, 8)
        tlpCopySublet.Controls.Add(btnSub7, 0, 7)
        tlpCopySublet.Controls.Add(btnSub6, 0, 6)
        tlpCopySublet.Controls.Add(btnSub5, 0, 5)
        tlpCopySublet.Controls.Add(btnSub4, 0, 4)
        tlpCopySublet.Controls.Add(btnSub3, 0, 3)
        tlpCopySublet.Controls.Add(btnSub2, 0, 2)
        tlpCopySublet.Controls.Add(btnSub1, 0, 1)
        tlpCopySublet.Controls.Add(btnSub0, 0, 0)
        tlpCopySublet.Dock = DockStyle.Fill
        tlpCopySublet.Location = New System.Drawing.Point(233, 43)
        tlpCopySublet.Margin = New System.Windows.Forms.Padding(0)
        tlpCopySublet.Name = "tlpCopySublet"
        tlpCopySublet.RowCount = 18
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882352!))
        tlpCopySublet.RowStyles.Add(New RowStyle(SizeType.Absolute, 2.0!))
        tlpCopySublet.Size = New System.Drawing.Size(632, 468)
        tlpCopySublet.TabIndex = 1
        '
        'btnSub16
        '
        btnSub16.Dock = DockStyle.Fill
        btnSub16.Location = New System.Drawing.Point(1, 433)
        btnSub16.Margin = New System.Windows.Forms.Padding(1)
        btnSub16.Name = "btnSub16"
        btnSub16.Size = New System.Drawing.Size(132, 25)
        btnSub16.TabIndex = 16
        btnSub16.Tag = "O"
        btnSub16.UseVisualStyleBackColor = True
        '
        'btnSub15
        '
        btnSub15.Dock = DockStyle.Fill
        btnSub15.Location = New System.Drawing.Point(1, 406)
        btnSub15.Margin = New System.Windows.Forms.Padding(1)
        btnSub15.Name = "btnSub15"
        btnSub15.Size = New System.Drawing.Size(132, 25)
        btnSub15.TabIndex = 15
        btnSub15.Tag = "W"
        btnSub15.UseVisualStyleBackColor = True
        '
        'btnSub14
        '
        btnSub14.Dock = DockStyle.Fill
        btnSub14.Location = New System.Drawing.Point(1, 379)
        btnSub14.Margin = New System.Windows.Forms.Padding(1)
        btnSub14.Name = "btnSub14"
        btnSub14.Size = New System.Drawing.Size(132, 25)
        btnSub14.TabIndex = 14
        btnSub14.Tag = "U"
        btnSub14.UseVisualStyleBackColor = True
        '
        'btnSub13
        '
        btnSub13.Dock = DockStyle.Fill
        btnSub13.Location = New System.Drawing.Point(1, 352)
        btnSub13.Margin = New System.Windows.Forms.Padding(1)
        btnSub13.Name = "btnSub13"
        btnSub13.Size = New System.Drawing.Size(132, 25)
        btnSub13.TabIndex = 13
        btnSub13.Tag = "T"
        btnSub13.UseVisualStyleBackColor = True
        '
        'btnSub12
        '
        btnSub12.Dock = DockStyle.Fill
        btnSub12.Location = New System.Drawing.Point(1, 325)
        btnSub12.Margin = New System.Windows.Forms.Padding(1)
        btnSub12.Name = "btnSub12"
        btnSub12.Size = New System.Drawing.Size(132, 25)
        btnSub12.TabIndex = 12
        btnSub12.Tag = "Z"
        btnSub12.UseVisualStyleBackColor = True
        '
        'lvwCopySublet
        '
        lvwCopySublet.Columns.AddRange(New ColumnHeader() {ColumnHeader8})
        lvwCopySublet.Dock = DockStyle.Fill
        lvwCopySublet.FullRowSelect = True
        lvwCopySublet.HideSelection = False
        lvwCopySublet.Location = New System.Drawing.Point(136, 2)
        lvwCopySublet.Margin = New System.Windows.Forms.Padding(2)
        lvwCopySublet.Name = "lvwCopySublet"
        tlpCopySublet.SetRowSpan(lvwCopySublet, 17)
        lvwCopySublet.Size = New System.Drawing.Size(494, 455)
        lvwCopySublet.TabIndex = 0
        lvwCopySublet.UseCompatibleStateImageBehavior = False
        lvwCopySublet.View = View.List
        '
        'ColumnHeader8
        '
        ColumnHeader8.Text = "Sublet Item"
        ColumnHeader8.Width = 450
        '
        'btnSub11
        '
        btnSub11.Dock = DockStyle.Fill
        btnSub11.Location = New System.Drawing.Point(1, 298)
        btnSub11.Margin = New System.Windows.Forms.Padding(1)
        btnSub11.Name = "btnSub11"
        btnSub11.Size = New System.Drawing.Size(132, 25)
        btnSub11.TabIndex = 11
        btnSub11.Tag = "S"
        btnSub11.UseVisualStyleBackColor = True
        '
        'btnSub10
        '
        btnSub10.Dock = DockStyle.Fill
        btnSub10.Location = New System.Drawing.Point(1, 271)
        btnSub10.Margin = New System.Windows.Forms.Padding(1)
        btnSub10.Name = "btnSub10"
        btnSub10.Size = New System.Drawing.Size(132, 25)
        btnSub10.TabIndex = 10
        btnSub10.Tag = "R"
        btnSub10.UseVisualStyleBackColor = True
        '
        'btnSub9
        '
        btnSub9.Dock = DockStyle.Fill
        btnSub9.Location = New System.Drawing.Point(1, 244)
        btnSub9.Margin = New System.Windows.Forms.Padding(1)
        btnSub9.Name = "btnSub9"
        btnSub9.Size = New System.Drawing.Size(132, 25)
        btnSub9.TabIndex = 9
        btnSub9.Tag = "P"
        btnSub9.UseVisualStyleBackColor = True
        '
        'btnSub8
        '
        btnSub8.Dock = DockStyle.Fill
        btnSub8.Location = New System.Drawing.Point(1, 217)
        btnSub8.Margin = New System.Windows.Forms.Padding(1)
        btnSub8.Name = "btnSub8"
        btnSub8.Size = New System.Drawing.Size(132, 25)
        btnSub8.TabIndex = 8
        btnSub8.Tag = "F"
        btnSub8.UseVisualStyleBackColor = True
        '
        'btnSub7
        '
        btnSub7.Dock = DockStyle.Fill
        btnSub7.Location = New System.Drawing.Point(1, 190)
        btnSub7.Margin = New System.Windows.Forms.Padding(1)
        btnSub7.Name = "btnSub7"
        btnSub7.Size = New System.Drawing.Size(132, 25)
        btnSub7.TabIndex = 7
        btnSub7.Tag = "L"
        btnSub7.UseVisualStyleBackColor = True
        '
        'btnSub6
        '
        btnSub6.Dock = DockStyle.Fill
        btnSub6.Location = New System.Drawing.Point(1, 163)
        btnSub6.Margin = New System.Windows.Forms.Padding(1)
        btnSub6.Name = "btnSub6"
        btnSub6.Size = New System.Drawing.Size(132, 25)
        btnSub6.TabIndex = 6
        btnSub6.Tag = "C"
        btnSub6.UseVisualStyleBackColor = True
        '
        'btnSub5
        '
        btnSub5.Dock = DockStyle.Fill
        btnSub5.Location = New System.Drawing.Point(1, 136)
        btnSub5.Margin = New System.Windows.Forms.Padding(1)
        btnSub5.Name = "btnSub5"
        btnSub5.Size = New System.Drawing.Size(132, 25)
        btnSub5.TabIndex = 5
        btnSub5.Tag = "G"
        btnSub5.UseVisualStyleBackColor = True
        '
        'btnSub4
        '
        btnSub4.Dock = DockStyle.Fill
        btnSub4.Location = New System.Drawing.Point(1, 109)
        btnSub4.Margin = New System.Windows.Forms.Padding(1)
        btnSub4.Name = "btnSub4"
        btnSub4.Size = New System.Drawing.Size(132, 25)
        btnSub4.TabIndex = 4
        btnSub4.Tag = "D"
        btnSub4.UseVisualStyleBackColor = True
        '
        'btnSub3
        '
        btnSub3.Dock = DockStyle.Fill
        btnSub3.Location = New System.Drawing.Point(1, 82)
        btnSub3.Margin = New System.Windows.Forms.Padding(1)
        btnSub3.Name = "btnSub3"
        btnSub3.Size = New System.Drawing.Size(132, 25)
        btnSub3.TabIndex = 3
        btnSub3.Tag = "B"
        btnSub3.UseVisualStyleBackColor = True
        '
        'btnSub2
        '
        btnSub2.Dock = DockStyle.Fill
        btnSub2.Location = New System.Drawing.Point(1, 55)
        btnSub2.Margin = New System.Windows.Forms.Padding(1)
        btnSub2.Name = "btnSub2"
        btnSub2.Size = New System.Drawing.Size(132, 25)
        btnSub2.TabIndex = 2
        btnSub2.Tag = "N"
        btnSub2.UseVisualStyleBackColor = True
        '
        'btnSub1
        '
        btnSub1.Dock = DockStyle.Fill
        btnSub1.Location = New System.Drawing.Point(1, 28)
        btnSub1.Margin = New System.Windows.Forms.Padding(1)
        btnSub1.Name = "btnSub1"
        btnSub1.Size = New System.Drawing.Size(132, 25)
        btnSub1.TabIndex = 1
        btnSub1.Tag = "K"
        btnSub1.UseVisualStyleBackColor = True
        '
        'btnSub0
        '
        btnSub0.Dock = DockStyle.Fill
        btnSub0.Location = New System.Drawing.Point(1, 1)
        btnSub0.Margin = New System.Windows.Forms.Padding(1)
        btnSub0.Name = "btnSub0"
        btnSub0.Size = New System.Drawing.Size(132, 25)
        btnSub0.TabIndex = 0
        btnSub0.Tag = "A"
        btnSub0.UseVisualStyleBackColor = True
        '
        'chkActiveCopy
        '
        chkActiveCopy.AutoSize = True
        chkActiveCopy.Checked = True
        chkActiveCopy.CheckState = CheckState.Checked
        chkActiveCopy.Dock = DockStyle.Fill
        chkActiveCopy.Location = New System.Drawing.Point(16, 16)
        chkActiveCopy.Name = "chkActiveCopy"
        chkActiveCopy.Size = New System.Drawing.Size(194, 24)
        chkActiveCopy.TabIndex = 43
        chkActiveCopy.Text = "Active companies/shops"
        chkActiveCopy.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        TableLayoutPanel4.ColumnCount = 3
        tlp26.SetColumnSpan(TableLayoutPanel4, 2)
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25.0!))
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25.0!))
        TableLayoutPanel4.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25.0!))
        TableLayoutPanel4.Controls.Add(btnAddSub, 2, 0)
        TableLayoutPanel4.Controls.Add(btnReplaceWithSel, 1, 0)
        TableLayoutPanel4.Controls.Add(btnReplaceAll, 0, 0)
        TableLayoutPanel4.Dock = DockStyle.Fill
        TableLayoutPanel4.Location = New System.Drawing.Point(236, 512)
        TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        TableLayoutPanel4.Name = "TableLayoutPanel4"
        TableLayoutPanel4.RowCount = 1
        TableLayoutPanel4.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        TableLayoutPanel4.Size = New System.Drawing.Size(626, 48)
        TableLayoutPanel4.TabIndex = 44
        '
        'btnAddSub
        '
        btnAddSub.Dock = DockStyle.Fill
        btnAddSub.Location = New System.Drawing.Point(419, 3)
        btnAddSub.Name = "btnAddSub"
        btnAddSub.Size = New System.Drawing.Size(204, 42)
        btnAddSub.TabIndex = 49
        btnAddSub.Text = "Add selected items"
        btnAddSub.UseVisualStyleBackColor = True
        btnAddSub.Visible = False
        '
        'btnReplaceWithSel
        '
        btnReplaceWithSel.Dock = DockStyle.Fill
        btnReplaceWithSel.Location = New System.Drawing.Point(211, 3)
        btnReplaceWithSel.Name = "btnReplaceWithSel"
        btnReplaceWithSel.Size = New System.Drawing.Size(202, 42)
        btnReplaceWithSel.TabIndex = 48
        btnReplaceWithSel.Text = "Replace with selected items"
        btnReplaceWithSel.UseVisualStyleBackColor = True
        btnReplaceWithSel.Visible = False
        '
        'btnReplaceAll
        '
        btnReplaceAll.Dock = DockStyle.Fill
        btnReplaceAll.Location = New System.Drawing.Point(3, 3)
        btnReplaceAll.Name = "btnReplaceAll"
        btnReplaceAll.Size = New System.Drawing.Size(202, 42)
        btnReplaceAll.TabIndex = 47
        btnReplaceAll.Text = "Replace with all displayed items"
        btnReplaceAll.UseVisualStyleBackColor = True
        btnReplaceAll.Visible = False
        '
        'btnClearSel
        '
        btnClearSel.Dock = DockStyle.Fill
        btnClearSel.Location = New System.Drawing.Point(16, 514)
        btnClearSel.Name = "btnClearSel"
        btnClearSel.Size = New System.Drawing.Size(194, 44)
        btnClearSel.TabIndex = 45
        btnClearSel.Text = "Clear all selected"
        btnClearSel.UseVisualStyleBackColor = True
        btnClearSel.Visible = False
        '
        'TabPage27
        '
        TabPage27.BackColor = System.Drawing.Color.DarkKhaki
        TabPage27.Controls.Add(TableLayoutPanel2)
        TabPage27.Location = New System.Drawing.Point(4, 24)
        TabPage27.Name = "TabPage27"
        TabPage27.Size = New System.Drawing.Size(914, 580)
        TabPage27.TabIndex = 46
        TabPage27.Tag = "27"
        TabPage27.Text = "27"
        '
        'TableLayoutPanel2
        '
        TableLayoutPanel2.ColumnCount = 6
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 13.0!))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 75.0!))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 67.0!))
        TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 13.0!))
        TableLayoutPanel2.Controls.Add(Label65, 3, 14)
        TableLayoutPanel2.Controls.Add(Label63, 3, 13)
        TableLayoutPanel2.Controls.Add(Label62, 3, 12)
        TableLayoutPanel2.Controls.Add(Label61, 3, 11)
        TableLayoutPanel2.Controls.Add(Label59, 3, 10)
        TableLayoutPanel2.Controls.Add(Label53, 3, 4)
        TableLayoutPanel2.Controls.Add(Label48, 2, 4)
        TableLayoutPanel2.Controls.Add(nudNotesLen, 2, 14)
        TableLayoutPanel2.Controls.Add(nudPaintLen, 2, 13)
        TableLayoutPanel2.Controls.Add(nudTechLen, 2, 12)
        TableLayoutPanel2.Controls.Add(nudPhaseLen, 2, 11)
        TableLayoutPanel2.Controls.Add(nudInsLen, 2, 10)
        TableLayoutPanel2.Controls.Add(Label83, 3, 9)
        TableLayoutPanel2.Controls.Add(Label82, 3, 8)
        TableLayoutPanel2.Controls.Add(Label75, 3, 7)
        TableLayoutPanel2.Controls.Add(Label74, 3, 6)
        TableLayoutPanel2.Controls.Add(Label73, 3, 5)
        TableLayoutPanel2.Controls.Add(nudWriterLen, 2, 9)
        TableLayoutPanel2.Controls.Add(nudSubletLen, 2, 8)
        TableLayoutPanel2.Controls.Add(nudColorLen, 2, 7)
        TableLayoutPanel2.Controls.Add(nudOwnerLen, 2, 6)
        TableLayoutPanel2.Controls.Add(nudVehLen, 2, 5)
        TableLayoutPanel2.Controls.Add(Label88, 0, 1)
        TableLayoutPanel2.Controls.Add(Label91, 1, 2)
        TableLayoutPanel2.Controls.Add(chkStack, 1, 3)
        TableLayoutPanel2.Dock = DockStyle.Fill
        TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 16
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 120.0!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 35.0!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Percent, 9.090908!))
        TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        TableLayoutPanel2.Size = New System.Drawing.Size(914, 580)
        TableLayoutPanel2.TabIndex = 0
        '
        'Label65
        '
        Label65.AutoSize = True
        Label65.Dock = DockStyle.Fill
        Label65.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label65.ForeColor = System.Drawing.Color.Blue
        Label65.Location = New System.Drawing.Point(462, 529)
        Label65.Margin = New System.Windows.Forms.Padding(1)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(371, 30)
        Label65.TabIndex = 136
        Label65.Text = "Notes"
        Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Label63.AutoSize = True
        Label63.Dock = DockStyle.Fill
        Label63.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label63.ForeColor = System.Drawing.Color.Blue
        Label63.Location = New System.Drawing.Point(462, 497)
        Label63.Margin = New System.Windows.Forms.Padding(1)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(371, 30)
        Label63.TabIndex = 136
        Label63.Text = "Painter"
        Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Label62.AutoSize = True
        Label62.Dock = DockStyle.Fill
        Label62.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label62.ForeColor = System.Drawing.Color.Blue
        Label62.Location = New System.Drawing.Point(462, 465)
        Label62.Margin = New System.Windows.Forms.Padding(1)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(371, 30)
        Label62.TabIndex = 136
        Label62.Text = "Tech"
        Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Label61.AutoSize = True
        Label61.Dock = DockStyle.Fill
        Label61.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label61.ForeColor = System.Drawing.Color.Blue
        Label61.Location = New System.Drawing.Point(462, 433)
        Label61.Margin = New System.Windows.Forms.Padding(1)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(371, 30)
        Label61.TabIndex = 136
        Label61.Text = "Phase"
        Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Label59.AutoSize = True
        Label59.Dock = DockStyle.Fill
        Label59.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label59.ForeColor = System.Drawing.Color.Blue
        Label59.Location = New System.Drawing.Point(462, 401)
        Label59.Margin = New System.Windows.Forms.Padding(1)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(371, 30)
        Label59.TabIndex = 136
        Label59.Text = "Insurance Company"
        Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Label53.AutoSize = True
        Label53.Dock = DockStyle.Fill
        Label53.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label53.Location = New System.Drawing.Point(462, 206)
        Label53.Margin = New System.Windows.Forms.Padding(1)
        Label53.Name = "Label53"
        Label53.Size = New System.Drawing.Size(371, 33)
        Label53.TabIndex = 136
        Label53.Text = "Column Name"
        Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Dock = DockStyle.Fill
        Label48.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New System.Drawing.Point(387, 206)
        Label48.Margin = New System.Windows.Forms.Padding(1)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(73, 33)
        Label48.TabIndex = 136
        Label48.Text = "Character" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Limit"
        Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudNotesLen
        '
        nudNotesLen.Dock = DockStyle.Right
        nudNotesLen.Location = New System.Drawing.Point(403, 529)
        nudNotesLen.Margin = New System.Windows.Forms.Padding(4, 1, 14, 4)
        nudNotesLen.Name = "nudNotesLen"
        nudNotesLen.Size = New System.Drawing.Size(44, 23)
        nudNotesLen.TabIndex = 133
        '
        'nudPaintLen
        '
        nudPaintLen.Dock = DockStyle.Right
        nudPaintLen.Location = New System.Drawing.Point(403, 497)
        nudPaintLen.Margin = New System.Windows.Forms.Padding(4, 1, 14, 4)
        nudPaintLen.Name = "nudPaintLen"
        nudPaintLen.Size = New System.Drawing.Size(44, 23)
        nudPaintLen.TabIndex = 133
        '
        'nudTechLen
        '
        nudTechLen.Dock = DockStyle.Right
        nudTechLen.Location = New System.Drawing.Point(403, 465)
        nudTechLen.Margin = New System.Windows.Forms.Padding(4, 1, 14, 4)
        nudTechLen.Name = "nudTechLen"
        nudTechLen.Size = New System.Drawing.Size(44, 23)
        nudTechLen.TabIndex = 133
        '
        'nudPhaseLen
        '
        nudPhaseLen.Dock = DockStyle.Right
        nudPhaseLen.Location = New System.Drawing.Point(403, 433)
        nudPhaseLen.Margin = New System.Windows.Forms.Padding(4, 1, 14, 4)
        nudPhaseLen.Name = "nudPhaseLen"
        nudPhaseLen.Size = New System.Drawing.Size(44, 23)
        nudPhaseLen.TabIndex = 133
        '
        'nudInsLen
        '
        nudInsLen.Dock = DockStyle.Right
        nudInsLen.Location = New System.Drawing.Point(403, 401)
        nudInsLen.Margin = New System.Windows.Forms.Padding(4, 1, 14, 4)
        nudInsLen.Name = "nudInsLen"
        nudInsLen.Size = New System.Drawing.Size(44, 23)
        nudInsLen.TabIndex = 133
        '
        'Label83
        '
        Label83.AutoSize = True
        Label83.Dock = DockStyle.Fill
        Label83.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.ForeColor = System.Drawing.Color.Blue
        Label83.Location = New System.Drawing.Point(462, 369)
        Label83.Margin = New System.Windows.Forms.Padding(1)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(371, 30)
        Label83.TabIndex = 136
        Label83.Text = "Writer "
        Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Label82.AutoSize = True
        Label82.Dock = DockStyle.Fill
        Label82.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.ForeColor = System.Drawing.Color.Blue
        Label82.Location = New System.Drawing.Point(462, 337)
        Label82.Margin = New System.Windows.Forms.Padding(1)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(371, 30)
        Label82.TabIndex = 136
        Label82.Text = "Sublet"
        Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Label75.AutoSize = True
        Label75.Dock = DockStyle.Fill
        Label75.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label75.ForeColor = System.Drawing.Color.Blue
        Label75.Location = New System.Drawing.Point(462, 305)
        Label75.Margin = New System.Windows.Forms.Padding(1)
        Label75.Name = "Label75"
        Label75.Size = New System.Drawing.Size(371, 30)
        Label75.TabIndex = 136
        Label75.Text = "Vehicle Color"
        Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Label74.AutoSize = True
        Label74.Dock = DockStyle.Fill
        Label74.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label74.ForeColor = System.Drawing.Color.Blue
        Label74.Location = New System.Drawing.Point(462, 273)
        Label74.Margin = New System.Windows.Forms.Padding(1)
        Label74.Name = "Label74"
        Label74.Size = New System.Drawing.Size(371, 30)
        Label74.TabIndex = 136
        Label74.Text = "Owner"
        Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Label73.AutoSize = True
        Label73.Dock = DockStyle.Fill
        Label73.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label73.ForeColor = System.Drawing.Color.Blue
        Label73.Location = New System.Drawing.Point(462, 241)
        Label73.Margin = New System.Windows.Forms.Padding(1)
        Label73.Name = "Label73"
        Label73.Size = New System.Drawing.Size(371, 30)
        Label73.TabIndex = 135
        Label73.Text = "Vehicle"
        Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudWriterLen
        '
        nudWriterLen.Dock = DockStyle.Right
        nudWriterLen.Location = New System.Drawing.Point(403, 369)
        nudWriterLen.Margin = New System.Windows.Forms.Padding(4, 1, 14, 4)
        nudWriterLen.Name = "nudWriterLen"
        nudWriterLen.Size = New System.Drawing.Size(44, 23)
        nudWriterLen.TabIndex = 132
        '
        'nudSubletLen
        '
        nudSubletLen.Dock = DockStyle.Right
        nudSubletLen.Location = New System.Drawing.Point(403, 337)
        nudSubletLen.Margin = New System.Windows.Forms.Padding(4, 1, 14, 4)
        nudSubletLen.Name = "nudSubletLen"
        nudSubletLen.Size = New System.Drawing.Size(44, 23)
        nudSubletLen.TabIndex = 131
        '
        'nudColorLen
        '
        nudColorLen.Dock = DockStyle.Right
        nudColorLen.Location = New System.Drawing.Point(403, 305)
        nudColorLen.Margin = New System.Windows.Forms.Padding(4, 1, 14, 4)
    End Sub

End Class
