<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartup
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

    Friend WithEvents ApplicationTitle1 As Label
    Friend WithEvents Version As Label
    Friend WithEvents Copyright As Label
    Friend WithEvents MainLayoutPanel As TableLayoutPanel
    Friend WithEvents DetailsLayoutPanel As TableLayoutPanel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        MainLayoutPanel = New TableLayoutPanel()
        Panel1 = New Panel()
        Label1 = New Label()
        PictureBox1 = New PictureBox()
        ApplicationTitle1 = New Label()
        Panel2 = New Panel()
        DetailsLayoutPanel = New TableLayoutPanel()
        lblStatus = New Label()
        Copyright = New Label()
        Version = New Label()
        lblTitle2 = New Label()
        ApplicationTitle2 = New Label()
        MainLayoutPanel.SuspendLayout()
        Panel1.SuspendLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        Panel2.SuspendLayout()
        DetailsLayoutPanel.SuspendLayout()
        SuspendLayout()
        ' 
        ' MainLayoutPanel
        ' 
        MainLayoutPanel.BackColor = Color.White
        MainLayoutPanel.BackgroundImageLayout = ImageLayout.Stretch
        MainLayoutPanel.ColumnCount = 2
        MainLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 364F))
        MainLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 150F))
        MainLayoutPanel.Controls.Add(Panel1, 0, 0)
        MainLayoutPanel.Controls.Add(ApplicationTitle1, 0, 1)
        MainLayoutPanel.Controls.Add(Panel2, 0, 4)
        MainLayoutPanel.Controls.Add(lblTitle2, 0, 3)
        MainLayoutPanel.Controls.Add(ApplicationTitle2, 0, 2)
        MainLayoutPanel.Dock = DockStyle.Fill
        MainLayoutPanel.Location = New Point(0, 0)
        MainLayoutPanel.Margin = New Padding(4, 5, 4, 5)
        MainLayoutPanel.Name = "MainLayoutPanel"
        MainLayoutPanel.RowCount = 3
        MainLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 185F))
        MainLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        MainLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 38F))
        MainLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 26F))
        MainLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 50F))
        MainLayoutPanel.Size = New Size(744, 466)
        MainLayoutPanel.TabIndex = 0
        ' 
        ' Panel1
        ' 
        Panel1.BackColor = Color.Transparent
        MainLayoutPanel.SetColumnSpan(Panel1, 2)
        Panel1.Controls.Add(Label1)
        Panel1.Controls.Add(PictureBox1)
        Panel1.Dock = DockStyle.Fill
        Panel1.Location = New Point(12, 12)
        Panel1.Margin = New Padding(12, 12, 12, 12)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(720, 161)
        Panel1.TabIndex = 3
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Calibri", 9.75F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        Label1.Location = New Point(120, 106)
        Label1.Margin = New Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(485, 24)
        Label1.TabIndex = 3
        Label1.Text = "Software Solutions for the Automotive Collision Industry"
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PictureBox1.BackColor = Color.Transparent
        PictureBox1.BackgroundImageLayout = ImageLayout.Zoom
        PictureBox1.Image = My.Resources.Resources.telriLiaLogo
        PictureBox1.Location = New Point(38, 29)
        PictureBox1.Margin = New Padding(33, 34, 33, 34)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(654, 106)
        PictureBox1.TabIndex = 2
        PictureBox1.TabStop = False
        ' 
        ' ApplicationTitle1
        ' 
        ApplicationTitle1.BackColor = Color.Maroon
        MainLayoutPanel.SetColumnSpan(ApplicationTitle1, 2)
        ApplicationTitle1.Font = New Font("Calibri", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ApplicationTitle1.ForeColor = Color.White
        ApplicationTitle1.Location = New Point(4, 190)
        ApplicationTitle1.Margin = New Padding(4, 5, 4, 0)
        ApplicationTitle1.Name = "ApplicationTitle1"
        ApplicationTitle1.Size = New Size(735, 94)
        ApplicationTitle1.TabIndex = 0
        ApplicationTitle1.Text = "Application Title"
        ApplicationTitle1.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' Panel2
        ' 
        Panel2.BackColor = Color.Maroon
        MainLayoutPanel.SetColumnSpan(Panel2, 2)
        Panel2.Controls.Add(DetailsLayoutPanel)
        Panel2.Dock = DockStyle.Fill
        Panel2.Location = New Point(4, 357)
        Panel2.Margin = New Padding(4, 0, 4, 5)
        Panel2.Name = "Panel2"
        Panel2.Size = New Size(736, 104)
        Panel2.TabIndex = 4
        ' 
        ' DetailsLayoutPanel
        ' 
        DetailsLayoutPanel.BackColor = Color.Transparent
        DetailsLayoutPanel.ColumnCount = 2
        DetailsLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        DetailsLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        DetailsLayoutPanel.Controls.Add(lblStatus, 0, 0)
        DetailsLayoutPanel.Controls.Add(Copyright, 1, 1)
        DetailsLayoutPanel.Controls.Add(Version, 0, 1)
        DetailsLayoutPanel.Dock = DockStyle.Fill
        DetailsLayoutPanel.Location = New Point(0, 0)
        DetailsLayoutPanel.Margin = New Padding(4, 5, 4, 5)
        DetailsLayoutPanel.Name = "DetailsLayoutPanel"
        DetailsLayoutPanel.RowCount = 2
        DetailsLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 100F))
        DetailsLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Absolute, 36F))
        DetailsLayoutPanel.Size = New Size(736, 104)
        DetailsLayoutPanel.TabIndex = 1
        ' 
        ' lblStatus
        ' 
        lblStatus.AutoSize = True
        lblStatus.BackColor = Color.Maroon
        DetailsLayoutPanel.SetColumnSpan(lblStatus, 2)
        lblStatus.Dock = DockStyle.Fill
        lblStatus.Font = New Font("Calibri", 12F, FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        lblStatus.ForeColor = Color.White
        lblStatus.Location = New Point(4, 0)
        lblStatus.Margin = New Padding(4, 0, 4, 0)
        lblStatus.Name = "lblStatus"
        lblStatus.Size = New Size(728, 68)
        lblStatus.TabIndex = 2
        lblStatus.Text = "Application Startup"
        lblStatus.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Copyright
        ' 
        Copyright.BackColor = Color.Transparent
        Copyright.Dock = DockStyle.Fill
        Copyright.Font = New Font("Calibri", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Copyright.ForeColor = Color.White
        Copyright.Location = New Point(372, 73)
        Copyright.Margin = New Padding(4, 5, 4, 5)
        Copyright.Name = "Copyright"
        Copyright.Size = New Size(360, 26)
        Copyright.TabIndex = 2
        Copyright.Text = "Copyright"
        Copyright.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' Version
        ' 
        Version.BackColor = Color.Transparent
        Version.Dock = DockStyle.Fill
        Version.Font = New Font("Calibri", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Version.ForeColor = Color.White
        Version.Location = New Point(4, 73)
        Version.Margin = New Padding(4, 5, 4, 5)
        Version.Name = "Version"
        Version.Size = New Size(360, 26)
        Version.TabIndex = 1
        Version.Text = "Version"
        Version.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' lblTitle2
        ' 
        lblTitle2.BackColor = Color.Maroon
        MainLayoutPanel.SetColumnSpan(lblTitle2, 2)
        lblTitle2.Dock = DockStyle.Fill
        lblTitle2.Font = New Font("Calibri", 14.25F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        lblTitle2.ForeColor = Color.White
        lblTitle2.Location = New Point(4, 331)
        lblTitle2.Margin = New Padding(4, 0, 4, 0)
        lblTitle2.Name = "lblTitle2"
        lblTitle2.Size = New Size(736, 26)
        lblTitle2.TabIndex = 1
        lblTitle2.TextAlign = ContentAlignment.TopCenter
        ' 
        ' ApplicationTitle2
        ' 
        ApplicationTitle2.BackColor = Color.Maroon
        MainLayoutPanel.SetColumnSpan(ApplicationTitle2, 2)
        ApplicationTitle2.Dock = DockStyle.Fill
        ApplicationTitle2.Font = New Font("Calibri", 9.75F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(0))
        ApplicationTitle2.ForeColor = Color.White
        ApplicationTitle2.Location = New Point(4, 298)
        ApplicationTitle2.Margin = New Padding(4, 5, 4, 0)
        ApplicationTitle2.Name = "ApplicationTitle2"
        ApplicationTitle2.Size = New Size(736, 33)
        ApplicationTitle2.TabIndex = 1
        ApplicationTitle2.Text = "Application Title"
        ApplicationTitle2.TextAlign = ContentAlignment.BottomCenter
        ' 
        ' frmStartup
        ' 
        AutoScaleDimensions = New SizeF(9F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(744, 466)
        ControlBox = False
        Controls.Add(MainLayoutPanel)
        FormBorderStyle = FormBorderStyle.None
        Margin = New Padding(4, 5, 4, 5)
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmStartup"
        StartPosition = FormStartPosition.CenterScreen
        MainLayoutPanel.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        Panel2.ResumeLayout(False)
        DetailsLayoutPanel.ResumeLayout(False)
        DetailsLayoutPanel.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lblStatus As Label
    Friend WithEvents lblTitle2 As Label
    Friend WithEvents ApplicationTitle2 As Label
End Class
