' Runs a target date calculator form for one repair order row. The constructor stores the row and
' sizes the form. Load fills the sublet lists and binds insurance companies, selects the row's
' insurer, and applies that insurer's defaults. It then either builds a fresh estimate grid from
' the row or passes the saved targets to LoadTarget. The shared fields dr, ret and oInsDR carry
' state between these steps, so cbxInsCo must be bound before LoadSentDR runs, and nudHPD must be
' set before hours are turned into days.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Keys = System.Windows.Forms.Keys

Partial Public Class FrmTarget
    Inherits System.Windows.Forms.Form

    Private oSkipWeekends As Byte = 0 'byte used to minimize changes
    Private oSkipHol As Byte = 0
    ''' <summary>
    ''' SortedDictionary keeps entries in ascending date order whatever order they are added in.
    ''' </summary>
    Private oHol As New SortedDictionary(Of Date, String)
    Private oHolidays As New List(Of String)
    Private oBegin As String = ""
    Private oDoneLoading As Boolean = False
    Private oInsCoColumns As New List(Of String)

    Public Sub New(ByVal oDr As DataRow)

        InitializeComponent()

        Dim str As String = Nothing
        ' Each step stores a label in str before it runs, so the catch can report which step
        ' threw.
        Try

            str = "Failed at copy row."
            dr = oDr

            str = "Failed at set icon."
            Me.Icon = My.Resources.AppIcon

            str = "Failed at header cell."
            grdEst.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

            str = "Failed at set width."
            Me.Width = 1170

            str = "Failed at set height."
            ' Rounds to an integer, e.g. 1170 * 0.65 = 760.5, which CInt rounds to the even 760.
            Me.Height = CInt(Me.Width * 0.65)
            str = Nothing

        Catch ex As Exception
            If Not String.IsNullOrEmpty(str) Then MsgBox("Error: " & str & vbCrLf &
                                                     "Ex msg: " & ex.Message)
        End Try
    End Sub

    Private Sub FmTarget_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim tempcmd As String = ""

        Try
            With cbxSubletDesc1
                .Items.Add("")
                .Items.Add("A/C - Radiator")
                .Items.Add("Air Bags")
                .Items.Add("Alignment")
                .Items.Add("Bumper Plastic")
                .Items.Add("Bumper Metal")
                .Items.Add("Dealer")
                .Items.Add("Glass")
                .Items.Add("Mechanical")
                .Items.Add("Mouldings")
                .Items.Add("Radio")
                .Items.Add("Stripes")
                .Items.Add("Tires")
                .Items.Add("Upholstry")
                .Items.Add("Wheels")
            End With

            ret = Data.GetData("SELECT ID,Company FROM InsCos WHERE ShopID = " &
                               oClsShop.ID & " And ProgID = 4 ORDER BY Sequence,Company")
            cbxInsCo.DataSource = ret.RetData.Tables(0)
            cbxInsCo.ValueMember = "ID"
            cbxInsCo.DisplayMember = "Company"

            ' Copies the finished list so both sublet boxes offer the same choices, including the
            ' blank first entry.
            For Each itm In cbxSubletDesc1.Items
                cbxSubletDesc2.Items.Add(itm)
            Next

            GetInsCoDataRow()

            If LoadSentDR() Then
                SetInsCoProfile()
                Dim oTargDT As DataTable = GetExistingTargets() 'existing target records for the RO
                Dim tempHrsTotal As Decimal = 0
                Dim tempDaysTotal As Decimal = 0
                Dim tempAmtTotal As Decimal = 0
                ' With no saved targets, or a failed query, the grid gets one Original Estimate
                ' row and a Totals row.
                If oTargDT Is Nothing OrElse oTargDT.Rows.Count = 0 Then
                    grdEst.Rows.Add(1)
                    With grdEst.Rows(grdEst.Rows.Count - 1)
                        .Cells("Level").Value = "Original Estimate"
                        ' Non-numeric hours leave the row holding only its label, and every total
                        ' stays zero.
                        If IsNumeric(dr.Item("RO Hours")) Then
                            tempHrsTotal += dr.Item("RO Hours")
                            .Cells("Hours").Value = CSng(dr.Item("RO Hours"))
                            ' Days are hours divided by hours per day, e.g. 20 hours with nudHPD
                            ' at 8 gives 2.5 days.
                            tempDaysTotal += CSng(dr.Item("RO Hours")) / CSng(nudHPD.Value)
                            .Cells("Days").Value = CSng(dr.Item("RO Hours")) / CSng(nudHPD.Value)
                            ' The total takes the amount only when it is numeric, but the cell
                            ' receives the raw value either way.
                            If IsNumeric(dr.Item("Estimate $")) Then tempAmtTotal = CDec(dr.Item("Estimate $"))
                            .Cells("Amount").Value = dr.Item("Estimate $")
                        End If
                    End With
                    btnSave.Visible = True
                    ' The array fills the first five columns in order, leaving the first one
                    ' blank.
                    grdEst.Rows.Add({"", "Totals", tempHrsTotal, tempDaysTotal, tempAmtTotal})
                    grdEst.Rows(grdEst.Rows.Count - 1).DefaultCellStyle.Font =
                        New Font("Microsoft Sans Serif", 8.5, FontStyle.Bold)
                    grdEst.ClearSelection()
                Else
                    ' LoadTarget shows the saved levels with the settings saved on the first one.
                    oInsDT = oTargDT
                    oTgtDt = oTargDT
                    LoadTarget()
                End If

                If oTargDT Is Nothing OrElse oTargDT.Rows.Count > 0 Then btnSave.Visible = False
            Else
                MsgBox("Data from Production failed to load")
            End If

            oDoneLoading = True

        Catch ex As Exception
            MsgBox("Error Target Date Calculator - LoadForm (posted to error log)")
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when no row was passed, or after logging any exception, which makes Load show
    ''' its failure message.
    ''' </summary>
    Private Function LoadSentDR() As Boolean
        Try
            If dr IsNot Nothing Then
                Dim InsCo As Integer?
                ' Matches the row's insurer name against the Company column of each bound row and
                ' takes its ID; if several match, the last one wins.
                For Each item In cbxInsCo.Items
                    If item.row.itemarray(1) = dr.Item("Insurance Company") Then
                        InsCo = item.row.itemarray(0)
                    End If
                Next
                ' A Nothing nullable is not numeric, so an unmatched insurer falls back to the
                ' first list entry.
                If IsNumeric(InsCo) Then
                    cbxInsCo.SelectedValue = InsCo
                Else
                    cbxInsCo.SelectedIndex = 0
                End If
                lblTitle.Text = "Target Date Calculator for RO Number: " & vbCrLf & dr.Item("RO")
                lblEstHours.Text = CStr(dr.Item("RO Hours"))
                If IsNumeric(dr.Item("Estimate $")) Then
                    lblEstimateAmt.Text = FormatCurrency(dr.Item("Estimate $"), 2)
                End If
                tbxWriter.Text = dr.Item("Estimator")
                ' The start date changes only when Vehicle In parses as a date; otherwise the
                ' calendar keeps its current date.
                If IsDate(dr.Item("Vehicle In")) Then
                    calStart.SetDate(CDate(dr.Item("Vehicle In")))
                End If
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Errors.AddErrorLogString("Target/LoadSentDR",
                                     "Error at target date calculator.",
                                     "VB message: " & ex.Message, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saved levels come back ordered by Level. On a query error the user is told and Nothing is
    ''' returned, which Load handles like an empty result.
    ''' </summary>
    Private Function GetExistingTargets() As DataTable
        Dim roNo As Long = CLng(dr.Item("RO Number"))
        ret = Data.GetData("SELECT * FROM Targets WHERE ShopID = " & oClsShop.ID & " And RONo = " & roNo & " Order by Level")
        If ret.ErrorFound Then
            MsgBox("Error found acquiring target data")
            Return Nothing
        Else
            Return ret.RetData.Tables(0)
        End If

    End Function

    ''' <summary>
    ''' Copies the insurer's customer defaults into the option controls. When oInsDR is Nothing, the
    ''' controls keep whatever values they already hold.
    ''' </summary>
    Private Sub SetInsCoProfile()
        If oInsDR IsNot Nothing Then
            With oInsDR
                chkRound.Checked = CBool(.Item("CustRoundUp"))
                chkInclToday.Checked = CBool(.Item("TodayCust"))
                chkInclWeekends.Checked = CBool(.Item("CustWeekends"))
                chkInclHolidays.Checked = CBool(.Item("CustHolidays"))
                nudNew.Value = CDec(.Item("CustNewParts"))
                nudLKQ.Value = CDec(.Item("CustLKQParts"))
                nudRecon.Value = CDec(.Item("CustReconParts"))
                nudSublet1.Value = CDec(.Item("CustSublet1"))
                nudSublet2.Value = CDec(.Item("CustSublet2"))
                nudHPD.Value = CDec(.Item("CustHours"))
            End With
        End If
    End Sub

End Class
