''' <summary>
''' Loads the lookup data the program needs before it can run, filling shared dictionaries, the
''' order table's column schema and the report type table from database queries. PreShopStartup
''' drives the sequence: it starts the web engine, builds the master table schema and then the
''' report type dictionaries, registers runtime licenses, and finally loads the insurer, color,
''' model and casing lookups. Each step shows progress on the startup form and in the status log.
''' The first failure returns Cancel, so no later step runs. Every query writes to the module-level
''' ret result, which each step checks right after its own query.
''' </summary>
Module PreShopProd
    'Prepares the dictionaries, datatable colums and other variables used in the program.
    Public Function PreShopStartup() As DialogResult
        'Added 7/13/23 to load the webengine in the program at startup; else the estimating process takes long and causes the program to crash.
        VELTELIX.WebEngine.Engine.Default.Start()

        ' Reused for each failed lookup; each failure builds a fresh message holding the
        ' empty-result note, the error text, or both, and sends it to support.
        Dim oEmail As ClsEmail
        frmStartup.lblStatus.Text = "Build master data table"
        frmStartup.lblStatus.Refresh()
        AddStatus("Build master DT")
        ' The schema must exist before anything else; a Cancel here skips every later load, so the
        ' caller gets Cancel with the lookups still empty.
        If BuildMasterDT() = DialogResult.Cancel Then
            Return DialogResult.Cancel
        End If

        frmStartup.lblStatus.Text = "Build report type dictionary"
        frmStartup.lblStatus.Refresh()
        AddStatus("Build Report Type Dic")
        If BuildReportTypes() = DialogResult.Cancel Then
            Return DialogResult.Cancel
        End If
        ' Licenses are registered only once both build steps above have succeeded.
        LoadLicense()
        frmStartup.lblStatus.Text = "Load insuance aliases"
        frmStartup.lblStatus.Refresh()
        AddStatus("Load ins aliases")
        ' ret is shared across the module, so each check below reads only the result of the query
        ' just above it.
        ret = Data.GetData($"SELECT * FROM [obroRaDB].[dbo].[InsAlias] ORDER BY Name")
        If ret.IsNothing Or ret.ErrorFound Then
            oEmail = New ClsEmail
            ' Example: a query that ran but failed gives a body of just the error text, since the
            ' empty-result part resolves to an empty string.
            oEmail.Body = IIf(ret.IsNothing, "Returned nothing", "") & IIf(ret.ErrorFound, "Error: " & ret.ErrorInfo, "")
            Email.TextSupport(oEmail)
            Return DialogResult.Cancel
        End If
        For Each ooRow As DataRow In ret.RetData.Tables(0).Rows
            oInsAliasDic.Add(ooRow.Item("Name"), ooRow.Item("Alias"))
        Next

        ret = Data.GetData($"SELECT * FROM [obroRaDB].[dbo].[InsLike] ORDER BY Name")
        If ret.IsNothing Or ret.ErrorFound Then
            oEmail = New ClsEmail
            oEmail.Body = IIf(ret.IsNothing, "Returned nothing", "") & IIf(ret.ErrorFound, "Error: " & ret.ErrorInfo, "")
            Email.TextSupport(oEmail)
            Return DialogResult.Cancel
        End If
        For Each ooRow As DataRow In ret.RetData.Tables(0).Rows
            oInsLikeDic.Add(ooRow.Item("Name"), ooRow.Item("Alias"))
        Next


        AddStatus("Load ins alias start dic")
        ' Only Name and Alias are selected here, which are the two columns the loop reads.
        ret = Data.GetData("SELECT [Name],[Alias] FROM [obroRaDB].[dbo].[InsAliasStart] ORDER BY Name")
        If ret.IsNothing Or ret.ErrorFound Then
            oEmail = New ClsEmail
            oEmail.Body = IIf(ret.IsNothing, "Returned nothing", "") & IIf(ret.ErrorFound, "Error: " & ret.ErrorInfo, "")
            Email.TextSupport(oEmail)
            Return DialogResult.Cancel
        End If
        For Each ooRow As DataRow In ret.RetData.Tables(0).Rows
            oInsAliasStartDic.Add(ooRow.Item("Name"), ooRow.Item("Alias"))
        Next


        frmStartup.lblStatus.Text = "Load colors"
        frmStartup.lblStatus.Refresh()
        AddStatus("Load colors")
        ret = Data.GetData($"SELECT * FROM [obroRaDB].[dbo].[VehColorAlias] ORDER BY Color")
        If ret.IsNothing Or ret.ErrorFound Then
            oEmail = New ClsEmail
            oEmail.Body = IIf(ret.IsNothing, "Returned nothing", "") & IIf(ret.ErrorFound, "Error: " & ret.ErrorInfo, "")
            Email.TextSupport(oEmail)
            Return DialogResult.Cancel
        End If
        For Each ooRow As DataRow In ret.RetData.Tables(0).Rows
            oColorAliasDic.Add(ooRow.Item("Color"), ooRow.Item("ColorAlias"))
        Next


        frmStartup.lblStatus.Text = "Load models"
        frmStartup.lblStatus.Refresh()
        AddStatus("Load models")
        ret = Data.GetData($"SELECT Model FROM [obroRaDB].[dbo].[Models] ORDER BY mSort,Model")
        If ret.IsNothing Or ret.ErrorFound Then
            oEmail = New ClsEmail
            oEmail.Body = IIf(ret.IsNothing, "Returned nothing", "") & IIf(ret.ErrorFound, "Error: " & ret.ErrorInfo, "")
            Email.TextSupport(oEmail)
            Return DialogResult.Cancel
        End If
        For Each ooRow As DataRow In ret.RetData.Tables(0).Rows
            ' Keys are upper-cased so lookups ignore case, and because rows come sorted by mSort
            ' then Model, the first spelling wins; for example, 'CIVIC' and 'Civic' both key as
            ' CIVIC, and only the one sorted first is kept as the value.
            If Not oModelsDic.ContainsKey(CStr(ooRow.Item("Model")).ToUpper) Then
                oModelsDic.Add(CStr(ooRow.Item("Model")).ToUpper, CStr(ooRow.Item("Model")))
            End If
        Next

        ret = Data.GetData($"SELECT * FROM [obroRaDB].[dbo].[Casing] ORDER BY Typed")
        If ret.IsNothing Or ret.ErrorFound Then
            oEmail = New ClsEmail
            oEmail.Body = IIf(ret.IsNothing, "Returned nothing", "") & IIf(ret.ErrorFound, "Error: " & ret.ErrorInfo, "")
            Email.TextSupport(oEmail)
            Return DialogResult.Cancel
        End If
        For Each ooRow As DataRow In ret.RetData.Tables(0).Rows
            ' Typed values become upper-cased keys, so callers must upper-case the text they look
            ' up; the value is the Cased column as stored.
            oCasingDic.Add(CStr(ooRow("Typed")).ToUpper, ooRow.Item("Cased"))
        Next


        '************************ Report Completed Successfully **************************
        Return DialogResult.OK
    End Function
    'Builds the datatable "oDT" column schema for use in storing the orders.
    Private Function BuildMasterDT() As DialogResult
        Try
            ' The UNION tags cccCols rows with Seq 1 and SystemColumns rows with Seq 2, and
            ' ordering by Seq then ID puts every cccCols column ahead of the system columns in
            ' oDT.
            ret = Data.GetData("SELECT 1 as 'Seq', * FROM cccCols UNION SELECT 2,* FROM SystemColumns ORDER BY Seq,ID")
            If ret.IsNothing Or ret.ErrorFound Then
                SendSQLError("Get PreShop/BuildMasterDT/SystemColumss", ret, True, True)
                Return DialogResult.Cancel
            End If

            Dim ooDT = ret.RetData.Tables(0)
            For ix As Integer = 0 To ooDT.Rows.Count - 1
                ' Only Seq 1 names go into CCC_Col, while ColsList gets every column in the same
                ' order as oDT.
                If ooDT.Rows(ix).Item("Seq") = 1 Then
                    CCC_Col.Add(ooDT.Rows(ix).Item("SentColName"))
                End If
                ' Coltype holds a type name resolved at run time; a repeated column name makes the
                ' DataTable throw, which the Catch turns into a Cancel.
                oDT.Columns.Add(ooDT.Rows(ix).Item("SentColName"), Type.GetType(ooDT.Rows(ix).Item("Coltype")))
                ColsList.Add(ooDT.Rows(ix).Item("SentColName"))
            Next
            'Used for debugging purposes.
            ooDT = Nothing
        Catch ex As Exception
            ' Any exception from the query handling or the loop lands here; the dialog is shown
            ' modally before startup is cancelled.
            Using dlg As New DlgExMsg("Failed at BuildMasterDT", "Error building master data table and must be shut down until the problem is resolved.", ex.Message, True, Nothing)
                dlg.ShowDialog()
            End Using
            Return DialogResult.Cancel
        End Try

        Return DialogResult.OK
    End Function
    'Builds the properties oReportTypeDic, oMenuDeptsDic, oReportDBNameDic, oButtonIDDic
    Private Function BuildReportTypes() As DialogResult
        ret = Data.GetData("SELECT * FROM ReportTypes Order By MenuDept")
        If ret.IsNothing Or ret.ErrorFound Then
            SendSQLError("Get PreShop/BuildReportTypes/ReportTypes", ret, True, True)
            Return DialogResult.Cancel
        End If
        ' The table is kept in oReportTypeDT as well as being split into the ID-keyed dictionaries
        ' below.
        oReportTypeDT = ret.RetData.Tables(0)
        For Each ooRow As DataRow In oReportTypeDT.Rows
            'This dictionary is used in the arguments fof a report.
            oReportTypeDic.Add(ooRow.Item("ID"), ooRow.Item("Name"))
            'This dictionary is used to determine what the database table is during data retrieval for a given report.
            oReportDBNameDic.Add(ooRow.Item("ID"), ooRow.Item("DbTable"))
            ' Rows whose MenuDept or ButtonID is not numeric are left out of that dictionary but
            ' still appear in the name and table-name ones.
            If IsNumeric(ooRow.Item("MenuDept")) Then
                'This dictionary is used to map the mySopReports menu (Sales, Service, Parts Counter and so on.)
                oMenuDeptsDic.Add(ooRow.Item("ID"), ooRow.Item("Desc"))
            End If
            If IsNumeric(ooRow.Item("ButtonID")) Then
                oButtonIDDic.Add(ooRow.Item("ID"), ooRow.Item("ButtonID"))
            End If
        Next
        Return DialogResult.OK
    End Function

    Private Sub LoadLicense()
        VELTELIX.Pdf.Runtime.AddLicense("YOUR-EO-PDF-LICENSE-KEY")
        VELTELIX.WebBrowser.Runtime.AddLicense("YOUR-EO-WEBBROWSER-LICENSE-KEY")
    End Sub

End Module
