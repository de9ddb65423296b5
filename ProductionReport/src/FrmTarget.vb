<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTarget
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields are wrapped in properties. Assigning a new control moves any
    ''' Handles-clause handlers from the old instance to the new one, so controls should be replaced
    ''' through these fields to keep their handlers.
    ''' </summary>
    Friend WithEvents calStart As System.Windows.Forms.MonthCalendar
    ''' <summary>
    ''' A GroupBox owns the controls placed inside it, so they sit in its Controls collection rather
    ''' than the form's, and a lookup through Me.Controls by name reaches them only if the search is
    ''' recursive.
    ''' </summary>
    Friend WithEvents gbxDelay As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents gbxCalcCust As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerDate As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown Value is a Decimal that must lie between Minimum and Maximum; assigning a
    ''' value outside that range throws ArgumentOutOfRangeException, so numbers loaded from stored
    ''' data need clamping first, and summing several of these into an Integer needs an explicit
    ''' conversion.
    ''' </summary>
    Friend WithEvents nudRecon As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSublet2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSublet1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudLKQ As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudNew As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Label.Text is a String, so a number shown here must be formatted on the way in and parsed
    ''' again if code reads it back.
    ''' </summary>
    Friend WithEvents lblTotalDelay As Label
    Friend WithEvents lblDaysDelayed As Label
    Friend WithEvents lblDays As Label
    Friend WithEvents lblDaysTotal As Label
    Friend WithEvents btnNote As Button
    Friend WithEvents lblTitle As Label
    Friend WithEvents lblProfile As Label
    ''' <summary>
    ''' TextChanged on a TextBox fires on every keystroke and on every assignment from code, so a
    ''' handler that recalculates from this text also runs for partial input.
    ''' </summary>
    Friend WithEvents tbxHolidays As TextBox
    Friend WithEvents Label43 As Label
    ''' <summary>
    ''' CheckedChanged fires when code assigns Checked as well as when the user clicks, so setting
    ''' these boxes during loading runs any handlers attached to them.
    ''' </summary>
    Friend WithEvents chkInclWeekends As CheckBox
    Friend WithEvents chkRound As CheckBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents lblDaysRounded As Label
    Friend WithEvents tlpDelays As TableLayoutPanel
    Friend WithEvents chkInclToday As CheckBox
    ''' <summary>
    ''' Controls inside a TableLayoutPanel are placed by column and row, and GetControlFromPosition
    ''' returns Nothing for an empty cell, so code reading a cell must handle that case.
    ''' </summary>
    Friend WithEvents tlpTarget As TableLayoutPanel
    Friend WithEvents tlpCal2 As TableLayoutPanel
    ''' <summary>
    ''' Label151 through Label199 are 49 separate fields, so code cannot index them by number; it
    ''' has to reach them one by one by name or through a container's Controls collection.
    ''' </summary>
    Friend WithEvents Label151 As Label
    Friend WithEvents Label152 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Label154 As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents Label156 As Label
    Friend WithEvents Label157 As Label
    Friend WithEvents Label158 As Label
    Friend WithEvents Label159 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents Label161 As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents Label163 As Label
    Friend WithEvents Label164 As Label
    Friend WithEvents Label165 As Label
    Friend WithEvents Label166 As Label
    Friend WithEvents Label167 As Label
    Friend WithEvents Label168 As Label
    Friend WithEvents Label169 As Label
    Friend WithEvents Label170 As Label
    Friend WithEvents Label171 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Label173 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Label176 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents Label178 As Label
    Friend WithEvents Label179 As Label
    Friend WithEvents Label180 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents Label182 As Label
    Friend WithEvents Label183 As Label
    Friend WithEvents Label184 As Label
    Friend WithEvents Label185 As Label
    Friend WithEvents Label186 As Label
    Friend WithEvents Label187 As Label
    Friend WithEvents Label188 As Label
    Friend WithEvents Label189 As Label
    Friend WithEvents Label190 As Label
    Friend WithEvents Label191 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Label193 As Label
    Friend WithEvents Label194 As Label
    Friend WithEvents Label195 As Label
    Friend WithEvents Label196 As Label
    Friend WithEvents Label197 As Label
    Friend WithEvents Label198 As Label
    Friend WithEvents Label199 As Label
    Friend WithEvents lblMonth2 As Label
    Friend WithEvents Label201 As Label
    Friend WithEvents tlpCal1 As TableLayoutPanel
    ''' <summary>
    ''' Label202 through Label250 are likewise 49 separate fields with no array behind them.
    ''' </summary>
    Friend WithEvents Label202 As Label
    Friend WithEvents Label203 As Label
    Friend WithEvents Label204 As Label
    Friend WithEvents Label205 As Label
    Friend WithEvents Label206 As Label
    Friend WithEvents Label207 As Label
    Friend WithEvents Label208 As Label
    Friend WithEvents Label209 As Label
    Friend WithEvents Label210 As Label
    Friend WithEvents Label211 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents Label213 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label215 As Label
    Friend WithEvents Label216 As Label
    Friend WithEvents Label217 As Label
    Friend WithEvents Label218 As Label
    Friend WithEvents Label219 As Label
    Friend WithEvents Label220 As Label
    Friend WithEvents Label221 As Label
    Friend WithEvents Label222 As Label
    Friend WithEvents Label223 As Label
    Friend WithEvents Label224 As Label
    Friend WithEvents Label225 As Label
    Friend WithEvents Label226 As Label
    Friend WithEvents Label227 As Label
    Friend WithEvents Label228 As Label
    Friend WithEvents Label229 As Label
    Friend WithEvents Label230 As Label
    Friend WithEvents Label231 As Label
    Friend WithEvents Label232 As Label
    Friend WithEvents Label233 As Label
    Friend WithEvents Label234 As Label
    Friend WithEvents Label235 As Label
    Friend WithEvents Label236 As Label
    Friend WithEvents Label237 As Label
    Friend WithEvents Label238 As Label
    Friend WithEvents Label239 As Label
    Friend WithEvents Label240 As Label
    Friend WithEvents Label241 As Label
    Friend WithEvents Label242 As Label
    Friend WithEvents Label243 As Label
    Friend WithEvents Label244 As Label
    Friend WithEvents Label245 As Label
    Friend WithEvents Label246 As Label
    Friend WithEvents Label247 As Label
    Friend WithEvents Label248 As Label
    Friend WithEvents Label249 As Label
    Friend WithEvents Label250 As Label
    Friend WithEvents lblMonth1 As Label
    Friend WithEvents Label252 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents lblEstHours As Label
    ''' <summary>
    ''' A TextBox does not restrict input to digits, so any numeric use of this text needs
    ''' Integer.TryParse or a similar check, since a direct conversion throws FormatException on
    ''' non-numeric input.
    ''' </summary>
    Friend WithEvents tbxEstLines As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents tbxWriter As TextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    ''' <summary>
    ''' Despite its prefix this field is a CheckBox, so its state is read through Checked, not
    ''' SelectedItem.
    ''' </summary>
    Friend WithEvents cbxUsed As CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblBett As System.Windows.Forms.Label
    Friend WithEvents chkInclHolidays As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These grid columns are WithEvents fields like the controls, so column-level handlers follow
    ''' whichever column instance is stored here.
    ''' </summary>
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewTextBoxColumn stores cell values as Object, so values read from these columns
    ''' need a cast or a conversion, and an empty cell can return Nothing or DBNull.Value depending
    ''' on whether the grid is bound.
    ''' </summary>
    Friend WithEvents Level As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Hours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' SelectedIndex on a ComboBox is -1 and SelectedItem is Nothing while nothing is selected, so
    ''' reading the chosen entry before the user picks one needs a guard.
    ''' </summary>
    Friend WithEvents cbxInsCo As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Holds 0 until assigned.
    ''' </summary>
    Private oTargetID As Integer
    ''' <summary>
    ''' Both dates hold Date.MinValue until assigned, which is also what Nothing compares equal to
    ''' for a Date. A check for an unset range can use either form.
    ''' </summary>
    Private oSdate As Date
    ''' <summary>
    ''' Subtracting two Dates gives a TimeSpan whose Days part truncates while TotalDays keeps the
    ''' fraction: an end 36 hours after the start gives Days = 1 and TotalDays = 1.5, and two unset
    ''' dates give zero.
    ''' </summary>
    Private oEdate As Date

    ''' <summary>
    ''' Holds Nothing until assigned, so indexing a column through it before then throws
    ''' NullReferenceException. The same applies to oInsDR.
    ''' </summary>
    Private dr As DataRow

    ''' <summary>
    ''' Reading a column that holds a database null returns DBNull.Value, and casting that to String
    ''' or Integer throws InvalidCastException, so each nullable column needs IsNull or Field(Of T)
    ''' with a nullable type.
    ''' </summary>
    Private oInsDR As DataRow
    ''' <summary>
    ''' Holds Nothing until assigned.
    ''' </summary>
    Private oTgtDt As DataTable

End Class
