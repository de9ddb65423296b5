Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.tlpCust.Location = New System.Drawing.Point(495, 153)
        Me.tlpCust.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpCust.Name = "tlpCust"
        Me.tlpCust.RowCount = 6
        Me.tlp7.SetRowSpan(Me.tlpCust, 3)
        Me.tlpCust.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCust.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCust.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCust.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCust.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCust.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.tlpCust.Size = New System.Drawing.Size(236, 308)
        Me.tlpCust.TabIndex = 1
        '
        'chkHolidaysCust
        '
        Me.chkHolidaysCust.AutoSize = True
        Me.chkHolidaysCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkHolidaysCust.Location = New System.Drawing.Point(15, 71)
        Me.chkHolidaysCust.Margin = New System.Windows.Forms.Padding(15, 1, 1, 1)
        Me.chkHolidaysCust.Name = "chkHolidaysCust"
        Me.chkHolidaysCust.Size = New System.Drawing.Size(166, 33)
        Me.chkHolidaysCust.TabIndex = 24
        Me.chkHolidaysCust.Text = "Include holidays"
        Me.chkHolidaysCust.UseVisualStyleBackColor = True
        '
        'nudHPDCust
        '
        Me.nudHPDCust.DecimalPlaces = 1
        Me.nudHPDCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudHPDCust.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudHPDCust.Location = New System.Drawing.Point(184, 146)
        Me.nudHPDCust.Margin = New System.Windows.Forms.Padding(2, 6, 2, 2)
        Me.nudHPDCust.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudHPDCust.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudHPDCust.Name = "nudHPDCust"
        Me.nudHPDCust.ReadOnly = True
        Me.nudHPDCust.Size = New System.Drawing.Size(50, 23)
        Me.nudHPDCust.TabIndex = 126
        Me.nudHPDCust.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.tlpCust.SetColumnSpan(Me.GroupBox3, 2)
        Me.GroupBox3.Controls.Add(Me.tlpCustDelay)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(2, 177)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(232, 129)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Default Delays"
        '
        'tlpCustDelay
        '
        Me.tlpCustDelay.ColumnCount = 2
        Me.tlpCustDelay.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCustDelay.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCustDelay.Controls.Add(Me.nudReconCust, 1, 2)
        Me.tlpCustDelay.Controls.Add(Me.Label76, 0, 0)
        Me.tlpCustDelay.Controls.Add(Me.nudSublet2Cust, 1, 4)
        Me.tlpCustDelay.Controls.Add(Me.Label77, 0, 1)
        Me.tlpCustDelay.Controls.Add(Me.nudSublet1Cust, 1, 3)
        Me.tlpCustDelay.Controls.Add(Me.Label78, 0, 3)
        Me.tlpCustDelay.Controls.Add(Me.nudLKQCust, 1, 1)
        Me.tlpCustDelay.Controls.Add(Me.Label79, 0, 4)
        Me.tlpCustDelay.Controls.Add(Me.nudNewCust, 1, 0)
        Me.tlpCustDelay.Controls.Add(Me.Label80, 0, 2)
        Me.tlpCustDelay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCustDelay.Location = New System.Drawing.Point(2, 18)
        Me.tlpCustDelay.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpCustDelay.Name = "tlpCustDelay"
        Me.tlpCustDelay.RowCount = 5
        Me.tlpCustDelay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCustDelay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCustDelay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCustDelay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCustDelay.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpCustDelay.Size = New System.Drawing.Size(228, 109)
        Me.tlpCustDelay.TabIndex = 10
        '
        'nudReconCust
        '
        Me.nudReconCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudReconCust.Location = New System.Drawing.Point(129, 47)
        Me.nudReconCust.Margin = New System.Windows.Forms.Padding(15, 5, 2, 2)
        Me.nudReconCust.Name = "nudReconCust"
        Me.nudReconCust.Size = New System.Drawing.Size(97, 23)
        Me.nudReconCust.TabIndex = 4
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label76.Location = New System.Drawing.Point(2, 2)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(110, 17)
        Me.Label76.TabIndex = 13
        Me.Label76.Text = "New Parts"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudSublet2Cust
        '
        Me.nudSublet2Cust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudSublet2Cust.Location = New System.Drawing.Point(129, 89)
        Me.nudSublet2Cust.Margin = New System.Windows.Forms.Padding(15, 5, 2, 2)
        Me.nudSublet2Cust.Name = "nudSublet2Cust"
        Me.nudSublet2Cust.Size = New System.Drawing.Size(97, 23)
        Me.nudSublet2Cust.TabIndex = 3
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label77.Location = New System.Drawing.Point(2, 23)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(110, 17)
        Me.Label77.TabIndex = 15
        Me.Label77.Text = "LKQ Parts"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudSublet1Cust
        '
        Me.nudSublet1Cust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudSublet1Cust.Location = New System.Drawing.Point(129, 68)
        Me.nudSublet1Cust.Margin = New System.Windows.Forms.Padding(15, 5, 2, 2)
        Me.nudSublet1Cust.Name = "nudSublet1Cust"
        Me.nudSublet1Cust.Size = New System.Drawing.Size(97, 23)
        Me.nudSublet1Cust.TabIndex = 2
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label78.Location = New System.Drawing.Point(2, 65)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(110, 17)
        Me.Label78.TabIndex = 18
        Me.Label78.Text = "Sublet"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudLKQCust
        '
        Me.nudLKQCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudLKQCust.Location = New System.Drawing.Point(129, 26)
        Me.nudLKQCust.Margin = New System.Windows.Forms.Padding(15, 5, 2, 2)
        Me.nudLKQCust.Name = "nudLKQCust"
        Me.nudLKQCust.Size = New System.Drawing.Size(97, 23)
        Me.nudLKQCust.TabIndex = 1
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label79.Location = New System.Drawing.Point(2, 86)
        Me.Label79.Margin = New System.Windows.Forms.Padding(2)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(110, 21)
        Me.Label79.TabIndex = 19
        Me.Label79.Text = "Sublet"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudNewCust
        '
        Me.nudNewCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudNewCust.Location = New System.Drawing.Point(129, 5)
        Me.nudNewCust.Margin = New System.Windows.Forms.Padding(15, 5, 2, 2)
        Me.nudNewCust.Name = "nudNewCust"
        Me.nudNewCust.Size = New System.Drawing.Size(97, 23)
        Me.nudNewCust.TabIndex = 0
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label80.Location = New System.Drawing.Point(2, 44)
        Me.Label80.Margin = New System.Windows.Forms.Padding(2)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(110, 17)
        Me.Label80.TabIndex = 20
        Me.Label80.Text = "Recon Parts"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnHelpTodayCust
        '
        Me.btnHelpTodayCust.BackgroundImage = CType(resources.GetObject("btnHelpTodayCust.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpTodayCust.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpTodayCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpTodayCust.Location = New System.Drawing.Point(202, 106)
        Me.btnHelpTodayCust.Margin = New System.Windows.Forms.Padding(20, 1, 1, 1)
        Me.btnHelpTodayCust.Name = "btnHelpTodayCust"
        Me.btnHelpTodayCust.Size = New System.Drawing.Size(33, 33)
        Me.btnHelpTodayCust.TabIndex = 42
        Me.btnHelpTodayCust.TabStop = False
        Me.btnHelpTodayCust.UseVisualStyleBackColor = True
        '
        'btnHelpWeekendsCust
        '
        Me.btnHelpWeekendsCust.BackgroundImage = CType(resources.GetObject("btnHelpWeekendsCust.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpWeekendsCust.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpWeekendsCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpWeekendsCust.Location = New System.Drawing.Point(202, 36)
        Me.btnHelpWeekendsCust.Margin = New System.Windows.Forms.Padding(20, 1, 1, 1)
        Me.btnHelpWeekendsCust.Name = "btnHelpWeekendsCust"
        Me.btnHelpWeekendsCust.Size = New System.Drawing.Size(33, 33)
        Me.btnHelpWeekendsCust.TabIndex = 1
        Me.btnHelpWeekendsCust.TabStop = False
        Me.btnHelpWeekendsCust.UseVisualStyleBackColor = True
        '
        'chkRoundCust
        '
        Me.chkRoundCust.AutoSize = True
        Me.chkRoundCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRoundCust.Location = New System.Drawing.Point(15, 1)
        Me.chkRoundCust.Margin = New System.Windows.Forms.Padding(15, 1, 1, 1)
        Me.chkRoundCust.Name = "chkRoundCust"
        Me.chkRoundCust.Size = New System.Drawing.Size(166, 33)
        Me.chkRoundCust.TabIndex = 22
        Me.chkRoundCust.Text = "Round Up (else normal)"
        Me.chkRoundCust.UseVisualStyleBackColor = True
        '
        'btnHelpRoundCust
        '
        Me.btnHelpRoundCust.BackgroundImage = CType(resources.GetObject("btnHelpRoundCust.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpRoundCust.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpRoundCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpRoundCust.Location = New System.Drawing.Point(202, 1)
        Me.btnHelpRoundCust.Margin = New System.Windows.Forms.Padding(20, 1, 1, 1)
        Me.btnHelpRoundCust.Name = "btnHelpRoundCust"
        Me.btnHelpRoundCust.Size = New System.Drawing.Size(33, 33)
        Me.btnHelpRoundCust.TabIndex = 1
        Me.btnHelpRoundCust.TabStop = False
        Me.btnHelpRoundCust.UseVisualStyleBackColor = True
        '
        'chkWeekendsCust
        '
        Me.chkWeekendsCust.AutoSize = True
        Me.chkWeekendsCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkWeekendsCust.Location = New System.Drawing.Point(15, 36)
        Me.chkWeekendsCust.Margin = New System.Windows.Forms.Padding(15, 1, 1, 1)
        Me.chkWeekendsCust.Name = "chkWeekendsCust"
        Me.chkWeekendsCust.Size = New System.Drawing.Size(166, 33)
        Me.chkWeekendsCust.TabIndex = 23
        Me.chkWeekendsCust.Text = "Include weekends (work)"
        Me.chkWeekendsCust.UseVisualStyleBackColor = True
        '
        'chkCustToday
        '
        Me.chkCustToday.AutoSize = True
        Me.chkCustToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCustToday.Location = New System.Drawing.Point(15, 106)
        Me.chkCustToday.Margin = New System.Windows.Forms.Padding(15, 1, 1, 1)
        Me.chkCustToday.Name = "chkCustToday"
        Me.chkCustToday.Size = New System.Drawing.Size(166, 33)
        Me.chkCustToday.TabIndex = 40
        Me.chkCustToday.Text = "Include start date as first day"
        Me.chkCustToday.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label81.Location = New System.Drawing.Point(2, 142)
        Me.Label81.Margin = New System.Windows.Forms.Padding(2)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(178, 31)
        Me.Label81.TabIndex = 8
        Me.Label81.Text = "Hours per Day"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tlpHolidays
        '
        Me.tlpHolidays.ColumnCount = 1
        Me.tlpHolidays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHolidays.Controls.Add(Me.chkJune, 0, 4)
        Me.tlpHolidays.Controls.Add(Me.chkNewYears, 0, 0)
        Me.tlpHolidays.Controls.Add(Me.chkChristmas, 0, 11)
        Me.tlpHolidays.Controls.Add(Me.chkMLK, 0, 1)
        Me.tlpHolidays.Controls.Add(Me.chkDayAfter, 0, 10)
        Me.tlpHolidays.Controls.Add(Me.chkThanks, 0, 9)
        Me.tlpHolidays.Controls.Add(Me.chkVet, 0, 8)
        Me.tlpHolidays.Controls.Add(Me.chkColumbus, 0, 7)
        Me.tlpHolidays.Controls.Add(Me.chkLabor, 0, 6)
        Me.tlpHolidays.Controls.Add(Me.chkInd, 0, 5)
        Me.tlpHolidays.Controls.Add(Me.chkMemorial, 0, 3)
        Me.tlpHolidays.Controls.Add(Me.chkPresidents, 0, 2)
        Me.tlpHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHolidays.ForeColor = System.Drawing.Color.DarkBlue
        Me.tlpHolidays.Location = New System.Drawing.Point(735, 153)
        Me.tlpHolidays.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpHolidays.Name = "tlpHolidays"
        Me.tlpHolidays.RowCount = 13
        Me.tlp7.SetRowSpan(Me.tlpHolidays, 3)
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.tlpHolidays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.tlpHolidays.Size = New System.Drawing.Size(163, 308)
        Me.tlpHolidays.TabIndex = 128
        '
        'chkJune
        '
        Me.chkJune.AutoSize = True
        Me.chkJune.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkJune.Location = New System.Drawing.Point(2, 102)
        Me.chkJune.Margin = New System.Windows.Forms.Padding(2)
        Me.chkJune.Name = "chkJune"
        Me.chkJune.Size = New System.Drawing.Size(159, 21)
        Me.chkJune.TabIndex = 43
        Me.chkJune.Text = "Juneteenth Day"
        Me.chkJune.UseVisualStyleBackColor = True
        '
        'chkNewYears
        '
        Me.chkNewYears.AutoSize = True
        Me.chkNewYears.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkNewYears.ForeColor = System.Drawing.Color.DarkBlue
        Me.chkNewYears.Location = New System.Drawing.Point(2, 2)
        Me.chkNewYears.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNewYears.Name = "chkNewYears"
        Me.chkNewYears.Size = New System.Drawing.Size(159, 21)
        Me.chkNewYears.TabIndex = 38
        Me.chkNewYears.Text = "New Year's Day"
        Me.chkNewYears.UseVisualStyleBackColor = True
        '
        'chkChristmas
        '
        Me.chkChristmas.AutoSize = True
        Me.chkChristmas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkChristmas.Location = New System.Drawing.Point(2, 277)
        Me.chkChristmas.Margin = New System.Windows.Forms.Padding(2)
        Me.chkChristmas.Name = "chkChristmas"
        Me.chkChristmas.Size = New System.Drawing.Size(159, 21)
        Me.chkChristmas.TabIndex = 48
        Me.chkChristmas.Text = "Christmas Day"
        Me.chkChristmas.UseVisualStyleBackColor = True
        '
        'chkMLK
        '
        Me.chkMLK.AutoSize = True
        Me.chkMLK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMLK.Location = New System.Drawing.Point(2, 27)
        Me.chkMLK.Margin = New System.Windows.Forms.Padding(2)
        Me.chkMLK.Name = "chkMLK"
        Me.chkMLK.Size = New System.Drawing.Size(159, 21)
        Me.chkMLK.TabIndex = 39
        Me.chkMLK.Text = "MLK Birthday"
        Me.chkMLK.UseVisualStyleBackColor = True
        '
        'chkDayAfter
        '
        Me.chkDayAfter.AutoSize = True
        Me.chkDayAfter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDayAfter.Location = New System.Drawing.Point(2, 252)
        Me.chkDayAfter.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDayAfter.Name = "chkDayAfter"
        Me.chkDayAfter.Size = New System.Drawing.Size(159, 21)
        Me.chkDayAfter.TabIndex = 47
        Me.chkDayAfter.Text = "Thanksgiving (day after)"
        Me.chkDayAfter.UseVisualStyleBackColor = True
        '
        'chkThanks
        '
        Me.chkThanks.AutoSize = True
        Me.chkThanks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkThanks.Location = New System.Drawing.Point(2, 227)
        Me.chkThanks.Margin = New System.Windows.Forms.Padding(2)
        Me.chkThanks.Name = "chkThanks"
        Me.chkThanks.Size = New System.Drawing.Size(159, 21)
        Me.chkThanks.TabIndex = 46
        Me.chkThanks.Text = "Thanksgiving Day"
        Me.chkThanks.UseVisualStyleBackColor = True
        '
        'chkVet
        '
        Me.chkVet.AutoSize = True
        Me.chkVet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkVet.Location = New System.Drawing.Point(2, 202)
        Me.chkVet.Margin = New System.Windows.Forms.Padding(2)
        Me.chkVet.Name = "chkVet"
        Me.chkVet.Size = New System.Drawing.Size(159, 21)
        Me.chkVet.TabIndex = 45
        Me.chkVet.Text = "Verterans Day"
        Me.chkVet.UseVisualStyleBackColor = True
        '
        'chkColumbus
        '
        Me.chkColumbus.AutoSize = True
        Me.chkColumbus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkColumbus.Location = New System.Drawing.Point(2, 177)
        Me.chkColumbus.Margin = New System.Windows.Forms.Padding(2)
        Me.chkColumbus.Name = "chkColumbus"
        Me.chkColumbus.Size = New System.Drawing.Size(159, 21)
        Me.chkColumbus.TabIndex = 44
        Me.chkColumbus.Text = "Columbus Day"
        Me.chkColumbus.UseVisualStyleBackColor = True
        '
        'chkLabor
        '
        Me.chkLabor.AutoSize = True
        Me.chkLabor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkLabor.Location = New System.Drawing.Point(2, 152)
        Me.chkLabor.Margin = New System.Windows.Forms.Padding(2)
        Me.chkLabor.Name = "chkLabor"
        Me.chkLabor.Size = New System.Drawing.Size(159, 21)
        Me.chkLabor.TabIndex = 43
        Me.chkLabor.Text = "Labor Day"
        Me.chkLabor.UseVisualStyleBackColor = True
        '
        'chkInd
        '
        Me.chkInd.AutoSize = True
        Me.chkInd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkInd.Location = New System.Drawing.Point(2, 127)
        Me.chkInd.Margin = New System.Windows.Forms.Padding(2)
        Me.chkInd.Name = "chkInd"
        Me.chkInd.Size = New System.Drawing.Size(159, 21)
        Me.chkInd.TabIndex = 42
        Me.chkInd.Text = "Independence Day"
        Me.chkInd.UseVisualStyleBackColor = True
        '
        'chkMemorial
        '
        Me.chkMemorial.AutoSize = True
        Me.chkMemorial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMemorial.Location = New System.Drawing.Point(2, 77)
        Me.chkMemorial.Margin = New System.Windows.Forms.Padding(2)
        Me.chkMemorial.Name = "chkMemorial"
        Me.chkMemorial.Size = New System.Drawing.Size(159, 21)
        Me.chkMemorial.TabIndex = 41
        Me.chkMemorial.Text = "Memorial Day"
        Me.chkMemorial.UseVisualStyleBackColor = True
        '
        'chkPresidents
        '
        Me.chkPresidents.AutoSize = True
        Me.chkPresidents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPresidents.Location = New System.Drawing.Point(2, 52)
        Me.chkPresidents.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPresidents.Name = "chkPresidents"
        Me.chkPresidents.Size = New System.Drawing.Size(159, 21)
        Me.chkPresidents.TabIndex = 40
        Me.chkPresidents.Text = "President's Day"
        Me.chkPresidents.UseVisualStyleBackColor = True
        '
        'lblHolidays
        '
        Me.lblHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHolidays.ForeColor = System.Drawing.Color.Blue
        Me.lblHolidays.Location = New System.Drawing.Point(734, 118)
        Me.lblHolidays.Margin = New System.Windows.Forms.Padding(1)
        Me.lblHolidays.Name = "lblHolidays"
        Me.lblHolidays.Size = New System.Drawing.Size(165, 32)
        Me.lblHolidays.TabIndex = 129
        Me.lblHolidays.Text = "Select non working holidays"
        Me.lblHolidays.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblWithProfile
        '
        Me.lblWithProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblWithProfile.ForeColor = System.Drawing.Color.Blue
        Me.lblWithProfile.Location = New System.Drawing.Point(267, 118)
        Me.lblWithProfile.Margin = New System.Windows.Forms.Padding(1)
        Me.lblWithProfile.Name = "lblWithProfile"
        Me.lblWithProfile.Size = New System.Drawing.Size(211, 32)
        Me.lblWithProfile.TabIndex = 121
        Me.lblWithProfile.Text = "Select to view " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "profile"
        Me.lblWithProfile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblNoProfile
        '
        Me.lblNoProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNoProfile.ForeColor = System.Drawing.Color.Blue
        Me.lblNoProfile.Location = New System.Drawing.Point(14, 118)
        Me.lblNoProfile.Margin = New System.Windows.Forms.Padding(1)
        Me.lblNoProfile.Name = "lblNoProfile"
        Me.lblNoProfile.Size = New System.Drawing.Size(211, 32)
        Me.lblNoProfile.TabIndex = 117
        Me.lblNoProfile.Text = "No Profile list"
        Me.lblNoProfile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lvwWithProfiles
        '
        Me.lvwWithProfiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ProfileID, Me.ProfileCompany})
        Me.lvwWithProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwWithProfiles.FullRowSelect = True
        Me.lvwWithProfiles.HideSelection = False
        Me.lvwWithProfiles.Location = New System.Drawing.Point(268, 153)
        Me.lvwWithProfiles.Margin = New System.Windows.Forms.Padding(2)
        Me.lvwWithProfiles.MultiSelect = False
        Me.lvwWithProfiles.Name = "lvwWithProfiles"
        Me.tlp7.SetRowSpan(Me.lvwWithProfiles, 3)
        Me.lvwWithProfiles.Size = New System.Drawing.Size(209, 308)
        Me.lvwWithProfiles.TabIndex = 133
        Me.lvwWithProfiles.UseCompatibleStateImageBehavior = False
        Me.lvwWithProfiles.View = System.Windows.Forms.View.Details
        '
        'ProfileID
        '
        Me.ProfileID.Text = "ID"
        Me.ProfileID.Width = 0
        '
        'ProfileCompany
        '
        Me.ProfileCompany.Text = "Insurance Co."
        Me.ProfileCompany.Width = 160
        '
        'lvwNoProfile
        '
        Me.lvwNoProfile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.InsIDNoProfile, Me.InsNoProfile})
        Me.lvwNoProfile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwNoProfile.FullRowSelect = True
        Me.lvwNoProfile.HideSelection = False
        Me.lvwNoProfile.Location = New System.Drawing.Point(15, 153)
        Me.lvwNoProfile.Margin = New System.Windows.Forms.Padding(2)
        Me.lvwNoProfile.Name = "lvwNoProfile"
        Me.tlp7.SetRowSpan(Me.lvwNoProfile, 3)
        Me.lvwNoProfile.Size = New System.Drawing.Size(209, 308)
        Me.lvwNoProfile.TabIndex = 134
        Me.lvwNoProfile.UseCompatibleStateImageBehavior = False
        Me.lvwNoProfile.View = System.Windows.Forms.View.Details
        '
        'InsIDNoProfile
        '
        Me.InsIDNoProfile.Text = "ID"
        Me.InsIDNoProfile.Width = 0
        '
        'InsNoProfile
        '
        Me.InsNoProfile.Text = "Insurance Co."
        Me.InsNoProfile.Width = 160
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage8.Controls.Add(Me.tlp8)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(914, 580)
        Me.TabPage8.TabIndex = 35
        Me.TabPage8.Tag = "8"
        Me.TabPage8.Text = "8"
        '
        'tlp8
        '
        Me.tlp8.ColumnCount = 6
        Me.tlp8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlp8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 134.0!))
        Me.tlp8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 383.0!))
        Me.tlp8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 166.0!))
        Me.tlp8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp8.Controls.Add(Me.llbVideoImportPhases, 4, 4)
        Me.tlp8.Controls.Add(Me.llbImportHelp, 4, 3)
        Me.tlp8.Controls.Add(Me.btnPhaseDelAll, 2, 4)
        Me.tlp8.Controls.Add(Me.lvwPhaseList, 3, 3)
        Me.tlp8.Controls.Add(Me.btnEditPhase, 2, 7)
        Me.tlp8.Controls.Add(Me.btnPhaseListHelp, 1, 1)
        Me.tlp8.Controls.Add(Me.BtnDeletePhase, 2, 6)
        Me.tlp8.Controls.Add(Me.btnAddNewPhase, 2, 5)
        Me.tlp8.Controls.Add(Me.btnPhaseImport, 2, 3)
        Me.tlp8.Controls.Add(Me.Label113, 3, 1)
        Me.tlp8.Controls.Add(Me.Panel13, 1, 8)
        Me.tlp8.Controls.Add(Me.btnEditPhaseAlias, 4, 7)
        Me.tlp8.Controls.Add(Me.Label10, 4, 5)
        Me.tlp8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp8.Location = New System.Drawing.Point(0, 0)
        Me.tlp8.Margin = New System.Windows.Forms.Padding(1)
        Me.tlp8.Name = "tlp8"
        Me.tlp8.RowCount = 9
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlp8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlp8.Size = New System.Drawing.Size(914, 580)
        Me.tlp8.TabIndex = 51
        '
        'llbVideoImportPhases
        '
        Me.llbVideoImportPhases.AutoSize = True
        Me.llbVideoImportPhases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbVideoImportPhases.Location = New System.Drawing.Point(649, 149)
        Me.llbVideoImportPhases.Margin = New System.Windows.Forms.Padding(1)
        Me.llbVideoImportPhases.Name = "llbVideoImportPhases"
        Me.llbVideoImportPhases.Size = New System.Drawing.Size(164, 84)
        Me.llbVideoImportPhases.TabIndex = 48
        Me.llbVideoImportPhases.TabStop = True
        Me.llbVideoImportPhases.Text = "Video - Phase importing"
        Me.llbVideoImportPhases.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llbImportHelp
        '
        Me.llbImportHelp.AutoSize = True
        Me.llbImportHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbImportHelp.Location = New System.Drawing.Point(649, 63)
        Me.llbImportHelp.Margin = New System.Windows.Forms.Padding(1)
        Me.llbImportHelp.Name = "llbImportHelp"
        Me.llbImportHelp.Size = New System.Drawing.Size(164, 84)
        Me.llbImportHelp.TabIndex = 44
        Me.llbImportHelp.TabStop = True
        Me.llbImportHelp.Text = "Help with importing"
        Me.llbImportHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPhaseDelAll
        '
        Me.btnPhaseDelAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPhaseDelAll.Location = New System.Drawing.Point(134, 153)
        Me.btnPhaseDelAll.Margin = New System.Windows.Forms.Padding(3, 5, 3, 15)
        Me.btnPhaseDelAll.Name = "btnPhaseDelAll"
        Me.btnPhaseDelAll.Size = New System.Drawing.Size(128, 66)
        Me.btnPhaseDelAll.TabIndex = 10
        Me.btnPhaseDelAll.Text = "Delete All Phases"
        Me.btnPhaseDelAll.UseVisualStyleBackColor = True
        '
        'lvwPhaseList
        '
        Me.lvwPhaseList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PhaseColumn, Me.PhaseColumnAlias})
        Me.lvwPhaseList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwPhaseList.FullRowSelect = True
        Me.lvwPhaseList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwPhaseList.HideSelection = False
        Me.lvwPhaseList.Location = New System.Drawing.Point(266, 63)
        Me.lvwPhaseList.Margin = New System.Windows.Forms.Padding(1)
        Me.lvwPhaseList.Name = "lvwPhaseList"
        Me.tlp8.SetRowSpan(Me.lvwPhaseList, 5)
        Me.lvwPhaseList.Size = New System.Drawing.Size(381, 428)
        Me.lvwPhaseList.TabIndex = 3
        Me.lvwPhaseList.UseCompatibleStateImageBehavior = False
        Me.lvwPhaseList.View = System.Windows.Forms.View.Details
        '
        'PhaseColumn
        '
        Me.PhaseColumn.Text = "Phases (From CCC)"
        Me.PhaseColumn.Width = 225
        '
        'PhaseColumnAlias
        '
        Me.PhaseColumnAlias.Text = "Phase Alias (Display as)"
        Me.PhaseColumnAlias.Width = 240
        '
        'btnEditPhase
        '
        Me.btnEditPhase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditPhase.Location = New System.Drawing.Point(134, 423)
        Me.btnEditPhase.Margin = New System.Windows.Forms.Padding(3, 17, 3, 3)
        Me.btnEditPhase.Name = "btnEditPhase"
        Me.btnEditPhase.Size = New System.Drawing.Size(128, 66)
        Me.btnEditPhase.TabIndex = 12
        Me.btnEditPhase.Text = "Edit Phase"
        Me.btnEditPhase.UseVisualStyleBackColor = True
        Me.btnEditPhase.Visible = False
        '
        'btnPhaseListHelp
        '
        Me.btnPhaseListHelp.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.btnPhaseListHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPhaseListHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPhaseListHelp.Location = New System.Drawing.Point(100, 14)
        Me.btnPhaseListHelp.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPhaseListHelp.Name = "btnPhaseListHelp"
        Me.btnPhaseListHelp.Size = New System.Drawing.Size(30, 30)
        Me.btnPhaseListHelp.TabIndex = 43
        Me.btnPhaseListHelp.UseVisualStyleBackColor = True
        '
        'BtnDeletePhase
        '
        Me.BtnDeletePhase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnDeletePhase.Location = New System.Drawing.Point(134, 335)
        Me.BtnDeletePhase.Margin = New System.Windows.Forms.Padding(3, 15, 3, 5)
        Me.BtnDeletePhase.Name = "BtnDeletePhase"
        Me.BtnDeletePhase.Size = New System.Drawing.Size(128, 66)
        Me.BtnDeletePhase.TabIndex = 11
        Me.BtnDeletePhase.Text = "Delete Phase"
        Me.BtnDeletePhase.UseVisualStyleBackColor = True
        Me.BtnDeletePhase.Visible = False
        '
        'btnAddNewPhase
        '
        Me.btnAddNewPhase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddNewPhase.Location = New System.Drawing.Point(134, 244)
        Me.btnAddNewPhase.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.btnAddNewPhase.Name = "btnAddNewPhase"
        Me.btnAddNewPhase.Size = New System.Drawing.Size(128, 66)
        Me.btnAddNewPhase.TabIndex = 10
        Me.btnAddNewPhase.Text = "Manually Add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phase"
        Me.btnAddNewPhase.UseVisualStyleBackColor = True
        '
        'btnPhaseImport
        '
        Me.btnPhaseImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPhaseImport.Location = New System.Drawing.Point(134, 65)
        Me.btnPhaseImport.Margin = New System.Windows.Forms.Padding(3, 3, 3, 17)
        Me.btnPhaseImport.Name = "btnPhaseImport"
        Me.btnPhaseImport.Size = New System.Drawing.Size(128, 66)
        Me.btnPhaseImport.TabIndex = 9
        Me.btnPhaseImport.Text = "Import Phases"
        Me.btnPhaseImport.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label113.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Blue
        Me.Label113.Location = New System.Drawing.Point(266, 14)
        Me.Label113.Margin = New System.Windows.Forms.Padding(1)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(381, 30)
        Me.Label113.TabIndex = 45
        Me.Label113.Text = "List of Phases and their Aliases used in your shop"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel13
        '
        Me.tlp8.SetColumnSpan(Me.Panel13, 2)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(102, 495)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(160, 82)
        Me.Panel13.TabIndex = 52
        '
        'btnEditPhaseAlias
        '
        Me.btnEditPhaseAlias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditPhaseAlias.Location = New System.Drawing.Point(651, 423)
        Me.btnEditPhaseAlias.Margin = New System.Windows.Forms.Padding(3, 17, 35, 3)
        Me.btnEditPhaseAlias.Name = "btnEditPhaseAlias"
        Me.btnEditPhaseAlias.Size = New System.Drawing.Size(128, 66)
        Me.btnEditPhaseAlias.TabIndex = 46
        Me.btnEditPhaseAlias.Text = "Edit Phase Alias"
        Me.btnEditPhaseAlias.UseVisualStyleBackColor = True
        Me.btnEditPhaseAlias.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(651, 234)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 86)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Right-click to copy alias"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage9.Controls.Add(Me.tlp9)
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(914, 580)
        Me.TabPage9.TabIndex = 36
        Me.TabPage9.Tag = "9"
        Me.TabPage9.Text = "9"
        '
        'tlp9
        '
        Me.tlp9.ColumnCount = 6
        Me.tlp9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.tlp9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlp9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlp9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.tlp9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlp9.Controls.Add(Me.lvwColAlias, 2, 3)
        Me.tlp9.Controls.Add(Me.Label114, 0, 1)
        Me.tlp9.Controls.Add(Me.btnEditDisplayName, 2, 4)
        Me.tlp9.Controls.Add(Me.Label85, 2, 2)
        Me.tlp9.Controls.Add(Me.btnAliasHelp, 1, 2)
        Me.tlp9.Controls.Add(Me.btnRevertColAlias, 3, 4)
        Me.tlp9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp9.Location = New System.Drawing.Point(0, 0)
        Me.tlp9.Margin = New System.Windows.Forms.Padding(2)
        Me.tlp9.Name = "tlp9"
        Me.tlp9.RowCount = 6
        Me.tlp9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.tlp9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tlp9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp9.Size = New System.Drawing.Size(914, 580)
        Me.tlp9.TabIndex = 70
        '
        'lvwColAlias
        '
        Me.lvwColAlias.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16})
        Me.tlp9.SetColumnSpan(Me.lvwColAlias, 2)
        Me.lvwColAlias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwColAlias.FullRowSelect = True
        Me.lvwColAlias.HideSelection = False
        Me.lvwColAlias.Location = New System.Drawing.Point(259, 103)
        Me.lvwColAlias.Margin = New System.Windows.Forms.Padding(2)
        Me.lvwColAlias.MultiSelect = False
        Me.lvwColAlias.Name = "lvwColAlias"
        Me.lvwColAlias.Size = New System.Drawing.Size(396, 422)
        Me.lvwColAlias.TabIndex = 65
        Me.lvwColAlias.UseCompatibleStateImageBehavior = False
        Me.lvwColAlias.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Column Title from CCC Export"
        Me.ColumnHeader15.Width = 198
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Column Alias Display As..."
        Me.ColumnHeader16.Width = 198
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.tlp9.SetColumnSpan(Me.Label114, 6)
        Me.Label114.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label114.Font = New System.Drawing.Font("Calibri", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Blue
        Me.Label114.Location = New System.Drawing.Point(1, 14)
        Me.Label114.Margin = New System.Windows.Forms.Padding(1)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(912, 52)
        Me.Label114.TabIndex = 69
        Me.Label114.Text = "Rename columns" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "List of all colum" &
    "ns exported from CCC and the column names you want to use for display"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnEditDisplayName
        '
        Me.btnEditDisplayName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditDisplayName.Location = New System.Drawing.Point(258, 528)
        Me.btnEditDisplayName.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEditDisplayName.Name = "btnEditDisplayName"
        Me.btnEditDisplayName.Size = New System.Drawing.Size(198, 38)
        Me.btnEditDisplayName.TabIndex = 66
        Me.btnEditDisplayName.Text = "Edit working title (Alias)"
        Me.btnEditDisplayName.UseVisualStyleBackColor = True
        Me.btnEditDisplayName.Visible = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.tlp9.SetColumnSpan(Me.Label85, 2)
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label85.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(258, 68)
        Me.Label85.Margin = New System.Windows.Forms.Padding(1)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(398, 32)
        Me.Label85.TabIndex = 67
        Me.Label85.Text = "Set Column Names"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAliasHelp
        '
        Me.btnAliasHelp.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.btnAliasHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAliasHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAliasHelp.Location = New System.Drawing.Point(206, 69)
        Me.btnAliasHelp.Margin = New System.Windows.Forms.Padding(15, 2, 15, 2)
        Me.btnAliasHelp.Name = "btnAliasHelp"
        Me.btnAliasHelp.Size = New System.Drawing.Size(36, 30)
        Me.btnAliasHelp.TabIndex = 68
        Me.btnAliasHelp.UseVisualStyleBackColor = True
        '
        'btnRevertColAlias
        '
        Me.btnRevertColAlias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRevertColAlias.Location = New System.Drawing.Point(458, 528)
        Me.btnRevertColAlias.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRevertColAlias.Name = "btnRevertColAlias"
        Me.btnRevertColAlias.Size = New System.Drawing.Size(198, 38)
        Me.btnRevertColAlias.TabIndex = 70
        Me.btnRevertColAlias.Text = "Revert column alias"
        Me.btnRevertColAlias.UseVisualStyleBackColor = True
        Me.btnRevertColAlias.Visible = False
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.DarkKhaki
        Me.TabPage10.Controls.Add(Me.Tlp10)
        Me.TabPage10.Controls.Add(Me.btnHelpFilterType)
        Me.TabPage10.Location = New System.Drawing.Point(4, 24)
        Me.TabPage10.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(914, 580)
        Me.TabPage10.TabIndex = 32
        Me.TabPage10.Tag = "10"
        Me.TabPage10.Text = "10"
        '
        'Tlp10
        '
        Me.Tlp10.BackColor = System.Drawing.Color.DarkKhaki
        Me.Tlp10.ColumnCount = 1
        Me.Tlp10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp10.Controls.Add(Me.Label100, 0, 0)
        Me.Tlp10.Controls.Add(Me.TabReports, 0, 3)
        Me.Tlp10.Controls.Add(Me.Label101, 0, 1)
        Me.Tlp10.Controls.Add(Me.CbxReportTypes, 0, 2)
        Me.Tlp10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tlp10.Location = New System.Drawing.Point(0, 0)
        Me.Tlp10.Name = "Tlp10"
        Me.Tlp10.RowCount = 4
        Me.Tlp10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.Tlp10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tlp10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.Tlp10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tlp10.Size = New System.Drawing.Size(914, 580)
        Me.Tlp10.TabIndex = 1
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label100.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(1, 1)
        Me.Label100.Margin = New System.Windows.Forms.Padding(1)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(912, 28)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "Reports Manager"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabReports
        '
        Me.TabReports.Controls.Add(Me.Reports0)
        Me.TabReports.Controls.Add(Me.Reports1)
        Me.TabReports.Controls.Add(Me.Reports2)
        Me.TabReports.Controls.Add(Me.Reports3)
        Me.TabReports.Controls.Add(Me.Reports4)
        Me.TabReports.Controls.Add(Me.Reports5)
        Me.TabReports.Controls.Add(Me.Reports6)
        Me.TabReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabReports.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabReports.ItemSize = New System.Drawing.Size(128, 40)
        Me.TabReports.Location = New System.Drawing.Point(3, 93)
        Me.TabReports.Name = "TabReports"
        Me.TabReports.SelectedIndex = 0
        Me.TabReports.Size = New System.Drawing.Size(908, 484)
        Me.TabReports.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabReports.TabIndex = 0
        Me.TabReports.Visible = False
        '
        'Reports1
        '
        Me.Reports1.Controls.Add(Me.TlpReports1)
        Me.Reports1.Location = New System.Drawing.Point(4, 44)
        Me.Reports1.Name = "Reports1"
        Me.Reports1.Padding = New System.Windows.Forms.Padding(3)
        Me.Reports1.Size = New System.Drawing.Size(900, 436)
        Me.Reports1.TabIndex = 1
        Me.Reports1.Text = "Phases to Include"
        Me.Reports1.UseVisualStyleBackColor = True
        '
        'TlpReports1
        '
        Me.TlpReports1.BackColor = System.Drawing.Color.DarkKhaki
        Me.TlpReports1.ColumnCount = 5
        Me.TlpReports1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpReports1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TlpReports1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpReports1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TlpReports1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpReports1.Controls.Add(Me.Panel17, 2, 1)
        Me.TlpReports1.Controls.Add(Me.LbxIncludedPhases, 3, 1)
        Me.TlpReports1.Controls.Add(Me.Label30, 1, 0)
        Me.TlpReports1.Controls.Add(Me.btnHelpPhaseFilt, 0, 0)
        Me.TlpReports1.Controls.Add(Me.Panel14, 2, 2)
        Me.TlpReports1.Controls.Add(Me.Label89, 3, 0)
        Me.TlpReports1.Controls.Add(Me.LbxAvailablePhases, 1, 1)
        Me.TlpReports1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpReports1.Location = New System.Drawing.Point(3, 3)
        Me.TlpReports1.Name = "TlpReports1"
        Me.TlpReports1.RowCount = 3
        Me.TlpReports1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TlpReports1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpReports1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpReports1.Size = New System.Drawing.Size(894, 430)
        Me.TlpReports1.TabIndex = 0
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.BtnAddPhase)
        Me.Panel17.Controls.Add(Me.BtnRemovePhase)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(433, 38)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(0, 80, 0, 200)
        Me.Panel17.Size = New System.Drawing.Size(28, 360)
        Me.Panel17.TabIndex = 61
        '
        'BtnAddPhase
        '
        Me.BtnAddPhase.AccessibleRole = System.Windows.Forms.AccessibleRole.Animation
        Me.BtnAddPhase.BackgroundImage = My.Resources.Resources.SymbolRightArrow
        Me.BtnAddPhase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnAddPhase.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnAddPhase.Location = New System.Drawing.Point(0, 80)
        Me.BtnAddPhase.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnAddPhase.Name = "BtnAddPhase"
        Me.BtnAddPhase.Size = New System.Drawing.Size(28, 30)
        Me.BtnAddPhase.TabIndex = 35
        Me.BtnAddPhase.UseVisualStyleBackColor = True
        Me.BtnAddPhase.Visible = False
        '
        'BtnRemovePhase
        '
        Me.BtnRemovePhase.BackgroundImage = My.Resources.Resources.SymbolLeftArrow
        Me.BtnRemovePhase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnRemovePhase.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnRemovePhase.Location = New System.Drawing.Point(0, 130)
        Me.BtnRemovePhase.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnRemovePhase.Name = "BtnRemovePhase"
        Me.BtnRemovePhase.Size = New System.Drawing.Size(28, 30)
        Me.BtnRemovePhase.TabIndex = 37
        Me.BtnRemovePhase.UseVisualStyleBackColor = True
        Me.BtnRemovePhase.Visible = False
        '
        'LbxIncludedPhases
        '
        Me.LbxIncludedPhases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxIncludedPhases.FormattingEnabled = True
        Me.LbxIncludedPhases.ItemHeight = 15
        Me.LbxIncludedPhases.Location = New System.Drawing.Point(466, 39)
        Me.LbxIncludedPhases.Name = "LbxIncludedPhases"
        Me.LbxIncludedPhases.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LbxIncludedPhases.Size = New System.Drawing.Size(244, 358)
        Me.LbxIncludedPhases.Sorted = True
        Me.LbxIncludedPhases.TabIndex = 64
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(183, 0)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(246, 36)
        Me.Label30.TabIndex = 42
        Me.Label30.Text = "Available Phases"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnHelpPhaseFilt
        '
        Me.btnHelpPhaseFilt.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.btnHelpPhaseFilt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelpPhaseFilt.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnHelpPhaseFilt.Location = New System.Drawing.Point(147, 2)
        Me.btnHelpPhaseFilt.Margin = New System.Windows.Forms.Padding(2)
        Me.btnHelpPhaseFilt.Name = "btnHelpPhaseFilt"
        Me.btnHelpPhaseFilt.Size = New System.Drawing.Size(32, 32)
        Me.btnHelpPhaseFilt.TabIndex = 42
        Me.btnHelpPhaseFilt.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.chkSelectAllPhases)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(432, 401)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(30, 28)
        Me.Panel14.TabIndex = 62
        '
        'chkSelectAllPhases
        '
        Me.chkSelectAllPhases.AutoSize = True
        Me.chkSelectAllPhases.BackColor = System.Drawing.Color.DarkKhaki
        Me.chkSelectAllPhases.Enabled = False
        Me.chkSelectAllPhases.Location = New System.Drawing.Point(30, 9)
        Me.chkSelectAllPhases.Margin = New System.Windows.Forms.Padding(40, 2, 2, 2)
        Me.chkSelectAllPhases.Name = "chkSelectAllPhases"
        Me.chkSelectAllPhases.Size = New System.Drawing.Size(129, 19)
        Me.chkSelectAllPhases.TabIndex = 48
        Me.chkSelectAllPhases.Text = "Select/Deselect All"
        Me.chkSelectAllPhases.ThreeState = True
        Me.chkSelectAllPhases.UseVisualStyleBackColor = False
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label89.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(465, 0)
        Me.Label89.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(246, 36)
        Me.Label89.TabIndex = 41
        Me.Label89.Text = "Phases Included"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LbxAvailablePhases
        '
        Me.LbxAvailablePhases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LbxAvailablePhases.FormattingEnabled = True
        Me.LbxAvailablePhases.ItemHeight = 15
        Me.LbxAvailablePhases.Location = New System.Drawing.Point(184, 39)
        Me.LbxAvailablePhases.Name = "LbxAvailablePhases"
        Me.LbxAvailablePhases.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LbxAvailablePhases.Size = New System.Drawing.Size(244, 358)
        Me.LbxAvailablePhases.Sorted = True
        Me.LbxAvailablePhases.TabIndex = 63
        '
        'Reports2
        '
        Me.Reports2.Controls.Add(Me.TlpReports2)
        Me.Reports2.Location = New System.Drawing.Point(4, 44)
        Me.Reports2.Name = "Reports2"
        Me.Reports2.Size = New System.Drawing.Size(900, 436)
        Me.Reports2.TabIndex = 2
        Me.Reports2.Text = "Sorting Column(s)"
        Me.Reports2.UseVisualStyleBackColor = True
        '
        'TlpReports2
        '
        Me.TlpReports2.BackColor = System.Drawing.Color.DarkKhaki
        Me.TlpReports2.ColumnCount = 3
        Me.TlpReports2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TlpReports2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpReports2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TlpReports2.Controls.Add(Me.tlpSorting, 1, 1)
        Me.TlpReports2.Controls.Add(Me.btnHelpAvailSort, 0, 0)
        Me.TlpReports2.Controls.Add(Me.Label90, 1, 0)
        Me.TlpReports2.Location = New System.Drawing.Point(0, 0)
        Me.TlpReports2.Name = "TlpReports2"
        Me.TlpReports2.RowCount = 3
        Me.TlpReports2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TlpReports2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpReports2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpReports2.Size = New System.Drawing.Size(900, 436)
        Me.TlpReports2.TabIndex = 0
        '
        'tlpSorting
        '
        Me.tlpSorting.ColumnCount = 1
        Me.tlpSorting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSorting.Controls.Add(Me.lvwSorting, 0, 0)
        Me.tlpSorting.Controls.Add(Me.cbxSortCols, 0, 5)
        Me.tlpSorting.Controls.Add(Me.btnAsc, 0, 2)
        Me.tlpSorting.Controls.Add(Me.btnRemSort, 0, 6)
        Me.tlpSorting.Controls.Add(Me.btnDesc, 0, 3)
        Me.tlpSorting.Controls.Add(Me.lblColList, 0, 4)
        Me.tlpSorting.Controls.Add(Me.Panel4, 0, 1)
        Me.tlpSorting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSorting.Location = New System.Drawing.Point(302, 38)
        Me.tlpSorting.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpSorting.Name = "tlpSorting"
        Me.tlpSorting.RowCount = 7
        Me.tlpSorting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSorting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpSorting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpSorting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpSorting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpSorting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpSorting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpSorting.Size = New System.Drawing.Size(296, 376)
        Me.tlpSorting.TabIndex = 61
        '
        'lvwSorting
        '
        Me.lvwSorting.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader24})
    End Sub

End Class
