Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Label116.Name = "Label116"
        Label116.Size = New System.Drawing.Size(321, 165)
        Label116.TabIndex = 44
        Label116.Text = resources.GetString("Label116.Text")
        Panel7.Controls.Add(Label24)
        Panel7.Controls.Add(nudBody)
        Panel7.Controls.Add(Label23)
        Panel7.Controls.Add(nudRO)
        Panel7.Dock = DockStyle.Fill
        Panel7.Location = New System.Drawing.Point(13, 307)
        Panel7.Margin = New System.Windows.Forms.Padding(0)
        Panel7.Name = "Panel7"
        Panel7.Size = New System.Drawing.Size(334, 167)
        Panel7.TabIndex = 45
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(12, 115)
        Label24.Margin = New System.Windows.Forms.Padding(1)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(238, 30)
        Label24.TabIndex = 87
        Label24.Text = "Percentage of tech hours that apply to the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "body/frame process (Default = 60)"
        Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        nudBody.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        nudBody.Location = New System.Drawing.Point(259, 122)
        nudBody.Margin = New System.Windows.Forms.Padding(2)
        nudBody.Name = "nudBody"
        nudBody.Size = New System.Drawing.Size(46, 23)
        nudBody.TabIndex = 84
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(12, 44)
        Label23.Margin = New System.Windows.Forms.Padding(1)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(228, 30)
        Label23.TabIndex = 86
        Label23.Text = "Percentage of RO hours that apply to the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "body tech (Default = 60)"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        nudRO.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        nudRO.Location = New System.Drawing.Point(259, 44)
        nudRO.Margin = New System.Windows.Forms.Padding(2)
        nudRO.Name = "nudRO"
        nudRO.Size = New System.Drawing.Size(46, 23)
        nudRO.TabIndex = 83
        Label94.AutoSize = True
        tlp12.SetColumnSpan(Label94, 3)
        Label94.Dock = DockStyle.Fill
        Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label94.Location = New System.Drawing.Point(14, 1)
        Label94.Margin = New System.Windows.Forms.Padding(1)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(884, 104)
        Label94.TabIndex = 43
        Label94.Text = "Workload Setup"
        Label94.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        llbWLHelp.AutoSize = True
        tlp12.SetColumnSpan(llbWLHelp, 2)
        llbWLHelp.Dock = DockStyle.Fill
        llbWLHelp.Location = New System.Drawing.Point(348, 107)
        llbWLHelp.Margin = New System.Windows.Forms.Padding(1)
        llbWLHelp.Name = "llbWLHelp"
        llbWLHelp.Size = New System.Drawing.Size(550, 32)
        llbWLHelp.TabIndex = 46
        llbWLHelp.TabStop = True
        llbWLHelp.Text = "Assistance with selecting phases"
        llbWLHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        TabPage13.BackColor = System.Drawing.Color.DarkKhaki
        TabPage13.Controls.Add(tlp13)
        TabPage13.Location = New System.Drawing.Point(4, 24)
        TabPage13.Margin = New System.Windows.Forms.Padding(2)
        TabPage13.Name = "TabPage13"
        TabPage13.Size = New System.Drawing.Size(914, 580)
        TabPage13.TabIndex = 38
        TabPage13.Tag = "13"
        TabPage13.Text = "13"
        tlp13.ColumnCount = 11
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 166.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 66.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 66.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 66.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 66.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 66.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 66.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 66.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 66.0!))
        tlp13.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp13.Controls.Add(Label1, 2, 0)
        tlp13.Controls.Add(btnTechGroup, 1, 3)
        tlp13.Controls.Add(lbxGroupMembers, 6, 2)
        tlp13.Controls.Add(btnWriterGroup, 1, 2)
        tlp13.Controls.Add(btnAddGroupName, 2, 5)
        tlp13.Controls.Add(Label118, 6, 1)
        tlp13.Controls.Add(btnEditGroupName, 3, 5)
        tlp13.Controls.Add(Label117, 2, 1)
        tlp13.Controls.Add(btnDelGroupName, 4, 5)
        tlp13.Controls.Add(btnPaintGroup, 1, 4)
        tlp13.Controls.Add(btnAddGroupMember, 6, 5)
        tlp13.Controls.Add(btnEditGroupMember, 7, 5)
        tlp13.Controls.Add(btnDelGroupMember, 8, 5)
        tlp13.Controls.Add(lbxGroupNames, 2, 2)
        tlp13.Dock = DockStyle.Fill
        tlp13.Location = New System.Drawing.Point(0, 0)
        tlp13.Margin = New System.Windows.Forms.Padding(2)
        tlp13.Name = "tlp13"
        tlp13.RowCount = 7
        tlp13.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        tlp13.RowStyles.Add(New RowStyle(SizeType.Absolute, 54.0!))
        tlp13.RowStyles.Add(New RowStyle(SizeType.Absolute, 80.0!))
        tlp13.RowStyles.Add(New RowStyle(SizeType.Absolute, 80.0!))
        tlp13.RowStyles.Add(New RowStyle(SizeType.Absolute, 80.0!))
        tlp13.RowStyles.Add(New RowStyle(SizeType.Absolute, 54.0!))
        tlp13.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        tlp13.Size = New System.Drawing.Size(914, 580)
        tlp13.TabIndex = 15
        Label1.AutoSize = True
        tlp13.SetColumnSpan(Label1, 7)
        Label1.Dock = DockStyle.Fill
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(277, 1)
        Label1.Margin = New System.Windows.Forms.Padding(1)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(460, 114)
        Label1.TabIndex = 5
        Label1.Text = "Group Setup"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        btnTechGroup.Dock = DockStyle.Fill
        btnTechGroup.Location = New System.Drawing.Point(112, 270)
        btnTechGroup.Margin = New System.Windows.Forms.Padding(2, 20, 2, 20)
        btnTechGroup.Name = "btnTechGroup"
        btnTechGroup.Size = New System.Drawing.Size(162, 40)
        btnTechGroup.TabIndex = 2
        btnTechGroup.Text = "Tech Group"
        btnTechGroup.UseVisualStyleBackColor = True
        tlp13.SetColumnSpan(lbxGroupMembers, 3)
        lbxGroupMembers.Dock = DockStyle.Fill
        lbxGroupMembers.FormattingEnabled = True
        lbxGroupMembers.ItemHeight = 15
        lbxGroupMembers.Location = New System.Drawing.Point(542, 172)
        lbxGroupMembers.Margin = New System.Windows.Forms.Padding(2)
        lbxGroupMembers.Name = "lbxGroupMembers"
        tlp13.SetRowSpan(lbxGroupMembers, 3)
        lbxGroupMembers.Size = New System.Drawing.Size(194, 236)
        lbxGroupMembers.TabIndex = 14
        btnWriterGroup.Dock = DockStyle.Fill
        btnWriterGroup.Location = New System.Drawing.Point(112, 190)
        btnWriterGroup.Margin = New System.Windows.Forms.Padding(2, 20, 2, 20)
        btnWriterGroup.Name = "btnWriterGroup"
        btnWriterGroup.Size = New System.Drawing.Size(162, 40)
        btnWriterGroup.TabIndex = 1
        btnWriterGroup.Text = "Writer Group"
        btnWriterGroup.UseVisualStyleBackColor = True
        btnAddGroupName.Dock = DockStyle.Fill
        btnAddGroupName.Location = New System.Drawing.Point(278, 416)
        btnAddGroupName.Margin = New System.Windows.Forms.Padding(2, 6, 2, 6)
        btnAddGroupName.Name = "btnAddGroupName"
        btnAddGroupName.Size = New System.Drawing.Size(62, 42)
        btnAddGroupName.TabIndex = 7
        btnAddGroupName.Text = "Add"
        btnAddGroupName.UseVisualStyleBackColor = True
        Label118.AutoSize = True
        tlp13.SetColumnSpan(Label118, 3)
        Label118.Dock = DockStyle.Fill
        Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label118.Location = New System.Drawing.Point(541, 117)
        Label118.Margin = New System.Windows.Forms.Padding(1)
        Label118.Name = "Label118"
        Label118.Size = New System.Drawing.Size(196, 52)
        Label118.TabIndex = 6
        Label118.Text = "Group Members"
        Label118.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        btnEditGroupName.Dock = DockStyle.Fill
        btnEditGroupName.Location = New System.Drawing.Point(344, 416)
        btnEditGroupName.Margin = New System.Windows.Forms.Padding(2, 6, 2, 6)
        btnEditGroupName.Name = "btnEditGroupName"
        btnEditGroupName.Size = New System.Drawing.Size(62, 42)
        btnEditGroupName.TabIndex = 8
        btnEditGroupName.Text = "Edit"
        btnEditGroupName.UseVisualStyleBackColor = True
        Label117.AutoSize = True
        tlp13.SetColumnSpan(Label117, 3)
        Label117.Dock = DockStyle.Fill
        Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label117.Location = New System.Drawing.Point(277, 117)
        Label117.Margin = New System.Windows.Forms.Padding(1)
        Label117.Name = "Label117"
        Label117.Size = New System.Drawing.Size(196, 52)
        Label117.TabIndex = 4
        Label117.Text = "Group Names"
        Label117.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        btnDelGroupName.Dock = DockStyle.Fill
        btnDelGroupName.Location = New System.Drawing.Point(410, 416)
        btnDelGroupName.Margin = New System.Windows.Forms.Padding(2, 6, 2, 6)
        btnDelGroupName.Name = "btnDelGroupName"
        btnDelGroupName.Size = New System.Drawing.Size(62, 42)
        btnDelGroupName.TabIndex = 9
        btnDelGroupName.Text = "Delete"
        btnDelGroupName.UseVisualStyleBackColor = True
        btnPaintGroup.Dock = DockStyle.Fill
        btnPaintGroup.Location = New System.Drawing.Point(112, 350)
        btnPaintGroup.Margin = New System.Windows.Forms.Padding(2, 20, 2, 20)
        btnPaintGroup.Name = "btnPaintGroup"
        btnPaintGroup.Size = New System.Drawing.Size(162, 40)
        btnPaintGroup.TabIndex = 3
        btnPaintGroup.Text = "Refinish Group"
        btnPaintGroup.UseVisualStyleBackColor = True
        btnAddGroupMember.Dock = DockStyle.Fill
        btnAddGroupMember.Location = New System.Drawing.Point(542, 416)
        btnAddGroupMember.Margin = New System.Windows.Forms.Padding(2, 6, 2, 6)
        btnAddGroupMember.Name = "btnAddGroupMember"
        btnAddGroupMember.Size = New System.Drawing.Size(62, 42)
        btnAddGroupMember.TabIndex = 10
        btnAddGroupMember.Text = "Add"
        btnAddGroupMember.UseVisualStyleBackColor = True
        btnEditGroupMember.Dock = DockStyle.Fill
        btnEditGroupMember.Location = New System.Drawing.Point(608, 416)
        btnEditGroupMember.Margin = New System.Windows.Forms.Padding(2, 6, 2, 6)
        btnEditGroupMember.Name = "btnEditGroupMember"
        btnEditGroupMember.Size = New System.Drawing.Size(62, 42)
        btnEditGroupMember.TabIndex = 11
        btnEditGroupMember.Text = "Edit"
        btnEditGroupMember.UseVisualStyleBackColor = True
        btnDelGroupMember.Dock = DockStyle.Fill
        btnDelGroupMember.Location = New System.Drawing.Point(674, 416)
        btnDelGroupMember.Margin = New System.Windows.Forms.Padding(2, 6, 2, 6)
        btnDelGroupMember.Name = "btnDelGroupMember"
        btnDelGroupMember.Size = New System.Drawing.Size(62, 42)
        btnDelGroupMember.TabIndex = 12
        btnDelGroupMember.Text = "Delete"
        btnDelGroupMember.UseVisualStyleBackColor = True
        tlp13.SetColumnSpan(lbxGroupNames, 3)
        lbxGroupNames.Dock = DockStyle.Fill
        lbxGroupNames.FormattingEnabled = True
        lbxGroupNames.ItemHeight = 15
        lbxGroupNames.Location = New System.Drawing.Point(278, 172)
        lbxGroupNames.Margin = New System.Windows.Forms.Padding(2)
        lbxGroupNames.Name = "lbxGroupNames"
        tlp13.SetRowSpan(lbxGroupNames, 3)
        lbxGroupNames.Size = New System.Drawing.Size(194, 236)
        lbxGroupNames.TabIndex = 13
        TabPage14.BackColor = System.Drawing.Color.DarkKhaki
        TabPage14.Controls.Add(tlp14)
        TabPage14.Location = New System.Drawing.Point(4, 24)
        TabPage14.Margin = New System.Windows.Forms.Padding(2)
        TabPage14.Name = "TabPage14"
        TabPage14.Size = New System.Drawing.Size(914, 580)
        TabPage14.TabIndex = 39
        TabPage14.Tag = "14"
        TabPage14.Text = "14"
        tlp14.ColumnCount = 6
        tlp14.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp14.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 186.0!))
        tlp14.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 186.0!))
        tlp14.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 186.0!))
        tlp14.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 186.0!))
        tlp14.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp14.Controls.Add(btnMechAlias, 4, 2)
        tlp14.Controls.Add(btnPainterAlias, 3, 2)
        tlp14.Controls.Add(btnTechAlias, 2, 2)
        tlp14.Controls.Add(btnAddData, 1, 4)
        tlp14.Controls.Add(lvwDataAliases, 1, 3)
        tlp14.Controls.Add(btnEditAlias, 3, 4)
        tlp14.Controls.Add(lblDataAliasTitle, 0, 1)
        tlp14.Controls.Add(btnRemoveData, 2, 4)
        tlp14.Controls.Add(btnWriterAlias, 1, 2)
        tlp14.Dock = DockStyle.Fill
        tlp14.Location = New System.Drawing.Point(0, 0)
        tlp14.Margin = New System.Windows.Forms.Padding(2)
        tlp14.Name = "tlp14"
        tlp14.RowCount = 6
        tlp14.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp14.RowStyles.Add(New RowStyle(SizeType.Absolute, 100.0!))
        tlp14.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp14.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp14.RowStyles.Add(New RowStyle(SizeType.Absolute, 54.0!))
        tlp14.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        tlp14.Size = New System.Drawing.Size(914, 580)
        tlp14.TabIndex = 51
        btnMechAlias.Dock = DockStyle.Fill
        btnMechAlias.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        btnMechAlias.Location = New System.Drawing.Point(646, 133)
        btnMechAlias.Name = "btnMechAlias"
        btnMechAlias.Size = New System.Drawing.Size(180, 44)
        btnMechAlias.TabIndex = 53
        btnMechAlias.Tag = "3"
        btnMechAlias.Text = "Mech Aliases"
        btnMechAlias.UseVisualStyleBackColor = True
        btnPainterAlias.Dock = DockStyle.Fill
        btnPainterAlias.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        btnPainterAlias.Location = New System.Drawing.Point(460, 133)
        btnPainterAlias.Name = "btnPainterAlias"
        btnPainterAlias.Size = New System.Drawing.Size(180, 44)
        btnPainterAlias.TabIndex = 52
        btnPainterAlias.Tag = "2"
        btnPainterAlias.Text = "Painter Aliases"
        btnPainterAlias.UseVisualStyleBackColor = True
        btnTechAlias.Dock = DockStyle.Fill
        btnTechAlias.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        btnTechAlias.Location = New System.Drawing.Point(274, 133)
        btnTechAlias.Name = "btnTechAlias"
        btnTechAlias.Size = New System.Drawing.Size(180, 44)
        btnTechAlias.TabIndex = 52
        btnTechAlias.Tag = "1"
        btnTechAlias.Text = "Tech Aliases"
        btnTechAlias.UseVisualStyleBackColor = True
        btnAddData.Dock = DockStyle.Fill
        btnAddData.Location = New System.Drawing.Point(87, 488)
        btnAddData.Margin = New System.Windows.Forms.Padding(2)
        btnAddData.Name = "btnAddData"
        btnAddData.Size = New System.Drawing.Size(182, 50)
        btnAddData.TabIndex = 47
        btnAddData.Text = "Add data/alias"
        btnAddData.UseVisualStyleBackColor = True
        lvwDataAliases.Columns.AddRange(New ColumnHeader() {ColumnHeader4, ColumnHeader5})
        tlp14.SetColumnSpan(lvwDataAliases, 4)
        lvwDataAliases.Dock = DockStyle.Fill
        lvwDataAliases.FullRowSelect = True
        lvwDataAliases.HideSelection = False
        lvwDataAliases.Location = New System.Drawing.Point(86, 181)
        lvwDataAliases.Margin = New System.Windows.Forms.Padding(1)
        lvwDataAliases.Name = "lvwDataAliases"
        lvwDataAliases.Size = New System.Drawing.Size(742, 304)
        lvwDataAliases.TabIndex = 4
        lvwDataAliases.UseCompatibleStateImageBehavior = False
        lvwDataAliases.View = View.Details
        ColumnHeader4.Text = "Data (As exported from CCC)"
        ColumnHeader4.Width = 278
        ColumnHeader5.Text = "Data Alias (Display as)"
        ColumnHeader5.Width = 278
        btnEditAlias.Dock = DockStyle.Fill
        btnEditAlias.Location = New System.Drawing.Point(459, 488)
        btnEditAlias.Margin = New System.Windows.Forms.Padding(2)
        btnEditAlias.Name = "btnEditAlias"
        btnEditAlias.Size = New System.Drawing.Size(182, 50)
        btnEditAlias.TabIndex = 49
        btnEditAlias.Text = "Edit"
        btnEditAlias.UseVisualStyleBackColor = True
        btnEditAlias.Visible = False
        lblDataAliasTitle.AutoSize = True
        tlp14.SetColumnSpan(lblDataAliasTitle, 6)
        lblDataAliasTitle.Dock = DockStyle.Fill
        lblDataAliasTitle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblDataAliasTitle.Location = New System.Drawing.Point(1, 31)
        lblDataAliasTitle.Margin = New System.Windows.Forms.Padding(1)
        lblDataAliasTitle.MinimumSize = New System.Drawing.Size(14, 14)
        lblDataAliasTitle.Name = "lblDataAliasTitle"
        lblDataAliasTitle.Size = New System.Drawing.Size(912, 98)
        lblDataAliasTitle.TabIndex = 50
        lblDataAliasTitle.Text = "Data Alias Manager"
        lblDataAliasTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        btnRemoveData.Dock = DockStyle.Fill
        btnRemoveData.Location = New System.Drawing.Point(273, 488)
        btnRemoveData.Margin = New System.Windows.Forms.Padding(2)
        btnRemoveData.Name = "btnRemoveData"
        btnRemoveData.Size = New System.Drawing.Size(182, 50)
        btnRemoveData.TabIndex = 48
        btnRemoveData.Text = "Remove data/alias"
        btnRemoveData.UseVisualStyleBackColor = True
        btnRemoveData.Visible = False
        btnWriterAlias.Dock = DockStyle.Fill
        btnWriterAlias.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        btnWriterAlias.Location = New System.Drawing.Point(88, 133)
        btnWriterAlias.Name = "btnWriterAlias"
        btnWriterAlias.Size = New System.Drawing.Size(180, 44)
        btnWriterAlias.TabIndex = 51
        btnWriterAlias.Tag = "0"
        btnWriterAlias.Text = "Writer Aliases"
        btnWriterAlias.UseVisualStyleBackColor = True
        TabPage15.BackColor = System.Drawing.Color.DarkKhaki
        TabPage15.Controls.Add(tlp15)
        TabPage15.Location = New System.Drawing.Point(4, 24)
        TabPage15.Margin = New System.Windows.Forms.Padding(2)
        TabPage15.Name = "TabPage15"
        TabPage15.Size = New System.Drawing.Size(914, 580)
        TabPage15.TabIndex = 41
        TabPage15.Tag = "15"
        TabPage15.Text = "15"
        tlp15.ColumnCount = 4
        tlp15.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp15.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 250.0!))
        tlp15.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 250.0!))
        tlp15.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp15.Controls.Add(lvwInsCoAlias, 1, 2)
        tlp15.Controls.Add(Label5, 1, 1)
        tlp15.Controls.Add(btnRemoveInsAlias, 1, 3)
        tlp15.Controls.Add(btnEditInsAlias, 2, 3)
        tlp15.Dock = DockStyle.Fill
        tlp15.Location = New System.Drawing.Point(0, 0)
        tlp15.Margin = New System.Windows.Forms.Padding(2)
        tlp15.Name = "tlp15"
        tlp15.RowCount = 5
        tlp15.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp15.RowStyles.Add(New RowStyle(SizeType.Absolute, 54.0!))
        tlp15.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp15.RowStyles.Add(New RowStyle(SizeType.Absolute, 54.0!))
        tlp15.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp15.Size = New System.Drawing.Size(914, 580)
        tlp15.TabIndex = 52
        lvwInsCoAlias.Columns.AddRange(New ColumnHeader() {ColumnHeader6, ColumnHeader7})
        tlp15.SetColumnSpan(lvwInsCoAlias, 2)
        lvwInsCoAlias.Dock = DockStyle.Fill
        lvwInsCoAlias.FullRowSelect = True
        lvwInsCoAlias.HideSelection = False
        lvwInsCoAlias.Location = New System.Drawing.Point(208, 105)
        lvwInsCoAlias.Margin = New System.Windows.Forms.Padding(1)
        lvwInsCoAlias.Name = "lvwInsCoAlias"
        lvwInsCoAlias.Size = New System.Drawing.Size(498, 370)
        lvwInsCoAlias.TabIndex = 4
        lvwInsCoAlias.UseCompatibleStateImageBehavior = False
        lvwInsCoAlias.View = View.Details
        ColumnHeader6.Text = "Ins. Co. Name (as exported from CCC)"
        ColumnHeader6.Width = 245
        ColumnHeader7.Text = "Ins. Co. Alias (Display as)"
        ColumnHeader7.Width = 245
        Label5.AutoSize = True
        tlp15.SetColumnSpan(Label5, 2)
        Label5.Dock = DockStyle.Fill
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(208, 51)
        Label5.Margin = New System.Windows.Forms.Padding(1)
        Label5.MinimumSize = New System.Drawing.Size(14, 14)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(498, 52)
        Label5.TabIndex = 50
        Label5.Text = "Insurance Company Aliases"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        btnRemoveInsAlias.Dock = DockStyle.Fill
        btnRemoveInsAlias.Location = New System.Drawing.Point(209, 478)
        btnRemoveInsAlias.Margin = New System.Windows.Forms.Padding(2)
        btnRemoveInsAlias.Name = "btnRemoveInsAlias"
        btnRemoveInsAlias.Size = New System.Drawing.Size(246, 50)
        btnRemoveInsAlias.TabIndex = 48
        btnRemoveInsAlias.Text = "Remove data/alias"
        btnRemoveInsAlias.UseVisualStyleBackColor = True
        btnRemoveInsAlias.Visible = False
        btnEditInsAlias.Dock = DockStyle.Fill
        btnEditInsAlias.Location = New System.Drawing.Point(459, 478)
        btnEditInsAlias.Margin = New System.Windows.Forms.Padding(2)
        btnEditInsAlias.Name = "btnEditInsAlias"
        btnEditInsAlias.Size = New System.Drawing.Size(246, 50)
        btnEditInsAlias.TabIndex = 49
        btnEditInsAlias.Text = "Edit"
        btnEditInsAlias.UseVisualStyleBackColor = True
        btnEditInsAlias.Visible = False
        TabPage16.BackColor = System.Drawing.Color.DarkKhaki
        TabPage16.Controls.Add(tlp16)
        TabPage16.Location = New System.Drawing.Point(4, 24)
        TabPage16.Margin = New System.Windows.Forms.Padding(2)
        TabPage16.Name = "TabPage16"
        TabPage16.Padding = New System.Windows.Forms.Padding(2)
        TabPage16.Size = New System.Drawing.Size(914, 580)
        TabPage16.TabIndex = 42
        TabPage16.Tag = "16"
        TabPage16.Text = "16"
        tlp16.ColumnCount = 3
        tlp16.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp16.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 400.0!))
        tlp16.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp16.Controls.Add(BtnDelBU, 1, 4)
        tlp16.Controls.Add(btnRestoreFromBackup, 1, 3)
        tlp16.Controls.Add(btnSaveToBackup, 1, 2)
        tlp16.Controls.Add(lvwBackups, 1, 6)
        tlp16.Controls.Add(Label9, 1, 5)
        tlp16.Controls.Add(Label4, 1, 1)
        tlp16.Dock = DockStyle.Fill
        tlp16.Location = New System.Drawing.Point(2, 2)
        tlp16.Margin = New System.Windows.Forms.Padding(2)
        tlp16.Name = "tlp16"
        tlp16.RowCount = 9
        tlp16.RowStyles.Add(New RowStyle(SizeType.Absolute, 26.0!))
        tlp16.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp16.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp16.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp16.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp16.RowStyles.Add(New RowStyle(SizeType.Absolute, 26.0!))
        tlp16.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp16.RowStyles.Add(New RowStyle(SizeType.Absolute, 26.0!))
        tlp16.RowStyles.Add(New RowStyle(SizeType.Absolute, 50.0!))
        tlp16.Size = New System.Drawing.Size(910, 576)
        tlp16.TabIndex = 0
        BtnDelBU.Dock = DockStyle.Fill
        BtnDelBU.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BtnDelBU.Location = New System.Drawing.Point(257, 178)
        BtnDelBU.Margin = New System.Windows.Forms.Padding(2)
        BtnDelBU.Name = "BtnDelBU"
        BtnDelBU.Size = New System.Drawing.Size(396, 46)
        BtnDelBU.TabIndex = 18
        BtnDelBU.Text = "Delete selected backup settings"
        BtnDelBU.UseVisualStyleBackColor = True
        btnRestoreFromBackup.Dock = DockStyle.Fill
        btnRestoreFromBackup.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnRestoreFromBackup.Location = New System.Drawing.Point(257, 128)
        btnRestoreFromBackup.Margin = New System.Windows.Forms.Padding(2)
        btnRestoreFromBackup.Name = "btnRestoreFromBackup"
        btnRestoreFromBackup.Size = New System.Drawing.Size(396, 46)
        btnRestoreFromBackup.TabIndex = 17
        btnRestoreFromBackup.Text = "Restore selected backup settings"
        btnRestoreFromBackup.UseVisualStyleBackColor = True
        btnSaveToBackup.Dock = DockStyle.Fill
        btnSaveToBackup.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSaveToBackup.Location = New System.Drawing.Point(257, 78)
        btnSaveToBackup.Margin = New System.Windows.Forms.Padding(2)
        btnSaveToBackup.Name = "btnSaveToBackup"
        btnSaveToBackup.Size = New System.Drawing.Size(396, 46)
        btnSaveToBackup.TabIndex = 16
        btnSaveToBackup.Text = "Backup Shop Settings"
        btnSaveToBackup.UseVisualStyleBackColor = True
        lvwBackups.Columns.AddRange(New ColumnHeader() {BU_ID, BUDate})
        lvwBackups.Dock = DockStyle.Fill
        lvwBackups.FullRowSelect = True
        lvwBackups.HideSelection = False
        lvwBackups.Location = New System.Drawing.Point(257, 254)
        lvwBackups.Margin = New System.Windows.Forms.Padding(2)
        lvwBackups.Name = "lvwBackups"
        lvwBackups.Size = New System.Drawing.Size(396, 244)
        lvwBackups.TabIndex = 18
        lvwBackups.UseCompatibleStateImageBehavior = False
        lvwBackups.View = View.Details
        BU_ID.Text = "Backup ID"
        BU_ID.Width = 100
        BUDate.Text = "Backup Date/Time"
        BUDate.Width = 290
        Label9.AutoSize = True
        Label9.Dock = DockStyle.Fill
        Label9.Location = New System.Drawing.Point(256, 227)
        Label9.Margin = New System.Windows.Forms.Padding(1)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(398, 24)
        Label9.TabIndex = 19
        Label9.Text = "List of this shop's backup settings by date"
        Label9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label4.AutoSize = True
        Label4.Dock = DockStyle.Fill
        Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(257, 26)
        Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(396, 50)
        Label4.TabIndex = 21
        Label4.Text = "Production Settings Backup Manager"
        Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        TabPage17.BackColor = System.Drawing.Color.DarkKhaki
        TabPage17.Controls.Add(tlp17)
        TabPage17.Location = New System.Drawing.Point(4, 24)
        TabPage17.Margin = New System.Windows.Forms.Padding(2)
        TabPage17.Name = "TabPage17"
        TabPage17.Size = New System.Drawing.Size(914, 580)
        TabPage17.TabIndex = 43
        TabPage17.Tag = "17"
        TabPage17.Text = "17"
        tlp17.ColumnCount = 8
        tlp17.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 13.0!))
        tlp17.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 30.0!))
        tlp17.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25.0!))
        tlp17.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25.0!))
        tlp17.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25.0!))
        tlp17.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25.0!))
        tlp17.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 30.0!))
        tlp17.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 17.0!))
        tlp17.Controls.Add(tlpSubletButtons, 2, 2)
        tlp17.Controls.Add(btnAddSublet, 3, 3)
        tlp17.Controls.Add(btnRemoveSublet, 5, 3)
        tlp17.Controls.Add(btnEditSublet, 4, 3)
        tlp17.Controls.Add(Label28, 3, 1)
        tlp17.Controls.Add(TableLayoutPanel1, 6, 2)
        tlp17.Controls.Add(Label32, 2, 3)
        tlp17.Dock = DockStyle.Fill
        tlp17.Location = New System.Drawing.Point(0, 0)
        tlp17.Margin = New System.Windows.Forms.Padding(2)
        tlp17.Name = "tlp17"
        tlp17.RowCount = 5
        tlp17.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        tlp17.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp17.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        tlp17.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        tlp17.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        tlp17.Size = New System.Drawing.Size(914, 580)
        tlp17.TabIndex = 0
        tlpSubletButtons.ColumnCount = 2
        tlp17.SetColumnSpan(tlpSubletButtons, 4)
        tlpSubletButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 134.0!))
        tlpSubletButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        tlpSubletButtons.Controls.Add(Button17, 0, 16)
        tlpSubletButtons.Controls.Add(Button16, 0, 15)
        tlpSubletButtons.Controls.Add(Button15, 0, 14)
        tlpSubletButtons.Controls.Add(Button14, 0, 13)
        tlpSubletButtons.Controls.Add(Button13, 0, 12)
        tlpSubletButtons.Controls.Add(lvwSublet, 1, 0)
        tlpSubletButtons.Controls.Add(Button12, 0, 11)
        tlpSubletButtons.Controls.Add(Button11, 0, 10)
        tlpSubletButtons.Controls.Add(Button10, 0, 9)
        tlpSubletButtons.Controls.Add(Button9, 0, 8)
        tlpSubletButtons.Controls.Add(Button8, 0, 7)
        tlpSubletButtons.Controls.Add(Button7, 0, 6)
        tlpSubletButtons.Controls.Add(Button6, 0, 5)
        tlpSubletButtons.Controls.Add(Button5, 0, 4)
        tlpSubletButtons.Controls.Add(Button4, 0, 3)
        tlpSubletButtons.Controls.Add(Button3, 0, 2)
        tlpSubletButtons.Controls.Add(Button2, 0, 1)
        tlpSubletButtons.Controls.Add(Button1, 0, 0)
        tlpSubletButtons.Dock = DockStyle.Fill
        tlpSubletButtons.Location = New System.Drawing.Point(43, 43)
        tlpSubletButtons.Margin = New System.Windows.Forms.Padding(0)
        tlpSubletButtons.Name = "tlpSubletButtons"
        tlpSubletButtons.RowCount = 18
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Percent, 5.882353!))
        tlpSubletButtons.RowStyles.Add(New RowStyle(SizeType.Absolute, 2.0!))
        tlpSubletButtons.Size = New System.Drawing.Size(824, 494)
        tlpSubletButtons.TabIndex = 1
        Button17.Dock = DockStyle.Fill
        Button17.Location = New System.Drawing.Point(1, 449)
        Button17.Margin = New System.Windows.Forms.Padding(1)
        Button17.Name = "Button17"
        Button17.Size = New System.Drawing.Size(132, 26)
        Button17.TabIndex = 16
        Button17.Tag = "O"
        Button17.UseVisualStyleBackColor = True
        Button16.Dock = DockStyle.Fill
        Button16.Location = New System.Drawing.Point(1, 421)
        Button16.Margin = New System.Windows.Forms.Padding(1)
        Button16.Name = "Button16"
        Button16.Size = New System.Drawing.Size(132, 26)
        Button16.TabIndex = 15
        Button16.Tag = "W"
        Button16.UseVisualStyleBackColor = True
        Button15.Dock = DockStyle.Fill
        Button15.Location = New System.Drawing.Point(1, 393)
        Button15.Margin = New System.Windows.Forms.Padding(1)
        Button15.Name = "Button15"
        Button15.Size = New System.Drawing.Size(132, 26)
        Button15.TabIndex = 14
        Button15.Tag = "U"
        Button15.UseVisualStyleBackColor = True
        Button14.Dock = DockStyle.Fill
        Button14.Location = New System.Drawing.Point(1, 365)
        Button14.Margin = New System.Windows.Forms.Padding(1)
        Button14.Name = "Button14"
        Button14.Size = New System.Drawing.Size(132, 26)
        Button14.TabIndex = 13
        Button14.Tag = "T"
        Button14.UseVisualStyleBackColor = True
        Button13.Dock = DockStyle.Fill
        Button13.Location = New System.Drawing.Point(1, 337)
        Button13.Margin = New System.Windows.Forms.Padding(1)
        Button13.Name = "Button13"
        Button13.Size = New System.Drawing.Size(132, 26)
        Button13.TabIndex = 12
        Button13.Tag = "Z"
        Button13.UseVisualStyleBackColor = True
        lvwSublet.Columns.AddRange(New ColumnHeader() {Item})
        lvwSublet.Dock = DockStyle.Fill
        lvwSublet.FullRowSelect = True
        lvwSublet.HideSelection = False
        lvwSublet.Location = New System.Drawing.Point(136, 2)
        lvwSublet.Margin = New System.Windows.Forms.Padding(2)
        lvwSublet.Name = "lvwSublet"
        tlpSubletButtons.SetRowSpan(lvwSublet, 17)
        lvwSublet.Size = New System.Drawing.Size(686, 472)
        lvwSublet.TabIndex = 0
        lvwSublet.UseCompatibleStateImageBehavior = False
        lvwSublet.View = View.Details
        Item.Text = "Sublet Item"
        Item.Width = 450
        Button12.Dock = DockStyle.Fill
        Button12.Location = New System.Drawing.Point(1, 309)
        Button12.Margin = New System.Windows.Forms.Padding(1)
        Button12.Name = "Button12"
        Button12.Size = New System.Drawing.Size(132, 26)
        Button12.TabIndex = 11
        Button12.Tag = "S"
        Button12.UseVisualStyleBackColor = True
        Button11.Dock = DockStyle.Fill
        Button11.Location = New System.Drawing.Point(1, 281)
        Button11.Margin = New System.Windows.Forms.Padding(1)
        Button11.Name = "Button11"
        Button11.Size = New System.Drawing.Size(132, 26)
        Button11.TabIndex = 10
        Button11.Tag = "R"
        Button11.UseVisualStyleBackColor = True
        Button10.Dock = DockStyle.Fill
        Button10.Location = New System.Drawing.Point(1, 253)
        Button10.Margin = New System.Windows.Forms.Padding(1)
        Button10.Name = "Button10"
        Button10.Size = New System.Drawing.Size(132, 26)
        Button10.TabIndex = 9
        Button10.Tag = "P"
        Button10.UseVisualStyleBackColor = True
        Button9.Dock = DockStyle.Fill
        Button9.Location = New System.Drawing.Point(1, 225)
        Button9.Margin = New System.Windows.Forms.Padding(1)
        Button9.Name = "Button9"
        Button9.Size = New System.Drawing.Size(132, 26)
        Button9.TabIndex = 8
        Button9.Tag = "F"
        Button9.UseVisualStyleBackColor = True
        Button8.Dock = DockStyle.Fill
        Button8.Location = New System.Drawing.Point(1, 197)
        Button8.Margin = New System.Windows.Forms.Padding(1)
        Button8.Name = "Button8"
        Button8.Size = New System.Drawing.Size(132, 26)
        Button8.TabIndex = 7
        Button8.Tag = "L"
        Button8.UseVisualStyleBackColor = True
        Button7.Dock = DockStyle.Fill
        Button7.Location = New System.Drawing.Point(1, 169)
        Button7.Margin = New System.Windows.Forms.Padding(1)
        Button7.Name = "Button7"
        Button7.Size = New System.Drawing.Size(132, 26)
        Button7.TabIndex = 6
        Button7.Tag = "C"
        Button7.UseVisualStyleBackColor = True
        Button6.Dock = DockStyle.Fill
        Button6.Location = New System.Drawing.Point(1, 141)
        Button6.Margin = New System.Windows.Forms.Padding(1)
        Button6.Name = "Button6"
        Button6.Size = New System.Drawing.Size(132, 26)
        Button6.TabIndex = 5
        Button6.Tag = "G"
        Button6.UseVisualStyleBackColor = True
        Button5.Dock = DockStyle.Fill
        Button5.Location = New System.Drawing.Point(1, 113)
        Button5.Margin = New System.Windows.Forms.Padding(1)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(132, 26)
        Button5.TabIndex = 4
        Button5.Tag = "D"
        Button5.UseVisualStyleBackColor = True
        Button4.Dock = DockStyle.Fill
        Button4.Location = New System.Drawing.Point(1, 85)
        Button4.Margin = New System.Windows.Forms.Padding(1)
        Button4.Name = "Button4"
        Button4.Size = New System.Drawing.Size(132, 26)
        Button4.TabIndex = 3
        Button4.Tag = "B"
        Button4.UseVisualStyleBackColor = True
        Button3.Dock = DockStyle.Fill
        Button3.Location = New System.Drawing.Point(1, 57)
        Button3.Margin = New System.Windows.Forms.Padding(1)
        Button3.Name = "Button3"
        Button3.Size = New System.Drawing.Size(132, 26)
        Button3.TabIndex = 2
        Button3.Tag = "N"
        Button3.UseVisualStyleBackColor = True
        Button2.Dock = DockStyle.Fill
        Button2.Location = New System.Drawing.Point(1, 29)
        Button2.Margin = New System.Windows.Forms.Padding(1)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(132, 26)
        Button2.TabIndex = 1
        Button2.Tag = "K"
        Button2.UseVisualStyleBackColor = True
        Button1.Dock = DockStyle.Fill
        Button1.Location = New System.Drawing.Point(1, 1)
        Button1.Margin = New System.Windows.Forms.Padding(1)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(132, 26)
        Button1.TabIndex = 0
        Button1.Tag = "A"
        Button1.UseVisualStyleBackColor = True
        btnAddSublet.Dock = DockStyle.Fill
        btnAddSublet.Location = New System.Drawing.Point(250, 538)
        btnAddSublet.Margin = New System.Windows.Forms.Padding(1, 1, 6, 1)
        btnAddSublet.Name = "btnAddSublet"
        btnAddSublet.Size = New System.Drawing.Size(199, 28)
        btnAddSublet.TabIndex = 2
        btnAddSublet.Text = "Add New"
        btnAddSublet.UseVisualStyleBackColor = True
        btnAddSublet.Visible = False
        btnRemoveSublet.Dock = DockStyle.Fill
        btnRemoveSublet.Location = New System.Drawing.Point(667, 538)
        btnRemoveSublet.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        btnRemoveSublet.Name = "btnRemoveSublet"
        btnRemoveSublet.Size = New System.Drawing.Size(199, 28)
        btnRemoveSublet.TabIndex = 3
        btnRemoveSublet.Text = "Remove"
        btnRemoveSublet.UseVisualStyleBackColor = True
        btnRemoveSublet.Visible = False
        btnEditSublet.Dock = DockStyle.Fill
        btnEditSublet.Location = New System.Drawing.Point(458, 538)
        btnEditSublet.Margin = New System.Windows.Forms.Padding(3, 1, 3, 1)
        btnEditSublet.Name = "btnEditSublet"
        btnEditSublet.Size = New System.Drawing.Size(200, 28)
        btnEditSublet.TabIndex = 4
        btnEditSublet.Text = "Edit"
        btnEditSublet.UseVisualStyleBackColor = True
        btnEditSublet.Visible = False
        Label28.AutoSize = True
        tlp17.SetColumnSpan(Label28, 3)
        Label28.Dock = DockStyle.Fill
        Label28.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label28.Location = New System.Drawing.Point(250, 14)
        Label28.Margin = New System.Windows.Forms.Padding(1)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(616, 28)
        Label28.TabIndex = 5
        Label28.Text = "Sublet Manager"
        Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        TableLayoutPanel1.Controls.Add(btnSubletUp, 0, 1)
        TableLayoutPanel1.Controls.Add(btnSubletDown, 0, 3)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New System.Drawing.Point(868, 44)
        TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(1)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 5
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(28, 492)
        TableLayoutPanel1.TabIndex = 6
        btnSubletUp.BackgroundImage = My.Resources.Resources.SymbolUpArrow
        btnSubletUp.BackgroundImageLayout = ImageLayout.Stretch
        btnSubletUp.Dock = DockStyle.Fill
        btnSubletUp.Location = New System.Drawing.Point(1, 202)
        btnSubletUp.Margin = New System.Windows.Forms.Padding(1)
        btnSubletUp.Name = "btnSubletUp"
        btnSubletUp.Size = New System.Drawing.Size(26, 28)
        btnSubletUp.TabIndex = 0
        btnSubletUp.UseVisualStyleBackColor = True
        btnSubletUp.Visible = False
        btnSubletDown.BackgroundImage = My.Resources.Resources.SymbolDownArrow
        btnSubletDown.BackgroundImageLayout = ImageLayout.Stretch
        btnSubletDown.Dock = DockStyle.Fill
        btnSubletDown.Location = New System.Drawing.Point(1, 262)
        btnSubletDown.Margin = New System.Windows.Forms.Padding(1)
        btnSubletDown.Name = "btnSubletDown"
        btnSubletDown.Size = New System.Drawing.Size(26, 28)
        btnSubletDown.TabIndex = 1
        btnSubletDown.UseVisualStyleBackColor = True
        btnSubletDown.Visible = False
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(46, 537)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(179, 30)
        Label32.TabIndex = 7
        Label32.Text = "Right-click department label to change"
        TabPage18.Controls.Add(tlp18)
        TabPage18.Location = New System.Drawing.Point(4, 24)
        TabPage18.Margin = New System.Windows.Forms.Padding(2)
        TabPage18.Name = "TabPage18"
        TabPage18.Padding = New System.Windows.Forms.Padding(2)
        TabPage18.Size = New System.Drawing.Size(914, 580)
        TabPage18.TabIndex = 44
        TabPage18.Tag = "18"
        TabPage18.Text = "18"
        TabPage18.UseVisualStyleBackColor = True
        tlp18.BackColor = System.Drawing.Color.DarkKhaki
        tlp18.ColumnCount = 9
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 40.0!))
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 120.0!))
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 56.0!))
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 104.0!))
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 160.0!))
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 56.0!))
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 104.0!))
        tlp18.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        tlp18.Controls.Add(Label37, 1, 1)
        tlp18.Controls.Add(Label38, 1, 3)
        tlp18.Controls.Add(Label43, 5, 3)
        tlp18.Controls.Add(Label44, 1, 4)
        tlp18.Controls.Add(Label45, 1, 5)
        tlp18.Controls.Add(Label46, 1, 6)
        tlp18.Controls.Add(Label47, 1, 7)
        tlp18.Controls.Add(Label49, 5, 4)
        tlp18.Controls.Add(Label50, 5, 5)
        tlp18.Controls.Add(Label51, 5, 6)
        tlp18.Controls.Add(Label52, 5, 7)
        tlp18.Controls.Add(cbxScrnHdgFont, 3, 4)
        tlp18.Controls.Add(cbxScrnCellFont, 3, 6)
        tlp18.Controls.Add(cbxPrtHdgFont, 6, 4)
        tlp18.Controls.Add(cbxPrtCellFont, 6, 6)
        tlp18.Controls.Add(nudScrnHdrFontSize, 3, 5)
        tlp18.Controls.Add(nudScrnCellFontSize, 3, 7)
        tlp18.Controls.Add(nudPrtHdrFontSize, 6, 5)
        tlp18.Controls.Add(nudPrtCellFontSize, 6, 7)
        tlp18.Controls.Add(btnResetPrt, 6, 9)
        tlp18.Controls.Add(btnResetScrn, 3, 9)
        tlp18.Controls.Add(Label99, 3, 2)
        tlp18.Dock = DockStyle.Fill
        tlp18.Location = New System.Drawing.Point(2, 2)
        tlp18.Margin = New System.Windows.Forms.Padding(2)
        tlp18.Name = "tlp18"
        tlp18.RowCount = 14
        tlp18.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 40.0!))
        tlp18.RowStyles.Add(New RowStyle(SizeType.Absolute, 32.0!))
    End Sub
End Class
