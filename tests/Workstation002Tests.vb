Imports System.IO
Imports System.Reflection
Imports GalbeLia
Imports Mono.Data.Sqlite

' The workstation's main window (002), driven through its own handlers.
Public Class Workstation002Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random temporary folder, which Dispose deletes recursively together
    ''' with the files made here.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly multi As String = Path.Combine(folder, "multi.tif")
    Private ReadOnly header As String = Path.Combine(folder, "header.txt")
    Private ReadOnly f As New frmDicom()
    Private WithEvents answer As New Timer With {.Interval = 300}

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' ImageMagick's convert writes a 64x48 TIFF with three grey frames, which gives the viewer
        ' three slices; WaitForExit makes sure the file exists before the viewer is pointed at it.
        Process.Start("convert", "-size 64x48 xc:gray20 xc:gray50 xc:gray80 -depth 8 -type TrueColor """ & multi & """").WaitForExit()
        ' Each pipe-separated line ends in spaces, so the patient-field test also checks that
        ' those spaces are trimmed.
        File.WriteAllText(header, "PID|1|DOE^JOHN    " & vbCrLf & "PV2|1|ACC12345    " & vbCrLf & "OBR|1|19600101    " & vbCrLf & "OBX|1|CHEST    " & vbCrLf)
        ' Most tests start from the three-frame image already loaded in the viewer.
        f.axDicomViewer.DCMfilename = multi
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answer.Dispose()
        f.Dispose()
        ' The shared info and error forms are opened by several handlers and outlive the main
        ' window, so they are closed here.
        SharedForms.DInfo.Close()
        SharedForms.frmerror.Close()
        Directory.Delete(folder, True)
    End Sub

    ' Accepts the file dialog that the tested path opens, with the name set before.
    Private Sub AcceptDialog() Handles answer.Tick
        For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
            ' Each modal dialog is accepted with the file name and folder set before it opened;
            ' the list is copied because accepting a dialog closes it.
            d.AcceptButton.PerformClick()
        Next
    End Sub

    Private Sub Run(name As String, Optional sender As Object = Nothing)
        ' Handlers are invoked by name with Nothing for the event arguments, so only handlers that
        ' ignore them can be driven this way; exceptions reach the test wrapped in a
        ' TargetInvocationException.
        GetType(frmDicom).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {sender, Nothing})
    End Sub

    <Fact>
    Public Sub StartFillsTheStudiesAndSetsCaptionsAndViewerDefaults()
        ' The shared connection is closed before its connection string is pointed at a new SQLite
        ' file in the test folder, so the next open uses that file.
        SqlConn.Close()
        SqlConn.ConnectionString = "Data Source=" & Path.Combine(folder, "DataBase.db3")
        Try
            OpenConnection()
            ' The insert relies on the database opened just above already having a Study table.
            Using cmd As New SqliteCommand("insert into Study (Patient_ID, Patient_Name) values ('P1', 'DOE^JANE')", SqlConn)
                cmd.ExecuteNonQuery()
            End Using
            ' Tool, overlay and colour scheme are set to values that differ from what Load sets,
            ' so the asserts show that Load reset the first two and kept the scheme in the app
            ' state.
            f.axDicomViewer.DCMtool = 2
            f.axDicomViewer.DCMoverlayOn = True
            f.axDicomViewer.DCMcolorScheme = 2
            Run("frmDicom_Load")
            Assert.Equal("DOE^JANE", f.DataBaseDataSet.Study.Single().Patient_Name)
            Assert.Equal("GalbeLia", f.BarStaticItem1.Caption)
            Assert.Equal(4, f.axDicomViewer.DCMtool)
            Assert.False(f.axDicomViewer.DCMoverlayOn)
            Assert.True(f.axDicomViewer.DCMbestFitZoom)
            Assert.Equal(f.axDicomViewer.DCMzoomPct, f.barzoom.EditValue)
            Assert.Equal(2, AppGlobals.State.ColorScheme)
        Finally
            SqlConn.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OpenByDialogFitsTheImageAndShowsZoomAndScreenArea()
        ' The viewer starts on the header file, so seeing multi afterwards proves the file chosen
        ' in the dialog was opened.
        f.axDicomViewer.DCMfilename = header
        f.op1.InitialDirectory = folder
        f.op1.FileName = "multi.tif"
        answer.Start()
        Run("BtnLoad_ItemClick")
        Assert.Equal(multi, f.axDicomViewer.DCMfilename)
        Assert.True(f.axDicomViewer.DCMbestFitZoom)
        Assert.Equal(f.axDicomViewer.DCMzoomPct, f.barzoom.EditValue)
        ' Label5 is expected to show the primary screen's width in pixels.
        Assert.Equal(CStr(Screen.PrimaryScreen.Bounds.Width), f.Label5.Text)
    End Sub

    <Fact>
    Public Sub PickingAnImageFillsThePatientFieldsFromItsHeader()
        f.Filelist.Items.Add(header)
        ' Selecting an item runs the list's selection handler, which loads that file into the
        ' viewer.
        f.Filelist.SelectedIndex = 0
        Assert.Equal(header, f.axDicomViewer.DCMfilename)
        Assert.Equal("DOE^JOHN", f.lblptname.Text)
        Assert.Equal("ACC12345", f.lblptID.Text)
        ' The date field is expected as a number with one decimal, formatted with the current
        ' culture, so the expected text is built the same way.
        Assert.Equal(19600101.0.ToString("0.0"), f.lblDetail1.Text)
        Assert.Equal("19600101", f.lblDetail3.Text)
        Assert.Equal("CHEST", f.lblBoodyPart.Text)
        ' An image whose header copies no text shows no field of the image picked before.
        f.Filelist.Items.Add(multi)
        f.Filelist.SelectedIndex = 1
        Assert.Equal({"", ""}, {f.lblptname.Text, f.lblptID.Text})
    End Sub

    <Fact>
    Public Sub MosaicPresetsAndCustomWithTheEmptyFieldNotice()
        Run("iMosSet5x5_ItemClick")
        Assert.Equal({5, 5}, {f.axDicomViewer.DCMmosaicRows, f.axDicomViewer.DCMmosaicCols})
        Run("BtnMosaic1x2_ItemClick")
        ' An empty row count shows the notice and leaves the previous 1x2 mosaic; a non-numeric
        ' column count also leaves it unchanged.
        f.Rows.EditValue = ""
        f.Cols.EditValue = "3"
        Run("iMosSetCustom_ItemClick")
        Assert.True(SharedForms.DInfo.Visible)
        Assert.Equal({1, 2}, {f.axDicomViewer.DCMmosaicRows, f.axDicomViewer.DCMmosaicCols})
        f.Rows.EditValue = "2"
        f.Cols.EditValue = "x"
        Run("iMosSetCustom_ItemClick")
        Assert.Equal({1, 2}, {f.axDicomViewer.DCMmosaicRows, f.axDicomViewer.DCMmosaicCols})
        f.Cols.EditValue = "3"
        Run("iMosSetCustom_ItemClick")
        Assert.Equal({2, 3}, {f.axDicomViewer.DCMmosaicRows, f.axDicomViewer.DCMmosaicCols})
    End Sub

    <Fact>
    Public Sub BestFitTogglesAndATypedZoomIsApplied()
        Run("BtnZoomBestFit_ItemClick")
        Assert.True(f.axDicomViewer.DCMbestFitZoom)
        Assert.Equal(f.axDicomViewer.DCMzoomPct, f.barzoom.EditValue)
        ' A second click turns best fit back off, so the button toggles it.
        Run("BtnZoomBestFit_ItemClick")
        Assert.False(f.axDicomViewer.DCMbestFitZoom)
        f.barzoom.EditValue = "150"
        Run("iBestFit_ItemClick_1")
        Assert.Equal(150, f.axDicomViewer.DCMzoomPct)
        f.barzoom.EditValue = "x"
        ' A non-numeric zoom leaves the 150 percent applied just before.
        Run("iBestFit_ItemClick")
        Assert.Equal(150, f.axDicomViewer.DCMzoomPct)
        ' Best fit is switched on again so the last check shows that applying a typed zoom turns
        ' it off.
        Run("BtnZoomBestFit_ItemClick")
        f.barzoom.EditValue = "120"
        Run("bbiZoom_ItemClick")
        Assert.Equal({False, True}, {f.axDicomViewer.DCMbestFitZoom, 120 = f.axDicomViewer.DCMzoomPct})
    End Sub

    <Fact>
    Public Sub TheFiveToolsSetTheMouseTool()
        ' Each pair holds a tool button's name part and the tool number the viewer is expected to
        ' get.
        For Each t In {("ZL", 4), ("WL", 3), ("ZoomIn", 1), ("ZoomOut", 2), ("Pan", 5)}
            Run("BtnTool" & t.Item1 & "_ItemClick")
            Assert.Equal(t.Item2, f.axDicomViewer.DCMtool)
        Next
    End Sub

    <Fact>
    Public Sub ColourSchemesSetTheViewerAndTheAppState()
        Run("BtnColorInverse_ItemClick")
        ' Each triple holds the viewer's colour scheme, its overlay colour and the app state's
        ' scheme; the schemes expected as negative numbers come with overlay colour 1.
        Assert.Equal({-2, 1, -2}, {f.axDicomViewer.DCMcolorScheme, f.axDicomViewer.DCMoverlayColor, AppGlobals.State.ColorScheme})
        Run("BtnColorRed_ItemClick")
        Assert.Equal({2, 0, 2}, {f.axDicomViewer.DCMcolorScheme, f.axDicomViewer.DCMoverlayColor, AppGlobals.State.ColorScheme})
        ' The reset handler is given BarButtonItem40 as sender.
        Run("BtnColorReset_ItemClick", f.BarButtonItem40)
        Assert.Equal({1, 0, 1}, {f.axDicomViewer.DCMcolorScheme, f.axDicomViewer.DCMoverlayColor, AppGlobals.State.ColorScheme})
        Run("bbiColor_ItemClick")
        Assert.Equal({-1, 1, -1}, {f.axDicomViewer.DCMcolorScheme, f.axDicomViewer.DCMoverlayColor, AppGlobals.State.ColorScheme})
    End Sub

    <Fact>
    Public Sub OverlayFollowsItsCheckAndFullAnnotationShowsIt()
        f.overlay.Checked = True
        Run("ButOverlay_ItemClick")
        Assert.True(f.axDicomViewer.DCMoverlayOn)
        f.overlay.Checked = False
        Run("ButOverlay_ItemClick")
        Assert.False(f.axDicomViewer.DCMoverlayOn)
        Run("bbiFullAnnotation_ItemClick")
        Assert.True(f.axDicomViewer.DCMoverlayOn)
    End Sub

    <Fact>
    Public Sub CineStepsOneSlicePerTickAndTheRefreshShowsFileAndSlices()
        ' A 3x3 mosaic is set first so that the cine step can be seen putting the viewer back to a
        ' single tile.
        Run("iMosSet3x3_ItemClick")
        Run("CinemodeONorOff_ItemClick")
        Assert.True(f.cinemode.Enabled)
        Run("CinemodeONorOff_ItemClick")
        Assert.False(f.cinemode.Enabled)
        Run("LoadTimer_Tick")
        ' TF, CF and txtfileN are expected to show the total slices, the current slice and the
        ' file name.
        Assert.Equal({"3", "1", multi}, {f.TF.Caption, f.CF.Caption, f.txtfileN.Caption})
        Run("GotoSliceTimer_Tick")
        Assert.Equal({1, 1, 2}, {f.axDicomViewer.DCMmosaicRows, f.axDicomViewer.DCMmosaicCols, f.axDicomViewer.DCMslice})
        ' Two more ticks move from slice 2 past the last slice, 3, and back to 1.
        Run("GotoSliceTimer_Tick")
        Run("GotoSliceTimer_Tick")
        Assert.Equal(1, f.axDicomViewer.DCMslice)
    End Sub

    <Fact>
    Public Sub TimedInfoShowsTheListedImageWhileTheHiddenFlagKeepsTheGridLabels()
        f.lblptname.Text = "kept"
        ' A grid tick is expected to leave the patient label as it was.
        Run("tmrFillDicomGrid_Tick")
        Assert.Equal("kept", f.lblptname.Text)
        f.Filelist.Items.Add(header)
        f.Filelist.SelectedIndex = 0
        Run("tmrDisplay_Tick")
        Assert.Equal("header.txt", AppGlobals.State.CurrentImage.Summary)
        ' lblInfo1 is expected to hold exactly this text for the picked file.
        Assert.Equal("110header.txt", f.lblInfo1.Text)
        f.barzoom.EditValue = "120"
        Run("bbiZoom_ItemClick")
        ' A display tick is expected to keep the typed 120 percent zoom and not turn best fit back
        ' on.
        Run("tmrDisplay_Tick")
        Assert.Equal({False, True}, {f.axDicomViewer.DCMbestFitZoom, 120 = f.axDicomViewer.DCMzoomPct})
    End Sub

    <Fact>
    Public Sub ConverterOpensWithTheViewersState()
        Dim c = GalbeLia.My.MyProject.Forms.Converter
        f.axDicomViewer.DCMslice = 2
        f.axDicomViewer.DCMcolorScheme = 2
        Run("iMosSet3x3_ItemClick")
        Run("DicomPlayToolStripMenuItem_ItemClick")
        Try
            Assert.True(c.Visible)
            Assert.Equal({multi, multi, "3", "3"}, {c.txtSourceFile.Text, c.DCM.DCMfilename, c.MosaicRowsText.Text, c.MosaicColsText.Text})
            ' The slice is copied before the file, and loading the file starts again at slice 1.
            Assert.Equal({1, 2, 3}, {c.DCM.DCMslice, c.DCM.DCMcolorScheme, c.DCM.DCMmosaicRows})
        Finally
            ' The converter is closed in Finally so a failed check does not leave it open for
            ' later tests.
            c.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SliceButtonsStepThroughTheSlices()
        ' The load tick runs first; the steps then go 1 to 3, back to 2, to the first and the last
        ' slice.
        Run("LoadTimer_Tick")
        Run("ViewerNext_ItemClick")
        Run("ViewerNext_ItemClick")
        Assert.Equal({3, 3}, {f.axDicomViewer.DCMslice, f.navslice.Value})
        Run("ViewerPrev_ItemClick")
        Assert.Equal(2, f.axDicomViewer.DCMslice)
        Run("ViewerFirst_ItemClick")
        Assert.Equal(1, f.axDicomViewer.DCMslice)
        Run("ViewerLast_ItemClick")
        Assert.Equal({3, 3}, {f.axDicomViewer.DCMslice, f.navslice.Value})
        ' Moving the slice control is also expected to move the viewer.
        f.navslice.Value = 2
        Assert.Equal(2, f.axDicomViewer.DCMslice)
        Run("ViewerFirst_ItemClick")
        Run("ViewerNext_ItemClick")
        Assert.Equal({2, 2}, {f.axDicomViewer.DCMslice, f.navslice.Value})
    End Sub

    <Fact>
    Public Sub HeaderShowHideAndCopyHeaderOrImage()
        f.axDicomViewer.DCMfilename = header
        Run("tbShowInfo_ItemClick")
        Assert.True(f.axDicomViewer.DCMshowHeader)
        Run("BtnCopy_ItemClick")
        ' The copied header text is expected to match the header file's contents exactly.
        Assert.Equal(File.ReadAllText(header), Clipboard.GetText())
        Run("tbShowInfo_ItemClick")
        Assert.False(f.axDicomViewer.DCMshowHeader)
        Assert.Equal("Display Image Info", f.HeaderONorOff.Caption)
        Run("Viewer_Clipboard_ItemClick")
        Assert.True(Clipboard.ContainsImage())
    End Sub

    <Fact>
    Public Sub SaveImageWritesTheChosenFileAndTellsSo()
        f.sv.InitialDirectory = folder
        f.sv.FileName = "slice.png"
        answer.Start()
        Run("bSaveSingleImage_ItemClick")
        Assert.True(File.Exists(Path.Combine(folder, "slice.png")))
        ' After saving, both the edit box and the dialog's file name are cleared, so the next save
        ' starts with no name.
        Assert.Equal("", f.BarEditItem1.EditValue)
        Assert.Equal("", f.sv.FileName)
        Assert.Equal("Image Saved", SharedForms.DInfo.infotext.Text)
        f.sv.FileName = "picture.bmp"
        answer.Start()
        Run("SavePicToolStripMenuItem_ItemClick")
        Assert.True(File.Exists(Path.Combine(folder, "picture.bmp")))
        Assert.Equal("", f.sv.FileName)
    End Sub

    <Fact>
    Public Sub ImageInfoWindowShowsTheViewerState()
        f.axDicomViewer.DCMslice = 2
        ' The reset handler runs with its own button as sender, so the info window shows Reset as
        ' the scheme.
        Run("BtnColorReset_ItemClick", f.BarButtonItem40)
        Run("BtnInfo_ItemClick")
        Dim info = SharedForms.ConfigForm
        Assert.True(info.Visible)
        ' The info window is expected to show the path, three frames, current frame 2, the Reset
        ' scheme and a 1x1 layout.
        Assert.Equal({multi, "3", "2", "Reset", "1", "1"}, {info.Imagepath.Text, info.TotalFrames.Text, info.currentFrame.Text, info.colorscheme.Text, info.rows.Text, info.cols.Text})
        info.Close()
    End Sub
End Class
