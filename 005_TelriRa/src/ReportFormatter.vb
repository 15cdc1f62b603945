''' <summary>
''' Turns CR/LF-separated report text into an HTML page. FormatSummaryReport frames the body with
''' Header and Footer and sends each line through processLine. processLine maps marker lines to
''' fixed output and passes every other line to formatLine, which styles and aligns it. No state is
''' kept between calls.
''' </summary>
Friend Module ReportFormatter

    Public Function FormatSummaryReport(ByVal input As String) As String
        ' Splitting on CR and LF separately, with RemoveEmptyEntries, keeps a CRLF pair from
        ' producing an empty line and drops blank input lines altogether.
        Dim lines() As String = input.Split((Chr(13) & Chr(10)).ToCharArray, StringSplitOptions.RemoveEmptyEntries)
        Dim sb As New Text.StringBuilder

        sb.AppendLine(Header)
        For Each line In lines
            sb.AppendLine(processLine(line))
        Next
        sb.AppendLine(Footer)

        Return sb.ToString
    End Function

    Private Function processLine(ByVal line As String) As String
        Select Case line
            Case "NEW_LINE"
                Return "<BR>"
            Case "FORM_FEED"
                ' The marker becomes bare text with no tag and no break element.
                Return "END OF REPORT"
            Case String.Empty
                Return ""
            Case Else
                Return formatLine(line)
        End Select
    End Function

    Private Function formatLine(ByVal line As String) As String
        ' The limit of 2 keeps any later spaces in the text, so "SMALL_RIGHT: Total 5.00" gives
        ' the element "SMALL_RIGHT:" and the text "Total 5.00". A line must contain a space, or
        ' index 1 does not exist.
        Dim splitArray() As String = Split(line, " ", 2, vbTextCompare)
        Dim lineElement = splitArray(0)
        Dim lineText = splitArray(1)
        ' Alignment is detected only when the first word ends with the colon. The colon stays in
        ' the emitted tag name.
        Dim centreLine As Boolean = lineElement.EndsWith("CENTRED:")
        Dim alignRight As Boolean = lineElement.EndsWith("RIGHT:")

        If centreLine Then
            ' Centres within 27 columns. "TOTAL" (5) gives (22/2)+5 = 16, so 11 leading spaces.
            ' "ABCD" gives 15.5, which CInt rounds to 16. Text over 27 characters gets a width
            ' below its length and is left unpadded.
            lineText = lineText.PadLeft(CInt(((27 - Len(lineText)) / 2) + Len(lineText)))
        ElseIf alignRight Then
            lineText = lineText.PadLeft(27)
        End If

        ' HTML collapses runs of spaces, so the padding only survives as &nbsp;.
        lineText = lineText.Replace(" ", "&nbsp;")
        ' The tag is the raw first word, so it styles the text only if it matches a selector in
        ' Header.
        Return "<" + lineElement + ">" + lineText + "</" + lineElement + ">" + "<br>"

    End Function

    ''' <summary>
    ''' Selectors differ only in size and font-style. Alignment relies solely on the space padding
    ''' from formatLine.
    ''' </summary>
    Private Function Header() As String
        Dim sb As New Text.StringBuilder
        sb.AppendLine("<HTML>")
        sb.AppendLine("<HEAD>")
        sb.AppendLine("<style type=""text/css"">")
        sb.AppendLine("LARGE{color:black;font-size:16pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("LARGE_CENTRED{color:black;font-size:16pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("LARGE_RIGHT{color:black;font-size:16pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("LARGE_BOLD{color:black;font-size:16pt;font-family:Tahoma;font-style:Bold;;}")
        sb.AppendLine("MEDIUM{color:black;font-size:12pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("MEDIUM_CENTRED{color:black;font-size:12pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("MEDIUM_RIGHT{color:black;font-size:12pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("MEDIUM_BOLD{color:black;font-size:12pt;font-family:Tahoma;font-style:Bold;;}")
        sb.AppendLine("SMALL{color:black;font-size:10pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("SMALL_CENTRED{color:black;font-size:10pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("SMALL_RIGHT{color:black;font-size:10pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("SMALL_BOLD{color:black;font-size:10pt;font-family:Tahoma;font-style:Bold;;}")
        sb.AppendLine("TINY{color:black;font-size:8pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("TINY_CENTRED{color:black;font-size:8pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("TINY_RIGHT{color:black;font-size:8pt;font-family:Tahoma;font-style:Regular;;}")
        sb.AppendLine("TINY_BOLD{color:black;font-size:8pt;font-family:Tahoma;font-style:Bold;;}")
        sb.AppendLine("</style>")
        sb.AppendLine("</HEAD>")
        sb.AppendLine("<BODY>")
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Closes the BODY and HTML elements that Header opens.
    ''' </summary>
    Private Function Footer() As String
        Dim sb As New Text.StringBuilder
        sb.AppendLine("</BODY>")
        sb.AppendLine("</HTML>")
        Return sb.ToString
    End Function
End Module
