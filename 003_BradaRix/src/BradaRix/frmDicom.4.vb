Imports Licensing
Imports SegmentParsing

Namespace BradaRix
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub ResetSliceSlider(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Jumps to the last slice. The slider moves to its Maximum only when it is above 1,
            ' and any failure is ignored.
            AxezDICOMax1.DCMslice = AxezDICOMax1.DCMimageSlices
            If SliceTrackBar.Value > 1 Then
                SliceTrackBar.Value = SliceTrackBar.Maximum
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ToggleHeader(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If AxezDICOMax1.DCMshowHeader = True Then
            AxezDICOMax1.DCMshowHeader = False
            ' The caption names the next action, so it is the opposite of the current header
            ' state.
            GetZoomInButton.Caption = "Show Header"
        Else
            AxezDICOMax1.DCMshowHeader = True
            GetZoomInButton.Caption = "Hide Header"
        End If

    End Sub

    Private Sub CopyToClipboard(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Copied As Boolean
        If AxezDICOMax1.DCMshowHeader = True Then
            ' This copies whatever is showing, header text or image. The success flag is not
            ' checked.
            Copied = AxezDICOMax1.DCMcopyHeader2Clipboard
        Else
            Copied = AxezDICOMax1.DCMcopyImage2Clipboard
        End If

    End Sub


    Private Sub ToggleAutoPlay(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        Else
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub ApplyTimerInterval(ByVal sender As Object, ByVal e As EventArgs)
        ' The timer is stopped before the interval changes and then always restarted, so editing
        ' the interval also starts autoplay. Timer.Interval throws ArgumentOutOfRangeException for
        ' values below 1.
        Timer1.Enabled = False
        Timer1.Interval = GetWindowLevelEdit.EditValue
        Timer1.Enabled = True
    End Sub


    Private Sub ApplyTimerIntervalFromItem(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Timer1.Enabled = False
        Timer1.Interval = GetWindowLevelEdit.EditValue
        Timer1.Enabled = True
    End Sub


    Private Sub ImportDicomFile(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.Filter = "Bitmap Files (.bmp)|*.bmp|" & "GIF (*.gif)|*.gif|" & _
                         "JPEG (*.jpg)|*.jpg|" & "PNG (*.png)|*.png|" & "TIFF (*.tif)|*.tif"

        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName = "" Then
            Exit Sub
        Else
            AxezDICOMax1.DCMsaveToFile = SaveFileDialog1.FileName
            ' Clearing FileName makes a later cancelled dialog return an empty name, which the
            ' check above treats as "nothing to save".
            SaveFileDialog1.FileName = ""
            My.Forms.DInfo.Label1.Text = "File Saved!"
            My.Forms.DInfo.ShowDialog()
        End If
    End Sub


    Private Sub ImportImageFile(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.Filter = "TIFF (*.tif)|*.tif"

        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName = "" Then
            Exit Sub
        Else
            AxezDICOMax1.DCMsaveToFile = SaveFileDialog1.FileName
            SaveFileDialog1.FileName = ""
            My.Forms.DInfo.Label1.Text = "File Saved!"
            My.Forms.DInfo.ShowDialog()
        End If
    End Sub

    Private Sub ImportOverlayFile(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.Filter = "PNG (*.png)|*.png"

        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName = "" Then
            Exit Sub
        Else
            AxezDICOMax1.DCMsaveToFile = SaveFileDialog1.FileName
            SaveFileDialog1.FileName = ""
            My.Forms.DInfo.Label1.Text = "File Saved!"
            My.Forms.DInfo.ShowDialog()
        End If
    End Sub

    Private Sub ExportToConverter(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If DS() = True Then
            Exit Sub
        Else
            ' Any exception stops the copy partway and is swallowed, which can leave the converter
            ' partly updated.
            Try
                My.Forms.Converter.TextBox1.Text = AxezDICOMax1.DCMfilename
                My.Forms.Converter.DalmerixDicomConversion.DCMslice = AxezDICOMax1.DCMslice
                My.Forms.Converter.DalmerixDicomConversion.DCMfilename = AxezDICOMax1.DCMfilename
                My.Forms.Converter.DalmerixDicomConversion.DCMcolorScheme = AxezDICOMax1.DCMcolorScheme
                My.Forms.Converter.DalmerixDicomConversion.DCMzoomPct = AxezDICOMax1.DCMzoomPct
                My.Forms.Converter.zoom.Value = AxezDICOMax1.DCMzoomPct
                My.Forms.Converter.DalmerixDicomConversion.DCMtool = AxezDICOMax1.DCMtool
                My.Forms.Converter.ShowDialog()
                ' These run only after the modal dialog has closed, so the mosaic rows and columns
                ' reach the converter for its next showing, not this one.
                My.Forms.Converter.row.Text = AxezDICOMax1.DCMmosaicRows
                My.Forms.Converter.cols.Text = AxezDICOMax1.DCMmosaicCols
                My.Forms.Converter.DalmerixDicomConversion.DCMmosaicCols = AxezDICOMax1.DCMmosaicCols
                My.Forms.Converter.DalmerixDicomConversion.DCMmosaicRows = AxezDICOMax1.DCMmosaicRows
            Catch ex As Exception

            End Try

        End If
    End Sub


    Private Sub ShowAboutBox(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        My.Forms.AboutBox1.ShowDialog()
    End Sub


    Private Sub OpenDicomFile(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If DS() = True Then
            Exit Sub
        End If

        Try
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                AxezDICOMax1.DCMfilename = OpenFileDialog1.FileName
                Dim HasImage As Boolean = True
                ' This puts the whole header on the user's clipboard, replacing whatever was
                ' there, and the header text is then read back as the source for the ribbon
                ' fields.
                HasImage = AxezDICOMax1.DCMcopyHeader2Clipboard
                ' If the clipboard holds no text, RecentFile keeps its earlier value, so the
                ' fields below show the previously opened file.
                If My.Computer.Clipboard.ContainsText Then
                    ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                End If
                ViewerState.HeaderText = ViewerState.ClipboardText
                rbName.Text = SegmentExtractor.ExtractSecondSegment(ViewerState.HeaderText)
                rbPatient.Text = SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
                rbModality.Text = SegmentExtractor.ExtractSixthSegment(ViewerState.HeaderText)
                rbSeriesDescription.Text = SegmentExtractor.ExtractUnsignedSegment(ViewerState.HeaderText)

            End If
            ' This is also reached when the dialog was cancelled; only an empty FileName skips the
            ' zoom reset.
            If OpenFileDialog1.FileName = "" Then
                Exit Sub
            End If
            ' Best fit must run before DCMzoomPct is read, so that the zoom slider shows the
            ' fitted percentage.
            AxezDICOMax1.DCMbestFitZoom = True
            ZoomTrackBarControl1.EditValue = AxezDICOMax1.DCMzoomPct

        Catch ex As Exception
            ' Messages are appended, so the error form shows every error reported so far.
            My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
            My.Forms.frmerror.ShowDialog()

        End Try


    End Sub


    Private Sub ConvertWithSettings(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If DS() = True Then
            Exit Sub
        Else
            Try
                My.Forms.Converter.TextBox1.Text = AxezDICOMax1.DCMfilename
                My.Forms.Converter.DalmerixDicomConversion.DCMslice = AxezDICOMax1.DCMslice
                My.Forms.Converter.DalmerixDicomConversion.DCMfilename = AxezDICOMax1.DCMfilename
                My.Forms.Converter.DalmerixDicomConversion.DCMcolorScheme = AxezDICOMax1.DCMcolorScheme
                My.Forms.Converter.DalmerixDicomConversion.DCMzoomPct = AxezDICOMax1.DCMzoomPct
                My.Forms.Converter.zoom.Value = AxezDICOMax1.DCMzoomPct
                My.Forms.Converter.DalmerixDicomConversion.DCMtool = AxezDICOMax1.DCMtool
                My.Forms.Converter.ShowDialog()
                My.Forms.Converter.row.Text = AxezDICOMax1.DCMmosaicRows
                My.Forms.Converter.cols.Text = AxezDICOMax1.DCMmosaicCols
                My.Forms.Converter.DalmerixDicomConversion.DCMmosaicCols = AxezDICOMax1.DCMmosaicCols
                My.Forms.Converter.DalmerixDicomConversion.DCMmosaicRows = AxezDICOMax1.DCMmosaicRows
            Catch ex As Exception

            End Try

        End If
    End Sub




    Private Sub OnSliceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The slider value is used as the slice number with no range check, so the slider range
        ' must match the control's slice numbering.
        AxezDICOMax1.DCMslice = TrackBarControl1.Value
    End Sub

    Private Sub ShowAboutDialog(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        My.Forms.AboutBox1.ShowDialog()
    End Sub


    ''' <summary>
    ''' End stops the process at once, without raising FormClosing or closing other forms.
    ''' </summary>
    Private Sub Exit1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        End
    End Sub


    Private Sub LoadSelectedFile(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' If nothing is selected, SelectedItem is Nothing and the exception is swallowed, so
            ' the current image stays.
            AxezDICOMax1.DCMfilename = cbFiles.SelectedItem.ToString
            AxezDICOMax1.DCMbestFitZoom = True
            ZoomTrackBarControl1.EditValue = AxezDICOMax1.DCMzoomPct

            AxezDICOMax1.DCMcolorScheme = ViewerState.loadme
        Catch ex As Exception

        End Try


    End Sub

    Private Sub HideStatusItem(ByVal sender As System.Object, ByVal e As System.EventArgs)

        bbSlideShowStart.Visible = False



    End Sub

End Class
End Namespace
