' Turns an XML string, chiefly Excel SpreadsheetML in the
' urn:schemas-microsoft-com:office:spreadsheet namespace, into a styled HTML page holding one
' table. XMLToTable parses the text and collects Row elements, trying the namespaced query first
' and then the unprefixed one. It writes each row's Data elements as cells, but writes no row
' until one is picked as the header. If no header is ever picked, a second pass writes every row;
' if there are no rows, the text of each non-blank leaf element is laid out ten per row. Any
' failure yields an error page instead of an exception.
Imports System.Xml
Imports System.Text
Imports System.Web

Public Module SimpleXMLTable

    Public Function XMLToTable(xmlString As String) As String
        If String.IsNullOrEmpty(xmlString) Then
            Return "<html><body>No data</body></html>"
        End If

        Try
            Dim xmlDoc As New XmlDocument()
            xmlDoc.LoadXml(xmlString)

            Dim html As New StringBuilder()

            ' Start HTML with simple 90s style
            html.AppendLine("<!DOCTYPE html>")
            html.AppendLine("<html><head>")
            html.AppendLine("<style>")
            html.AppendLine("body { font-family: Arial, sans-serif; margin: 5px; background-color: #f5f5f5; }")
            html.AppendLine("table { border-collapse: collapse; width: 100%; background-color: white; }")
            html.AppendLine("th { background-color: #2c3e50; color: white; padding: 8px; border: 2px solid #34495e; font-weight: bold; font-size: 12px; }")
            html.AppendLine("td { padding: 6px; border: 1px solid #bdc3c7; font-size: 11px; }")
            html.AppendLine("tr:nth-child(even) { background-color: #ecf0f1; }")
            html.AppendLine("tr:hover { background-color: #d5dbdb; }")
            html.AppendLine(".number { text-align: right; font-family: 'Courier New', monospace; }")
            html.AppendLine("</style>")
            html.AppendLine("</head><body>")

            ' Look for ALL Data elements - XML has cell data in <ss:Data> elements
            html.AppendLine("<table>")

            ' Try multiple approaches to find the data
            Dim dataNodes = xmlDoc.SelectNodes("//ss:Row", CreateNamespaceManager(xmlDoc))
            ' The ss: query matches Row elements in the spreadsheet namespace whatever prefix, or
            ' default namespace, the document uses; the //Row fallback matches only Row elements
            ' in no namespace.
            If dataNodes Is Nothing OrElse dataNodes.Count = 0 Then
                dataNodes = xmlDoc.SelectNodes("//Row")
            End If

            If dataNodes.Count > 0 Then
                ' Despite its name, isFirstRow records whether the header row has been written,
                ' and it gates every data row below.
                Dim isFirstRow As Boolean = False
                Dim rowCount As Integer = 0

                For Each row As XmlNode In dataNodes
                    rowCount += 1

                    ' Look for both prefixed and non-prefixed data nodes
                    Dim cellNodes = row.SelectNodes(".//ss:Data", CreateNamespaceManager(xmlDoc))
                    If cellNodes Is Nothing OrElse cellNodes.Count = 0 Then
                        cellNodes = row.SelectNodes(".//Data")
                    End If

                    If cellNodes.Count > 0 Then
                        ' A row is the header if its first cell mentions Scheduled, Vehicle, RO
                        ' Number or Owner, or, while no header exists, from the seventh row on.
                        ' For example, six title rows without those words are dropped and row 7
                        ' becomes the header. After that, keyword rows fall to the data branch.
                        Dim firstCell = cellNodes(0).InnerText.Trim()

                        ' Header detection - more flexible
                        Dim isHeader = Not (Not firstCell.Contains("Scheduled") AndAlso
                                                 Not firstCell.Contains("Vehicle") AndAlso
                                                 Not firstCell.Contains("RO Number") AndAlso
                                                 Not firstCell.Contains("Owner")) OrElse
                                                 (Not isFirstRow AndAlso rowCount > 6) ' Force first data rows as headers

                        If isHeader AndAlso Not isFirstRow Then
                            isFirstRow = True
                            html.AppendLine("  <tr>")
                            For Each cell As XmlNode In cellNodes
                                html.AppendLine($"    <th>{HttpUtility.HtmlEncode(cell.InnerText.Trim())}</th>")
                            Next
                            html.AppendLine("  </tr>")
                        ElseIf isFirstRow AndAlso Not String.IsNullOrEmpty(firstCell) Then
                            html.AppendLine("  <tr>")
                            For Each cell As XmlNode In cellNodes
                                Dim cellText = cell.InnerText.Trim()
                                ' Only numeric text containing a period gets the right-aligned
                                ' number class, so 12.50 is aligned but 42 gets an empty class.
                                Dim cssClass = If(IsNumeric(cellText) AndAlso cellText.Contains("."), "number", "")
                                html.AppendLine($"    <td class=""{cssClass}"">{HttpUtility.HtmlEncode(cellText)}</td>")
                            Next
                            html.AppendLine("  </tr>")
                        End If
                    End If
                Next

                ' If no header found, try to create one from content
                If Not isFirstRow Then
                    ' Reached only when no row qualified as a header, so the first pass wrote no
                    ' rows and nothing is duplicated. Every row with cells is written as td cells
                    ' with untrimmed text.
                    For Each row As XmlNode In dataNodes
                        Dim cellNodes = row.SelectNodes(".//ss:Data", CreateNamespaceManager(xmlDoc))
                        If cellNodes Is Nothing OrElse cellNodes.Count = 0 Then
                            cellNodes = row.SelectNodes(".//Data")
                        End If
                        If cellNodes.Count > 0 Then
                            html.AppendLine("  <tr>")
                            For Each cell As XmlNode In cellNodes
                                html.AppendLine($"    <td>{HttpUtility.HtmlEncode(cell.InnerText)}</td>")
                            Next
                            html.AppendLine("  </tr>")
                        End If
                    Next
                End If
            Else
                ' Fallback: Parse the actual XML content into table
                html.AppendLine("  <tr><td colspan='10'>Parsing alternative XML structure...</td></tr>")

                ' Try to find all Data elements regardless of namespace
                Dim allDataNodes = xmlDoc.SelectNodes("//*[not(*)]") ' All elements with no children (text content)
                Dim dataValues As New List(Of String)()

                For Each node As XmlNode In allDataNodes
                    If Not String.IsNullOrWhiteSpace(node.InnerText) Then
                        dataValues.Add(node.InnerText.Trim())
                    End If
                Next

                Dim columnsPerRow = 10

                ' Create HTML rows based on column pattern
                For i As Integer = 0 To dataValues.Count - 1 Step columnsPerRow
                    html.AppendLine("  <tr>")
                    ' Chunks the values ten per row. With 23 values, i takes 0, 10 and 20, and the
                    ' last upper bound is Min(9, 23-20-1) = 2, giving three cells.
                    For j As Short = 0 To Math.Min(columnsPerRow - 1, dataValues.Count - i - 1)
                        html.AppendLine($"    <td>{HttpUtility.HtmlEncode(dataValues(i + j))}</td>")
                    Next
                    html.AppendLine("  </tr>")
                Next
            End If

            html.AppendLine("</table>")
            html.AppendLine("</body></html>")

            Return html.ToString()

        Catch ex As Exception
            ' Returns an error page with the exception message and at most the first 300
            ' characters of the input, HTML-encoded.
            Return $"<html><body><h3>Error:</h3><p>{ex.Message}</p><pre>{HttpUtility.HtmlEncode(xmlString.Substring(0, Math.Min(300, xmlString.Length)))}</pre></body></html>"
        End Try
    End Function

    ''' <summary>
    ''' Maps the ss prefix to the SpreadsheetML namespace on the document's name table; XMLToTable
    ''' builds a new manager for every query instead of sharing one.
    ''' </summary>
    Private Function CreateNamespaceManager(doc As XmlDocument) As XmlNamespaceManager
        Dim nm As New XmlNamespaceManager(doc.NameTable)
        nm.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
        Return nm
    End Function

End Module
