''' <summary>
''' Sets the time an RO's repairs were completed; it opens on the time the grid holds (now when the
''' cell is empty) and gives the chosen date and time in oTime on OK.
''' </summary>
Public Class FrmTimes
    Public oTime As Date

    Public Sub New(ByVal oCompleted As Object)
        InitializeComponent()
        oTime = If(IsDate(oCompleted), CDate(oCompleted), Now)
        dtpDate.Value = oTime.Date
        dtpTime.Value = oTime
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        oTime = dtpDate.Value.Date.Add(dtpTime.Value.TimeOfDay)
    End Sub
End Class
