<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIns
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIns))
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grdMain = New System.Windows.Forms.DataGridView()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvgAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HPD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDetails = New System.Windows.Forms.Button()
        Me.grdDetails = New System.Windows.Forms.DataGridView()
        Me.RO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Writer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Days = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ROHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ROHPD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Arrived = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCloseDetails = New System.Windows.Forms.Button()
        Me.lblSelctIns = New System.Windows.Forms.Label()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(10, 87)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(219, 87)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'grdMain
        '
        Me.grdMain.AllowUserToAddRows = False
        Me.grdMain.AllowUserToResizeRows = False
        Me.grdMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdMain.ColumnHeadersHeight = 40
        Me.grdMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Company, Me.Qty, Me.Sales, Me.AvgDays, Me.AvgAmt, Me.HPD})
        Me.grdMain.Location = New System.Drawing.Point(5, 2)
        Me.grdMain.MultiSelect = False
        Me.grdMain.Name = "grdMain"
        Me.grdMain.ReadOnly = True
        Me.grdMain.RowHeadersVisible = False
        Me.grdMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMain.Size = New System.Drawing.Size(535, 46)
        Me.grdMain.TabIndex = 6
        '
        'Company
        '
        Me.Company.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Company.DefaultCellStyle = DataGridViewCellStyle2
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        Me.Company.ReadOnly = True
        '
        'Qty
        '
        Me.Qty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle3
        Me.Qty.HeaderText = "Qty."
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        Me.Qty.Width = 40
        '
        'Sales
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "C2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Sales.DefaultCellStyle = DataGridViewCellStyle4
        Me.Sales.HeaderText = "Total Sales"
        Me.Sales.Name = "Sales"
        Me.Sales.ReadOnly = True
        '
        'AvgDays
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.AvgDays.DefaultCellStyle = DataGridViewCellStyle5
        Me.AvgDays.HeaderText = "Average Days"
        Me.AvgDays.Name = "AvgDays"
        Me.AvgDays.ReadOnly = True
        Me.AvgDays.Width = 50
        '
        'AvgAmt
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "C0"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.AvgAmt.DefaultCellStyle = DataGridViewCellStyle6
        Me.AvgAmt.HeaderText = "Average Amount"
        Me.AvgAmt.Name = "AvgAmt"
        Me.AvgAmt.ReadOnly = True
        '
        'HPD
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.HPD.DefaultCellStyle = DataGridViewCellStyle7
        Me.HPD.HeaderText = "Average Hours Per Day"
        Me.HPD.Name = "HPD"
        Me.HPD.ReadOnly = True
        '
        'btnDetails
        '
        Me.btnDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDetails.Location = New System.Drawing.Point(462, 87)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnDetails.TabIndex = 7
        Me.btnDetails.Text = "View Details"
        Me.btnDetails.UseVisualStyleBackColor = True
        '
        'grdDetails
        '
        Me.grdDetails.AllowUserToAddRows = False
        Me.grdDetails.AllowUserToResizeRows = False
        Me.grdDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDetails.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdDetails.ColumnHeadersHeight = 40
        Me.grdDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RO, Me.Writer, Me.Sale, Me.Days, Me.ROHours, Me.ROHPD, Me.Arrived, Me.Out})
        Me.grdDetails.Location = New System.Drawing.Point(550, 2)
        Me.grdDetails.Name = "grdDetails"
        Me.grdDetails.ReadOnly = True
        Me.grdDetails.RowHeadersVisible = False
        Me.grdDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdDetails.Size = New System.Drawing.Size(605, 46)
        Me.grdDetails.TabIndex = 8
        '
        'RO
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RO.DefaultCellStyle = DataGridViewCellStyle9
        Me.RO.FillWeight = 106.8807!
        Me.RO.HeaderText = "RO #"
        Me.RO.MinimumWidth = 25
        Me.RO.Name = "RO"
        Me.RO.ReadOnly = True
        '
        'Writer
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Writer.DefaultCellStyle = DataGridViewCellStyle10
        Me.Writer.FillWeight = 128.4733!
        Me.Writer.HeaderText = "Writer"
        Me.Writer.MinimumWidth = 30
        Me.Writer.Name = "Writer"
        Me.Writer.ReadOnly = True
        '
        'Sale
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "C2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Sale.DefaultCellStyle = DataGridViewCellStyle11
        Me.Sale.FillWeight = 119.7059!
        Me.Sale.HeaderText = "Sales $"
        Me.Sale.MinimumWidth = 30
        Me.Sale.Name = "Sale"
        Me.Sale.ReadOnly = True
        '
        'Days
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Days.DefaultCellStyle = DataGridViewCellStyle12
        Me.Days.FillWeight = 77.17288!
        Me.Days.HeaderText = "Days"
        Me.Days.MinimumWidth = 20
        Me.Days.Name = "Days"
        Me.Days.ReadOnly = True
        '
        'ROHours
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N1"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.ROHours.DefaultCellStyle = DataGridViewCellStyle13
        Me.ROHours.FillWeight = 81.98005!
        Me.ROHours.HeaderText = "RO Hours"
        Me.ROHours.MinimumWidth = 20
        Me.ROHours.Name = "ROHours"
        Me.ROHours.ReadOnly = True
        '
        'ROHPD
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N1"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.ROHPD.DefaultCellStyle = DataGridViewCellStyle14
        Me.ROHPD.FillWeight = 81.98005!
        Me.ROHPD.HeaderText = "Hours Per Day"
        Me.ROHPD.MinimumWidth = 20
        Me.ROHPD.Name = "ROHPD"
        Me.ROHPD.ReadOnly = True
        '
        'Arrived
        '
        Me.Arrived.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Format = "d"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Arrived.DefaultCellStyle = DataGridViewCellStyle15
        Me.Arrived.FillWeight = 121.8275!
        Me.Arrived.HeaderText = "Arrival Date"
        Me.Arrived.MinimumWidth = 30
        Me.Arrived.Name = "Arrived"
        Me.Arrived.ReadOnly = True
        Me.Arrived.Width = 80
        '
        'Out
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Format = "d"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Out.DefaultCellStyle = DataGridViewCellStyle16
        Me.Out.FillWeight = 81.98005!
        Me.Out.HeaderText = "Scheduled Out"
        Me.Out.MinimumWidth = 30
        Me.Out.Name = "Out"
        Me.Out.ReadOnly = True
        '
        'btnCloseDetails
        '
        Me.btnCloseDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCloseDetails.Location = New System.Drawing.Point(813, 87)
        Me.btnCloseDetails.Name = "btnCloseDetails"
        Me.btnCloseDetails.Size = New System.Drawing.Size(84, 23)
        Me.btnCloseDetails.TabIndex = 9
        Me.btnCloseDetails.Text = "Close Details"
        Me.btnCloseDetails.UseVisualStyleBackColor = True
        '
        'lblSelctIns
        '
        Me.lblSelctIns.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSelctIns.AutoSize = True
        Me.lblSelctIns.ForeColor = System.Drawing.Color.Blue
        Me.lblSelctIns.Location = New System.Drawing.Point(194, 59)
        Me.lblSelctIns.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSelctIns.Name = "lblSelctIns"
        Me.lblSelctIns.Size = New System.Drawing.Size(217, 13)
        Me.lblSelctIns.TabIndex = 10
        Me.lblSelctIns.Text = "Select an insurance company to view details"
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'frmIns
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1156, 122)
        Me.Controls.Add(Me.lblSelctIns)
        Me.Controls.Add(Me.btnCloseDetails)
        Me.Controls.Add(Me.grdDetails)
        Me.Controls.Add(Me.btnDetails)
        Me.Controls.Add(Me.grdMain)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmIns"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Insurance Company Summary"
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents grdMain As System.Windows.Forms.DataGridView
    Friend WithEvents btnDetails As System.Windows.Forms.Button
    Friend WithEvents grdDetails As System.Windows.Forms.DataGridView
    Friend WithEvents btnCloseDetails As System.Windows.Forms.Button
    Friend WithEvents lblSelctIns As System.Windows.Forms.Label
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AvgDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AvgAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HPD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Writer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ROHours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ROHPD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Arrived As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Out As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
