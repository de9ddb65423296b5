''' <summary>
''' Reports errors in three ways: SendSQLError for a failed query result, SendExError for a caught
''' exception, and AddErrorLogString for a general error row. Each first checks S.IsAdmin and, when
''' it is set, shows the details in a message box instead of logging or texting. Otherwise
''' SendSQLError and AddErrorLogString build matching column and value lists, join them into one
''' INSERT, and may pass a ClsEmail to TextSupport, while SendExError only texts and shows a
''' message. A failed insert in AddErrorLogString is passed on to SendSQLError with its message box
''' turned off. Both inserts store their result in ret, which is declared outside these methods.
''' </summary>
Module Errors

    ''' <summary>
    ''' Appends a period and the support notice to the text it is given, so callers pass a sentence
    ''' without closing punctuation.
    ''' </summary>
    Public Sub ErrorMsg(ByVal oString As String)
        MessageBox.Show(oString & "." & vbNewLine & "Error report has been sent to support. Please try again or contact support at (555) 010-0199.", "Error Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    Public Sub SendSQLError(ByVal oLocation As String, oRet As CLS_Data.StuResult, Optional ByVal oSendText As Boolean = True, Optional ByVal oShowMsg As Boolean = True)
        If S.IsAdmin Then
            ' In the admin branch the failing statement is copied to the clipboard before the box
            ' opens, so it can be pasted elsewhere.
            My.Computer.Clipboard.SetText("SQL Error message. Is Admin so message is displayed" & vbNewLine & oRet.SQLStatement)
            MsgBox(My.Application.Info.AssemblyName & " SQL Error at " & oLocation & " Query: " & vbNewLine & oRet.SQLStatement & vbNewLine & vbNewLine & "Error message:" & vbNewLine & oRet.ErrorInfo)
        Else
            ' Both lists must stay in step, because each index pairs a column name with its value
            ' in the joined INSERT.
            Dim oColumns As New List(Of String)
            Dim oVals As New List(Of String)
            ' The ?. makes a missing oClsShop give Nothing, which IsNumeric rejects, so ShopID is
            ' left out of the insert rather than throwing.
            If IsNumeric(oClsShop?.ID) Then
                oColumns.Add("[ShopID]")
                oVals.Add(CStr(oClsShop.ID))
            End If
            oColumns.Add("[ErrorDate]")
            oVals.Add(WSQ(Now))

            oColumns.Add("[ProgramID]")
            ' This value is added without WSQ, so it goes into the statement as it stands.
            oVals.Add(oClSeShopProgram.ID)

            oColumns.Add("[Location]")
            oVals.Add(WSQ(oLocation))

            oColumns.Add("[ErrorInfo]")
            oVals.Add(WSQ(oRet.ErrorInfo))

            oColumns.Add("[Query]")
            oVals.Add(WSQ(oRet.SQLStatement))
            ' The SELECT after the INSERT runs in the same batch, so GetSingleValue returns the
            ' new row's identity; if it is 42, the text body carries WB(42) as the log reference.
            ret = Data.GetSingleValue("INSERT INTO SQLErrorLog (" & String.Join(",", oColumns.ToArray) & ") VALUES(" & String.Join(",", oVals.ToArray) & ") SELECT NEWID = SCOPE_IDENTITY()")
            oColumns = Nothing
            oVals = Nothing
            If oSendText Then
                Dim oMail As New ClsEmail With {
                    .Body = My.Application.Info.AssemblyName & " SQL Error " & WB(ret.Ret) & " at " & oLocation
                }

                TextSupport(oMail)
            End If

            ' AddErrorLogString passes False here, so a failed log insert does not show this
            ' generic box.
            If oShowMsg Then
                MessageBox.Show("An error has occurred and all relevant information has been forwarded to support." & vbCrLf &
                                "Contact support at (555) 010-0199.", "obroRa System Error", MessageBoxButtons.OK)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike SendSQLError, this writes no database row; support only learns of the exception
    ''' through the text.
    ''' </summary>
    Public Sub SendExError(ByVal oLocation As String, ex As Exception, Optional ByVal oSendText As Boolean = True, Optional ByVal oShowMsg As Boolean = True, Optional oMsg As String = Nothing)
        If S.IsAdmin Then
            MsgBox(My.Application.Info.AssemblyName & " Exception Error at " & oLocation & "Message: " & vbNewLine & ex.Message)
        Else
            If oSendText Then
                Dim oMail As New ClsEmail With {
                    .Body = " Exception Error at " & oLocation & " Message: " & vbNewLine & ex.Message
                }
                TextSupport(oMail)
            End If

            If oShowMsg Then
                ' A non-empty oMsg replaces the generic opening sentence, and the support notice
                ' still follows it.
                If String.IsNullOrEmpty(oMsg) Then
                    MessageBox.Show("An error has occurred and all relevant information has been forwarded to support." & vbCrLf &
                                    "Contact support at (555) 010-0199.", "obroRa System Error", MessageBoxButtons.OK)
                Else
                    MessageBox.Show(oMsg & vbCrLf &
                                    "All relevant information has been forwarded to support." & vbCrLf &
                                    "Contact support at (555) 010-0199.", "obroRa System Error", MessageBoxButtons.OK)
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the row was written or the user is admin (shown, not logged). Returns
    ''' False when the insert fails or anything throws.
    ''' </summary>
    ''' <summary>The form the target calculator and FrmShop call: the error's message goes after the error, and support is texted.</summary>
    Public Function AddErrorLogString(ByVal oLocation As String, ByVal oErr As String, ByVal oMessage As String, ByVal oStack As String) As Boolean
        ' Joins the error and message with a CRLF and always texts support; "Timeout" and "Query
        ' expired" become two lines in the Error column.
        Return AddErrorLogString(oLocation, oErr & vbCrLf & oMessage, True, oStack)
    End Function

    Public Function AddErrorLogString(ByVal oLocation As String, ByVal oErr As String, ByVal oSendText As Boolean, Optional ByVal oStack As String = "") As Boolean
        ' Only this exact message triggers the memory warning, and logging continues after the box
        ' closes.
        If oErr = "Out of memory." Then
            MessageBox.Show("An error has occured in the application indicating that the computer is out of memory." &
                            "This could be a result of inadequate memory on your computer and/or too many programs open." &
                            "Contact your system administrator to check the memory on this computer and possibly upgrade it.",
                            "Program Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        ' Admins see the error and get True back, but no row is written and no text is sent.
        If S.IsAdmin Then
            MsgBox("Error message:" & vbCrLf & vbCrLf & "Location: " & oLocation & vbCrLf & oErr, , "Another Error")
            Return True
        End If

        Try

            Dim oColumns As New List(Of String)
            Dim oVals As New List(Of String)


            oColumns.Add("[Mac]")
            oVals.Add(WSQ(S.MacAddress))

            'Shop ID could be set to 0 if it is before the login window.
            If IsNumeric(oClsShop.ID) Then
                oColumns.Add("[ShopID]")
                oVals.Add(CStr(oClsShop.ID.Value))
            End If

            oColumns.Add("[User]")
            ' The Windows login name gets the UID in brackets only when oReg.UID is numeric, so
            ' "user" with UID 17 is stored as "user (17)".
            oVals.Add(WSQ(SystemInformation.UserName & IIf(IsNumeric(oReg.UID), " (" & oReg.UID & ")", "")))

            oColumns.Add("[Email]")
            oVals.Add(WSQ(Crab.oClsUser.Email))

            oColumns.Add("[Location]")
            oVals.Add(WSQ(oLocation))


            oColumns.Add("[Error]")
            oVals.Add(WSQ(oErr))

            oColumns.Add("[Time]")
            oVals.Add(WSQ(Now))

            oColumns.Add("[Product]")
            oVals.Add(WSQ("Prod"))

            oColumns.Add("[ProgramID]")
            ' ProgramID takes the assembly description and, like the value in SendSQLError, is not
            ' passed through WSQ.
            oVals.Add(My.Application.Info.Description)


            'See if we received the stack from a program on a different thread
            'so we can send it to the error log.
            If Not String.IsNullOrEmpty(oStack) Then
                oColumns.Add("[Stack]")
                oVals.Add(WSQ(oStack))
            End If

            ret = Data.DoCommand("INSERT INTO ErrorLog (" & String.Join(",", oColumns.ToArray) & ")Values(" & String.Join(",", oVals.ToArray) & ")")

            ' When the insert fails, the text for the original error is never sent; only
            ' SendSQLError's own report goes out.
            If ret.ErrorFound Then
                SendSQLError("Insert Error Log", ret, , False)
                Return False
            End If

            If oSendText Then
                Dim oMail As New ClsEmail With {
                    .Body = oLocation & vbCrLf & oErr
                }

                TextSupport(oMail)
            End If

            Return True

        Catch ex As Exception
            ' If texting support also fails, the exception message goes to the user, and either
            ' way the function ends at Return False.
            If Not TextSupport(New ClsEmail With {.Body = My.Application.Info.AssemblyName & " - Failed creating error log. Msg: " & ex.Message}) Then
                MessageBox.Show("Report this error to support at (555) 010-0199: " & vbNewLine & ex.Message, "Create Log File Load Failed.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
        Return False
    End Function

End Module
