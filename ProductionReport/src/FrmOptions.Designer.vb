Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("User/workstation options and settings")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("User Settings", New System.Windows.Forms.TreeNode() {TreeNode1})
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shop Settings and Paths")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Insurance Company Profiles")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Screen and print options")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Printing Column Limits")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Data Aliases")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Master Phase List")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Master Column List")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reports (columns, incl. phases, sorting)")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Workload Phases")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manage Groups (writers, techs, painters)")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Manage Sublet")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Backup and restore settings")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View various system reports")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("View Various Processes")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Tracker Manager")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shop Settings", New System.Windows.Forms.TreeNode() {TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11, TreeNode12, TreeNode13, TreeNode14, TreeNode15, TreeNode16, TreeNode17})
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Copy ProdSettings from company or system")
        Dim TreeNode20 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Copy Sublet to this shop")
        Dim TreeNode21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Add new column exported from CCC")
        Dim TreeNode22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SQL")
        Dim TreeNode23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Class Properties")
        Dim TreeNode24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Web Pages")
        Dim TreeNode25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Administrator Settings", New System.Windows.Forms.TreeNode() {TreeNode19, TreeNode20, TreeNode21, TreeNode22, TreeNode23, TreeNode24})
        Me.tvwOptions = New System.Windows.Forms.TreeView()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Reports0 = New System.Windows.Forms.TabPage()
        Me.tlpReports0 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvwHideCol = New System.Windows.Forms.ListView()
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnShowCol = New System.Windows.Forms.Button()
        Me.btnHideCol = New System.Windows.Forms.Button()
        Me.lvwShowCol = New System.Windows.Forms.ListView()
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColWidth = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.btnShowColHelp = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDispUp = New System.Windows.Forms.Button()
        Me.btnDispDown = New System.Windows.Forms.Button()
        Me.btnClearXLPath = New System.Windows.Forms.Button()
        Me.btnBrowseXLPath = New System.Windows.Forms.Button()
        Me.tbxXLFilePath = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.TabPage0 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tlp0 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.tlp1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TbxFirstName = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.MtbCell = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TbxLastName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TbxEmail = New System.Windows.Forms.TextBox()
        Me.TbxDescription = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnStartup = New System.Windows.Forms.Button()
        Me.chkReadXLOnly = New System.Windows.Forms.CheckBox()
        Me.chkExcelStatus = New System.Windows.Forms.CheckBox()
        Me.GbxTracker = New System.Windows.Forms.GroupBox()
        Me.chkUseTracker = New System.Windows.Forms.CheckBox()
        Me.chkPrintTracker = New System.Windows.Forms.CheckBox()
        Me.chkWebTracker = New System.Windows.Forms.CheckBox()
        Me.CbxShops = New System.Windows.Forms.ComboBox()
        Me.LblShopsList = New System.Windows.Forms.Label()
        Me.BtnRemoveShop = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tlp2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvwAutoPrtSublet = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwAutoPrint = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tlpQty = New System.Windows.Forms.TableLayoutPanel()
        Me.btn10 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnAutoPrintDown = New System.Windows.Forms.Button()
        Me.btnAutoPrintUp = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.tlpSubletCt = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSubletCt4 = New System.Windows.Forms.Button()
        Me.btnSubletCt3 = New System.Windows.Forms.Button()
        Me.btnSubletCt2 = New System.Windows.Forms.Button()
        Me.btnSubletCt1 = New System.Windows.Forms.Button()
        Me.btnSubletCt0 = New System.Windows.Forms.Button()
        Me.btnSubletCt5 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.tlp3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.BtnProdProp = New System.Windows.Forms.Button()
        Me.BtnROProp = New System.Windows.Forms.Button()
        Me.BtnShopProgramProp = New System.Windows.Forms.Button()
        Me.BtnShopProp = New System.Windows.Forms.Button()
        Me.BtnUserPrefProp = New System.Windows.Forms.Button()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.BtnUserProp = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.tlp4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rbnTimeNone = New System.Windows.Forms.RadioButton()
        Me.rbntTmeUse = New System.Windows.Forms.RadioButton()
        Me.rbnTimeUseShow = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbnCompNone = New System.Windows.Forms.RadioButton()
        Me.rbnCompUse = New System.Windows.Forms.RadioButton()
        Me.rbnCompUseShow = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbnSchedNone = New System.Windows.Forms.RadioButton()
        Me.rbnSchedUse = New System.Windows.Forms.RadioButton()
        Me.rbnSchedUseShow = New System.Windows.Forms.RadioButton()
        Me.lblShopNo = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.lblShopTitle = New System.Windows.Forms.Label()
        Me.gbxArrival = New System.Windows.Forms.GroupBox()
        Me.rbnArrivalNone = New System.Windows.Forms.RadioButton()
        Me.rbnArrivalUse = New System.Windows.Forms.RadioButton()
        Me.rbnArrivalUseShow = New System.Windows.Forms.RadioButton()
        Me.tbxCompany = New System.Windows.Forms.TextBox()
        Me.tbxShop = New System.Windows.Forms.TextBox()
        Me.tbxShopNo = New System.Windows.Forms.TextBox()
        Me.btnEditShop = New System.Windows.Forms.Button()
        Me.ChkAddDate = New System.Windows.Forms.CheckBox()
        Me.ChkAddTime = New System.Windows.Forms.CheckBox()
        Me.nudROLength = New System.Windows.Forms.NumericUpDown()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.tlp5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnAddColumn = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rbnString = New System.Windows.Forms.RadioButton()
        Me.rbnBoolean = New System.Windows.Forms.RadioButton()
        Me.rbnDecimal = New System.Windows.Forms.RadioButton()
        Me.rbnNumeric = New System.Windows.Forms.RadioButton()
        Me.rbnDate = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.tbxNewColumn = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.tlpViewData = New System.Windows.Forms.TableLayoutPanel()
        Me.btnVersions = New System.Windows.Forms.Button()
        Me.btnEnviron = New System.Windows.Forms.Button()
        Me.btnExcelRawGrid = New System.Windows.Forms.Button()
        Me.grdOptions = New System.Windows.Forms.DataGridView()
        Me.btnExcelTable = New System.Windows.Forms.Button()
        Me.btnExcelRawBwsr = New System.Windows.Forms.Button()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.tlp7 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblInsCosTitle = New System.Windows.Forms.Label()
        Me.btnRemTarget = New System.Windows.Forms.Button()
        Me.btnAddTarget = New System.Windows.Forms.Button()
        Me.tlpCust = New System.Windows.Forms.TableLayoutPanel()
        Me.chkHolidaysCust = New System.Windows.Forms.CheckBox()
        Me.nudHPDCust = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tlpCustDelay = New System.Windows.Forms.TableLayoutPanel()
        Me.nudReconCust = New System.Windows.Forms.NumericUpDown()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.nudSublet2Cust = New System.Windows.Forms.NumericUpDown()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.nudSublet1Cust = New System.Windows.Forms.NumericUpDown()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.nudLKQCust = New System.Windows.Forms.NumericUpDown()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.nudNewCust = New System.Windows.Forms.NumericUpDown()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.btnHelpTodayCust = New System.Windows.Forms.Button()
        Me.btnHelpWeekendsCust = New System.Windows.Forms.Button()
        Me.chkRoundCust = New System.Windows.Forms.CheckBox()
        Me.btnHelpRoundCust = New System.Windows.Forms.Button()
        Me.chkWeekendsCust = New System.Windows.Forms.CheckBox()
        Me.chkCustToday = New System.Windows.Forms.CheckBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.tlpHolidays = New System.Windows.Forms.TableLayoutPanel()
        Me.chkJune = New System.Windows.Forms.CheckBox()
        Me.chkNewYears = New System.Windows.Forms.CheckBox()
        Me.chkChristmas = New System.Windows.Forms.CheckBox()
        Me.chkMLK = New System.Windows.Forms.CheckBox()
        Me.chkDayAfter = New System.Windows.Forms.CheckBox()
        Me.chkThanks = New System.Windows.Forms.CheckBox()
        Me.chkVet = New System.Windows.Forms.CheckBox()
        Me.chkColumbus = New System.Windows.Forms.CheckBox()
        Me.chkLabor = New System.Windows.Forms.CheckBox()
        Me.chkInd = New System.Windows.Forms.CheckBox()
        Me.chkMemorial = New System.Windows.Forms.CheckBox()
        Me.chkPresidents = New System.Windows.Forms.CheckBox()
        Me.lblHolidays = New System.Windows.Forms.Label()
        Me.lblWithProfile = New System.Windows.Forms.Label()
        Me.lblNoProfile = New System.Windows.Forms.Label()
        Me.lvwWithProfiles = New System.Windows.Forms.ListView()
        Me.ProfileID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ProfileCompany = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwNoProfile = New System.Windows.Forms.ListView()
        Me.InsIDNoProfile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.InsNoProfile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.tlp8 = New System.Windows.Forms.TableLayoutPanel()
        Me.llbVideoImportPhases = New System.Windows.Forms.LinkLabel()
        Me.llbImportHelp = New System.Windows.Forms.LinkLabel()
        Me.btnPhaseDelAll = New System.Windows.Forms.Button()
        Me.lvwPhaseList = New System.Windows.Forms.ListView()
        Me.PhaseColumn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PhaseColumnAlias = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnEditPhase = New System.Windows.Forms.Button()
        Me.btnPhaseListHelp = New System.Windows.Forms.Button()
        Me.BtnDeletePhase = New System.Windows.Forms.Button()
        Me.btnAddNewPhase = New System.Windows.Forms.Button()
        Me.btnPhaseImport = New System.Windows.Forms.Button()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btnEditPhaseAlias = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.tlp9 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvwColAlias = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label114 = New System.Windows.Forms.Label()
        Me.btnEditDisplayName = New System.Windows.Forms.Button()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.btnAliasHelp = New System.Windows.Forms.Button()
        Me.btnRevertColAlias = New System.Windows.Forms.Button()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Tlp10 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TabReports = New System.Windows.Forms.TabControl()
        Me.Reports1 = New System.Windows.Forms.TabPage()
        Me.TlpReports1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.BtnAddPhase = New System.Windows.Forms.Button()
        Me.BtnRemovePhase = New System.Windows.Forms.Button()
        Me.LbxIncludedPhases = New System.Windows.Forms.ListBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnHelpPhaseFilt = New System.Windows.Forms.Button()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.chkSelectAllPhases = New System.Windows.Forms.CheckBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.LbxAvailablePhases = New System.Windows.Forms.ListBox()
        Me.Reports2 = New System.Windows.Forms.TabPage()
        Me.TlpReports2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpSorting = New System.Windows.Forms.TableLayoutPanel()
        Me.lvwSorting = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbxSortCols = New System.Windows.Forms.ComboBox()
        Me.btnAsc = New System.Windows.Forms.Button()
        Me.btnRemSort = New System.Windows.Forms.Button()
        Me.btnDesc = New System.Windows.Forms.Button()
        Me.lblColList = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnSortDown = New System.Windows.Forms.Button()
        Me.btnSortUp = New System.Windows.Forms.Button()
        Me.btnHelpAvailSort = New System.Windows.Forms.Button()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Reports3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHelpFilter = New System.Windows.Forms.Button()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.tbxFilter = New System.Windows.Forms.TextBox()
        Me.btnDefaultFilter = New System.Windows.Forms.Button()
        Me.Reports4 = New System.Windows.Forms.TabPage()
        Me.TlpReports4 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnPhaseSortingHelp = New System.Windows.Forms.Button()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.btnPhaseSortUp = New System.Windows.Forms.Button()
        Me.btnPhaseSortDown = New System.Windows.Forms.Button()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.LbxSortPhasesSel = New System.Windows.Forms.ListBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.BtnAddPhaseSort = New System.Windows.Forms.Button()
        Me.BtnRemovePhaseSort = New System.Windows.Forms.Button()
        Me.LbxSortPhasesAvail = New System.Windows.Forms.ListBox()
        Me.Reports5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnInsSortingHelp = New System.Windows.Forms.Button()
        Me.LbxSortInsSel = New System.Windows.Forms.ListBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.LbxSortInsAvail = New System.Windows.Forms.ListBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.btnInsSortUp = New System.Windows.Forms.Button()
        Me.btnInsSortDown = New System.Windows.Forms.Button()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.BtnAddInsSort = New System.Windows.Forms.Button()
        Me.BtnRemoveInsSort = New System.Windows.Forms.Button()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Reports6 = New System.Windows.Forms.TabPage()
        Me.tlpReports6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.LvwDestReports = New System.Windows.Forms.ListView()
        Me.DestID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DestName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BtnCopy = New System.Windows.Forms.Button()
        Me.CbxSelectAllReports = New System.Windows.Forms.CheckBox()
        Me.CbxDeSelectAllReports = New System.Windows.Forms.CheckBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.CbxReportTypes = New System.Windows.Forms.ComboBox()
        Me.btnHelpFilterType = New System.Windows.Forms.Button()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.tlp11 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbxSource = New System.Windows.Forms.ComboBox()
        Me.cbxDest = New System.Windows.Forms.ComboBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.tabProdSetting = New System.Windows.Forms.TabControl()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.lvwProdMisc = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.lvwProdPhases = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage21 = New System.Windows.Forms.TabPage()
        Me.lvwProdSorting = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage22 = New System.Windows.Forms.TabPage()
        Me.lvwProdFilters = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.lvwProdCols = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.lvwProdColWidths = New System.Windows.Forms.ListView()
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage25 = New System.Windows.Forms.TabPage()
        Me.lvwProdAuto = New System.Windows.Forms.ListView()
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnCopySettings = New System.Windows.Forms.Button()
        Me.lblTranProdFromID = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.chkSourceActive = New System.Windows.Forms.CheckBox()
        Me.chkDestActive = New System.Windows.Forms.CheckBox()
        Me.cbxSourceCo = New System.Windows.Forms.ComboBox()
        Me.cbxDestCo = New System.Windows.Forms.ComboBox()
        Me.chkAll = New System.Windows.Forms.CheckBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.tlp12 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvwWLReassy = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwWLBody = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.nudBody = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.nudRO = New System.Windows.Forms.NumericUpDown()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.llbWLHelp = New System.Windows.Forms.LinkLabel()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.tlp13 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnTechGroup = New System.Windows.Forms.Button()
        Me.lbxGroupMembers = New System.Windows.Forms.ListBox()
        Me.btnWriterGroup = New System.Windows.Forms.Button()
        Me.btnAddGroupName = New System.Windows.Forms.Button()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.btnEditGroupName = New System.Windows.Forms.Button()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.btnDelGroupName = New System.Windows.Forms.Button()
        Me.btnPaintGroup = New System.Windows.Forms.Button()
        Me.btnAddGroupMember = New System.Windows.Forms.Button()
        Me.btnEditGroupMember = New System.Windows.Forms.Button()
        Me.btnDelGroupMember = New System.Windows.Forms.Button()
        Me.lbxGroupNames = New System.Windows.Forms.ListBox()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.tlp14 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnMechAlias = New System.Windows.Forms.Button()
        Me.btnPainterAlias = New System.Windows.Forms.Button()
        Me.btnTechAlias = New System.Windows.Forms.Button()
        Me.btnAddData = New System.Windows.Forms.Button()
        Me.lvwDataAliases = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnEditAlias = New System.Windows.Forms.Button()
        Me.lblDataAliasTitle = New System.Windows.Forms.Label()
        Me.btnRemoveData = New System.Windows.Forms.Button()
        Me.btnWriterAlias = New System.Windows.Forms.Button()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.tlp15 = New System.Windows.Forms.TableLayoutPanel()
        Me.lvwInsCoAlias = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnRemoveInsAlias = New System.Windows.Forms.Button()
        Me.btnEditInsAlias = New System.Windows.Forms.Button()
        Me.TabPage16 = New System.Windows.Forms.TabPage()
        Me.tlp16 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnDelBU = New System.Windows.Forms.Button()
        Me.btnRestoreFromBackup = New System.Windows.Forms.Button()
        Me.btnSaveToBackup = New System.Windows.Forms.Button()
        Me.lvwBackups = New System.Windows.Forms.ListView()
        Me.BU_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BUDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.tlp17 = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpSubletButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.lvwSublet = New System.Windows.Forms.ListView()
        Me.Item = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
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
        Me.btnAddSublet = New System.Windows.Forms.Button()
        Me.btnRemoveSublet = New System.Windows.Forms.Button()
        Me.btnEditSublet = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSubletUp = New System.Windows.Forms.Button()
        Me.btnSubletDown = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.tlp18 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cbxScrnHdgFont = New System.Windows.Forms.ComboBox()
        Me.cbxScrnCellFont = New System.Windows.Forms.ComboBox()
        Me.cbxPrtHdgFont = New System.Windows.Forms.ComboBox()
        Me.cbxPrtCellFont = New System.Windows.Forms.ComboBox()
        Me.nudScrnHdrFontSize = New System.Windows.Forms.NumericUpDown()
        Me.nudScrnCellFontSize = New System.Windows.Forms.NumericUpDown()
        Me.nudPrtHdrFontSize = New System.Windows.Forms.NumericUpDown()
        Me.nudPrtCellFontSize = New System.Windows.Forms.NumericUpDown()
        Me.btnResetPrt = New System.Windows.Forms.Button()
        Me.btnResetScrn = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TabPage26 = New System.Windows.Forms.TabPage()
        Me.tlp26 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.cbxSubletSourceCo = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cbxSubletSourceShop = New System.Windows.Forms.ComboBox()
        Me.cbxCats = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.tlpCopySublet = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSub16 = New System.Windows.Forms.Button()
        Me.btnSub15 = New System.Windows.Forms.Button()
        Me.btnSub14 = New System.Windows.Forms.Button()
        Me.btnSub13 = New System.Windows.Forms.Button()
        Me.btnSub12 = New System.Windows.Forms.Button()
        Me.lvwCopySublet = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnSub11 = New System.Windows.Forms.Button()
        Me.btnSub10 = New System.Windows.Forms.Button()
        Me.btnSub9 = New System.Windows.Forms.Button()
        Me.btnSub8 = New System.Windows.Forms.Button()
        Me.btnSub7 = New System.Windows.Forms.Button()
        Me.btnSub6 = New System.Windows.Forms.Button()
        Me.btnSub5 = New System.Windows.Forms.Button()
        Me.btnSub4 = New System.Windows.Forms.Button()
        Me.btnSub3 = New System.Windows.Forms.Button()
        Me.btnSub2 = New System.Windows.Forms.Button()
        Me.btnSub1 = New System.Windows.Forms.Button()
        Me.btnSub0 = New System.Windows.Forms.Button()
        Me.chkActiveCopy = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAddSub = New System.Windows.Forms.Button()
        Me.btnReplaceWithSel = New System.Windows.Forms.Button()
        Me.btnReplaceAll = New System.Windows.Forms.Button()
        Me.btnClearSel = New System.Windows.Forms.Button()
        Me.TabPage27 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.nudNotesLen = New System.Windows.Forms.NumericUpDown()
        Me.nudPaintLen = New System.Windows.Forms.NumericUpDown()
        Me.nudTechLen = New System.Windows.Forms.NumericUpDown()
        Me.nudPhaseLen = New System.Windows.Forms.NumericUpDown()
        Me.nudInsLen = New System.Windows.Forms.NumericUpDown()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.nudWriterLen = New System.Windows.Forms.NumericUpDown()
        Me.nudSubletLen = New System.Windows.Forms.NumericUpDown()
        Me.nudColorLen = New System.Windows.Forms.NumericUpDown()
        Me.nudOwnerLen = New System.Windows.Forms.NumericUpDown()
        Me.nudVehLen = New System.Windows.Forms.NumericUpDown()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.chkStack = New System.Windows.Forms.CheckBox()
        Me.TabPage28 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.BtnStartupFlow = New System.Windows.Forms.Button()
        Me.TabPage29 = New System.Windows.Forms.TabPage()
        Me.tlpTracker = New System.Windows.Forms.TableLayoutPanel()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BtnAddTrack = New System.Windows.Forms.Button()
        Me.BtnRemoveTrack = New System.Windows.Forms.Button()
        Me.lbxNotTracked = New System.Windows.Forms.ListBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lbxTracked = New System.Windows.Forms.ListBox()
        Me.tlpTrackData = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Nud2 = New System.Windows.Forms.NumericUpDown()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Nud1 = New System.Windows.Forms.NumericUpDown()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Nud3 = New System.Windows.Forms.NumericUpDown()
        Me.llbHelpTracker = New System.Windows.Forms.LinkLabel()
        Me.Reports0.SuspendLayout()
        Me.tlpReports0.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tlp0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.tlp1.SuspendLayout()
        Me.GbxTracker.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tlp2.SuspendLayout()
        Me.tlpQty.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tlpSubletCt.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.tlp3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.tlp4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbxArrival.SuspendLayout()
        CType(Me.nudROLength, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.tlp5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.tlpViewData.SuspendLayout()
        CType(Me.grdOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.tlp7.SuspendLayout()
        Me.tlpCust.SuspendLayout()
        CType(Me.nudHPDCust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.tlpCustDelay.SuspendLayout()
        CType(Me.nudReconCust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSublet2Cust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSublet1Cust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLKQCust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNewCust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpHolidays.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.tlp8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.tlp9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.Tlp10.SuspendLayout()
        Me.TabReports.SuspendLayout()
        Me.Reports1.SuspendLayout()
        Me.TlpReports1.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Reports2.SuspendLayout()
        Me.TlpReports2.SuspendLayout()
        Me.tlpSorting.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Reports3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Reports4.SuspendLayout()
        Me.TlpReports4.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Reports5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Reports6.SuspendLayout()
        Me.tlpReports6.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.tlp11.SuspendLayout()
        Me.tabProdSetting.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.TabPage21.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.tlp12.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.nudBody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        Me.tlp13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.tlp14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.tlp15.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.tlp16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.tlp17.SuspendLayout()
        Me.tlpSubletButtons.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.tlp18.SuspendLayout()
        CType(Me.nudScrnHdrFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudScrnCellFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPrtHdrFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPrtCellFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage26.SuspendLayout()
        Me.tlp26.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.tlpCopySublet.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.nudNotesLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPaintLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTechLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPhaseLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInsLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWriterLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubletLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudColorLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOwnerLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVehLen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage28.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.tlpTracker.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.tlpTrackData.SuspendLayout()
        CType(Me.Nud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvwOptions
        '
        Me.tvwOptions.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tvwOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwOptions.HideSelection = False
        Me.tvwOptions.Location = New System.Drawing.Point(2, 2)
        Me.tvwOptions.Margin = New System.Windows.Forms.Padding(2)
        Me.tvwOptions.Name = "tvwOptions"
        TreeNode1.Name = "PathAndLastName"
        TreeNode1.Tag = "1"
        TreeNode1.Text = "User/workstation options and settings"
        TreeNode2.Name = "Workstation"
        TreeNode2.Tag = ""
        TreeNode2.Text = "User Settings"
        TreeNode3.Name = "Paths"
        TreeNode3.Tag = "4"
        TreeNode3.Text = "Shop Settings and Paths"
        TreeNode4.Name = "InsCosShop"
        TreeNode4.Tag = "7"
        TreeNode4.Text = "Insurance Company Profiles"
        TreeNode5.Name = "Fonts"
        TreeNode5.Tag = "18"
        TreeNode5.Text = "Screen and print options"
        TreeNode6.Name = "Limits"
        TreeNode6.Tag = "20"
        TreeNode6.Text = "Printing Column Limits"
        TreeNode7.Name = "DataAliases"
        TreeNode7.Tag = "14"
        TreeNode7.Text = "Data Aliases"
        TreeNode8.Name = "Phases"
        TreeNode8.Tag = "8"
        TreeNode8.Text = "Master Phase List"
        TreeNode9.Name = "Columns"
        TreeNode9.Tag = "9"
        TreeNode9.Text = "Master Column List"
        TreeNode10.Name = "Reports"
        TreeNode10.Tag = "10"
        TreeNode10.Text = "Reports (columns, incl. phases, sorting)"
        TreeNode11.Name = "Workload"
        TreeNode11.Tag = "12"
        TreeNode11.Text = "Workload Phases"
        TreeNode12.Name = "Node0"
        TreeNode12.Tag = "13"
        TreeNode12.Text = "Manage Groups " &
    "(writers, techs, painters)"
        TreeNode13.Name = "Sublet"
        TreeNode13.Tag = "17"
        TreeNode13.Text = "Manage Sublet"
        TreeNode14.Name = "Node0"
        TreeNode14.Tag = "16"
        TreeNode14.Text = "Backup and restore settings"
        TreeNode15.Name = "Node2"
        TreeNode15.Tag = "6"
        TreeNode15.Text = "View various system reports"
        TreeNode16.Name = "Node0"
        TreeNode16.Tag = "21"
        TreeNode16.Text = "View Various Processes"
        TreeNode17.Name = "Tracker"
        TreeNode17.Tag = "22"
        TreeNode17.Text = "Tracker Manager"
        TreeNode18.Name = "Shop"
        TreeNode18.Tag = ""
        TreeNode18.Text = "Shop Settings"
        TreeNode19.Name = "Node0"
        TreeNode19.Tag = "11"
        TreeNode19.Text = "Copy ProdSettings from company or system"
        TreeNode20.Name = "CopySublet"
        TreeNode20.Tag = "19"
        TreeNode20.Text = "Copy Sublet to this shop"
        TreeNode21.Name = "AddColumn"
        TreeNode21.Tag = "5"
        TreeNode21.Text = "Add new column exported from CCC"
        TreeNode22.Name = "SQL"
        TreeNode22.Tag = "23"
        TreeNode22.Text = "SQL"
        TreeNode23.Name = "Node0"
        TreeNode23.Tag = "3"
        TreeNode23.Text = "Class Properties"
        TreeNode24.Name = "WebPages"
        TreeNode24.Tag = "21"
        TreeNode24.Text = "Web Pages"
        TreeNode25.Name = "Admin"
        TreeNode25.Text = "Administrator Settings"
        Me.tvwOptions.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode2, TreeNode18, TreeNode25})
        Me.tvwOptions.Size = New System.Drawing.Size(230, 608)
        Me.tvwOptions.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.tlpMain.SetColumnSpan(Me.btnCancel, 2)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(2, 616)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(1156, 28)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Closexxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx" &
    "xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Reports0
        '
        Me.Reports0.Controls.Add(Me.tlpReports0)
        Me.Reports0.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reports0.Location = New System.Drawing.Point(4, 44)
        Me.Reports0.Name = "Reports0"
        Me.Reports0.Padding = New System.Windows.Forms.Padding(3)
        Me.Reports0.Size = New System.Drawing.Size(900, 436)
        Me.Reports0.TabIndex = 0
        Me.Reports0.Text = "Show/Hide Columns"
        Me.Reports0.UseVisualStyleBackColor = True
        '
        'tlpReports0
        '
        Me.tlpReports0.BackColor = System.Drawing.Color.DarkKhaki
        Me.tlpReports0.ColumnCount = 5
        Me.tlpReports0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpReports0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpReports0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpReports0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpReports0.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpReports0.Controls.Add(Me.lvwHideCol, 1, 1)
        Me.tlpReports0.Controls.Add(Me.Panel1, 2, 1)
        Me.tlpReports0.Controls.Add(Me.lvwShowCol, 3, 1)
        Me.tlpReports0.Controls.Add(Me.Label86, 3, 0)
        Me.tlpReports0.Controls.Add(Me.Label87, 1, 0)
        Me.tlpReports0.Controls.Add(Me.btnShowColHelp, 2, 0)
        Me.tlpReports0.Controls.Add(Me.Panel2, 3, 2)
        Me.tlpReports0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpReports0.Location = New System.Drawing.Point(3, 3)
        Me.tlpReports0.Name = "tlpReports0"
        Me.tlpReports0.RowCount = 4
        Me.tlpReports0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpReports0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpReports0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpReports0.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpReports0.Size = New System.Drawing.Size(894, 430)
        Me.tlpReports0.TabIndex = 0
        '
        'lvwHideCol
        '
        Me.lvwHideCol.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader29})
        Me.lvwHideCol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwHideCol.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwHideCol.FullRowSelect = True
        Me.lvwHideCol.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwHideCol.HideSelection = False
        Me.lvwHideCol.Location = New System.Drawing.Point(201, 41)
        Me.lvwHideCol.Margin = New System.Windows.Forms.Padding(1)
        Me.lvwHideCol.Name = "lvwHideCol"
        Me.lvwHideCol.Size = New System.Drawing.Size(227, 340)
        Me.lvwHideCol.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwHideCol.TabIndex = 36
        Me.lvwHideCol.UseCompatibleStateImageBehavior = False
        Me.lvwHideCol.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Displayed"
        Me.ColumnHeader19.Width = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Column Name"
        Me.ColumnHeader20.Width = 228
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnShowCol)
        Me.Panel1.Controls.Add(Me.btnHideCol)
        Me.Panel1.Location = New System.Drawing.Point(431, 42)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 70, 0, 70)
        Me.Panel1.Size = New System.Drawing.Size(32, 273)
        Me.Panel1.TabIndex = 59
        '
        'btnShowCol
        '
        Me.btnShowCol.BackgroundImage = Global.ProductionReport.My.Resources.Resources.SymbolRightArrow
        Me.btnShowCol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnShowCol.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnShowCol.Location = New System.Drawing.Point(0, 70)
        Me.btnShowCol.Margin = New System.Windows.Forms.Padding(2)
        Me.btnShowCol.Name = "btnShowCol"
        Me.btnShowCol.Size = New System.Drawing.Size(32, 30)
        Me.btnShowCol.TabIndex = 35
        Me.btnShowCol.UseVisualStyleBackColor = True
        Me.btnShowCol.Visible = False
        '
        'btnHideCol
        '
        Me.btnHideCol.BackgroundImage = Global.ProductionReport.My.Resources.Resources.SymbolLeftArrow
        Me.btnHideCol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHideCol.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnHideCol.Location = New System.Drawing.Point(0, 173)
        Me.btnHideCol.Margin = New System.Windows.Forms.Padding(2)
        Me.btnHideCol.Name = "btnHideCol"
        Me.btnHideCol.Size = New System.Drawing.Size(32, 30)
        Me.btnHideCol.TabIndex = 37
        Me.btnHideCol.UseVisualStyleBackColor = True
        Me.btnHideCol.Visible = False
        '
        'lvwShowCol
        '
        Me.lvwShowCol.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader17, Me.ColumnHeader18, Me.ColWidth})
        Me.lvwShowCol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwShowCol.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwShowCol.FullRowSelect = True
        Me.lvwShowCol.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwShowCol.HideSelection = False
        Me.lvwShowCol.Location = New System.Drawing.Point(466, 41)
        Me.lvwShowCol.Margin = New System.Windows.Forms.Padding(1)
        Me.lvwShowCol.Name = "lvwShowCol"
        Me.lvwShowCol.Size = New System.Drawing.Size(227, 340)
        Me.lvwShowCol.TabIndex = 38
        Me.lvwShowCol.UseCompatibleStateImageBehavior = False
        Me.lvwShowCol.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "CCCName"
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Column Name"
        Me.ColumnHeader18.Width = 230
        '
        'ColWidth
        '
        Me.ColWidth.Width = 0
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(467, 0)
        Me.Label86.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(225, 40)
        Me.Label86.TabIndex = 39
        Me.Label86.Text = "Displayed Columns" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(by Order)"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.DarkKhaki
        Me.Label87.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(202, 0)
        Me.Label87.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(225, 40)
        Me.Label87.TabIndex = 34
        Me.Label87.Text = "Hidden columns"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnShowColHelp
        '
        Me.btnShowColHelp.BackgroundImage = Global.ProductionReport.My.Resources.Resources.SymbolHelp
        Me.btnShowColHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnShowColHelp.Location = New System.Drawing.Point(431, 2)
        Me.btnShowColHelp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnShowColHelp.Name = "btnShowColHelp"
        Me.btnShowColHelp.Size = New System.Drawing.Size(32, 36)
        Me.btnShowColHelp.TabIndex = 42
        Me.btnShowColHelp.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnDispUp)
        Me.Panel2.Controls.Add(Me.btnDispDown)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(467, 384)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(40, 0, 40, 0)
        Me.Panel2.Size = New System.Drawing.Size(225, 24)
        Me.Panel2.TabIndex = 60
        '
        'btnDispUp
        '
        Me.btnDispUp.BackgroundImage = Global.ProductionReport.My.Resources.Resources.SymbolUpArrow
        Me.btnDispUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDispUp.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDispUp.Location = New System.Drawing.Point(40, 0)
        Me.btnDispUp.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDispUp.Name = "btnDispUp"
        Me.btnDispUp.Size = New System.Drawing.Size(22, 24)
        Me.btnDispUp.TabIndex = 40
        Me.btnDispUp.UseVisualStyleBackColor = True
        Me.btnDispUp.Visible = False
        '
        'btnDispDown
        '
        Me.btnDispDown.BackgroundImage = Global.ProductionReport.My.Resources.Resources.SymbolDownArrow
        Me.btnDispDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDispDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDispDown.Location = New System.Drawing.Point(163, 0)
        Me.btnDispDown.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDispDown.Name = "btnDispDown"
        Me.btnDispDown.Size = New System.Drawing.Size(22, 24)
        Me.btnDispDown.TabIndex = 41
        Me.btnDispDown.Tag = " "
        Me.btnDispDown.UseVisualStyleBackColor = True
        Me.btnDispDown.Visible = False
        '
        'btnClearXLPath
        '
        Me.btnClearXLPath.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnClearXLPath.Location = New System.Drawing.Point(730, 243)
        Me.btnClearXLPath.Name = "btnClearXLPath"
        Me.tlp1.SetRowSpan(Me.btnClearXLPath, 3)
        Me.btnClearXLPath.Size = New System.Drawing.Size(53, 27)
        Me.btnClearXLPath.TabIndex = 2
        Me.btnClearXLPath.Text = "Reset"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub

End Class
