' Runs the startup and ribbon commands of the DICOM viewer form by setting DCM properties on
' DicomViewerControl. A file can come from the command line at load or from the open dialog. In
' both cases the control copies the file's header to the clipboard, the form reads it back into
' ViewerState.ClipboardText and HeaderText, and SegmentExtractor splits it into four text boxes.
' ViewerState also carries the chosen color scheme between the scheme handlers and OnFormLoad. The
' zoom, slice, tool, mosaic and overlay handlers each set control properties directly, with no
' state of their own.
Imports Licensing
Imports SegmentParsing

Namespace BradaRix
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Copies OverlayCheck.Checked into DCMoverlayOn. Any exception is discarded, so a failure
    ''' leaves the overlay as it was.
    ''' </summary>
    Private Sub ToggleOverlay(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles OverlayCheck.ItemClick
        Try
            If OverlayCheck.Checked Then
                Me.DicomViewerControl.DCMoverlayOn = True
            Else
                OverlayCheck.Checked = False
                Me.DicomViewerControl.DCMoverlayOn = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen file with best fit and then fills the four text boxes from its header.
    ''' Because the header passes through the clipboard, whatever the user had copied before is
    ''' lost. If the dialog is cancelled, nothing changes.
    ''' </summary>
    Private Sub OpenImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If OpenDialog.ShowDialog() = DialogResult.OK Then
                DicomViewerControl.DCMfilename = OpenDialog.FileName
                Me.DicomViewerControl.DCMbestFitZoom = True
                ' Best fit has just picked a percentage, so the zoom box is refreshed to show it.
                ZoomBarEdit.EditValue = Me.DicomViewerControl.DCMzoomPct
                Dim hdr As Boolean = True
                My.Computer.Clipboard.Clear()
                ViewerState.ClipboardText = ""
                hdr = DicomViewerControl.DCMcopyHeader2Clipboard
                ' The header reaches this form only through the clipboard. If the clipboard holds
                ' no text, ClipboardText stays empty as set above, so no field shows the header of
                ' the previous file.
                If My.Computer.Clipboard.ContainsText = True Then
                    ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                End If
                ViewerState.HeaderText = ViewerState.ClipboardText

                ' All four extractors read the same HeaderText; when the clipboard held no text,
                ' each of them receives an empty string.
                TextBox1.Text = SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
                TextBox2.Text = SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
                TextBox3.Text = SegmentExtractor.ExtractSixthSegment(ViewerState.HeaderText)
                TextBox4.Text = SegmentExtractor.ExtractUnsignedSegment(ViewerState.HeaderText)
            End If
        Catch ex As Exception
            ' The message is appended to whatever frmerror.err already holds, so messages from
            ' earlier failures stay visible.
            frmerror.err.Text = frmerror.err.Text & ex.Message
            frmerror.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Flips best fit. Only switching it on refreshes the zoom box; switching it off leaves the box
    ''' at the last percentage shown.
    ''' </summary>
    Private Sub ToggleBestFitZoom(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        If Not Me.DicomViewerControl.DCMbestFitZoom Then
            Me.DicomViewerControl.DCMbestFitZoom = True
            ZoomBarEdit.EditValue = Me.DicomViewerControl.DCMzoomPct
        Else
            Me.DicomViewerControl.DCMbestFitZoom = False
        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once, so closing this form ends the application whatever other
    ''' forms are open.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    ''' <summary>
    ''' End runs as soon as closing begins, so the process stops here and FormClosed is never
    ''' reached.
    ''' </summary>
    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        End
        If System.Windows.Forms.Application.OpenForms.Count() = 1 Then
            System.Windows.Forms.Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Sets the form icon, loads the file named on the command line, and then applies the viewer
    ''' defaults. Errors from the command-line part are swallowed by the inner Catch. Errors from
    ''' the defaults are appended to frmerror and shown.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The window icon is built from the gearheart bitmap resource through a GDI icon
            ' handle.
            Dim b As Bitmap = My.Resources.gearheart
            Me.Icon = Icon.FromHandle(b.GetHicon())
            Try
                ' The first argument has the form path^value, for example "C:\scan.dcm^X", which
                ' splits into words(0) = "C:\scan.dcm" and words(1) = "X". Any words(1) other than
                ' p_Blackbox_Code ends the program before the form appears.
                If My.Application.CommandLineArgs.Count > 0 Then
                    StartupFilePath = My.Application.CommandLineArgs(0)
                    Dim words As String() = StartupFilePath.Split("^")
                    If words(1) = p_Blackbox_Code Then

                    Else
                        End
                    End If
                    ' From here on, words(0) is the file path: it is kept in
                    ' ViewerState.uricommandline and StartupFilePath and loaded into the control.
                    ViewerState.uricommandline = words(0)
                    StartupFilePath = ViewerState.uricommandline
                    DicomViewerControl.DCMfilename = words(0)
                    DicomViewerControl.DCMfilename = StartupFilePath
                    Me.DicomViewerControl.DCMbestFitZoom = True
                    ZoomBarEdit.EditValue = Me.DicomViewerControl.DCMzoomPct
                    Dim hdr As Boolean = True
                    ' Follows the same clipboard route as OpenImage, so the text boxes show the
                    ' header of the startup file.
                    My.Computer.Clipboard.Clear()
                    ViewerState.ClipboardText = ""
                    hdr = DicomViewerControl.DCMcopyHeader2Clipboard
                    If My.Computer.Clipboard.ContainsText = True Then
                        ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                    End If
                    ViewerState.HeaderText = ViewerState.ClipboardText

                    TextBox1.Text = SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
                    TextBox2.Text = SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
                    TextBox3.Text = SegmentExtractor.ExtractSixthSegment(ViewerState.HeaderText)
                    TextBox4.Text = SegmentExtractor.ExtractUnsignedSegment(ViewerState.HeaderText)
                Else
                    ' With no argument at all, the message is shown and End stops the process, so
                    ' the form is never displayed.
                    MsgBox(p_Launch_Error)
                    End
                End If
                ' Runs only after a startup file has loaded, since the other paths have already
                ' ended the process.
                Me.DicomViewerControl.DCMbestFitZoom = True
                ZoomBarEdit.EditValue = Me.DicomViewerControl.DCMzoomPct
                ' The stored scheme is applied before it is read back into SavedColorScheme further down, so
                ' a scheme chosen earlier survives the reload.
                Me.DicomViewerControl.DCMcolorScheme = ViewerState.SavedColorScheme
                DicomViewerControl.DCMbestFitZoom = True
                ' This second header copy does not clear the clipboard first. If the clipboard
                ' holds no text, ClipboardText keeps its earlier value, and HeaderText is not
                ' refreshed either way.
                Dim hdr2 As Boolean = True
                hdr2 = DicomViewerControl.DCMcopyHeader2Clipboard
                If My.Computer.Clipboard.ContainsText = True Then
                    ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                End If
            Catch ex As Exception
            End Try


            ' These defaults run even when the command-line block failed, because its Catch
            ' discards the exception.
            BarStaticItem40.Caption = ViewerState.MyDocumentFolder
            BarStaticItem52.Caption = ViewerState.APPTITLE_XRAY
            DicomViewerControl.DCMbestFitZoom = True
            DicomViewerControl.DCMtoolbar = False
            ZoomBarEdit.EditValue = Me.DicomViewerControl.DCMzoomPct
            ' Tool 4 is the same code that SetToolPan sets.
            DicomViewerControl.DCMtool = 4
            DicomViewerControl.DCMoverlayOn = False
            ' Reads the scheme applied above back into ViewerState, so the value the form uses and
            ' the stored value match.
            ViewerState.SavedColorScheme = DicomViewerControl.DCMcolorScheme
            ' Clears the dialog's file name, so the first open dialog shows no preselected name.
            OpenDialog.FileName = ""
            ' The help path is plain concatenation. DirectoryPath has no trailing separator, so
            ' p_Help_File must begin with one.
            HelpProvider1.HelpNamespace =
            My.Application.Info.DirectoryPath _
              & p_Help_File

        Catch ex As Exception
            frmerror.err.Text = frmerror.err.Text & ex.Message
            frmerror.ShowDialog()
        End Try

    End Sub

    ''' <summary>
    ''' Each scheme handler stores the scheme in ViewerState.SavedColorScheme so that OnFormLoad can apply it
    ''' again.
    ''' </summary>
    Private Sub SetGrayScheme(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        ' Of all the scheme handlers, only this one sets scheme 1.
        Me.DicomViewerControl.DCMcolorScheme = 1
        Me.DicomViewerControl.DCMoverlayColor = 0
        ' CachedTextOne is set only here, so the info dialog shows ViewerVersion until the gray scheme
        ' has been chosen.
        CachedTextOne = sender.ToString
        ViewerState.SavedColorScheme = DicomViewerControl.DCMcolorScheme
    End Sub

    ''' <summary>
    ''' Sets scheme 2 with overlay color 0. CachedTextOne is left unchanged, so the info dialog
    ''' keeps showing the last gray-scheme text.
    ''' </summary>
    Private Sub SetDefaultScheme(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        Me.DicomViewerControl.DCMcolorScheme = 2
        Me.DicomViewerControl.DCMoverlayColor = 0
        ViewerState.SavedColorScheme = DicomViewerControl.DCMcolorScheme
    End Sub

    ''' <summary>
    ''' Sets scheme -2 and is the only handler that sets overlay color 1.
    ''' </summary>
    Private Sub SetOverlayScheme(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem32.ItemClick
        Me.DicomViewerControl.DCMcolorScheme = -2
        Me.DicomViewerControl.DCMoverlayColor = 1
        ViewerState.SavedColorScheme = DicomViewerControl.DCMcolorScheme
    End Sub

    ''' <summary>
    ''' Each tool handler writes one DCMtool code: 4 here, 3 for zoom, 1 for window, 2 for measure
    ''' and 5 for ROI.
    ''' </summary>
    Private Sub SetToolPan(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        DicomViewerControl.DCMtool = 4
    End Sub

    Private Sub SetToolZoom(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem26.ItemClick
        DicomViewerControl.DCMtool = 3

    End Sub

    Private Sub SetToolWindow(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        DicomViewerControl.DCMtool = 1
    End Sub

    Private Sub SetToolMeasure(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        DicomViewerControl.DCMtool = 2
    End Sub

    Private Sub SetToolRoi(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        DicomViewerControl.DCMtool = 5
    End Sub

    ''' <summary>
    ''' Fills ConfigForm from the control's current state and shows it modally. Numbers are
    ''' converted to text when they are assigned to the Text properties.
    ''' </summary>
    Private Sub ShowImageInfo(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem39.ItemClick
        ConfigForm.Imagepath.Text = Me.DicomViewerControl.DCMfilename
        ' More than two slices picks the mosaic label. For example, 3 slices shows
        ' p_AxezDICOMX1_DCMmosaicSlices, while 1 or 2 shows "Entire Collection".
        If Me.DicomViewerControl.DCMimageSlices > 2 Then
            ConfigForm.CineMode.Text = p_AxezDICOMX1_DCMmosaicSlices
        Else
            ConfigForm.CineMode.Text = "Entire Collection"
        End If
        If Me.DicomViewerControl.DCMbestFitZoom Then
            ConfigForm.Bestfit.Text = p_frmDicom_Image_Loaded
        Else
            ConfigForm.Bestfit.Text = p_frmDicom_Image_Not_Loaded
        End If
        ConfigForm.TotalFrames.Text = Me.DicomViewerControl.DCMimageSlices
        ConfigForm.currentFrame.Text = Me.DicomViewerControl.DCMslice
        ConfigForm.colorscheme.Text = CachedTextOne
        ConfigForm.rows.Text = Me.DicomViewerControl.DCMmosaicRows
        ConfigForm.cols.Text = Me.DicomViewerControl.DCMmosaicCols
        ConfigForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the help file with its associated program. On failure, err.Text is replaced rather
    ''' than appended, unlike the other error paths.
    ''' </summary>
    Private Sub OpenHelpFile(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Btnhelp.ItemClick
        Try
            Process.Start(My.Application.Info.DirectoryPath & p_Help_File)
        Catch ex As Exception
            frmerror.err.Text = p_frmDicom_Cant_Find_Readme
            frmerror.ShowDialog()
        End Try

    End Sub

    ''' <summary>
    ''' Copies whichever view is showing: the header when DCMshowHeader is True, otherwise the
    ''' image.
    ''' </summary>
    Private Sub CopyHeaderOrImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        Dim CopySucceeded As Boolean
        If Me.DicomViewerControl.DCMshowHeader = True Then
            CopySucceeded = DicomViewerControl.DCMcopyHeader2Clipboard
        Else
            CopySucceeded = DicomViewerControl.DCMcopyImage2Clipboard
        End If
    End Sub

    ''' <summary>
    ''' Each preset sets the grid to DCMmosaicRows by DCMmosaicCols, with a slice range from 1 up to
    ''' 9999. In the NxN presets both values are N; for example, 3x3 sets 3 and 3.
    ''' </summary>
    Private Sub SetMosaic1x1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Me.DicomViewerControl.DCMmosaicRows = 1
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 1
    End Sub

    ''' <summary>
    ''' This is the only preset whose rows and columns differ: 1 row by 2 columns.
    ''' </summary>
    Private Sub SetMosaic1x2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        Me.DicomViewerControl.DCMmosaicRows = 1
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 2
    End Sub

    Private Sub SetMosaic2x2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        Me.DicomViewerControl.DCMmosaicRows = 2
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 2
    End Sub

    Private Sub SetMosaic3x3(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        Me.DicomViewerControl.DCMmosaicRows = 3
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 3
    End Sub

    Private Sub SetMosaic4x4(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        Me.DicomViewerControl.DCMmosaicRows = 4
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 4
    End Sub

    Private Sub SetMosaic5x5(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick

        Me.DicomViewerControl.DCMmosaicRows = 5
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 5
    End Sub

    Private Sub SetMosaic6x6(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Me.DicomViewerControl.DCMmosaicRows = 6
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 6
    End Sub

    Private Sub SetMosaic7x7(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        Me.DicomViewerControl.DCMmosaicRows = 7
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 7
    End Sub

    Private Sub SetMosaic8x8(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        Me.DicomViewerControl.DCMmosaicRows = 8
        Me.DicomViewerControl.DCMmosaicFirstSlice = 1
        Me.DicomViewerControl.DCMmosaicLastSlice = 9999
        Me.DicomViewerControl.DCMmosaicCols = 8
    End Sub

    Private Sub ApplyCustomMosaic(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        ' An empty row or column box shows the user-error dialog and leaves the layout as it was.
        ' So does text that is not a number.
        ' Any other text is converted implicitly when it is assigned below.
        If (Not IsNumeric(RowsEdit.EditValue) Or Not IsNumeric(ColsEdit.EditValue)) Then
            DInfo.infotext.Text = p_User_Error
            DInfo.ShowDialog()
        Else
            ' The editor values are assigned exactly as they passed the IsNumeric check, with no
            ' range check on rows or columns.
            Me.DicomViewerControl.DCMmosaicRows = RowsEdit.EditValue
            Me.DicomViewerControl.DCMmosaicFirstSlice = 1
            Me.DicomViewerControl.DCMmosaicLastSlice = 9999
            Me.DicomViewerControl.DCMmosaicCols = ColsEdit.EditValue
        End If
        Return
    End Sub

    ''' <summary>
    ''' Best fit is switched off before the percentage is written, so the control is not left in
    ''' best-fit mode while an explicit zoom is set. Any exception, such as a value that cannot be
    ''' converted, is discarded.
    ''' </summary>
    Private Sub OnZoomEditorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomBarEdit.EditValueChanged
        Try
            If Me.DicomViewerControl.DCMbestFitZoom Then
                Me.DicomViewerControl.DCMbestFitZoom = False
            End If
            Me.DicomViewerControl.DCMzoomPct = ZoomBarEdit.EditValue
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same steps as OnZoomEditorChanged, so clicking the zoom item re-applies the value
    ''' already in the box.
    ''' </summary>
    Private Sub OnZoomItemClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ZoomBarEdit.ItemClick
        Try
            If Me.DicomViewerControl.DCMbestFitZoom Then
                Me.DicomViewerControl.DCMbestFitZoom = False
            End If
            Me.DicomViewerControl.DCMzoomPct = ZoomBarEdit.EditValue
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the control to slice 1. NavigationSlice is set to 0 only when it is above 1; for
    ''' example, 5 becomes 0, while 1 stays 1.
    ''' </summary>
    Private Sub ResetSliceIndex(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem34.ItemClick
        Try
            Me.DicomViewerControl.DCMslice = 1
            If NavigationSlice.Value > 1 Then
                NavigationSlice.Value = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The control's slice is decremented unchecked. NavigationSlice drops only while it is above
    ''' 1, so going back from 2 stops at 1.
    ''' </summary>
    Private Sub PreviousSlice(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem35.ItemClick
        Try
            Me.DicomViewerControl.DCMslice = Me.DicomViewerControl.DCMslice - 1
            If NavigationSlice.Value > 1 Then
                NavigationSlice.Value = NavigationSlice.Value - 1
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The control's slice is incremented unchecked. NavigationSlice rises only while it is below
    ''' Maximum; for example, with Maximum 10 it stops at 10.
    ''' </summary>
    Private Sub NextSlice(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem36.ItemClick
        Try
            Me.DicomViewerControl.DCMslice = Me.DicomViewerControl.DCMslice + 1
            If NavigationSlice.Value < NavigationSlice.Maximum Then
                NavigationSlice.Value = NavigationSlice.Value + 1
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
