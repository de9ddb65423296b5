''' <summary>
''' Picks a day or a range of days, and a writer, for the Detail and Go reports (Ctrl+click).
''' FrmMain fills cbxWriters and reads the calendar's selection and chkDay.
''' </summary>
Public Class frmDateRange
    Private Sub FrmDateRange_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.AppIcon
        MonthCalendar1.SetDate(Today)
    End Sub

    ''' <summary>chkDay only means something when one day is picked.</summary>
    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        chkDay.Enabled = e.Start.Date = e.End.Date
    End Sub
End Class
