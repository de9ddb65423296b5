<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPaintSummary
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPaintSummary))
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tlpPaint = New System.Windows.Forms.TableLayoutPanel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPainter4 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblPainter3 = New System.Windows.Forms.Label()
        Me.lblPainter2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblPainter1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbnBody = New System.Windows.Forms.RadioButton()
        Me.rbnRef = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.tlpPaint.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(4, 30)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(212, 30)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'tlpPaint
        '
        Me.tlpPaint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpPaint.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetDouble
        Me.tlpPaint.ColumnCount = 6
        Me.tlpPaint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPaint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpPaint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpPaint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.tlpPaint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlpPaint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.tlpPaint.Controls.Add(Me.Label27, 5, 4)
        Me.tlpPaint.Controls.Add(Me.Label26, 4, 4)
        Me.tlpPaint.Controls.Add(Me.Label25, 3, 4)
        Me.tlpPaint.Controls.Add(Me.Label12, 2, 4)
        Me.tlpPaint.Controls.Add(Me.Label11, 1, 4)
        Me.tlpPaint.Controls.Add(Me.lblPainter4, 0, 4)
        Me.tlpPaint.Controls.Add(Me.Label22, 5, 3)
        Me.tlpPaint.Controls.Add(Me.Label21, 4, 3)
        Me.tlpPaint.Controls.Add(Me.Label20, 3, 3)
        Me.tlpPaint.Controls.Add(Me.Label19, 2, 3)
        Me.tlpPaint.Controls.Add(Me.Label18, 1, 3)
        Me.tlpPaint.Controls.Add(Me.Label17, 5, 2)
        Me.tlpPaint.Controls.Add(Me.Label16, 4, 2)
        Me.tlpPaint.Controls.Add(Me.Label15, 3, 2)
        Me.tlpPaint.Controls.Add(Me.Label14, 2, 2)
        Me.tlpPaint.Controls.Add(Me.Label13, 1, 2)
        Me.tlpPaint.Controls.Add(Me.lblPainter3, 0, 3)
        Me.tlpPaint.Controls.Add(Me.lblPainter2, 0, 2)
        Me.tlpPaint.Controls.Add(Me.Label10, 5, 5)
        Me.tlpPaint.Controls.Add(Me.Label8, 4, 5)
        Me.tlpPaint.Controls.Add(Me.Label6, 5, 1)
        Me.tlpPaint.Controls.Add(Me.Label4, 4, 1)
        Me.tlpPaint.Controls.Add(Me.Label7, 5, 0)
        Me.tlpPaint.Controls.Add(Me.Label5, 4, 0)
        Me.tlpPaint.Controls.Add(Me.Label9, 0, 5)
        Me.tlpPaint.Controls.Add(Me.Label40, 3, 5)
        Me.tlpPaint.Controls.Add(Me.Label39, 2, 5)
        Me.tlpPaint.Controls.Add(Me.Label37, 3, 1)
        Me.tlpPaint.Controls.Add(Me.Label36, 2, 1)
        Me.tlpPaint.Controls.Add(Me.Label34, 3, 0)
        Me.tlpPaint.Controls.Add(Me.Label33, 2, 0)
        Me.tlpPaint.Controls.Add(Me.Label24, 1, 5)
        Me.tlpPaint.Controls.Add(Me.lblPainter1, 0, 1)
        Me.tlpPaint.Controls.Add(Me.Label1, 0, 0)
        Me.tlpPaint.Controls.Add(Me.Label2, 1, 0)
        Me.tlpPaint.Controls.Add(Me.Label23, 1, 1)
        Me.tlpPaint.Location = New System.Drawing.Point(0, 0)
        Me.tlpPaint.Name = "tlpPaint"
        Me.tlpPaint.RowCount = 6
        Me.tlpPaint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpPaint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPaint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPaint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPaint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPaint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPaint.Size = New System.Drawing.Size(494, 212)
        Me.tlpPaint.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.ForeColor = System.Drawing.Color.Blue
        Me.Label27.Location = New System.Drawing.Point(399, 146)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 27)
        Me.Label27.TabIndex = 62
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(336, 146)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 27)
        Me.Label26.TabIndex = 61
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(260, 146)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 27)
        Me.Label25.TabIndex = 60
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(197, 146)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 27)
        Me.Label12.TabIndex = 59
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(134, 146)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 27)
        Me.Label11.TabIndex = 58
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPainter4
        '
        Me.lblPainter4.AutoSize = True
        Me.lblPainter4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPainter4.Location = New System.Drawing.Point(5, 146)
        Me.lblPainter4.Margin = New System.Windows.Forms.Padding(2)
        Me.lblPainter4.Name = "lblPainter4"
        Me.lblPainter4.Size = New System.Drawing.Size(122, 27)
        Me.lblPainter4.TabIndex = 57
        Me.lblPainter4.Text = "In Paint Dept."
        Me.lblPainter4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(399, 112)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 27)
        Me.Label22.TabIndex = 56
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(336, 112)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 27)
        Me.Label21.TabIndex = 55
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(260, 112)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 27)
        Me.Label20.TabIndex = 54
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(197, 112)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 27)
        Me.Label19.TabIndex = 53
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(134, 112)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 27)
        Me.Label18.TabIndex = 52
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.ForeColor = System.Drawing.Color.Blue
        Me.Label17.Location = New System.Drawing.Point(399, 78)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 27)
        Me.Label17.TabIndex = 51
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(336, 78)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 27)
        Me.Label16.TabIndex = 50
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(260, 78)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 27)
        Me.Label15.TabIndex = 49
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(197, 78)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 27)
        Me.Label14.TabIndex = 48
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(134, 78)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 27)
        Me.Label13.TabIndex = 47
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPainter3
        '
        Me.lblPainter3.AutoSize = True
        Me.lblPainter3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPainter3.Location = New System.Drawing.Point(5, 112)
        Me.lblPainter3.Margin = New System.Windows.Forms.Padding(2)
        Me.lblPainter3.Name = "lblPainter3"
        Me.lblPainter3.Size = New System.Drawing.Size(122, 27)
        Me.lblPainter3.TabIndex = 6
        Me.lblPainter3.Text = "In Paint Dept."
        Me.lblPainter3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPainter2
        '
        Me.lblPainter2.AutoSize = True
        Me.lblPainter2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPainter2.Location = New System.Drawing.Point(5, 78)
        Me.lblPainter2.Margin = New System.Windows.Forms.Padding(2)
        Me.lblPainter2.Name = "lblPainter2"
        Me.lblPainter2.Size = New System.Drawing.Size(122, 27)
        Me.lblPainter2.TabIndex = 6
        Me.lblPainter2.Text = "In Paint Dept."
        Me.lblPainter2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(399, 180)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 27)
        Me.Label10.TabIndex = 46
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(336, 180)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 27)
        Me.Label8.TabIndex = 45
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(399, 44)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 27)
        Me.Label6.TabIndex = 44
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(336, 44)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 27)
        Me.Label4.TabIndex = 43
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Location = New System.Drawing.Point(399, 5)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 32)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Total" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Amount"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(336, 5)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 32)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Total" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Hours"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(5, 180)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 27)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "All Paint in Production"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(260, 180)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(69, 27)
        Me.Label40.TabIndex = 40
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label39.ForeColor = System.Drawing.Color.Blue
        Me.Label39.Location = New System.Drawing.Point(197, 180)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 27)
        Me.Label39.TabIndex = 39
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(260, 44)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(69, 27)
        Me.Label37.TabIndex = 37
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(197, 44)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 27)
        Me.Label36.TabIndex = 36
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label34.Location = New System.Drawing.Point(260, 5)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(69, 32)
        Me.Label34.TabIndex = 34
        Me.Label34.Text = "Avg" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Amount"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label33.Location = New System.Drawing.Point(197, 5)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 32)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "Avg Hours"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(134, 180)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 27)
        Me.Label24.TabIndex = 24
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPainter1
        '
        Me.lblPainter1.AutoSize = True
        Me.lblPainter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPainter1.Location = New System.Drawing.Point(5, 44)
        Me.lblPainter1.Margin = New System.Windows.Forms.Padding(2)
        Me.lblPainter1.Name = "lblPainter1"
        Me.lblPainter1.Size = New System.Drawing.Size(122, 27)
        Me.lblPainter1.TabIndex = 2
        Me.lblPainter1.Text = "In Paint Dept."
        Me.lblPainter1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Summary"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(134, 5)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 32)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Count"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(134, 44)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 27)
        Me.Label23.TabIndex = 23
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rbnBody)
        Me.GroupBox1.Controls.Add(Me.rbnRef)
        Me.GroupBox1.Location = New System.Drawing.Point(295, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 46)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select phase"
        '
        'rbnBody
        '
        Me.rbnBody.AutoSize = True
        Me.rbnBody.Location = New System.Drawing.Point(93, 19)
        Me.rbnBody.Name = "rbnBody"
        Me.rbnBody.Size = New System.Drawing.Size(99, 17)
        Me.rbnBody.TabIndex = 1
        Me.rbnBody.Text = "Refinish + Body"
        Me.rbnBody.UseVisualStyleBackColor = True
        '
        'rbnRef
        '
        Me.rbnRef.AutoSize = True
        Me.rbnRef.Checked = True
        Me.rbnRef.Location = New System.Drawing.Point(24, 19)
        Me.rbnRef.Name = "rbnRef"
        Me.rbnRef.Size = New System.Drawing.Size(63, 17)
        Me.rbnRef.TabIndex = 0
        Me.rbnRef.TabStop = True
        Me.rbnRef.Text = "Refinish"
        Me.rbnRef.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 213)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(494, 65)
        Me.Panel1.TabIndex = 7
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'FrmPaintSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 278)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tlpPaint)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPaintSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paint Summary"
        Me.tlpPaint.ResumeLayout(False)
        Me.tlpPaint.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPrint As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents tlpPaint As TableLayoutPanel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents lblPainter1 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblPainter3 As Label
    Friend WithEvents lblPainter2 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblPainter4 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbnBody As RadioButton
    Friend WithEvents rbnRef As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
End Class
