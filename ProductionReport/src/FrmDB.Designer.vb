<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDB
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSQL = New System.Windows.Forms.Button()
        Me.BtnHelp = New System.Windows.Forms.Button()
        Me.BtnSaveShops = New System.Windows.Forms.Button()
        Me.tbxShops = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.BtnSaveUser = New System.Windows.Forms.Button()
        Me.BtnSaveShop = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbxLastname = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbxFirstname = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbxUID = New System.Windows.Forms.TextBox()
        Me.chkDev = New System.Windows.Forms.CheckBox()
        Me.chkAdmin = New System.Windows.Forms.CheckBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.tbxShopNO = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkMulti = New System.Windows.Forms.CheckBox()
        Me.cbxCompanies = New System.Windows.Forms.ComboBox()
        Me.cbxShops = New System.Windows.Forms.ComboBox()
        Me.chkShow = New System.Windows.Forms.CheckBox()
        Me.BtnAddShop = New System.Windows.Forms.Button()
        Me.BtnRemoveShop = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(186, 514)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(113, 52)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "Continue"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Controls.Add(Me.BtnRemoveShop)
        Me.Panel1.Controls.Add(Me.BtnAddShop)
        Me.Panel1.Controls.Add(Me.btnSQL)
        Me.Panel1.Controls.Add(Me.BtnHelp)
        Me.Panel1.Controls.Add(Me.BtnSaveShops)
        Me.Panel1.Controls.Add(Me.tbxShops)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.BtnReset)
        Me.Panel1.Controls.Add(Me.BtnSaveUser)
        Me.Panel1.Controls.Add(Me.BtnSaveShop)
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.tbxLastname)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.tbxFirstname)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.tbxUID)
        Me.Panel1.Controls.Add(Me.chkDev)
        Me.Panel1.Controls.Add(Me.chkAdmin)
        Me.Panel1.Controls.Add(Me.btnFind)
        Me.Panel1.Controls.Add(Me.tbxShopNO)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.chkMulti)
        Me.Panel1.Controls.Add(Me.cbxCompanies)
        Me.Panel1.Controls.Add(Me.cbxShops)
        Me.Panel1.Controls.Add(Me.chkShow)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(484, 582)
        Me.Panel1.TabIndex = 2
        '
        'btnSQL
        '
        Me.btnSQL.Location = New System.Drawing.Point(294, 351)
        Me.btnSQL.Name = "btnSQL"
        Me.btnSQL.Size = New System.Drawing.Size(161, 23)
        Me.btnSQL.TabIndex = 36
        Me.btnSQL.Text = "View db Source"
        Me.btnSQL.UseVisualStyleBackColor = True
        '
        'BtnHelp
        '
        Me.BtnHelp.BackgroundImage = My.Resources.Resources.SymbolHelp
        Me.BtnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnHelp.Location = New System.Drawing.Point(387, 523)
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.Size = New System.Drawing.Size(37, 34)
        Me.BtnHelp.TabIndex = 35
        Me.BtnHelp.UseVisualStyleBackColor = True
        '
        'BtnSaveShops
        '
        Me.BtnSaveShops.Location = New System.Drawing.Point(294, 440)
        Me.BtnSaveShops.Name = "BtnSaveShops"
        Me.BtnSaveShops.Size = New System.Drawing.Size(161, 23)
        Me.BtnSaveShops.TabIndex = 34
        Me.BtnSaveShops.Text = "Save shops for user"
        Me.BtnSaveShops.UseVisualStyleBackColor = True
        Me.BtnSaveShops.Visible = False
        '
        'tbxShops
        '
        Me.tbxShops.Enabled = False
        Me.tbxShops.Location = New System.Drawing.Point(24, 473)
        Me.tbxShops.Name = "tbxShops"
        Me.tbxShops.Size = New System.Drawing.Size(431, 20)
        Me.tbxShops.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(55, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(367, 25)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "telriLia Admin Setup"
        '
        'BtnReset
        '
        Me.BtnReset.Location = New System.Drawing.Point(349, 84)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(75, 23)
        Me.BtnReset.TabIndex = 31
        Me.BtnReset.Text = "Reset"
        Me.BtnReset.UseVisualStyleBackColor = True
        Me.BtnReset.Visible = False
        '
        'BtnSaveUser
        '
        Me.BtnSaveUser.Location = New System.Drawing.Point(294, 377)
        Me.BtnSaveUser.Name = "BtnSaveUser"
        Me.BtnSaveUser.Size = New System.Drawing.Size(161, 23)
        Me.BtnSaveUser.TabIndex = 30
        Me.BtnSaveUser.Text = "Save user on this computer"
        Me.BtnSaveUser.UseVisualStyleBackColor = True
        Me.BtnSaveUser.Visible = False
        '
        'BtnSaveShop
        '
        Me.BtnSaveShop.Location = New System.Drawing.Point(294, 406)
        Me.BtnSaveShop.Name = "BtnSaveShop"
        Me.BtnSaveShop.Size = New System.Drawing.Size(161, 23)
        Me.BtnSaveShop.TabIndex = 29
        Me.BtnSaveShop.Text = "Save shop for user"
        Me.BtnSaveShop.UseVisualStyleBackColor = True
        Me.BtnSaveShop.Visible = False
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(250, 84)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 28
        Me.btnClear.Text = "Clear all"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(24, 514)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 52)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(189, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Select Shop/Location"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(202, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Select Company"
        '
        'tbxLastname
        '
        Me.tbxLastname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxLastname.Location = New System.Drawing.Point(251, 138)
        Me.tbxLastname.Name = "tbxLastname"
        Me.tbxLastname.Size = New System.Drawing.Size(174, 22)
        Me.tbxLastname.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(302, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Last Name"
        '
        'tbxFirstname
        '
        Me.tbxFirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxFirstname.Location = New System.Drawing.Point(63, 138)
        Me.tbxFirstname.Name = "tbxFirstname"
        Me.tbxFirstname.Size = New System.Drawing.Size(158, 22)
        Me.tbxFirstname.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(109, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "First Name"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(151, 84)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 16
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        Me.btnSearch.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(74, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "User ID"
        '
        'tbxUID
        '
        Me.tbxUID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxUID.Location = New System.Drawing.Point(63, 84)
        Me.tbxUID.Name = "tbxUID"
        Me.tbxUID.Size = New System.Drawing.Size(64, 22)
        Me.tbxUID.TabIndex = 2
        '
        'chkDev
        '
        Me.chkDev.AutoSize = True
        Me.chkDev.Location = New System.Drawing.Point(63, 385)
        Me.chkDev.Margin = New System.Windows.Forms.Padding(280, 3, 280, 3)
        Me.chkDev.Name = "chkDev"
        Me.chkDev.Size = New System.Drawing.Size(108, 17)
        Me.chkDev.TabIndex = 13
        Me.chkDev.Text = "Run as Dev CPU"
        Me.chkDev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDev.UseVisualStyleBackColor = True
        '
        'chkAdmin
        '
        Me.chkAdmin.AutoSize = True
        Me.chkAdmin.Location = New System.Drawing.Point(63, 357)
        Me.chkAdmin.Margin = New System.Windows.Forms.Padding(280, 3, 280, 3)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Size = New System.Drawing.Size(123, 17)
        Me.chkAdmin.TabIndex = 12
        Me.chkAdmin.Text = "Run as Administrator"
        Me.chkAdmin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAdmin.UseVisualStyleBackColor = True
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(294, 284)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(75, 23)
        Me.btnFind.TabIndex = 11
        Me.btnFind.Text = "Find"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'tbxShopNO
        '
        Me.tbxShopNO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxShopNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbxShopNO.Location = New System.Drawing.Point(172, 284)
        Me.tbxShopNO.Name = "tbxShopNO"
        Me.tbxShopNO.Size = New System.Drawing.Size(100, 22)
        Me.tbxShopNO.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(97, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Enter shopID"
        '
        'chkMulti
        '
        Me.chkMulti.AutoSize = True
        Me.chkMulti.Enabled = False
        Me.chkMulti.Location = New System.Drawing.Point(63, 422)
        Me.chkMulti.Margin = New System.Windows.Forms.Padding(280, 3, 280, 3)
        Me.chkMulti.Name = "chkMulti"
        Me.chkMulti.Size = New System.Drawing.Size(171, 17)
        Me.chkMulti.TabIndex = 8
        Me.chkMulti.Text = "Use as Multiple shops/regional"
        Me.chkMulti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMulti.UseVisualStyleBackColor = True
        '
        'cbxCompanies
        '
        Me.cbxCompanies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxCompanies.FormattingEnabled = True
        Me.cbxCompanies.Location = New System.Drawing.Point(65, 194)
        Me.cbxCompanies.Name = "cbxCompanies"
        Me.cbxCompanies.Size = New System.Drawing.Size(362, 21)
        Me.cbxCompanies.TabIndex = 4
        '
        'cbxShops
        '
        Me.cbxShops.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxShops.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxShops.FormattingEnabled = True
        Me.cbxShops.Location = New System.Drawing.Point(65, 249)
        Me.cbxShops.Name = "cbxShops"
        Me.cbxShops.Size = New System.Drawing.Size(362, 21)
        Me.cbxShops.TabIndex = 3
        '
        'chkShow
        '
        Me.chkShow.AutoSize = True
        Me.chkShow.Location = New System.Drawing.Point(63, 450)
        Me.chkShow.Name = "chkShow"
        Me.chkShow.Size = New System.Drawing.Size(119, 17)
        Me.chkShow.TabIndex = 2
        Me.chkShow.Text = "Show test start form"
        Me.chkShow.UseVisualStyleBackColor = True
        '
        'BtnAddShop
        '
        Me.BtnAddShop.Location = New System.Drawing.Point(100, 312)
        Me.BtnAddShop.Name = "BtnAddShop"
        Me.BtnAddShop.Size = New System.Drawing.Size(131, 23)
        Me.BtnAddShop.TabIndex = 37
        Me.BtnAddShop.Text = "Add shop to list"
        Me.BtnAddShop.UseVisualStyleBackColor = True
        Me.BtnAddShop.Visible = False
        '
        'BtnRemoveShop
        '
        Me.BtnRemoveShop.Location = New System.Drawing.Point(250, 312)
        Me.BtnRemoveShop.Name = "BtnRemoveShop"
        Me.BtnRemoveShop.Size = New System.Drawing.Size(131, 23)
        Me.BtnRemoveShop.TabIndex = 38
        Me.BtnRemoveShop.Text = "Remove shop from list"
        Me.BtnRemoveShop.UseVisualStyleBackColor = True
        Me.BtnRemoveShop.Visible = False
        '
        'FrmDB
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Firebrick
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(496, 594)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FrmDB"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Database"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnOK As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents chkShow As CheckBox
    Friend WithEvents cbxCompanies As ComboBox
    Friend WithEvents cbxShops As ComboBox
    Friend WithEvents chkMulti As CheckBox
    Friend WithEvents btnFind As Button
    Friend WithEvents tbxShopNO As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents chkAdmin As CheckBox
    Friend WithEvents chkDev As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents tbxLastname As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents tbxFirstname As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnSearch As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents tbxUID As TextBox
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents BtnSaveShop As Button
    Friend WithEvents BtnSaveUser As Button
    Friend WithEvents BtnReset As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents BtnSaveShops As Button
    Friend WithEvents tbxShops As TextBox
    Friend WithEvents BtnHelp As Button
    Friend WithEvents btnSQL As Button
    Friend WithEvents BtnRemoveShop As Button
    Friend WithEvents BtnAddShop As Button
End Class
