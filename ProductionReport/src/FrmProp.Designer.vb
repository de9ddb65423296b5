<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProp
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
        Me.tlp3 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnProdProp = New System.Windows.Forms.Button()
        Me.BtnROProp = New System.Windows.Forms.Button()
        Me.BtnShopProgramProp = New System.Windows.Forms.Button()
        Me.BtnShopProp = New System.Windows.Forms.Button()
        Me.BtnUserPrefProp = New System.Windows.Forms.Button()
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid()
        Me.BtnUserProp = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.tlp3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlp3
        '
        Me.tlp3.ColumnCount = 8
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.tlp3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlp3.Controls.Add(Me.BtnProdProp, 6, 0)
        Me.tlp3.Controls.Add(Me.BtnROProp, 5, 0)
        Me.tlp3.Controls.Add(Me.BtnShopProgramProp, 4, 0)
        Me.tlp3.Controls.Add(Me.BtnShopProp, 3, 0)
        Me.tlp3.Controls.Add(Me.BtnUserPrefProp, 2, 0)
        Me.tlp3.Controls.Add(Me.PropertyGrid1, 1, 1)
        Me.tlp3.Controls.Add(Me.BtnUserProp, 1, 0)
        Me.tlp3.Controls.Add(Me.BtnClose, 3, 2)
        Me.tlp3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp3.Location = New System.Drawing.Point(0, 0)
        Me.tlp3.Name = "tlp3"
        Me.tlp3.RowCount = 4
        Me.tlp3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tlp3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlp3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.tlp3.Size = New System.Drawing.Size(800, 504)
        Me.tlp3.TabIndex = 1
        '
        'BtnProdProp
        '
        Me.BtnProdProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnProdProp.Location = New System.Drawing.Point(663, 3)
        Me.BtnProdProp.Name = "BtnProdProp"
        Me.BtnProdProp.Size = New System.Drawing.Size(125, 27)
        Me.BtnProdProp.TabIndex = 7
        Me.BtnProdProp.Text = "Prod Settings"
        Me.BtnProdProp.UseVisualStyleBackColor = True
        '
        'BtnROProp
        '
        Me.BtnROProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnROProp.Location = New System.Drawing.Point(532, 3)
        Me.BtnROProp.Name = "BtnROProp"
        Me.BtnROProp.Size = New System.Drawing.Size(125, 27)
        Me.BtnROProp.TabIndex = 6
        Me.BtnROProp.Text = "Current RO"
        Me.BtnROProp.UseVisualStyleBackColor = True
        '
        'BtnShopProgramProp
        '
        Me.BtnShopProgramProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnShopProgramProp.Location = New System.Drawing.Point(401, 3)
        Me.BtnShopProgramProp.Name = "BtnShopProgramProp"
        Me.BtnShopProgramProp.Size = New System.Drawing.Size(125, 27)
        Me.BtnShopProgramProp.TabIndex = 5
        Me.BtnShopProgramProp.Text = "Shop Program"
        Me.BtnShopProgramProp.UseVisualStyleBackColor = True
        '
        'BtnShopProp
        '
        Me.BtnShopProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnShopProp.Location = New System.Drawing.Point(270, 3)
        Me.BtnShopProp.Name = "BtnShopProp"
        Me.BtnShopProp.Size = New System.Drawing.Size(125, 27)
        Me.BtnShopProp.TabIndex = 4
        Me.BtnShopProp.Text = "Shop"
        Me.BtnShopProp.UseVisualStyleBackColor = True
        '
        'BtnUserPrefProp
        '
        Me.BtnUserPrefProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnUserPrefProp.Location = New System.Drawing.Point(139, 3)
        Me.BtnUserPrefProp.Name = "BtnUserPrefProp"
        Me.BtnUserPrefProp.Size = New System.Drawing.Size(125, 27)
        Me.BtnUserPrefProp.TabIndex = 3
        Me.BtnUserPrefProp.Text = "User Pref"
        Me.BtnUserPrefProp.UseVisualStyleBackColor = True
        '
        'PropertyGrid1
        '
        Me.tlp3.SetColumnSpan(Me.PropertyGrid1, 6)
        Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGrid1.Location = New System.Drawing.Point(8, 36)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(780, 422)
        Me.PropertyGrid1.TabIndex = 0
        '
        'BtnUserProp
        '
        Me.BtnUserProp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnUserProp.Location = New System.Drawing.Point(8, 3)
        Me.BtnUserProp.Name = "BtnUserProp"
        Me.BtnUserProp.Size = New System.Drawing.Size(125, 27)
        Me.BtnUserProp.TabIndex = 1
        Me.BtnUserProp.Text = "User"
        Me.BtnUserProp.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.tlp3.SetColumnSpan(Me.BtnClose, 2)
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnClose.Location = New System.Drawing.Point(270, 464)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(256, 24)
        Me.BtnClose.TabIndex = 9
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'FrmProp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 504)
        Me.Controls.Add(Me.tlp3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FrmProp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Class Properties"
        Me.tlp3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlp3 As TableLayoutPanel
    Friend WithEvents BtnProdProp As Button
    Friend WithEvents BtnROProp As Button
    Friend WithEvents BtnShopProgramProp As Button
    Friend WithEvents BtnShopProp As Button
    Friend WithEvents BtnUserPrefProp As Button
    Friend WithEvents PropertyGrid1 As PropertyGrid
    Friend WithEvents BtnUserProp As Button
    Friend WithEvents BtnClose As Button
End Class
