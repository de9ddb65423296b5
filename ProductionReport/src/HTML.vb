''' <summary>
''' Builds an HTML report as strings that callers join in order. A header from GetHTMLHeader or
''' GetHTMLBasicHeader opens the document, head and body. Headings, indented lines, collapsible
''' sections and table rows follow, and GetHTMLAllEnd closes body and html. The indent classes a to
''' f and the collapsible styles exist only in GetHTMLHeader, so fragments using them render
''' unstyled under the basic header. Table helpers emit only tr rows, so the caller writes the
''' enclosing table, usually with class mytable. The Set... helpers turn a database-style value
''' (DBNull, Nothing or Boolean) into an HTML entity or a whole td cell, and all arguments are
''' inserted verbatim.
''' </summary>
Module HTML
    ''' <summary>
    ''' Member names match the CSS classes div.a to div.f. NewLine converts its indent number to
    ''' this enum and uses the member name as the class, so 3 becomes c, which GetHTMLHeader indents
    ''' by 90px.
    ''' </summary>
    Enum Indent
        a = 1
        b = 2
        c = 3
        d = 4
        e = 5
        f = 6
    End Enum
    ''' <summary>
    ''' Opens the document, head and body, and leaves body open for content until GetHTMLAllEnd
    ''' closes it.
    ''' </summary>
    Function GetHTMLHeader() As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<!DOCTYPE html>")
            .AppendLine("<html>")
            .AppendLine("<head>")
            .AppendLine("<meta name=""viewport"" content=""width=device-width, initial-scale=1"">")
            .AppendLine("<style>")   'Set the indentation of the paragraph
            ' Each level adds 30px, so level n is indented n × 30px; class d, level 4, gives
            ' 120px.
            .AppendLine("   div.a {Text-indent: 30px;}")
            .AppendLine("   div.b {Text-indent: 60px;}")
            .AppendLine("   div.c {Text-indent: 90px;}")
            .AppendLine("   div.d {Text-indent: 120px;}")
            .AppendLine("   div.e {Text-indent: 150px;}")
            .AppendLine("   div.f {Text-indent: 180px;}")
            .AppendLine("</style>")
            .AppendLine("<style>") 'Borders for Table
            .AppendLine("   .mytable {margin-left: auto;margin-right: auto;border-collapse: collapse}")
            .AppendLine("   table.mytable th {border: 1px solid #ccc;font-size: 12pt;Text-align: center;font-family:Calibri;}")
            .AppendLine("   table.mytable td {border: 1px solid #ccc;font-size: 12pt;Text-align:Left;font-family:Calibri}")
            .AppendLine("</style>")
            .AppendLine("<style>")
            .AppendLine("   .collapsible {background-Color:#777;color:white;cursor:pointer;padding: 6px;width: 100%;border:none;Text-align: Left;outline:none;Font-Size:15px;}")
            .AppendLine("   .active, .collapsible:hover {background-color:  #555;}")
            ' Content starts at max-height 0 with overflow hidden, so a section stays collapsed
            ' until the script from GetHTMLAllEnd sets a max-height. The transition animates that
            ' change.
            .AppendLine("   .content {padding:0 18px;max-height:0;overflow: hidden;transition: max-height 0.2s ease-out;background-color:#f1f1f1;}")
            .AppendLine("</style>")

            .AppendLine("</head>")
            .AppendLine("<body>")
        End With

        Return sb.ToString
    End Function
    ''' <summary>
    ''' A lighter header for pages that only need tables. oBorder False drops the cell borders but
    ''' keeps font size and alignment. It defines none of the indent or collapsible classes.
    ''' </summary>
    Function GetHTMLBasicHeader(Optional oBorder As Boolean = True) As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<!DOCTYPE html>")
            .AppendLine("<html>")
            .AppendLine("<head>")
            .AppendLine("<meta name=""viewport"" content=""width=device-width, initial - scale = 1"">")
            .AppendLine("<style>") 'Borders for Table
            .AppendLine(".mytable {margin-left: auto;margin-right: auto;border-collapse: collapse;width:auto}")
            If oBorder Then
                .AppendLine(".mytable th {border: 1px solid black;font-size: 10pt;text-align: center;font-family:Calibri;}")
                .AppendLine(".mytable td {border: 1px solid black;font-size: 10pt;text-align:left;font-family:Calibri}")
            Else
                .AppendLine(".mytable th {font-size: 10pt;text-align: center;font-family:Calibri;}")
                .AppendLine(".mytable td {font-size: 10pt;text-align:left;font-family:Calibri}")
            End If
            .AppendLine("</style>")
            .AppendLine("</head>")
            .AppendLine("<body>")
        End With

        Return sb.ToString
    End Function
    ''' <summary>
    ''' Emits a collapsible button and opens the content div right after it. The caller must add the
    ''' section body and then close the div with "&lt;/div&gt;". The script finds the content
    ''' through nextElementSibling, so nothing may be placed between the two elements.
    ''' </summary>
    Function CollapseButton(ByVal oDesc As String) As String
        Dim sb As New System.Text.StringBuilder
        sb.AppendLine("<button type=""button"" class=""collapsible"">" & oDesc & "</button>")
        sb.AppendLine("<div class=""content"">")
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Must be the last fragment appended. The script sits at the end of body so that every
    ''' collapsible button already exists when getElementsByClassName runs, and each one gets a
    ''' click handler.
    ''' </summary>
    Function GetHTMLAllEnd() As String
        Dim sb As New System.Text.StringBuilder

        With sb
            .AppendLine("<script>")
            .AppendLine(vbTab & "var coll = document.getElementsByClassName(""collapsible"");var i;")
            ' Each click toggles the active class, which keeps the darker hover colour, and then
            ' looks at the element right after the button.
            .AppendLine(vbTab & "for (i = 0; i < coll.length; i++) {coll[i].addEventListener(""click"", function() {this.classList.toggle(""active"");var content = this.nextElementSibling;")
            ' An open section has a maxHeight, so it is cleared to collapse. Otherwise maxHeight
            ' is set to the content's scrollHeight, so a 240px-tall body gets "240px" and opens
            ' exactly to fit.
            .AppendLine("   if (content.style.maxHeight){content.style.maxHeight = null;} else {content.style.maxHeight = content.scrollHeight + ""px"";}});}")
            .AppendLine("</script>")
            .AppendLine("</body>")
            .AppendLine("</html>")
        End With
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Puts the text in bold inside a caption, wrapped in a paragraph.
    ''' </summary>
    Function Summary(ByVal oString As String) As String
        Return "<p><caption><b>" & oString & "</b></caption></p>"
    End Function
    ''' <summary>
    ''' oSize picks the heading level. Header("Totals", 2, "blue") gives &lt;h2
    ''' style="text-align:center;color:blue"&gt;Totals&lt;/h2&gt;.
    ''' </summary>
    Function Header(ByVal oString As String, ByVal oSize As Short, Optional ByVal oColor As String = "black") As String
        Return "<h" & oSize & " style=""text-align:center;color:" & oColor & """>" & oString & "</h" & oSize & ">"
    End Function
    ''' <summary>
    ''' Same as Header but left-aligned.
    ''' </summary>
    Function LHeader(ByVal oString As String, ByVal oSize As Short, Optional ByVal oColor As String = "black") As String
        Return "<h" & oSize & " style=""text-align:left;color:" & oColor & """>" & oString & "</h" & oSize & ">"
    End Function
    ''' <summary>
    ''' Builds one report line in this order: an empty paragraph when bold, an &lt;r&gt; marker, an
    ''' indent div, the coloured text and an optional result suffix. An oIndent of 0 or less leaves
    ''' out the div. NewLine("Copy", True, 2, "Black", "s") yields "&lt;p&gt;&lt;/p&gt;" and then
    ''' &lt;r&gt;&lt;div class="b"&gt;&lt;b&gt;, the black span, a green " - Successful" span,
    ''' &lt;/b&gt;&lt;/div&gt;.
    ''' </summary>
    Function NewLine(ByVal ostring As String, Optional ByVal oBold As Boolean = False, Optional ByVal oIndent As Short = 1, Optional ByVal oColor As String = "Black", Optional oResult As Object = Nothing) As String
        Dim sb As New System.Text.StringBuilder
        Dim oindenter As New Indent
        ' The Short is converted to Indent, and ToString gives the member name for 1 to 6. Any
        ' other positive number has no member, so ToString gives its digits and the class matches
        ' no style.
        oindenter = oIndent
        With sb
            If oBold = True Then .AppendLine("<p></p>")
            .Append("<r>")
            If oIndent > 0 Then
                .Append("<div class=""" & oindenter.ToString & """>")
            End If
            If oBold = True Then .Append("<b>")
            .Append("<span style=""color:" & oColor & """>" & ostring & "</span>")
            ' Only "s", "f" and "n" add a suffix, in green, red and blue. Nothing or any other
            ' value adds none.
            If oResult = Nothing Then
            ElseIf oResult = "s" Then
                .Append("<span style=""color:green""> - Successful</span>")
            ElseIf oResult = "f" Then
                .Append("<span style=""color:red""> - Failed</span>")
            ElseIf oResult = "n" Then
                .Append("<span style=""color:blue""> - Nothing</span>")
            End If
            If oBold = True Then .Append("</b>")
            If oIndent > 0 Then
                .Append("</div>")
            End If

        End With
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Writes "first - second", with the first part in black and the second in oColor2. The Select
    ''' maps the indent to the same letters as the Indent enum, so 5 becomes e and is indented
    ''' 150px. A positive indent above 6 leaves oStyle as Nothing, which becomes an empty class.
    ''' </summary>
    Function MultiText(Optional ByVal oIndent As Short = 1, Optional ByVal oBold As Boolean = False, Optional ByVal ostring1 As String = Nothing, Optional ByVal ostring2 As String = Nothing, Optional oColor2 As String = "Black") As String
        Dim sb As New System.Text.StringBuilder
        Dim oStyle As String = Nothing
        Select Case oIndent
            Case 1
                oStyle = "a"
            Case 2
                oStyle = "b"
            Case 3
                oStyle = "c"
            Case 4
                oStyle = "d"
            Case 5
                oStyle = "e"
            Case 6
                oStyle = "f"
        End Select

        With sb
            If oBold = True Then .AppendLine("<p></p>")
            .Append("<r>")
            If oIndent > 0 Then
                .Append("<div class=""" & oStyle & """>")
            End If
            If oBold = True Then .Append("<b>")
            .Append("<span style=""color:black"">" & ostring1 & " - </span><span style=""color:" & oColor2 & """>" & ostring2 & "</span>")
            If oBold = True Then .Append("</b>")
            If oIndent > 0 Then
                .Append("</div>")
            End If

        End With
        Return sb.ToString
    End Function
    Function Append(ByVal oSearchString As String, ByVal oAddText As String, Optional ByVal oAddColor As String = "black") As Boolean
        Select Case oAddText
            Case "S", "Successful", "None"
                oAddText = "Successful"
                oAddColor = "green"
            Case "F", "Fail"
                oAddText = "Failed"
                oAddColor = "red"
            Case "E", "Err"
                oAddText = "Error"
                oAddColor = "orange"
            Case "I", "Info"
                oAddText = "Information"
                oAddColor = "orange"
            Case "C"
                oAddText = "User Cancelled"
                oAddColor = "red"
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Turns shorthand codes into a word and a colour. "S", "Successful" and "None" become green
    ''' Successful. "F" and "Fail" become red Failed. "E" and "Err" become orange Error, and "I" and
    ''' "Info" become orange Information. Other text keeps the caller's colour. ("Backup", "F",
    ''' "black") returns Backup - &lt;span style="color:red"&gt;Failed&lt;/span&gt;.
    ''' </summary>
    Function Add2PartLine(ByVal ostring1 As String, ByVal ostring2 As String, ByVal oAddColor As String, Optional ByVal oindent As Short = 2) As String
        Select Case ostring2
            Case "S", "Successful", "None"
                ostring2 = "Successful"
                oAddColor = "green"
            Case "F", "Fail"
                ostring2 = "Failed"
                oAddColor = "red"
            Case "E", "Err"
                ostring2 = "Error"
                oAddColor = "orange"
            Case "I", "Info"
                ostring2 = "Information"
                oAddColor = "orange"
        End Select
        Return ostring1 & " - " & "<span style=""color:" & oAddColor & """>" & ostring2 & "</span>"
    End Function
    ''' <summary>
    ''' One header row of two cells with pixel widths and a shared background. With the defaults it
    ''' gives two empty white 200px cells.
    ''' </summary>
    Function TblCategory(Optional ByVal oDesc As String = "", Optional ByVal oValue As String = "", Optional ByVal oColor As String = "white", Optional ByVal Col1Width As Short = 200, Optional ByVal Col2Width As Short = 200) As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<tr>")
            .AppendLine(" <th style=""width: " & Col1Width & "px;background-color:" & oColor & ";"">" & oDesc & "</th>")
            .AppendLine(" <th style=""width: " & Col2Width & "px;background-color:" & oColor & ";"">" & oValue & "</th>")
            .AppendLine("</tr>")
        End With
        Return sb.ToString
    End Function
    ''' <summary>
    ''' One light-blue header cell per list item, each styled 20px wide. An empty list yields an
    ''' empty row.
    ''' </summary>
    Function TblTitles(oList As List(Of String)) As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<tr>")
            For i As Short = 0 To oList.Count - 1
                .AppendLine(" <th style=""width: 20px;background-color:#B8DBFD;"">" & oList(i) & "</th>")
            Next
            .AppendLine("</tr>")
        End With
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Each key is a column title and each value its width in pixels. Keys are unique, so two
    ''' columns cannot share a title. Column order follows the dictionary's enumeration order.
    ''' </summary>
    Function TblTitles(oDic As Dictionary(Of String, Short)) As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<tr>")
            For Each kvp As KeyValuePair(Of String, Short) In oDic
                .AppendLine(" <th style=""width: " & kvp.Value & "px;background-color:#B8DBFD;"">" & kvp.Key & "</th>")
            Next
            .AppendLine("</tr>")
        End With
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Same as the dictionary form of TblTitles, but light gray, for a second header row.
    ''' </summary>
    Function TblSubTitles(oDic As Dictionary(Of String, Short)) As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<tr>")
            For Each kvp As KeyValuePair(Of String, Short) In oDic
                .AppendLine(" <th style=""width: " & kvp.Value & "px;background-color:lightgray;"">" & kvp.Key & "</th>")
            Next
            .AppendLine("</tr>")
        End With
        Return sb.ToString
    End Function


    ''' <summary>
    ''' A two-cell data row: a bordered, left-aligned description and a centred value on an oColor
    ''' background.
    ''' </summary>
    Function TblLine(ByVal oDesc As String, ByVal oValue As String, Optional ByVal oColor As String = "white") As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<tr>")
            .AppendLine(" <td style =""border: 1px solid #ccc;text-align:left;"">" & oDesc & "</td>")
            .AppendLine(" <td style=""background-color:" & oColor & ";text-align:center;"">" & oValue & "</td>")
            .AppendLine("</tr>")
        End With
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Reads oList(1) before looping, so the list needs at least two items. If that item parses as
    ''' a date not later than Today, the row is grayed. Today is midnight, so a bare today's date is
    ''' grayed, while today's date with a later time compares greater and stays white. Non-dates
    ''' stay white.
    ''' </summary>
    Function TblRow(oList As List(Of String)) As String
        Dim sb As New System.Text.StringBuilder
        If IsDate(oList(1)) Then
            If CDate(oList(1)) > Today Then
                sb.AppendLine("<tr>")
            Else
                sb.AppendLine("<tr style = background-color:rgb(230,230,230)>")
            End If
        Else
            sb.AppendLine("<tr>")
        End If
        With sb
            For i As Short = 0 To oList.Count - 1
                ' Columns 0, 1, 3 and 4 are left-aligned. Column 2 and columns 5 onward are
                ' centred.
                If i = 0 OrElse i = 1 OrElse i = 3 OrElse i = 4 Then
                    .AppendLine(" <td style =""border: 1px solid #ccc;text-align:left;"">" & oList(i) & "</td>")
                Else
                    .AppendLine(" <td style =""border: 1px solid #ccc;text-align:center;"">" & oList(i) & "</td>")
                End If
            Next
            .AppendLine("</tr>")
        End With
        Return sb.ToString
    End Function

    ''' <summary>
    ''' A row of bold header cells on a gray background, one per list item.
    ''' </summary>
    Function TblGrayRow(oList As List(Of String)) As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<tr>")
            For i As Short = 0 To oList.Count - 1
                .AppendLine(" <th style =""border: 1px solid #ccc;background-color:#D3D3D3;""><b>" & oList(i) & "</b></th>")
            Next
            .AppendLine("</tr>")
        End With
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Like TblGrayRow but with white text on green.
    ''' </summary>
    Function TblGreenRow(oList As List(Of String)) As String
        Dim sb As New System.Text.StringBuilder
        With sb
            .AppendLine("<tr>")
            For i As Short = 0 To oList.Count - 1
                .AppendLine(" <th style =""border: 1px solid #ccc;color:#FFFFFF;background-color:#008000;""><b>" & oList(i) & "</b></th>")
            Next
            .AppendLine("</tr>")
        End With
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Returns the blank box entity, which the state helpers below use as their neutral marker.
    ''' </summary>
    Function SetBlank() As String
        Return "&#9642;"
    End Function

    ''' <summary>
    ''' DBNull or False gives the caution sign, and True gives the blank box. IIf converts oState to
    ''' Boolean, so the string "True" or a nonzero number counts as true, and a value that cannot
    ''' convert throws InvalidCastException. The same conversion applies to every IIf(oState, ...)
    ''' below.
    ''' </summary>
    Function SetBlankCaution(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            ' U+FE0F after the warning sign asks for emoji presentation instead of plain text.
            Return "⚠" & ChrW(&HFE0F) '⚠️ Caution Emoji
        Else
            Return IIf(oState, "&#9642;", "⚠" & ChrW(&HFE0F)) '⚠️ Caution Emoji
        End If
    End Function
    ''' <summary>
    ''' True gives the blank box. False and DBNull give the &amp;#x2705; entity.
    ''' </summary>
    Function SetBlankCheck(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "&#x2705;"
        Else
            Return IIf(oState, "&#9642;", "&#x2705;")
        End If
    End Function
    ''' <summary>
    ''' True gives the blank box. False and DBNull give the &amp;#10060; entity.
    ''' </summary>
    Function SetBlankUnCheck(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "&#10060;"
        Else
            Return IIf(oState, "&#9642;", "&#10060;")
        End If
    End Function

    ''' <summary>
    ''' DBNull, Nothing and True all give an empty string. Only False gives &amp;#x2705;.
    ''' </summary>
    Function SetBLankCheckBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return ""
        ElseIf oState Is Nothing Then
            Return ""
        Else
            Return IIf(oState, "", "&#x2705;")
        End If
    End Function
    ''' <summary>
    ''' Always returns the caution sign, whatever the data.
    ''' </summary>
    Function SetCaution() As Object
        Return "⚠" & ChrW(&HFE0F) '⚠️ Caution Emoji
    End Function
    ''' <summary>
    ''' True gives the caution sign and False gives &amp;#x2705;. A missing value gives an empty
    ''' string.
    ''' </summary>
    Function SetCautionBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return ""
        ElseIf oState Is Nothing Then
            Return ""
        Else
            Return IIf(oState, "⚠" & ChrW(&HFE0F), "&#x2705;") '⚠️ Caution Emoji
        End If
    End Function
    ''' <summary>
    ''' Only True shows the caution sign. False and missing values give an empty string.
    ''' </summary>
    Function SetCautionBlankBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return ""
        ElseIf oState Is Nothing Then
            Return ""
        Else
            Return IIf(oState, "⚠" & ChrW(&HFE0F), "") '⚠️ Caution Emoji
        End If
    End Function

    ''' <summary>
    ''' True gives the caution sign. False and DBNull give the blank box.
    ''' </summary>
    Function SetCautionSquare(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "&#9642;"
        Else
            Return IIf(oState, "⚠" & ChrW(&HFE0F), "&#9642;") '⚠️ Caution Emoji
        End If

    End Function
    Function SetCheck() As String
        Return "&#x2705;"
    End Function
    ''' <summary>
    ''' Only True shows &amp;#x2705;. Everything else gives an empty string.
    ''' </summary>
    Function SetCheckBlankBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return ""
        ElseIf oState Is Nothing Then
            Return ""
        Else
            Return IIf(oState, "&#x2705;", "")
        End If
    End Function
    ''' <summary>
    ''' A real Boolean maps to &amp;#x2705; or &amp;#10060;. Any other value is compared as text:
    ''' "True" gives &amp;#x2705; and "False" gives &amp;#9940;, so text False and Boolean False get
    ''' different entities. Any other value, such as "Pending", is returned as text unchanged.
    ''' </summary>
    Function SetCheckUncheckBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return ""
        ElseIf oState Is Nothing Then
            Return ""
        ElseIf TypeOf oState Is Boolean Then
            Return IIf(oState, "&#x2705;", "&#10060;")
        Else
            If oState = "True" Then
                Return "&#x2705;"
            ElseIf oState = "False" Then
                Return "&#9940;"
            Else
                Return oState
            End If
        End If
    End Function

    ''' <summary>
    ''' A missing value gives "N/A". Otherwise True gives &amp;#x2705; and False gives &amp;#10060;.
    ''' </summary>
    Function SetCheckUncheckNA(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "N/A"
        ElseIf oState Is Nothing Then
            Return "N/A"
        Else
            Return IIf(oState, "&#x2705;", "&#10060;")
        End If
    End Function

    ''' <summary>
    ''' Only True gives &amp;#x2705;. False and missing values both give "N/A".
    ''' </summary>
    Function SetCheckNA(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "N/A"
        ElseIf oState Is Nothing Then
            Return "N/A"
        Else
            Return IIf(oState, "&#x2705;", "N/A")
        End If
    End Function

    ''' <summary>
    ''' A missing value is shown the same as False, as &amp;#10060;.
    ''' </summary>
    Function SetCheckUncheckUncheck(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "&#10060;"
        ElseIf oState Is Nothing Then
            Return "&#10060;"
        Else
            Return IIf(oState, "&#x2705;", "&#10060;")
        End If
    End Function
    ''' <summary>
    ''' True gives &amp;#x2705; and False gives the caution sign. A missing value gives an empty
    ''' string.
    ''' </summary>
    Function SetCheckCaution(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return ""
        ElseIf oState Is Nothing Then
            Return ""
        Else
            Return IIf(oState, "&#x2705;", "⚠" & ChrW(&HFE0F)) '⚠️ Caution Emoji
        End If
    End Function

    Function SetUnCheck() As String
        Return "&#10060;"
    End Function
    ''' <summary>
    ''' The reverse of SetCheckBlankBlank: only True shows &amp;#10060;, and everything else gives
    ''' an empty string.
    ''' </summary>
    Function SetUnCheckBlankBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return ""
        ElseIf oState Is Nothing Then
            Return ""
        Else
            Return IIf(oState, "&#10060;", "")
        End If
    End Function

    ''' <summary>
    ''' A missing value gives the blank box. Otherwise True gives &amp;#x2705; and False gives
    ''' &amp;#10060;.
    ''' </summary>
    Function SetEmogi(ByVal oState As Object) As String

        If IsDBNull(oState) Then
            Return "&#9642;" '           Blank Box
        ElseIf oState Is Nothing Then
            Return "&#9642;" '          Blank Box
        Else
            Return IIf(oState, "&#x2705;", "&#10060;")
        End If
    End Function

    ''' <summary>
    ''' True gives &amp;#128512; and False gives &amp;#10060;. A missing value gives an empty
    ''' string.
    ''' </summary>
    Function SetHappyUncheckBLank(ByVal oState As Object) As String

        If IsDBNull(oState) Then
            Return "" '          Blank
        ElseIf oState Is Nothing Then
            Return "" '          Blank
        Else
            Return IIf(oState, "&#128512;", "&#10060;")
        End If
    End Function
    ''' <summary>
    ''' A value equal to 0 becomes &amp;#10060;, and any other value is returned as text, so 12
    ''' gives "12". The comparison is numeric, so the text "0" also matches.
    ''' </summary>
    Function IfZero(ByVal ostate As Object) As String
        If IsDBNull(ostate) Then
            Return ""
        ElseIf ostate Is Nothing Then
            Return ""
        Else
            Return IIf(ostate = 0, "&#10060;", ostate)
        End If
    End Function

    ''' <summary>
    ''' A missing value becomes &amp;#10060;. Anything else is returned as its string form.
    ''' </summary>
    Function TextOrUncheck(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "&#10060;"
        ElseIf oState Is Nothing Then
            Return "&#10060;"
        Else
            Return oState
        End If
    End Function

    ''' <summary>
    ''' A missing value becomes an empty string. Anything else is returned as its string form.
    ''' </summary>
    Function TextOrEmpty(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return ""
        ElseIf oState Is Nothing Then
            Return ""
        Else
            Return oState
        End If
    End Function

    ''' <summary>
    ''' The SetCell helpers wrap the symbol in a bordered, centred td. DBNull gives the blank box.
    ''' Nothing is not tested separately, because IIf converts it to False. Here True gives the
    ''' caution sign and False gives the blank box.
    ''' </summary>
    Function SetCellCautionBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
        Else
            Return "<td style='border: 1px solid #ccc;text-align:center'>" & IIf(oState, "⚠" & ChrW(&HFE0F), "&#9642;") & "</td>"
        End If
    End Function
    ''' <summary>
    ''' True gives &amp;#x2705; and False gives the caution sign.
    ''' </summary>
    Function SetCellCheckCaution(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
        Else
            Return "<td style='border: 1px solid #ccc;text-align:center'>" & IIf(oState, "&#x2705;", "⚠" & ChrW(&HFE0F)) & "</td>"
        End If
    End Function
    ''' <summary>
    ''' True gives &amp;#x2705; and False gives the blank box.
    ''' </summary>
    Function SetCellCheckBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
        Else
            Return "<td style='border: 1px solid #ccc;text-align:center'>" & IIf(oState, "&#x2705;", "&#9642;") & "</td>"
        End If
    End Function
    ''' <summary>
    ''' Select Case compares oState with True and then with False. Any value that equals neither
    ''' falls through to the blank box.
    ''' </summary>
    Function SetCellEmogi(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
        Else
            Select Case oState
                Case True
                    Return "<td style='border: 1px solid #ccc;text-align:center'>&#x2705;</td>"
                Case False
                    Return "<td style='border: 1px solid #ccc;text-align:center'>&#10060;</td>"
                Case Else
                    Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
            End Select
        End If
    End Function
    ''' <summary>
    ''' True gives &amp;#x2705; and False gives the blank box, the same output as SetCellCheckBlank.
    ''' </summary>
    Function SetCellTrue(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
        Else
            Return "<td style='border: 1px solid #ccc;text-align:center'>" & IIf(oState, "&#x2705;", "&#9642;") & "</td>"
        End If
    End Function
    ''' <summary>
    ''' True gives the blank box and False gives &amp;#10060;.
    ''' </summary>
    Function SetCellFalse(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
        Else
            Return "<td style='border: 1px solid #ccc;text-align:center'>" & IIf(oState, "&#9642;", "&#10060;") & "</td>"
        End If
    End Function
    ''' <summary>
    ''' True gives &amp;#10060; and False gives the blank box.
    ''' </summary>
    Function SetCellUnCheckBlankBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
        Else
            Return "<td style='border: 1px solid #ccc;text-align:center'>" & IIf(oState, "&#10060;", "&#9642;") & "</td>"
        End If
    End Function

    ''' <summary>
    ''' True gives &amp;#x2705; and False gives the blank box.
    ''' </summary>
    Function SetCellCheckBlankBlank(ByVal oState As Object) As String
        If IsDBNull(oState) Then
            Return "<td style='border: 1px solid #ccc;text-align:center'>&#9642;</td>"
        Else
            Return "<td style='border: 1px solid #ccc;text-align:center'>" & IIf(oState, "&#x2705;", "&#9642;") & "</td>"
        End If
    End Function

    ''' <summary>
    ''' Always returns a bordered, centred cell holding the caution sign.
    ''' </summary>
    Function CellCaution() As Object
        Return "<td style='border: 1px solid #ccc;text-align:center'>⚠" & ChrW(&HFE0F) & "</td>" '⚠️ Caution Emoji
    End Function

    ''' <summary>
    ''' Empty or Nothing text defaults to the word Successful, shown in green.
    ''' </summary>
    Function Succ(Optional oText As String = "") As String
        If String.IsNullOrEmpty(oText) Then oText = "Successful"
        Return "<span style=""color:green"">" & oText & "</span>"
    End Function

    ''' <summary>
    ''' Empty or Nothing text defaults to the word Failed, shown in red.
    ''' </summary>
    Function Fail(Optional oText As String = "") As String
        If String.IsNullOrEmpty(oText) Then oText = "Failed"
        Return "<span style=""color:red"">" & oText & "</span>"
    End Function

    ''' <summary>
    ''' Puts an h4 in class a, which GetHTMLHeader indents 30px. Line, Line1 and Line2 continue the
    ''' outline at 60, 90 and 120px.
    ''' </summary>
    Function Hdr(ByVal ostring As String) As String
        Return "<div class=""a""><h4>" & ostring & "</h4></div>"
    End Function

    Function Line(ByVal oString As String) As String
        Return "<div class=""b"">" & oString & "</div>"
    End Function

    Function Line1(ByVal oString As String) As String
        Return "<div class=""c"">" & oString & "</div>"
    End Function
    Function Line2(ByVal oString As String) As String
        Return "<div class=""d"">" & oString & "</div>"
    End Function

    ''' <summary>
    ''' The parameter has no type, so any value is joined in by its string conversion. The same
    ''' holds for H2.
    ''' </summary>
    Function H1(ByVal oString) As String
        Return "<h1 style=""text-align:center;"">" & oString & "</h1>"
    End Function

    Function H2(ByVal oString) As String
        Return "<h2 style=""text-align:center;"">" & oString & "</h2>"
    End Function

    Function H3(ByVal oString As String) As String
        Return "<h3 style=""text-align:center;"">" & oString & "</h3>"
    End Function

    ''' <summary>
    ''' Unlike H1 to H3, this heading carries no centring style.
    ''' </summary>
    Function H4(ByVal oString As String) As String
        Return "<h4>" & oString & "</h4>"
    End Function

    ''' <summary>
    ''' Returns an empty h4 element. Sb through Oend return exactly the same markup.
    ''' </summary>
    Function Sa() As String
        Return "<h4></h4>"
    End Function

    Function Sb() As String
        Return "<h4></h4>"
    End Function
    Function Sc() As String
        Return "<h4></h4>"
    End Function
    Function Sd() As String
        Return "<h4></h4>"
    End Function

    Function Sh() As String
        Return "<h4></h4>"
    End Function
    Function Eh() As String
        Return "<h4></h4>"
    End Function
    Function Oend() As String
        Return "<h4></h4>"
    End Function
End Module
