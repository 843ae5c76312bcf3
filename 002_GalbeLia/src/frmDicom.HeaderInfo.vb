' Shows a DICOM image and its header fields when the file list selection changes. The viewer
' control loads the file, fits it to the window and takes the shared color scheme. It then copies
' its header to the system clipboard, and that text is read into shared state as HeaderText. Each
' label is cleared and then filled with one segment that SegmentExtractor pulls from that text.
' Any exception ends the update silently, leaving the view as far as it got.
Imports System
Imports eZDICOMLib
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.XtraEditors
Imports GalbeLia.My.Resources

Partial Public Class frmDicom

    ''' <summary>
    ''' The file shown is taken from ImageIndx at CurrentImageIndex, not from Filelist itself, so
    ''' that index must already match the new selection when this event fires.
    ''' </summary>
    Private Sub RefreshHeaderInfo(sender As System.Object, e As System.EventArgs) Handles Filelist.SelectedIndexChanged
        ' Failures from the viewer, the clipboard or an extractor are caught and dropped with no
        ' message, and labels not yet reached stay blank.
        Try
            axDicomViewer.DCMfilename = ImageIndx(CurrentImageIndex).ToString
            ' Best fit is set before DCMzoomPct is read, so the zoom bar shows the percentage the
            ' fit produced rather than the previous image's zoom.
            axDicomViewer.DCMbestFitZoom = True
            barzoom.EditValue = axDicomViewer.DCMzoomPct
            axDicomViewer.DCMcolorScheme = AppGlobals.State.ColorScheme

            Dim copied As Boolean = True
            ' Clearing the clipboard first means any text found afterwards came from the viewer's
            ' copy, not from an earlier copy by the user or another program. Whatever the user had
            ' on the clipboard is lost.
            My.Computer.Clipboard.Clear()
            AppGlobals.State.ClipboardText = ""
            copied = axDicomViewer.DCMcopyHeader2Clipboard
            ' The clipboard text is copied only when the clipboard holds text. Otherwise
            ' ClipboardText keeps the empty value set above, so no field is filled from the last
            ' header that was read.
            If My.Computer.Clipboard.ContainsText() Then
                AppGlobals.State.ClipboardText = My.Computer.Clipboard.GetText()
            End If
            ' HeaderText is the one string that every extractor below reads.
            AppGlobals.State.HeaderText = AppGlobals.State.ClipboardText

            ' All labels are blanked before any is filled, so if an extractor throws, no label
            ' keeps the previous image's value.
            lblptID.Text = ""
            lblPtdbPsex.Text = ""
            lblDetail1.Text = ""
            lblDetail2.Text = ""
            lblstddate.Text = ""
            lblDetail3.Text = ""
            lblBoodyPart.Text = ""
            lblintitute.Text = ""
            lblphysision.Text = ""
            lblstdes.Text = ""
            lblsries.Text = ""
            lblDetail4.Text = ""
            lblDetail5.Text = ""
            lblptname.Text = ""

            lblptname.Text = SegmentParsing.SegmentExtractor.ExtractPatientName(AppGlobals.State.HeaderText)
            If lblptname.Text = "" Then
                lblptname.Text = ""
            ElseIf lblptname.Text = "" Then
                lblptname.Text = ""
            End If

            lblptID.Text = SegmentParsing.SegmentExtractor.ExtractReplacedSegment(AppGlobals.State.HeaderText)
            If lblptID.Text = "" Then
                lblptID.Text = ""
            ElseIf lblptID.Text = "" Then
                lblptID.Text = ""
            End If

            lblPtdbPsex.Text = SegmentParsing.SegmentExtractor.ExtractFourthSegment(AppGlobals.State.HeaderText)
            If lblPtdbPsex.Text = "" Then
                lblPtdbPsex.Text = ""
            ElseIf lblPtdbPsex.Text = "" Then
                lblPtdbPsex.Text = ""
            End If

            lblDetail1.Text = SegmentParsing.SegmentExtractor.ExtractAlternateDoubleSegment(AppGlobals.State.HeaderText)
            If lblDetail1.Text = "" Then
                lblDetail1.Text = ""
            ElseIf lblDetail1.Text = "" Then
                lblDetail1.Text = ""
            End If

            lblDetail2.Text = SegmentParsing.SegmentExtractor.ExtractSeventhSegment(AppGlobals.State.HeaderText)
            If lblDetail2.Text = "" Then
                lblDetail2.Text = ""
            ElseIf lblDetail2.Text = "" Then
                lblDetail2.Text = ""
            End If

            ' ToString is applied to the extractor's result before the concatenation, so a Nothing
            ' result here raises an exception instead of giving an empty string. The Catch then
            ' leaves this label and the later ones blank.
            lblstddate.Text = "" & SegmentParsing.SegmentExtractor.ExtractSeventeenthSegment(AppGlobals.State.HeaderText).ToString()
            If lblstddate.Text = "" Then
                lblstddate.Text = ""
            ElseIf lblstddate.Text = "" Then
                lblstddate.Text = ""
            End If

            lblDetail3.Text = ""
            If lblDetail3.Text = "" Then
                lblDetail3.Text = ""
            ElseIf lblDetail3.Text = "" Then
                lblDetail3.Text = ""
            End If

            lblDetail3.Text = SegmentParsing.SegmentExtractor.ExtractSixthSegment(AppGlobals.State.HeaderText)
            If lblDetail3.Text = "" Then
                lblDetail3.Text = ""
            ElseIf lblDetail3.Text = "" Then
                lblDetail3.Text = ""
            End If

            ' In Visual Basic, concatenating Nothing with an empty string gives an empty string,
            ' so this label shows blank when the extractor returns Nothing.
            lblBoodyPart.Text = "" & SegmentParsing.SegmentExtractor.ExtractFourteenthSegment(AppGlobals.State.HeaderText)
            If lblBoodyPart.Text = "" Then
                lblBoodyPart.Text = ""
            ElseIf lblBoodyPart.Text = "" Then
                lblBoodyPart.Text = ""
            End If

            lblintitute.Text = "" & SegmentParsing.SegmentExtractor.ExtractNinthSegment(AppGlobals.State.HeaderText)
            If lblintitute.Text = "" Then
                lblintitute.Text = ""
            ElseIf lblintitute.Text = "" Then
                lblintitute.Text = ""
            End If

            lblphysision.Text = "" & SegmentParsing.SegmentExtractor.ExtractTenthSegment(AppGlobals.State.HeaderText)
            If lblphysision.Text = "" Then
                lblphysision.Text = ""
            ElseIf lblphysision.Text = "" Then
                lblphysision.Text = ""
            End If

            lblstdes.Text = SegmentParsing.SegmentExtractor.ExtractFifteenthSegment(AppGlobals.State.HeaderText)
            If lblstdes.Text = "" Then
                lblstdes.Text = ""
            ElseIf lblstdes.Text = "" Then
                lblstdes.Text = ""
            End If

            lblsries.Text = "" & SegmentParsing.SegmentExtractor.ExtractUnsignedSegment(AppGlobals.State.HeaderText)
            If lblsries.Text = "" Then
                lblsries.Text = ""
            ElseIf lblsries.Text = "" Then
                lblsries.Text = ""
            End If

            lblDetail4.Text = SegmentParsing.SegmentExtractor.ExtractSixteenthSegment(AppGlobals.State.HeaderText)
            If lblDetail4.Text = "" Then
                lblDetail4.Text = ""
            ElseIf lblDetail4.Text = "" Then
                lblDetail4.Text = ""
            End If

            ' This is the last field filled. When it comes out empty the method returns at once,
            ' which ends the update just as reaching the end of the block would.
            lblDetail5.Text = "" & SegmentParsing.SegmentExtractor.ExtractTwentiethSegment(AppGlobals.State.HeaderText)
            If lblDetail5.Text = "" Then
                lblDetail5.Text = ""
                Return
            ElseIf lblDetail5.Text = "" Then
                lblDetail5.Text = ""
            End If
        Catch ex As System.Exception
        End Try
    End Sub

End Class
