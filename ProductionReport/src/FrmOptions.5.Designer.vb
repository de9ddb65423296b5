Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.lvwSorting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwSorting.FullRowSelect = True
        Me.lvwSorting.HideSelection = False
        Me.lvwSorting.Location = New System.Drawing.Point(1, 1)
        Me.lvwSorting.Margin = New System.Windows.Forms.Padding(1)
        Me.lvwSorting.MultiSelect = False
        Me.lvwSorting.Name = "lvwSorting"
        Me.lvwSorting.Size = New System.Drawing.Size(294, 218)
        Me.lvwSorting.TabIndex = 44
        Me.lvwSorting.UseCompatibleStateImageBehavior = False
        Me.lvwSorting.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "CCC"
        Me.ColumnHeader25.Width = 0
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Sort columns/order"
        Me.ColumnHeader24.Width = 227
        '
        'cbxSortCols
        '
        Me.cbxSortCols.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxSortCols.FormattingEnabled = True
        Me.cbxSortCols.Location = New System.Drawing.Point(1, 325)
        Me.cbxSortCols.Margin = New System.Windows.Forms.Padding(1)
        Me.cbxSortCols.Name = "cbxSortCols"
        Me.cbxSortCols.Size = New System.Drawing.Size(294, 23)
        Me.cbxSortCols.TabIndex = 56
        Me.cbxSortCols.Visible = False
        '
        'btnAsc
        '
        Me.btnAsc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAsc.Location = New System.Drawing.Point(1, 247)
        Me.btnAsc.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAsc.Name = "btnAsc"
        Me.btnAsc.Size = New System.Drawing.Size(294, 24)
        Me.btnAsc.TabIndex = 48
        Me.btnAsc.Text = "Ascending"
        Me.btnAsc.UseVisualStyleBackColor = True
        Me.btnAsc.Visible = False
        '
        'btnRemSort
        '
        Me.btnRemSort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRemSort.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemSort.Location = New System.Drawing.Point(1, 351)
        Me.btnRemSort.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRemSort.Name = "btnRemSort"
        Me.btnRemSort.Size = New System.Drawing.Size(294, 24)
        Me.btnRemSort.TabIndex = 46
        Me.btnRemSort.Text = "Remove"
        Me.btnRemSort.UseVisualStyleBackColor = True
        Me.btnRemSort.Visible = False
        '
        'btnDesc
        '
        Me.btnDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDesc.Location = New System.Drawing.Point(1, 273)
        Me.btnDesc.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDesc.Name = "btnDesc"
        Me.btnDesc.Size = New System.Drawing.Size(294, 24)
        Me.btnDesc.TabIndex = 49
        Me.btnDesc.Text = "Descending"
        Me.btnDesc.UseVisualStyleBackColor = True
        Me.btnDesc.Visible = False
        '
        'lblColList
        '
        Me.lblColList.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblColList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblColList.Location = New System.Drawing.Point(1, 299)
        Me.lblColList.Margin = New System.Windows.Forms.Padding(1)
        Me.lblColList.Name = "lblColList"
        Me.lblColList.Size = New System.Drawing.Size(294, 24)
        Me.lblColList.TabIndex = 57
        Me.lblColList.Text = "Add sort column"
        Me.lblColList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblColList.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnSortDown)
        Me.Panel4.Controls.Add(Me.btnSortUp)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(1, 221)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(80, 0, 80, 0)
        Me.Panel4.Size = New System.Drawing.Size(294, 24)
        Me.Panel4.TabIndex = 58
        '
        'btnSortDown
        '
        Me.btnSortDown.BackgroundImage = My.Resources.Resources.SymbolDownArrow
        Me.btnSortDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSortDown.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSortDown.Location = New System.Drawing.Point(80, 0)
        Me.btnSortDown.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSortDown.Name = "btnSortDown"
        Me.btnSortDown.Size = New System.Drawing.Size(22, 24)
        Me.btnSortDown.TabIndex = 55
        Me.btnSortDown.UseVisualStyleBackColor = True
        Me.btnSortDown.Visible = False
        '
        'btnSortUp
        '
        Me.btnSortUp.BackgroundImage = My.Resources.Resources.SymbolUpArrow
        Me.btnSortUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSortUp.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSortUp.Location = New System.Drawing.Point(192, 0)
        Me.btnSortUp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSortUp.Name = "btnSortUp"
        Me.btnSortUp.Size = New System.Drawing.Size(22, 24)
        Me.btnSortUp.TabIndex = 54
        Me.btnSortUp.UseVisualStyleBackColor = True
        Me.btnSortUp.Visible = False
        '
        'btnHelpAvailSort
        '
        Me.btnHelpAvailSort.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.btnHelpAvailSort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelpAvailSort.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnHelpAvailSort.Location = New System.Drawing.Point(266, 2)
        Me.btnHelpAvailSort.Margin = New System.Windows.Forms.Padding(2)
        Me.btnHelpAvailSort.Name = "btnHelpAvailSort"
        Me.btnHelpAvailSort.Size = New System.Drawing.Size(32, 32)
        Me.btnHelpAvailSort.TabIndex = 52
        Me.btnHelpAvailSort.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label90.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(302, 0)
        Me.Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(296, 36)
        Me.Label90.TabIndex = 51
        Me.Label90.Text = "Selected Sort Columns" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Sort Order"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Reports3
        '
        Me.Reports3.BackColor = System.Drawing.Color.DarkKhaki
        Me.Reports3.Controls.Add(Me.TableLayoutPanel5)
        Me.Reports3.Location = New System.Drawing.Point(4, 44)
        Me.Reports3.Name = "Reports3"
        Me.Reports3.Size = New System.Drawing.Size(900, 436)
        Me.Reports3.TabIndex = 3
        Me.Reports3.Text = "Specified Filter"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnHelpFilter, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label102, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.tbxFilter, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.btnDefaultFilter, 1, 2)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(900, 436)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'btnHelpFilter
        '
        Me.btnHelpFilter.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.btnHelpFilter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelpFilter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnHelpFilter.Location = New System.Drawing.Point(20, 79)
        Me.btnHelpFilter.Margin = New System.Windows.Forms.Padding(20, 2, 2, 2)
        Me.btnHelpFilter.Name = "btnHelpFilter"
        Me.btnHelpFilter.Size = New System.Drawing.Size(38, 37)
        Me.btnHelpFilter.TabIndex = 43
        Me.btnHelpFilter.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label102.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(62, 0)
        Me.Label102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(776, 118)
        Me.Label102.TabIndex = 42
        Me.Label102.Text = "Create custom filter"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tbxFilter
        '
        Me.tbxFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxFilter.Enabled = False
        Me.tbxFilter.Location = New System.Drawing.Point(62, 120)
        Me.tbxFilter.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxFilter.Multiline = True
        Me.tbxFilter.Name = "tbxFilter"
        Me.tbxFilter.Size = New System.Drawing.Size(776, 196)
        Me.tbxFilter.TabIndex = 47
        '
        'btnDefaultFilter
        '
        Me.btnDefaultFilter.Enabled = False
        Me.btnDefaultFilter.Location = New System.Drawing.Point(62, 332)
        Me.btnDefaultFilter.Margin = New System.Windows.Forms.Padding(2, 14, 2, 2)
        Me.btnDefaultFilter.Name = "btnDefaultFilter"
        Me.btnDefaultFilter.Size = New System.Drawing.Size(197, 38)
        Me.btnDefaultFilter.TabIndex = 49
        Me.btnDefaultFilter.Text = "Set custom filter back to default"
        Me.btnDefaultFilter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDefaultFilter.UseVisualStyleBackColor = True
        '
        'Reports4
        '
        Me.Reports4.BackColor = System.Drawing.Color.DarkKhaki
        Me.Reports4.Controls.Add(Me.TlpReports4)
        Me.Reports4.Location = New System.Drawing.Point(4, 44)
        Me.Reports4.Name = "Reports4"
        Me.Reports4.Size = New System.Drawing.Size(900, 436)
        Me.Reports4.TabIndex = 5
        Me.Reports4.Text = "Phase Sorting"
        '
        'TlpReports4
        '
        Me.TlpReports4.ColumnCount = 5
        Me.TlpReports4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpReports4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TlpReports4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpReports4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TlpReports4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpReports4.Controls.Add(Me.BtnPhaseSortingHelp, 0, 0)
        Me.TlpReports4.Controls.Add(Me.Panel16, 3, 2)
        Me.TlpReports4.Controls.Add(Me.Label103, 3, 0)
        Me.TlpReports4.Controls.Add(Me.Label84, 1, 0)
        Me.TlpReports4.Controls.Add(Me.LbxSortPhasesSel, 3, 1)
        Me.TlpReports4.Controls.Add(Me.Panel15, 2, 1)
        Me.TlpReports4.Controls.Add(Me.LbxSortPhasesAvail, 1, 1)
        Me.TlpReports4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpReports4.Location = New System.Drawing.Point(0, 0)
        Me.TlpReports4.Name = "TlpReports4"
        Me.TlpReports4.RowCount = 4
        Me.TlpReports4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TlpReports4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpReports4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TlpReports4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpReports4.Size = New System.Drawing.Size(900, 436)
        Me.TlpReports4.TabIndex = 0
        '
        'BtnPhaseSortingHelp
        '
        Me.BtnPhaseSortingHelp.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.BtnPhaseSortingHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnPhaseSortingHelp.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPhaseSortingHelp.Location = New System.Drawing.Point(146, 2)
        Me.BtnPhaseSortingHelp.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnPhaseSortingHelp.Name = "BtnPhaseSortingHelp"
        Me.BtnPhaseSortingHelp.Size = New System.Drawing.Size(36, 36)
        Me.BtnPhaseSortingHelp.TabIndex = 53
        Me.BtnPhaseSortingHelp.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.btnPhaseSortUp)
        Me.Panel16.Controls.Add(Me.btnPhaseSortDown)
        Me.Panel16.Location = New System.Drawing.Point(468, 390)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(40, 0, 40, 0)
        Me.Panel16.Size = New System.Drawing.Size(246, 24)
        Me.Panel16.TabIndex = 61
        '
        'btnPhaseSortUp
        '
        Me.btnPhaseSortUp.BackgroundImage = My.Resources.Resources.SymbolUpArrow
        Me.btnPhaseSortUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPhaseSortUp.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPhaseSortUp.Location = New System.Drawing.Point(40, 0)
        Me.btnPhaseSortUp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPhaseSortUp.Name = "btnPhaseSortUp"
        Me.btnPhaseSortUp.Size = New System.Drawing.Size(24, 24)
        Me.btnPhaseSortUp.TabIndex = 40
        Me.btnPhaseSortUp.UseVisualStyleBackColor = True
        Me.btnPhaseSortUp.Visible = False
        '
        'btnPhaseSortDown
        '
        Me.btnPhaseSortDown.BackgroundImage = My.Resources.Resources.SymbolDownArrow
        Me.btnPhaseSortDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPhaseSortDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPhaseSortDown.Location = New System.Drawing.Point(182, 0)
        Me.btnPhaseSortDown.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPhaseSortDown.Name = "btnPhaseSortDown"
        Me.btnPhaseSortDown.Size = New System.Drawing.Size(24, 24)
        Me.btnPhaseSortDown.TabIndex = 41
        Me.btnPhaseSortDown.Tag = " "
        Me.btnPhaseSortDown.UseVisualStyleBackColor = True
        Me.btnPhaseSortDown.Visible = False
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label103.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(468, 0)
        Me.Label103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(246, 40)
        Me.Label103.TabIndex = 53
        Me.Label103.Text = "Sorted phases in order"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(186, 0)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(246, 40)
        Me.Label84.TabIndex = 52
        Me.Label84.Text = "Phases available for sorting"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LbxSortPhasesSel
        '
        Me.LbxSortPhasesSel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxSortPhasesSel.FormattingEnabled = True
        Me.LbxSortPhasesSel.ItemHeight = 15
        Me.LbxSortPhasesSel.Location = New System.Drawing.Point(469, 43)
        Me.LbxSortPhasesSel.Name = "LbxSortPhasesSel"
        Me.LbxSortPhasesSel.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LbxSortPhasesSel.Size = New System.Drawing.Size(244, 342)
        Me.LbxSortPhasesSel.TabIndex = 6
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.BtnAddPhaseSort)
        Me.Panel15.Controls.Add(Me.BtnRemovePhaseSort)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(436, 42)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(0, 80, 0, 180)
        Me.Panel15.Size = New System.Drawing.Size(28, 344)
        Me.Panel15.TabIndex = 60
        '
        'BtnAddPhaseSort
        '
        Me.BtnAddPhaseSort.BackgroundImage = My.Resources.Resources.SymbolRightArrow
        Me.BtnAddPhaseSort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnAddPhaseSort.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnAddPhaseSort.Location = New System.Drawing.Point(0, 80)
        Me.BtnAddPhaseSort.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAddPhaseSort.Name = "BtnAddPhaseSort"
        Me.BtnAddPhaseSort.Size = New System.Drawing.Size(28, 30)
        Me.BtnAddPhaseSort.TabIndex = 35
        Me.BtnAddPhaseSort.UseVisualStyleBackColor = True
        Me.BtnAddPhaseSort.Visible = False
        '
        'BtnRemovePhaseSort
        '
        Me.BtnRemovePhaseSort.BackgroundImage = My.Resources.Resources.SymbolLeftArrow
        Me.BtnRemovePhaseSort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRemovePhaseSort.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnRemovePhaseSort.Location = New System.Drawing.Point(0, 134)
        Me.BtnRemovePhaseSort.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnRemovePhaseSort.Name = "BtnRemovePhaseSort"
        Me.BtnRemovePhaseSort.Size = New System.Drawing.Size(28, 30)
        Me.BtnRemovePhaseSort.TabIndex = 37
        Me.BtnRemovePhaseSort.UseVisualStyleBackColor = True
        Me.BtnRemovePhaseSort.Visible = False
        '
        'LbxSortPhasesAvail
        '
        Me.LbxSortPhasesAvail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxSortPhasesAvail.FormattingEnabled = True
        Me.LbxSortPhasesAvail.ItemHeight = 15
        Me.LbxSortPhasesAvail.Location = New System.Drawing.Point(187, 43)
        Me.LbxSortPhasesAvail.Name = "LbxSortPhasesAvail"
        Me.LbxSortPhasesAvail.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LbxSortPhasesAvail.Size = New System.Drawing.Size(244, 342)
        Me.LbxSortPhasesAvail.Sorted = True
        Me.LbxSortPhasesAvail.TabIndex = 0
        '
        'Reports5
        '
        Me.Reports5.Controls.Add(Me.TableLayoutPanel6)
        Me.Reports5.Location = New System.Drawing.Point(4, 44)
        Me.Reports5.Name = "Reports5"
        Me.Reports5.Size = New System.Drawing.Size(900, 436)
        Me.Reports5.TabIndex = 6
        Me.Reports5.Text = "Ins. Sorting"
        Me.Reports5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.DarkKhaki
        Me.TableLayoutPanel6.ColumnCount = 5
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.BtnInsSortingHelp, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LbxSortInsSel, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label111, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.LbxSortInsAvail, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel20, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Panel18, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label110, 3, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(900, 436)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'BtnInsSortingHelp
        '
        Me.BtnInsSortingHelp.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.BtnInsSortingHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnInsSortingHelp.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnInsSortingHelp.Location = New System.Drawing.Point(146, 2)
        Me.BtnInsSortingHelp.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnInsSortingHelp.Name = "BtnInsSortingHelp"
        Me.BtnInsSortingHelp.Size = New System.Drawing.Size(36, 36)
        Me.BtnInsSortingHelp.TabIndex = 53
        Me.BtnInsSortingHelp.UseVisualStyleBackColor = True
        '
        'LbxSortInsSel
        '
        Me.LbxSortInsSel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxSortInsSel.FormattingEnabled = True
        Me.LbxSortInsSel.ItemHeight = 15
        Me.LbxSortInsSel.Location = New System.Drawing.Point(469, 43)
        Me.LbxSortInsSel.Name = "LbxSortInsSel"
        Me.LbxSortInsSel.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LbxSortInsSel.Size = New System.Drawing.Size(244, 342)
        Me.LbxSortInsSel.TabIndex = 7
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label111.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(186, 0)
        Me.Label111.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(246, 40)
        Me.Label111.TabIndex = 54
        Me.Label111.Text = "Ins. co. available for sorting"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LbxSortInsAvail
        '
        Me.LbxSortInsAvail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxSortInsAvail.FormattingEnabled = True
        Me.LbxSortInsAvail.ItemHeight = 15
        Me.LbxSortInsAvail.Location = New System.Drawing.Point(187, 43)
        Me.LbxSortInsAvail.Name = "LbxSortInsAvail"
        Me.LbxSortInsAvail.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LbxSortInsAvail.Size = New System.Drawing.Size(244, 342)
        Me.LbxSortInsAvail.Sorted = True
        Me.LbxSortInsAvail.TabIndex = 6
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.btnInsSortUp)
        Me.Panel20.Controls.Add(Me.btnInsSortDown)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(468, 390)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(40, 0, 40, 0)
        Me.Panel20.Size = New System.Drawing.Size(246, 24)
        Me.Panel20.TabIndex = 62
        '
        'btnInsSortUp
        '
        Me.btnInsSortUp.BackgroundImage = My.Resources.Resources.SymbolUpArrow
        Me.btnInsSortUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsSortUp.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnInsSortUp.Location = New System.Drawing.Point(40, 0)
        Me.btnInsSortUp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnInsSortUp.Name = "btnInsSortUp"
        Me.btnInsSortUp.Size = New System.Drawing.Size(24, 24)
        Me.btnInsSortUp.TabIndex = 40
        Me.btnInsSortUp.UseVisualStyleBackColor = True
        Me.btnInsSortUp.Visible = False
        '
        'btnInsSortDown
        '
        Me.btnInsSortDown.BackgroundImage = My.Resources.Resources.SymbolDownArrow
        Me.btnInsSortDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInsSortDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnInsSortDown.Location = New System.Drawing.Point(182, 0)
        Me.btnInsSortDown.Margin = New System.Windows.Forms.Padding(2)
        Me.btnInsSortDown.Name = "btnInsSortDown"
        Me.btnInsSortDown.Size = New System.Drawing.Size(24, 24)
        Me.btnInsSortDown.TabIndex = 41
        Me.btnInsSortDown.Tag = " "
        Me.btnInsSortDown.UseVisualStyleBackColor = True
        Me.btnInsSortDown.Visible = False
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.BtnAddInsSort)
        Me.Panel18.Controls.Add(Me.BtnRemoveInsSort)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(436, 42)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(0, 80, 0, 180)
        Me.Panel18.Size = New System.Drawing.Size(28, 344)
        Me.Panel18.TabIndex = 61
        '
        'BtnAddInsSort
        '
        Me.BtnAddInsSort.BackgroundImage = My.Resources.Resources.SymbolRightArrow
        Me.BtnAddInsSort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnAddInsSort.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnAddInsSort.Location = New System.Drawing.Point(0, 80)
        Me.BtnAddInsSort.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAddInsSort.Name = "BtnAddInsSort"
        Me.BtnAddInsSort.Size = New System.Drawing.Size(28, 30)
        Me.BtnAddInsSort.TabIndex = 35
        Me.BtnAddInsSort.UseVisualStyleBackColor = True
        Me.BtnAddInsSort.Visible = False
        '
        'BtnRemoveInsSort
        '
        Me.BtnRemoveInsSort.BackgroundImage = My.Resources.Resources.SymbolLeftArrow
        Me.BtnRemoveInsSort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRemoveInsSort.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnRemoveInsSort.Location = New System.Drawing.Point(0, 134)
        Me.BtnRemoveInsSort.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnRemoveInsSort.Name = "BtnRemoveInsSort"
        Me.BtnRemoveInsSort.Size = New System.Drawing.Size(28, 30)
        Me.BtnRemoveInsSort.TabIndex = 37
        Me.BtnRemoveInsSort.UseVisualStyleBackColor = True
        Me.BtnRemoveInsSort.Visible = False
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label110.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(468, 0)
        Me.Label110.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(246, 40)
        Me.Label110.TabIndex = 55
        Me.Label110.Text = "Sorted ins. co. in order"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Reports6
        '
        Me.Reports6.Controls.Add(Me.tlpReports6)
        Me.Reports6.Location = New System.Drawing.Point(4, 44)
        Me.Reports6.Name = "Reports6"
        Me.Reports6.Size = New System.Drawing.Size(900, 436)
        Me.Reports6.TabIndex = 4
        Me.Reports6.Text = "Copy Column Layout"
        Me.Reports6.UseVisualStyleBackColor = True
        '
        'tlpReports6
        '
        Me.tlpReports6.BackColor = System.Drawing.Color.DarkKhaki
        Me.tlpReports6.ColumnCount = 3
        Me.tlpReports6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpReports6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 260.0!))
        Me.tlpReports6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpReports6.Controls.Add(Me.Button21, 0, 0)
        Me.tlpReports6.Controls.Add(Me.LvwDestReports, 1, 1)
        Me.tlpReports6.Controls.Add(Me.Label22, 1, 0)
        Me.tlpReports6.Controls.Add(Me.BtnCopy, 1, 2)
        Me.tlpReports6.Controls.Add(Me.CbxSelectAllReports, 0, 2)
        Me.tlpReports6.Controls.Add(Me.CbxDeSelectAllReports, 2, 2)
        Me.tlpReports6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpReports6.Location = New System.Drawing.Point(0, 0)
        Me.tlpReports6.Name = "tlpReports6"
        Me.tlpReports6.RowCount = 4
        Me.tlpReports6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpReports6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpReports6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpReports6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpReports6.Size = New System.Drawing.Size(900, 436)
        Me.tlpReports6.TabIndex = 0
        '
        'Button21
        '
        Me.Button21.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.Button21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button21.Location = New System.Drawing.Point(292, 2)
        Me.Button21.Margin = New System.Windows.Forms.Padding(2)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(26, 26)
        Me.Button21.TabIndex = 53
        Me.Button21.UseVisualStyleBackColor = True
        '
        'LvwDestReports
        '
        Me.LvwDestReports.CheckBoxes = True
        Me.LvwDestReports.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DestID, Me.DestName})
        Me.LvwDestReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvwDestReports.FullRowSelect = True
        Me.LvwDestReports.GridLines = True
        Me.LvwDestReports.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LvwDestReports.HideSelection = False
        Me.LvwDestReports.Location = New System.Drawing.Point(323, 33)
        Me.LvwDestReports.Name = "LvwDestReports"
        Me.LvwDestReports.Size = New System.Drawing.Size(254, 320)
        Me.LvwDestReports.TabIndex = 45
        Me.LvwDestReports.UseCompatibleStateImageBehavior = False
        Me.LvwDestReports.View = System.Windows.Forms.View.Details
        '
        'DestID
        '
        Me.DestID.Text = ""
        Me.DestID.Width = 20
        '
        'DestName
        '
        Me.DestName.Text = "Copy To:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(323, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(254, 30)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "Select columns to copy to:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BtnCopy
        '
        Me.BtnCopy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnCopy.Location = New System.Drawing.Point(323, 359)
        Me.BtnCopy.Name = "BtnCopy"
        Me.BtnCopy.Size = New System.Drawing.Size(254, 34)
        Me.BtnCopy.TabIndex = 47
        Me.BtnCopy.Text = "Continue with copying to selected reports"
        Me.BtnCopy.UseVisualStyleBackColor = True
        '
        'CbxSelectAllReports
        '
        Me.CbxSelectAllReports.AutoSize = True
        Me.CbxSelectAllReports.Dock = System.Windows.Forms.DockStyle.Right
        Me.CbxSelectAllReports.Location = New System.Drawing.Point(241, 359)
        Me.CbxSelectAllReports.Name = "CbxSelectAllReports"
        Me.CbxSelectAllReports.Size = New System.Drawing.Size(76, 34)
        Me.CbxSelectAllReports.TabIndex = 48
        Me.CbxSelectAllReports.Text = "Select All"
        Me.CbxSelectAllReports.UseVisualStyleBackColor = True
        '
        'CbxDeSelectAllReports
        '
        Me.CbxDeSelectAllReports.AutoSize = True
        Me.CbxDeSelectAllReports.Dock = System.Windows.Forms.DockStyle.Left
        Me.CbxDeSelectAllReports.Location = New System.Drawing.Point(583, 359)
        Me.CbxDeSelectAllReports.Name = "CbxDeSelectAllReports"
        Me.CbxDeSelectAllReports.Size = New System.Drawing.Size(88, 34)
        Me.CbxDeSelectAllReports.TabIndex = 49
        Me.CbxDeSelectAllReports.Text = "Deselect all"
        Me.CbxDeSelectAllReports.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label101.Location = New System.Drawing.Point(1, 31)
        Me.Label101.Margin = New System.Windows.Forms.Padding(1)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(912, 18)
        Me.Label101.TabIndex = 1
        Me.Label101.Text = "Select a report for all editing"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CbxReportTypes
        '
        Me.CbxReportTypes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbxReportTypes.FormattingEnabled = True
        Me.CbxReportTypes.Location = New System.Drawing.Point(300, 53)
        Me.CbxReportTypes.Margin = New System.Windows.Forms.Padding(300, 3, 300, 3)
        Me.CbxReportTypes.Name = "CbxReportTypes"
        Me.CbxReportTypes.Size = New System.Drawing.Size(314, 23)
        Me.CbxReportTypes.TabIndex = 2
        '
        'btnHelpFilterType
        '
        Me.btnHelpFilterType.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.btnHelpFilterType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelpFilterType.Location = New System.Drawing.Point(382, 6)
        Me.btnHelpFilterType.Margin = New System.Windows.Forms.Padding(2)
        Me.btnHelpFilterType.Name = "btnHelpFilterType"
        Me.btnHelpFilterType.Size = New System.Drawing.Size(18, 21)
        Me.btnHelpFilterType.TabIndex = 41
        Me.btnHelpFilterType.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage11.Controls.Add(Me.tlp11)
        Me.TabPage11.Location = New System.Drawing.Point(4, 24)
        Me.TabPage11.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(914, 580)
        Me.TabPage11.TabIndex = 34
        Me.TabPage11.Tag = "11"
        Me.TabPage11.Text = "11"
        '
        'tlp11
        '
        Me.tlp11.ColumnCount = 5
        Me.tlp11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 315.0!))
        Me.tlp11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlp11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 315.0!))
        Me.tlp11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp11.Controls.Add(Me.cbxSource, 1, 2)
        Me.tlp11.Controls.Add(Me.cbxDest, 3, 2)
        Me.tlp11.Controls.Add(Me.Button18, 2, 2)
        Me.tlp11.Controls.Add(Me.tabProdSetting, 1, 3)
        Me.tlp11.Controls.Add(Me.btnCopySettings, 1, 5)
        Me.tlp11.Controls.Add(Me.lblTranProdFromID, 1, 4)
        Me.tlp11.Controls.Add(Me.Label55, 1, 0)
        Me.tlp11.Controls.Add(Me.Label56, 3, 0)
        Me.tlp11.Controls.Add(Me.chkSourceActive, 0, 1)
        Me.tlp11.Controls.Add(Me.chkDestActive, 2, 1)
        Me.tlp11.Controls.Add(Me.cbxSourceCo, 1, 1)
        Me.tlp11.Controls.Add(Me.cbxDestCo, 3, 1)
        Me.tlp11.Controls.Add(Me.chkAll, 4, 5)
        Me.tlp11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp11.Location = New System.Drawing.Point(0, 0)
        Me.tlp11.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp11.Name = "tlp11"
        Me.tlp11.RowCount = 7
        Me.tlp11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlp11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlp11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlp11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp11.Size = New System.Drawing.Size(914, 580)
        Me.tlp11.TabIndex = 24
        '
        'cbxSource
        '
        Me.cbxSource.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxSource.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxSource.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxSource.FormattingEnabled = True
        Me.cbxSource.Location = New System.Drawing.Point(95, 67)
        Me.cbxSource.Name = "cbxSource"
        Me.cbxSource.Size = New System.Drawing.Size(309, 27)
        Me.cbxSource.TabIndex = 27
        '
        'cbxDest
        '
        Me.cbxDest.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxDest.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxDest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxDest.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDest.FormattingEnabled = True
        Me.cbxDest.Location = New System.Drawing.Point(510, 67)
        Me.cbxDest.Name = "cbxDest"
        Me.cbxDest.Size = New System.Drawing.Size(309, 27)
        Me.cbxDest.TabIndex = 28
        '
        'Button18
        '
        Me.Button18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(409, 66)
        Me.Button18.Margin = New System.Windows.Forms.Padding(2)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(96, 32)
        Me.Button18.TabIndex = 29
        Me.Button18.Text = ">>>"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'tabProdSetting
        '
        Me.tlp11.SetColumnSpan(Me.tabProdSetting, 3)
        Me.tabProdSetting.Controls.Add(Me.TabPage19)
        Me.tabProdSetting.Controls.Add(Me.TabPage20)
        Me.tabProdSetting.Controls.Add(Me.TabPage21)
        Me.tabProdSetting.Controls.Add(Me.TabPage22)
        Me.tabProdSetting.Controls.Add(Me.TabPage23)
        Me.tabProdSetting.Controls.Add(Me.TabPage24)
        Me.tabProdSetting.Controls.Add(Me.TabPage25)
        Me.tabProdSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabProdSetting.Location = New System.Drawing.Point(95, 103)
        Me.tabProdSetting.Name = "tabProdSetting"
        Me.tabProdSetting.SelectedIndex = 0
        Me.tabProdSetting.Size = New System.Drawing.Size(724, 401)
        Me.tabProdSetting.TabIndex = 33
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.lvwProdMisc)
        Me.TabPage19.Location = New System.Drawing.Point(4, 24)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(716, 373)
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Misc. Settings"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'lvwProdMisc
        '
        Me.lvwProdMisc.CheckBoxes = True
        Me.lvwProdMisc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10})
        Me.lvwProdMisc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwProdMisc.HideSelection = False
        Me.lvwProdMisc.Location = New System.Drawing.Point(3, 3)
        Me.lvwProdMisc.Name = "lvwProdMisc"
        Me.lvwProdMisc.Size = New System.Drawing.Size(710, 367)
        Me.lvwProdMisc.TabIndex = 32
        Me.lvwProdMisc.UseCompatibleStateImageBehavior = False
        Me.lvwProdMisc.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Description"
        Me.ColumnHeader10.Width = 613
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.lvwProdPhases)
        Me.TabPage20.Location = New System.Drawing.Point(4, 24)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage20.Size = New System.Drawing.Size(716, 373)
        Me.TabPage20.TabIndex = 1
        Me.TabPage20.Text = "Report Phases"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'lvwProdPhases
        '
        Me.lvwProdPhases.CheckBoxes = True
        Me.lvwProdPhases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13})
        Me.lvwProdPhases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwProdPhases.HideSelection = False
        Me.lvwProdPhases.Location = New System.Drawing.Point(3, 3)
        Me.lvwProdPhases.Name = "lvwProdPhases"
        Me.lvwProdPhases.Size = New System.Drawing.Size(710, 367)
        Me.lvwProdPhases.TabIndex = 35
        Me.lvwProdPhases.UseCompatibleStateImageBehavior = False
        Me.lvwProdPhases.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Description"
        Me.ColumnHeader13.Width = 613
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.lvwProdSorting)
        Me.TabPage21.Location = New System.Drawing.Point(4, 24)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(716, 373)
        Me.TabPage21.TabIndex = 2
        Me.TabPage21.Text = "Sort Settings"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'lvwProdSorting
        '
        Me.lvwProdSorting.CheckBoxes = True
        Me.lvwProdSorting.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14})
        Me.lvwProdSorting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwProdSorting.HideSelection = False
        Me.lvwProdSorting.Location = New System.Drawing.Point(0, 0)
        Me.lvwProdSorting.Name = "lvwProdSorting"
        Me.lvwProdSorting.Size = New System.Drawing.Size(716, 373)
        Me.lvwProdSorting.TabIndex = 35
        Me.lvwProdSorting.UseCompatibleStateImageBehavior = False
        Me.lvwProdSorting.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Description"
        Me.ColumnHeader14.Width = 613
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.lvwProdFilters)
        Me.TabPage22.Location = New System.Drawing.Point(4, 24)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Size = New System.Drawing.Size(716, 373)
        Me.TabPage22.TabIndex = 3
        Me.TabPage22.Text = "Report Filters"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'lvwProdFilters
        '
        Me.lvwProdFilters.CheckBoxes = True
        Me.lvwProdFilters.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21})
        Me.lvwProdFilters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwProdFilters.HideSelection = False
        Me.lvwProdFilters.Location = New System.Drawing.Point(0, 0)
        Me.lvwProdFilters.Name = "lvwProdFilters"
        Me.lvwProdFilters.Size = New System.Drawing.Size(716, 373)
        Me.lvwProdFilters.TabIndex = 35
        Me.lvwProdFilters.UseCompatibleStateImageBehavior = False
        Me.lvwProdFilters.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Description"
        Me.ColumnHeader21.Width = 613
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.lvwProdCols)
        Me.TabPage23.Location = New System.Drawing.Point(4, 24)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(716, 373)
        Me.TabPage23.TabIndex = 4
        Me.TabPage23.Text = "Report Columns"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'lvwProdCols
        '
        Me.lvwProdCols.CheckBoxes = True
        Me.lvwProdCols.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22})
        Me.lvwProdCols.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwProdCols.HideSelection = False
        Me.lvwProdCols.Location = New System.Drawing.Point(0, 0)
        Me.lvwProdCols.Name = "lvwProdCols"
        Me.lvwProdCols.Size = New System.Drawing.Size(716, 373)
        Me.lvwProdCols.TabIndex = 35
        Me.lvwProdCols.UseCompatibleStateImageBehavior = False
        Me.lvwProdCols.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Description"
        Me.ColumnHeader22.Width = 613
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.lvwProdColWidths)
        Me.TabPage24.Location = New System.Drawing.Point(4, 24)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(716, 373)
        Me.TabPage24.TabIndex = 5
        Me.TabPage24.Text = "Report Column Widths"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'lvwProdColWidths
        '
        Me.lvwProdColWidths.CheckBoxes = True
        Me.lvwProdColWidths.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader23})
        Me.lvwProdColWidths.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwProdColWidths.HideSelection = False
        Me.lvwProdColWidths.Location = New System.Drawing.Point(0, 0)
        Me.lvwProdColWidths.Name = "lvwProdColWidths"
        Me.lvwProdColWidths.Size = New System.Drawing.Size(716, 373)
        Me.lvwProdColWidths.TabIndex = 35
        Me.lvwProdColWidths.UseCompatibleStateImageBehavior = False
        Me.lvwProdColWidths.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Description"
        Me.ColumnHeader23.Width = 613
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.lvwProdAuto)
        Me.TabPage25.Location = New System.Drawing.Point(4, 24)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(716, 373)
        Me.TabPage25.TabIndex = 6
        Me.TabPage25.Text = "Auto Print and Fonts"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'lvwProdAuto
        '
        Me.lvwProdAuto.CheckBoxes = True
        Me.lvwProdAuto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader26})
        Me.lvwProdAuto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwProdAuto.HideSelection = False
        Me.lvwProdAuto.Location = New System.Drawing.Point(0, 0)
        Me.lvwProdAuto.Name = "lvwProdAuto"
        Me.lvwProdAuto.Size = New System.Drawing.Size(716, 373)
        Me.lvwProdAuto.TabIndex = 35
        Me.lvwProdAuto.UseCompatibleStateImageBehavior = False
        Me.lvwProdAuto.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Description"
        Me.ColumnHeader26.Width = 613
        '
        'btnCopySettings
        '
        Me.tlp11.SetColumnSpan(Me.btnCopySettings, 3)
        Me.btnCopySettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCopySettings.Location = New System.Drawing.Point(95, 530)
        Me.btnCopySettings.Name = "btnCopySettings"
        Me.btnCopySettings.Size = New System.Drawing.Size(724, 34)
        Me.btnCopySettings.TabIndex = 34
        Me.btnCopySettings.Text = "Copy Checked Items"
        Me.btnCopySettings.UseVisualStyleBackColor = True
        '
        'lblTranProdFromID
        '
        Me.lblTranProdFromID.AutoSize = True
        Me.tlp11.SetColumnSpan(Me.lblTranProdFromID, 3)
        Me.lblTranProdFromID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTranProdFromID.ForeColor = System.Drawing.Color.Blue
        Me.lblTranProdFromID.Location = New System.Drawing.Point(95, 507)
        Me.lblTranProdFromID.Name = "lblTranProdFromID"
        Me.lblTranProdFromID.Size = New System.Drawing.Size(724, 20)
        Me.lblTranProdFromID.TabIndex = 35
        Me.lblTranProdFromID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label55.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(93, 1)
        Me.Label55.Margin = New System.Windows.Forms.Padding(1)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(313, 22)
        Me.Label55.TabIndex = 30
        Me.Label55.Text = "Select source settings"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label56.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(508, 1)
        Me.Label56.Margin = New System.Windows.Forms.Padding(1)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(313, 22)
        Me.Label56.TabIndex = 31
        Me.Label56.Text = "Select destination settings"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkSourceActive
        '
        Me.chkSourceActive.AutoSize = True
        Me.chkSourceActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSourceActive.Location = New System.Drawing.Point(3, 27)
        Me.chkSourceActive.Name = "chkSourceActive"
        Me.chkSourceActive.Size = New System.Drawing.Size(86, 34)
        Me.chkSourceActive.TabIndex = 37
        Me.chkSourceActive.Text = "Use Active Database"
        Me.chkSourceActive.UseVisualStyleBackColor = True
        '
        'chkDestActive
        '
        Me.chkDestActive.AutoSize = True
        Me.chkDestActive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDestActive.Location = New System.Drawing.Point(410, 27)
        Me.chkDestActive.Name = "chkDestActive"
        Me.chkDestActive.Size = New System.Drawing.Size(94, 34)
        Me.chkDestActive.TabIndex = 38
        Me.chkDestActive.Text = "Use Active Database"
        Me.chkDestActive.UseVisualStyleBackColor = True
        '
        'cbxSourceCo
        '
        Me.cbxSourceCo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxSourceCo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxSourceCo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxSourceCo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxSourceCo.FormattingEnabled = True
        Me.cbxSourceCo.Location = New System.Drawing.Point(95, 31)
        Me.cbxSourceCo.Margin = New System.Windows.Forms.Padding(3, 7, 3, 7)
        Me.cbxSourceCo.Name = "cbxSourceCo"
        Me.cbxSourceCo.Size = New System.Drawing.Size(309, 27)
        Me.cbxSourceCo.TabIndex = 39
        '
        'cbxDestCo
        '
        Me.cbxDestCo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxDestCo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxDestCo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxDestCo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDestCo.FormattingEnabled = True
        Me.cbxDestCo.Location = New System.Drawing.Point(510, 31)
        Me.cbxDestCo.Margin = New System.Windows.Forms.Padding(3, 7, 3, 7)
        Me.cbxDestCo.Name = "cbxDestCo"
        Me.cbxDestCo.Size = New System.Drawing.Size(309, 27)
        Me.cbxDestCo.TabIndex = 40
        '
        'chkAll
        '
        Me.chkAll.AutoSize = True
        Me.chkAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAll.Location = New System.Drawing.Point(825, 530)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(86, 34)
        Me.chkAll.TabIndex = 41
        Me.chkAll.Text = "Checked"
        Me.chkAll.ThreeState = True
        Me.chkAll.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage12.Controls.Add(Me.tlp12)
        Me.TabPage12.Location = New System.Drawing.Point(4, 24)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(914, 580)
        Me.TabPage12.TabIndex = 37
        Me.TabPage12.Tag = "12"
        Me.TabPage12.Text = "12"
        '
        'tlp12
        '
        Me.tlp12.ColumnCount = 5
        Me.tlp12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 334.0!))
        Me.tlp12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.tlp12.Controls.Add(Me.lvwWLReassy, 3, 2)
        Me.tlp12.Controls.Add(Me.lvwWLBody, 2, 2)
        Me.tlp12.Controls.Add(Me.Label116, 1, 2)
        Me.tlp12.Controls.Add(Me.Panel7, 1, 3)
        Me.tlp12.Controls.Add(Me.Label94, 1, 0)
        Me.tlp12.Controls.Add(Me.llbWLHelp, 2, 1)
        Me.tlp12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp12.Location = New System.Drawing.Point(0, 0)
        Me.tlp12.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp12.Name = "tlp12"
        Me.tlp12.RowCount = 5
        Me.tlp12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tlp12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.tlp12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.tlp12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp12.Size = New System.Drawing.Size(914, 580)
        Me.tlp12.TabIndex = 45
        '
        'lvwWLReassy
        '
        Me.lvwWLReassy.CheckBoxes = True
        Me.lvwWLReassy.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9})
        Me.lvwWLReassy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwWLReassy.HideSelection = False
        Me.lvwWLReassy.Location = New System.Drawing.Point(624, 141)
        Me.lvwWLReassy.Margin = New System.Windows.Forms.Padding(1)
        Me.lvwWLReassy.MultiSelect = False
        Me.lvwWLReassy.Name = "lvwWLReassy"
        Me.tlp12.SetRowSpan(Me.lvwWLReassy, 2)
        Me.lvwWLReassy.Size = New System.Drawing.Size(274, 332)
        Me.lvwWLReassy.TabIndex = 43
        Me.lvwWLReassy.UseCompatibleStateImageBehavior = False
        Me.lvwWLReassy.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "              Reassenbly Phases"
        Me.ColumnHeader9.Width = 198
        '
        'lvwWLBody
        '
        Me.lvwWLBody.CheckBoxes = True
        Me.lvwWLBody.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11})
        Me.lvwWLBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwWLBody.HideSelection = False
        Me.lvwWLBody.Location = New System.Drawing.Point(348, 141)
        Me.lvwWLBody.Margin = New System.Windows.Forms.Padding(1)
        Me.lvwWLBody.MultiSelect = False
        Me.lvwWLBody.Name = "lvwWLBody"
        Me.tlp12.SetRowSpan(Me.lvwWLBody, 2)
        Me.lvwWLBody.Size = New System.Drawing.Size(274, 332)
        Me.lvwWLBody.TabIndex = 42
        Me.lvwWLBody.UseCompatibleStateImageBehavior = False
        Me.lvwWLBody.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "                 Body Phases"
        Me.ColumnHeader11.Width = 198
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label116.Location = New System.Drawing.Point(25, 141)
        Me.Label116.Margin = New System.Windows.Forms.Padding(12, 1, 1, 1)
    End Sub

End Class
