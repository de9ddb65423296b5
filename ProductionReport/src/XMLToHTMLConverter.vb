' Converts XML of unknown shape into an HTML page holding one table. ConvertXMLToHTMLTable parses
' the string and hands the document to BuildTableFromAnyXML, or returns an error page with the
' message and the first 200 characters of input. BuildTableFromAnyXML takes the first row pattern
' that matches anything, then for each row the first cell pattern that matches. The first row with
' a non-blank cell becomes header cells and later rows become data cells. Without rows, the
' document's whole text is shown in a pre block.
Imports System.Xml
Imports System.Text
Imports System.Web

Public Class XMLToHTMLConverter

    Public Shared Function ConvertXMLToHTMLTable(xmlString As String) As String
        If String.IsNullOrEmpty(xmlString) Then
            Return "<html><body><p>No XML data provided</p></body></html>"
        End If

        Try
            ' Parse XML properly
            Dim xmlDoc As New XmlDocument()
            xmlDoc.LoadXml(xmlString)

            Return BuildTableFromAnyXML(xmlDoc)

        Catch ex As Exception
            Return $"<html><body><h3>Error parsing XML:</h3><p>{ex.Message}</p><pre>{HttpUtility.HtmlEncode(xmlString.Substring(0, Math.Min(200, xmlString.Length)))}...</pre></body></html>"
        End Try
    End Function

    Private Shared Function BuildTableFromAnyXML(xmlDoc As XmlDocument) As String
        Dim html As New StringBuilder()
        html.AppendLine("<!DOCTYPE html>")
        html.AppendLine("<html><head>")
        html.AppendLine("<style>")
        html.AppendLine("body { font-family: Arial, sans-serif; margin: 0; padding: 10px; }")
        html.AppendLine("table { border-collapse: collapse; width: 100%; font-size: 11px; }")
        html.AppendLine("th, td { border: 1px solid #ddd; padding: 4px; text-align: left; }")
        html.AppendLine("th { background-color: #34495e; color: white; }")
        html.AppendLine("tr:nth-child(even) { background-color: #f9f9f9; }")
        html.AppendLine("</style>")
        html.AppendLine("</head><body><table>")

        ' Try multiple XPath patterns to find rows
        Dim rowSelectors As New List(Of XmlNodeList)()
        ' All five row queries run up front and the first non-empty one wins, so a document with
        ' both Row and row elements uses only Row.
        rowSelectors.Add(xmlDoc.SelectNodes("//Row"))
        rowSelectors.Add(xmlDoc.SelectNodes("//row"))
        rowSelectors.Add(xmlDoc.SelectNodes("//TR"))
        rowSelectors.Add(xmlDoc.SelectNodes("//tr"))
        ' Matches Row in any namespace, which catches SpreadsheetML rows that the plain name tests
        ' miss, since those match only elements in no namespace.
        rowSelectors.Add(xmlDoc.SelectNodes("//*[local-name()='Row']"))

        Dim rows As XmlNodeList = Nothing
        For Each selector As XmlNodeList In rowSelectors
            If selector.Count > 0 Then
                rows = selector
                Exit For
            End If
        Next

        If rows IsNot Nothing AndAlso rows.Count > 0 Then
            Dim isFirstRow As Boolean = True

            For Each row As XmlNode In rows
                ' Find cells using multiple patterns
                Dim cells As XmlNodeList = Nothing

                ' Try different cell patterns including Cell/Data
                cells = row.SelectNodes("Cell/Data")
                ' Cell patterns are relative to the row, so only direct children count. Namespaced
                ' rows fall through to the last test, which takes every child element and reads
                ' each cell's full text, including nested Data.
                If cells.Count = 0 Then cells = row.SelectNodes("Cell")
                If cells.Count = 0 Then cells = row.SelectNodes("cell/data")
                If cells.Count = 0 Then cells = row.SelectNodes("cell")
                If cells.Count = 0 Then cells = row.SelectNodes("TD")
                If cells.Count = 0 Then cells = row.SelectNodes("td")
                If cells.Count = 0 Then cells = row.SelectNodes("*") ' All child elements

                If cells.Count > 0 Then
                    ' Check if this row has any meaningful data
                    Dim hasContent As Boolean = False
                    ' Rows whose cells are all blank are skipped and do not use up the header
                    ' slot.
                    For Each cell As XmlNode In cells
                        If Not String.IsNullOrWhiteSpace(cell.InnerText) Then
                            hasContent = True
                            Exit For
                        End If
                    Next

                    If hasContent Then
                        Dim cellTag As String = If(isFirstRow, "th", "td")
                        html.AppendLine("<tr>")

                        For Each cell As XmlNode In cells
                            Dim cellContent As String = cell.InnerText.Trim()
                            html.AppendLine($"<{cellTag}>{HttpUtility.HtmlEncode(cellContent)}</{cellTag}>")
                        Next

                        html.AppendLine("</tr>")
                        ' The header flag clears only after a row is written, so the first
                        ' non-blank row becomes the th row.
                        isFirstRow = False
                    End If
                End If
            Next
        Else
            ' Fallback: Try to extract any structured data
            html.AppendLine("<tr><td>No structured data found. Raw content:</td></tr>")
            ' Dumps the document's concatenated text, which has no separators between elements.
            html.AppendLine($"<tr><td><pre>{HttpUtility.HtmlEncode(xmlDoc.InnerText)}</pre></td></tr>")
        End If

        html.AppendLine("</table></body></html>")
        Return html.ToString()
    End Function

End Class
