''' <summary>
''' Lets the user pick a billing cycle, labelling each option with its price from
''' oClsShopProg.Amount. The chosen cycle length in months is kept in oBillingCycleID for the caller
''' to read once the dialog returns OK.
''' </summary>
Public Class frmBillType
    ''' <summary>
    ''' Untyped, so it stays Nothing until a radio button is released, then holds 1, 3 or 12.
    ''' </summary>
    Public oBillingCycleID
    Private Sub RbnMonth_MouseUp(sender As Object, e As MouseEventArgs) Handles rbnMonth.MouseUp
        oBillingCycleID = 1
    End Sub
    Private Sub RbnQtr_MouseUp(sender As Object, e As MouseEventArgs) Handles rbnQtr.MouseUp
        oBillingCycleID = 3
    End Sub
    Private Sub RbnYear_MouseUp(sender As Object, e As MouseEventArgs) Handles rbnYear.MouseUp
        oBillingCycleID = 12
    End Sub
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Nothing means no option was clicked yet, so the dialog stays open.
        If oBillingCycleID Is Nothing Then
            MsgBox("You must select a billing cycle to continue.")
            Exit Sub
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Sub FrmBillType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rbnMonth.Text = "Standard monthly billing (" + FormatCurrency(oClsShopProg.Amount) + ")"
        rbnQtr.Text = "Quarterly billing (" + FormatCurrency(oClsShopProg.Amount * 3) + ")"
        ' Twelve months less 10% is 10.8 months, e.g. an amount of 50 gives 540.
        rbnYear.Text = "Yearly billing (" + FormatCurrency(CDbl(oClsShopProg.Amount) * 10.8) + " Save 10%)"
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If MessageBox.Show("Cancelling out of this form will cancel the program signup." + vbCrLf + "Cancel anyway?", "Billing Setup", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Error) = vbYes Then
            Me.DialogResult = DialogResult.Cancel
        Else
            ' Resetting to None keeps the form open, overriding any result the button itself
            ' assigned.
            Me.DialogResult = DialogResult.None
        End If
    End Sub
End Class
