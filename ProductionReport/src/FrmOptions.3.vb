Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Newtonsoft.Json.Linq
Imports VELTELIX.WebBrowser.DOM

Partial Public Class FrmOptions
    Inherits Form


    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(FrmOptions))
        Me.nudColorLen.Name = "nudColorLen"
        Me.nudColorLen.Size = New Drawing.Size(44, 23)
        Me.nudColorLen.TabIndex = 130
        '
        'nudOwnerLen
        '
        Me.nudOwnerLen.Dock = DockStyle.Right
        Me.nudOwnerLen.Location = New Point(403, 273)
        Me.nudOwnerLen.Margin = New Padding(4, 1, 14, 4)
        Me.nudOwnerLen.Name = "nudOwnerLen"
        Me.nudOwnerLen.Size = New Drawing.Size(44, 23)
        Me.nudOwnerLen.TabIndex = 129
        '
        'nudVehLen
        '
        Me.nudVehLen.Dock = DockStyle.Right
        Me.nudVehLen.Location = New Point(403, 241)
        Me.nudVehLen.Margin = New Padding(4, 1, 14, 4)
        Me.nudVehLen.Name = "nudVehLen"
        Me.nudVehLen.Size = New Drawing.Size(44, 23)
        Me.nudVehLen.TabIndex = 127
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label88, 6)
        Me.Label88.Dock = DockStyle.Fill
        Me.Label88.Font = New Drawing.Font("Calibri", 13.8!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New Point(1, 14)
        Me.Label88.Margin = New Padding(1)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New Drawing.Size(912, 38)
        Me.Label88.TabIndex = 6
        Me.Label88.Text = "Printing Column Width Limits"
        Me.Label88.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label91, 4)
        Me.Label91.Dock = DockStyle.Fill
        Me.Label91.Location = New Point(14, 54)
        Me.Label91.Margin = New Padding(1)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New Drawing.Size(886, 118)
        Me.Label91.TabIndex = 137
        Me.Label91.Text = resources.GetString("Label91.Text")
        '
        'chkStack
        '
        Me.chkStack.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.chkStack, 4)
        Me.chkStack.Dock = DockStyle.Fill
        Me.chkStack.Location = New Point(14, 174)
        Me.chkStack.Margin = New Padding(1)
        Me.chkStack.Name = "chkStack"
        Me.chkStack.Size = New Drawing.Size(886, 30)
        Me.chkStack.TabIndex = 128
        Me.chkStack.Text = "Stack sublet items  -  For sublet items only. This will stack all items. Takes up" &
    " more space but much easier to read."
        Me.chkStack.TextAlign = ContentAlignment.MiddleCenter
        Me.chkStack.UseVisualStyleBackColor = True
        '
        'TabPage28
        '
        Me.TabPage28.BackColor = Color.DarkKhaki
        Me.TabPage28.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage28.Location = New Point(4, 24)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New Drawing.Size(914, 580)
        Me.TabPage28.TabIndex = 47
        Me.TabPage28.Tag = "28"
        Me.TabPage28.Text = "28"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label66, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Button19, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnStartupFlow, 2, 2)
        Me.TableLayoutPanel3.Dock = DockStyle.Fill
        Me.TableLayoutPanel3.Location = New Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.Size = New Drawing.Size(914, 580)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label66, 3)
        Me.Label66.Dock = DockStyle.Fill
        Me.Label66.Font = New Drawing.Font("Calibri", 12.0!, CType((FontStyle.Bold Or FontStyle.Italic), FontStyle), GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = Color.Blue
        Me.Label66.Location = New Point(183, 31)
        Me.Label66.Margin = New Padding(1)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New Drawing.Size(544, 58)
        Me.Label66.TabIndex = 70
        Me.Label66.Text = "Various Crab Web Pages"
        Me.Label66.TextAlign = ContentAlignment.MiddleCenter
        '
        'Button19
        '
        Me.Button19.Location = New Point(185, 93)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New Drawing.Size(173, 37)
        Me.Button19.TabIndex = 72
        Me.Button19.Text = "View Vehicle Process"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'BtnStartupFlow
        '
        Me.BtnStartupFlow.Location = New Point(367, 93)
        Me.BtnStartupFlow.Name = "BtnStartupFlow"
        Me.BtnStartupFlow.Size = New Drawing.Size(173, 37)
        Me.BtnStartupFlow.TabIndex = 71
        Me.BtnStartupFlow.Text = "Startup Flow Chart"
        Me.BtnStartupFlow.UseVisualStyleBackColor = True
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.tlpTracker)
        Me.TabPage29.Location = New Point(4, 24)
        Me.TabPage29.Margin = New Padding(2)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New Drawing.Size(914, 580)
        Me.TabPage29.TabIndex = 48
        Me.TabPage29.Tag = "29"
        Me.TabPage29.Text = "29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'tlpTracker
        '
        Me.tlpTracker.BackColor = Color.DarkKhaki
        Me.tlpTracker.ColumnCount = 7
        Me.tlpTracker.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 40.0!))
        Me.tlpTracker.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.33333!))
        Me.tlpTracker.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 27.0!))
        Me.tlpTracker.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.33333!))
        Me.tlpTracker.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 27.0!))
        Me.tlpTracker.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 33.33333!))
        Me.tlpTracker.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 58.0!))
        Me.tlpTracker.Controls.Add(Me.Label67, 1, 1)
        Me.tlpTracker.Controls.Add(Me.Panel8, 2, 3)
        Me.tlpTracker.Controls.Add(Me.lbxNotTracked, 1, 3)
        Me.tlpTracker.Controls.Add(Me.Label68, 1, 2)
        Me.tlpTracker.Controls.Add(Me.Label69, 3, 2)
        Me.tlpTracker.Controls.Add(Me.lbxTracked, 3, 3)
        Me.tlpTracker.Controls.Add(Me.tlpTrackData, 5, 3)
        Me.tlpTracker.Controls.Add(Me.llbHelpTracker, 5, 0)
        Me.tlpTracker.Dock = DockStyle.Fill
        Me.tlpTracker.Font = New Drawing.Font("Calibri", 12.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.tlpTracker.Location = New Point(0, 0)
        Me.tlpTracker.Margin = New Padding(1)
        Me.tlpTracker.Name = "tlpTracker"
        Me.tlpTracker.RowCount = 5
        Me.tlpTracker.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        Me.tlpTracker.RowStyles.Add(New RowStyle(SizeType.Absolute, 60.0!))
        Me.tlpTracker.RowStyles.Add(New RowStyle(SizeType.Absolute, 27.0!))
        Me.tlpTracker.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.tlpTracker.RowStyles.Add(New RowStyle(SizeType.Absolute, 30.0!))
        Me.tlpTracker.Size = New Drawing.Size(914, 580)
        Me.tlpTracker.TabIndex = 1
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.tlpTracker.SetColumnSpan(Me.Label67, 5)
        Me.Label67.Dock = DockStyle.Fill
        Me.Label67.Font = New Drawing.Font("Calibri", 16.0!, CType((FontStyle.Bold Or FontStyle.Italic), FontStyle), GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = Color.Blue
        Me.Label67.Location = New Point(41, 31)
        Me.Label67.Margin = New Padding(1)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New Drawing.Size(814, 58)
        Me.Label67.TabIndex = 70
        Me.Label67.Text = "Tracker Manager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label67.TextAlign = ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.BtnAddTrack)
        Me.Panel8.Controls.Add(Me.BtnRemoveTrack)
        Me.Panel8.Location = New Point(296, 119)
        Me.Panel8.Margin = New Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New Drawing.Size(22, 303)
        Me.Panel8.TabIndex = 71
        '
        'BtnAddTrack
        '
        Me.BtnAddTrack.BackgroundImage = My.Resources.Resources.SymbolRightArrow
        Me.BtnAddTrack.BackgroundImageLayout = ImageLayout.Stretch
        Me.BtnAddTrack.Location = New Point(1, 106)
        Me.BtnAddTrack.Margin = New Padding(2)
        Me.BtnAddTrack.Name = "BtnAddTrack"
        Me.BtnAddTrack.Size = New Drawing.Size(22, 22)
        Me.BtnAddTrack.TabIndex = 35
        Me.BtnAddTrack.UseVisualStyleBackColor = True
        Me.BtnAddTrack.Visible = False
        '
        'BtnRemoveTrack
        '
        Me.BtnRemoveTrack.BackgroundImage = My.Resources.Resources.SymbolLeftArrow
        Me.BtnRemoveTrack.BackgroundImageLayout = ImageLayout.Stretch
        Me.BtnRemoveTrack.Location = New Point(1, 132)
        Me.BtnRemoveTrack.Margin = New Padding(2)
        Me.BtnRemoveTrack.Name = "BtnRemoveTrack"
        Me.BtnRemoveTrack.Size = New Drawing.Size(22, 22)
        Me.BtnRemoveTrack.TabIndex = 37
        Me.BtnRemoveTrack.UseVisualStyleBackColor = True
        Me.BtnRemoveTrack.Visible = False
        '
        'lbxNotTracked
        '
        Me.lbxNotTracked.Dock = DockStyle.Fill
        Me.lbxNotTracked.FormattingEnabled = True
        Me.lbxNotTracked.ItemHeight = 19
        Me.lbxNotTracked.Location = New Point(42, 119)
        Me.lbxNotTracked.Margin = New Padding(2)
        Me.lbxNotTracked.Name = "lbxNotTracked"
        Me.lbxNotTracked.Size = New Drawing.Size(250, 429)
        Me.lbxNotTracked.TabIndex = 72
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Dock = DockStyle.Fill
        Me.Label68.Location = New Point(41, 91)
        Me.Label68.Margin = New Padding(1)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New Drawing.Size(252, 25)
        Me.Label68.TabIndex = 73
        Me.Label68.Text = "Available phases to track"
        Me.Label68.TextAlign = ContentAlignment.BottomCenter
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Dock = DockStyle.Fill
        Me.Label69.Location = New Point(322, 91)
        Me.Label69.Margin = New Padding(1)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New Drawing.Size(252, 25)
        Me.Label69.TabIndex = 74
        Me.Label69.Text = "Tracked phases"
        Me.Label69.TextAlign = ContentAlignment.BottomCenter
        '
        'lbxTracked
        '
        Me.lbxTracked.Dock = DockStyle.Fill
        Me.lbxTracked.FormattingEnabled = True
        Me.lbxTracked.ItemHeight = 19
        Me.lbxTracked.Location = New Point(323, 119)
        Me.lbxTracked.Margin = New Padding(2)
        Me.lbxTracked.Name = "lbxTracked"
        Me.lbxTracked.Size = New Drawing.Size(250, 429)
        Me.lbxTracked.TabIndex = 75
        '
        'tlpTrackData
        '
        Me.tlpTrackData.ColumnCount = 3
        Me.tlpTrackData.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        Me.tlpTrackData.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50.0!))
        Me.tlpTrackData.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 20.0!))
        Me.tlpTrackData.Controls.Add(Me.Panel12, 2, 4)
        Me.tlpTrackData.Controls.Add(Me.Panel10, 2, 2)
        Me.tlpTrackData.Controls.Add(Me.Nud2, 1, 2)
        Me.tlpTrackData.Controls.Add(Me.Label92, 0, 0)
        Me.tlpTrackData.Controls.Add(Me.Label93, 0, 2)
        Me.tlpTrackData.Controls.Add(Me.Label95, 0, 4)
        Me.tlpTrackData.Controls.Add(Me.Nud1, 1, 0)
        Me.tlpTrackData.Controls.Add(Me.Label98, 0, 6)
        Me.tlpTrackData.Controls.Add(Me.Panel9, 2, 0)
        Me.tlpTrackData.Controls.Add(Me.Panel11, 2, 6)
        Me.tlpTrackData.Controls.Add(Me.Nud3, 1, 4)
        Me.tlpTrackData.Dock = DockStyle.Top
        Me.tlpTrackData.Location = New Point(604, 119)
        Me.tlpTrackData.Margin = New Padding(2)
        Me.tlpTrackData.Name = "tlpTrackData"
        Me.tlpTrackData.RowCount = 7
        Me.tlpTrackData.RowStyles.Add(New RowStyle(SizeType.Percent, 25.0!))
        Me.tlpTrackData.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        Me.tlpTrackData.RowStyles.Add(New RowStyle(SizeType.Percent, 25.0!))
        Me.tlpTrackData.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        Me.tlpTrackData.RowStyles.Add(New RowStyle(SizeType.Percent, 25.0!))
        Me.tlpTrackData.RowStyles.Add(New RowStyle(SizeType.Absolute, 13.0!))
        Me.tlpTrackData.RowStyles.Add(New RowStyle(SizeType.Percent, 25.0!))
        Me.tlpTrackData.Size = New Drawing.Size(250, 141)
        Me.tlpTrackData.TabIndex = 76
        Me.tlpTrackData.Visible = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = Color.Yellow
        Me.Panel12.Dock = DockStyle.Fill
        Me.Panel12.Location = New Point(230, 76)
        Me.Panel12.Margin = New Padding(0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New Drawing.Size(20, 25)
        Me.Panel12.TabIndex = 8
        '
        'Panel10
        '
        Me.Panel10.BackColor = Color.Coral
        Me.Panel10.Dock = DockStyle.Fill
        Me.Panel10.Location = New Point(230, 38)
        Me.Panel10.Margin = New Padding(0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New Drawing.Size(20, 25)
        Me.Panel10.TabIndex = 8
        '
        'Nud2
        '
        Me.Nud2.Location = New Point(135, 39)
        Me.Nud2.Margin = New Padding(20, 1, 20, 2)
        Me.Nud2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nud2.Name = "Nud2"
        Me.Nud2.Size = New Drawing.Size(44, 27)
        Me.Nud2.TabIndex = 4
        Me.Nud2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Dock = DockStyle.Fill
        Me.Label92.Location = New Point(1, 1)
        Me.Label92.Margin = New Padding(1)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New Drawing.Size(113, 23)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "Track 1"
        Me.Label92.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Dock = DockStyle.Fill
        Me.Label93.Location = New Point(1, 39)
        Me.Label93.Margin = New Padding(1)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New Drawing.Size(113, 23)
        Me.Label93.TabIndex = 1
        Me.Label93.Text = "Track 2"
        Me.Label93.TextAlign = ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Dock = DockStyle.Fill
        Me.Label95.Location = New Point(1, 77)
        Me.Label95.Margin = New Padding(1)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New Drawing.Size(113, 23)
        Me.Label95.TabIndex = 2
        Me.Label95.Text = "Track 3"
        Me.Label95.TextAlign = ContentAlignment.MiddleCenter
        '
        'Nud1
        '
        Me.Nud1.Location = New Point(135, 1)
        Me.Nud1.Margin = New Padding(20, 1, 20, 2)
        Me.Nud1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nud1.Name = "Nud1"
        Me.Nud1.Size = New Drawing.Size(44, 27)
        Me.Nud1.TabIndex = 3
        Me.Nud1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.tlpTrackData.SetColumnSpan(Me.Label98, 2)
        Me.Label98.Dock = DockStyle.Fill
        Me.Label98.Location = New Point(1, 115)
        Me.Label98.Margin = New Padding(1)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New Drawing.Size(228, 25)
        Me.Label98.TabIndex = 6
        Me.Label98.Text = "All others"
        Me.Label98.TextAlign = ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.BackColor = Color.Red
        Me.Panel9.Dock = DockStyle.Fill
        Me.Panel9.Location = New Point(230, 0)
        Me.Panel9.Margin = New Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New Drawing.Size(20, 25)
        Me.Panel9.TabIndex = 7
        '
        'Panel11
        '
        Me.Panel11.BackColor = Color.Green
        Me.Panel11.Dock = DockStyle.Fill
        Me.Panel11.Location = New Point(230, 114)
        Me.Panel11.Margin = New Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New Drawing.Size(20, 27)
        Me.Panel11.TabIndex = 8
        '
        'Nud3
        '
        Me.Nud3.Location = New Point(135, 77)
        Me.Nud3.Margin = New Padding(20, 1, 20, 2)
        Me.Nud3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nud3.Name = "Nud3"
        Me.Nud3.Size = New Drawing.Size(44, 27)
        Me.Nud3.TabIndex = 5
        Me.Nud3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'llbHelpTracker
        '
        Me.llbHelpTracker.AutoSize = True
        Me.llbHelpTracker.Dock = DockStyle.Fill
        Me.llbHelpTracker.Location = New Point(604, 0)
        Me.llbHelpTracker.Margin = New Padding(2, 0, 2, 0)
        Me.llbHelpTracker.Name = "llbHelpTracker"
        Me.llbHelpTracker.Size = New Drawing.Size(250, 30)
        Me.llbHelpTracker.TabIndex = 77
        Me.llbHelpTracker.TabStop = True
        Me.llbHelpTracker.Text = "Click here for help"
        Me.llbHelpTracker.TextAlign = ContentAlignment.BottomLeft
        '
        'FrmOptions
        '
        Me.AutoScaleDimensions = New SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = AutoScaleMode.Dpi
        Me.BackColor = Color.Green
        Me.ClientSize = New Drawing.Size(1160, 646)
        Me.Controls.Add(Me.tlpMain)
        Me.Font = New Drawing.Font("Calibri", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New Padding(2)
        Me.Name = "FrmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Options and Settings"
        Me.Reports0.ResumeLayout(False)
        Me.tlpReports0.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.tlpMain.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage0.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.tlp0.ResumeLayout(False)
        Me.tlp0.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.tlp1.ResumeLayout(False)
        Me.tlp1.PerformLayout()
        Me.GbxTracker.ResumeLayout(False)
        Me.GbxTracker.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.tlp2.ResumeLayout(False)
        Me.tlp2.PerformLayout()
        Me.tlpQty.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.tlpSubletCt.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.tlp3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.tlp4.ResumeLayout(False)
        Me.tlp4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbxArrival.ResumeLayout(False)
        Me.gbxArrival.PerformLayout()
        CType(Me.nudROLength, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.tlp5.ResumeLayout(False)
        Me.tlp5.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.tlpViewData.ResumeLayout(False)
        CType(Me.grdOptions, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.tlp7.ResumeLayout(False)
        Me.tlp7.PerformLayout()
        Me.tlpCust.ResumeLayout(False)
        Me.tlpCust.PerformLayout()
        CType(Me.nudHPDCust, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.tlpCustDelay.ResumeLayout(False)
        Me.tlpCustDelay.PerformLayout()
        CType(Me.nudReconCust, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSublet2Cust, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSublet1Cust, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLKQCust, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNewCust, ComponentModel.ISupportInitialize).EndInit()
        Me.tlpHolidays.ResumeLayout(False)
        Me.tlpHolidays.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.tlp8.ResumeLayout(False)
        Me.tlp8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.tlp9.ResumeLayout(False)
        Me.tlp9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.Tlp10.ResumeLayout(False)
        Me.Tlp10.PerformLayout()
        Me.TabReports.ResumeLayout(False)
        Me.Reports1.ResumeLayout(False)
        Me.TlpReports1.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Reports2.ResumeLayout(False)
        Me.TlpReports2.ResumeLayout(False)
        Me.TlpReports2.PerformLayout()
        Me.tlpSorting.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Reports3.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Reports4.ResumeLayout(False)
        Me.TlpReports4.ResumeLayout(False)
        Me.TlpReports4.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Reports5.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Reports6.ResumeLayout(False)
        Me.tlpReports6.ResumeLayout(False)
        Me.tlpReports6.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.tlp11.ResumeLayout(False)
        Me.tlp11.PerformLayout()
        Me.tabProdSetting.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.tlp12.ResumeLayout(False)
        Me.tlp12.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.nudBody, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRO, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.tlp13.ResumeLayout(False)
        Me.tlp13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.tlp14.ResumeLayout(False)
        Me.tlp14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.tlp15.ResumeLayout(False)
        Me.tlp15.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.tlp16.ResumeLayout(False)
        Me.tlp16.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.tlp17.ResumeLayout(False)
        Me.tlp17.PerformLayout()
        Me.tlpSubletButtons.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabPage18.ResumeLayout(False)
        Me.tlp18.ResumeLayout(False)
        Me.tlp18.PerformLayout()
        CType(Me.nudScrnHdrFontSize, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudScrnCellFontSize, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPrtHdrFontSize, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPrtCellFontSize, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage26.ResumeLayout(False)
        Me.tlp26.ResumeLayout(False)
        Me.tlp26.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.tlpCopySublet.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TabPage27.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.nudNotesLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPaintLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTechLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPhaseLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInsLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWriterLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubletLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudColorLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOwnerLen, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVehLen, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage28.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.tlpTracker.ResumeLayout(False)
        Me.tlpTracker.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.tlpTrackData.ResumeLayout(False)
        Me.tlpTrackData.PerformLayout()
        CType(Me.Nud2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud3, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
