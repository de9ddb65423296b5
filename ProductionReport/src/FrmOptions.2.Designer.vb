Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.btnClearXLPath.UseVisualStyleBackColor = True
        Me.btnBrowseXLPath.BackgroundImage = My.Resources.Resources.Browse
        Me.btnBrowseXLPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBrowseXLPath.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBrowseXLPath.Location = New System.Drawing.Point(673, 236)
        Me.btnBrowseXLPath.Name = "btnBrowseXLPath"
        Me.tlp1.SetRowSpan(Me.btnBrowseXLPath, 3)
        Me.btnBrowseXLPath.Size = New System.Drawing.Size(29, 41)
        Me.btnBrowseXLPath.TabIndex = 1
        Me.btnBrowseXLPath.UseVisualStyleBackColor = True
        '
        'tbxXLFilePath
        '
        Me.tlp1.SetColumnSpan(Me.tbxXLFilePath, 5)
        Me.tbxXLFilePath.Location = New System.Drawing.Point(127, 243)
        Me.tbxXLFilePath.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.tbxXLFilePath.Name = "tbxXLFilePath"
        Me.tbxXLFilePath.Size = New System.Drawing.Size(522, 23)
        Me.tbxXLFilePath.TabIndex = 0
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.tlp1.SetColumnSpan(Me.Label54, 5)
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label54.Location = New System.Drawing.Point(127, 184)
        Me.Label54.Margin = New System.Windows.Forms.Padding(1)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(542, 48)
        Me.Label54.TabIndex = 117
        Me.Label54.Text = resources.GetString("Label54.Text")
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tlpMain
        '
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 234!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.tvwOptions, 0, 0)
        Me.tlpMain.Controls.Add(Me.btnCancel, 0, 1)
        Me.tlpMain.Controls.Add(Me.tabOptions, 1, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 2
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34!))
        Me.tlpMain.Size = New System.Drawing.Size(1160, 646)
        Me.tlpMain.TabIndex = 5
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.TabPage0)
        Me.tabOptions.Controls.Add(Me.TabPage1)
        Me.tabOptions.Controls.Add(Me.TabPage2)
        Me.tabOptions.Controls.Add(Me.TabPage3)
        Me.tabOptions.Controls.Add(Me.TabPage4)
        Me.tabOptions.Controls.Add(Me.TabPage5)
        Me.tabOptions.Controls.Add(Me.TabPage6)
        Me.tabOptions.Controls.Add(Me.TabPage7)
        Me.tabOptions.Controls.Add(Me.TabPage8)
        Me.tabOptions.Controls.Add(Me.TabPage9)
        Me.tabOptions.Controls.Add(Me.TabPage10)
        Me.tabOptions.Controls.Add(Me.TabPage11)
        Me.tabOptions.Controls.Add(Me.TabPage12)
        Me.tabOptions.Controls.Add(Me.TabPage13)
        Me.tabOptions.Controls.Add(Me.TabPage14)
        Me.tabOptions.Controls.Add(Me.TabPage15)
        Me.tabOptions.Controls.Add(Me.TabPage16)
        Me.tabOptions.Controls.Add(Me.TabPage17)
        Me.tabOptions.Controls.Add(Me.TabPage18)
        Me.tabOptions.Controls.Add(Me.TabPage26)
        Me.tabOptions.Controls.Add(Me.TabPage27)
        Me.tabOptions.Controls.Add(Me.TabPage28)
        Me.tabOptions.Controls.Add(Me.TabPage29)
        Me.tabOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabOptions.ItemSize = New System.Drawing.Size(30, 20)
        Me.tabOptions.Location = New System.Drawing.Point(236, 2)
        Me.tabOptions.Margin = New System.Windows.Forms.Padding(2)
        Me.tabOptions.Multiline = True
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(922, 608)
        Me.tabOptions.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabOptions.TabIndex = 2
        Me.tabOptions.Tag = ""
        '
        'TabPage0
        '
        Me.TabPage0.BackColor = System.Drawing.Color.White
        Me.TabPage0.Controls.Add(Me.Panel3)
        Me.TabPage0.Controls.Add(Me.Label119)
        Me.TabPage0.Controls.Add(Me.Label115)
        Me.TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.TabPage0.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(914, 580)
        Me.TabPage0.TabIndex = 20
        Me.TabPage0.Text = "0"
        Me.TabPage0.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.tlp0)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(914, 580)
        Me.Panel3.TabIndex = 0
        Me.Panel3.Visible = False
        '
        'tlp0
        '
        Me.tlp0.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlp0.ColumnCount = 2
        Me.tlp0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tlp0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp0.Controls.Add(Me.Label97, 1, 20)
        Me.tlp0.Controls.Add(Me.Label96, 0, 20)
        Me.tlp0.Controls.Add(Me.Label72, 1, 19)
        Me.tlp0.Controls.Add(Me.Label70, 0, 19)
        Me.tlp0.Controls.Add(Me.Label64, 1, 18)
        Me.tlp0.Controls.Add(Me.Label60, 0, 18)
        Me.tlp0.Controls.Add(Me.Label36, 1, 17)
        Me.tlp0.Controls.Add(Me.Label35, 0, 17)
        Me.tlp0.Controls.Add(Me.Label109, 0, 14)
        Me.tlp0.Controls.Add(Me.Label105, 0, 9)
        Me.tlp0.Controls.Add(Me.Label104, 0, 10)
        Me.tlp0.Controls.Add(Me.Label71, 0, 11)
        Me.tlp0.Controls.Add(Me.Label170, 0, 8)
        Me.tlp0.Controls.Add(Me.Label166, 0, 7)
        Me.tlp0.Controls.Add(Me.Label161, 0, 6)
        Me.tlp0.Controls.Add(Me.Label152, 0, 5)
        Me.tlp0.Controls.Add(Me.Label148, 0, 4)
        Me.tlp0.Controls.Add(Me.Label141, 0, 3)
        Me.tlp0.Controls.Add(Me.Label137, 0, 2)
        Me.tlp0.Controls.Add(Me.Label122, 1, 0)
        Me.tlp0.Controls.Add(Me.Label121, 0, 0)
        Me.tlp0.Controls.Add(Me.Label126, 1, 1)
        Me.tlp0.Controls.Add(Me.Label125, 0, 1)
        Me.tlp0.Controls.Add(Me.Label2, 0, 12)
        Me.tlp0.Controls.Add(Me.Label3, 0, 13)
        Me.tlp0.Controls.Add(Me.Label26, 0, 15)
        Me.tlp0.Controls.Add(Me.Label142, 1, 2)
        Me.tlp0.Controls.Add(Me.Label149, 1, 3)
        Me.tlp0.Controls.Add(Me.Label153, 1, 4)
        Me.tlp0.Controls.Add(Me.Label162, 1, 5)
        Me.tlp0.Controls.Add(Me.Label171, 1, 6)
        Me.tlp0.Controls.Add(Me.Label106, 1, 7)
        Me.tlp0.Controls.Add(Me.Label167, 1, 9)
        Me.tlp0.Controls.Add(Me.Label107, 1, 8)
        Me.tlp0.Controls.Add(Me.Label18, 1, 10)
        Me.tlp0.Controls.Add(Me.Label34, 1, 14)
        Me.tlp0.Controls.Add(Me.Label14, 1, 15)
        Me.tlp0.Controls.Add(Me.Label108, 1, 11)
        Me.tlp0.Controls.Add(Me.Label29, 1, 12)
        Me.tlp0.Controls.Add(Me.Label33, 1, 13)
        Me.tlp0.Controls.Add(Me.Label21, 1, 16)
        Me.tlp0.Controls.Add(Me.Label27, 0, 16)
        Me.tlp0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp0.Location = New System.Drawing.Point(0, 0)
        Me.tlp0.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp0.Name = "tlp0"
        Me.tlp0.RowCount = 22
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlp0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.tlp0.Size = New System.Drawing.Size(914, 580)
        Me.tlp0.TabIndex = 0
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label97.Location = New System.Drawing.Point(35, 543)
        Me.Label97.Margin = New System.Windows.Forms.Padding(2)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(876, 22)
        Me.Label97.TabIndex = 62
        Me.Label97.Text = "Tracker Manager"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label96.Location = New System.Drawing.Point(3, 543)
        Me.Label96.Margin = New System.Windows.Forms.Padding(2)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(27, 22)
        Me.Label96.TabIndex = 63
        Me.Label96.Text = "29"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label72.Location = New System.Drawing.Point(35, 516)
        Me.Label72.Margin = New System.Windows.Forms.Padding(2)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(876, 22)
        Me.Label72.TabIndex = 61
        Me.Label72.Text = "Printing column widths"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label70.Location = New System.Drawing.Point(3, 516)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(27, 22)
        Me.Label70.TabIndex = 62
        Me.Label70.Text = "27"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label64.Location = New System.Drawing.Point(35, 489)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(876, 22)
        Me.Label64.TabIndex = 60
        Me.Label64.Text = "Copy sublet settings"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label60.Location = New System.Drawing.Point(3, 489)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(27, 22)
        Me.Label60.TabIndex = 61
        Me.Label60.Text = "26"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Location = New System.Drawing.Point(35, 462)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(876, 22)
        Me.Label36.TabIndex = 59
        Me.Label36.Text = "Grid and printing fonts"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Location = New System.Drawing.Point(3, 462)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 22)
        Me.Label35.TabIndex = 60
        Me.Label35.Text = "18"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label109.Location = New System.Drawing.Point(3, 381)
        Me.Label109.Margin = New System.Windows.Forms.Padding(2)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(27, 22)
        Me.Label109.TabIndex = 46
        Me.Label109.Text = "15"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label105.Location = New System.Drawing.Point(3, 246)
        Me.Label105.Margin = New System.Windows.Forms.Padding(2)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(27, 22)
        Me.Label105.TabIndex = 46
        Me.Label105.Text = "10"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label104.Location = New System.Drawing.Point(3, 273)
        Me.Label104.Margin = New System.Windows.Forms.Padding(2)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(27, 22)
        Me.Label104.TabIndex = 46
        Me.Label104.Text = "11"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label71.Location = New System.Drawing.Point(3, 300)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(27, 22)
        Me.Label71.TabIndex = 45
        Me.Label71.Text = "12"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label170.Location = New System.Drawing.Point(3, 219)
        Me.Label170.Margin = New System.Windows.Forms.Padding(2)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(27, 22)
        Me.Label170.TabIndex = 44
        Me.Label170.Text = "9"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label166.Location = New System.Drawing.Point(3, 192)
        Me.Label166.Margin = New System.Windows.Forms.Padding(2)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(27, 22)
        Me.Label166.TabIndex = 40
        Me.Label166.Text = "8"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label161.Location = New System.Drawing.Point(3, 165)
        Me.Label161.Margin = New System.Windows.Forms.Padding(2)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(27, 22)
        Me.Label161.TabIndex = 36
        Me.Label161.Text = "7"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label152.Location = New System.Drawing.Point(3, 138)
        Me.Label152.Margin = New System.Windows.Forms.Padding(2)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(27, 22)
        Me.Label152.TabIndex = 28
        Me.Label152.Text = "6"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label148.Location = New System.Drawing.Point(3, 111)
        Me.Label148.Margin = New System.Windows.Forms.Padding(2)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(27, 22)
        Me.Label148.TabIndex = 24
        Me.Label148.Text = "5"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label141.Location = New System.Drawing.Point(3, 84)
        Me.Label141.Margin = New System.Windows.Forms.Padding(2)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(27, 22)
        Me.Label141.TabIndex = 20
        Me.Label141.Text = "4"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label137.Location = New System.Drawing.Point(3, 57)
        Me.Label137.Margin = New System.Windows.Forms.Padding(2)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(27, 22)
        Me.Label137.TabIndex = 16
        Me.Label137.Text = "3"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label122.Location = New System.Drawing.Point(35, 3)
        Me.Label122.Margin = New System.Windows.Forms.Padding(2)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(876, 22)
        Me.Label122.TabIndex = 1
        Me.Label122.Tag = ""
        Me.Label122.Text = "Workstation paths"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label121.Location = New System.Drawing.Point(3, 3)
        Me.Label121.Margin = New System.Windows.Forms.Padding(2)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(27, 22)
        Me.Label121.TabIndex = 0
        Me.Label121.Text = "1"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label126.Location = New System.Drawing.Point(35, 30)
        Me.Label126.Margin = New System.Windows.Forms.Padding(2)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(876, 22)
        Me.Label126.TabIndex = 5
        Me.Label126.Text = "Not used"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label125.Location = New System.Drawing.Point(3, 30)
        Me.Label125.Margin = New System.Windows.Forms.Padding(2)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(27, 22)
        Me.Label125.TabIndex = 4
        Me.Label125.Text = "2"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(3, 327)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 22)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "13"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 354)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 22)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "14"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(3, 408)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 22)
        Me.Label26.TabIndex = 51
        Me.Label26.Text = "16"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label142.Location = New System.Drawing.Point(35, 57)
        Me.Label142.Margin = New System.Windows.Forms.Padding(2)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(876, 22)
        Me.Label142.TabIndex = 21
        Me.Label142.Text = "Class Properties"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label149.Location = New System.Drawing.Point(35, 84)
        Me.Label149.Margin = New System.Windows.Forms.Padding(2)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(876, 22)
        Me.Label149.TabIndex = 25
        Me.Label149.Tag = ""
        Me.Label149.Text = "Shop Settings and Options"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label153.Location = New System.Drawing.Point(35, 111)
        Me.Label153.Margin = New System.Windows.Forms.Padding(2)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(876, 22)
        Me.Label153.TabIndex = 29
        Me.Label153.Text = "Add new column"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label162.Location = New System.Drawing.Point(35, 138)
        Me.Label162.Margin = New System.Windows.Forms.Padding(2)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(876, 22)
        Me.Label162.TabIndex = 37
        Me.Label162.Text = "View data grids"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label171.Location = New System.Drawing.Point(35, 165)
        Me.Label171.Margin = New System.Windows.Forms.Padding(2)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(876, 22)
        Me.Label171.TabIndex = 45
        Me.Label171.Text = "Insurance company list and profiles"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label106.Location = New System.Drawing.Point(35, 192)
        Me.Label106.Margin = New System.Windows.Forms.Padding(2)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(876, 22)
        Me.Label106.TabIndex = 46
        Me.Label106.Text = "Manage phases"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label167.Location = New System.Drawing.Point(35, 246)
        Me.Label167.Margin = New System.Windows.Forms.Padding(2)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(876, 22)
        Me.Label167.TabIndex = 41
        Me.Label167.Text = "Reports settings (Columns, phases and sorting)"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label107.Location = New System.Drawing.Point(35, 219)
        Me.Label107.Margin = New System.Windows.Forms.Padding(2)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(876, 22)
        Me.Label107.TabIndex = 46
        Me.Label107.Text = "Manage column aliases"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(35, 273)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(876, 22)
        Me.Label18.TabIndex = 47
        Me.Label18.Text = "Copy report settings (Admin access)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Location = New System.Drawing.Point(35, 381)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(876, 22)
        Me.Label34.TabIndex = 56
        Me.Label34.Text = "Insurance company aliases"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(35, 408)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(876, 22)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "Backups"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label108.Location = New System.Drawing.Point(35, 300)
        Me.Label108.Margin = New System.Windows.Forms.Padding(2)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(876, 22)
        Me.Label108.TabIndex = 50
        Me.Label108.Text = "Workload phases"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(35, 327)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(876, 22)
        Me.Label29.TabIndex = 54
        Me.Label29.Text = "Groups"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Location = New System.Drawing.Point(35, 354)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(876, 22)
        Me.Label33.TabIndex = 55
        Me.Label33.Text = "Data Aliases"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Location = New System.Drawing.Point(35, 435)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(876, 22)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Sublet manager"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(3, 435)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 22)
        Me.Label27.TabIndex = 59
        Me.Label27.Text = "17"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(241, 222)
        Me.Label119.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(157, 16)
        Me.Label119.TabIndex = 3
        Me.Label119.Text = "Select a topic from the list"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(128, 202)
        Me.Label115.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(415, 20)
        Me.Label115.TabIndex = 2
        Me.Label115.Text = "Bluefield Software Production Report Setup and Options"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage1.Controls.Add(Me.Panel19)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(914, 580)
        Me.TabPage1.TabIndex = 18
        Me.TabPage1.Tag = "1"
        Me.TabPage1.Text = "1"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Transparent
        Me.Panel19.Controls.Add(Me.tlp1)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(0, 0)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(914, 580)
        Me.Panel19.TabIndex = 5
        '
        'tlp1
        '
        Me.tlp1.ColumnCount = 9
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.99999!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 161.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.tlp1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.00001!))
        Me.tlp1.Controls.Add(Me.TbxFirstName, 1, 4)
        Me.tlp1.Controls.Add(Me.btnBrowseXLPath, 6, 7)
        Me.tlp1.Controls.Add(Me.Label54, 1, 6)
        Me.tlp1.Controls.Add(Me.Label39, 6, 3)
        Me.tlp1.Controls.Add(Me.MtbCell, 6, 4)
        Me.tlp1.Controls.Add(Me.Label7, 1, 3)
        Me.tlp1.Controls.Add(Me.TbxLastName, 2, 4)
        Me.tlp1.Controls.Add(Me.Label8, 2, 3)
        Me.tlp1.Controls.Add(Me.Label12, 3, 3)
        Me.tlp1.Controls.Add(Me.Label145, 1, 1)
        Me.tlp1.Controls.Add(Me.Label13, 5, 3)
        Me.tlp1.Controls.Add(Me.TbxEmail, 5, 4)
        Me.tlp1.Controls.Add(Me.TbxDescription, 4, 4)
        Me.tlp1.Controls.Add(Me.Label11, 4, 3)
        Me.tlp1.Controls.Add(Me.tbxXLFilePath, 1, 8)
        Me.tlp1.Controls.Add(Me.btnClearXLPath, 7, 7)
        Me.tlp1.Controls.Add(Me.BtnStartup, 2, 13)
        Me.tlp1.Controls.Add(Me.chkReadXLOnly, 2, 15)
        Me.tlp1.Controls.Add(Me.chkExcelStatus, 2, 16)
        Me.tlp1.Controls.Add(Me.GbxTracker, 2, 17)
        Me.tlp1.Controls.Add(Me.CbxShops, 2, 11)
        Me.tlp1.Controls.Add(Me.LblShopsList, 2, 10)
        Me.tlp1.Controls.Add(Me.BtnRemoveShop, 5, 11)
        Me.tlp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp1.Location = New System.Drawing.Point(0, 0)
        Me.tlp1.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp1.Name = "tlp1"
        Me.tlp1.RowCount = 19
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlp1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp1.Size = New System.Drawing.Size(914, 580)
        Me.tlp1.TabIndex = 114
        '
        'TbxFirstName
        '
        Me.TbxFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbxFirstName.Location = New System.Drawing.Point(128, 131)
        Me.TbxFirstName.Margin = New System.Windows.Forms.Padding(2)
        Me.TbxFirstName.Name = "TbxFirstName"
        Me.TbxFirstName.Size = New System.Drawing.Size(107, 23)
        Me.TbxFirstName.TabIndex = 103
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.tlp1.SetColumnSpan(Me.Label39, 2)
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.Location = New System.Drawing.Point(671, 106)
        Me.Label39.Margin = New System.Windows.Forms.Padding(1)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(114, 22)
        Me.Label39.TabIndex = 113
        Me.Label39.Text = "Cell phone"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'MtbCell
        '
        Me.tlp1.SetColumnSpan(Me.MtbCell, 2)
        Me.MtbCell.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MtbCell.Location = New System.Drawing.Point(672, 131)
        Me.MtbCell.Margin = New System.Windows.Forms.Padding(2)
        Me.MtbCell.Mask = "(999) 000-0000"
        Me.MtbCell.Name = "MtbCell"
        Me.MtbCell.Size = New System.Drawing.Size(112, 23)
        Me.MtbCell.TabIndex = 107
        Me.MtbCell.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(127, 106)
        Me.Label7.Margin = New System.Windows.Forms.Padding(1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 22)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "First Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TbxLastName
        '
        Me.TbxLastName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbxLastName.Location = New System.Drawing.Point(239, 131)
        Me.TbxLastName.Margin = New System.Windows.Forms.Padding(2)
        Me.TbxLastName.Name = "TbxLastName"
        Me.TbxLastName.Size = New System.Drawing.Size(107, 23)
        Me.TbxLastName.TabIndex = 104
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(238, 106)
        Me.Label8.Margin = New System.Windows.Forms.Padding(1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 22)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "Last Name"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(349, 106)
        Me.Label12.Margin = New System.Windows.Forms.Padding(1)
        Me.Label12.Name = "Label12"
        Me.tlp1.SetRowSpan(Me.Label12, 2)
        Me.Label12.Size = New System.Drawing.Size(24, 46)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "or"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.tlp1.SetColumnSpan(Me.Label145, 7)
        Me.Label145.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label145.Location = New System.Drawing.Point(127, 52)
        Me.Label145.Margin = New System.Windows.Forms.Padding(1)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(658, 38)
        Me.Label145.TabIndex = 55
        Me.Label145.Text = "Various Workstation Settings"
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(510, 106)
        Me.Label13.Margin = New System.Windows.Forms.Padding(1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(159, 22)
        Me.Label13.TabIndex = 106
        Me.Label13.Text = "Email address"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TbxEmail
        '
        Me.TbxEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbxEmail.Location = New System.Drawing.Point(511, 131)
        Me.TbxEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.TbxEmail.Name = "TbxEmail"
        Me.TbxEmail.Size = New System.Drawing.Size(157, 23)
        Me.TbxEmail.TabIndex = 106
        '
        'TbxDescription
        '
        Me.TbxDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbxDescription.Location = New System.Drawing.Point(376, 131)
        Me.TbxDescription.Margin = New System.Windows.Forms.Padding(2)
        Me.TbxDescription.Name = "TbxDescription"
        Me.TbxDescription.Size = New System.Drawing.Size(131, 23)
        Me.TbxDescription.TabIndex = 105
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(375, 106)
        Me.Label11.Margin = New System.Windows.Forms.Padding(1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 22)
        Me.Label11.TabIndex = 100
        Me.Label11.Text = "Description"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BtnStartup
        '
        Me.tlp1.SetColumnSpan(Me.BtnStartup, 4)
        Me.BtnStartup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnStartup.Location = New System.Drawing.Point(240, 351)
        Me.BtnStartup.Name = "BtnStartup"
        Me.BtnStartup.Size = New System.Drawing.Size(427, 24)
        Me.BtnStartup.TabIndex = 124
        Me.BtnStartup.Text = "Startup options"
        Me.BtnStartup.UseVisualStyleBackColor = True
        Me.BtnStartup.Visible = False
        '
        'chkReadXLOnly
        '
        Me.chkReadXLOnly.AutoSize = True
        Me.tlp1.SetColumnSpan(Me.chkReadXLOnly, 4)
        Me.chkReadXLOnly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkReadXLOnly.Location = New System.Drawing.Point(240, 411)
        Me.chkReadXLOnly.Name = "chkReadXLOnly"
        Me.chkReadXLOnly.Size = New System.Drawing.Size(427, 24)
        Me.chkReadXLOnly.TabIndex = 117
        Me.chkReadXLOnly.Text = "Read-only XL file (Does not save excel file to the cloud)"
        Me.chkReadXLOnly.UseVisualStyleBackColor = True
        '
        'chkExcelStatus
        '
        Me.chkExcelStatus.AutoSize = True
        Me.tlp1.SetColumnSpan(Me.chkExcelStatus, 4)
        Me.chkExcelStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkExcelStatus.Location = New System.Drawing.Point(240, 441)
        Me.chkExcelStatus.Name = "chkExcelStatus"
        Me.chkExcelStatus.Size = New System.Drawing.Size(427, 24)
        Me.chkExcelStatus.TabIndex = 118
        Me.chkExcelStatus.Text = "View status note on Excel file (details of loading file)"
        Me.chkExcelStatus.UseVisualStyleBackColor = True
        Me.chkExcelStatus.Visible = False
        '
        'GbxTracker
        '
        Me.tlp1.SetColumnSpan(Me.GbxTracker, 4)
        Me.GbxTracker.Controls.Add(Me.chkUseTracker)
        Me.GbxTracker.Controls.Add(Me.chkPrintTracker)
        Me.GbxTracker.Controls.Add(Me.chkWebTracker)
        Me.GbxTracker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GbxTracker.Location = New System.Drawing.Point(240, 471)
        Me.GbxTracker.Name = "GbxTracker"
        Me.GbxTracker.Size = New System.Drawing.Size(427, 54)
        Me.GbxTracker.TabIndex = 125
        Me.GbxTracker.TabStop = False
        Me.GbxTracker.Text = "Tracker useage"
        '
        'chkUseTracker
        '
        Me.chkUseTracker.AutoSize = True
        Me.chkUseTracker.Location = New System.Drawing.Point(18, 22)
        Me.chkUseTracker.Name = "chkUseTracker"
        Me.chkUseTracker.Size = New System.Drawing.Size(89, 19)
        Me.chkUseTracker.TabIndex = 120
        Me.chkUseTracker.Text = "Use Tracker"
        Me.chkUseTracker.UseVisualStyleBackColor = True
        '
        'chkPrintTracker
        '
        Me.chkPrintTracker.AutoSize = True
        Me.chkPrintTracker.Location = New System.Drawing.Point(148, 22)
        Me.chkPrintTracker.Name = "chkPrintTracker"
        Me.chkPrintTracker.Size = New System.Drawing.Size(96, 19)
        Me.chkPrintTracker.TabIndex = 121
        Me.chkPrintTracker.Text = "Print Tracker"
        Me.chkPrintTracker.UseVisualStyleBackColor = True
        '
        'chkWebTracker
        '
        Me.chkWebTracker.AutoSize = True
        Me.chkWebTracker.Location = New System.Drawing.Point(290, 22)
        Me.chkWebTracker.Name = "chkWebTracker"
        Me.chkWebTracker.Size = New System.Drawing.Size(94, 19)
        Me.chkWebTracker.TabIndex = 122
        Me.chkWebTracker.Text = "Web Tracker"
        Me.chkWebTracker.UseVisualStyleBackColor = True
        '
        'CbxShops
        '
        Me.tlp1.SetColumnSpan(Me.CbxShops, 3)
        Me.CbxShops.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CbxShops.FormattingEnabled = True
        Me.CbxShops.Location = New System.Drawing.Point(240, 303)
        Me.CbxShops.Name = "CbxShops"
        Me.CbxShops.Size = New System.Drawing.Size(266, 23)
        Me.CbxShops.TabIndex = 126
        '
        'LblShopsList
        '
        Me.LblShopsList.AutoSize = True
        Me.tlp1.SetColumnSpan(Me.LblShopsList, 3)
        Me.LblShopsList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblShopsList.Location = New System.Drawing.Point(238, 281)
        Me.LblShopsList.Margin = New System.Windows.Forms.Padding(1)
        Me.LblShopsList.Name = "LblShopsList"
        Me.LblShopsList.Size = New System.Drawing.Size(270, 18)
        Me.LblShopsList.TabIndex = 127
        Me.LblShopsList.Text = "List of current shops. Select a shop to remove"
        Me.LblShopsList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnRemoveShop
        '
        Me.BtnRemoveShop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnRemoveShop.Location = New System.Drawing.Point(512, 303)
        Me.BtnRemoveShop.Name = "BtnRemoveShop"
        Me.BtnRemoveShop.Size = New System.Drawing.Size(155, 22)
        Me.BtnRemoveShop.TabIndex = 128
        Me.BtnRemoveShop.Text = "Remove selected shop"
        Me.BtnRemoveShop.UseVisualStyleBackColor = True
        Me.BtnRemoveShop.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage2.Controls.Add(Me.tlp2)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(914, 580)
        Me.TabPage2.TabIndex = 23
        Me.TabPage2.Tag = "2"
        Me.TabPage2.Text = "2"
        '
        'tlp2
        '
        Me.tlp2.ColumnCount = 6
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlp2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp2.Controls.Add(Me.lvwAutoPrtSublet, 4, 1)
        Me.tlp2.Controls.Add(Me.lvwAutoPrint, 2, 1)
        Me.tlp2.Controls.Add(Me.tlpQty, 2, 2)
        Me.tlp2.Controls.Add(Me.Panel5, 1, 1)
        Me.tlp2.Controls.Add(Me.Label42, 2, 0)
        Me.tlp2.Controls.Add(Me.tlpSubletCt, 4, 2)
        Me.tlp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp2.Location = New System.Drawing.Point(0, 0)
        Me.tlp2.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp2.Name = "tlp2"
        Me.tlp2.RowCount = 4
        Me.tlp2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tlp2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp2.Size = New System.Drawing.Size(914, 580)
        Me.tlp2.TabIndex = 71
        '
        'lvwAutoPrtSublet
        '
        Me.lvwAutoPrtSublet.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader28, Me.ColumnHeader27})
        Me.lvwAutoPrtSublet.FullRowSelect = True
        Me.lvwAutoPrtSublet.GridLines = True
        Me.lvwAutoPrtSublet.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwAutoPrtSublet.HideSelection = False
        Me.lvwAutoPrtSublet.Location = New System.Drawing.Point(703, 53)
        Me.lvwAutoPrtSublet.Margin = New System.Windows.Forms.Padding(2, 40, 2, 2)
        Me.lvwAutoPrtSublet.Name = "lvwAutoPrtSublet"
        Me.lvwAutoPrtSublet.Size = New System.Drawing.Size(196, 409)
        Me.lvwAutoPrtSublet.TabIndex = 67
        Me.lvwAutoPrtSublet.UseCompatibleStateImageBehavior = False
        Me.lvwAutoPrtSublet.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Sublet Type"
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Sublet Category"
        Me.ColumnHeader28.Width = 150
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Qty"
        Me.ColumnHeader27.Width = 50
        '
        'lvwAutoPrint
        '
        Me.lvwAutoPrint.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvwAutoPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwAutoPrint.FullRowSelect = True
        Me.lvwAutoPrint.GridLines = True
        Me.lvwAutoPrint.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwAutoPrint.HideSelection = False
        Me.lvwAutoPrint.Location = New System.Drawing.Point(46, 53)
        Me.lvwAutoPrint.Margin = New System.Windows.Forms.Padding(2, 40, 2, 2)
        Me.lvwAutoPrint.Name = "lvwAutoPrint"
        Me.lvwAutoPrint.Size = New System.Drawing.Size(633, 478)
        Me.lvwAutoPrint.TabIndex = 66
        Me.lvwAutoPrint.UseCompatibleStateImageBehavior = False
        Me.lvwAutoPrint.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Print Type"
        Me.ColumnHeader1.Width = 210
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Qty"
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Description"
        Me.ColumnHeader3.Width = 400
        '
        'tlpQty
        '
        Me.tlpQty.ColumnCount = 11
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.090909!))
        Me.tlpQty.Controls.Add(Me.btn10, 10, 0)
        Me.tlpQty.Controls.Add(Me.btn9, 9, 0)
        Me.tlpQty.Controls.Add(Me.btn8, 8, 0)
        Me.tlpQty.Controls.Add(Me.btn6, 6, 0)
        Me.tlpQty.Controls.Add(Me.btn4, 4, 0)
        Me.tlpQty.Controls.Add(Me.btn3, 3, 0)
        Me.tlpQty.Controls.Add(Me.btn2, 2, 0)
        Me.tlpQty.Controls.Add(Me.btn1, 1, 0)
        Me.tlpQty.Controls.Add(Me.btn0, 0, 0)
        Me.tlpQty.Controls.Add(Me.btn5, 5, 0)
        Me.tlpQty.Controls.Add(Me.btn7, 7, 0)
        Me.tlpQty.Location = New System.Drawing.Point(46, 535)
        Me.tlpQty.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpQty.Name = "tlpQty"
        Me.tlpQty.RowCount = 1
        Me.tlpQty.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpQty.Size = New System.Drawing.Size(442, 30)
        Me.tlpQty.TabIndex = 70
        '
        'btn10
        '
        Me.btn10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn10.Location = New System.Drawing.Point(402, 2)
        Me.btn10.Margin = New System.Windows.Forms.Padding(2)
        Me.btn10.Name = "btn10"
        Me.btn10.Size = New System.Drawing.Size(38, 26)
        Me.btn10.TabIndex = 79
        Me.btn10.Text = "10"
        Me.btn10.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn9.Location = New System.Drawing.Point(362, 2)
        Me.btn9.Margin = New System.Windows.Forms.Padding(2)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(36, 26)
        Me.btn9.TabIndex = 78
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn8.Location = New System.Drawing.Point(322, 2)
        Me.btn8.Margin = New System.Windows.Forms.Padding(2)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(36, 26)
        Me.btn8.TabIndex = 77
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn6.Location = New System.Drawing.Point(242, 2)
        Me.btn6.Margin = New System.Windows.Forms.Padding(2)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(36, 26)
        Me.btn6.TabIndex = 75
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn4.Location = New System.Drawing.Point(162, 2)
        Me.btn4.Margin = New System.Windows.Forms.Padding(2)
    End Sub
End Class
