Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'btn4
        '
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(36, 26)
        Me.btn4.TabIndex = 73
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn3.Location = New System.Drawing.Point(122, 2)
        Me.btn3.Margin = New System.Windows.Forms.Padding(2)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(36, 26)
        Me.btn3.TabIndex = 72
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn2.Location = New System.Drawing.Point(82, 2)
        Me.btn2.Margin = New System.Windows.Forms.Padding(2)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(36, 26)
        Me.btn2.TabIndex = 71
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn1.Location = New System.Drawing.Point(42, 2)
        Me.btn1.Margin = New System.Windows.Forms.Padding(2)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(36, 26)
        Me.btn1.TabIndex = 70
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn0
        '
        Me.btn0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn0.Location = New System.Drawing.Point(2, 2)
        Me.btn0.Margin = New System.Windows.Forms.Padding(2)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(36, 26)
        Me.btn0.TabIndex = 69
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn5.Location = New System.Drawing.Point(202, 2)
        Me.btn5.Margin = New System.Windows.Forms.Padding(2)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(36, 26)
        Me.btn5.TabIndex = 74
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn7.Location = New System.Drawing.Point(282, 2)
        Me.btn7.Margin = New System.Windows.Forms.Padding(2)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(36, 26)
        Me.btn7.TabIndex = 76
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnAutoPrintDown)
        Me.Panel5.Controls.Add(Me.btnAutoPrintUp)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(14, 14)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(29, 518)
        Me.Panel5.TabIndex = 67
        '
        'btnAutoPrintDown
        '
        Me.btnAutoPrintDown.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAutoPrintDown.BackgroundImage = My.Resources.Resources.SymbolDownArrow
        Me.btnAutoPrintDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAutoPrintDown.Location = New System.Drawing.Point(0, 240)
        Me.btnAutoPrintDown.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAutoPrintDown.Name = "btnAutoPrintDown"
        Me.btnAutoPrintDown.Size = New System.Drawing.Size(31, 28)
        Me.btnAutoPrintDown.TabIndex = 68
        Me.btnAutoPrintDown.UseVisualStyleBackColor = True
        Me.btnAutoPrintDown.Visible = False
        '
        'btnAutoPrintUp
        '
        Me.btnAutoPrintUp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAutoPrintUp.BackgroundImage = My.Resources.Resources.SymbolUpArrow
        Me.btnAutoPrintUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAutoPrintUp.Location = New System.Drawing.Point(0, 192)
        Me.btnAutoPrintUp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAutoPrintUp.Name = "btnAutoPrintUp"
        Me.btnAutoPrintUp.Size = New System.Drawing.Size(31, 26)
        Me.btnAutoPrintUp.TabIndex = 67
        Me.btnAutoPrintUp.UseVisualStyleBackColor = True
        Me.btnAutoPrintUp.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.tlp2.SetColumnSpan(Me.Label42, 3)
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(45, 14)
        Me.Label42.Margin = New System.Windows.Forms.Padding(1, 14, 1, 1)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(855, 1)
        Me.Label42.TabIndex = 71
        Me.Label42.Text = "Auto Printing"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'tlpSubletCt
        '
        Me.tlpSubletCt.ColumnCount = 6
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSubletCt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpSubletCt.Controls.Add(Me.btnSubletCt4, 4, 0)
        Me.tlpSubletCt.Controls.Add(Me.btnSubletCt3, 3, 0)
        Me.tlpSubletCt.Controls.Add(Me.btnSubletCt2, 2, 0)
        Me.tlpSubletCt.Controls.Add(Me.btnSubletCt1, 1, 0)
        Me.tlpSubletCt.Controls.Add(Me.btnSubletCt0, 0, 0)
        Me.tlpSubletCt.Controls.Add(Me.btnSubletCt5, 5, 0)
        Me.tlpSubletCt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSubletCt.Location = New System.Drawing.Point(703, 535)
        Me.tlpSubletCt.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpSubletCt.Name = "tlpSubletCt"
        Me.tlpSubletCt.RowCount = 1
        Me.tlpSubletCt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSubletCt.Size = New System.Drawing.Size(196, 30)
        Me.tlpSubletCt.TabIndex = 71
        '
        'btnSubletCt4
        '
        Me.btnSubletCt4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubletCt4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSubletCt4.Location = New System.Drawing.Point(130, 2)
        Me.btnSubletCt4.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSubletCt4.Name = "btnSubletCt4"
        Me.btnSubletCt4.Size = New System.Drawing.Size(28, 26)
        Me.btnSubletCt4.TabIndex = 73
        Me.btnSubletCt4.Tag = "4"
        Me.btnSubletCt4.Text = "4"
        Me.btnSubletCt4.UseVisualStyleBackColor = True
        '
        'btnSubletCt3
        '
        Me.btnSubletCt3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubletCt3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSubletCt3.Location = New System.Drawing.Point(98, 2)
        Me.btnSubletCt3.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSubletCt3.Name = "btnSubletCt3"
        Me.btnSubletCt3.Size = New System.Drawing.Size(28, 26)
        Me.btnSubletCt3.TabIndex = 72
        Me.btnSubletCt3.Tag = "3"
        Me.btnSubletCt3.Text = "3"
        Me.btnSubletCt3.UseVisualStyleBackColor = True
        '
        'btnSubletCt2
        '
        Me.btnSubletCt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubletCt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSubletCt2.Location = New System.Drawing.Point(66, 2)
        Me.btnSubletCt2.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSubletCt2.Name = "btnSubletCt2"
        Me.btnSubletCt2.Size = New System.Drawing.Size(28, 26)
        Me.btnSubletCt2.TabIndex = 71
        Me.btnSubletCt2.Tag = "2"
        Me.btnSubletCt2.Text = "2"
        Me.btnSubletCt2.UseVisualStyleBackColor = True
        '
        'btnSubletCt1
        '
        Me.btnSubletCt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubletCt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSubletCt1.Location = New System.Drawing.Point(34, 2)
        Me.btnSubletCt1.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSubletCt1.Name = "btnSubletCt1"
        Me.btnSubletCt1.Size = New System.Drawing.Size(28, 26)
        Me.btnSubletCt1.TabIndex = 70
        Me.btnSubletCt1.Tag = "1"
        Me.btnSubletCt1.Text = "1"
        Me.btnSubletCt1.UseVisualStyleBackColor = True
        '
        'btnSubletCt0
        '
        Me.btnSubletCt0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubletCt0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSubletCt0.Location = New System.Drawing.Point(2, 2)
        Me.btnSubletCt0.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSubletCt0.Name = "btnSubletCt0"
        Me.btnSubletCt0.Size = New System.Drawing.Size(28, 26)
        Me.btnSubletCt0.TabIndex = 69
        Me.btnSubletCt0.Tag = "0"
        Me.btnSubletCt0.Text = "0"
        Me.btnSubletCt0.UseVisualStyleBackColor = True
        '
        'btnSubletCt5
        '
        Me.btnSubletCt5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubletCt5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSubletCt5.Location = New System.Drawing.Point(162, 2)
        Me.btnSubletCt5.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSubletCt5.Name = "btnSubletCt5"
        Me.btnSubletCt5.Size = New System.Drawing.Size(32, 26)
        Me.btnSubletCt5.TabIndex = 74
        Me.btnSubletCt5.Tag = "5"
        Me.btnSubletCt5.Text = "5"
        Me.btnSubletCt5.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(42, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Auto Print Setup"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage3.Controls.Add(Me.tlp3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(914, 580)
        Me.TabPage3.TabIndex = 24
        Me.TabPage3.Tag = "3"
        Me.TabPage3.Text = "3"
        '
        'tlp3
        '
        Me.tlp3.ColumnCount = 9
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlp3.Controls.Add(Me.Button27, 7, 0)
        Me.tlp3.Controls.Add(Me.BtnProdProp, 6, 0)
        Me.tlp3.Controls.Add(Me.BtnROProp, 5, 0)
        Me.tlp3.Controls.Add(Me.BtnShopProgramProp, 4, 0)
        Me.tlp3.Controls.Add(Me.BtnShopProp, 3, 0)
        Me.tlp3.Controls.Add(Me.BtnUserPrefProp, 2, 0)
        Me.tlp3.Controls.Add(Me.PropertyGrid1, 1, 1)
        Me.tlp3.Controls.Add(Me.BtnUserProp, 1, 0)
        Me.tlp3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp3.Location = New System.Drawing.Point(2, 2)
        Me.tlp3.Name = "tlp3"
        Me.tlp3.RowCount = 3
        Me.tlp3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tlp3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp3.Size = New System.Drawing.Size(910, 576)
        Me.tlp3.TabIndex = 0
        '
        'Button27
        '
        Me.Button27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button27.Location = New System.Drawing.Point(754, 3)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(117, 27)
        Me.Button27.TabIndex = 8
        Me.Button27.Text = "Button27"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'BtnProdProp
        '
        Me.BtnProdProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnProdProp.Location = New System.Drawing.Point(631, 3)
        Me.BtnProdProp.Name = "BtnProdProp"
        Me.BtnProdProp.Size = New System.Drawing.Size(117, 27)
        Me.BtnProdProp.TabIndex = 7
        Me.BtnProdProp.Text = "Prod Settings"
        Me.BtnProdProp.UseVisualStyleBackColor = True
        '
        'BtnROProp
        '
        Me.BtnROProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnROProp.Location = New System.Drawing.Point(508, 3)
        Me.BtnROProp.Name = "BtnROProp"
        Me.BtnROProp.Size = New System.Drawing.Size(117, 27)
        Me.BtnROProp.TabIndex = 6
        Me.BtnROProp.Text = "Current RO"
        Me.BtnROProp.UseVisualStyleBackColor = True
        '
        'BtnShopProgramProp
        '
        Me.BtnShopProgramProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnShopProgramProp.Location = New System.Drawing.Point(385, 3)
        Me.BtnShopProgramProp.Name = "BtnShopProgramProp"
        Me.BtnShopProgramProp.Size = New System.Drawing.Size(117, 27)
        Me.BtnShopProgramProp.TabIndex = 5
        Me.BtnShopProgramProp.Text = "Shop Program"
        Me.BtnShopProgramProp.UseVisualStyleBackColor = True
        '
        'BtnShopProp
        '
        Me.BtnShopProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnShopProp.Location = New System.Drawing.Point(262, 3)
        Me.BtnShopProp.Name = "BtnShopProp"
        Me.BtnShopProp.Size = New System.Drawing.Size(117, 27)
        Me.BtnShopProp.TabIndex = 4
        Me.BtnShopProp.Text = "Shop"
        Me.BtnShopProp.UseVisualStyleBackColor = True
        '
        'BtnUserPrefProp
        '
        Me.BtnUserPrefProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnUserPrefProp.Location = New System.Drawing.Point(139, 3)
        Me.BtnUserPrefProp.Name = "BtnUserPrefProp"
        Me.BtnUserPrefProp.Size = New System.Drawing.Size(117, 27)
        Me.BtnUserPrefProp.TabIndex = 3
        Me.BtnUserPrefProp.Text = "User Pref"
        Me.BtnUserPrefProp.UseVisualStyleBackColor = True
        '
        'PropertyGrid1
        '
        Me.tlp3.SetColumnSpan(Me.PropertyGrid1, 7)
        Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGrid1.Location = New System.Drawing.Point(16, 36)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(855, 524)
        Me.PropertyGrid1.TabIndex = 0
        '
        'BtnUserProp
        '
        Me.BtnUserProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnUserProp.Location = New System.Drawing.Point(16, 3)
        Me.BtnUserProp.Name = "BtnUserProp"
        Me.BtnUserProp.Size = New System.Drawing.Size(117, 27)
        Me.BtnUserProp.TabIndex = 1
        Me.BtnUserProp.Text = "User"
        Me.BtnUserProp.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage4.Controls.Add(Me.tlp4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage4.Size = New System.Drawing.Size(914, 580)
        Me.TabPage4.TabIndex = 25
        Me.TabPage4.Tag = "4"
        Me.TabPage4.Text = "4"
        '
        'tlp4
        '
        Me.tlp4.ColumnCount = 6
        Me.tlp4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlp4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlp4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlp4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlp4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.tlp4.Controls.Add(Me.GroupBox6, 1, 12)
        Me.tlp4.Controls.Add(Me.GroupBox2, 1, 10)
        Me.tlp4.Controls.Add(Me.GroupBox1, 1, 8)
        Me.tlp4.Controls.Add(Me.lblShopNo, 1, 3)
        Me.tlp4.Controls.Add(Me.Label31, 2, 4)
        Me.tlp4.Controls.Add(Me.lblLocation, 1, 2)
        Me.tlp4.Controls.Add(Me.lblCompany, 1, 1)
        Me.tlp4.Controls.Add(Me.lblShopTitle, 2, 0)
        Me.tlp4.Controls.Add(Me.gbxArrival, 1, 6)
        Me.tlp4.Controls.Add(Me.tbxCompany, 2, 1)
        Me.tlp4.Controls.Add(Me.tbxShop, 2, 2)
        Me.tlp4.Controls.Add(Me.tbxShopNo, 2, 3)
        Me.tlp4.Controls.Add(Me.btnEditShop, 3, 1)
        Me.tlp4.Controls.Add(Me.ChkAddDate, 4, 1)
        Me.tlp4.Controls.Add(Me.ChkAddTime, 4, 2)
        Me.tlp4.Controls.Add(Me.nudROLength, 4, 4)
        Me.tlp4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp4.Location = New System.Drawing.Point(2, 2)
        Me.tlp4.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp4.Name = "tlp4"
        Me.tlp4.RowCount = 14
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlp4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp4.Size = New System.Drawing.Size(910, 576)
        Me.tlp4.TabIndex = 98
        '
        'GroupBox6
        '
        Me.tlp4.SetColumnSpan(Me.GroupBox6, 4)
        Me.GroupBox6.Controls.Add(Me.rbnTimeNone)
        Me.GroupBox6.Controls.Add(Me.rbntTmeUse)
        Me.GroupBox6.Controls.Add(Me.rbnTimeUseShow)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(93, 433)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(80, 3, 80, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(720, 54)
        Me.GroupBox6.TabIndex = 107
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Time"
        '
        'rbnTimeNone
        '
        Me.rbnTimeNone.AutoSize = True
        Me.rbnTimeNone.Location = New System.Drawing.Point(144, 14)
        Me.rbnTimeNone.Name = "rbnTimeNone"
        Me.rbnTimeNone.Size = New System.Drawing.Size(145, 34)
        Me.rbnTimeNone.TabIndex = 2
        Me.rbnTimeNone.TabStop = True
        Me.rbnTimeNone.Tag = "0"
        Me.rbnTimeNone.Text = "Use current date with " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "custom time"
        Me.rbnTimeNone.UseVisualStyleBackColor = True
        '
        'rbntTmeUse
        '
        Me.rbntTmeUse.AutoSize = True
        Me.rbntTmeUse.Location = New System.Drawing.Point(323, 14)
        Me.rbntTmeUse.Name = "rbntTmeUse"
        Me.rbntTmeUse.Size = New System.Drawing.Size(124, 34)
        Me.rbntTmeUse.TabIndex = 1
        Me.rbntTmeUse.TabStop = True
        Me.rbntTmeUse.Tag = "1"
        Me.rbntTmeUse.Text = "Use CCC date/time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and hide date"
        Me.rbntTmeUse.UseVisualStyleBackColor = True
        '
        'rbnTimeUseShow
        '
        Me.rbnTimeUseShow.AutoSize = True
        Me.rbnTimeUseShow.Location = New System.Drawing.Point(547, 14)
        Me.rbnTimeUseShow.Name = "rbnTimeUseShow"
        Me.rbnTimeUseShow.Size = New System.Drawing.Size(124, 34)
        Me.rbnTimeUseShow.TabIndex = 0
        Me.rbnTimeUseShow.TabStop = True
        Me.rbnTimeUseShow.Tag = "2"
        Me.rbnTimeUseShow.Text = "Use CCC date/time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and show date"
        Me.rbnTimeUseShow.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.tlp4.SetColumnSpan(Me.GroupBox2, 4)
        Me.GroupBox2.Controls.Add(Me.rbnCompNone)
        Me.GroupBox2.Controls.Add(Me.rbnCompUse)
        Me.GroupBox2.Controls.Add(Me.rbnCompUseShow)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(93, 357)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(80, 3, 80, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(720, 54)
        Me.GroupBox2.TabIndex = 106
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Repairs Completed Date"
        '
        'rbnCompNone
        '
        Me.rbnCompNone.AutoSize = True
        Me.rbnCompNone.Location = New System.Drawing.Point(142, 23)
        Me.rbnCompNone.Name = "rbnCompNone"
        Me.rbnCompNone.Size = New System.Drawing.Size(109, 19)
        Me.rbnCompNone.TabIndex = 2
        Me.rbnCompNone.TabStop = True
        Me.rbnCompNone.Tag = "0"
        Me.rbnCompNone.Text = "Do not use time"
        Me.rbnCompNone.UseVisualStyleBackColor = True
        '
        'rbnCompUse
        '
        Me.rbnCompUse.AutoSize = True
        Me.rbnCompUse.Location = New System.Drawing.Point(323, 23)
        Me.rbnCompUse.Name = "rbnCompUse"
        Me.rbnCompUse.Size = New System.Drawing.Size(162, 19)
        Me.rbnCompUse.TabIndex = 1
        Me.rbnCompUse.TabStop = True
        Me.rbnCompUse.Tag = "1"
        Me.rbnCompUse.Text = "Use but do not show time"
        Me.rbnCompUse.UseVisualStyleBackColor = True
        '
        'rbnCompUseShow
        '
        Me.rbnCompUseShow.AutoSize = True
        Me.rbnCompUseShow.Location = New System.Drawing.Point(547, 23)
        Me.rbnCompUseShow.Name = "rbnCompUseShow"
        Me.rbnCompUseShow.Size = New System.Drawing.Size(127, 19)
        Me.rbnCompUseShow.TabIndex = 0
        Me.rbnCompUseShow.TabStop = True
        Me.rbnCompUseShow.Tag = "2"
        Me.rbnCompUseShow.Text = "Use and show time"
        Me.rbnCompUseShow.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.tlp4.SetColumnSpan(Me.GroupBox1, 4)
        Me.GroupBox1.Controls.Add(Me.rbnSchedNone)
        Me.GroupBox1.Controls.Add(Me.rbnSchedUse)
        Me.GroupBox1.Controls.Add(Me.rbnSchedUseShow)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(93, 281)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(80, 3, 80, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(720, 54)
        Me.GroupBox1.TabIndex = 106
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Scheduled Out"
        '
        'rbnSchedNone
        '
        Me.rbnSchedNone.AutoSize = True
        Me.rbnSchedNone.Location = New System.Drawing.Point(144, 23)
        Me.rbnSchedNone.Name = "rbnSchedNone"
        Me.rbnSchedNone.Size = New System.Drawing.Size(109, 19)
        Me.rbnSchedNone.TabIndex = 2
        Me.rbnSchedNone.TabStop = True
        Me.rbnSchedNone.Tag = "0"
        Me.rbnSchedNone.Text = "Do not use time"
        Me.rbnSchedNone.UseVisualStyleBackColor = True
        '
        'rbnSchedUse
        '
        Me.rbnSchedUse.AutoSize = True
        Me.rbnSchedUse.Location = New System.Drawing.Point(323, 23)
        Me.rbnSchedUse.Name = "rbnSchedUse"
        Me.rbnSchedUse.Size = New System.Drawing.Size(162, 19)
        Me.rbnSchedUse.TabIndex = 1
        Me.rbnSchedUse.TabStop = True
        Me.rbnSchedUse.Tag = "1"
        Me.rbnSchedUse.Text = "Use but do not show time"
        Me.rbnSchedUse.UseVisualStyleBackColor = True
        '
        'rbnSchedUseShow
        '
        Me.rbnSchedUseShow.AutoSize = True
        Me.rbnSchedUseShow.Location = New System.Drawing.Point(547, 23)
        Me.rbnSchedUseShow.Name = "rbnSchedUseShow"
        Me.rbnSchedUseShow.Size = New System.Drawing.Size(127, 19)
        Me.rbnSchedUseShow.TabIndex = 0
        Me.rbnSchedUseShow.TabStop = True
        Me.rbnSchedUseShow.Tag = "2"
        Me.rbnSchedUseShow.Text = "Use and show time"
        Me.rbnSchedUseShow.UseVisualStyleBackColor = True
        '
        'lblShopNo
        '
        Me.lblShopNo.AutoSize = True
        Me.lblShopNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShopNo.Location = New System.Drawing.Point(14, 137)
        Me.lblShopNo.Margin = New System.Windows.Forms.Padding(1)
        Me.lblShopNo.Name = "lblShopNo"
        Me.lblShopNo.Size = New System.Drawing.Size(218, 23)
        Me.lblShopNo.TabIndex = 91
        Me.lblShopNo.Text = "Shop Number"
        Me.lblShopNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblShopNo.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.tlp4.SetColumnSpan(Me.Label31, 2)
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Location = New System.Drawing.Point(234, 162)
        Me.Label31.Margin = New System.Windows.Forms.Padding(1)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(438, 23)
        Me.Label31.TabIndex = 93
        Me.Label31.Text = "Maximum length of RO numbers (starting from the right and counting back)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocation.Location = New System.Drawing.Point(14, 112)
        Me.lblLocation.Margin = New System.Windows.Forms.Padding(1)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(218, 23)
        Me.lblLocation.TabIndex = 90
        Me.lblLocation.Text = "Shop Name"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCompany.Location = New System.Drawing.Point(14, 87)
        Me.lblCompany.Margin = New System.Windows.Forms.Padding(1)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(218, 23)
        Me.lblCompany.TabIndex = 81
        Me.lblCompany.Text = "Company Name"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCompany.Visible = False
        '
        'lblShopTitle
        '
        Me.lblShopTitle.AutoSize = True
        Me.tlp4.SetColumnSpan(Me.lblShopTitle, 2)
        Me.lblShopTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShopTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShopTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShopTitle.Location = New System.Drawing.Point(234, 14)
        Me.lblShopTitle.Margin = New System.Windows.Forms.Padding(1, 14, 1, 1)
        Me.lblShopTitle.Name = "lblShopTitle"
        Me.lblShopTitle.Size = New System.Drawing.Size(438, 71)
        Me.lblShopTitle.TabIndex = 56
        Me.lblShopTitle.Text = "Shop Name and Shop Options"
        Me.lblShopTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbxArrival
        '
        Me.tlp4.SetColumnSpan(Me.gbxArrival, 4)
        Me.gbxArrival.Controls.Add(Me.rbnArrivalNone)
        Me.gbxArrival.Controls.Add(Me.rbnArrivalUse)
        Me.gbxArrival.Controls.Add(Me.rbnArrivalUseShow)
        Me.gbxArrival.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxArrival.Location = New System.Drawing.Point(93, 205)
        Me.gbxArrival.Margin = New System.Windows.Forms.Padding(80, 3, 80, 3)
        Me.gbxArrival.Name = "gbxArrival"
        Me.gbxArrival.Size = New System.Drawing.Size(720, 54)
        Me.gbxArrival.TabIndex = 105
        Me.gbxArrival.TabStop = False
        Me.gbxArrival.Text = "Arrival Date"
        '
        'rbnArrivalNone
        '
        Me.rbnArrivalNone.AutoSize = True
        Me.rbnArrivalNone.Location = New System.Drawing.Point(144, 23)
        Me.rbnArrivalNone.Name = "rbnArrivalNone"
        Me.rbnArrivalNone.Size = New System.Drawing.Size(109, 19)
        Me.rbnArrivalNone.TabIndex = 2
        Me.rbnArrivalNone.TabStop = True
        Me.rbnArrivalNone.Tag = "0"
        Me.rbnArrivalNone.Text = "Do not use time"
        Me.rbnArrivalNone.UseVisualStyleBackColor = True
        '
        'rbnArrivalUse
        '
        Me.rbnArrivalUse.AutoSize = True
        Me.rbnArrivalUse.Location = New System.Drawing.Point(323, 23)
        Me.rbnArrivalUse.Name = "rbnArrivalUse"
        Me.rbnArrivalUse.Size = New System.Drawing.Size(162, 19)
        Me.rbnArrivalUse.TabIndex = 1
        Me.rbnArrivalUse.TabStop = True
        Me.rbnArrivalUse.Tag = "1"
        Me.rbnArrivalUse.Text = "Use but do not show time"
        Me.rbnArrivalUse.UseVisualStyleBackColor = True
        '
        'rbnArrivalUseShow
        '
        Me.rbnArrivalUseShow.AutoSize = True
        Me.rbnArrivalUseShow.Location = New System.Drawing.Point(547, 23)
        Me.rbnArrivalUseShow.Name = "rbnArrivalUseShow"
        Me.rbnArrivalUseShow.Size = New System.Drawing.Size(127, 19)
        Me.rbnArrivalUseShow.TabIndex = 0
        Me.rbnArrivalUseShow.TabStop = True
        Me.rbnArrivalUseShow.Tag = "2"
        Me.rbnArrivalUseShow.Text = "Use and show time"
        Me.rbnArrivalUseShow.UseVisualStyleBackColor = True
        '
        'tbxCompany
        '
        Me.tbxCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxCompany.Enabled = False
        Me.tbxCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxCompany.Location = New System.Drawing.Point(235, 88)
        Me.tbxCompany.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxCompany.Name = "tbxCompany"
        Me.tbxCompany.Size = New System.Drawing.Size(216, 22)
        Me.tbxCompany.TabIndex = 80
        Me.tbxCompany.Visible = False
        '
        'tbxShop
        '
        Me.tbxShop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxShop.Enabled = False
        Me.tbxShop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxShop.Location = New System.Drawing.Point(235, 113)
        Me.tbxShop.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxShop.Name = "tbxShop"
        Me.tbxShop.Size = New System.Drawing.Size(216, 22)
        Me.tbxShop.TabIndex = 100
        '
        'tbxShopNo
        '
        Me.tbxShopNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxShopNo.Enabled = False
        Me.tbxShopNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxShopNo.Location = New System.Drawing.Point(235, 138)
        Me.tbxShopNo.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxShopNo.Name = "tbxShopNo"
        Me.tbxShopNo.Size = New System.Drawing.Size(216, 22)
        Me.tbxShopNo.TabIndex = 81
        Me.tbxShopNo.Visible = False
        '
        'btnEditShop
        '
        Me.btnEditShop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditShop.Location = New System.Drawing.Point(454, 87)
        Me.btnEditShop.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEditShop.Name = "btnEditShop"
        Me.tlp4.SetRowSpan(Me.btnEditShop, 2)
        Me.btnEditShop.Size = New System.Drawing.Size(218, 48)
        Me.btnEditShop.TabIndex = 99
        Me.btnEditShop.Text = "Edit Shop"
        Me.btnEditShop.UseVisualStyleBackColor = True
        '
        'ChkAddDate
        '
        Me.ChkAddDate.AutoSize = True
        Me.ChkAddDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkAddDate.Location = New System.Drawing.Point(713, 89)
        Me.ChkAddDate.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.ChkAddDate.Name = "ChkAddDate"
        Me.ChkAddDate.Size = New System.Drawing.Size(177, 19)
        Me.ChkAddDate.TabIndex = 103
        Me.ChkAddDate.Text = "Add date to new note"
        Me.ChkAddDate.UseVisualStyleBackColor = True
        '
        'ChkAddTime
        '
        Me.ChkAddTime.AutoSize = True
        Me.ChkAddTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChkAddTime.Location = New System.Drawing.Point(713, 114)
        Me.ChkAddTime.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.ChkAddTime.Name = "ChkAddTime"
        Me.ChkAddTime.Size = New System.Drawing.Size(177, 19)
        Me.ChkAddTime.TabIndex = 104
        Me.ChkAddTime.Text = "Add time to new note"
        Me.ChkAddTime.UseVisualStyleBackColor = True
        '
        'nudROLength
        '
        Me.nudROLength.Location = New System.Drawing.Point(675, 163)
        Me.nudROLength.Margin = New System.Windows.Forms.Padding(2)
        Me.nudROLength.Name = "nudROLength"
        Me.nudROLength.Size = New System.Drawing.Size(46, 23)
        Me.nudROLength.TabIndex = 92
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage5.Controls.Add(Me.tlp5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(914, 580)
        Me.TabPage5.TabIndex = 26
        Me.TabPage5.Tag = "5"
        Me.TabPage5.Text = "5"
        '
        'tlp5
        '
        Me.tlp5.ColumnCount = 3
        Me.tlp5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp5.Controls.Add(Me.Label15, 1, 7)
        Me.tlp5.Controls.Add(Me.btnAddColumn, 1, 5)
        Me.tlp5.Controls.Add(Me.Label20, 1, 1)
        Me.tlp5.Controls.Add(Me.GroupBox5, 1, 4)
        Me.tlp5.Controls.Add(Me.Label16, 1, 3)
        Me.tlp5.Controls.Add(Me.Panel6, 1, 2)
        Me.tlp5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp5.Location = New System.Drawing.Point(0, 0)
        Me.tlp5.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp5.Name = "tlp5"
        Me.tlp5.RowCount = 9
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 174.0!))
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp5.Size = New System.Drawing.Size(914, 580)
        Me.tlp5.TabIndex = 90
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(15, 457)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(884, 40)
        Me.Label15.TabIndex = 89
        Me.Label15.Text = "Contact support on this issue at (555) 010-0199"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAddColumn
        '
        Me.btnAddColumn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddColumn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddColumn.Location = New System.Drawing.Point(15, 379)
        Me.btnAddColumn.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAddColumn.Name = "btnAddColumn"
        Me.btnAddColumn.Size = New System.Drawing.Size(884, 36)
        Me.btnAddColumn.TabIndex = 88
        Me.btnAddColumn.Text = "Add new column"
        Me.btnAddColumn.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(14, 84)
        Me.Label20.Margin = New System.Windows.Forms.Padding(1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(886, 38)
        Me.Label20.TabIndex = 83
        Me.Label20.Text = "A new column has been added to your CCC Production Report export and need to be a" & _
    "dded to the database."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.rbnString)
        Me.GroupBox5.Controls.Add(Me.rbnBoolean)
        Me.GroupBox5.Controls.Add(Me.rbnDecimal)
        Me.GroupBox5.Controls.Add(Me.rbnNumeric)
        Me.GroupBox5.Controls.Add(Me.rbnDate)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(15, 205)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(884, 170)
        Me.GroupBox5.TabIndex = 86
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Please select a data type from the selection below:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(70, 142)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(230, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "When in doubt, select this option"
        '
        'rbnString
        '
        Me.rbnString.AutoSize = True
        Me.rbnString.Location = New System.Drawing.Point(27, 123)
        Me.rbnString.Margin = New System.Windows.Forms.Padding(2)
        Me.rbnString.Name = "rbnString"
        Me.rbnString.Size = New System.Drawing.Size(393, 19)
        Me.rbnString.TabIndex = 4
        Me.rbnString.TabStop = True
        Me.rbnString.Text = "String - Default - May contain numbers, letters or symbols"
        Me.rbnString.UseVisualStyleBackColor = True
        '
        'rbnBoolean
        '
        Me.rbnBoolean.AutoSize = True
        Me.rbnBoolean.Location = New System.Drawing.Point(27, 96)
        Me.rbnBoolean.Margin = New System.Windows.Forms.Padding(2)
        Me.rbnBoolean.Name = "rbnBoolean"
        Me.rbnBoolean.Size = New System.Drawing.Size(311, 19)
        Me.rbnBoolean.TabIndex = 3
        Me.rbnBoolean.TabStop = True
        Me.rbnBoolean.Text = "Boolean - Value will be True/False or Yes/No"
        Me.rbnBoolean.UseVisualStyleBackColor = True
        '
        'rbnDecimal
        '
        Me.rbnDecimal.AutoSize = True
        Me.rbnDecimal.Location = New System.Drawing.Point(27, 70)
        Me.rbnDecimal.Margin = New System.Windows.Forms.Padding(2)
        Me.rbnDecimal.Name = "rbnDecimal"
        Me.rbnDecimal.Size = New System.Drawing.Size(452, 19)
        Me.rbnDecimal.TabIndex = 2
        Me.rbnDecimal.TabStop = True
        Me.rbnDecimal.Text = "Numeric with any possibility of decimals. Can also be percentages."
        Me.rbnDecimal.UseVisualStyleBackColor = True
        '
        'rbnNumeric
        '
        Me.rbnNumeric.AutoSize = True
        Me.rbnNumeric.Location = New System.Drawing.Point(27, 45)
        Me.rbnNumeric.Margin = New System.Windows.Forms.Padding(2)
        Me.rbnNumeric.Name = "rbnNumeric"
        Me.rbnNumeric.Size = New System.Drawing.Size(277, 19)
        Me.rbnNumeric.TabIndex = 1
        Me.rbnNumeric.TabStop = True
        Me.rbnNumeric.Text = "Numeric whole numbers (not decimals)"
        Me.rbnNumeric.UseVisualStyleBackColor = True
        '
        'rbnDate
        '
        Me.rbnDate.AutoSize = True
        Me.rbnDate.Location = New System.Drawing.Point(27, 22)
        Me.rbnDate.Margin = New System.Windows.Forms.Padding(2)
        Me.rbnDate.Name = "rbnDate"
        Me.rbnDate.Size = New System.Drawing.Size(108, 19)
        Me.rbnDate.TabIndex = 0
        Me.rbnDate.TabStop = True
        Me.rbnDate.Text = "Date or Time"
        Me.rbnDate.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(14, 164)
        Me.Label16.Margin = New System.Windows.Forms.Padding(1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(886, 38)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "The production Report needs to know what type of data will be in the new column"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.tbxNewColumn)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(15, 125)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(884, 36)
        Me.Panel6.TabIndex = 90
        '
        'tbxNewColumn
        '
        Me.tbxNewColumn.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tbxNewColumn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxNewColumn.Location = New System.Drawing.Point(404, 7)
        Me.tbxNewColumn.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxNewColumn.Name = "tbxNewColumn"
        Me.tbxNewColumn.Size = New System.Drawing.Size(167, 22)
        Me.tbxNewColumn.TabIndex = 82
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(252, 9)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 16)
        Me.Label19.TabIndex = 84
        Me.Label19.Text = "New column name:"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage6.Controls.Add(Me.tlpViewData)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(914, 580)
        Me.TabPage6.TabIndex = 28
        Me.TabPage6.Tag = "6"
        Me.TabPage6.Text = "6"
        '
        'tlpViewData
        '
        Me.tlpViewData.ColumnCount = 5
        Me.tlpViewData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpViewData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpViewData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpViewData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpViewData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpViewData.Controls.Add(Me.btnVersions, 0, 1)
        Me.tlpViewData.Controls.Add(Me.btnEnviron, 4, 1)
        Me.tlpViewData.Controls.Add(Me.btnExcelRawGrid, 1, 1)
        Me.tlpViewData.Controls.Add(Me.grdOptions, 0, 0)
        Me.tlpViewData.Controls.Add(Me.btnExcelTable, 3, 1)
        Me.tlpViewData.Controls.Add(Me.btnExcelRawBwsr, 2, 1)
        Me.tlpViewData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpViewData.Location = New System.Drawing.Point(0, 0)
        Me.tlpViewData.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpViewData.Name = "tlpViewData"
        Me.tlpViewData.RowCount = 2
        Me.tlpViewData.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpViewData.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.tlpViewData.Size = New System.Drawing.Size(914, 580)
        Me.tlpViewData.TabIndex = 0
        '
        'btnVersions
        '
        Me.btnVersions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnVersions.Location = New System.Drawing.Point(2, 537)
        Me.btnVersions.Margin = New System.Windows.Forms.Padding(2)
        Me.btnVersions.Name = "btnVersions"
        Me.btnVersions.Size = New System.Drawing.Size(178, 41)
        Me.btnVersions.TabIndex = 6
        Me.btnVersions.Text = "View version info."
        Me.btnVersions.UseVisualStyleBackColor = True
        '
        'btnEnviron
        '
        Me.btnEnviron.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEnviron.Location = New System.Drawing.Point(730, 537)
        Me.btnEnviron.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEnviron.Name = "btnEnviron"
        Me.btnEnviron.Size = New System.Drawing.Size(182, 41)
        Me.btnEnviron.TabIndex = 8
        Me.btnEnviron.Text = "Workstation Enviornment"
        Me.btnEnviron.UseVisualStyleBackColor = True
        '
        'btnExcelRawGrid
        '
        Me.btnExcelRawGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnExcelRawGrid.Location = New System.Drawing.Point(184, 537)
        Me.btnExcelRawGrid.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExcelRawGrid.Name = "btnExcelRawGrid"
        Me.btnExcelRawGrid.Size = New System.Drawing.Size(178, 41)
        Me.btnExcelRawGrid.TabIndex = 5
        Me.btnExcelRawGrid.Text = "View raw data from CCC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "export in above grid"
        Me.btnExcelRawGrid.UseVisualStyleBackColor = True
        '
        'grdOptions
        '
        Me.grdOptions.AllowUserToAddRows = False
        Me.grdOptions.AllowUserToDeleteRows = False
        Me.grdOptions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpViewData.SetColumnSpan(Me.grdOptions, 5)
        Me.grdOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdOptions.Location = New System.Drawing.Point(2, 2)
        Me.grdOptions.Margin = New System.Windows.Forms.Padding(2)
        Me.grdOptions.Name = "grdOptions"
        Me.grdOptions.ReadOnly = True
        Me.grdOptions.RowHeadersVisible = False
        Me.grdOptions.RowHeadersWidth = 62
        Me.grdOptions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOptions.Size = New System.Drawing.Size(910, 531)
        Me.grdOptions.TabIndex = 0
        '
        'btnExcelTable
        '
        Me.btnExcelTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnExcelTable.Location = New System.Drawing.Point(548, 537)
        Me.btnExcelTable.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExcelTable.Name = "btnExcelTable"
        Me.btnExcelTable.Size = New System.Drawing.Size(178, 41)
        Me.btnExcelTable.TabIndex = 1
        Me.btnExcelTable.Text = "View formatted data"
        Me.btnExcelTable.UseVisualStyleBackColor = True
        '
        'btnExcelRawBwsr
        '
        Me.btnExcelRawBwsr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnExcelRawBwsr.Location = New System.Drawing.Point(366, 537)
        Me.btnExcelRawBwsr.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExcelRawBwsr.Name = "btnExcelRawBwsr"
        Me.btnExcelRawBwsr.Size = New System.Drawing.Size(178, 41)
        Me.btnExcelRawBwsr.TabIndex = 7
        Me.btnExcelRawBwsr.Text = "View raw data from CCC " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "export file in b" &
    "rowser"
        Me.btnExcelRawBwsr.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage7.Controls.Add(Me.tlp7)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(914, 580)
        Me.TabPage7.TabIndex = 30
        Me.TabPage7.Tag = "7"
        Me.TabPage7.Text = "7"
        '
        'tlp7
        '
        Me.tlp7.ColumnCount = 8
        Me.tlp7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.tlp7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 240.0!))
        Me.tlp7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.tlp7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.tlp7.Controls.Add(Me.lblInsCosTitle, 0, 0)
        Me.tlp7.Controls.Add(Me.btnRemTarget, 2, 3)
        Me.tlp7.Controls.Add(Me.btnAddTarget, 2, 2)
        Me.tlp7.Controls.Add(Me.tlpCust, 5, 2)
        Me.tlp7.Controls.Add(Me.tlpHolidays, 6, 2)
        Me.tlp7.Controls.Add(Me.lblHolidays, 6, 1)
        Me.tlp7.Controls.Add(Me.lblWithProfile, 3, 1)
        Me.tlp7.Controls.Add(Me.lblNoProfile, 1, 1)
        Me.tlp7.Controls.Add(Me.lvwWithProfiles, 3, 2)
        Me.tlp7.Controls.Add(Me.lvwNoProfile, 1, 2)
        Me.tlp7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp7.Location = New System.Drawing.Point(0, 0)
        Me.tlp7.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp7.Name = "tlp7"
        Me.tlp7.RowCount = 6
        Me.tlp7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tlp7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlp7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlp7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 260.0!))
        Me.tlp7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp7.Size = New System.Drawing.Size(914, 580)
        Me.tlp7.TabIndex = 128
        '
        'lblInsCosTitle
        '
        Me.lblInsCosTitle.AutoSize = True
        Me.lblInsCosTitle.BackColor = System.Drawing.Color.Transparent
        Me.tlp7.SetColumnSpan(Me.lblInsCosTitle, 8)
        Me.lblInsCosTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInsCosTitle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInsCosTitle.ForeColor = System.Drawing.Color.White
        Me.lblInsCosTitle.Location = New System.Drawing.Point(2, 0)
        Me.lblInsCosTitle.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblInsCosTitle.Name = "lblInsCosTitle"
        Me.lblInsCosTitle.Size = New System.Drawing.Size(910, 117)
        Me.lblInsCosTitle.TabIndex = 122
        Me.lblInsCosTitle.Text = "Create Company-wide Insurance Company Profiles for Target Date Calculator"
        Me.lblInsCosTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRemTarget
        '
        Me.btnRemTarget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemTarget.Location = New System.Drawing.Point(228, 179)
        Me.btnRemTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.btnRemTarget.Name = "btnRemTarget"
        Me.btnRemTarget.Size = New System.Drawing.Size(36, 22)
        Me.btnRemTarget.TabIndex = 125
        Me.btnRemTarget.Text = "<<<"
        Me.btnRemTarget.UseVisualStyleBackColor = True
        Me.btnRemTarget.Visible = False
        '
        'btnAddTarget
        '
        Me.btnAddTarget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTarget.Location = New System.Drawing.Point(228, 153)
        Me.btnAddTarget.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAddTarget.Name = "btnAddTarget"
        Me.btnAddTarget.Size = New System.Drawing.Size(36, 22)
        Me.btnAddTarget.TabIndex = 119
        Me.btnAddTarget.Text = ">>>"
        Me.btnAddTarget.UseVisualStyleBackColor = True
        Me.btnAddTarget.Visible = False
        '
        'tlpCust
        '
        Me.tlpCust.ColumnCount = 2
        Me.tlpCust.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCust.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.tlpCust.Controls.Add(Me.chkHolidaysCust, 0, 2)
        Me.tlpCust.Controls.Add(Me.nudHPDCust, 1, 4)
        Me.tlpCust.Controls.Add(Me.GroupBox3, 0, 5)
        Me.tlpCust.Controls.Add(Me.btnHelpTodayCust, 1, 3)
        Me.tlpCust.Controls.Add(Me.btnHelpWeekendsCust, 1, 1)
        Me.tlpCust.Controls.Add(Me.chkRoundCust, 0, 0)
        Me.tlpCust.Controls.Add(Me.btnHelpRoundCust, 1, 0)
        Me.tlpCust.Controls.Add(Me.chkWeekendsCust, 0, 1)
        Me.tlpCust.Controls.Add(Me.chkCustToday, 0, 3)
        Me.tlpCust.Controls.Add(Me.Label81, 0, 4)
        Me.tlpCust.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

End Class
