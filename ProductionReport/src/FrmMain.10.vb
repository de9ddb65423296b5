' Prints production reports from the loaded data, either as one batch of reports chosen in an
' auto-print dialog or as the single report currently shown in the grid. Both paths first check
' that the configured printer name exists among the installed printers. Each print job starts from
' a fresh clone of ProgramPageSettings held in oInstancePageSett, which the job then adjusts. The
' job then hands a DisplayData to BuildPrintFilter and then PrintHTMLPage. In the batch path,
' oAutoPrinting stays set for the whole run, and Copies is put back to 1 at the end.
Imports System.IO
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the auto-print batch: one pass over oClsProd.AutoPrintList for the standard reports,
    ''' then a pass over the sublet codes, all under one progress window.
    ''' </summary>
    Private Sub BtnAutoPrint_Click(sender As Object, e As EventArgs) Handles btnAutoPrint.Click
        ' Starts False and later takes the preview choice from the auto-print dialog, which then
        ' applies to every report in the batch.
        Dim lbPreview As Boolean = 0
        ' A Nothing oDt means no workbook data is loaded, so there is nothing to filter or print.
        If oDt Is Nothing Then
            MessageBox.Show("No Excel file has been opened to display data.", "Program Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim lbPrinterFound As Boolean = False
            ' Compares each installed printer name with the configured name by exact string match,
            ' so a renamed or removed printer fails the check; the loop scans the whole list
            ' without stopping early.
            For Each sPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                If sPrinter.ToString = oReg.oPrinterName Then
                    lbPrinterFound = True
                End If
            Next
            If lbPrinterFound = True Then
                ' Only an OK result from the auto-print dialog starts printing; any other result
                ' leaves the Select Case with nothing printed.
                Using dlg As New FrmAutoPrint
                    dlg.chkPreview.Checked = S.IsAdmin
                    Select Case dlg.ShowDialog
                        Case DialogResult.OK
                            ' Lets the closed dialog repaint away before the long printing loop
                            ' takes over the UI thread.
                            Application.DoEvents()
                            lbPreview = dlg.chkPreview.Checked
                            ' Each batch begins from a fresh clone of the program-wide page
                            ' settings, so the Copies values set below are made on
                            ' oInstancePageSett.
                            oInstancePageSett = CType(ProgramPageSettings.Clone, Printing.PageSettings)
                            ' The message window stays modeless so the loop can keep running;
                            ' FromText shows which report is being printed.
                            Using dlg2 As New dlgMessage
                                dlg2.TitleText = "Auto-Print in process"
                                dlg2.ToText = String.Empty
                                dlg2.Show()
                                Application.DoEvents()
                                ' Stays True for the whole batch and is cleared after the sublet
                                ' lists, or at once when nothing is selected.
                                oAutoPrinting = True
                                ' With no selected entries the flag is cleared and the method
                                ' returns; the Using blocks still dispose both windows on Exit
                                ' Sub.
                                If oClsProd.AutoPrintList.Count = 0 Then
                                    MsgBox("No AutoPrint items selected")
                                    oAutoPrinting = False
                                    Exit Sub
                                End If
                                ' Each entry carries a DataID naming the report, a Count used as
                                ' the copy count, and for some reports a Type; entries with Count
                                ' 0 are skipped. The SByte counter limits the walk to indexes 0
                                ' through 127.
                                For SCn As SByte = 0 To oClsProd.AutoPrintList.Count - 1
                                    If oClsProd.AutoPrintList(SCn).Count > 0 Then
                                        Dim oDD As New ClsProdSettings.DisplayData
                                        ' The report layout comes from DisplayDic keyed by the
                                        ' entry's DataID, and Preview is then set on it to the
                                        ' batch choice.
                                        oDD = oClsProd.DisplayDic(oClsProd.AutoPrintList(SCn).DataID)
                                        oDD.Preview = lbPreview
                                        ' The copy count is set once per entry, so each per-person
                                        ' report printed from this entry uses the same count.
                                        oInstancePageSett.PrinterSettings.Copies = oClsProd.AutoPrintList(SCn).Count
                                        ' DataID values with no Case here print nothing for that
                                        ' entry.
                                        Select Case oClsProd.AutoPrintList(SCn).DataID
                                            Case 6 'Body List
                                                ' Prints one Body List report per name in oBodyList,
                                                ' each limited to that technician.
                                                For SCn2 As Short = 0 To oBodyList.Count - 1
                                                    ' The default filter matches rows whose Body
                                                    ' Technician equals this name.
                                                    oDD.InstanceFilter = "[Body Technician] = " & WSQ(oBodyList.Item(SCn2))
                                                    ' If an entry in oTechGroups.fz has the same Name,
                                                    ' its Filter replaces the technician filter; with
                                                    ' several matches the last one wins.
                                                    If oTechGroups IsNot Nothing AndAlso oTechGroups.fz.Count > 0 Then
                                                        For sCn3 As Byte = 0 To oTechGroups.fz.Count - 1
                                                            If oTechGroups.fz(sCn3).Name = oBodyList.Item(SCn2) Then
                                                                oDD.InstanceFilter = oTechGroups.fz(sCn3).Filter
                                                            End If
                                                        Next
                                                    End If
                                                    ' The title goes on the report and into the progress
                                                    ' window before the UI is pumped so the text shows.
                                                    oDD.Title = "Tech List - " & oBodyList.Item(SCn2)
                                                    dlg2.FromText = oDD.Title
                                                    My.Application.DoEvents()
                                                    ' BuildPrintFilter must run before PrintHTMLPage,
                                                    ' because it is given the DisplayData after
                                                    ' InstanceFilter has been set.
                                                    BuildPrintFilter(oDD)
                                                    PrintHTMLPage(oDD, False)
                                                    ' Clearing the filter keeps a group filter from
                                                    ' carrying into the next technician's pass.
                                                    oDD.InstanceFilter = Nothing
                                                Next
                                                oDD = Nothing
                                            Case 16 'Refinish List
                                                ' Same per-person pattern as the body list, using
                                                ' painters, the Paint Technician column and
                                                ' oPainterGroups.
                                                For SCn2 As Short = 0 To oPaintList.Count - 1
                                                    oDD.InstanceFilter = "[Paint Technician] = " & WSQ(oPaintList.Item(SCn2))
                                                    If oPainterGroups IsNot Nothing AndAlso oPainterGroups.fz.Count > 0 Then
                                                        For sCn3 As Byte = 0 To oPainterGroups.fz.Count - 1
                                                            If oPainterGroups.fz(sCn3).Name = oPaintList.Item(SCn2) Then
                                                                oDD.InstanceFilter = oPainterGroups.fz(sCn3).Filter
                                                            End If
                                                        Next
                                                    End If
                                                    oDD.Title = "Refinish List - " & oPaintList.Item(SCn2)
                                                    dlg2.FromText = oDD.Title
                                                    My.Application.DoEvents()
                                                    BuildPrintFilter(oDD)
                                                    PrintHTMLPage(oDD, False)
                                                    oDD.InstanceFilter = Nothing
                                                Next
                                                oDD = Nothing
                                            Case 8 'Detail Report
                                                ' The bound is midnight at the start of tomorrow, so
                                                ' the less-than test keeps every row completed up to
                                                ' the end of today; if today is Tuesday, Wednesday's
                                                ' date is the bound.
                                                oDD.InstanceFilter = "[Repairs Completed] < " & WSQ(DateAdd(DateInterval.Day, 1, Today))
                                                ' For that Tuesday the title reads "Detail List -
                                                ' Through Tuesday" followed by today's short date.
                                                oDD.Title = "Detail List - Through " & Today.DayOfWeek.ToString & " " & FormatDateTime(Today, DateFormat.ShortDate)
                                                BuildPrintFilter(oDD)
                                                PrintHTMLPage(oDD, False)
                                                oDD = Nothing
                                            Case 15 'Parts List
                                                oDD.Title = "Parts List"
                                                BuildPrintFilter(oDD)
                                                PrintHTMLPage(oDD, False)
                                                oDD = Nothing
                                            Case 2 'Estimator (Pre Production) List
                                                ' A Type of WriterPreProd splits the report into one
                                                ' copy per estimator; any other Type prints a single
                                                ' Pre-Production List.
                                                If oClsProd.AutoPrintList(SCn).Type = "WriterPreProd" Then
                                                    ' The per-writer reports take their columns and
                                                    ' widths from the layout stored under key 1 instead
                                                    ' of this entry's own layout.
                                                    oDD.ColList = oClsProd.DisplayDic(1).ColList
                                                    oDD.WidList = oClsProd.DisplayDic(1).WidList
                                                    For SCn2 As Short = 0 To oWriterList.Count - 1
                                                        ' Nothing entries in oWriterList are skipped, so no
                                                        ' report is printed for them.
                                                        If oWriterList(SCn2) IsNot Nothing Then
                                                            oDD.InstanceFilter = "[Estimator] = " & WSQ(oWriterList.Item(SCn2))
                                                            If oWriterGroups IsNot Nothing AndAlso oWriterGroups.fz.Count > 0 Then
                                                                For sCn3 As Byte = 0 To oWriterGroups.fz.Count - 1
                                                                    If oWriterGroups.fz(sCn3).Name = oWriterList.Item(SCn2) Then
                                                                        oDD.InstanceFilter = oWriterGroups.fz(sCn3).Filter
                                                                    End If
                                                                Next
                                                            End If
                                                            oDD.Title = "Writer (" & oWriterList.Item(SCn2) & ") Pre Production List"
                                                            dlg2.FromText = oDD.Title
                                                            My.Application.DoEvents()
                                                            BuildPrintFilter(oDD)
                                                            PrintHTMLPage(oDD, False)
                                                            oDD.InstanceFilter = Nothing
                                                        End If
                                                    Next
                                                Else
                                                    oDD.Title = "Pre-Production List"
                                                    BuildPrintFilter(oDD)
                                                    PrintHTMLPage(oDD, False)
                                                    oDD = Nothing
                                                End If
                                            Case 3 'Estimator (Production) List
                                                ' A Type of WriterProd splits the Production List
                                                ' per estimator, using the same group-override rule
                                                ' as the other writer reports.
                                                If oClsProd.AutoPrintList(SCn).Type = "WriterProd" Then
                                                    oDD.ColList = oClsProd.DisplayDic(1).ColList
                                                    oDD.WidList = oClsProd.DisplayDic(1).WidList
                                                    For SCn2 As Short = 0 To oWriterList.Count - 1
                                                        oDD.InstanceFilter = "[Estimator] = " & WSQ(oWriterList.Item(SCn2))
                                                        If oWriterGroups IsNot Nothing AndAlso oWriterGroups.fz.Count > 0 Then
                                                            For sCn3 As Byte = 0 To oWriterGroups.fz.Count - 1
                                                                If oWriterGroups.fz(sCn3).Name = oWriterList.Item(SCn2) Then
                                                                    oDD.InstanceFilter = oWriterGroups.fz(sCn3).Filter
                                                                End If
                                                            Next
                                                        End If
                                                        oDD.Title = "Writer (" & oWriterList.Item(SCn2) & ") Production List"
                                                        dlg2.FromText = oDD.Title
                                                        My.Application.DoEvents()
                                                        BuildPrintFilter(oDD)
                                                        PrintHTMLPage(oDD, False)
                                                        oDD.InstanceFilter = Nothing
                                                    Next
                                                Else
                                                    oDD.Title = "Production List"
                                                    BuildPrintFilter(oDD)
                                                    PrintHTMLPage(oDD, False)
                                                    oDD = Nothing
                                                End If
                                            Case 4 'Unassigned List
                                                oDD.Title = "Unassigned List"
                                                BuildPrintFilter(oDD)
                                                PrintHTMLPage(oDD, False)
                                                oDD = Nothing
                                            Case 7 'Refinish List
                                                oDD.Title = "Refinish List"
                                                BuildPrintFilter(oDD)
                                                PrintHTMLPage(oDD, False)
                                                oDD = Nothing
                                            Case 9 'Go List
                                                ' Sets the same end-of-today completion bound as the
                                                ' Detail Report; in the Writer branch the estimator
                                                ' filter assigned next takes its place.
                                                oDD.InstanceFilter = "[Repairs Completed] < " & WSQ(DateAdd(DateInterval.Day, 1, Today))
                                                ' A Type of Writer prints one Go List per estimator;
                                                ' otherwise one Go List is printed.
                                                If oClsProd.AutoPrintList(SCn).Type = "Writer" Then
                                                    oDD.ColList = oClsProd.DisplayDic(1).ColList
                                                    oDD.WidList = oClsProd.DisplayDic(1).WidList
                                                    For SCn2 As Short = 0 To oWriterList.Count - 1
                                                        oDD.InstanceFilter = "[Estimator] = " & WSQ(oWriterList.Item(SCn2))
                                                        If oWriterGroups IsNot Nothing AndAlso oWriterGroups.fz.Count > 0 Then
                                                            For sCn3 As Byte = 0 To oWriterGroups.fz.Count - 1
                                                                If oWriterGroups.fz(sCn3).Name = oWriterList.Item(SCn2) Then
                                                                    oDD.InstanceFilter = oWriterGroups.fz(sCn3).Filter
                                                                End If
                                                            Next
                                                        End If
                                                        oDD.Title = "Writer (" & oWriterList.Item(SCn2) & ") Go List"
                                                        dlg2.FromText = oDD.Title
                                                        My.Application.DoEvents()
                                                        BuildPrintFilter(oDD)
                                                        PrintHTMLPage(oDD, False)
                                                        oDD.InstanceFilter = Nothing
                                                    Next
                                                Else
                                                    oDD.Title = "Go List"
                                                    BuildPrintFilter(oDD)
                                                    PrintHTMLPage(oDD, False)
                                                End If
                                                oDD = Nothing
                                            Case 10 'Express List
                                                oDD.Title = "Express List"
                                                BuildPrintFilter(oDD)
                                                PrintHTMLPage(oDD, False)
                                                oDD = Nothing
                                            Case 13 'Mechanical List
                                                oDD.Title = "Mechanical List"
                                                BuildPrintFilter(oDD)
                                                PrintHTMLPage(oDD, False)
                                                oDD = Nothing
                                            Case 0 'All ROs List
                                                ' A Type of Writer prints one list per estimator in
                                                ' place of the single All ROs List.
                                                If oClsProd.AutoPrintList(SCn).Type = "Writer" Then
                                                    oDD.ColList = oClsProd.DisplayDic(1).ColList
                                                    oDD.WidList = oClsProd.DisplayDic(1).WidList
                                                    For SCn2 As Short = 0 To oWriterList.Count - 1
                                                        oDD.InstanceFilter = "[Estimator] = " & WSQ(oWriterList.Item(SCn2))
                                                        If oWriterGroups IsNot Nothing AndAlso oWriterGroups.fz.Count > 0 Then
                                                            For sCn3 As Byte = 0 To oWriterGroups.fz.Count - 1
                                                                If oWriterGroups.fz(sCn3).Name = oWriterList.Item(SCn2) Then
                                                                    oDD.InstanceFilter = oWriterGroups.fz(sCn3).Filter
                                                                End If
                                                            Next
                                                        End If
                                                        oDD.Title = "Writer List - " & oWriterList.Item(SCn2)
                                                        dlg2.FromText = oDD.Title
                                                        My.Application.DoEvents()
                                                        BuildPrintFilter(oDD)
                                                        PrintHTMLPage(oDD, False)
                                                        oDD.InstanceFilter = Nothing
                                                    Next
                                                    oDD = Nothing
                                                Else
                                                    oDD.Title = "All ROs List"
                                                    BuildPrintFilter(oDD)
                                                    PrintHTMLPage(oDD, False)
                                                    oDD = Nothing
                                                End If
                                            Case 14 'Sublet
                                                oDD.Title = "All Sublet List"
                                                BuildPrintFilter(oDD)
                                                PrintHTMLPage(oDD, False)
                                                oDD = Nothing
                                            Case 5 'Disassembly List
                                                oDD.Title = "Disassembly List"
                                                BuildPrintFilter(oDD)
                                                PrintHTMLPage(oDD, False)
                                                oDD = Nothing
                                        End Select
                                    End If
                                Next
                                ' After the main entries, each sublet code whose auto-print count
                                ' is above zero gets its own report.
                                For Each oKvp As KeyValuePair(Of String, String) In oClsSublet.CodeTitlesDic
                                    If oClsSublet.AutoPrintCtDic(oKvp.Key) > 0 Then
                                        Dim sDD As New ClsProdSettings.DisplayData
                                        ' Every sublet report uses the layout stored under key 14,
                                        ' the same one the All Sublet List uses.
                                        sDD = oClsProd.DisplayDic(14)
                                        sDD.Preview = lbPreview
                                        ' The code's auto-print count becomes the copy count for
                                        ' that code's report.
                                        oInstancePageSett.PrinterSettings.Copies = oClsSublet.AutoPrintCtDic.Item(oKvp.Key)
                                        ' The Like pattern matches the code anywhere in the Codes
                                        ' text; for a key "AB", values "AB" and "XX,AB" both
                                        ' match.
                                        sDD.InstanceFilter = "[Codes] Like '%" & oKvp.Key & "%'"
                                        sDD.Title = "Sublet List - " & oKvp.Value
                                        ' SubletCode is set so that later steps have the code of
                                        ' the report being printed.
                                        sDD.SubletCode = oKvp.Key
                                        dlg2.FromText = sDD.Title
                                        My.Application.DoEvents()
                                        BuildPrintFilter(sDD)
                                        PrintHTMLPage(sDD, False)
                                        sDD.InstanceFilter = Nothing
                                    End If
                                Next
                                ' Ends the batch: clears the auto-print flag and sets the copy
                                ' count back to 1 on oInstancePageSett.
                                oAutoPrinting = False
                                oInstancePageSett.PrinterSettings.Copies = 1
                            End Using
                    End Select
                End Using
            Else
                ' Shown when no installed printer has the configured name; nothing is printed.
                MessageBox.Show("Printer not available. Go to Utilities/Printer and Page Settings/Printer Settings and select a printer.", "obroRa Setup", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints the report now shown in the grid: a right-click previews it at once, and any other
    ''' button opens the print setup dialog first.
    ''' </summary>
    Private Sub BtnPrint_MouseUp(sender As Object, e As MouseEventArgs) Handles btnPrint.MouseUp
        ' An empty grid means there is nothing to print, so no dialog opens.
        If grdMain.Rows.Count = 0 Then
            MessageBox.Show("Nothing to print.", "Printing Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If e.Button = MouseButtons.Right Then 'bypass print dialog
                ' The right-click path skips the setup dialog and previews the active report with
                ' the program's default page settings.
                oInstancePageSett = CType(ProgramPageSettings.Clone, Printing.PageSettings)
                ActiveReport.Preview = True
                ' The manual paths pass True as the second argument, while the batch path above
                ' passes False.
                PrintHTMLPage(ActiveReport, True)
            Else 'use print dialog
                Dim lbPrinterFound As Boolean = False
                For Each sPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                    ' Same exact-name printer check as the auto-print path.
                    If sPrinter.ToString = oReg.oPrinterName Then lbPrinterFound = True
                Next
                If lbPrinterFound Then
                    ' The setup dialog returns Cancel to abort, No to preview or Yes to print.
                    Using dlg As New frmPrintSetup(False)
                        Dim oRes As DialogResult = dlg.ShowDialog
                        If oRes = DialogResult.Cancel Then
                            Exit Sub
                        Else
                            ' Settings from the dialog are put on a fresh clone, so the
                            ' program-wide defaults stay as they were.
                            oInstancePageSett = CType(ProgramPageSettings.Clone, Printing.PageSettings)
                            With oInstancePageSett
                                .Color = dlg.chkColor.Checked
                                .PrinterSettings.Collate = dlg.chkCollate.Checked
                                .Landscape = dlg.rbnLandscape.Checked
                                ' Each margin box must hold a whole number from 0 to 255, or CByte
                                ' throws; Margins takes the values in hundredths of an inch.
                                .Margins = New Printing.Margins(CByte(dlg.tbxLeft.Text), CByte(dlg.tbxRight.Text), CByte(dlg.tbxTop.Text), CByte(dlg.tbxBottom.Text))
                                .PrinterSettings.PrinterName = dlg.cbxPrinters.Text
                                ' The copy count comes from the dialog's oQty value.
                                .PrinterSettings.Copies = dlg.oQty
                            End With
                            Select Case oRes
                                Case DialogResult.No 'preview
                                    ActiveReport.Preview = True
                                    PrintHTMLPage(ActiveReport, True)
                                Case DialogResult.Yes
                                    ' A small notice naming the target printer stays up while the
                                    ' job is sent.
                                    Using dlg2 As New DlgMini("Sent to printer (" & oInstancePageSett.PrinterSettings.PrinterName & ")", 2000, True)
                                        dlg2.Show()
                                        Application.DoEvents()
                                        ActiveReport.Preview = False
                                        PrintHTMLPage(ActiveReport, True)
                                    End Using
                                ' Any other dialog result leaves without printing.
                                Case Else
                                    Exit Sub
                            End Select
                        End If
                    End Using
                    ' Afterwards Preview is turned off and oInstancePageSett is recloned, so
                    ' settings from this job don't carry into the next one.
                    ActiveReport.Preview = False
                    oInstancePageSett = CType(ProgramPageSettings.Clone, Printing.PageSettings)
                Else
                    ' Shown when the configured printer is not installed; nothing is printed.
                    MessageBox.Show("Printer is not available. Go To Utilities/Setup and select a printer.", "obroRa Setup", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If
    End Sub

End Class
