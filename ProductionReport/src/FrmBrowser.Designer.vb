<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBrowser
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

    Friend WithEvents btnClose As Button

    Friend WithEvents tlpBrowse As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnEmailPDF As System.Windows.Forms.Button
    Friend WithEvents btnSavePDF As System.Windows.Forms.Button
    Friend WithEvents WebControl1 As VELTELIX.WinForm.WebControl
    Friend WithEvents WebView1 As VELTELIX.WebBrowser.WebView
    Friend WithEvents btnEmailHtm As Button
    Friend WithEvents btnRefresh As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents btnBack As Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.tlpBrowse = New System.Windows.Forms.TableLayoutPanel()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnEmailHtm = New System.Windows.Forms.Button()
        Me.btnEmailPDF = New System.Windows.Forms.Button()
        Me.btnSavePDF = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.WebControl1 = New VELTELIX.WinForm.WebControl()
        Me.WebView1 = New VELTELIX.WebBrowser.WebView()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.tlpBrowse.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Location = New System.Drawing.Point(784, 434)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(155, 24)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'tlpBrowse
        '
        Me.tlpBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.tlpBrowse.ColumnCount = 8
        Me.tlpBrowse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpBrowse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpBrowse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpBrowse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpBrowse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpBrowse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpBrowse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpBrowse.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpBrowse.Controls.Add(Me.btnNext, 2, 1)
        Me.tlpBrowse.Controls.Add(Me.btnEmailHtm, 4, 1)
        Me.tlpBrowse.Controls.Add(Me.btnEmailPDF, 5, 1)
        Me.tlpBrowse.Controls.Add(Me.btnSavePDF, 6, 1)
        Me.tlpBrowse.Controls.Add(Me.btnPrint, 3, 1)
        Me.tlpBrowse.Controls.Add(Me.WebControl1, 0, 0)
        Me.tlpBrowse.Controls.Add(Me.btnClose, 7, 1)
        Me.tlpBrowse.Controls.Add(Me.btnRefresh, 0, 1)
        Me.tlpBrowse.Controls.Add(Me.btnBack, 1, 1)
        Me.tlpBrowse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBrowse.Location = New System.Drawing.Point(5, 5)
        Me.tlpBrowse.Name = "tlpBrowse"
        Me.tlpBrowse.RowCount = 2
        Me.tlpBrowse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBrowse.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpBrowse.Size = New System.Drawing.Size(949, 461)
        Me.tlpBrowse.TabIndex = 2
        '
        'btnNext
        '
        Me.btnNext.BackgroundImage = My.Resources.Resources.SymbolRecordNext
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Location = New System.Drawing.Point(60, 431)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 30)
        Me.btnNext.TabIndex = 9
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnEmailHtm
        '
        Me.btnEmailHtm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEmailHtm.Location = New System.Drawing.Point(271, 434)
        Me.btnEmailHtm.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnEmailHtm.Name = "btnEmailHtm"
        Me.btnEmailHtm.Size = New System.Drawing.Size(151, 24)
        Me.btnEmailHtm.TabIndex = 4
        Me.btnEmailHtm.Text = "Email as Web Page"
        Me.btnEmailHtm.UseVisualStyleBackColor = True
        Me.btnEmailHtm.Visible = False
        '
        'btnEmailPDF
        '
        Me.btnEmailPDF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEmailPDF.Location = New System.Drawing.Point(442, 434)
        Me.btnEmailPDF.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnEmailPDF.Name = "btnEmailPDF"
        Me.btnEmailPDF.Size = New System.Drawing.Size(151, 24)
        Me.btnEmailPDF.TabIndex = 3
        Me.btnEmailPDF.Text = "Email as PDF"
        Me.btnEmailPDF.UseVisualStyleBackColor = True
        '
        'btnSavePDF
        '
        Me.btnSavePDF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSavePDF.Location = New System.Drawing.Point(613, 434)
        Me.btnSavePDF.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnSavePDF.Name = "btnSavePDF"
        Me.btnSavePDF.Size = New System.Drawing.Size(151, 24)
        Me.btnSavePDF.TabIndex = 4
        Me.btnSavePDF.Text = "Save as PDF"
        Me.btnSavePDF.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrint.Location = New System.Drawing.Point(100, 434)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(10, 3, 10, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(151, 24)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'WebControl1
        '
        Me.WebControl1.BackColor = System.Drawing.Color.White
        Me.tlpBrowse.SetColumnSpan(Me.WebControl1, 8)
        Me.WebControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebControl1.Location = New System.Drawing.Point(3, 3)
        Me.WebControl1.Name = "WebControl1"
        Me.WebControl1.Size = New System.Drawing.Size(943, 425)
        Me.WebControl1.TabIndex = 6
        Me.WebControl1.Text = "WebControl1"
        Me.WebControl1.WebView = Me.WebView1
        '
        'btnRefresh
        '
        Me.btnRefresh.BackgroundImage = My.Resources.Resources.SymbolRefresh
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefresh.Location = New System.Drawing.Point(0, 431)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(30, 30)
        Me.btnRefresh.TabIndex = 7
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.BackgroundImage = My.Resources.Resources.SymbolRecordPrevious
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBack.Location = New System.Drawing.Point(30, 431)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(30, 30)
        Me.btnBack.TabIndex = 8
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'FrmBrowser
        '
        Me.AcceptButton = Me.btnPrint
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkCyan
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(959, 471)
        Me.Controls.Add(Me.tlpBrowse)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmBrowser"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "obroRa Technologies Browser"
        Me.tlpBrowse.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
