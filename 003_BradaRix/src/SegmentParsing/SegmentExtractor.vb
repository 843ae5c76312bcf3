' Pulls single values out of message text made of pipe-delimited lines that begin with tags such
' as DTM|, PID|, PV1|, PV2|, OBR| and OBX|. Each tag-scanning function repeats one pass over the
' message. It finds every line holding its tag and cuts out the text between the tag and the last
' four characters before the line end. It then joins those pieces, drops everything up to the
' first pipe, and either keeps the last line through ExtractLastLine, converts the text to a
' number, or both. The functions share no state and read only their argument, and each scanner
' catches its own exceptions.
Namespace SegmentParsing
''' <summary>
''' Module members are shared and need no instance; with no fields here, calls cannot affect one
''' another and may run in any order.
''' </summary>
Module SegmentExtractor
    ''' <summary>
    ''' Scans DTM lines and returns the trimmed last line of the key text. Its Catch is the only one
    ''' that sets result to an empty string, so a Nothing message or a line too short to cut returns
    ''' "" where the other scanners return Nothing. Like the other scanners it has no As clause and
    ''' returns Object.
    ''' </summary>
    Function ExtractFirstSegment(message As String)
        Dim result As String
        Try
            Dim source As String = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            ' The loop ends through the -1 check below; the Length test only matters on the first
            ' pass, where an empty message skips the loop. Each search resumes at the previous
            ' line end, past the tag just found, so one occurrence is never collected twice. A
            ' Nothing message throws on Length and goes to the Catch.
            While startIndex > -1 And startIndex < source.Length
                ' On the first pass endIndex is 0, so the whole message is searched.
                startIndex = source.IndexOf("DTM|", endIndex)
                ' With no DTM line at all, parts stays empty, the key becomes "" and the function
                ' returns "" without raising anything; the text scanners below behave the same way
                ' in that case.
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                ' Without a CRLF the line runs to the end of the text; the next search then starts
                ' at Length, finds nothing and ends the loop. Lines ended by a bare CR or LF also
                ' land here, so the piece runs on to the end of the message.
                If endIndex = -1 Then endIndex = source.Length
                ' Skips the four tag characters and takes endIndex - startIndex - 8 characters,
                ' which also drops the last four before the line end. For "DTM|1|AB|XYZW" with its
                ' CRLF at index 13, Substring(4, 5) gives "1|AB|". Fewer than eight characters
                ' from tag to line end make the length negative, which throws into the Catch.
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            ' Pieces are joined with no separator, so two lines giving "1|A" and "2|B" produce
            ' "1|A2|B".
            Dim txt = ""
            For Each part In parts
                txt = txt & part
            Next

            ' Keeps the text after the first pipe: "1|A2|B" gives "A2|B", and "1|AB|" gives "AB|".
            ' With no pipe, IndexOf returns -1, the start becomes 0 and the whole text is kept.
            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            ' A piece never holds a CRLF, so this step changes the key only when it contains a
            ' bare CR or LF, as when a piece ran on to the end of the message.
            result = ExtractLastLine(key)
        Catch ex As Exception
            ' Reached for a Nothing message or a negative Substring length; setting "" gives the
            ' Trim below a String to work on.
            result = ""
        End Try
        ' Trim sits outside the Try because result is a String on both paths by this point.
        Return result.Trim
    End Function

    ''' <summary>
    ''' Runs the same scan over PID lines. Its Catch is empty, so any exception before the
    ''' assignment leaves result unassigned and the function returns Nothing, while a message with
    ''' no PID line still returns "".
    ''' </summary>
    Function ExtractPatientName(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("PID|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                ' Same cut as in ExtractFirstSegment: the tag and the last four characters before
                ' the line end are left out.
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            ' Trimming inside the Try never meets Nothing, because ExtractLastLine always returns
            ' a String.
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Scans PV1 lines with the same steps and the same failure result as ExtractPatientName.
    ''' </summary>
    Function ExtractThirdSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("PV1|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            ' With several PV1 lines only the first piece loses its leading field here; the pipes
            ' and fields of later pieces stay in the key.
            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Scans PV2 lines like ExtractThirdSegment, then strips carets from the last line before
    ''' trimming.
    ''' </summary>
    Function ExtractReplacedSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("PV2|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            ' Every "^" is removed rather than split on, so components run together: "AB^CD"
            ' becomes "ABCD". Removal comes before Trim, so spaces left at either end next to a
            ' removed caret are trimmed as well.
            result = result.Replace("^", "")
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Scans OBR lines and returns the key as a number with one decimal place. It skips
    ''' ExtractLastLine, so the whole joined key must parse, and an empty key from a message with no
    ''' OBR line fails conversion too; every failure returns Nothing.
    ''' </summary>
    Function ExtractDoubleSegment(message As String)
        Dim txt = ""
        ' Stays Nothing unless the conversion below succeeds; it is read after the inner Try
        ' either way.
        Dim formatted As String
        Dim result As String
        Dim source = message
        Dim startIndex As Integer = 0
        Dim endIndex As Integer = 0
        Dim parts As New List(Of String)
        Try
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next
            ' With several OBR lines the pieces are joined without a separator, so the key carries
            ' text from every line and must still parse as one number.
            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            ' This inner Try catches only conversion failures, so the lines after it still run
            ' with formatted unset.
            Try
                ' CDbl reads the text in the current culture, and "0.0" writes one decimal place
                ' in that culture. For example, "7" gives "7.0" and "12.34" gives "12.3". If
                ' parsing fails, formatted stays Nothing.
                ' The header writes a decimal point, which CDbl reads only as the culture's separator.
                key = key.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                formatted = CDbl(key).ToString("0.0")
            Catch ex As Exception
            End Try
            ' After a failed conversion formatted is Nothing, so key becomes Nothing and the Trim
            ' below throws into the outer Catch, leaving result Nothing.
            key = formatted

            result = key.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Scans OBR lines and returns the trimmed last line of the key as plain text, with no numeric
    ''' conversion; a message without OBR gives "", a failure gives Nothing.
    ''' </summary>
    Function ExtractFourthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' The body matches ExtractFourthSegment step for step, so both return the same text for the
    ''' same message.
    ''' </summary>
    Function ExtractFifthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Another copy of the OBR text scan, giving the same value as ExtractFourthSegment; a change
    ''' to the shared steps has to be made in each copy to keep them alike.
    ''' </summary>
    Function ExtractSixthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Identical OBR text scan; the result depends only on the message, not on which of these OBR
    ''' text functions is called.
    ''' </summary>
    Function ExtractSeventhSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same OBR text scan and the same Nothing-on-failure result as ExtractFourthSegment.
    ''' </summary>
    Function ExtractEighthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Scans OBR lines, formats the whole key as a one-decimal number, then passes it through
    ''' ExtractLastLine and Trim.
    ''' </summary>
    Function ExtractAlternateDoubleSegment(message As String)
        Dim txt = ""
        Dim formatted As String
        Dim result As String
        Dim source = message
        Dim startIndex As Integer = 0
        Dim endIndex As Integer = 0
        Dim parts As New List(Of String)
        Try
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next
            Dim key = txt.Substring(txt.IndexOf("|") + 1)

            Try
                ' The number is formatted before the last-line step, so the whole key has to
                ' parse, as in ExtractDoubleSegment. The formatted number is a single line, so
                ' ExtractLastLine returns it unchanged.
                ' The header writes a decimal point, which CDbl reads only as the culture's separator.
                key = key.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
                formatted = CDbl(key).ToString("0.0")
            Catch ex As Exception
            End Try
            key = formatted
            ' If conversion failed, key is Nothing here and the StringReader constructor throws
            ' ArgumentNullException, which the outer Catch absorbs, so the function returns
            ' Nothing.
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same OBR text scan as ExtractFourthSegment, returning the same value for a given message.
    ''' </summary>
    Function ExtractNinthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Identical OBR text scan; only the name differs from ExtractFourthSegment.
    ''' </summary>
    Function ExtractTenthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Scans OBR lines and returns the key as a whole number without decimals. Any text CULng
    ''' cannot convert, including the empty key from a message with no OBR line, gives Nothing.
    ''' </summary>
    Function ExtractUnsignedSegment(message As String)
        Dim result As String
        Dim txt = ""
        Try

            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next
            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            ' CULng rounds a fractional value to the nearest even integer. For example, "41.5" and
            ' "42.5" both give "42". Negative or non-numeric text throws here, and result is left
            ' as Nothing.
            ' The header writes a decimal point, which CULng reads only as the culture's separator.
            key = key.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            ' The "0" format writes plain digits without group separators, so 1234 becomes "1234",
            ' a single line that ExtractLastLine returns unchanged.
            key = CULng(key).ToString("0")
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        ' Nothing after any failure, since the empty Catch never assigns result.
        Return result
    End Function
    ''' <summary>
    ''' Same OBR text scan as ExtractFourthSegment, with the same empty-string and Nothing cases.
    ''' </summary>
    Function ExtractEleventhSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Identical OBR text scan; for one message it returns what ExtractFourthSegment returns.
    ''' </summary>
    Function ExtractTwelfthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Another copy of the OBR text scan with the same steps and results.
    ''' </summary>
    Function ExtractThirteenthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBR|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Scans OBX lines instead of OBR and returns the trimmed last line of the key as text; a
    ''' message with no OBX line gives "", a failure gives Nothing.
    ''' </summary>
    Function ExtractFourteenthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBX|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            ' Only the first OBX piece loses its leading field here; the fields of any later OBX
            ' pieces stay in the key with their pipes.
            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same OBX scan as ExtractFourteenthSegment, with the same result for a given message.
    ''' </summary>
    Function ExtractFifteenthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBX|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Identical OBX text scan; the value depends only on the message.
    ''' </summary>
    Function ExtractSixteenthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBX|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Another copy of the OBX scan, returning what ExtractFourteenthSegment returns.
    ''' </summary>
    Function ExtractSeventeenthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBX|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same OBX steps, failure result and empty-string case as ExtractFourteenthSegment.
    ''' </summary>
    Function ExtractEighteenthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBX|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Identical OBX text scan, step for step.
    ''' </summary>
    Function ExtractNineteenthSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBX|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same OBX scan as the functions above it, with the same output for one message.
    ''' </summary>
    Function ExtractTwentiethSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBX|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Last copy of the OBX text scan; it matches ExtractFourteenthSegment in every step.
    ''' </summary>
    Function ExtractTwentyFirstSegment(message As String)
        Dim result As String
        Try
            Dim txt = ""
            Dim source = message
            Dim startIndex As Integer = 0
            Dim endIndex As Integer = 0
            Dim parts As New List(Of String)
            While startIndex > -1 And startIndex < source.Length
                startIndex = source.IndexOf("OBX|", endIndex)
                If startIndex = -1 Then Exit While
                endIndex = source.IndexOf(vbCrLf, startIndex)
                If endIndex = -1 Then endIndex = source.Length
                parts.Add(source.Substring(startIndex + 4, endIndex - (startIndex + 8)))
            End While

            For Each part In parts
                txt = txt & part
            Next

            Dim key = txt.Substring(txt.IndexOf("|") + 1)
            result = ExtractLastLine(key)
            result = result.Trim
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Stores value through the ByRef target and returns the same value, so the While condition in
    ''' ExtractLastLine can read a line and test it for Nothing in one expression, which VB's =
    ''' cannot do because it compares inside an expression.
    ''' </summary>
    Private Function InlineAssignHelper(Of T)(ByRef target As T, value As T) As T
        target = value
        Return value
    End Function
    ''' <summary>
    ''' Returns the last line as StringReader.ReadLine splits the text, on CR, LF or CRLF; an empty
    ''' string gives "" because the first ReadLine returns Nothing. It has no Catch, so a Nothing
    ''' argument lets the StringReader constructor's exception reach the caller.
    ''' </summary>
    Function ExtractLastLine(message As String)
        Dim source = message
        Dim result As String = ""
        Using reader As IO.StringReader = New IO.StringReader(source)
            Dim line As String = ""
            ' The loop stops at the first Nothing from ReadLine, which comes only at the end of
            ' the text.
            While InlineAssignHelper(line, reader.ReadLine()) IsNot Nothing
                ' Each line overwrites the previous one, so only the final line survives: "A" CRLF
                ' "B" CRLF gives "B" because no empty line is reported after a trailing break,
                ' while "A" CRLF CRLF gives "".
                result = line
            End While
        End Using
        Return result
    End Function
End Module
End Namespace
