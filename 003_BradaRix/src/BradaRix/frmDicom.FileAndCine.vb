' Ribbon and list handlers that drive the DICOM viewer control by reading and setting its DCM
' properties: slice navigation, a timer-driven cine loop, header display and clipboard copy,
' saving the view to image files, opening files and handing the current view to the Converter
' form. Cine speed changes stop and restart CinemodeTimer, and each tick steps the viewer's slice.
' Opening a file pulls the header text through the clipboard into ViewerState, and
' SegmentExtractor fills four text boxes from it. Opening and converting do nothing when DS()
' returns True.
Imports Licensing
Imports SegmentParsing

Namespace BradaRix
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub LastSlice(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem37.ItemClick
        Try
            ' Jumps to the last slice. The slider moves to its Maximum unless it is there already,
            ' and any failure is ignored.
            DicomViewerControl.DCMslice = DicomViewerControl.DCMimageSlices
            If NavigationSlice.Value < NavigationSlice.Maximum Then
                NavigationSlice.Value = NavigationSlice.Maximum
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ToggleHeader(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles HeaderOnOffButton.ItemClick
        ' The caption names the action the next click will perform, so "Show Header" appears while
        ' the header is hidden.
        If DicomViewerControl.DCMshowHeader = True Then
            DicomViewerControl.DCMshowHeader = False
            HeaderOnOffButton.Caption = "Show Header"
        Else
            DicomViewerControl.DCMshowHeader = True
            HeaderOnOffButton.Caption = "Hide Header"
        End If

    End Sub

    Private Sub CopyToClipboard(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CopyHeaderToClipboardButton.ItemClick
        Dim Copied As Boolean
        ' Copies whatever the viewer is showing: the header text when it is visible, otherwise the
        ' image.
        If DicomViewerControl.DCMshowHeader = True Then
            Copied = DicomViewerControl.DCMcopyHeader2Clipboard
        Else
            Copied = DicomViewerControl.DCMcopyImage2Clipboard
        End If

    End Sub


    Private Sub ToggleAutoPlay(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CinemodeOnOffButton.ItemClick
        ' Flips the timer, so the same button both starts and stops the cine loop.
        If CinemodeTimer.Enabled = True Then
            CinemodeTimer.Enabled = False
        Else
            CinemodeTimer.Enabled = True
        End If
    End Sub

    Private Sub ApplyTimerInterval(ByVal sender As Object, ByVal e As EventArgs) Handles CinespeedEdit.EditValueChanged
        ' Disabling before setting the interval and then enabling restarts the timer, so the new
        ' period counts from this moment. It also starts cine playback even if it was off.
        CinemodeTimer.Enabled = False
        CinemodeTimer.Interval = CinespeedEdit.EditValue
        CinemodeTimer.Enabled = True
    End Sub


    Private Sub ApplyTimerIntervalFromItem(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem38.ItemClick
        CinemodeTimer.Enabled = False
        ' Same restart as ApplyTimerInterval, triggered from a ribbon item instead of the speed
        ' edit.
        CinemodeTimer.Interval = CinespeedEdit.EditValue
        CinemodeTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Slices are numbered from 1 here. With 20 slices, slice 20 wraps to 1 and slice 7 advances to
    ''' 8. Only the viewer's slice changes, not NavigationSlice.
    ''' </summary>
    Private Sub CinemodeTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles CinemodeTimer.Tick
        If DicomViewerControl.DCMslice >= DicomViewerControl.DCMimageSlices Then
            DicomViewerControl.DCMslice = 1
        Else
            DicomViewerControl.DCMslice = DicomViewerControl.DCMslice + 1
        End If
    End Sub


    Private Sub SaveViewAs(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        SaveDialog.Filter = "Bitmap Files (.bmp)|*.bmp|" & "GIF (*.gif)|*.gif|" & _
                         "JPEG (*.jpg)|*.jpg|" & "PNG (*.png)|*.png|" & "TIFF (*.tif)|*.tif"

        ' The dialog result is not checked. An empty FileName is taken as a cancel, which holds
        ' only because the name is cleared after every save.
        SaveDialog.ShowDialog()
        If SaveDialog.FileName = "" Then
            Exit Sub
        Else
            ' Setting DCMsaveToFile is what writes the current view to the chosen path.
            DicomViewerControl.DCMsaveToFile = SaveDialog.FileName
            SaveDialog.FileName = ""
            My.Forms.DInfo.Label1.Text = "File Saved!"
            My.Forms.DInfo.ShowDialog()
        End If
    End Sub


    Private Sub SaveViewAsTiff(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ' Same flow as SaveViewAs, with the dialog limited to TIFF.
        SaveDialog.Filter = "TIFF (*.tif)|*.tif"

        SaveDialog.ShowDialog()
        If SaveDialog.FileName = "" Then
            Exit Sub
        Else
            DicomViewerControl.DCMsaveToFile = SaveDialog.FileName
            SaveDialog.FileName = ""
            My.Forms.DInfo.Label1.Text = "File Saved!"
            My.Forms.DInfo.ShowDialog()
        End If
    End Sub

    Private Sub SaveViewAsPng(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        ' Same flow as SaveViewAs, with the dialog limited to PNG.
        SaveDialog.Filter = "PNG (*.png)|*.png"

        SaveDialog.ShowDialog()
        If SaveDialog.FileName = "" Then
            Exit Sub
        Else
            DicomViewerControl.DCMsaveToFile = SaveDialog.FileName
            SaveDialog.FileName = ""
            My.Forms.DInfo.Label1.Text = "File Saved!"
            My.Forms.DInfo.ShowDialog()
        End If
    End Sub

    Private Sub ExportToConverter(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        ' Copies the viewer's file, slice, color scheme, zoom and tool into the Converter form
        ' before showing it modally. Any exception during the hand-off is ignored.
        If DS() = True Then
            Exit Sub
        Else
            Try
                My.Forms.Converter.TextBox1.Text = DicomViewerControl.DCMfilename
                My.Forms.Converter.DalmerixDicomConversion.DCMslice = DicomViewerControl.DCMslice
                My.Forms.Converter.DalmerixDicomConversion.DCMfilename = DicomViewerControl.DCMfilename
                My.Forms.Converter.DalmerixDicomConversion.DCMcolorScheme = DicomViewerControl.DCMcolorScheme
                My.Forms.Converter.DalmerixDicomConversion.DCMzoomPct = DicomViewerControl.DCMzoomPct
                My.Forms.Converter.zoom.Value = DicomViewerControl.DCMzoomPct
                My.Forms.Converter.DalmerixDicomConversion.DCMtool = DicomViewerControl.DCMtool
                My.Forms.Converter.ShowDialog()
                My.Forms.Converter.row.Text = DicomViewerControl.DCMmosaicRows
                My.Forms.Converter.cols.Text = DicomViewerControl.DCMmosaicCols
                My.Forms.Converter.DalmerixDicomConversion.DCMmosaicCols = DicomViewerControl.DCMmosaicCols
                My.Forms.Converter.DalmerixDicomConversion.DCMmosaicRows = DicomViewerControl.DCMmosaicRows
            Catch ex As Exception

            End Try

        End If
    End Sub


    ''' <summary>
    ''' BarButtonItem46 and BarButtonItem47 both open the same about box.
    ''' </summary>
    Private Sub ShowAboutBox(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem46.ItemClick
        My.Forms.AboutBox1.ShowDialog()
    End Sub


    Private Sub OpenDicomFile(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        If DS() = True Then
            Exit Sub
        End If

        Try
            If OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                DicomViewerControl.DCMfilename = OpenDialog.FileName
                Dim HeaderCopied As Boolean = True
                ' The header only arrives through the clipboard, so it is cleared first. Text left
                ' over from earlier cannot then pass for this file's header.
                My.Computer.Clipboard.Clear()
                ViewerState.ClipboardText = ""
                ' The call places the header text on the clipboard. Its return value is not used
                ' afterwards.
                HeaderCopied = DicomViewerControl.DCMcopyHeader2Clipboard
                ' If the clipboard holds no text, ClipboardText stays empty, so none of the
                ' fields below show the previously opened file.
                If My.Computer.Clipboard.ContainsText Then
                    ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                End If
                ' Kept in ViewerState so the same header text feeds all four extractors below.
                ViewerState.HeaderText = ViewerState.ClipboardText
                TextBox1.Text = SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
                TextBox2.Text = SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
                TextBox3.Text = SegmentExtractor.ExtractSixthSegment(ViewerState.HeaderText)
                TextBox4.Text = SegmentExtractor.ExtractUnsignedSegment(ViewerState.HeaderText)

            End If
            ' Checks the dialog's file name rather than the result. After a cancel, a name left
            ' over from an earlier open still leads to the zoom refit below.
            If OpenDialog.FileName = "" Then
                Exit Sub
            End If
            ' Best-fit zoom is applied first, and the zoom edit then shows the percentage the
            ' control computed.
            DicomViewerControl.DCMbestFitZoom = True
            ZoomBarEdit.EditValue = DicomViewerControl.DCMzoomPct

        Catch ex As Exception
            ' The message is appended to the text already in the error form, so messages from
            ' earlier errors stay visible.
            My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
            My.Forms.frmerror.ShowDialog()

        End Try


    End Sub


    Private Sub ConvertWithSettings(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        ' Performs the same hand-off to the Converter form as ExportToConverter, from a different
        ' ribbon item.
        If DS() = True Then
            Exit Sub
        Else
            Try
                My.Forms.Converter.TextBox1.Text = DicomViewerControl.DCMfilename
                My.Forms.Converter.DalmerixDicomConversion.DCMslice = DicomViewerControl.DCMslice
                My.Forms.Converter.DalmerixDicomConversion.DCMfilename = DicomViewerControl.DCMfilename
                My.Forms.Converter.DalmerixDicomConversion.DCMcolorScheme = DicomViewerControl.DCMcolorScheme
                My.Forms.Converter.DalmerixDicomConversion.DCMzoomPct = DicomViewerControl.DCMzoomPct
                My.Forms.Converter.zoom.Value = DicomViewerControl.DCMzoomPct
                My.Forms.Converter.DalmerixDicomConversion.DCMtool = DicomViewerControl.DCMtool
                My.Forms.Converter.ShowDialog()
                My.Forms.Converter.row.Text = DicomViewerControl.DCMmosaicRows
                My.Forms.Converter.cols.Text = DicomViewerControl.DCMmosaicCols
                My.Forms.Converter.DalmerixDicomConversion.DCMmosaicCols = DicomViewerControl.DCMmosaicCols
                My.Forms.Converter.DalmerixDicomConversion.DCMmosaicRows = DicomViewerControl.DCMmosaicRows
            Catch ex As Exception

            End Try

        End If
    End Sub




    Private Sub OnSliceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NavigationSlice.Scroll
        ' Fires on Scroll only, and the slider value is used directly as the slice number.
        DicomViewerControl.DCMslice = NavigationSlice.Value
    End Sub

    Private Sub ShowAboutDialog(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem47.ItemClick

        My.Forms.AboutBox1.ShowDialog()
    End Sub


    ''' <summary>
    ''' End terminates the application immediately without raising the forms' closing events.
    ''' </summary>
    Private Sub Exit1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        End
    End Sub


    Private Sub LoadSelectedFile(ByVal sender As Object, ByVal e As EventArgs) Handles Filelist.Click
        Try
            ' If nothing is selected, SelectedItem is Nothing and ToString throws. The empty Catch
            ' then leaves the viewer unchanged.
            DicomViewerControl.DCMfilename = Filelist.SelectedItem.ToString
            DicomViewerControl.DCMbestFitZoom = True
            ZoomBarEdit.EditValue = DicomViewerControl.DCMzoomPct

            ' The saved color scheme is set after the file is loaded, so it applies to the newly
            ' loaded image.
            DicomViewerControl.DCMcolorScheme = ViewerState.SavedColorScheme
        Catch ex As Exception

        End Try


    End Sub

    Private Sub HideSlideShowButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSlideShowStart.ItemClick

        ' Only hides the start button itself. No slide show is started in this handler.
        bbSlideShowStart.Visible = False



    End Sub

End Class
End Namespace
