Imports SegmentParsing

Public Class SegmentExtractorTests
    Private Const Header As String = "PID|1|DOE^JANE1234" & vbCrLf & "PV2|1|SMITH^JOHNxxxx" & vbCrLf

    <Fact>
    Public Sub ReplacedSegmentReadsThePv2LineWithoutComponentMarks()
        Assert.Equal("SMITHJOHN", SegmentExtractor.ExtractReplacedSegment(Header))
    End Sub

    <Fact>
    Public Sub ReplacedSegmentIsEmptyWithoutAPv2Line()
        Assert.Equal("", SegmentExtractor.ExtractReplacedSegment("PID|1|DOE^JANE1234" & vbCrLf))
    End Sub
End Class
