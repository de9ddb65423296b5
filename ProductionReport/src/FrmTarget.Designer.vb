Partial Class FrmTarget
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTarget))
        Me.calStart = New System.Windows.Forms.MonthCalendar()
        Me.gbxDelay = New System.Windows.Forms.GroupBox()
        Me.tlpDelays = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbxSubletDesc1 = New System.Windows.Forms.ComboBox()
        Me.cbxSubletDesc2 = New System.Windows.Forms.ComboBox()
        Me.nudNew = New System.Windows.Forms.NumericUpDown()
        Me.nudLKQ = New System.Windows.Forms.NumericUpDown()
        Me.nudRecon = New System.Windows.Forms.NumericUpDown()
        Me.nudSublet1 = New System.Windows.Forms.NumericUpDown()
        Me.nudSublet2 = New System.Windows.Forms.NumericUpDown()
        Me.lblTotalDelay = New System.Windows.Forms.Label()
        Me.lblDaysTotal = New System.Windows.Forms.Label()
        Me.gbxCalcCust = New System.Windows.Forms.GroupBox()
        Me.tlpTarget = New System.Windows.Forms.TableLayoutPanel()
        Me.chkInclHolidays = New System.Windows.Forms.CheckBox()
        Me.chkInclToday = New System.Windows.Forms.CheckBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblDaysDelayed = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblDaysRounded = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkInclWeekends = New System.Windows.Forms.CheckBox()
        Me.tbxHolidays = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblDays = New System.Windows.Forms.Label()
        Me.chkRound = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblCustomerDate = New System.Windows.Forms.Label()
        Me.tlpCal2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.lblMonth2 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.tlpCal1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.lblMonth1 = New System.Windows.Forms.Label()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.nudHPD = New System.Windows.Forms.NumericUpDown()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnNote = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblProfile = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblEstHours = New System.Windows.Forms.Label()
        Me.tbxEstLines = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tbxWriter = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbxUsed = New System.Windows.Forms.CheckBox()
        Me.cbxAM = New System.Windows.Forms.CheckBox()
        Me.chkCOD = New System.Windows.Forms.CheckBox()
        Me.cbxRecon = New System.Windows.Forms.CheckBox()
        Me.chkBett = New System.Windows.Forms.CheckBox()
        Me.chkDed = New System.Windows.Forms.CheckBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.tbxBett = New System.Windows.Forms.TextBox()
        Me.tbxNote = New System.Windows.Forms.TextBox()
        Me.calContact = New System.Windows.Forms.MonthCalendar()
        Me.gbxContact = New System.Windows.Forms.GroupBox()
        Me.tlpContactType = New System.Windows.Forms.TableLayoutPanel()
        Me.rbnPhone = New System.Windows.Forms.RadioButton()
        Me.rbnPerson = New System.Windows.Forms.RadioButton()
        Me.rbnText = New System.Windows.Forms.RadioButton()
        Me.rbnEmail = New System.Windows.Forms.RadioButton()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.gbxDed = New System.Windows.Forms.GroupBox()
        Me.tlpDed = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbnDed = New System.Windows.Forms.RadioButton()
        Me.tbxDed = New System.Windows.Forms.TextBox()
        Me.rbnWaive = New System.Windows.Forms.RadioButton()
        Me.rbn50 = New System.Windows.Forms.RadioButton()
        Me.rbn100 = New System.Windows.Forms.RadioButton()
        Me.rbn200 = New System.Windows.Forms.RadioButton()
        Me.rbn1500 = New System.Windows.Forms.RadioButton()
        Me.rbn250 = New System.Windows.Forms.RadioButton()
        Me.rbn1000 = New System.Windows.Forms.RadioButton()
        Me.rbn300 = New System.Windows.Forms.RadioButton()
        Me.rbn750 = New System.Windows.Forms.RadioButton()
        Me.rbn500 = New System.Windows.Forms.RadioButton()
        Me.lblNoteTitle = New System.Windows.Forms.Label()
        Me.lblEstimateAmt = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grdEst = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Level = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Days = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkContact = New System.Windows.Forms.CheckBox()
        Me.rbnSpoke = New System.Windows.Forms.RadioButton()
        Me.rbnMessage = New System.Windows.Forms.RadioButton()
        Me.tbxNameOrAddress = New System.Windows.Forms.TextBox()
        Me.mtbPhone = New System.Windows.Forms.MaskedTextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.tabNotes = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tbxMessage = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblBett = New System.Windows.Forms.Label()
        Me.cbxInsCo = New System.Windows.Forms.ComboBox()
        Me.gbxDelay.SuspendLayout()
        Me.tlpDelays.SuspendLayout()
        CType(Me.nudNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLKQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRecon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSublet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSublet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCalcCust.SuspendLayout()
        Me.tlpTarget.SuspendLayout()
        Me.tlpCal2.SuspendLayout()
        Me.tlpCal1.SuspendLayout()
        CType(Me.nudHPD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gbxContact.SuspendLayout()
        Me.tlpContactType.SuspendLayout()
        Me.gbxDed.SuspendLayout()
        Me.tlpDed.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdEst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNotes.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'calStart
        '
        Me.calStart.Location = New System.Drawing.Point(74, 291)
        Me.calStart.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.calStart.MaxSelectionCount = 1
        Me.calStart.Name = "calStart"
        Me.calStart.ShowToday = False
        Me.calStart.TabIndex = 1
        '
        'gbxDelay
        '
        Me.gbxDelay.Controls.Add(Me.tlpDelays)
        Me.gbxDelay.Location = New System.Drawing.Point(26, 465)
        Me.gbxDelay.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbxDelay.Name = "gbxDelay"
        Me.gbxDelay.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbxDelay.Size = New System.Drawing.Size(314, 178)
        Me.gbxDelay.TabIndex = 4
        Me.gbxDelay.TabStop = False
        Me.gbxDelay.Text = "Delays"
        '
        'tlpDelays
        '
        Me.tlpDelays.ColumnCount = 3
        Me.tlpDelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpDelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpDelays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpDelays.Controls.Add(Me.Label8, 0, 0)
        Me.tlpDelays.Controls.Add(Me.Label9, 0, 1)
        Me.tlpDelays.Controls.Add(Me.Label10, 0, 3)
        Me.tlpDelays.Controls.Add(Me.Label11, 0, 4)
        Me.tlpDelays.Controls.Add(Me.Label20, 0, 5)
        Me.tlpDelays.Controls.Add(Me.Label12, 0, 2)
        Me.tlpDelays.Controls.Add(Me.Label16, 2, 2)
        Me.tlpDelays.Controls.Add(Me.cbxSubletDesc1, 2, 3)
        Me.tlpDelays.Controls.Add(Me.cbxSubletDesc2, 2, 4)
        Me.tlpDelays.Controls.Add(Me.nudNew, 1, 0)
        Me.tlpDelays.Controls.Add(Me.nudLKQ, 1, 1)
        Me.tlpDelays.Controls.Add(Me.nudRecon, 1, 2)
        Me.tlpDelays.Controls.Add(Me.nudSublet1, 1, 3)
        Me.tlpDelays.Controls.Add(Me.nudSublet2, 1, 4)
        Me.tlpDelays.Controls.Add(Me.lblTotalDelay, 1, 5)
        Me.tlpDelays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpDelays.Location = New System.Drawing.Point(2, 16)
        Me.tlpDelays.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tlpDelays.Name = "tlpDelays"
        Me.tlpDelays.RowCount = 6
        Me.tlpDelays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDelays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDelays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDelays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDelays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDelays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDelays.Size = New System.Drawing.Size(310, 159)
        Me.tlpDelays.TabIndex = 58
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(2, 3)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 20)
        Me.Label8.TabIndex = 1
        Me.Label8.Tag = ""
        Me.Label8.Text = "New Parts"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(2, 29)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "LKQ Parts"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(2, 81)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 20)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Sublet"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(2, 107)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 20)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Sublet"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(2, 133)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 23)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "Total Delay Days"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(2, 55)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 20)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Recon Parts"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Location = New System.Drawing.Point(142, 55)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(166, 20)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Description"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cbxSubletDesc1
        '
        Me.cbxSubletDesc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxSubletDesc1.FormattingEnabled = True
        Me.cbxSubletDesc1.Location = New System.Drawing.Point(142, 81)
        Me.cbxSubletDesc1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbxSubletDesc1.Name = "cbxSubletDesc1"
        Me.cbxSubletDesc1.Size = New System.Drawing.Size(166, 21)
        Me.cbxSubletDesc1.TabIndex = 31
        '
        'cbxSubletDesc2
        '
        Me.cbxSubletDesc2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxSubletDesc2.FormattingEnabled = True
        Me.cbxSubletDesc2.Location = New System.Drawing.Point(142, 107)
        Me.cbxSubletDesc2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cbxSubletDesc2.Name = "cbxSubletDesc2"
        Me.cbxSubletDesc2.Size = New System.Drawing.Size(166, 21)
        Me.cbxSubletDesc2.TabIndex = 32
        '
        'nudNew
        '
        Me.nudNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudNew.Location = New System.Drawing.Point(102, 3)
        Me.nudNew.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.nudNew.Name = "nudNew"
        Me.nudNew.Size = New System.Drawing.Size(36, 20)
        Me.nudNew.TabIndex = 20
        Me.nudNew.Tag = "NewCust"
        '
        'nudLKQ
        '
        Me.nudLKQ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudLKQ.Location = New System.Drawing.Point(102, 29)
        Me.nudLKQ.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.nudLKQ.Name = "nudLKQ"
        Me.nudLKQ.Size = New System.Drawing.Size(36, 20)
        Me.nudLKQ.TabIndex = 21
        Me.nudLKQ.Tag = "LKQCust"
        '
        'nudRecon
        '
        Me.nudRecon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudRecon.Location = New System.Drawing.Point(102, 55)
        Me.nudRecon.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.nudRecon.Name = "nudRecon"
        Me.nudRecon.Size = New System.Drawing.Size(36, 20)
        Me.nudRecon.TabIndex = 24
        Me.nudRecon.Tag = "ReconCust"
        '
        'nudSublet1
        '
        Me.nudSublet1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudSublet1.Location = New System.Drawing.Point(102, 81)
        Me.nudSublet1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.nudSublet1.Name = "nudSublet1"
        Me.nudSublet1.Size = New System.Drawing.Size(36, 20)
        Me.nudSublet1.TabIndex = 22
        Me.nudSublet1.Tag = "Sublet1Cust"
        '
        'nudSublet2
        '
        Me.nudSublet2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudSublet2.Location = New System.Drawing.Point(102, 107)
        Me.nudSublet2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.nudSublet2.Name = "nudSublet2"
        Me.nudSublet2.Size = New System.Drawing.Size(36, 20)
        Me.nudSublet2.TabIndex = 23
        Me.nudSublet2.Tag = "Sublet2Cust"
        '
        'lblTotalDelay
        '
        Me.lblTotalDelay.AutoSize = True
        Me.lblTotalDelay.BackColor = System.Drawing.SystemColors.Window
        Me.lblTotalDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotalDelay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDelay.Location = New System.Drawing.Point(102, 130)
        Me.lblTotalDelay.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalDelay.MinimumSize = New System.Drawing.Size(40, 2)
        Me.lblTotalDelay.Name = "lblTotalDelay"
        Me.lblTotalDelay.Size = New System.Drawing.Size(40, 29)
        Me.lblTotalDelay.TabIndex = 30
        Me.lblTotalDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDaysTotal
        '
        Me.lblDaysTotal.AutoSize = True
        Me.lblDaysTotal.BackColor = System.Drawing.SystemColors.Window
        Me.lblDaysTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDaysTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDaysTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaysTotal.Location = New System.Drawing.Point(185, 99)
        Me.lblDaysTotal.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblDaysTotal.Name = "lblDaysTotal"
        Me.lblDaysTotal.Size = New System.Drawing.Size(53, 18)
        Me.lblDaysTotal.TabIndex = 28
        Me.lblDaysTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbxCalcCust
        '
        Me.gbxCalcCust.BackColor = System.Drawing.Color.Transparent
        Me.gbxCalcCust.Controls.Add(Me.tlpTarget)
        Me.gbxCalcCust.Location = New System.Drawing.Point(368, 41)
        Me.gbxCalcCust.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbxCalcCust.Name = "gbxCalcCust"
        Me.gbxCalcCust.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbxCalcCust.Size = New System.Drawing.Size(244, 626)
        Me.gbxCalcCust.TabIndex = 22
        Me.gbxCalcCust.TabStop = False
        Me.gbxCalcCust.Text = "Calculate for Customer"
        '
        'tlpTarget
        '
        Me.tlpTarget.ColumnCount = 5
        Me.tlpTarget.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.tlpTarget.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.tlpTarget.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.tlpTarget.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.tlpTarget.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.tlpTarget.Controls.Add(Me.chkInclHolidays, 0, 10)
        Me.tlpTarget.Controls.Add(Me.lblDaysTotal, 4, 4)
        Me.tlpTarget.Controls.Add(Me.chkInclToday, 0, 8)
        Me.tlpTarget.Controls.Add(Me.Label51, 3, 2)
        Me.tlpTarget.Controls.Add(Me.lblDaysDelayed, 4, 3)
        Me.tlpTarget.Controls.Add(Me.Label29, 2, 4)
        Me.tlpTarget.Controls.Add(Me.lblDaysRounded, 4, 2)
        Me.tlpTarget.Controls.Add(Me.Label50, 2, 2)
        Me.tlpTarget.Controls.Add(Me.Label37, 2, 3)
        Me.tlpTarget.Controls.Add(Me.Label30, 1, 3)
        Me.tlpTarget.Controls.Add(Me.chkInclWeekends, 0, 9)
        Me.tlpTarget.Controls.Add(Me.tbxHolidays, 0, 7)
        Me.tlpTarget.Controls.Add(Me.Label36, 0, 0)
        Me.tlpTarget.Controls.Add(Me.Label43, 0, 6)
        Me.tlpTarget.Controls.Add(Me.Label31, 4, 0)
        Me.tlpTarget.Controls.Add(Me.Label47, 0, 2)
        Me.tlpTarget.Controls.Add(Me.lblDays, 4, 1)
        Me.tlpTarget.Controls.Add(Me.chkRound, 1, 2)
        Me.tlpTarget.Controls.Add(Me.Label28, 1, 4)
        Me.tlpTarget.Controls.Add(Me.lblCustomerDate, 0, 5)
        Me.tlpTarget.Controls.Add(Me.tlpCal2, 0, 12)
        Me.tlpTarget.Controls.Add(Me.tlpCal1, 0, 11)
        Me.tlpTarget.Controls.Add(Me.nudHPD, 2, 0)
        Me.tlpTarget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTarget.Location = New System.Drawing.Point(2, 16)
        Me.tlpTarget.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tlpTarget.Name = "tlpTarget"
        Me.tlpTarget.RowCount = 13
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpTarget.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpTarget.Size = New System.Drawing.Size(240, 607)
        Me.tlpTarget.TabIndex = 60
        '
        'chkInclHolidays
        '
        Me.chkInclHolidays.AutoSize = True
        Me.tlpTarget.SetColumnSpan(Me.chkInclHolidays, 5)
        Me.chkInclHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkInclHolidays.Location = New System.Drawing.Point(28, 299)
        Me.chkInclHolidays.Margin = New System.Windows.Forms.Padding(28, 2, 2, 2)
        Me.chkInclHolidays.Name = "chkInclHolidays"
        Me.chkInclHolidays.Size = New System.Drawing.Size(210, 20)
        Me.chkInclHolidays.TabIndex = 114
        Me.chkInclHolidays.Text = "Include holidays"
        Me.chkInclHolidays.UseVisualStyleBackColor = True
        '
        'chkInclToday
        '
        Me.chkInclToday.AutoSize = True
        Me.tlpTarget.SetColumnSpan(Me.chkInclToday, 5)
        Me.chkInclToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkInclToday.Location = New System.Drawing.Point(28, 251)
        Me.chkInclToday.Margin = New System.Windows.Forms.Padding(28, 2, 2, 2)
        Me.chkInclToday.Name = "chkInclToday"
        Me.chkInclToday.Size = New System.Drawing.Size(210, 20)
        Me.chkInclToday.TabIndex = 59
        Me.chkInclToday.Text = "Include start date as first day"
        Me.chkInclToday.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(169, 51)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(12, 18)
        Me.Label51.TabIndex = 90
        Me.Label51.Text = "="
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDaysDelayed
        '
        Me.lblDaysDelayed.AutoSize = True
        Me.lblDaysDelayed.BackColor = System.Drawing.SystemColors.Window
        Me.lblDaysDelayed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDaysDelayed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDaysDelayed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaysDelayed.Location = New System.Drawing.Point(185, 75)
        Me.lblDaysDelayed.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblDaysDelayed.Name = "lblDaysDelayed"
        Me.lblDaysDelayed.Size = New System.Drawing.Size(53, 18)
        Me.lblDaysDelayed.TabIndex = 31
        Me.lblDaysDelayed.Text = "0"
        Me.lblDaysDelayed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(91, 99)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(74, 18)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Total Days"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDaysRounded
        '
        Me.lblDaysRounded.AutoSize = True
        Me.lblDaysRounded.BackColor = System.Drawing.SystemColors.Window
        Me.lblDaysRounded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDaysRounded.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDaysRounded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaysRounded.Location = New System.Drawing.Point(185, 51)
        Me.lblDaysRounded.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblDaysRounded.Name = "lblDaysRounded"
        Me.lblDaysRounded.Size = New System.Drawing.Size(53, 18)
        Me.lblDaysRounded.TabIndex = 91
        Me.lblDaysRounded.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Location = New System.Drawing.Point(91, 51)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(74, 18)
        Me.Label50.TabIndex = 89
        Me.Label50.Text = "W/Rounding"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Location = New System.Drawing.Point(91, 75)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(74, 18)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "Delay Days"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(74, 75)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(13, 18)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "+"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkInclWeekends
        '
        Me.chkInclWeekends.AutoSize = True
        Me.tlpTarget.SetColumnSpan(Me.chkInclWeekends, 5)
        Me.chkInclWeekends.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkInclWeekends.Location = New System.Drawing.Point(28, 275)
        Me.chkInclWeekends.Margin = New System.Windows.Forms.Padding(28, 2, 2, 2)
        Me.chkInclWeekends.Name = "chkInclWeekends"
        Me.chkInclWeekends.Size = New System.Drawing.Size(210, 20)
        Me.chkInclWeekends.TabIndex = 46
        Me.chkInclWeekends.Text = "Include weekends"
        Me.chkInclWeekends.UseVisualStyleBackColor = True
        '
        'tbxHolidays
        '
        Me.tlpTarget.SetColumnSpan(Me.tbxHolidays, 5)
        Me.tbxHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxHolidays.Location = New System.Drawing.Point(2, 177)
        Me.tbxHolidays.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbxHolidays.Multiline = True
        Me.tbxHolidays.Name = "tbxHolidays"
        Me.tbxHolidays.Size = New System.Drawing.Size(236, 69)
        Me.tbxHolidays.TabIndex = 38
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.tlpTarget.SetColumnSpan(Me.Label36, 2)
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Location = New System.Drawing.Point(2, 2)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(85, 20)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Hours per day"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.tlpTarget.SetColumnSpan(Me.Label43, 5)
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Location = New System.Drawing.Point(2, 153)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(236, 18)
        Me.Label43.TabIndex = 40
        Me.Label43.Text = "Non working holidays"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label31.Location = New System.Drawing.Point(185, 3)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 18)
        Me.Label31.TabIndex = 18
        Me.Label31.Text = "Days"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label47.Location = New System.Drawing.Point(2, 51)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(68, 18)
        Me.Label47.TabIndex = 45
        Me.Label47.Text = "Round Up"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDays
        '
        Me.lblDays.AutoSize = True
        Me.lblDays.BackColor = System.Drawing.SystemColors.Window
        Me.lblDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDays.Location = New System.Drawing.Point(185, 27)
        Me.lblDays.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(53, 18)
        Me.lblDays.TabIndex = 32
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkRound
        '
        Me.chkRound.AutoSize = True
        Me.chkRound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRound.Location = New System.Drawing.Point(74, 51)
        Me.chkRound.Margin = New System.Windows.Forms.Padding(2, 3, 2, 2)
        Me.chkRound.Name = "chkRound"
        Me.chkRound.Size = New System.Drawing.Size(13, 19)
        Me.chkRound.TabIndex = 45
        Me.chkRound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRound.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(74, 99)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(13, 18)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "="
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCustomerDate
        '
        Me.lblCustomerDate.AutoSize = True
        Me.lblCustomerDate.BackColor = System.Drawing.Color.Red
        Me.tlpTarget.SetColumnSpan(Me.lblCustomerDate, 5)
        Me.lblCustomerDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCustomerDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerDate.ForeColor = System.Drawing.Color.White
        Me.lblCustomerDate.Location = New System.Drawing.Point(2, 123)
        Me.lblCustomerDate.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.lblCustomerDate.Name = "lblCustomerDate"
        Me.lblCustomerDate.Size = New System.Drawing.Size(236, 24)
        Me.lblCustomerDate.TabIndex = 24
        Me.lblCustomerDate.Text = "Target Date"
        Me.lblCustomerDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpCal2
        '
        Me.tlpCal2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tlpCal2.ColumnCount = 7
        Me.tlpTarget.SetColumnSpan(Me.tlpCal2, 5)
        Me.tlpCal2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpCal2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.Controls.Add(Me.Label151, 6, 8)
        Me.tlpCal2.Controls.Add(Me.Label152, 5, 8)
        Me.tlpCal2.Controls.Add(Me.Label153, 4, 8)
        Me.tlpCal2.Controls.Add(Me.Label154, 3, 8)
        Me.tlpCal2.Controls.Add(Me.Label155, 2, 8)
        Me.tlpCal2.Controls.Add(Me.Label156, 1, 8)
        Me.tlpCal2.Controls.Add(Me.Label157, 0, 8)
        Me.tlpCal2.Controls.Add(Me.Label158, 6, 7)
        Me.tlpCal2.Controls.Add(Me.Label159, 5, 7)
        Me.tlpCal2.Controls.Add(Me.Label160, 4, 7)
        Me.tlpCal2.Controls.Add(Me.Label161, 3, 7)
        Me.tlpCal2.Controls.Add(Me.Label162, 2, 7)
        Me.tlpCal2.Controls.Add(Me.Label163, 1, 7)
        Me.tlpCal2.Controls.Add(Me.Label164, 0, 7)
        Me.tlpCal2.Controls.Add(Me.Label165, 6, 6)
        Me.tlpCal2.Controls.Add(Me.Label166, 5, 6)
        Me.tlpCal2.Controls.Add(Me.Label167, 4, 6)
        Me.tlpCal2.Controls.Add(Me.Label168, 3, 6)
        Me.tlpCal2.Controls.Add(Me.Label169, 2, 6)
        Me.tlpCal2.Controls.Add(Me.Label170, 1, 6)
        Me.tlpCal2.Controls.Add(Me.Label171, 0, 6)
        Me.tlpCal2.Controls.Add(Me.Label172, 6, 5)
        Me.tlpCal2.Controls.Add(Me.Label173, 5, 5)
        Me.tlpCal2.Controls.Add(Me.Label174, 4, 5)
        Me.tlpCal2.Controls.Add(Me.Label175, 3, 5)
        Me.tlpCal2.Controls.Add(Me.Label176, 2, 5)
        Me.tlpCal2.Controls.Add(Me.Label177, 1, 5)
        Me.tlpCal2.Controls.Add(Me.Label178, 0, 5)
        Me.tlpCal2.Controls.Add(Me.Label179, 6, 4)
        Me.tlpCal2.Controls.Add(Me.Label180, 5, 4)
        Me.tlpCal2.Controls.Add(Me.Label181, 4, 4)
        Me.tlpCal2.Controls.Add(Me.Label182, 3, 4)
        Me.tlpCal2.Controls.Add(Me.Label183, 2, 4)
        Me.tlpCal2.Controls.Add(Me.Label184, 1, 4)
        Me.tlpCal2.Controls.Add(Me.Label185, 0, 4)
        Me.tlpCal2.Controls.Add(Me.Label186, 6, 3)
        Me.tlpCal2.Controls.Add(Me.Label187, 5, 3)
        Me.tlpCal2.Controls.Add(Me.Label188, 4, 3)
        Me.tlpCal2.Controls.Add(Me.Label189, 3, 3)
        Me.tlpCal2.Controls.Add(Me.Label190, 2, 3)
        Me.tlpCal2.Controls.Add(Me.Label191, 1, 3)
        Me.tlpCal2.Controls.Add(Me.Label192, 0, 3)
        Me.tlpCal2.Controls.Add(Me.Label193, 6, 1)
        Me.tlpCal2.Controls.Add(Me.Label194, 5, 1)
        Me.tlpCal2.Controls.Add(Me.Label195, 4, 1)
        Me.tlpCal2.Controls.Add(Me.Label196, 3, 1)
        Me.tlpCal2.Controls.Add(Me.Label197, 2, 1)
        Me.tlpCal2.Controls.Add(Me.Label198, 1, 1)
        Me.tlpCal2.Controls.Add(Me.Label199, 0, 1)
        Me.tlpCal2.Controls.Add(Me.lblMonth2, 0, 0)
        Me.tlpCal2.Controls.Add(Me.Label201, 0, 2)
        Me.tlpCal2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCal2.Location = New System.Drawing.Point(2, 467)
        Me.tlpCal2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tlpCal2.Name = "tlpCal2"
        Me.tlpCal2.RowCount = 9
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal2.Size = New System.Drawing.Size(236, 137)
        Me.tlpCal2.TabIndex = 67
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label151.Location = New System.Drawing.Point(198, 117)
        Me.Label151.Margin = New System.Windows.Forms.Padding(0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(38, 20)
        Me.Label151.TabIndex = 49
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label152.Location = New System.Drawing.Point(165, 117)
        Me.Label152.Margin = New System.Windows.Forms.Padding(0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(33, 20)
        Me.Label152.TabIndex = 48
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label153.Location = New System.Drawing.Point(132, 117)
        Me.Label153.Margin = New System.Windows.Forms.Padding(0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(33, 20)
        Me.Label153.TabIndex = 47
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label154.Location = New System.Drawing.Point(99, 117)
        Me.Label154.Margin = New System.Windows.Forms.Padding(0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(33, 20)
        Me.Label154.TabIndex = 46
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label155.Location = New System.Drawing.Point(66, 117)
        Me.Label155.Margin = New System.Windows.Forms.Padding(0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(33, 20)
        Me.Label155.TabIndex = 45
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label156.Location = New System.Drawing.Point(33, 117)
        Me.Label156.Margin = New System.Windows.Forms.Padding(0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(33, 20)
        Me.Label156.TabIndex = 44
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label157.Location = New System.Drawing.Point(0, 117)
        Me.Label157.Margin = New System.Windows.Forms.Padding(0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(33, 20)
        Me.Label157.TabIndex = 43
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label158.Location = New System.Drawing.Point(198, 102)
        Me.Label158.Margin = New System.Windows.Forms.Padding(0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(38, 15)
        Me.Label158.TabIndex = 42
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label159.Location = New System.Drawing.Point(165, 102)
        Me.Label159.Margin = New System.Windows.Forms.Padding(0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(33, 15)
        Me.Label159.TabIndex = 41
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label160.Location = New System.Drawing.Point(132, 102)
        Me.Label160.Margin = New System.Windows.Forms.Padding(0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(33, 15)
        Me.Label160.TabIndex = 40
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label161.Location = New System.Drawing.Point(99, 102)
        Me.Label161.Margin = New System.Windows.Forms.Padding(0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(33, 15)
        Me.Label161.TabIndex = 39
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label162.Location = New System.Drawing.Point(66, 102)
        Me.Label162.Margin = New System.Windows.Forms.Padding(0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(33, 15)
        Me.Label162.TabIndex = 38
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label163.Location = New System.Drawing.Point(33, 102)
        Me.Label163.Margin = New System.Windows.Forms.Padding(0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(33, 15)
        Me.Label163.TabIndex = 37
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label164.Location = New System.Drawing.Point(0, 102)
        Me.Label164.Margin = New System.Windows.Forms.Padding(0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(33, 15)
        Me.Label164.TabIndex = 36
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label165.Location = New System.Drawing.Point(198, 87)
        Me.Label165.Margin = New System.Windows.Forms.Padding(0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(38, 15)
        Me.Label165.TabIndex = 35
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label166.Location = New System.Drawing.Point(165, 87)
        Me.Label166.Margin = New System.Windows.Forms.Padding(0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(33, 15)
        Me.Label166.TabIndex = 34
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label167.Location = New System.Drawing.Point(132, 87)
        Me.Label167.Margin = New System.Windows.Forms.Padding(0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(33, 15)
        Me.Label167.TabIndex = 33
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label168.Location = New System.Drawing.Point(99, 87)
        Me.Label168.Margin = New System.Windows.Forms.Padding(0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(33, 15)
        Me.Label168.TabIndex = 32
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label169.Location = New System.Drawing.Point(66, 87)
        Me.Label169.Margin = New System.Windows.Forms.Padding(0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(33, 15)
        Me.Label169.TabIndex = 31
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label170.Location = New System.Drawing.Point(33, 87)
        Me.Label170.Margin = New System.Windows.Forms.Padding(0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(33, 15)
        Me.Label170.TabIndex = 30
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label171.Location = New System.Drawing.Point(0, 87)
        Me.Label171.Margin = New System.Windows.Forms.Padding(0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(33, 15)
        Me.Label171.TabIndex = 29
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label172.Location = New System.Drawing.Point(198, 72)
        Me.Label172.Margin = New System.Windows.Forms.Padding(0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(38, 15)
        Me.Label172.TabIndex = 28
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label173.Location = New System.Drawing.Point(165, 72)
        Me.Label173.Margin = New System.Windows.Forms.Padding(0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(33, 15)
        Me.Label173.TabIndex = 27
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label174.Location = New System.Drawing.Point(132, 72)
        Me.Label174.Margin = New System.Windows.Forms.Padding(0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(33, 15)
        Me.Label174.TabIndex = 26
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label175.Location = New System.Drawing.Point(99, 72)
        Me.Label175.Margin = New System.Windows.Forms.Padding(0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(33, 15)
        Me.Label175.TabIndex = 25
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label176.Location = New System.Drawing.Point(66, 72)
        Me.Label176.Margin = New System.Windows.Forms.Padding(0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(33, 15)
        Me.Label176.TabIndex = 24
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label177.Location = New System.Drawing.Point(33, 72)
        Me.Label177.Margin = New System.Windows.Forms.Padding(0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(33, 15)
        Me.Label177.TabIndex = 23
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label178.Location = New System.Drawing.Point(0, 72)
        Me.Label178.Margin = New System.Windows.Forms.Padding(0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(33, 15)
        Me.Label178.TabIndex = 22
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label179.Location = New System.Drawing.Point(198, 57)
        Me.Label179.Margin = New System.Windows.Forms.Padding(0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(38, 15)
        Me.Label179.TabIndex = 21
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label180.Location = New System.Drawing.Point(165, 57)
        Me.Label180.Margin = New System.Windows.Forms.Padding(0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(33, 15)
        Me.Label180.TabIndex = 20
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label181.Location = New System.Drawing.Point(132, 57)
        Me.Label181.Margin = New System.Windows.Forms.Padding(0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(33, 15)
        Me.Label181.TabIndex = 19
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label182.Location = New System.Drawing.Point(99, 57)
        Me.Label182.Margin = New System.Windows.Forms.Padding(0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(33, 15)
        Me.Label182.TabIndex = 18
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label183.Location = New System.Drawing.Point(66, 57)
        Me.Label183.Margin = New System.Windows.Forms.Padding(0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(33, 15)
        Me.Label183.TabIndex = 17
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label184.Location = New System.Drawing.Point(33, 57)
        Me.Label184.Margin = New System.Windows.Forms.Padding(0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(33, 15)
        Me.Label184.TabIndex = 16
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label185.Location = New System.Drawing.Point(0, 57)
        Me.Label185.Margin = New System.Windows.Forms.Padding(0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(33, 15)
        Me.Label185.TabIndex = 15
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label186.Location = New System.Drawing.Point(198, 42)
        Me.Label186.Margin = New System.Windows.Forms.Padding(0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(38, 15)
        Me.Label186.TabIndex = 14
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label187.Location = New System.Drawing.Point(165, 42)
        Me.Label187.Margin = New System.Windows.Forms.Padding(0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(33, 15)
        Me.Label187.TabIndex = 13
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label188.Location = New System.Drawing.Point(132, 42)
        Me.Label188.Margin = New System.Windows.Forms.Padding(0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(33, 15)
        Me.Label188.TabIndex = 12
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label189.Location = New System.Drawing.Point(99, 42)
        Me.Label189.Margin = New System.Windows.Forms.Padding(0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(33, 15)
        Me.Label189.TabIndex = 11
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label190.Location = New System.Drawing.Point(66, 42)
        Me.Label190.Margin = New System.Windows.Forms.Padding(0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(33, 15)
        Me.Label190.TabIndex = 10
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label191.Location = New System.Drawing.Point(33, 42)
        Me.Label191.Margin = New System.Windows.Forms.Padding(0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(33, 15)
        Me.Label191.TabIndex = 9
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label192.Location = New System.Drawing.Point(0, 42)
        Me.Label192.Margin = New System.Windows.Forms.Padding(0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(33, 15)
        Me.Label192.TabIndex = 8
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label193.ForeColor = System.Drawing.Color.Blue
        Me.Label193.Location = New System.Drawing.Point(198, 24)
        Me.Label193.Margin = New System.Windows.Forms.Padding(0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(38, 15)
        Me.Label193.TabIndex = 7
        Me.Label193.Text = "Sat"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label194.ForeColor = System.Drawing.Color.Blue
        Me.Label194.Location = New System.Drawing.Point(165, 24)
        Me.Label194.Margin = New System.Windows.Forms.Padding(0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(33, 15)
        Me.Label194.TabIndex = 6
        Me.Label194.Text = "Fri"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label195.ForeColor = System.Drawing.Color.Blue
        Me.Label195.Location = New System.Drawing.Point(132, 24)
        Me.Label195.Margin = New System.Windows.Forms.Padding(0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(33, 15)
        Me.Label195.TabIndex = 5
        Me.Label195.Text = "Thu"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label196.ForeColor = System.Drawing.Color.Blue
        Me.Label196.Location = New System.Drawing.Point(99, 24)
        Me.Label196.Margin = New System.Windows.Forms.Padding(0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(33, 15)
        Me.Label196.TabIndex = 4
        Me.Label196.Text = "Wed"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label197.ForeColor = System.Drawing.Color.Blue
        Me.Label197.Location = New System.Drawing.Point(66, 24)
        Me.Label197.Margin = New System.Windows.Forms.Padding(0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(33, 15)
        Me.Label197.TabIndex = 3
        Me.Label197.Text = "Tue"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label198.ForeColor = System.Drawing.Color.Blue
        Me.Label198.Location = New System.Drawing.Point(33, 24)
        Me.Label198.Margin = New System.Windows.Forms.Padding(0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(33, 15)
        Me.Label198.TabIndex = 2
        Me.Label198.Text = "Mon"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label199.ForeColor = System.Drawing.Color.Blue
        Me.Label199.Location = New System.Drawing.Point(0, 24)
        Me.Label199.Margin = New System.Windows.Forms.Padding(0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(33, 15)
        Me.Label199.TabIndex = 1
        Me.Label199.Text = "Sun"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth2
        '
        Me.lblMonth2.AutoSize = True
        Me.lblMonth2.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tlpCal2.SetColumnSpan(Me.lblMonth2, 7)
        Me.lblMonth2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMonth2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth2.Location = New System.Drawing.Point(2, 2)
        Me.lblMonth2.Margin = New System.Windows.Forms.Padding(2)
        Me.lblMonth2.Name = "lblMonth2"
        Me.lblMonth2.Size = New System.Drawing.Size(232, 20)
        Me.lblMonth2.TabIndex = 1
        Me.lblMonth2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.BackColor = System.Drawing.Color.Black
        Me.tlpCal2.SetColumnSpan(Me.Label201, 7)
        Me.Label201.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label201.Location = New System.Drawing.Point(0, 39)
        Me.Label201.Margin = New System.Windows.Forms.Padding(0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(236, 3)
        Me.Label201.TabIndex = 50
        Me.Label201.Text = "Label201"
        '
        'tlpCal1
        '
        Me.tlpCal1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tlpCal1.ColumnCount = 7
        Me.tlpTarget.SetColumnSpan(Me.tlpCal1, 5)
        Me.tlpCal1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpCal1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.Controls.Add(Me.Label202, 6, 8)
        Me.tlpCal1.Controls.Add(Me.Label203, 5, 8)
        Me.tlpCal1.Controls.Add(Me.Label204, 4, 8)
        Me.tlpCal1.Controls.Add(Me.Label205, 3, 8)
        Me.tlpCal1.Controls.Add(Me.Label206, 2, 8)
        Me.tlpCal1.Controls.Add(Me.Label207, 1, 8)
        Me.tlpCal1.Controls.Add(Me.Label208, 0, 8)
        Me.tlpCal1.Controls.Add(Me.Label209, 6, 7)
        Me.tlpCal1.Controls.Add(Me.Label210, 5, 7)
        Me.tlpCal1.Controls.Add(Me.Label211, 4, 7)
        Me.tlpCal1.Controls.Add(Me.Label212, 3, 7)
        Me.tlpCal1.Controls.Add(Me.Label213, 2, 7)
        Me.tlpCal1.Controls.Add(Me.Label214, 1, 7)
        Me.tlpCal1.Controls.Add(Me.Label215, 0, 7)
        Me.tlpCal1.Controls.Add(Me.Label216, 6, 6)
        Me.tlpCal1.Controls.Add(Me.Label217, 5, 6)
        Me.tlpCal1.Controls.Add(Me.Label218, 4, 6)
        Me.tlpCal1.Controls.Add(Me.Label219, 3, 6)
        Me.tlpCal1.Controls.Add(Me.Label220, 2, 6)
        Me.tlpCal1.Controls.Add(Me.Label221, 1, 6)
        Me.tlpCal1.Controls.Add(Me.Label222, 0, 6)
        Me.tlpCal1.Controls.Add(Me.Label223, 6, 5)
        Me.tlpCal1.Controls.Add(Me.Label224, 5, 5)
        Me.tlpCal1.Controls.Add(Me.Label225, 4, 5)
        Me.tlpCal1.Controls.Add(Me.Label226, 3, 5)
        Me.tlpCal1.Controls.Add(Me.Label227, 2, 5)
        Me.tlpCal1.Controls.Add(Me.Label228, 1, 5)
        Me.tlpCal1.Controls.Add(Me.Label229, 0, 5)
        Me.tlpCal1.Controls.Add(Me.Label230, 6, 4)
        Me.tlpCal1.Controls.Add(Me.Label231, 5, 4)
        Me.tlpCal1.Controls.Add(Me.Label232, 4, 4)
        Me.tlpCal1.Controls.Add(Me.Label233, 3, 4)
        Me.tlpCal1.Controls.Add(Me.Label234, 2, 4)
        Me.tlpCal1.Controls.Add(Me.Label235, 1, 4)
        Me.tlpCal1.Controls.Add(Me.Label236, 0, 4)
        Me.tlpCal1.Controls.Add(Me.Label237, 6, 3)
        Me.tlpCal1.Controls.Add(Me.Label238, 5, 3)
        Me.tlpCal1.Controls.Add(Me.Label239, 4, 3)
        Me.tlpCal1.Controls.Add(Me.Label240, 3, 3)
        Me.tlpCal1.Controls.Add(Me.Label241, 2, 3)
        Me.tlpCal1.Controls.Add(Me.Label242, 1, 3)
        Me.tlpCal1.Controls.Add(Me.Label243, 0, 3)
        Me.tlpCal1.Controls.Add(Me.Label244, 6, 1)
        Me.tlpCal1.Controls.Add(Me.Label245, 5, 1)
        Me.tlpCal1.Controls.Add(Me.Label246, 4, 1)
        Me.tlpCal1.Controls.Add(Me.Label247, 3, 1)
        Me.tlpCal1.Controls.Add(Me.Label248, 2, 1)
        Me.tlpCal1.Controls.Add(Me.Label249, 1, 1)
        Me.tlpCal1.Controls.Add(Me.Label250, 0, 1)
        Me.tlpCal1.Controls.Add(Me.lblMonth1, 0, 0)
        Me.tlpCal1.Controls.Add(Me.Label252, 0, 2)
        Me.tlpCal1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCal1.Location = New System.Drawing.Point(2, 324)
        Me.tlpCal1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tlpCal1.Name = "tlpCal1"
        Me.tlpCal1.RowCount = 9
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 3.0!))
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpCal1.Size = New System.Drawing.Size(236, 137)
        Me.tlpCal1.TabIndex = 66
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label202.Location = New System.Drawing.Point(198, 117)
        Me.Label202.Margin = New System.Windows.Forms.Padding(0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(38, 20)
        Me.Label202.TabIndex = 49
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label203.Location = New System.Drawing.Point(165, 117)
        Me.Label203.Margin = New System.Windows.Forms.Padding(0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(33, 20)
        Me.Label203.TabIndex = 48
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label204.Location = New System.Drawing.Point(132, 117)
        Me.Label204.Margin = New System.Windows.Forms.Padding(0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(33, 20)
        Me.Label204.TabIndex = 47
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label205.Location = New System.Drawing.Point(99, 117)
        Me.Label205.Margin = New System.Windows.Forms.Padding(0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(33, 20)
        Me.Label205.TabIndex = 46
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label206.Location = New System.Drawing.Point(66, 117)
        Me.Label206.Margin = New System.Windows.Forms.Padding(0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(33, 20)
        Me.Label206.TabIndex = 45
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label207.Location = New System.Drawing.Point(33, 117)
        Me.Label207.Margin = New System.Windows.Forms.Padding(0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(33, 20)
        Me.Label207.TabIndex = 44
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label208.Location = New System.Drawing.Point(0, 117)
        Me.Label208.Margin = New System.Windows.Forms.Padding(0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(33, 20)
        Me.Label208.TabIndex = 43
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label209.Location = New System.Drawing.Point(198, 102)
        Me.Label209.Margin = New System.Windows.Forms.Padding(0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(38, 15)
        Me.Label209.TabIndex = 42
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label210.Location = New System.Drawing.Point(165, 102)
        Me.Label210.Margin = New System.Windows.Forms.Padding(0)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(33, 15)
        Me.Label210.TabIndex = 41
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label211.Location = New System.Drawing.Point(132, 102)
        Me.Label211.Margin = New System.Windows.Forms.Padding(0)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(33, 15)
        Me.Label211.TabIndex = 40
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label212.Location = New System.Drawing.Point(99, 102)
        Me.Label212.Margin = New System.Windows.Forms.Padding(0)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(33, 15)
        Me.Label212.TabIndex = 39
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label213.Location = New System.Drawing.Point(66, 102)
        Me.Label213.Margin = New System.Windows.Forms.Padding(0)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(33, 15)
        Me.Label213.TabIndex = 38
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label214.Location = New System.Drawing.Point(33, 102)
        Me.Label214.Margin = New System.Windows.Forms.Padding(0)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(33, 15)
        Me.Label214.TabIndex = 37
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label215.Location = New System.Drawing.Point(0, 102)
        Me.Label215.Margin = New System.Windows.Forms.Padding(0)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(33, 15)
        Me.Label215.TabIndex = 36
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label216.Location = New System.Drawing.Point(198, 87)
        Me.Label216.Margin = New System.Windows.Forms.Padding(0)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(38, 15)
        Me.Label216.TabIndex = 35
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label217.Location = New System.Drawing.Point(165, 87)
        Me.Label217.Margin = New System.Windows.Forms.Padding(0)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(33, 15)
        Me.Label217.TabIndex = 34
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label218.Location = New System.Drawing.Point(132, 87)
        Me.Label218.Margin = New System.Windows.Forms.Padding(0)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(33, 15)
        Me.Label218.TabIndex = 33
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label219.Location = New System.Drawing.Point(99, 87)
        Me.Label219.Margin = New System.Windows.Forms.Padding(0)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(33, 15)
        Me.Label219.TabIndex = 32
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label220.Location = New System.Drawing.Point(66, 87)
        Me.Label220.Margin = New System.Windows.Forms.Padding(0)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(33, 15)
        Me.Label220.TabIndex = 31
        Me.Label220.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label221.Location = New System.Drawing.Point(33, 87)
        Me.Label221.Margin = New System.Windows.Forms.Padding(0)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(33, 15)
        Me.Label221.TabIndex = 30
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label222.Location = New System.Drawing.Point(0, 87)
        Me.Label222.Margin = New System.Windows.Forms.Padding(0)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(33, 15)
        Me.Label222.TabIndex = 29
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label223.Location = New System.Drawing.Point(198, 72)
        Me.Label223.Margin = New System.Windows.Forms.Padding(0)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(38, 15)
        Me.Label223.TabIndex = 28
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label224.Location = New System.Drawing.Point(165, 72)
        Me.Label224.Margin = New System.Windows.Forms.Padding(0)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(33, 15)
        Me.Label224.TabIndex = 27
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label225.Location = New System.Drawing.Point(132, 72)
        Me.Label225.Margin = New System.Windows.Forms.Padding(0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(33, 15)
        Me.Label225.TabIndex = 26
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label226.Location = New System.Drawing.Point(99, 72)
        Me.Label226.Margin = New System.Windows.Forms.Padding(0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(33, 15)
        Me.Label226.TabIndex = 25
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label227.Location = New System.Drawing.Point(66, 72)
        Me.Label227.Margin = New System.Windows.Forms.Padding(0)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(33, 15)
        Me.Label227.TabIndex = 24
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label228.Location = New System.Drawing.Point(33, 72)
        Me.Label228.Margin = New System.Windows.Forms.Padding(0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(33, 15)
        Me.Label228.TabIndex = 23
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label229.Location = New System.Drawing.Point(0, 72)
        Me.Label229.Margin = New System.Windows.Forms.Padding(0)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(33, 15)
        Me.Label229.TabIndex = 22
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label230.Location = New System.Drawing.Point(198, 57)
        Me.Label230.Margin = New System.Windows.Forms.Padding(0)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(38, 15)
        Me.Label230.TabIndex = 21
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label231.Location = New System.Drawing.Point(165, 57)
        Me.Label231.Margin = New System.Windows.Forms.Padding(0)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(33, 15)
        Me.Label231.TabIndex = 20
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label232.Location = New System.Drawing.Point(132, 57)
        Me.Label232.Margin = New System.Windows.Forms.Padding(0)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(33, 15)
        Me.Label232.TabIndex = 19
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label233.Location = New System.Drawing.Point(99, 57)
        Me.Label233.Margin = New System.Windows.Forms.Padding(0)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(33, 15)
        Me.Label233.TabIndex = 18
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label234.Location = New System.Drawing.Point(66, 57)
        Me.Label234.Margin = New System.Windows.Forms.Padding(0)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(33, 15)
        Me.Label234.TabIndex = 17
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label235.Location = New System.Drawing.Point(33, 57)
        Me.Label235.Margin = New System.Windows.Forms.Padding(0)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(33, 15)
        Me.Label235.TabIndex = 16
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label236.Location = New System.Drawing.Point(0, 57)
        Me.Label236.Margin = New System.Windows.Forms.Padding(0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(33, 15)
        Me.Label236.TabIndex = 15
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label237.Location = New System.Drawing.Point(198, 42)
        Me.Label237.Margin = New System.Windows.Forms.Padding(0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(38, 15)
        Me.Label237.TabIndex = 14
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label238.Location = New System.Drawing.Point(165, 42)
        Me.Label238.Margin = New System.Windows.Forms.Padding(0)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(33, 15)
        Me.Label238.TabIndex = 13
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label239.Location = New System.Drawing.Point(132, 42)
        Me.Label239.Margin = New System.Windows.Forms.Padding(0)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(33, 15)
        Me.Label239.TabIndex = 12
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label240.Location = New System.Drawing.Point(99, 42)
        Me.Label240.Margin = New System.Windows.Forms.Padding(0)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(33, 15)
        Me.Label240.TabIndex = 11
        Me.Label240.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label241.Location = New System.Drawing.Point(66, 42)
        Me.Label241.Margin = New System.Windows.Forms.Padding(0)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(33, 15)
        Me.Label241.TabIndex = 10
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label242.Location = New System.Drawing.Point(33, 42)
        Me.Label242.Margin = New System.Windows.Forms.Padding(0)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(33, 15)
        Me.Label242.TabIndex = 9
        Me.Label242.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label243.Location = New System.Drawing.Point(0, 42)
        Me.Label243.Margin = New System.Windows.Forms.Padding(0)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(33, 15)
        Me.Label243.TabIndex = 8
        Me.Label243.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label244.ForeColor = System.Drawing.Color.Blue
        Me.Label244.Location = New System.Drawing.Point(198, 24)
        Me.Label244.Margin = New System.Windows.Forms.Padding(0)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(38, 15)
        Me.Label244.TabIndex = 7
        Me.Label244.Text = "Sat"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label245.ForeColor = System.Drawing.Color.Blue
        Me.Label245.Location = New System.Drawing.Point(165, 24)
        Me.Label245.Margin = New System.Windows.Forms.Padding(0)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(33, 15)
        Me.Label245.TabIndex = 6
        Me.Label245.Text = "Fri"
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label246.ForeColor = System.Drawing.Color.Blue
        Me.Label246.Location = New System.Drawing.Point(132, 24)
        Me.Label246.Margin = New System.Windows.Forms.Padding(0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(33, 15)
        Me.Label246.TabIndex = 5
        Me.Label246.Text = "Thu"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label247.ForeColor = System.Drawing.Color.Blue
        Me.Label247.Location = New System.Drawing.Point(99, 24)
        Me.Label247.Margin = New System.Windows.Forms.Padding(0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(33, 15)
        Me.Label247.TabIndex = 4
        Me.Label247.Text = "Wed"
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label248.ForeColor = System.Drawing.Color.Blue
        Me.Label248.Location = New System.Drawing.Point(66, 24)
        Me.Label248.Margin = New System.Windows.Forms.Padding(0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(33, 15)
        Me.Label248.TabIndex = 3
        Me.Label248.Text = "Tue"
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label249.ForeColor = System.Drawing.Color.Blue
        Me.Label249.Location = New System.Drawing.Point(33, 24)
        Me.Label249.Margin = New System.Windows.Forms.Padding(0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(33, 15)
        Me.Label249.TabIndex = 2
        Me.Label249.Text = "Mon"
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label250.ForeColor = System.Drawing.Color.Blue
        Me.Label250.Location = New System.Drawing.Point(0, 24)
        Me.Label250.Margin = New System.Windows.Forms.Padding(0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(33, 15)
        Me.Label250.TabIndex = 1
        Me.Label250.Text = "Sun"
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth1
        '
        Me.lblMonth1.AutoSize = True
        Me.lblMonth1.BackColor = System.Drawing.Color.CornflowerBlue
        Me.tlpCal1.SetColumnSpan(Me.lblMonth1, 7)
        Me.lblMonth1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMonth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth1.Location = New System.Drawing.Point(2, 2)
        Me.lblMonth1.Margin = New System.Windows.Forms.Padding(2)
        Me.lblMonth1.Name = "lblMonth1"
        Me.lblMonth1.Size = New System.Drawing.Size(232, 20)
        Me.lblMonth1.TabIndex = 1
        Me.lblMonth1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.BackColor = System.Drawing.Color.Black
        Me.tlpCal1.SetColumnSpan(Me.Label252, 7)
        Me.Label252.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label252.Location = New System.Drawing.Point(0, 39)
        Me.Label252.Margin = New System.Windows.Forms.Padding(0)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(236, 3)
        Me.Label252.TabIndex = 50
        Me.Label252.Text = "Label252"
        '
        'nudHPD
        '
        Me.nudHPD.DecimalPlaces = 1
        Me.nudHPD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudHPD.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudHPD.Location = New System.Drawing.Point(91, 3)
        Me.nudHPD.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.nudHPD.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudHPD.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudHPD.Name = "nudHPD"
        Me.nudHPD.Size = New System.Drawing.Size(74, 20)
        Me.nudHPD.TabIndex = 92
        Me.nudHPD.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.Location = New System.Drawing.Point(76, 268)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStartDate.MinimumSize = New System.Drawing.Size(222, 0)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(222, 20)
        Me.lblStartDate.TabIndex = 25
        Me.lblStartDate.Text = "Start Date"
        Me.lblStartDate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.DimGray
        Me.btnPrint.ForeColor = System.Drawing.Color.White
        Me.btnPrint.Location = New System.Drawing.Point(106, 674)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(56, 36)
        Me.btnPrint.TabIndex = 27
        Me.btnPrint.Text = "View, Email or Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        Me.btnPrint.Visible = False
        '
        'btnNote
        '
        Me.btnNote.BackColor = System.Drawing.Color.DimGray
        Me.btnNote.ForeColor = System.Drawing.Color.White
        Me.btnNote.Location = New System.Drawing.Point(26, 673)
        Me.btnNote.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnNote.Name = "btnNote"
        Me.btnNote.Size = New System.Drawing.Size(74, 36)
        Me.btnNote.TabIndex = 33
        Me.btnNote.Text = "Build Note"
        Me.btnNote.UseVisualStyleBackColor = False
        Me.btnNote.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(6, 9)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitle.MinimumSize = New System.Drawing.Size(350, 45)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(350, 45)
        Me.lblTitle.TabIndex = 34
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProfile
        '
        Me.lblProfile.AutoSize = True
        Me.lblProfile.Location = New System.Drawing.Point(52, 80)
        Me.lblProfile.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(131, 13)
        Me.lblProfile.TabIndex = 36
        Me.lblProfile.Text = "Insurance company profile"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(374, 9)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.MinimumSize = New System.Drawing.Size(230, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(230, 20)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "Target Date"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(198, 67)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(47, 26)
        Me.Label45.TabIndex = 70
        Me.Label45.Text = "Estimate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hours"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEstHours
        '
        Me.lblEstHours.AutoSize = True
        Me.lblEstHours.BackColor = System.Drawing.Color.White
        Me.lblEstHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstHours.ForeColor = System.Drawing.Color.Blue
        Me.lblEstHours.Location = New System.Drawing.Point(198, 95)
        Me.lblEstHours.Margin = New System.Windows.Forms.Padding(2)
        Me.lblEstHours.MinimumSize = New System.Drawing.Size(46, 20)
        Me.lblEstHours.Name = "lblEstHours"
        Me.lblEstHours.Size = New System.Drawing.Size(46, 20)
        Me.lblEstHours.TabIndex = 75
        Me.lblEstHours.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbxEstLines
        '
        Me.tbxEstLines.Location = New System.Drawing.Point(886, 213)
        Me.tbxEstLines.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbxEstLines.Name = "tbxEstLines"
        Me.tbxEstLines.Size = New System.Drawing.Size(156, 20)
        Me.tbxEstLines.TabIndex = 91
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(886, 197)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(155, 13)
        Me.Label54.TabIndex = 88
        Me.Label54.Text = "This authorization covers lines: "
        '
        'tbxWriter
        '
        Me.tbxWriter.Location = New System.Drawing.Point(754, 213)
        Me.tbxWriter.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbxWriter.Name = "tbxWriter"
        Me.tbxWriter.Size = New System.Drawing.Size(122, 20)
        Me.tbxWriter.TabIndex = 87
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.cbxUsed, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cbxAM, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chkCOD, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cbxRecon, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkBett, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkDed, 0, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(2, 16)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(234, 130)
        Me.TableLayoutPanel2.TabIndex = 86
        '
        'cbxUsed
        '
        Me.cbxUsed.AutoSize = True
        Me.cbxUsed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxUsed.Location = New System.Drawing.Point(2, 2)
        Me.cbxUsed.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxUsed.Name = "cbxUsed"
        Me.cbxUsed.Size = New System.Drawing.Size(230, 17)
        Me.cbxUsed.TabIndex = 0
        Me.cbxUsed.Text = "Customer aware of used parts"
        Me.cbxUsed.UseVisualStyleBackColor = True
        '
        'cbxAM
        '
        Me.cbxAM.AutoSize = True
        Me.cbxAM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxAM.Location = New System.Drawing.Point(2, 23)
        Me.cbxAM.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxAM.Name = "cbxAM"
        Me.cbxAM.Size = New System.Drawing.Size(230, 17)
        Me.cbxAM.TabIndex = 1
        Me.cbxAM.Text = "Customer aware of A/M parts"
        Me.cbxAM.UseVisualStyleBackColor = True
        '
        'chkCOD
        '
        Me.chkCOD.AutoSize = True
        Me.chkCOD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCOD.Location = New System.Drawing.Point(2, 65)
        Me.chkCOD.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCOD.Name = "chkCOD"
        Me.chkCOD.Size = New System.Drawing.Size(230, 17)
        Me.chkCOD.TabIndex = 20
        Me.chkCOD.Text = "Customer reminded of COD/Payment policy"
        Me.chkCOD.UseVisualStyleBackColor = True
        '
        'cbxRecon
        '
        Me.cbxRecon.AutoSize = True
        Me.cbxRecon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxRecon.Location = New System.Drawing.Point(2, 44)
        Me.cbxRecon.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxRecon.Name = "cbxRecon"
        Me.cbxRecon.Size = New System.Drawing.Size(230, 17)
        Me.cbxRecon.TabIndex = 2
        Me.cbxRecon.Text = "Customer aware of reconditioned parts"
        Me.cbxRecon.UseVisualStyleBackColor = True
        '
        'chkBett
        '
        Me.chkBett.AutoSize = True
        Me.chkBett.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBett.Location = New System.Drawing.Point(2, 107)
        Me.chkBett.Margin = New System.Windows.Forms.Padding(2)
        Me.chkBett.Name = "chkBett"
        Me.chkBett.Size = New System.Drawing.Size(230, 21)
        Me.chkBett.TabIndex = 16
        Me.chkBett.Text = "Customer reminded of betterment"
        Me.chkBett.UseVisualStyleBackColor = True
        '
        'chkDed
        '
        Me.chkDed.AutoSize = True
        Me.chkDed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDed.Location = New System.Drawing.Point(2, 86)
        Me.chkDed.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDed.Name = "chkDed"
        Me.chkDed.Size = New System.Drawing.Size(230, 17)
        Me.chkDed.TabIndex = 3
        Me.chkDed.Text = "Customer reminded of deductible"
        Me.chkDed.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(794, 197)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(35, 13)
        Me.Label55.TabIndex = 85
        Me.Label55.Text = "Writer"
        '
        'tbxBett
        '
        Me.tbxBett.Location = New System.Drawing.Point(638, 213)
        Me.tbxBett.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbxBett.Name = "tbxBett"
        Me.tbxBett.Size = New System.Drawing.Size(107, 20)
        Me.tbxBett.TabIndex = 84
        Me.tbxBett.Visible = False
        '
        'tbxNote
        '
        Me.tbxNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxNote.Location = New System.Drawing.Point(2, 3)
        Me.tbxNote.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbxNote.Multiline = True
        Me.tbxNote.Name = "tbxNote"
        Me.tbxNote.Size = New System.Drawing.Size(466, 197)
        Me.tbxNote.TabIndex = 83
        '
        'calContact
        '
        Me.calContact.Location = New System.Drawing.Point(888, 270)
        Me.calContact.Margin = New System.Windows.Forms.Padding(10, 9, 10, 9)
        Me.calContact.Name = "calContact"
        Me.calContact.ShowToday = False
        Me.calContact.TabIndex = 81
        Me.calContact.Visible = False
        '
        'gbxContact
        '
        Me.gbxContact.Controls.Add(Me.tlpContactType)
        Me.gbxContact.Location = New System.Drawing.Point(882, 41)
        Me.gbxContact.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbxContact.Name = "gbxContact"
        Me.gbxContact.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbxContact.Size = New System.Drawing.Size(94, 149)
        Me.gbxContact.TabIndex = 80
        Me.gbxContact.TabStop = False
        Me.gbxContact.Text = "Contacted via:"
        '
        'tlpContactType
        '
        Me.tlpContactType.ColumnCount = 1
        Me.tlpContactType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpContactType.Controls.Add(Me.rbnPhone, 0, 1)
        Me.tlpContactType.Controls.Add(Me.rbnPerson, 0, 0)
        Me.tlpContactType.Controls.Add(Me.rbnText, 0, 3)
        Me.tlpContactType.Controls.Add(Me.rbnEmail, 0, 2)
        Me.tlpContactType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpContactType.Location = New System.Drawing.Point(2, 16)
        Me.tlpContactType.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tlpContactType.Name = "tlpContactType"
        Me.tlpContactType.RowCount = 4
        Me.tlpContactType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpContactType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpContactType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpContactType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpContactType.Size = New System.Drawing.Size(90, 130)
        Me.tlpContactType.TabIndex = 22
        '
        'rbnPhone
        '
        Me.rbnPhone.AutoSize = True
        Me.rbnPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnPhone.Location = New System.Drawing.Point(2, 35)
        Me.rbnPhone.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbnPhone.Name = "rbnPhone"
        Me.rbnPhone.Size = New System.Drawing.Size(86, 26)
        Me.rbnPhone.TabIndex = 99
        Me.rbnPhone.TabStop = True
        Me.rbnPhone.Text = "Phone"
        Me.rbnPhone.UseVisualStyleBackColor = True
        '
        'rbnPerson
        '
        Me.rbnPerson.AutoSize = True
        Me.rbnPerson.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnPerson.Location = New System.Drawing.Point(2, 3)
        Me.rbnPerson.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbnPerson.Name = "rbnPerson"
        Me.rbnPerson.Size = New System.Drawing.Size(86, 26)
        Me.rbnPerson.TabIndex = 0
        Me.rbnPerson.TabStop = True
        Me.rbnPerson.Text = "In person"
        Me.rbnPerson.UseVisualStyleBackColor = True
        '
        'rbnText
        '
        Me.rbnText.AutoSize = True
        Me.rbnText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnText.Location = New System.Drawing.Point(2, 99)
        Me.rbnText.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbnText.Name = "rbnText"
        Me.rbnText.Size = New System.Drawing.Size(86, 28)
        Me.rbnText.TabIndex = 4
        Me.rbnText.TabStop = True
        Me.rbnText.Text = "Text "
        Me.rbnText.UseVisualStyleBackColor = True
        '
        'rbnEmail
        '
        Me.rbnEmail.AutoSize = True
        Me.rbnEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnEmail.Location = New System.Drawing.Point(2, 67)
        Me.rbnEmail.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbnEmail.Name = "rbnEmail"
        Me.rbnEmail.Size = New System.Drawing.Size(86, 26)
        Me.rbnEmail.TabIndex = 3
        Me.rbnEmail.TabStop = True
        Me.rbnEmail.Text = "Email"
        Me.rbnEmail.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DimGray
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(170, 674)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(166, 34)
        Me.btnSave.TabIndex = 77
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Visible = False
        '
        'gbxDed
        '
        Me.gbxDed.Controls.Add(Me.tlpDed)
        Me.gbxDed.Location = New System.Drawing.Point(638, 268)
        Me.gbxDed.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbxDed.Name = "gbxDed"
        Me.gbxDed.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.gbxDed.Size = New System.Drawing.Size(238, 164)
        Me.gbxDed.TabIndex = 76
        Me.gbxDed.TabStop = False
        Me.gbxDed.Text = "Deductible"
        Me.gbxDed.Visible = False
        '
        'tlpDed
        '
        Me.tlpDed.ColumnCount = 2
        Me.tlpDed.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.45283!))
        Me.tlpDed.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.54717!))
        Me.tlpDed.Controls.Add(Me.TableLayoutPanel4, 1, 5)
        Me.tlpDed.Controls.Add(Me.rbnWaive, 1, 4)
        Me.tlpDed.Controls.Add(Me.rbn50, 0, 0)
        Me.tlpDed.Controls.Add(Me.rbn100, 0, 1)
        Me.tlpDed.Controls.Add(Me.rbn200, 0, 2)
        Me.tlpDed.Controls.Add(Me.rbn1500, 1, 3)
        Me.tlpDed.Controls.Add(Me.rbn250, 0, 3)
        Me.tlpDed.Controls.Add(Me.rbn1000, 1, 2)
        Me.tlpDed.Controls.Add(Me.rbn300, 0, 4)
        Me.tlpDed.Controls.Add(Me.rbn750, 1, 1)
        Me.tlpDed.Controls.Add(Me.rbn500, 1, 0)
        Me.tlpDed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpDed.Location = New System.Drawing.Point(2, 16)
        Me.tlpDed.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tlpDed.Name = "tlpDed"
        Me.tlpDed.RowCount = 6
        Me.tlpDed.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDed.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDed.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDed.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDed.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDed.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpDed.Size = New System.Drawing.Size(234, 145)
        Me.tlpDed.TabIndex = 24
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 82.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.rbnDed, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.tbxDed, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(101, 122)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(131, 21)
        Me.TableLayoutPanel4.TabIndex = 25
        '
        'rbnDed
        '
        Me.rbnDed.AutoSize = True
        Me.rbnDed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnDed.Location = New System.Drawing.Point(2, 3)
        Me.rbnDed.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbnDed.Name = "rbnDed"
        Me.rbnDed.Size = New System.Drawing.Size(19, 15)
        Me.rbnDed.TabIndex = 9
        Me.rbnDed.TabStop = True
        Me.rbnDed.UseVisualStyleBackColor = True
        '
        'tbxDed
        '
        Me.tbxDed.AcceptsReturn = True
        Me.tbxDed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxDed.ForeColor = System.Drawing.Color.Gray
        Me.tbxDed.Location = New System.Drawing.Point(25, 2)
        Me.tbxDed.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxDed.Name = "tbxDed"
        Me.tbxDed.Size = New System.Drawing.Size(104, 20)
        Me.tbxDed.TabIndex = 5
        Me.tbxDed.Text = "Other amt."
        Me.tbxDed.WordWrap = False
        '
        'rbnWaive
        '
        Me.rbnWaive.AutoSize = True
        Me.rbnWaive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnWaive.Location = New System.Drawing.Point(101, 99)
        Me.rbnWaive.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbnWaive.Name = "rbnWaive"
        Me.rbnWaive.Size = New System.Drawing.Size(131, 18)
        Me.rbnWaive.TabIndex = 10
        Me.rbnWaive.TabStop = True
        Me.rbnWaive.Text = "Waived"
        Me.rbnWaive.UseVisualStyleBackColor = True
        '
        'rbn50
        '
        Me.rbn50.AutoSize = True
        Me.rbn50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn50.Location = New System.Drawing.Point(2, 3)
        Me.rbn50.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn50.Name = "rbn50"
        Me.rbn50.Size = New System.Drawing.Size(95, 18)
        Me.rbn50.TabIndex = 0
        Me.rbn50.TabStop = True
        Me.rbn50.Text = "$50.00"
        Me.rbn50.UseVisualStyleBackColor = True
        '
        'rbn100
        '
        Me.rbn100.AutoSize = True
        Me.rbn100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn100.Location = New System.Drawing.Point(2, 27)
        Me.rbn100.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn100.Name = "rbn100"
        Me.rbn100.Size = New System.Drawing.Size(95, 18)
        Me.rbn100.TabIndex = 1
        Me.rbn100.TabStop = True
        Me.rbn100.Text = "$100.00"
        Me.rbn100.UseVisualStyleBackColor = True
        '
        'rbn200
        '
        Me.rbn200.AutoSize = True
        Me.rbn200.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn200.Location = New System.Drawing.Point(2, 51)
        Me.rbn200.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn200.Name = "rbn200"
        Me.rbn200.Size = New System.Drawing.Size(95, 18)
        Me.rbn200.TabIndex = 2
        Me.rbn200.TabStop = True
        Me.rbn200.Text = "$200.00"
        Me.rbn200.UseVisualStyleBackColor = True
        '
        'rbn1500
        '
        Me.rbn1500.AutoSize = True
        Me.rbn1500.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn1500.Location = New System.Drawing.Point(101, 75)
        Me.rbn1500.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn1500.Name = "rbn1500"
        Me.rbn1500.Size = New System.Drawing.Size(131, 18)
        Me.rbn1500.TabIndex = 8
        Me.rbn1500.TabStop = True
        Me.rbn1500.Text = "$1500.00"
        Me.rbn1500.UseVisualStyleBackColor = True
        '
        'rbn250
        '
        Me.rbn250.AutoSize = True
        Me.rbn250.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn250.Location = New System.Drawing.Point(2, 75)
        Me.rbn250.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn250.Name = "rbn250"
        Me.rbn250.Size = New System.Drawing.Size(95, 18)
        Me.rbn250.TabIndex = 3
        Me.rbn250.TabStop = True
        Me.rbn250.Text = "$250.00"
        Me.rbn250.UseVisualStyleBackColor = True
        '
        'rbn1000
        '
        Me.rbn1000.AutoSize = True
        Me.rbn1000.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn1000.Location = New System.Drawing.Point(101, 51)
        Me.rbn1000.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn1000.Name = "rbn1000"
        Me.rbn1000.Size = New System.Drawing.Size(131, 18)
        Me.rbn1000.TabIndex = 7
        Me.rbn1000.TabStop = True
        Me.rbn1000.Text = "$1000.00"
        Me.rbn1000.UseVisualStyleBackColor = True
        '
        'rbn300
        '
        Me.rbn300.AutoSize = True
        Me.rbn300.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn300.Location = New System.Drawing.Point(2, 99)
        Me.rbn300.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn300.Name = "rbn300"
        Me.rbn300.Size = New System.Drawing.Size(95, 18)
        Me.rbn300.TabIndex = 4
        Me.rbn300.TabStop = True
        Me.rbn300.Text = "$300.00"
        Me.rbn300.UseVisualStyleBackColor = True
        '
        'rbn750
        '
        Me.rbn750.AutoSize = True
        Me.rbn750.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn750.Location = New System.Drawing.Point(101, 27)
        Me.rbn750.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn750.Name = "rbn750"
        Me.rbn750.Size = New System.Drawing.Size(131, 18)
        Me.rbn750.TabIndex = 6
        Me.rbn750.TabStop = True
        Me.rbn750.Text = "$750.00"
        Me.rbn750.UseVisualStyleBackColor = True
        '
        'rbn500
        '
        Me.rbn500.AutoSize = True
        Me.rbn500.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbn500.Location = New System.Drawing.Point(101, 3)
        Me.rbn500.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbn500.Name = "rbn500"
        Me.rbn500.Size = New System.Drawing.Size(131, 18)
        Me.rbn500.TabIndex = 5
        Me.rbn500.TabStop = True
        Me.rbn500.Text = "$500.00"
        Me.rbn500.UseVisualStyleBackColor = True
        '
        'lblNoteTitle
        '
        Me.lblNoteTitle.AutoSize = True
        Me.lblNoteTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoteTitle.Location = New System.Drawing.Point(760, 9)
        Me.lblNoteTitle.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNoteTitle.MinimumSize = New System.Drawing.Size(230, 0)
        Me.lblNoteTitle.Name = "lblNoteTitle"
        Me.lblNoteTitle.Size = New System.Drawing.Size(230, 20)
        Me.lblNoteTitle.TabIndex = 93
        Me.lblNoteTitle.Text = "Build Note"
        Me.lblNoteTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEstimateAmt
        '
        Me.lblEstimateAmt.AutoSize = True
        Me.lblEstimateAmt.BackColor = System.Drawing.Color.White
        Me.lblEstimateAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimateAmt.ForeColor = System.Drawing.Color.Blue
        Me.lblEstimateAmt.Location = New System.Drawing.Point(254, 95)
        Me.lblEstimateAmt.Margin = New System.Windows.Forms.Padding(2)
        Me.lblEstimateAmt.MinimumSize = New System.Drawing.Size(86, 20)
        Me.lblEstimateAmt.Name = "lblEstimateAmt"
        Me.lblEstimateAmt.Size = New System.Drawing.Size(86, 20)
        Me.lblEstimateAmt.TabIndex = 95
        Me.lblEstimateAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(278, 67)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 26)
        Me.Label17.TabIndex = 94
        Me.Label17.Text = "Estimate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Total $"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Location = New System.Drawing.Point(638, 41)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(238, 149)
        Me.GroupBox1.TabIndex = 96
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select all that apply"
        '
        'grdEst
        '
        Me.grdEst.AllowUserToAddRows = False
        Me.grdEst.AllowUserToDeleteRows = False
        Me.grdEst.BackgroundColor = System.Drawing.Color.DarkSeaGreen
        Me.grdEst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdEst.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkSeaGreen
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdEst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEst.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.Level, Me.Hours, Me.Days, Me.Amount})
        Me.grdEst.Enabled = False
        Me.grdEst.Location = New System.Drawing.Point(29, 122)
        Me.grdEst.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grdEst.MultiSelect = False
        Me.grdEst.Name = "grdEst"
        Me.grdEst.ReadOnly = True
        Me.grdEst.RowHeadersVisible = False
        Me.grdEst.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdEst.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdEst.Size = New System.Drawing.Size(310, 138)
        Me.grdEst.TabIndex = 97
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        'Level
        '
        Me.Level.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Level.DefaultCellStyle = DataGridViewCellStyle2
        Me.Level.HeaderText = "Estimate level"
        Me.Level.Name = "Level"
        Me.Level.ReadOnly = True
        '
        'Hours
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N1"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Hours.DefaultCellStyle = DataGridViewCellStyle3
        Me.Hours.HeaderText = "Hours"
        Me.Hours.Name = "Hours"
        Me.Hours.ReadOnly = True
        Me.Hours.Width = 65
        '
        'Days
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "N1"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Days.DefaultCellStyle = DataGridViewCellStyle4
        Me.Days.HeaderText = "Days"
        Me.Days.Name = "Days"
        Me.Days.ReadOnly = True
        Me.Days.Width = 60
        '
        'Amount
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "C0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle5
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        '
        'chkContact
        '
        Me.chkContact.AutoSize = True
        Me.chkContact.Location = New System.Drawing.Point(888, 250)
        Me.chkContact.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkContact.Name = "chkContact"
        Me.chkContact.Size = New System.Drawing.Size(131, 17)
        Me.chkContact.TabIndex = 98
        Me.chkContact.Text = "Add next contact date"
        Me.chkContact.UseVisualStyleBackColor = True
        '
        'rbnSpoke
        '
        Me.rbnSpoke.AutoSize = True
        Me.rbnSpoke.Location = New System.Drawing.Point(1015, 58)
        Me.rbnSpoke.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbnSpoke.Name = "rbnSpoke"
        Me.rbnSpoke.Size = New System.Drawing.Size(68, 17)
        Me.rbnSpoke.TabIndex = 99
        Me.rbnSpoke.TabStop = True
        Me.rbnSpoke.Text = "Spoke to"
        Me.rbnSpoke.UseVisualStyleBackColor = True
        Me.rbnSpoke.Visible = False
        '
        'rbnMessage
        '
        Me.rbnMessage.AutoSize = True
        Me.rbnMessage.Location = New System.Drawing.Point(1015, 83)
        Me.rbnMessage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.rbnMessage.Name = "rbnMessage"
        Me.rbnMessage.Size = New System.Drawing.Size(88, 17)
        Me.rbnMessage.TabIndex = 100
        Me.rbnMessage.TabStop = True
        Me.rbnMessage.Text = "Left message"
        Me.rbnMessage.UseVisualStyleBackColor = True
        Me.rbnMessage.Visible = False
        '
        'tbxNameOrAddress
        '
        Me.tbxNameOrAddress.Location = New System.Drawing.Point(1015, 124)
        Me.tbxNameOrAddress.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbxNameOrAddress.Name = "tbxNameOrAddress"
        Me.tbxNameOrAddress.Size = New System.Drawing.Size(100, 20)
        Me.tbxNameOrAddress.TabIndex = 101
        Me.tbxNameOrAddress.Visible = False
        '
        'mtbPhone
        '
        Me.mtbPhone.Location = New System.Drawing.Point(1015, 171)
        Me.mtbPhone.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.mtbPhone.Mask = "(999) 000-0000"
        Me.mtbPhone.Name = "mtbPhone"
        Me.mtbPhone.Size = New System.Drawing.Size(100, 20)
        Me.mtbPhone.TabIndex = 102
        Me.mtbPhone.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.mtbPhone.Visible = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(1012, 108)
        Me.lblName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(38, 13)
        Me.lblName.TabIndex = 103
        Me.lblName.Text = "Name:"
        Me.lblName.Visible = False
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Location = New System.Drawing.Point(1012, 154)
        Me.lblPhone.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(79, 13)
        Me.lblPhone.TabIndex = 104
        Me.lblPhone.Text = "Phone number:"
        Me.lblPhone.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.Color.DimGray
        Me.btnCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.ForeColor = System.Drawing.Color.White
        Me.btnCopy.Location = New System.Drawing.Point(641, 673)
        Me.btnCopy.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(474, 34)
        Me.btnCopy.TabIndex = 107
        Me.btnCopy.Text = "Copy documentation note"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'tabNotes
        '
        Me.tabNotes.Controls.Add(Me.TabPage1)
        Me.tabNotes.Controls.Add(Me.TabPage2)
        Me.tabNotes.Location = New System.Drawing.Point(638, 438)
        Me.tabNotes.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.SelectedIndex = 0
        Me.tabNotes.Size = New System.Drawing.Size(478, 229)
        Me.tabNotes.TabIndex = 108
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.tbxNote)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage1.Size = New System.Drawing.Size(470, 203)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Documentation for file"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tbxMessage)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TabPage2.Size = New System.Drawing.Size(470, 203)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Email or Text to send"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tbxMessage
        '
        Me.tbxMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxMessage.Location = New System.Drawing.Point(2, 3)
        Me.tbxMessage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.tbxMessage.Multiline = True
        Me.tbxMessage.Name = "tbxMessage"
        Me.tbxMessage.Size = New System.Drawing.Size(466, 197)
        Me.tbxMessage.TabIndex = 109
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.Color.DimGray
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.Location = New System.Drawing.Point(370, 673)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(244, 36)
        Me.btnOK.TabIndex = 110
        Me.btnOK.Text = "Close"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'lblBett
        '
        Me.lblBett.AutoSize = True
        Me.lblBett.Location = New System.Drawing.Point(630, 197)
        Me.lblBett.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBett.Name = "lblBett"
        Me.lblBett.Size = New System.Drawing.Size(123, 13)
        Me.lblBett.TabIndex = 111
        Me.lblBett.Text = "Enter betterment amount"
        Me.lblBett.Visible = False
        '
        'cbxInsCo
        '
        Me.cbxInsCo.FormattingEnabled = True
        Me.cbxInsCo.Location = New System.Drawing.Point(26, 96)
        Me.cbxInsCo.Name = "cbxInsCo"
        Me.cbxInsCo.Size = New System.Drawing.Size(167, 21)
        Me.cbxInsCo.TabIndex = 113
        '
        'FrmTarget
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.ClientSize = New System.Drawing.Size(1135, 746)
        Me.Controls.Add(Me.cbxInsCo)
        Me.Controls.Add(Me.lblBett)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tabNotes)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.tbxNameOrAddress)
        Me.Controls.Add(Me.rbnMessage)
        Me.Controls.Add(Me.mtbPhone)
        Me.Controls.Add(Me.rbnSpoke)
        Me.Controls.Add(Me.chkContact)
        Me.Controls.Add(Me.grdEst)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblEstimateAmt)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblNoteTitle)
        Me.Controls.Add(Me.tbxEstLines)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.tbxWriter)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.tbxBett)
        Me.Controls.Add(Me.calContact)
        Me.Controls.Add(Me.gbxContact)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.gbxDed)
        Me.Controls.Add(Me.lblEstHours)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblProfile)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnNote)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.gbxDelay)
        Me.Controls.Add(Me.calStart)
        Me.Controls.Add(Me.gbxCalcCust)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.Name = "FrmTarget"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "1332, 750"
        Me.Text = "obroRaTarget Date Calulator"
        Me.gbxDelay.ResumeLayout(False)
        Me.tlpDelays.ResumeLayout(False)
        Me.tlpDelays.PerformLayout()
        CType(Me.nudNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLKQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRecon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSublet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSublet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCalcCust.ResumeLayout(False)
        Me.tlpTarget.ResumeLayout(False)
        Me.tlpTarget.PerformLayout()
        Me.tlpCal2.ResumeLayout(False)
        Me.tlpCal2.PerformLayout()
        Me.tlpCal1.ResumeLayout(False)
        Me.tlpCal1.PerformLayout()
        CType(Me.nudHPD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.gbxContact.ResumeLayout(False)
        Me.tlpContactType.ResumeLayout(False)
        Me.tlpContactType.PerformLayout()
        Me.gbxDed.ResumeLayout(False)
        Me.tlpDed.ResumeLayout(False)
        Me.tlpDed.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.grdEst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNotes.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
