Imports SegmentParsing

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The header extractors that the viewer and the Converter show: each line loses its tag and its last
' four characters, and the key is the text after the first "|".
Public Class SegmentExtractorTests
    ''' <summary>
    ''' Three lines only, with no OBX or DTM line. For example, "PV2|1|SMITH^JOHNxxxx" loses
    ''' "PV2|1|" and "xxxx" to give SMITH^JOHN.
    ''' </summary>
    Private Const Header As String = "PID|1|DOE^JANExxxx" & vbCrLf & "PV2|1|SMITH^JOHNxxxx" & vbCrLf &
        "OBR|1|12.34xxxx" & vbCrLf

    <Fact>
    Public Sub PlainSegmentKeepsTheComponentMarks()
        Assert.Equal("DOE^JANE", SegmentExtractor.ExtractPatientName(Header))
    End Sub

    <Fact>
    Public Sub ReplacedSegmentDropsTheComponentMarks()
        ' The replaced form is the PV2 value with its "^" removed.
        Assert.Equal("SMITHJOHN", SegmentExtractor.ExtractReplacedSegment(Header))
    End Sub

    <Fact>
    Public Sub DoubleSegmentHasOneDecimalAndUnsignedNone()
        ' "12.34" is shown with one decimal, 12.3, formatted by the current culture, so the
        ' expected text is built the same way. The unsigned form keeps only the integer part.
        Assert.Equal((12.3).ToString("0.0"), SegmentExtractor.ExtractDoubleSegment(Header))
        Assert.Equal("12", SegmentExtractor.ExtractUnsignedSegment(Header))
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' de-DE uses a comma as decimal separator, so "12,3" shows the one-decimal form follows
        ' the thread culture while "12" does not change.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Assert.Equal("12,3", SegmentExtractor.ExtractDoubleSegment(Header))
            Assert.Equal("12", SegmentExtractor.ExtractUnsignedSegment(Header))
        Finally
            ' The culture is restored in Finally because the thread runs the other tests after
            ' this one.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub MissingSegmentGivesEmptyText()
        Assert.Equal("", SegmentExtractor.ExtractFourteenthSegment(Header))
        ' With only a PID line there is no PV2 line to take the replaced segment from, so the
        ' result is empty.
        Assert.Equal("", SegmentExtractor.ExtractReplacedSegment("PID|1|DOE^JANExxxx" & vbCrLf))
        ' "DTM|1" has no second "|", so the first segment is empty.
        Assert.Equal("", SegmentExtractor.ExtractFirstSegment("DTM|1" & vbCrLf))
    End Sub

    <Fact>
    Public Sub TheCopyIsAnUnlicensedDemoThatNoLaunchCodePasses()
        ' IsDemoVersion is shared static state. The viewer tests that clear it set it back to True
        ' in Finally, which keeps this assertion true whatever order the tests run in.
        Assert.True(Licensing.ViewerState.IsDemoVersion)
        Assert.False("" = BradaRix.HiddenStrings.p_Blackbox_Code)
    End Sub
End Class
