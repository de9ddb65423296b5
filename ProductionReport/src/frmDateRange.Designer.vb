<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDateRange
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblWriters = New System.Windows.Forms.Label()
        Me.cbxWriters = New System.Windows.Forms.ComboBox()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.chkDay = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblWriters
        '
        Me.lblWriters.Name = "lblWriters"
        Me.lblWriters.Location = New System.Drawing.Point(12, 12)
        Me.lblWriters.Size = New System.Drawing.Size(200, 20)
        Me.lblWriters.Text = "Writer:"
        '
        'cbxWriters
        '
        Me.cbxWriters.Name = "cbxWriters"
        Me.cbxWriters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxWriters.Location = New System.Drawing.Point(12, 32)
        Me.cbxWriters.Size = New System.Drawing.Size(226, 21)
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.Location = New System.Drawing.Point(12, 62)
        Me.MonthCalendar1.MaxSelectionCount = 366
        '
        'chkDay
        '
        Me.chkDay.Name = "chkDay"
        Me.chkDay.Location = New System.Drawing.Point(12, 226)
        Me.chkDay.Size = New System.Drawing.Size(226, 20)
        Me.chkDay.Text = "That day only (else through that day)"
        '
        'btnOK
        '
        Me.btnOK.Name = "btnOK"
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(72, 254)
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(157, 254)
        Me.btnCancel.Size = New System.Drawing.Size(75, 26)
        Me.btnCancel.Text = "Cancel"
        '
        'frmDateRange
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 290)
        Me.Controls.Add(Me.lblWriters)
        Me.Controls.Add(Me.cbxWriters)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Controls.Add(Me.chkDay)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDateRange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select dates"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblWriters As Label
    Friend WithEvents cbxWriters As ComboBox
    Friend WithEvents MonthCalendar1 As MonthCalendar
    Friend WithEvents chkDay As CheckBox
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
End Class
