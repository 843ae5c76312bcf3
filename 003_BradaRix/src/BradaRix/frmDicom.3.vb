Imports Licensing
Imports SegmentParsing

Namespace BradaRix
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' The Else branch turns the overlay off whenever the check item reads unchecked, so the
    ''' control follows the check state.
    ''' </summary>
    Private Sub ToggleOverlay(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If GetGridCheck.Checked Then
                Me.AxezDICOMX1.DCMoverlayOn = True
            Else
                GetGridCheck.Checked = False
                Me.AxezDICOMX1.DCMoverlayOn = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads a file picked in the dialog, fits it to the view and fills the four header fields from
    ''' the header text.
    ''' </summary>
    Private Sub OpenImage(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                AxezDICOMX1.DCMfilename = OpenFileDialog1.FileName
                Me.AxezDICOMX1.DCMbestFitZoom = True
                ' Best fit works out its own percentage, so it is read back here to keep the zoom
                ' editor showing what is on screen.
                ZoomValue.EditValue = Me.AxezDICOMX1.DCMzoomPct
                Dim hdr As Boolean = True
                hdr = AxezDICOMX1.DCMcopyHeader2Clipboard
                ' The header reaches this form only through the clipboard. If the clipboard holds
                ' no text, copftest keeps its earlier value, so the fields can show the header of
                ' the previous file.
                If My.Computer.Clipboard.ContainsText = True Then
                    ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                End If
                ViewerState.HeaderText = ViewerState.ClipboardText

                TextBox1.Text = SegmentExtractor.ExtractSecondSegment(ViewerState.HeaderText)
                TextBox2.Text = SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
                TextBox3.Text = SegmentExtractor.ExtractSixthSegment(ViewerState.HeaderText)
                TextBox4.Text = SegmentExtractor.ExtractUnsignedSegment(ViewerState.HeaderText)
            End If
        Catch ex As Exception
            ' Each error message is added to the end of the text already in the error box.
            frmerror.err.Text = frmerror.err.Text & ex.Message
            frmerror.ShowDialog()
        End Try
    End Sub

    Private Sub ToggleBestFitZoom(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Not Me.AxezDICOMX1.DCMbestFitZoom Then
            Me.AxezDICOMX1.DCMbestFitZoom = True
            ZoomValue.EditValue = Me.AxezDICOMX1.DCMzoomPct
        Else
            Me.AxezDICOMX1.DCMbestFitZoom = False
        End If
    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        End
    End Sub

    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        End
        If System.Windows.Forms.Application.OpenForms.Count() = 1 Then
            System.Windows.Forms.Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Startup needs a command-line argument shaped as "path^token". Without one, or with a token
    ''' other than p_Blackbox_Code, the process ends before the form shows.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim b As Bitmap = My.Resources.gearheart
            Me.Icon = Icon.FromHandle(b.GetHicon())
            Try
                If My.Application.CommandLineArgs.Count > 0 Then
                    CachedTextFour = My.Application.CommandLineArgs(0)
                    ' If the argument has no "^", words(1) throws. The inner Catch swallows that,
                    ' and loading carries on with no image.
                    Dim words As String() = CachedTextFour.Split("^")
                    If words(1) = p_Blackbox_Code Then

                    Else
                        End
                    End If
                    ViewerState.uricommandline = words(0)
                    CachedTextFour = ViewerState.uricommandline
                    AxezDICOMX1.DCMfilename = words(0)
                    AxezDICOMX1.DCMfilename = CachedTextFour
                    Me.AxezDICOMX1.DCMbestFitZoom = True
                    ZoomValue.EditValue = Me.AxezDICOMX1.DCMzoomPct
                    Dim hdr As Boolean = True
                    hdr = AxezDICOMX1.DCMcopyHeader2Clipboard
                    If My.Computer.Clipboard.ContainsText = True Then
                        ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                    End If
                    ViewerState.HeaderText = ViewerState.ClipboardText

                    TextBox1.Text = SegmentExtractor.ExtractSecondSegment(ViewerState.HeaderText)
                    TextBox2.Text = SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
                    TextBox3.Text = SegmentExtractor.ExtractSixthSegment(ViewerState.HeaderText)
                    TextBox4.Text = SegmentExtractor.ExtractUnsignedSegment(ViewerState.HeaderText)
                Else
                    ' With no argument there is nothing to show, so the app reports it and ends.
                    MsgBox(p_Launch_Error)
                    End
                End If
                Me.AxezDICOMX1.DCMbestFitZoom = True
                ZoomValue.EditValue = Me.AxezDICOMX1.DCMzoomPct
                ' The stored scheme is applied before it is read back into loadme further down, so
                ' a scheme chosen earlier survives the reload.
                Me.AxezDICOMX1.DCMcolorScheme = ViewerState.loadme
                AxezDICOMX1.DCMbestFitZoom = True
                Dim hdr2 As Boolean = True
                hdr2 = AxezDICOMX1.DCMcopyHeader2Clipboard
                If My.Computer.Clipboard.ContainsText = True Then
                    ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                End If
            Catch ex As Exception
            End Try


            BarStaticItem40.Caption = ViewerState.MyDocumentFolder
            BarStaticItem52.Caption = CStr(ViewerState.APPTITLE_XRAY)
            AxezDICOMX1.DCMbestFitZoom = True
            AxezDICOMX1.DCMtoolbar = False
            ZoomValue.EditValue = Me.AxezDICOMX1.DCMzoomPct
            ' This is the same value SetToolPan sets, so pan is the starting tool.
            AxezDICOMX1.DCMtool = 4
            AxezDICOMX1.DCMoverlayOn = False
            ViewerState.loadme = AxezDICOMX1.DCMcolorScheme
            OpenFileDialog1.FileName = ""
            ' My.Application.Info.DirectoryPath has no trailing separator, so p_Help_File has to
            ' begin with one.
            HelpProvider1.HelpNamespace =
            My.Application.Info.DirectoryPath _
              & p_Help_File

        Catch ex As Exception
            frmerror.err.Text = frmerror.err.Text & ex.Message
            frmerror.ShowDialog()
        End Try

    End Sub

    ''' <summary>
    ''' Each scheme handler stores the scheme in ViewerState.loadme so that OnFormLoad can apply it
    ''' again.
    ''' </summary>
    Private Sub SetGrayScheme(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMcolorScheme = 1
        Me.AxezDICOMX1.DCMoverlayColor = 0
        ' CachedTextOne is set only here, so the info dialog shows it empty until the gray scheme
        ' has been chosen.
        CachedTextOne = sender.ToString
        ViewerState.loadme = AxezDICOMX1.DCMcolorScheme
    End Sub

    Private Sub SetDefaultScheme(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMcolorScheme = 2
        Me.AxezDICOMX1.DCMoverlayColor = 0
        ViewerState.loadme = AxezDICOMX1.DCMcolorScheme
    End Sub

    Private Sub SetOverlayScheme(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMcolorScheme = -2
        Me.AxezDICOMX1.DCMoverlayColor = 1
        ViewerState.loadme = AxezDICOMX1.DCMcolorScheme
    End Sub

    Private Sub SetToolPan(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxezDICOMX1.DCMtool = 4
    End Sub

    Private Sub SetToolZoom(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxezDICOMX1.DCMtool = 3

    End Sub

    Private Sub SetToolWindow(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxezDICOMX1.DCMtool = 1
    End Sub

    Private Sub SetToolMeasure(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxezDICOMX1.DCMtool = 2
    End Sub

    Private Sub SetToolRoi(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxezDICOMX1.DCMtool = 5
    End Sub

    Private Sub ShowImageInfo(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        info.tbfilename.Text = Me.AxezDICOMX1.DCMfilename
        ' More than two slices shows the mosaic-slices label; two or fewer shows "Entire
        ' Collection".
        If Me.AxezDICOMX1.DCMimageSlices > 2 Then
            info.tbcom3.Text = p_AxezDICOMX1_DCMmosaicSlices
        Else
            info.tbcom3.Text = "Entire Collection"
        End If
        If Me.AxezDICOMX1.DCMbestFitZoom Then
            info.tbbestfit.Text = p_frmDicom_Image_Loaded
        Else
            info.tbbestfit.Text = p_frmDicom_Image_Not_Loaded
        End If
        info.tbtotalimages.Text = Me.AxezDICOMX1.DCMimageSlices
        info.tbdisplayes.Text = Me.AxezDICOMX1.DCMslice
        info.tbcols.Text = CachedTextOne
        info.tbrows.Text = Me.AxezDICOMX1.DCMmosaicRows
        info.TextBox4.Text = Me.AxezDICOMX1.DCMmosaicCols
        info.ShowDialog()
    End Sub

    Private Sub OpenHelpFolder(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Process.Start(My.Application.Info.DirectoryPath & p_Help_File)
        Catch ex As Exception
            ' This replaces the error box text rather than adding to it as the other handlers do.
            frmerror.err.Text = p_frmDicom_Cant_Find_Readme
            frmerror.ShowDialog()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the header when the header is shown, and the image otherwise.
    ''' </summary>
    Private Sub CopyOnShowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim test2 As Boolean
        If Me.AxezDICOMX1.DCMshowHeader = True Then
            test2 = AxezDICOMX1.DCMcopyHeader2Clipboard
        Else
            test2 = AxezDICOMX1.DCMcopyImage2Clipboard
        End If
    End Sub

    ''' <summary>
    ''' Every layout resets the slice range to 1 through 9999, so an earlier custom range never
    ''' carries over.
    ''' </summary>
    Private Sub SetMosaic1x1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMmosaicRows = 1
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 1
    End Sub

    Private Sub SetMosaic1x2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMmosaicRows = 1
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 2
    End Sub

    Private Sub SetMosaic2x2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMmosaicRows = 2
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 2
    End Sub

    Private Sub SetMosaic3x3(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMmosaicRows = 3
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 3
    End Sub

    Private Sub SetMosaic4x4(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMmosaicRows = 4
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 4
    End Sub

    Private Sub SetMosaic5x5(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Me.AxezDICOMX1.DCMmosaicRows = 5
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 5
    End Sub

    Private Sub SetMosaic6x6(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMmosaicRows = 6
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 6
    End Sub

    Private Sub SetMosaic7x7(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMmosaicRows = 7
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 7
    End Sub

    Private Sub SetMosaic8x8(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.AxezDICOMX1.DCMmosaicRows = 8
        Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
        Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
        Me.AxezDICOMX1.DCMmosaicCols = 8
    End Sub

    Private Sub ApplyCustomMosaic(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' An empty row or column box shows the user-error dialog and leaves the layout as it was.
        ' Any other text is converted implicitly when it is assigned below.
        If ((TEXTBOXR.EditValue = "") Or (TEXTBOXC.EditValue = "")) Then
            DInfo.infotext.Text = p_User_Error
            DInfo.ShowDialog()
        Else
            Me.AxezDICOMX1.DCMmosaicRows = TEXTBOXR.EditValue
            Me.AxezDICOMX1.DCMmosaicFirstSlice = 1
            Me.AxezDICOMX1.DCMmosaicLastSlice = 9999
            Me.AxezDICOMX1.DCMmosaicCols = TEXTBOXC.EditValue
        End If
        Return
    End Sub

    Private Sub OnZoomEditorChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Best fit is cleared first so the manual percentage set next is the one that applies.
            If Me.AxezDICOMX1.DCMbestFitZoom Then
                Me.AxezDICOMX1.DCMbestFitZoom = False
            End If
            Me.AxezDICOMX1.DCMzoomPct = ZoomValue.EditValue
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnZoomItemClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If Me.AxezDICOMX1.DCMbestFitZoom Then
                Me.AxezDICOMX1.DCMbestFitZoom = False
            End If
            Me.AxezDICOMX1.DCMzoomPct = ZoomValue.EditValue
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The control goes back to slice 1, while the track bar is moved to 0 only when it is above 1.
    ''' </summary>
    Private Sub ResetSliceIndex(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Me.AxezDICOMX1.DCMslice = 1
            If TrackBar1.Value > 1 Then
                TrackBar1.Value = 0
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PreviousSlice(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' There is no bound check here. An out-of-range slice or track bar value throws into
            ' the empty Catch.
            Me.AxezDICOMX1.DCMslice = Me.AxezDICOMX1.DCMslice - 1
            ' The track bar moves only when its value is above 1, so at 0 or 1 it stays put while
            ' the slice still changes.
            If TrackBar1.Value > 1 Then
                TrackBar1.Value = TrackBar1.Value - 1
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NextSlice(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Me.AxezDICOMX1.DCMslice = Me.AxezDICOMX1.DCMslice + 1
            If TrackBar1.Value > 1 Then
                TrackBar1.Value = TrackBar1.Value + 1
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
