' These handlers fill the form's DICOM info pane and keep the viewer's display settings steady
' while the user moves between files. When a file is picked in Filelist, the viewer copies that
' file's header to the clipboard, and the clipboard text is stored in HeaderText and split into
' text boxes by the SegmentExtractor methods. HeaderText is shared state: a click on the viewer
' parses it again without reloading anything. SavedColorScheme carries a colour scheme from one
' load to the next, and the reset button is what sets it. The spin edit drives the Filelist
' selection, so changing it runs the same loading path and then restores the colour, tool and zoom
' that were in use before.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports SegmentParsing
Imports Licensing
Namespace BradaRix
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Loads the file picked in Filelist and fills the header boxes from it. Any exception is
    ''' swallowed, so a failure leaves the boxes as far as they got.
    ''' </summary>
    Private Sub PopulateHeaderFields(sender As Object, e As EventArgs) Handles Filelist.SelectedIndexChanged
        Try
            ' If the list loses its selection, SelectedItem is Nothing and ToString throws, so the
            ' handler ends here with every box still showing the previous file's values.
            DicomViewerControl.DCMfilename = Filelist.SelectedItem.ToString()

            ' Best fit is switched on before the zoom is read, so ZoomBarEdit shows the fitted
            ' percentage.
            DicomViewerControl.DCMbestFitZoom = True
            ZoomBarEdit.EditValue = DicomViewerControl.DCMzoomPct
            ' Reapplies the scheme kept in SavedColorScheme, so a reset or chosen scheme carries
            ' over to each newly loaded file.
            DicomViewerControl.DCMcolorScheme = SavedColorScheme

            Dim retcode As Boolean = True
            ' The clipboard is cleared before the copy. If the viewer then copies no text,
            ' ContainsText is False, so text left on the clipboard by another program cannot be
            ' parsed as this file's header.
            My.Computer.Clipboard.Clear()
            ClipboardText = ""
            retcode = DicomViewerControl.DCMcopyHeader2Clipboard

            ' If the clipboard holds no text, ClipboardText stays empty as set above, and that empty
            ' text is what gets parsed.
            If My.Computer.Clipboard.ContainsText() Then
                ClipboardText = My.Computer.Clipboard.GetText()
            End If
            HeaderText = ClipboardText

            ' All boxes are blanked first. An exception partway through then leaves the remaining
            ' boxes empty instead of showing values from the previous file.
            txtSeriesInstanceUID.Text = ""
            txtSeriesNumber.Text = ""
            txtImageType.Text = ""
            txtXCineRateAve.Text = ""
            txtModality.Text = ""
            txtBodyPartExamined.Text = ""
            txtProtocolName.Text = ""
            txtAccessNumber.Text = ""
            txtSeriesDate.Text = ""
            txtSeriesTime.Text = ""
            txtActualCardiacTriggerTimePriortoRPeak.Text = ""
            txtLongitudinalPosition.Text = ""
            txtPatientOrientation.Text = ""
            txtReferencedImageSequence.Text = ""

            ' Each field follows the same pattern: extract, then map an empty result to "No DICOM
            ' Header Found." and a result equal to gblNotFound to "Field Not Present In File".
            txtReferencedImageSequence.Text = SegmentExtractor.ExtractThirdSegment(HeaderText)

            If txtReferencedImageSequence.Text = "" Then
                txtReferencedImageSequence.Text = "No DICOM Header Found."
            ElseIf txtReferencedImageSequence.Text = gblNotFound Then
                txtReferencedImageSequence.Text = "Field Not Present In File"
            End If

            txtSeriesInstanceUID.Text = SegmentExtractor.ExtractFirstSegment(HeaderText)

            If txtSeriesInstanceUID.Text = "" Then
                txtSeriesInstanceUID.Text = "No DICOM Header Found."
            ElseIf txtSeriesInstanceUID.Text = gblNotFound Then
                txtSeriesInstanceUID.Text = "Field Not Present In File"
            End If


            txtSeriesNumber.Text = SegmentExtractor.ExtractReplacedSegment(HeaderText)

            If txtSeriesNumber.Text = "" Then
                txtSeriesNumber.Text = "No DICOM Header Found."
            ElseIf txtSeriesNumber.Text = gblNotFound Then
                txtSeriesNumber.Text = "Field Not Present In File"
            End If


            txtImageType.Text = SegmentExtractor.ExtractSixthSegment(HeaderText)

            If txtImageType.Text = "" Then
                txtImageType.Text = "No DICOM Header Found."
            ElseIf txtImageType.Text = gblNotFound Then
                txtImageType.Text = "Field Not Present In File"
            End If


            txtXCineRateAve.Text = SegmentExtractor.ExtractUnsignedSegment(HeaderText)

            If txtXCineRateAve.Text = "" Then
                txtXCineRateAve.Text = "No DICOM Header Found."
            ElseIf txtXCineRateAve.Text = gblNotFound Then
                txtXCineRateAve.Text = "Field Not Present In File"
            End If


            txtModality.Text = "" & SegmentExtractor.ExtractDoubleSegment(HeaderText).ToString

            If txtModality.Text = "" Then
                txtModality.Text = "No DICOM Header Found."
            ElseIf txtModality.Text = gblNotFound Then
                txtModality.Text = "Field Not Present In File"
            End If


            ' The blank value assigned here always takes the first branch below, so the box reads
            ' "No DICOM Header Found." until the extraction that follows replaces it.
            txtBodyPartExamined.Text = ""

            If txtBodyPartExamined.Text = "" Then
                txtBodyPartExamined.Text = "No DICOM Header Found."
            ElseIf txtBodyPartExamined.Text = gblNotFound Then
                txtBodyPartExamined.Text = "Field Not Present In File"
            End If


            txtBodyPartExamined.Text = SegmentExtractor.ExtractFourteenthSegment(HeaderText)

            If txtBodyPartExamined.Text = "" Then
                txtBodyPartExamined.Text = "No DICOM Header Found."
            ElseIf txtBodyPartExamined.Text = gblNotFound Then
                txtBodyPartExamined.Text = "Field Not Present In File"
            End If


            ' Concatenating with "" turns a Nothing result into an empty string, so the empty
            ' check below still reaches the "No DICOM Header Found." message.
            txtProtocolName.Text = "" & SegmentExtractor.ExtractFifteenthSegment(HeaderText)

            If txtProtocolName.Text = "" Then
                txtProtocolName.Text = "No DICOM Header Found."
            ElseIf txtProtocolName.Text = gblNotFound Then
                txtProtocolName.Text = "Field Not Present In File"
            End If


            ' Because the label prefix is always attached, the text is never empty, so the "No
            ' DICOM Header Found." branch cannot be reached. A missing header shows as just
            ' "Accession#-" followed by whatever the extractor returned.
            txtAccessNumber.Text = "Accession#-" & SegmentExtractor.ExtractSixteenthSegment(HeaderText)

            If txtAccessNumber.Text = "" Then
                txtAccessNumber.Text = "No DICOM Header Found."
            ElseIf txtAccessNumber.Text = gblNotFound Then
                txtAccessNumber.Text = "Field Not Present In File"
            End If


            txtSeriesDate.Text = "" & SegmentExtractor.ExtractSeventeenthSegment(HeaderText)

            If txtSeriesDate.Text = "" Then
                txtSeriesDate.Text = "No DICOM Header Found."
            ElseIf txtSeriesDate.Text = gblNotFound Then
                txtSeriesDate.Text = "Field Not Present In File"
            End If


            txtSeriesTime.Text = SegmentExtractor.ExtractEighteenthSegment(HeaderText)

            If txtSeriesTime.Text = "" Then
                txtSeriesTime.Text = "No DICOM Header Found."
            ElseIf txtSeriesTime.Text = gblNotFound Then
                txtSeriesTime.Text = "Field Not Present In File"
            End If


            ' The same applies here: with the label prefix attached, an empty extraction shows
            ' only the label, not the "No DICOM Header Found." message.
            txtActualCardiacTriggerTimePriortoRPeak.Text = "Actual Cardiac Trigger Time-Prior to R-Peak" & SegmentExtractor.ExtractAlternateDoubleSegment(HeaderText)

            If txtActualCardiacTriggerTimePriortoRPeak.Text = "" Then
                txtActualCardiacTriggerTimePriortoRPeak.Text = "No DICOM Header Found."
            ElseIf txtActualCardiacTriggerTimePriortoRPeak.Text = gblNotFound Then
                txtActualCardiacTriggerTimePriortoRPeak.Text = "Field Not Present In File"
            End If

            txtLongitudinalPosition.Text = SegmentExtractor.ExtractFifthSegment(HeaderText)

            If txtLongitudinalPosition.Text = "" Then
                txtLongitudinalPosition.Text = "No DICOM Header Found."
            ElseIf txtLongitudinalPosition.Text = gblNotFound Then
                txtLongitudinalPosition.Text = "Field Not Present In File"
            End If

            txtPatientOrientation.Text = "" & SegmentExtractor.ExtractNineteenthSegment(HeaderText)

            If txtPatientOrientation.Text = "" Then
                txtPatientOrientation.Text = "No DICOM Header Found."
            ElseIf txtPatientOrientation.Text = gblNotFound Then
                txtPatientOrientation.Text = "Field Not Present In File"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Assigning DCMcolorScheme raises no list event, so the reset changes only the current image
    ''' until SavedColorScheme is reapplied on the next load.
    ''' </summary>
    Private Sub ResetColorScheme(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        DicomViewerControl.DCMoverlayColor = 1
        DicomViewerControl.DCMcolorScheme = -1
        ' SavedColorScheme is read back from the control rather than set to -1 directly. Whatever
        ' value the control holds after the assignment is what PopulateHeaderFields reapplies to
        ' later files.
        SavedColorScheme = DicomViewerControl.DCMcolorScheme
    End Sub

    Private Sub LaunchExternalTool(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem40.ItemClick
        ' Shell starts Notepad with the help file and returns without waiting for it to close.
        ' There is no Try here, so a failure to start Notepad escapes this handler.
        Shell("notepad C:\MimetixSoftware\Help\Viewer\Dicom_Info_Pane_Help.rtf", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub HandlePlaceholderItemClick(sender As Object, e As ItemClickEventArgs) Handles BarStaticItem40.ItemClick

    End Sub

    Private Sub rbdgb_Magnification_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick

    End Sub

    ''' <summary>
    ''' Validate commits the focused control's value before StudyBindingSource ends its edit.
    ''' </summary>
    Private Sub CommitPendingEdits(sender As Object, e As EventArgs) Handles StudyBindingNavigatorSaveItem.Click
        Me.Validate()
        StudyBindingSource.EndEdit()

    End Sub

    ''' <summary>
    ''' Re-parses the stored HeaderText without touching the clipboard. Raw extractor results are
    ''' shown, with no missing-field messages, and txtSeriesInstanceUID is left as it is.
    ''' </summary>
    Private Sub RefreshHeaderDisplay(sender As Object, e As EventArgs) Handles DicomViewerControl.Click
        Try
            ' The boxes receive the raw extractor output, so empty or gblNotFound results appear
            ' as they are instead of being replaced by the messages used when a file is loaded.
            txtReferencedImageSequence.Text = SegmentExtractor.ExtractThirdSegment(HeaderText)

            txtSeriesNumber.Text = SegmentExtractor.ExtractReplacedSegment(HeaderText)

            txtImageType.Text = SegmentExtractor.ExtractSixthSegment(HeaderText)

            txtXCineRateAve.Text = SegmentExtractor.ExtractUnsignedSegment(HeaderText)

            txtModality.Text = "" & SegmentExtractor.ExtractDoubleSegment(HeaderText)

            txtBodyPartExamined.Text = ""

            txtBodyPartExamined.Text = SegmentExtractor.ExtractFourteenthSegment(HeaderText)

            txtProtocolName.Text = "" & SegmentExtractor.ExtractFifteenthSegment(HeaderText)

            txtAccessNumber.Text = "Accession#-" & SegmentExtractor.ExtractSixteenthSegment(HeaderText)

            txtSeriesDate.Text = "" & SegmentExtractor.ExtractSeventeenthSegment(HeaderText)

            txtSeriesTime.Text = SegmentExtractor.ExtractEighteenthSegment(HeaderText)

            txtActualCardiacTriggerTimePriortoRPeak.Text = "Actual Cardiac Trigger Time-Prior to R-Peak" & SegmentExtractor.ExtractAlternateDoubleSegment(HeaderText)

            txtLongitudinalPosition.Text = SegmentExtractor.ExtractFifthSegment(HeaderText)

            txtPatientOrientation.Text = "" & SegmentExtractor.ExtractNineteenthSegment(HeaderText)

            ' The two window boxes are filled only in this handler, from the viewer's live values.
            ' For example, a zoom of 150 gives "Image Presentation Oreintation:150", and a width
            ' of 400 with a center of 40 gives "Image Bit Depth and Contrast Information:400:40".
            txtWindowWidth.Text = "Image Presentation Oreintation:" & DicomViewerControl.DCMzoomPct
            txtWindowCenter.Text = "Image Bit Depth and Contrast Information:" & DicomViewerControl.DCMwinWidth & ":" & DicomViewerControl.DCMwinCenter
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SyncFrameSelection(sender As Object, e As EventArgs) Handles speCurrentDICOM.ValueChanged
        Try
            ' Colour, tool and zoom are captured before the selection changes. Setting
            ' SelectedIndex raises SelectedIndexChanged, which runs PopulateHeaderFields: that
            ' turns on best fit and reapplies SavedColorScheme, overwriting the settings the user
            ' had.
            Dim Color As Integer = DicomViewerControl.DCMcolorScheme
            Dim Zoom As Integer
            Dim Tool As Integer = DicomViewerControl.DCMtool
            Zoom = DicomViewerControl.DCMzoomPct
            ' The spin edit counts from 1 and the list from 0, so a value of 3 selects index 2.
            ' An out-of-range value throws before anything is restored.
            Filelist.SelectedIndex = CInt(speCurrentDICOM.Value - 1)
            ' Restoring the three captured values after the load keeps the previous file's colour,
            ' tool and zoom on the new frame. The restored zoom replaces the best-fit zoom, while
            ' ZoomBarEdit keeps showing the fitted percentage set during the load.
            DicomViewerControl.DCMcolorScheme = Color
            DicomViewerControl.DCMtool = Tool
            DicomViewerControl.DCMzoomPct = Zoom
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
