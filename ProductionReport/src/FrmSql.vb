''' <summary>
''' Gives a window for running typed SQL and browsing database tables, with results in grdMain and
''' messages in lblSQL or message boxes. Load fills cbxTables from sys.Tables, and the table buttons
''' build their queries from the combo's text. Every query goes through Common.Data.GetData for row
''' results or DoCommand for statements, and the outcome is stored in the shared Common.ret, which
''' each handler reads right after the call. Each assignment to grdMain's data source refreshes the
''' row-count label, and the convert button splits the selected cell's text on commas.
''' </summary>
Public Class FrmSQL
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub BtnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        ' Clearing first stops an earlier error from staying on screen, because a successful
        ' SELECT never writes to lblSQL.
        lblSQL.Text = ""
        ' Each branch tests for its keyword anywhere in the text, case-insensitively, and the
        ' first match wins, except that text starting with UPDATE or DELETE skips the SELECT
        ' branch. Text containing none of the keywords runs nothing and leaves lblSQL
        ' blank.
        If tbxSQL.Text.ToUpper.IndexOf("SELECT") > -1 AndAlso Not tbxSQL.Text.TrimStart.ToUpper.StartsWith("UPDATE") AndAlso Not tbxSQL.Text.TrimStart.ToUpper.StartsWith("DELETE") Then
            ' Only the first table of the returned set is shown, even if the text holds several
            ' statements.
            Common.ret = Common.Data.GetData(tbxSQL.Text)
            If Common.ret.ErrorFound Then
                lblSQL.Text = "Error in SQL statement:  " & Common.ret.ErrorInfo
            Else
                grdMain.DataSource = Common.ret.RetData.Tables(0)
            End If
        ElseIf tbxSQL.Text.ToUpper.IndexOf("UPDATE") > -1 Then
            ' Reached when SELECT is absent or the text starts with UPDATE. The command's Ret is
            ' shown in place of a grid.
            Common.ret = Common.Data.DoCommand(tbxSQL.Text)
            If Common.ret.ErrorFound Then
                lblSQL.Text = "Error in SQL statement:  " & Common.ret.ErrorInfo
            Else
                lblSQL.Text = Common.ret.Ret
            End If
        ElseIf tbxSQL.Text.ToUpper.IndexOf("DELETE") > -1 Then
            Common.ret = Common.Data.DoCommand(tbxSQL.Text)
            If Common.ret.ErrorFound Then
                lblSQL.Text = "Error in SQL statement:  " & Common.ret.ErrorInfo
            Else
                lblSQL.Text = Common.ret.Ret
            End If
        ElseIf tbxSQL.Text.ToUpper.IndexOf("EXECUTE GET") > -1 Then
            ' This branch must stay ahead of the plain EXECUTE branch below, because any text
            ' containing "EXECUTE GET" also contains "EXECUTE". Swapping them would send it to
            ' DoCommand, and no table would be shown.
            Common.ret = Common.Data.GetData(tbxSQL.Text)
            If Common.ret.ErrorFound Then
                lblSQL.Text = "Error in SQL statement:  " & Common.ret.ErrorInfo
            Else
                If Common.ret.RetData.Tables.Count > 1 Then
                    ' The prompt is zero-based. For example, 3 tables gives "0 to 2".
                    Dim TableCount As String = InputBox(Common.ret.RetData.Tables.Count & " tables have been returned. Enter table number to display (0 to " & Common.ret.RetData.Tables.Count - 1 & ")")
                    ' Cancel or a blank entry returns an empty string, which fails IsNumeric.
                    ' Decimals pass: with 3 tables, "1.5" passes the range check and CShort rounds
                    ' it to table 2.
                    If IsNumeric(TableCount) Then
                        If CDbl(TableCount) < 0 OrElse CDbl(TableCount) > Common.ret.RetData.Tables.Count - 1 Then
                            MsgBox("Number out of range.")
                        Else
                            grdMain.DataSource = Common.ret.RetData.Tables(CShort(TableCount))
                        End If
                    Else
                        MsgBox("Enter a number to continue.")
                    End If
                Else
                    grdMain.DataSource = Common.ret.RetData.Tables(0)
                End If
            End If
        ElseIf tbxSQL.Text.ToUpper.IndexOf("EXECUTE") > -1 Then
            ' Any other text containing EXECUTE runs as a command, and no rows are shown.
            Common.ret = Common.Data.DoCommand(tbxSQL.Text)
            If Common.ret.ErrorFound Then
                lblSQL.Text = "Error in SQL statement:  " & Common.ret.ErrorInfo
            Else
                lblSQL.Text = Common.ret.Ret
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing this form ends its use of the shared Common.ret only, not the data connection.
    ''' </summary>
    Private Sub BtnClose1_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmSQL_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' On failure the combo stays empty, so the table buttons get an empty name.
        Common.ret = Common.Data.GetData("SELECT Name FROM sys.Tables Order by name")
        ' The buttons read cbxTables.Text as the table name.
        If Common.ret.ErrorFound Then
            MsgBox("Error getting data")
        Else
            cbxTables.DataSource = Common.ret.RetData.Tables(0)
            cbxTables.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' Lists the selected table's columns in their defined order, with type, default, nullability
    ''' and maximum length.
    ''' </summary>
    Private Sub BtnViewTable_Click(sender As Object, e As EventArgs) Handles btnInfo.Click
        ' Doubling single quotes keeps a name with an apostrophe inside the string literal.
        Common.ret = Common.Data.GetData("SELECT Column_Name,Column_Default,Is_Nullable,Data_Type,Character_Maximum_Length FROM information_schema.columns WHERE table_name = '" & cbxTables.Text.Replace("'", "''") & "' Order BY ordinal_position")
        If Common.ret.ErrorFound Then
            MsgBox("Error getting data")
        Else
            grdMain.DataSource = Common.ret.RetData.Tables(0)
        End If
    End Sub

    Private Sub BtnList_Click(sender As Object, e As EventArgs) Handles btnListTop.Click
        ' Here the name is part of the FROM clause, not a quoted literal, so no quote doubling is
        ' applied. Top 200 caps the rows fetched.
        Common.ret = Common.Data.GetData("SELECT Top 200 * FROM " & cbxTables.Text)
        If Common.ret.ErrorFound Then
            MsgBox("Error getting data")
        Else
            grdMain.DataSource = Common.ret.RetData.Tables(0)
        End If
    End Sub

    Private Sub BtnListAll_Click(sender As Object, e As EventArgs) Handles btnListAll.Click
        ' No row cap applies here, so a large table is loaded whole into the grid.
        Common.ret = Common.Data.GetData("SELECT * FROM " & cbxTables.Text)
        If Common.ret.ErrorFound Then
            MsgBox("Error getting data")
        Else
            ' An empty result keeps the grid's previous contents on screen.
            If Common.ret.RetData.Tables(0).Rows.Count = 0 Then
                MsgBox("No data found.")
            Else
                grdMain.DataSource = Common.ret.RetData.Tables(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs on every data source assignment, so the count follows whichever result was shown
    ''' last.
    ''' </summary>
    Private Sub GrdMain_DataSourceChanged(sender As Object, e As EventArgs) Handles grdMain.DataSourceChanged
        ' AllowUserToAddRows is off, so RowCount has no blank new row and equals the number of
        ' data rows.
        lblCount.Text = "Row count: " & grdMain.RowCount
    End Sub

    Private Sub BtnConvert_Click(sender As Object, e As EventArgs) Handles BtnConvert.Click
        ' Convert.ToString turns a null or DBNull value into an empty string, so an empty cell
        ' falls through to the invalid-data message.
        If grdMain.CurrentCell Is Nothing Then
            MsgBox("Select a cell to view as a list")
        ElseIf Convert.ToString(grdMain.CurrentCell.Value).Contains(",") Then
            Dim Lst As New List(Of String)
            ' Split keeps empty and space-padded entries, so "a, b,,c" gives four lines: "a", "
            ' b", "" and "c".
            Lst.AddRange(grdMain.CurrentCell.Value.Split(","c))
            ' The list is copied to the clipboard one entry per line before the same text is
            ' shown.
            My.Computer.Clipboard.SetText(String.Join(vbCrLf, Lst.ToArray))
            MsgBox(String.Join(vbCrLf, Lst.ToArray))
        Else
            MsgBox("Invalid data. This is designed to get comma separated values and show them in a list. This cell does not have any.")
        End If
    End Sub
End Class
