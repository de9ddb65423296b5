''' <summary>
''' Identifies the user from a typed entry and closes with a DialogResult that tells the caller
''' which path succeeded. "U" plus a number is checked against Users by ID and returns OK. The
''' configured admin ID sets S.IsAdmin and returns Yes. One fixed numeric entry swaps the buttons,
''' and any other text is looked up as an email or cell phone. After confirmation, LoadIDs fills
''' oInstShopID, oInstShops and oInstCompanyID, and the shop is confirmed with a second prompt.
''' Unless the handler exits early, the text box is cleared and refocused at the end, even after
''' Close has run.
''' </summary>
Public Class DlgID
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DlgID_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Focus is set in Shown rather than Load because a control cannot take focus before the form
    ''' is visible.
    ''' </summary>
    Private Sub DlgID_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        tbxID.Focus()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles BtnContinue.Click
        Dim suid As String
        Dim InstUserID As Integer?

        ' ToUpper makes the prefix case-insensitive: "u42" gives suid "42", which passes IsNumeric
        ' and is converted into InstUserID.
        If tbxID.Text.ToUpper.StartsWith("U") Then
            suid = tbxID.Text.Substring(1)
            Dim sSql As String
            If IsNumeric(suid) Then
                InstUserID = suid
                ' The CASE always yields exactly one value, 1 or 0, so ret.Ret can be compared to
                ' 1 without an empty-result check.
                sSql = "SELECT CASE WHEN EXISTS (SELECT 1 FROM [Users] WHERE ID = " & InstUserID & ") THEN 1 ELSE 0 END"
                ret = Data.GetSingleValue(sSql)

                If ret.Ret = 1 Then
                    oInstUserID = InstUserID
                    DialogResult = DialogResult.OK
                    Me.Close()
                Else
                    MsgBox("Enter value " & WB(tbxID.Text) & " not found")
                End If
            Else
                MsgBox("Invalid user ID")
            End If
        ElseIf String.Equals(tbxID.Text, My.Settings.Default.AdminID) Then
            S.IsAdmin = True
            Me.DialogResult = DialogResult.Yes
            Me.Close()
        ElseIf IsNumeric(tbxID.Text) AndAlso tbxID.Text = "3217" Then
            BtnSkip.Visible = True
            BtnContinue.Visible = False
        Else
            ' The entry is matched against both the Email and CellPhone columns in one query.
            ret = Data.GetSingleRow(String.Format("SELECT ID, FirstName, LastName,CellPhone,Email FROM Users WHERE {0} IN(Email,CellPhone)", WQ(tbxID.Text)))

            If ret.IsNothing Then
                MsgBox("Invalid input")
            Else
                Dim R As DataRow = ret.RetRow

                Dim sb As New Text.StringBuilder
                With sb
                    .AppendLine("Is this correct?")
                    .AppendLine()
                    .AppendLine("Name: " & R.Item("FirstName") & " " & R.Item("LastName"))
                    .AppendLine("Email: " & R.Item("Email"))
                    .AppendLine("Cell phone: " & R.Item("CellPhone"))
                    .AppendLine()
                End With

                ' Declining exits before the box is cleared, so the entry stays for editing. Yes
                ' stores the ID and runs LoadIDs, which needs oInstUserID set first.
                Using yn As New obroRaMsg("Database Search", sb.ToString, Nothing, Nothing, "ync", "")
                    If yn.ShowDialog = DialogResult.Yes Then
                        oInstUserID = R.Item("ID")
                        LoadIDs()
                    Else
                        Exit Sub
                    End If

                End Using

                ' Shops is a comma list, so "4,7" splits into two entries and closes with OK
                ' without asking about a shop.
                If IsNumeric(oInstShopID) Then
                    Dim tkStr() As String


                    If oInstShops IsNot Nothing Then
                        tkStr = oInstShops.Split(",")
                        If tkStr.Count > 1 Then
                            DialogResult = DialogResult.OK
                            Close()
                            Exit Sub
                        End If
                    End If

                    ' If CompanyName is NULL, the concatenation is NULL and COALESCE falls back to
                    ' ShopName alone. Address2 reads "City, State Zip".
                    ret = Data.GetSingleRow("SELECT COALESCE(CompanyName + ' ('+ShopName + ')',Shopname) AS Shop,S.[Address],rtrim(S.City) + ', ' + S.[State] + ' ' + S.Zip as Address2 FROM Shops S Left Join Companies C on C.ID = S.CompanyID WHERE S.id = " & oInstShopID)

                    If ret.IsNothing Then
                    Else
                        With sb
                            .Clear()
                            .AppendLine("Is this the correct shop?")
                            .AppendLine()
                            .AppendLine(ret.RetRow.Item("Shop"))
                            .AppendLine(ret.RetRow.Item("Address"))
                            .AppendLine(ret.RetRow.Item("Address2"))
                        End With
                        Using yn As New obroRaMsg("Shop Search", sb.ToString, Nothing, Nothing, "ync", "")
                            ' No clears the shop in memory and in both Users and UserPrefCrab, yet
                            ' the dialog still closes with OK, so the login goes on without a
                            ' shop.
                            If yn.ShowDialog = DialogResult.No Then
                                oInstShopID = Nothing
                                oInstShops = Nothing

                                ret = Data.DoCommand("UPDATE Users SET CompanyID = NULL, ShopID = NULL, ShopsList = NULL,MultiShop = 0 WHERE ID = " & oInstUserID)
                                ret = Data.DoCommand("UPDATE UserPrefCrab SET CompanyID = NULL, ShopID = NULL, Shops = NULL, ShopsList = NULL,MultiShop = 0 WHERE UserID = " & oInstUserID)
                            End If
                            DialogResult = DialogResult.OK
                            Close()
                        End Using
                    End If
                End If
            End If

        End If

        tbxID.Text = String.Empty
        tbxID.Focus()
    End Sub
    ''' <summary>
    ''' The preference row P overrides the user's own values through COALESCE. For Shops the order
    ''' is the preference list, then the user's list, then a single shop ID.
    ''' </summary>
    Private Sub LoadIDs()
        Dim Sql As New List(Of String)
        Dim fields As New List(Of String)

        With Sql
            .Add("SELECT")
            fields.Add("COALESCE(P.ShopID,U.ShopID) as ShopID")
            fields.Add("COALESCE(P.CompanyID,S.CompanyID,U.CompanyID) as 'CompanyID'")
            fields.Add("COALESCE(P.Shops,U.ShopsList,U.ShopID,P.ShopID) As Shops")
            .Add(Join(fields.ToArray, ","))
            .Add("FROM Users U")
            .Add("Left Join UserPrefCrab P on P.UserID = U.ID")
            .Add("Left Join Shops S on S.id = P.shopid ")
            .Add("WHERE U.ID =")
            .Add(oInstUserID)
        End With
        ret = Data.GetSingleRow(Join(Sql.ToArray, " "))
        If IsNumeric(ret.RetRow.Item("ShopID")) Then
            oInstShopID = ret.RetRow.Item("ShopID")
            oInstShops = (ret.RetRow.Item("Shops"))
        End If
        If IsNumeric(oInstCompanyID) Then oInstCompanyID = ret.RetRow.Item("CompanyID")
    End Sub

    Private Sub TbxID_TextChanged(sender As Object, e As EventArgs) Handles tbxID.TextChanged
        Dim s As String = tbxID.Text

        ' The box is masked while the entry could still be the fixed code: "3", "32", "321" and
        ' any longer text starting with "3217" hide the characters, while "32a" does not.
        If s.Length > 3 And s.StartsWith(3217) Then
            tbxID.UseSystemPasswordChar = True
        ElseIf s.Length = 3 And s.StartsWith(321) Then
            tbxID.UseSystemPasswordChar = True
        ElseIf s.Length = 2 And s.StartsWith(32) Then
            tbxID.UseSystemPasswordChar = True
        ElseIf s.Length = 1 And s.StartsWith(3) Then
            tbxID.UseSystemPasswordChar = True
        Else
            tbxID.UseSystemPasswordChar = False
        End If

        ' Continue stays hidden while the box is empty, so an empty entry cannot be submitted.
        BtnContinue.Visible = Not String.IsNullOrEmpty(tbxID.Text)
    End Sub

    Private Sub LlbRemote_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LlbRemote.LinkClicked
        RunRemoteSupport()
    End Sub
End Class
