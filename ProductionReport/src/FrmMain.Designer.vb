Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.grdMain = New System.Windows.Forms.DataGridView()
        Me.btnParts = New System.Windows.Forms.Button()
        Me.lblRows = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.llbSaveCol = New System.Windows.Forms.LinkLabel()
        Me.chkHideTotals = New System.Windows.Forms.CheckBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnAll = New System.Windows.Forms.Button()
        Me.btnDetail = New System.Windows.Forms.Button()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.btnAutoPrint = New System.Windows.Forms.Button()
        Me.btnWorkLoad = New System.Windows.Forms.Button()
        Me.btnMech = New System.Windows.Forms.Button()
        Me.btnSublet = New System.Windows.Forms.Button()
        Me.btnDis = New System.Windows.Forms.Button()
        Me.btnWait = New System.Windows.Forms.Button()
        Me.btnHTML = New System.Windows.Forms.Button()
        Me.BtnLoop = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.tbxSearch = New System.Windows.Forms.TextBox()
        Me.btnFacebook = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnPreProd = New System.Windows.Forms.Button()
        Me.btnProd = New System.Windows.Forms.Button()
        Me.btnUnassigned = New System.Windows.Forms.Button()
        Me.btnRefinish = New System.Windows.Forms.Button()
        Me.llbRemote = New System.Windows.Forms.LinkLabel()
        Me.tlpButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnWarranty = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnTarget = New System.Windows.Forms.Button()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.btnExpress = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chkShowDash = New System.Windows.Forms.CheckBox()
        Me.BtnUpdate = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.llbAddToList = New System.Windows.Forms.LinkLabel()
        Me.cbxLocations = New System.Windows.Forms.ComboBox()
        Me.lblLocations = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tspWriters = New System.Windows.Forms.ToolStripMenuItem()
        Me.tspTechs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tspPainters = New System.Windows.Forms.ToolStripMenuItem()
        Me.tspPhases = New System.Windows.Forms.ToolStripMenuItem()
        Me.tspIns = New System.Windows.Forms.ToolStripMenuItem()
        Me.tspSublet = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSetUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmPrinterSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmViewSalesSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmViewRefinishSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmViewInsSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmViewFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmViewAllRowData = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDriveTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendWebPageLinkViaTextToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSendTextMessageToSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendScreenShotToSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSendEmailToSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmInternetSpeedTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClassPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblAmt = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpButtons.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToDeleteRows = False
        Me.grdMain.AllowUserToResizeRows = False
        Me.grdMain.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMain.Location = New System.Drawing.Point(0, 0)
        Me.grdMain.Margin = New System.Windows.Forms.Padding(1)
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.RowHeadersWidth = 62
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdMain.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdMain.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMain.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdMain.Size = New System.Drawing.Size(1201, 385)
        Me.grdMain.TabIndex = 0
        '
        'btnParts
        '
        Me.btnParts.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnParts.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnParts.Location = New System.Drawing.Point(274, 77)
        Me.btnParts.Margin = New System.Windows.Forms.Padding(1)
        Me.btnParts.Name = "btnParts"
        Me.btnParts.Size = New System.Drawing.Size(89, 37)
        Me.btnParts.TabIndex = 100234
        Me.btnParts.Tag = "15"
        Me.btnParts.Text = " Parts"
        Me.btnParts.UseVisualStyleBackColor = False
        '
        'lblRows
        '
        Me.lblRows.AutoSize = True
        Me.lblRows.BackColor = System.Drawing.Color.Transparent
        Me.tlpButtons.SetColumnSpan(Me.lblRows, 5)
        Me.lblRows.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRows.ForeColor = System.Drawing.Color.White
        Me.lblRows.Location = New System.Drawing.Point(365, 1)
        Me.lblRows.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRows.MinimumSize = New System.Drawing.Size(1, 1)
        Me.lblRows.Name = "lblRows"
        Me.lblRows.Size = New System.Drawing.Size(431, 36)
        Me.lblRows.TabIndex = 100235
        Me.lblRows.Text = "Row count"
        Me.lblRows.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 400
        Me.ToolTip1.AutoPopDelay = 6000
        Me.ToolTip1.InitialDelay = 400
        Me.ToolTip1.ReshowDelay = 80
        '
        'llbSaveCol
        '
        Me.llbSaveCol.AutoSize = True
        Me.llbSaveCol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbSaveCol.ForeColor = System.Drawing.Color.White
        Me.llbSaveCol.LinkColor = System.Drawing.Color.White
        Me.llbSaveCol.Location = New System.Drawing.Point(798, 39)
        Me.llbSaveCol.Margin = New System.Windows.Forms.Padding(1)
        Me.llbSaveCol.Name = "llbSaveCol"
        Me.llbSaveCol.Size = New System.Drawing.Size(69, 36)
        Me.llbSaveCol.TabIndex = 100227
        Me.llbSaveCol.TabStop = True
        Me.llbSaveCol.Text = "Save Col" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Widths"
        Me.llbSaveCol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.llbSaveCol, "Save the current column widths")
        Me.llbSaveCol.Visible = False
        '
        'chkHideTotals
        '
        Me.chkHideTotals.AutoSize = True
        Me.chkHideTotals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkHideTotals.ForeColor = System.Drawing.Color.White
        Me.chkHideTotals.Location = New System.Drawing.Point(871, 79)
        Me.chkHideTotals.Name = "chkHideTotals"
        Me.chkHideTotals.Size = New System.Drawing.Size(89, 33)
        Me.chkHideTotals.TabIndex = 100241
        Me.chkHideTotals.Text = "Hide Totals"
        Me.ToolTip1.SetToolTip(Me.chkHideTotals, "Checked will eliminate Totals from sheet. ")
        Me.chkHideTotals.UseVisualStyleBackColor = True
        Me.chkHideTotals.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefresh.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(92, 39)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(89, 36)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Reload the last Excel file saved in the cloud database." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This will download the file even if i" &
        "t is the current file date." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right-click to reset file path. Try this if not refreshing from CCC.")
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'btnAll
        '
        Me.btnAll.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAll.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(1, 39)
        Me.btnAll.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(89, 36)
        Me.btnAll.TabIndex = 100248
        Me.btnAll.Tag = "0"
        Me.btnAll.Text = "View All"
        Me.ToolTip1.SetToolTip(Me.btnAll, "View all RO's that were imported from CCC")
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnDetail
        '
        Me.btnDetail.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDetail.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetail.Location = New System.Drawing.Point(456, 77)
        Me.btnDetail.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(89, 37)
        Me.btnDetail.TabIndex = 100253
        Me.btnDetail.Tag = "8"
        Me.btnDetail.Text = "Detail"
        Me.ToolTip1.SetToolTip(Me.btnDetail, resources.GetString("btnDetail.ToolTip"))
        Me.btnDetail.UseVisualStyleBackColor = False
        '
        'btnGo
        '
        Me.btnGo.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnGo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGo.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGo.Location = New System.Drawing.Point(547, 77)
        Me.btnGo.Margin = New System.Windows.Forms.Padding(1)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(89, 37)
        Me.btnGo.TabIndex = 100254
        Me.btnGo.Tag = "9"
        Me.btnGo.Text = "'Go' list"
        Me.ToolTip1.SetToolTip(Me.btnGo, resources.GetString("btnGo.ToolTip"))
        Me.btnGo.UseVisualStyleBackColor = False
        '
        'btnAutoPrint
        '
        Me.btnAutoPrint.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAutoPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAutoPrint.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoPrint.Location = New System.Drawing.Point(456, 39)
        Me.btnAutoPrint.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAutoPrint.Name = "btnAutoPrint"
        Me.btnAutoPrint.Size = New System.Drawing.Size(89, 36)
        Me.btnAutoPrint.TabIndex = 100256
        Me.btnAutoPrint.Text = "Print All"
        Me.ToolTip1.SetToolTip(Me.btnAutoPrint, "Prints all daily reports with selected quantities according" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the AutoPrint setup in Utiliti" &
        "es/Setup and Options/Workstation/AutoPrint")
        Me.btnAutoPrint.UseVisualStyleBackColor = False
        '
        'btnWorkLoad
        '
        Me.btnWorkLoad.BackColor = System.Drawing.Color.Transparent
        Me.btnWorkLoad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnWorkLoad.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btnWorkLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWorkLoad.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWorkLoad.ForeColor = System.Drawing.Color.White
        Me.btnWorkLoad.Location = New System.Drawing.Point(92, 1)
        Me.btnWorkLoad.Margin = New System.Windows.Forms.Padding(1)
        Me.btnWorkLoad.Name = "btnWorkLoad"
        Me.btnWorkLoad.Size = New System.Drawing.Size(89, 36)
        Me.btnWorkLoad.TabIndex = 100255
        Me.btnWorkLoad.Text = "Workload"
        Me.ToolTip1.SetToolTip(Me.btnWorkLoad, resources.GetString("btnWorkLoad.ToolTip"))
        Me.btnWorkLoad.UseVisualStyleBackColor = False
        '
        'btnMech
        '
        Me.btnMech.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnMech.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMech.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMech.Location = New System.Drawing.Point(274, 39)
        Me.btnMech.Margin = New System.Windows.Forms.Padding(1)
        Me.btnMech.Name = "btnMech"
        Me.btnMech.Size = New System.Drawing.Size(89, 36)
        Me.btnMech.TabIndex = 100254
        Me.btnMech.Tag = "13"
        Me.btnMech.Text = "Mech"
        Me.ToolTip1.SetToolTip(Me.btnMech, "List all RO's that are in Production and listed for mechanical ('m') in the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Job Number." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sorted by Repairs Comple" &
        "ted date")
        Me.btnMech.UseVisualStyleBackColor = False
        '
        'btnSublet
        '
        Me.btnSublet.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSublet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSublet.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSublet.Location = New System.Drawing.Point(365, 39)
        Me.btnSublet.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSublet.Name = "btnSublet"
        Me.btnSublet.Size = New System.Drawing.Size(89, 36)
        Me.btnSublet.TabIndex = 100257
        Me.btnSublet.Tag = "14"
        Me.btnSublet.Text = "Sublet"
        Me.ToolTip1.SetToolTip(Me.btnSublet, "Manage sublet items" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to run Sublet report" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right-click to" &
        " run sublet editor")
        Me.btnSublet.UseVisualStyleBackColor = False
        '
        'btnDis
        '
        Me.btnDis.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDis.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDis.Location = New System.Drawing.Point(183, 39)
        Me.btnDis.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDis.Name = "btnDis"
        Me.btnDis.Size = New System.Drawing.Size(89, 36)
        Me.btnDis.TabIndex = 100255
        Me.btnDis.Tag = "5"
        Me.btnDis.Text = "Disassembly"
        Me.ToolTip1.SetToolTip(Me.btnDis, "List all RO's that are in Production and listed for mechanical ('m') in the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Job Number." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sorted by Repairs Comple" &
        "ted date")
        Me.btnDis.UseVisualStyleBackColor = False
        '
        'btnWait
        '
        Me.btnWait.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnWait.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnWait.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWait.Location = New System.Drawing.Point(547, 39)
        Me.btnWait.Margin = New System.Windows.Forms.Padding(1)
        Me.btnWait.Name = "btnWait"
        Me.btnWait.Size = New System.Drawing.Size(89, 36)
        Me.btnWait.TabIndex = 100256
        Me.btnWait.Tag = "11"
        Me.btnWait.Text = "Waiting"
        Me.ToolTip1.SetToolTip(Me.btnWait, resources.GetString("btnWait.ToolTip"))
        Me.btnWait.UseVisualStyleBackColor = False
        '
        'btnHTML
        '
        Me.btnHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHTML.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHTML.Location = New System.Drawing.Point(798, 77)
        Me.btnHTML.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHTML.Name = "btnHTML"
        Me.btnHTML.Size = New System.Drawing.Size(69, 37)
        Me.btnHTML.TabIndex = 100263
        Me.btnHTML.Text = "Web" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Save"
        Me.ToolTip1.SetToolTip(Me.btnHTML, resources.GetString("btnHTML.ToolTip"))
        Me.btnHTML.UseVisualStyleBackColor = True
        '
        'BtnLoop
        '
        Me.BtnLoop.BackColor = System.Drawing.Color.Transparent
        Me.BtnLoop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnLoop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.BtnLoop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLoop.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLoop.ForeColor = System.Drawing.Color.White
        Me.BtnLoop.Location = New System.Drawing.Point(183, 1)
        Me.BtnLoop.Margin = New System.Windows.Forms.Padding(1)
        Me.BtnLoop.Name = "BtnLoop"
        Me.BtnLoop.Size = New System.Drawing.Size(89, 36)
        Me.BtnLoop.TabIndex = 100256
        Me.BtnLoop.Text = "Each RO"
        Me.ToolTip1.SetToolTip(Me.BtnLoop, resources.GetString("BtnLoop.ToolTip"))
        Me.BtnLoop.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImage = My.Resources.Resources.SymbolSearch
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSearch.Location = New System.Drawing.Point(116, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(31, 28)
        Me.btnSearch.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnSearch, "Enter RO number in the box to the left and this will open the RO display")
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'tbxSearch
        '
        Me.tbxSearch.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxSearch.Location = New System.Drawing.Point(5, 7)
        Me.tbxSearch.Name = "tbxSearch"
        Me.tbxSearch.Size = New System.Drawing.Size(105, 27)
        Me.tbxSearch.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.tbxSearch, "Enter an RO number to search")
        '
        'btnFacebook
        '
        Me.btnFacebook.BackgroundImage = My.Resources.Resources.facebook
        Me.btnFacebook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnFacebook.Location = New System.Drawing.Point(1, 17)
        Me.btnFacebook.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFacebook.Name = "btnFacebook"
        Me.btnFacebook.Size = New System.Drawing.Size(65, 55)
        Me.btnFacebook.TabIndex = 100261
        Me.ToolTip1.SetToolTip(Me.btnFacebook, "Right-click to view Tips and Tricks")
        Me.btnFacebook.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrint.FlatAppearance.BorderSize = 0
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(964, 39)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPrint.Name = "btnPrint"
        Me.tlpButtons.SetRowSpan(Me.btnPrint, 2)
        Me.btnPrint.Size = New System.Drawing.Size(69, 75)
        Me.btnPrint.TabIndex = 100242
        Me.ToolTip1.SetToolTip(Me.btnPrint, "Click to display print/preview options" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right-click to go direct to preview")
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnPreProd
        '
        Me.btnPreProd.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnPreProd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPreProd.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreProd.Location = New System.Drawing.Point(1, 77)
        Me.btnPreProd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPreProd.Name = "btnPreProd"
        Me.btnPreProd.Size = New System.Drawing.Size(89, 37)
        Me.btnPreProd.TabIndex = 100250
        Me.btnPreProd.Tag = "2"
        Me.btnPreProd.Text = "Pre-Prod."
        Me.btnPreProd.UseVisualStyleBackColor = False
        '
        'btnProd
        '
        Me.btnProd.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnProd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnProd.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProd.Location = New System.Drawing.Point(92, 77)
        Me.btnProd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnProd.Name = "btnProd"
        Me.btnProd.Size = New System.Drawing.Size(89, 37)
        Me.btnProd.TabIndex = 100251
        Me.btnProd.Tag = "3"
        Me.btnProd.Text = "Production"
        Me.btnProd.UseVisualStyleBackColor = False
        '
        'btnUnassigned
        '
        Me.btnUnassigned.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnUnassigned.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUnassigned.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnassigned.Location = New System.Drawing.Point(183, 77)
        Me.btnUnassigned.Margin = New System.Windows.Forms.Padding(1)
        Me.btnUnassigned.Name = "btnUnassigned"
        Me.btnUnassigned.Size = New System.Drawing.Size(89, 37)
        Me.btnUnassigned.TabIndex = 100252
        Me.btnUnassigned.Tag = "4"
        Me.btnUnassigned.Text = "Unassigned"
        Me.btnUnassigned.UseVisualStyleBackColor = False
        '
        'btnRefinish
        '
        Me.btnRefinish.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnRefinish.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefinish.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefinish.Location = New System.Drawing.Point(365, 77)
        Me.btnRefinish.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRefinish.Name = "btnRefinish"
        Me.btnRefinish.Size = New System.Drawing.Size(89, 37)
        Me.btnRefinish.TabIndex = 100251
        Me.btnRefinish.Tag = "7"
        Me.btnRefinish.Text = "Refinish"
        Me.btnRefinish.UseVisualStyleBackColor = False
        '
        'llbRemote
        '
        Me.llbRemote.AutoSize = True
        Me.llbRemote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbRemote.LinkColor = System.Drawing.Color.White
        Me.llbRemote.Location = New System.Drawing.Point(1106, 39)
        Me.llbRemote.Margin = New System.Windows.Forms.Padding(1)
        Me.llbRemote.Name = "llbRemote"
        Me.llbRemote.Size = New System.Drawing.Size(93, 36)
        Me.llbRemote.TabIndex = 100243
        Me.llbRemote.TabStop = True
        Me.llbRemote.Text = "Remote Support"
        Me.llbRemote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpButtons
        '
        Me.tlpButtons.ColumnCount = 14
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpButtons.Controls.Add(Me.BtnWarranty, 7, 2)
        Me.tlpButtons.Controls.Add(Me.BtnLoop, 2, 0)
        Me.tlpButtons.Controls.Add(Me.btnHelp, 11, 0)
        Me.tlpButtons.Controls.Add(Me.chkHideTotals, 10, 2)
        Me.tlpButtons.Controls.Add(Me.btnHTML, 9, 2)
        Me.tlpButtons.Controls.Add(Me.btnWait, 6, 1)
        Me.tlpButtons.Controls.Add(Me.btnDis, 2, 1)
        Me.tlpButtons.Controls.Add(Me.btnSublet, 4, 1)
        Me.tlpButtons.Controls.Add(Me.btnGo, 6, 2)
        Me.tlpButtons.Controls.Add(Me.btnRefinish, 4, 2)
        Me.tlpButtons.Controls.Add(Me.btnDetail, 5, 2)
        Me.tlpButtons.Controls.Add(Me.llbRemote, 13, 1)
        Me.tlpButtons.Controls.Add(Me.btnAll, 0, 1)
        Me.tlpButtons.Controls.Add(Me.btnRefresh, 1, 1)
        Me.tlpButtons.Controls.Add(Me.btnPrint, 11, 1)
        Me.tlpButtons.Controls.Add(Me.btnParts, 3, 2)
        Me.tlpButtons.Controls.Add(Me.btnPreProd, 0, 2)
        Me.tlpButtons.Controls.Add(Me.btnProd, 1, 2)
        Me.tlpButtons.Controls.Add(Me.btnUnassigned, 2, 2)
        Me.tlpButtons.Controls.Add(Me.btnAutoPrint, 5, 1)
        Me.tlpButtons.Controls.Add(Me.btnTarget, 0, 0)
        Me.tlpButtons.Controls.Add(Me.btnMech, 3, 1)
        Me.tlpButtons.Controls.Add(Me.btnAbout, 12, 0)
        Me.tlpButtons.Controls.Add(Me.btnExpress, 7, 1)
        Me.tlpButtons.Controls.Add(Me.btnClose, 13, 2)
        Me.tlpButtons.Controls.Add(Me.btnWorkLoad, 1, 0)
        Me.tlpButtons.Controls.Add(Me.pnlSearch, 9, 0)
        Me.tlpButtons.Controls.Add(Me.llbSaveCol, 9, 1)
        Me.tlpButtons.Controls.Add(Me.lblRows, 4, 0)
        Me.tlpButtons.Controls.Add(Me.Panel2, 12, 1)
        Me.tlpButtons.Controls.Add(Me.chkShowDash, 10, 1)
        Me.tlpButtons.Controls.Add(Me.BtnUpdate, 13, 0)
        Me.tlpButtons.Controls.Add(Me.TableLayoutPanel1, 8, 1)
        Me.tlpButtons.Controls.Add(Me.Button1, 3, 0)
        Me.tlpButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpButtons.Location = New System.Drawing.Point(7, 422)
        Me.tlpButtons.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 3
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpButtons.Size = New System.Drawing.Size(1200, 115)
        Me.tlpButtons.TabIndex = 100249
        '
        'BtnWarranty
        '
        Me.BtnWarranty.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnWarranty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnWarranty.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnWarranty.Location = New System.Drawing.Point(638, 77)
        Me.BtnWarranty.Margin = New System.Windows.Forms.Padding(1)
        Me.BtnWarranty.Name = "BtnWarranty"
        Me.BtnWarranty.Size = New System.Drawing.Size(58, 37)
        Me.BtnWarranty.TabIndex = 100262
        Me.BtnWarranty.Tag = "17"
        Me.BtnWarranty.Text = "Warranty"
        Me.BtnWarranty.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.Location = New System.Drawing.Point(964, 1)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(69, 36)
        Me.btnHelp.TabIndex = 100260
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnTarget
        '
        Me.btnTarget.BackColor = System.Drawing.Color.Transparent
        Me.btnTarget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTarget.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnTarget.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btnTarget.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTarget.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTarget.ForeColor = System.Drawing.Color.White
        Me.btnTarget.Location = New System.Drawing.Point(1, 1)
        Me.btnTarget.Margin = New System.Windows.Forms.Padding(1)
        Me.btnTarget.Name = "btnTarget"
        Me.btnTarget.Size = New System.Drawing.Size(89, 36)
        Me.btnTarget.TabIndex = 100258
        Me.btnTarget.Text = "Target Date Calculator"
        Me.btnTarget.UseVisualStyleBackColor = False
        '
        'btnAbout
        '
        Me.btnAbout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAbout.Location = New System.Drawing.Point(1035, 1)
        Me.btnAbout.Margin = New System.Windows.Forms.Padding(1)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(69, 36)
        Me.btnAbout.TabIndex = 100259
        Me.btnAbout.Text = "About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnExpress
        '
        Me.btnExpress.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnExpress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnExpress.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExpress.Location = New System.Drawing.Point(638, 39)
        Me.btnExpress.Margin = New System.Windows.Forms.Padding(1)
        Me.btnExpress.Name = "btnExpress"
        Me.btnExpress.Size = New System.Drawing.Size(58, 36)
        Me.btnExpress.TabIndex = 100261
        Me.btnExpress.Tag = "10"
        Me.btnExpress.Text = "Xpress"
        Me.btnExpress.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(1108, 79)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(89, 33)
        Me.btnClose.TabIndex = 100262
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'pnlSearch
        '
        Me.tlpButtons.SetColumnSpan(Me.pnlSearch, 2)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.tbxSearch)
        Me.pnlSearch.Location = New System.Drawing.Point(797, 0)
        Me.pnlSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(164, 37)
        Me.pnlSearch.TabIndex = 100264
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.btnFacebook)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1034, 38)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.tlpButtons.SetRowSpan(Me.Panel2, 2)
        Me.Panel2.Size = New System.Drawing.Size(71, 77)
        Me.Panel2.TabIndex = 100267
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.Font = New System.Drawing.Font("Calibri", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.Location = New System.Drawing.Point(1, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 24)
        Me.Button2.TabIndex = 100262
        Me.Button2.Text = "New!"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'chkShowDash
        '
        Me.chkShowDash.AutoSize = True
        Me.chkShowDash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkShowDash.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.chkShowDash.Location = New System.Drawing.Point(871, 41)
        Me.chkShowDash.Name = "chkShowDash"
        Me.chkShowDash.Size = New System.Drawing.Size(89, 32)
        Me.chkShowDash.TabIndex = 100269
        Me.chkShowDash.Text = "Tracker On"
        Me.chkShowDash.UseVisualStyleBackColor = True
        Me.chkShowDash.Visible = False
        '
        'BtnUpdate
        '
        Me.BtnUpdate.BackColor = System.Drawing.Color.Red
        Me.BtnUpdate.ForeColor = System.Drawing.Color.White
        Me.BtnUpdate.Location = New System.Drawing.Point(1107, 2)
        Me.BtnUpdate.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(56, 34)
        Me.BtnUpdate.TabIndex = 100270
        Me.BtnUpdate.Text = "Upgrade"
        Me.BtnUpdate.UseVisualStyleBackColor = False
        Me.BtnUpdate.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.llbAddToList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cbxLocations, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLocations, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(697, 38)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.tlpButtons.SetRowSpan(Me.TableLayoutPanel1, 2)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(100, 77)
        Me.TableLayoutPanel1.TabIndex = 100271
        '
        'llbAddToList
        '
        Me.llbAddToList.AutoSize = True
        Me.llbAddToList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.llbAddToList.LinkColor = System.Drawing.Color.White
        Me.llbAddToList.Location = New System.Drawing.Point(1, 58)
        Me.llbAddToList.Margin = New System.Windows.Forms.Padding(1)
        Me.llbAddToList.Name = "llbAddToList"
        Me.llbAddToList.Size = New System.Drawing.Size(98, 18)
        Me.llbAddToList.TabIndex = 100232
        Me.llbAddToList.TabStop = True
        Me.llbAddToList.Text = "Add shop to user's list"
        Me.llbAddToList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.llbAddToList.Visible = False
        '
        'cbxLocations
        '
        Me.cbxLocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxLocations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxLocations.FormattingEnabled = True
        Me.cbxLocations.Location = New System.Drawing.Point(1, 27)
        Me.cbxLocations.Margin = New System.Windows.Forms.Padding(1)
        Me.cbxLocations.Name = "cbxLocations"
        Me.cbxLocations.Size = New System.Drawing.Size(98, 24)
        Me.cbxLocations.TabIndex = 100230
        '
        'lblLocations
        '
        Me.lblLocations.AutoSize = True
        Me.lblLocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLocations.ForeColor = System.Drawing.Color.White
        Me.lblLocations.Location = New System.Drawing.Point(1, 0)
        Me.lblLocations.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lblLocations.Name = "lblLocations"
        Me.lblLocations.Size = New System.Drawing.Size(98, 26)
        Me.lblLocations.TabIndex = 100231
        Me.lblLocations.Text = "Locations"
        Me.lblLocations.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(276, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 100272
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspWriters, Me.tspTechs, Me.tspPainters, Me.tspPhases, Me.tspIns, Me.tspSublet, Me.UtilitiesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(7, 7)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 1, 0, 1)
        Me.MenuStrip1.Size = New System.Drawing.Size(1200, 24)
        Me.MenuStrip1.TabIndex = 100248
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tspWriters
        '
        Me.tspWriters.Name = "tspWriters"
        Me.tspWriters.Size = New System.Drawing.Size(56, 22)
        Me.tspWriters.Text = "Writers"
        '
        'tspTechs
        '
        Me.tspTechs.Name = "tspTechs"
        Me.tspTechs.Size = New System.Drawing.Size(49, 22)
        Me.tspTechs.Text = "Techs"
        '
        'tspPainters
        '
        Me.tspPainters.Name = "tspPainters"
        Me.tspPainters.Size = New System.Drawing.Size(61, 22)
        Me.tspPainters.Text = "Painters"
        '
        'tspPhases
        '
        Me.tspPhases.Name = "tspPhases"
        Me.tspPhases.Size = New System.Drawing.Size(55, 22)
        Me.tspPhases.Text = "Phases"
        '
        'tspIns
        '
        Me.tspIns.Name = "tspIns"
        Me.tspIns.Size = New System.Drawing.Size(63, 22)
        Me.tspIns.Text = "Ins. Cos."
        '
        'tspSublet
        '
        Me.tspSublet.Name = "tspSublet"
        Me.tspSublet.Size = New System.Drawing.Size(52, 22)
        Me.tspSublet.Text = "Sublet"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSetUp, Me.tsmPrinterSettings, Me.tsmViewSalesSummary, Me.tsmViewRefinishSummary, Me.tsmViewInsSummary, Me.tsmViewFilter, Me.tsmViewAllRowData, Me.tsmDriveTest, Me.SendWebPageLinkViaTextToolStripMenuItem1, Me.tsmSendTextMessageToSupport, Me.SendScreenShotToSupportToolStripMenuItem, Me.tsmSendEmailToSupport, Me.tsmInternetSpeedTest, Me.ClassPropertiesToolStripMenuItem})
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(58, 22)
        Me.UtilitiesToolStripMenuItem.Text = "Utilities"
        '
        'tsmSetUp
        '
        Me.tsmSetUp.Name = "tsmSetUp"
        Me.tsmSetUp.Size = New System.Drawing.Size(229, 22)
        Me.tsmSetUp.Text = "Settings"
        '
        'tsmPrinterSettings
        '
        Me.tsmPrinterSettings.Name = "tsmPrinterSettings"
        Me.tsmPrinterSettings.Size = New System.Drawing.Size(229, 22)
        Me.tsmPrinterSettings.Text = "Printer Settings"
        '
        'tsmViewSalesSummary
        '
        Me.tsmViewSalesSummary.Name = "tsmViewSalesSummary"
        Me.tsmViewSalesSummary.Size = New System.Drawing.Size(229, 22)
        Me.tsmViewSalesSummary.Text = "View Sales Summary"
        '
        'tsmViewRefinishSummary
        '
        Me.tsmViewRefinishSummary.Name = "tsmViewRefinishSummary"
        Me.tsmViewRefinishSummary.Size = New System.Drawing.Size(229, 22)
        Me.tsmViewRefinishSummary.Text = "View Refinish Summary"
        '
        'tsmViewInsSummary
        '
        Me.tsmViewInsSummary.Name = "tsmViewInsSummary"
        Me.tsmViewInsSummary.Size = New System.Drawing.Size(229, 22)
        Me.tsmViewInsSummary.Text = "View Insurance Summary"
        '
        'tsmViewFilter
        '
        Me.tsmViewFilter.Name = "tsmViewFilter"
        Me.tsmViewFilter.Size = New System.Drawing.Size(229, 22)
        Me.tsmViewFilter.Text = "View active filter"
        '
        'tsmViewAllRowData
        '
        Me.tsmViewAllRowData.Name = "tsmViewAllRowData"
        Me.tsmViewAllRowData.Size = New System.Drawing.Size(229, 22)
        Me.tsmViewAllRowData.Text = "View all row data"
        '
        'tsmDriveTest
        '
        Me.tsmDriveTest.Name = "tsmDriveTest"
        Me.tsmDriveTest.Size = New System.Drawing.Size(229, 22)
        Me.tsmDriveTest.Text = "Drive Test"
        '
        'SendWebPageLinkViaTextToolStripMenuItem1
        '
        Me.SendWebPageLinkViaTextToolStripMenuItem1.Name = "SendWebPageLinkViaTextToolStripMenuItem1"
        Me.SendWebPageLinkViaTextToolStripMenuItem1.Size = New System.Drawing.Size(229, 22)
        Me.SendWebPageLinkViaTextToolStripMenuItem1.Text = "Send web page link via text"
        '
        'tsmSendTextMessageToSupport
        '
        Me.tsmSendTextMessageToSupport.Name = "tsmSendTextMessageToSupport"
        Me.tsmSendTextMessageToSupport.Size = New System.Drawing.Size(229, 22)
        Me.tsmSendTextMessageToSupport.Text = "Send text message to support"
        '
        'SendScreenShotToSupportToolStripMenuItem
        '
        Me.SendScreenShotToSupportToolStripMenuItem.Name = "SendScreenShotToSupportToolStripMenuItem"
        Me.SendScreenShotToSupportToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.SendScreenShotToSupportToolStripMenuItem.Text = "Send screen shot to support"
        '
        'tsmSendEmailToSupport
        '
        Me.tsmSendEmailToSupport.Name = "tsmSendEmailToSupport"
        Me.tsmSendEmailToSupport.Size = New System.Drawing.Size(229, 22)
        Me.tsmSendEmailToSupport.Text = "Send email to support"
        '
        'tsmInternetSpeedTest
        '
        Me.tsmInternetSpeedTest.Name = "tsmInternetSpeedTest"
        Me.tsmInternetSpeedTest.Size = New System.Drawing.Size(229, 22)
        Me.tsmInternetSpeedTest.Text = "Internet Speed Test"
        '
        'ClassPropertiesToolStripMenuItem
        '
        Me.ClassPropertiesToolStripMenuItem.Name = "ClassPropertiesToolStripMenuItem"
        Me.ClassPropertiesToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.ClassPropertiesToolStripMenuItem.Text = "Class Properties"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Blue
        Me.lblTitle.Location = New System.Drawing.Point(407, 10)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lblTitle.MinimumSize = New System.Drawing.Size(400, 1)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(400, 20)
        Me.lblTitle.TabIndex = 100249
        Me.lblTitle.Text = "Current View - All RO's"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAmt
        '
        Me.lblAmt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAmt.AutoSize = True
        Me.lblAmt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmt.ForeColor = System.Drawing.Color.Green
        Me.lblAmt.Location = New System.Drawing.Point(973, 12)
        Me.lblAmt.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lblAmt.MinimumSize = New System.Drawing.Size(231, 0)
        Me.lblAmt.Name = "lblAmt"
        Me.lblAmt.Size = New System.Drawing.Size(231, 13)
        Me.lblAmt.TabIndex = 100250
        Me.lblAmt.Text = "Amount"
        Me.lblAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "Get a new version"
        Me.NotifyIcon1.BalloonTipTitle = "Get a new version"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "New version is available!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Contact support at (555) 555-0100."
        Me.NotifyIcon1.Visible = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel1.Controls.Add(Me.grdMain)
        Me.Panel1.Location = New System.Drawing.Point(7, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1201, 385)
        Me.Panel1.TabIndex = 100251
        '
        'FrmMain
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(1214, 544)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tlpButtons)
        Me.Controls.Add(Me.lblAmt)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(1)
        Me.Name = "FrmMain"
        Me.Padding = New System.Windows.Forms.Padding(7)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "obroRa Production"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpButtons.ResumeLayout(False)
        Me.tlpButtons.PerformLayout()
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
