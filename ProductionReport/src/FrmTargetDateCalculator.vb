Imports System.Text

Partial Public Class FrmTarget
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load a target date - just need it's level 0, rest pulled in grid
    ''' If the RO data differs from the estimate, display a message to pass the RO data to the estimate
    ''' </summary>
    Private Function LoadTarget() As Boolean
        Dim oResults As DialogResult
        Dim oPriorEstHrs As Single = 0.0
        Dim oPriorEstDays As Single = 0.0
        Dim oNewDays2Add As Single = 0.0
        Dim oPriorEstAmt As Decimal = 0.00
        Dim font As New Font("Microsoft Sans Serif", 8.5, FontStyle.Bold)
        Try
            ' Adds up the hours and amounts of the rows already in oInsDT, counting any
            ' non-numeric cell as 0, to compare them with the RO values. For example, rows of 10
            ' and 0 hours give a prior total of 10.
            For i As Int16 = 0 To oInsDT.Rows.Count - 1
                oPriorEstHrs += IIf(IsNumeric(oInsDT.Rows(i).Item("Hours")), oInsDT.Rows(i).Item("Hours"), 0)
                oPriorEstAmt += IIf(IsNumeric(oInsDT.Rows(i).Item("Amount")), oInsDT.Rows(i).Item("Amount"), 0)
            Next

            ' Only the first mismatch found is reported. Hours are checked before amount, so an
            ' amount difference is raised only when the hours match or are both numeric and equal.
            ' If nothing differs, oResults keeps its default value and no supplement is inserted.
            If Not IsNumeric(dr.Item("RO Hours")) Then
                oResults = MessageBox.Show("Mismatch of RO hours." & vbNewLine & "RO had " & oPriorEstHrs & " hours And estimate now has no hours.", "Target Date Calculator",
                                           MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            ElseIf oPriorEstHrs <> dr.Item("RO Hours") Then
                ' Only a YesNo prompt can return Yes. For example, a prior total of 10 against RO
                ' Hours of 14 offers a 4-hour supplement.
                oResults = MessageBox.Show("Mismatch of RO hours." & vbNewLine & "RO had " & oPriorEstHrs & " hours And estimate now has " & dr.Item("RO Hours") & " hours." & vbNewLine & "Continue to add " & dr.Item("RO Hours") - oPriorEstHrs & " hours as supplement?", "Target Date Calculator",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ElseIf Not IsNumeric(dr.Item("Estimate $")) Then
                oResults = MessageBox.Show("Mismatch of estimate amount." & vbNewLine & "RO had " & FormatCurrency(oPriorEstAmt) & " and estimate now has nothing.", "Target Date Calculator",
                                           MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ElseIf oPriorEstAmt <> dr.Item("Estimate $") Then
                ' This prompt is reached only when the hours match, so a supplement accepted here
                ' has 0 hours. The grid later labels such a row "(PPI)".
                oResults = MessageBox.Show("Mismatch of estimate amount." & vbNewLine & "RO had " & FormatCurrency(oPriorEstAmt) & " and estimate now has " & dr.Item("Estimate $") & "." & vbNewLine & "Continue to add " & FormatCurrency(dr.Item("Estimate $") - oPriorEstAmt) & " as supplement(PPI)?", "Target Date Calculator",
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            End If

            ' Builds a column list and a matching value list side by side. Each column appended to
            ' oInsSB needs its value appended to oInsVlSB in the same position, or the INSERT
            ' pairs columns with the wrong values.
            If oResults = DialogResult.Yes Then
                Dim oInsSB As New StringBuilder
                Dim oInsVlSB As New StringBuilder
                oInsSB.Append("ShopID")
                oInsVlSB.Append(oClsShop.ID)
                oInsSB.Append(",RONo")
                oInsVlSB.Append("," & dr.Item("RO Number"))
                oInsSB.Append(",InsCoID")
                oInsVlSB.Append("," & oInsDR.Item("ID"))
                oInsSB.Append(",ROHours")
                oInsVlSB.Append("," & dr.Item("RO Hours")) 'this will be the hour of the estimate
                If IsNumeric(dr.Item("Estimate $")) Then
                    oInsSB.Append(",ROAmount")
                    oInsVlSB.Append("," & dr.Item("Estimate $"))
                End If
                oInsSB.Append(",[Start]")
                oInsVlSB.Append("," & WSQ(calStart.SelectionStart))
                oInsSB.Append(",[Level]")
                ' The new row's Level is the number of existing rows. With levels 0 and 1 already
                ' present, the supplement becomes level 2.
                oInsVlSB.Append("," & oInsDT.Rows.Count)
                oInsSB.Append(",[Hours]")
                ' Stores only the added hours, not the new total. For example, 14 minus 10 gives
                ' 4.
                oInsVlSB.Append("," & (CSng(dr.Item("RO Hours")) - oPriorEstHrs))
                If IsNumeric(dr.Item("Estimate $")) Then
                    oInsSB.Append(",Amount")
                    ' The amount difference is stored only when the estimate amount is numeric,
                    ' matching the ROAmount condition above.
                    oInsVlSB.Append("," & Decimal.Subtract(dr.Item("Estimate $"), oPriorEstAmt))
                End If
                oInsSB.Append(",[DaysCust]")
                ' Converts the added hours into days using the current hours-per-day control. For
                ' example, 4 hours at 8 per day gives 0.5.
                oInsVlSB.Append("," & (CSng(dr.Item("RO Hours")) - oPriorEstHrs) / Convert.ToSingle(nudHPD.Value))

                ' The INSERT and the identity SELECT run as one batch. Afterwards, all rows for
                ' this shop and RO are reloaded ordered by Level, replacing oTgtDt so the grid
                ' includes the new supplement.
                ret = Data.GetSingleValue("INSERT Into Targets (" & oInsSB.ToString & ") " &
                                               "Values(" & oInsVlSB.ToString & ")" &
                                               "SELECT NEWID = SCOPE_IDENTITY()")

                If ret.ErrorFound Then
                    Errors.SendSQLError("Insert supplement", ret, True, True)
                Else
                    ret = Data.GetData("SELECT * FROM Targets WHERE ShopID = " & oClsShop.ID & " And RONo = " & dr.Item("RO Number") & " Order by Level")
                    oTgtDt = ret.RetData.Tables(0)
                End If

            End If

            ' Row 0 is the lowest level when the table comes from the ordered reload. An empty
            ' oTgtDt throws here, which lands in the Catch and returns False.
            oTargetID = oTgtDt.Rows(0).Item("ID") 'Level 0 or just first line
            ' Hours per day is taken from the first row before the loop, so every row's Days value
            ' uses the stored setting rather than the control's earlier value.
            nudHPD.Value = oTgtDt.Rows(0).Item("HPDCust")

            ' The same accumulators are reused to build the Totals row. oPriorEstDays was never
            ' added to above, so it still starts at 0.
            oPriorEstHrs = 0.0
            oPriorEstAmt = 0.00
            For i As Int16 = 0 To oTgtDt.Rows.Count - 1
                ' Adds one row per target row, so grid index i lines up with table row i only if
                ' the grid starts empty.
                grdEst.Rows.Add(1)
                If i = 0 Then
                    grdEst.Rows(i).Cells("Level").Value = "Original Estimate"
                Else
                    ' A supplement with zero hours is treated as amount-only and gets the "(PPI)"
                    ' suffix.
                    grdEst.Rows(i).Cells("Level").Value = "Supplement " & i & IIf(CSng(oTgtDt.Rows(i).Item("Hours")) = 0, " (PPI)", "")
                End If
                grdEst.Rows(i).Cells("Hours").Value = CSng(oTgtDt.Rows(i).Item("Hours"))
                oPriorEstHrs += CSng(oTgtDt.Rows(i).Item("Hours"))
                grdEst.Rows(i).Cells("Days").Value = FormatNumber(CSng(oTgtDt.Rows(i).Item("Hours")) / Convert.ToSingle(nudHPD.Value), 2)
                ' The total adds up the per-row values already rounded to 2 places, so it matches
                ' what the grid shows. For example, 10/8 = 1.25 plus 4/8 = 0.50 gives 1.75.
                oPriorEstDays += FormatNumber(CSng(oTgtDt.Rows(i).Item("Hours")) / Convert.ToSingle(nudHPD.Value), 2)
                If IsNumeric(oTgtDt.Rows(i).Item("Amount")) Then
                    grdEst.Rows(i).Cells("Amount").Value = FormatCurrency(oTgtDt.Rows(i).Item("Amount"), 2)
                    ' Rows without a numeric amount show no amount and add nothing to the total.
                    oPriorEstAmt += oTgtDt.Rows(i).Item("Amount")
                End If

            Next
            ' All calculator settings are restored from the first level only. Supplement rows
            ' contribute hours and amounts but no settings.
            With oTgtDt.Rows(0) 'first level
                lblDays.Text = oPriorEstDays
                calStart.SelectionStart = .Item("Start")
                lblStartDate.Text = "Start Date - " & Format(calStart.SelectionStart, "M/d")
                ' A null or non-numeric part count falls back to 0 so the numeric control accepts
                ' it.
                nudNew.Value = If(IsNumeric(.Item("NewCust")), .Item("NewCust"), 0)
                nudLKQ.Value = If(IsNumeric(.Item("LKQCust")), .Item("LKQCust"), 0)
                nudRecon.Value = If(IsNumeric(.Item("ReconCust")), .Item("ReconCust"), 0)
                nudSublet1.Value = If(IsNumeric(.Item("Sublet1Cust")), .Item("Sublet1Cust"), 0)
                nudSublet2.Value = If(IsNumeric(.Item("Sublet2Cust")), .Item("Sublet2Cust"), 0)
                cbxSubletDesc1.Text = .Item("SubletDesc1").ToString
                cbxSubletDesc2.Text = .Item("SubletDesc2").ToString
                ' Each checkbox reads its stored flag through GetBool, with False given as the
                ' fallback.
                chkRound.Checked = GetBool(.Item("RoundCust"), False)
                chkInclToday.Checked = GetBool(.Item("FirstCust"), False)
                chkInclWeekends.Checked = GetBool(.Item("WeekendsCust"), False)
                chkInclHolidays.Checked = GetBool(.Item("HolidaysCust"), False)
            End With

            ' Appends a Totals row after the level rows, shown in the bold font created at the
            ' start.
            grdEst.Rows.Add("", "Totals", oPriorEstHrs, FormatNumber(oPriorEstDays, 2), FormatCurrency(oPriorEstAmt, 2))
            grdEst.Rows(grdEst.RowCount - 1).DefaultCellStyle.Font = font
            grdEst.ClearSelection()

            Return True
        Catch ex As Exception
            ' Any failure, including a database value that cannot be converted, is shown to the
            ' user, and the function reports False.
            MsgBox(ex.Message)
            Return False
        Finally
            ' Runs on both success and failure, so oDoneLoading is set even when loading stops
            ' partway.
            oDoneLoading = True
        End Try
    End Function
    ''' <summary>
    ''' The estimate has no previous target date - 08-18-2020
    ''' </summary>
    ''' <returns>insert just one blank new target number for this estimate with just values from RO</returns>
    Private Function InsertNewTarget() As DataTable
        ' this means that this estimate has never been used to generate a target date
        Dim oInsSB As New StringBuilder
        ' Builds a level-0 target row from the RO values and the current calculator settings,
        ' using the same paired column/value lists as the supplement insert.
        Dim oInsVlSB As New StringBuilder
        Try


            oInsSB.Append("ShopID")
            oInsVlSB.Append(oClsShop.ID)
            oInsSB.Append(",RONo")
            oInsVlSB.Append("," & dr.Item("RO Number"))
            oInsSB.Append(",InsCoID")
            oInsVlSB.Append("," & oInsDR.Item("ID"))
            ' Hours, amount and days columns are left out of the insert entirely when the RO value
            ' is not numeric, rather than being written as 0.
            If IsNumeric(dr.Item("RO Hours")) Then
                oInsSB.Append(",ROHours")
                oInsVlSB.Append("," & dr.Item("RO Hours")) 'this will be the hour of the estimate
            End If
            If IsNumeric(dr.Item("Estimate $")) Then
                oInsSB.Append(",ROAmount")
                oInsVlSB.Append("," & dr.Item("Estimate $"))
            End If


            oInsSB.Append(",[Start]")
            oInsVlSB.Append("," & WSQ(calStart.SelectionStart))
            oInsSB.Append(",[Level]")
            ' The first row for an estimate is always level 0. LoadTarget treats the row in this
            ' position as the original estimate.
            oInsVlSB.Append("," & 0)
            If IsNumeric(dr.Item("RO Hours")) Then
                oInsSB.Append(",[Hours]")
                oInsVlSB.Append("," & CSng(dr.Item("RO Hours")))
            End If
            If IsNumeric(dr.Item("Estimate $")) Then
                oInsSB.Append(",Amount")
                oInsVlSB.Append("," & CDec(dr.Item("Estimate $")))
            End If
            If IsNumeric(dr.Item("RO Hours")) Then
                oInsSB.Append(",[DaysCust]")
                ' Initial days equal RO hours divided by hours per day. For example, 16 hours at 8
                ' per day gives 2.
                oInsVlSB.Append("," & CSng(dr.Item("RO Hours")) / Convert.ToSingle(nudHPD.Value))
            End If
            oInsSB.Append(",[HPDCust]")
            oInsVlSB.Append("," & nudHPD.Value)
            oInsSB.Append(",[RoundCust]")
            ' Checkbox states are stored as 1 or 0 so LoadTarget can restore them through GetBool.
            oInsVlSB.Append("," & IIf(chkRound.Checked, 1, 0))
            oInsSB.Append(",[FirstCust]")
            oInsVlSB.Append("," & IIf(chkInclToday.Checked, 1, 0))
            oInsSB.Append(",[WeekendsCust]")
            oInsVlSB.Append("," & IIf(chkInclWeekends.Checked, 1, 0))
            oInsSB.Append(",[HolidaysCust]")
            oInsVlSB.Append("," & IIf(chkInclHolidays.Checked, 1, 0))

            ' The identity SELECT returns the new row's ID in ret.Ret.
            ret = Data.GetSingleValue("INSERT Into Targets (" & oInsSB.ToString & ") " &
                                               "Values(" & oInsVlSB.ToString & ") " &
                                               "SELECT NEWID = SCOPE_IDENTITY()")

            If ret.ErrorFound Then
                Errors.SendSQLError("Insert new target", ret, True, True)
                ' A database error is reported through SendSQLError, and Nothing is returned
                ' instead of a table.
                Return Nothing
            Else
                ' Keeps the new ID in oTargetID, then fetches just that row so the caller gets a
                ' one-row table shaped like the Targets query in LoadTarget.
                oTargetID = ret.Ret
                ret = Data.GetData("SELECT * FROM Targets WHERE ID = " & oTargetID)
                Return ret.RetData.Tables(0)
            End If
        Catch ex As Exception
            ' Unexpected exceptions are only written to the error log, not shown to the user. The
            ' caller sees Nothing.
            Errors.AddErrorLogString("TDC/Insert new target", "Error attemting to save target date", ex.Message, "")

            Return Nothing
        End Try
    End Function
End Class
