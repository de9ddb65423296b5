<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmShop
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
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tlpShop = New System.Windows.Forms.TableLayoutPanel()
        Me.tbxPassword = New System.Windows.Forms.TextBox()
        Me.lblComplete = New System.Windows.Forms.Label()
        Me.lblShopName = New System.Windows.Forms.Label()
        Me.tbxShopName = New System.Windows.Forms.TextBox()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.tbxContact = New System.Windows.Forms.TextBox()
        Me.lblContactTitle = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.tbxAddress = New System.Windows.Forms.TextBox()
        Me.tbxCity = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.lblCell = New System.Windows.Forms.Label()
        Me.lblContactEmail = New System.Windows.Forms.Label()
        Me.tbxState = New System.Windows.Forms.TextBox()
        Me.mtbPhone1 = New System.Windows.Forms.MaskedTextBox()
        Me.mtbPhone3 = New System.Windows.Forms.MaskedTextBox()
        Me.tbxContactEmail = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.mtbZip = New System.Windows.Forms.MaskedTextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblShopNo = New System.Windows.Forms.Label()
        Me.tbxShopNo = New System.Windows.Forms.TextBox()
        Me.tbxTitle = New System.Windows.Forms.TextBox()
        Me.gbxAP = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAPContact = New System.Windows.Forms.Label()
        Me.lblAPPhone = New System.Windows.Forms.Label()
        Me.lblAPEmail = New System.Windows.Forms.Label()
        Me.tbxAPContact = New System.Windows.Forms.TextBox()
        Me.mtbBillingPhone = New System.Windows.Forms.MaskedTextBox()
        Me.tbxAPEmail = New System.Windows.Forms.TextBox()
        Me.btnUser = New System.Windows.Forms.Button()
        Me.tlpShop.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbxAP.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnContinue
        '
        Me.btnContinue.BackColor = System.Drawing.SystemColors.Control
        Me.btnContinue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnContinue.Location = New System.Drawing.Point(234, 527)
        Me.btnContinue.Margin = New System.Windows.Forms.Padding(2)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(296, 24)
        Me.btnContinue.TabIndex = 12
        Me.btnContinue.Text = "Close"
        Me.btnContinue.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancel.Location = New System.Drawing.Point(112, 527)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(118, 24)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'tlpShop
        '
        Me.tlpShop.ColumnCount = 4
        Me.tlpShop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpShop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.tlpShop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.tlpShop.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpShop.Controls.Add(Me.tbxPassword, 2, 12)
        Me.tlpShop.Controls.Add(Me.lblComplete, 1, 13)
        Me.tlpShop.Controls.Add(Me.btnCancel, 1, 16)
        Me.tlpShop.Controls.Add(Me.lblShopName, 1, 1)
        Me.tlpShop.Controls.Add(Me.tbxShopName, 2, 1)
        Me.tlpShop.Controls.Add(Me.lblContact, 1, 2)
        Me.tlpShop.Controls.Add(Me.tbxContact, 2, 2)
        Me.tlpShop.Controls.Add(Me.lblContactTitle, 1, 3)
        Me.tlpShop.Controls.Add(Me.lblAddress, 1, 4)
        Me.tlpShop.Controls.Add(Me.lblCity, 1, 5)
        Me.tlpShop.Controls.Add(Me.tbxAddress, 2, 4)
        Me.tlpShop.Controls.Add(Me.tbxCity, 2, 5)
        Me.tlpShop.Controls.Add(Me.lblState, 1, 6)
        Me.tlpShop.Controls.Add(Me.lblPhone, 1, 8)
        Me.tlpShop.Controls.Add(Me.lblCell, 1, 9)
        Me.tlpShop.Controls.Add(Me.lblContactEmail, 1, 10)
        Me.tlpShop.Controls.Add(Me.tbxState, 2, 6)
        Me.tlpShop.Controls.Add(Me.mtbPhone1, 2, 8)
        Me.tlpShop.Controls.Add(Me.mtbPhone3, 2, 9)
        Me.tlpShop.Controls.Add(Me.tbxContactEmail, 2, 10)
        Me.tlpShop.Controls.Add(Me.lblTitle, 1, 0)
        Me.tlpShop.Controls.Add(Me.lblZip, 1, 7)
        Me.tlpShop.Controls.Add(Me.mtbZip, 2, 7)
        Me.tlpShop.Controls.Add(Me.lblPassword, 1, 12)
        Me.tlpShop.Controls.Add(Me.Label2, 2, 11)
        Me.tlpShop.Controls.Add(Me.Panel2, 2, 3)
        Me.tlpShop.Controls.Add(Me.btnContinue, 2, 16)
        Me.tlpShop.Controls.Add(Me.gbxAP, 0, 14)
        Me.tlpShop.Controls.Add(Me.btnUser, 3, 2)
        Me.tlpShop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpShop.Location = New System.Drawing.Point(3, 3)
        Me.tlpShop.Margin = New System.Windows.Forms.Padding(2)
        Me.tlpShop.Name = "tlpShop"
        Me.tlpShop.RowCount = 18
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 14.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpShop.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpShop.Size = New System.Drawing.Size(642, 578)
        Me.tlpShop.TabIndex = 7
        '
        'tbxPassword
        '
        Me.tbxPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxPassword.Location = New System.Drawing.Point(234, 340)
        Me.tbxPassword.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxPassword.Name = "tbxPassword"
        Me.tbxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxPassword.Size = New System.Drawing.Size(296, 23)
        Me.tbxPassword.TabIndex = 11
        '
        'lblComplete
        '
        Me.lblComplete.AutoSize = True
        Me.lblComplete.BackColor = System.Drawing.Color.White
        Me.tlpShop.SetColumnSpan(Me.lblComplete, 2)
        Me.lblComplete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblComplete.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplete.ForeColor = System.Drawing.Color.Red
        Me.lblComplete.Location = New System.Drawing.Point(111, 365)
        Me.lblComplete.Margin = New System.Windows.Forms.Padding(1)
        Me.lblComplete.Name = "lblComplete"
        Me.lblComplete.Size = New System.Drawing.Size(420, 35)
        Me.lblComplete.TabIndex = 10
        Me.lblComplete.Text = "Please complete the mandatory fields to continue"
        Me.lblComplete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblComplete.Visible = False
        '
        'lblShopName
        '
        Me.lblShopName.AutoSize = True
        Me.lblShopName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShopName.ForeColor = System.Drawing.Color.White
        Me.lblShopName.Location = New System.Drawing.Point(111, 39)
        Me.lblShopName.Margin = New System.Windows.Forms.Padding(1)
        Me.lblShopName.Name = "lblShopName"
        Me.lblShopName.Size = New System.Drawing.Size(120, 24)
        Me.lblShopName.TabIndex = 1
        Me.lblShopName.Text = "Shop Name"
        Me.lblShopName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxShopName
        '
        Me.tbxShopName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxShopName.Location = New System.Drawing.Point(234, 40)
        Me.tbxShopName.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxShopName.Name = "tbxShopName"
        Me.tbxShopName.Size = New System.Drawing.Size(296, 23)
        Me.tbxShopName.TabIndex = 0
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblContact.ForeColor = System.Drawing.Color.White
        Me.lblContact.Location = New System.Drawing.Point(111, 65)
        Me.lblContact.Margin = New System.Windows.Forms.Padding(1)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(120, 24)
        Me.lblContact.TabIndex = 2
        Me.lblContact.Text = "Contact"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxContact
        '
        Me.tbxContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxContact.Location = New System.Drawing.Point(234, 66)
        Me.tbxContact.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxContact.Name = "tbxContact"
        Me.tbxContact.Size = New System.Drawing.Size(296, 23)
        Me.tbxContact.TabIndex = 1
        '
        'lblContactTitle
        '
        Me.lblContactTitle.AutoSize = True
        Me.lblContactTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblContactTitle.ForeColor = System.Drawing.Color.White
        Me.lblContactTitle.Location = New System.Drawing.Point(111, 91)
        Me.lblContactTitle.Margin = New System.Windows.Forms.Padding(1)
        Me.lblContactTitle.Name = "lblContactTitle"
        Me.lblContactTitle.Size = New System.Drawing.Size(120, 24)
        Me.lblContactTitle.TabIndex = 3
        Me.lblContactTitle.Text = "Title"
        Me.lblContactTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAddress.ForeColor = System.Drawing.Color.White
        Me.lblAddress.Location = New System.Drawing.Point(111, 117)
        Me.lblAddress.Margin = New System.Windows.Forms.Padding(1)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(120, 24)
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCity.ForeColor = System.Drawing.Color.White
        Me.lblCity.Location = New System.Drawing.Point(111, 143)
        Me.lblCity.Margin = New System.Windows.Forms.Padding(1)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(120, 24)
        Me.lblCity.TabIndex = 5
        Me.lblCity.Text = "City"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxAddress
        '
        Me.tbxAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxAddress.Location = New System.Drawing.Point(234, 118)
        Me.tbxAddress.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxAddress.Name = "tbxAddress"
        Me.tbxAddress.Size = New System.Drawing.Size(296, 23)
        Me.tbxAddress.TabIndex = 3
        '
        'tbxCity
        '
        Me.tbxCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxCity.Location = New System.Drawing.Point(234, 144)
        Me.tbxCity.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxCity.Name = "tbxCity"
        Me.tbxCity.Size = New System.Drawing.Size(296, 23)
        Me.tbxCity.TabIndex = 4
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblState.ForeColor = System.Drawing.Color.White
        Me.lblState.Location = New System.Drawing.Point(111, 169)
        Me.lblState.Margin = New System.Windows.Forms.Padding(1)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(120, 24)
        Me.lblState.TabIndex = 6
        Me.lblState.Text = "State"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPhone.ForeColor = System.Drawing.Color.White
        Me.lblPhone.Location = New System.Drawing.Point(111, 221)
        Me.lblPhone.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(120, 24)
        Me.lblPhone.TabIndex = 7
        Me.lblPhone.Text = "Business Phone"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCell
        '
        Me.lblCell.AutoSize = True
        Me.lblCell.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCell.ForeColor = System.Drawing.Color.White
        Me.lblCell.Location = New System.Drawing.Point(111, 247)
        Me.lblCell.Margin = New System.Windows.Forms.Padding(1)
        Me.lblCell.Name = "lblCell"
        Me.lblCell.Size = New System.Drawing.Size(120, 24)
        Me.lblCell.TabIndex = 7
        Me.lblCell.Text = "Conrtact Cell Phone"
        Me.lblCell.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactEmail
        '
        Me.lblContactEmail.AutoSize = True
        Me.lblContactEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContactEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblContactEmail.ForeColor = System.Drawing.Color.White
        Me.lblContactEmail.Location = New System.Drawing.Point(111, 273)
        Me.lblContactEmail.Margin = New System.Windows.Forms.Padding(1)
        Me.lblContactEmail.Name = "lblContactEmail"
        Me.lblContactEmail.Size = New System.Drawing.Size(120, 24)
        Me.lblContactEmail.TabIndex = 14
        Me.lblContactEmail.Text = "Contact Email"
        Me.lblContactEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbxState
        '
        Me.tbxState.Location = New System.Drawing.Point(234, 170)
        Me.tbxState.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxState.Name = "tbxState"
        Me.tbxState.Size = New System.Drawing.Size(30, 23)
        Me.tbxState.TabIndex = 5
        '
        'mtbPhone1
        '
        Me.mtbPhone1.Location = New System.Drawing.Point(234, 222)
        Me.mtbPhone1.Margin = New System.Windows.Forms.Padding(2, 2, 23, 2)
        Me.mtbPhone1.Mask = "(999) 000-0000"
        Me.mtbPhone1.Name = "mtbPhone1"
        Me.mtbPhone1.Size = New System.Drawing.Size(94, 23)
        Me.mtbPhone1.TabIndex = 7
        Me.mtbPhone1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mtbPhone3
        '
        Me.mtbPhone3.Location = New System.Drawing.Point(234, 248)
        Me.mtbPhone3.Margin = New System.Windows.Forms.Padding(2, 2, 23, 2)
        Me.mtbPhone3.Mask = "(999) 000-0000"
        Me.mtbPhone3.Name = "mtbPhone3"
        Me.mtbPhone3.Size = New System.Drawing.Size(94, 23)
        Me.mtbPhone3.TabIndex = 9
        Me.mtbPhone3.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbxContactEmail
        '
        Me.tbxContactEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxContactEmail.Location = New System.Drawing.Point(234, 274)
        Me.tbxContactEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxContactEmail.Name = "tbxContactEmail"
        Me.tbxContactEmail.Size = New System.Drawing.Size(296, 23)
        Me.tbxContactEmail.TabIndex = 10
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.tlpShop.SetColumnSpan(Me.lblTitle, 2)
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(112, 2)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(2)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(418, 34)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Enter shop information"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZip
        '
        Me.lblZip.AutoSize = True
        Me.lblZip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZip.ForeColor = System.Drawing.Color.White
        Me.lblZip.Location = New System.Drawing.Point(111, 195)
        Me.lblZip.Margin = New System.Windows.Forms.Padding(1)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(120, 24)
        Me.lblZip.TabIndex = 7
        Me.lblZip.Text = "Zip"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mtbZip
        '
        Me.mtbZip.Location = New System.Drawing.Point(233, 197)
        Me.mtbZip.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.mtbZip.Mask = "00000-9999"
        Me.mtbZip.Name = "mtbZip"
        Me.mtbZip.Size = New System.Drawing.Size(82, 23)
        Me.mtbZip.TabIndex = 6
        Me.mtbZip.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPassword.ForeColor = System.Drawing.Color.White
        Me.lblPassword.Location = New System.Drawing.Point(111, 339)
        Me.lblPassword.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(120, 24)
        Me.lblPassword.TabIndex = 32
        Me.lblPassword.Text = "Password"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(233, 299)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(298, 38)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Enter password to restrict access to settings"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblShopNo)
        Me.Panel2.Controls.Add(Me.tbxShopNo)
        Me.Panel2.Controls.Add(Me.tbxTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(232, 90)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(300, 26)
        Me.Panel2.TabIndex = 2
        '
        'lblShopNo
        '
        Me.lblShopNo.AutoSize = True
        Me.lblShopNo.ForeColor = System.Drawing.Color.White
        Me.lblShopNo.Location = New System.Drawing.Point(163, 5)
        Me.lblShopNo.Margin = New System.Windows.Forms.Padding(1)
        Me.lblShopNo.Name = "lblShopNo"
        Me.lblShopNo.Size = New System.Drawing.Size(56, 15)
        Me.lblShopNo.TabIndex = 8
        Me.lblShopNo.Text = "Store No."
        Me.lblShopNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblShopNo.Visible = False
        '
        'tbxShopNo
        '
        Me.tbxShopNo.Dock = System.Windows.Forms.DockStyle.Right
        Me.tbxShopNo.ForeColor = System.Drawing.Color.Black
        Me.tbxShopNo.Location = New System.Drawing.Point(220, 2)
        Me.tbxShopNo.Margin = New System.Windows.Forms.Padding(1)
        Me.tbxShopNo.Name = "tbxShopNo"
        Me.tbxShopNo.Size = New System.Drawing.Size(78, 23)
        Me.tbxShopNo.TabIndex = 1
        Me.tbxShopNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbxShopNo.Visible = False
        '
        'tbxTitle
        '
        Me.tbxTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbxTitle.Location = New System.Drawing.Point(2, 2)
        Me.tbxTitle.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxTitle.Name = "tbxTitle"
        Me.tbxTitle.Size = New System.Drawing.Size(129, 23)
        Me.tbxTitle.TabIndex = 0
        '
        'gbxAP
        '
        Me.tlpShop.SetColumnSpan(Me.gbxAP, 4)
        Me.gbxAP.Controls.Add(Me.Label1)
        Me.gbxAP.Controls.Add(Me.lblAPContact)
        Me.gbxAP.Controls.Add(Me.lblAPPhone)
        Me.gbxAP.Controls.Add(Me.lblAPEmail)
        Me.gbxAP.Controls.Add(Me.tbxAPContact)
        Me.gbxAP.Controls.Add(Me.mtbBillingPhone)
        Me.gbxAP.Controls.Add(Me.tbxAPEmail)
        Me.gbxAP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbxAP.ForeColor = System.Drawing.Color.White
        Me.gbxAP.Location = New System.Drawing.Point(3, 404)
        Me.gbxAP.Name = "gbxAP"
        Me.gbxAP.Size = New System.Drawing.Size(636, 104)
        Me.gbxAP.TabIndex = 34
        Me.gbxAP.TabStop = False
        Me.gbxAP.Text = "Account Payable"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(155, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Enter additional billing information if different than above"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblAPContact
        '
        Me.lblAPContact.AutoSize = True
        Me.lblAPContact.ForeColor = System.Drawing.Color.White
        Me.lblAPContact.Location = New System.Drawing.Point(5, 38)
        Me.lblAPContact.Margin = New System.Windows.Forms.Padding(1)
        Me.lblAPContact.MinimumSize = New System.Drawing.Size(176, 0)
        Me.lblAPContact.Name = "lblAPContact"
        Me.lblAPContact.Size = New System.Drawing.Size(176, 15)
        Me.lblAPContact.TabIndex = 15
        Me.lblAPContact.Text = "Contact"
        Me.lblAPContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAPPhone
        '
        Me.lblAPPhone.AutoSize = True
        Me.lblAPPhone.ForeColor = System.Drawing.Color.White
        Me.lblAPPhone.Location = New System.Drawing.Point(204, 37)
        Me.lblAPPhone.Margin = New System.Windows.Forms.Padding(1)
        Me.lblAPPhone.MinimumSize = New System.Drawing.Size(94, 0)
        Me.lblAPPhone.Name = "lblAPPhone"
        Me.lblAPPhone.Size = New System.Drawing.Size(94, 15)
        Me.lblAPPhone.TabIndex = 11
        Me.lblAPPhone.Text = "Phone"
        Me.lblAPPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAPEmail
        '
        Me.lblAPEmail.AutoSize = True
        Me.lblAPEmail.ForeColor = System.Drawing.Color.White
        Me.lblAPEmail.Location = New System.Drawing.Point(315, 37)
        Me.lblAPEmail.Margin = New System.Windows.Forms.Padding(1)
        Me.lblAPEmail.MinimumSize = New System.Drawing.Size(309, 0)
        Me.lblAPEmail.Name = "lblAPEmail"
        Me.lblAPEmail.Size = New System.Drawing.Size(309, 15)
        Me.lblAPEmail.TabIndex = 16
        Me.lblAPEmail.Text = "Email"
        Me.lblAPEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbxAPContact
        '
        Me.tbxAPContact.Location = New System.Drawing.Point(5, 56)
        Me.tbxAPContact.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxAPContact.Name = "tbxAPContact"
        Me.tbxAPContact.Size = New System.Drawing.Size(176, 23)
        Me.tbxAPContact.TabIndex = 13
        '
        'mtbBillingPhone
        '
        Me.mtbBillingPhone.Location = New System.Drawing.Point(204, 56)
        Me.mtbBillingPhone.Margin = New System.Windows.Forms.Padding(2, 2, 23, 2)
        Me.mtbBillingPhone.Mask = "(999) 000-0000"
        Me.mtbBillingPhone.Name = "mtbBillingPhone"
        Me.mtbBillingPhone.Size = New System.Drawing.Size(94, 23)
        Me.mtbBillingPhone.TabIndex = 18
        Me.mtbBillingPhone.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'tbxAPEmail
        '
        Me.tbxAPEmail.Location = New System.Drawing.Point(318, 56)
        Me.tbxAPEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.tbxAPEmail.Name = "tbxAPEmail"
        Me.tbxAPEmail.Size = New System.Drawing.Size(309, 23)
        Me.tbxAPEmail.TabIndex = 19
        '
        'btnUser
        '
        Me.btnUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUser.Location = New System.Drawing.Point(533, 65)
        Me.btnUser.Margin = New System.Windows.Forms.Padding(1)
        Me.btnUser.Name = "btnUser"
        Me.btnUser.Size = New System.Drawing.Size(108, 24)
        Me.btnUser.TabIndex = 35
        Me.btnUser.Text = "Same as user"
        Me.btnUser.UseVisualStyleBackColor = True
        '
        'FrmShop
        '
        Me.AcceptButton = Me.btnContinue
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.SeaGreen
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(648, 584)
        Me.Controls.Add(Me.tlpShop)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmShop"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "985, 544"
        Me.Text = "Enter Shop Data"
        Me.tlpShop.ResumeLayout(False)
        Me.tlpShop.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gbxAP.ResumeLayout(False)
        Me.gbxAP.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnContinue As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents tlpShop As TableLayoutPanel
    Friend WithEvents lblCell As Label
    Friend WithEvents lblPhone As Label
    Friend WithEvents lblAPEmail As Label
    Friend WithEvents lblTitle As Label
    Friend WithEvents mtbZip As MaskedTextBox
    Friend WithEvents tbxState As TextBox
    Friend WithEvents tbxCity As TextBox
    Friend WithEvents tbxAddress As TextBox
    Friend WithEvents tbxTitle As TextBox
    Friend WithEvents lblState As Label
    Friend WithEvents lblAddress As Label
    Friend WithEvents lblContactTitle As Label
    Friend WithEvents lblContact As Label
    Friend WithEvents lblShopName As Label
    Friend WithEvents lblCity As Label
    Friend WithEvents tbxContact As TextBox
    Friend WithEvents lblZip As Label
    Friend WithEvents tbxShopName As TextBox
    Friend WithEvents lblContactEmail As Label
    Friend WithEvents lblAPContact As Label
    Friend WithEvents tbxContactEmail As TextBox
    Friend WithEvents tbxAPEmail As TextBox
    Friend WithEvents tbxAPContact As TextBox
    Friend WithEvents mtbPhone1 As MaskedTextBox
    Friend WithEvents mtbPhone3 As MaskedTextBox
    Friend WithEvents lblAPPhone As Label
    Friend WithEvents mtbBillingPhone As MaskedTextBox
    Friend WithEvents lblComplete As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents tbxPassword As TextBox
    Friend WithEvents lblPassword As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents tbxShopNo As TextBox
    Friend WithEvents gbxAP As GroupBox
    Friend WithEvents lblShopNo As Label
    Friend WithEvents btnUser As Button
End Class
