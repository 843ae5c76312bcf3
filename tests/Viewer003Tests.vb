Imports System.IO
Imports System.Reflection
Imports BradaRix
Imports DevExpress.XtraBars
Imports Licensing

' The viewer's main window (003), driven through its own handlers as its ribbon entries call them.
Public Class Viewer003Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets a new temp folder, which Dispose deletes together with the files
    ''' below.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly tif As String = Path.Combine(folder, "frames.tif")
    Private ReadOnly hdr As String = Path.Combine(folder, "header.txt")
    ''' <summary>
    ''' A fresh viewer window for each test, created when the instance is built and disposed in
    ''' Dispose.
    ''' </summary>
    Private ReadOnly f As New frmDicom()
    ''' <summary>
    ''' Tick is handled by Dialogs. Run enables the timer only for calls that expect a dialog.
    ''' </summary>
    Private WithEvents closer As New Timer With {.Interval = 300}
    ''' <summary>
    ''' This is the path that Dialogs types into whichever file dialog is open.
    ''' </summary>
    Private answer As String

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The convert command writes a three-frame 64x48 gray TIFF. WaitForExit makes sure the
        ' file exists before any test opens it, and the slice tests count on its 3 frames.
        Process.Start("convert", "-size 64x48 xc:gray20 xc:gray50 xc:gray80 """ & tif & """").WaitForExit()
        ' Four header lines: PID, PV2, OBR and OBX. The info pane turns the OBX value into the
        ' body part and the accession text.
        File.WriteAllText(hdr, "PID|1|DOE^JANExxxx" & vbCrLf & "PV2|1|SMITH^JOHNxxxx" & vbCrLf & "OBR|1|12.34xxxx" & vbCrLf & "OBX|1|CHESTxxxx" & vbCrLf)
        ' The static clipboard text is cleared so nothing carries over from a previous test.
        ViewerState.ClipboardText = ""
        f.OpenDialog.InitialDirectory = folder
        f.SaveDialog.InitialDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        f.Dispose()
        Directory.Delete(folder, True)
    End Sub

    ' Answers the form's file dialog with the path in answer and closes any other modal form.
    Private Sub Dialogs() Handles closer.Tick
        ' Non-public fields give each file dialog's form, name box and open/save button. Only a
        ' visible dialog is answered, and the method returns so other modal forms stay open on
        ' that tick.
        For Each d As FileDialog In {f.OpenDialog, f.SaveDialog}
            If DirectCast(Field(GetType(CommonDialog), d, "form"), Form).Visible Then
                DirectCast(Field(GetType(FileDialog), d, "fileNameComboBox"), ComboBox).Text = answer
                DirectCast(Field(GetType(FileDialog), d, "openSaveButton"), Button).PerformClick()
                Return
            End If
        Next
        ' ToList copies the open forms first, because closing a form changes Application.OpenForms
        ' during the loop.
        For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
            m.Close()
        Next
    End Sub

    Private Shared Function Field(t As Type, o As Object, name As String) As Object
        Return t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    Private Sub Run(name As String, Optional withDialog As Boolean = False, Optional sender As Object = Nothing)
        ' Handlers take either EventArgs or a ribbon ItemClickEventArgs as their second parameter,
        ' so the event args are built to match the handler found.
        Dim m = GetType(frmDicom).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        closer.Enabled = withDialog
        Try
            m.Invoke(f, {sender, If(m.GetParameters()(1).ParameterType Is GetType(EventArgs), EventArgs.Empty, New ItemClickEventArgs())})
        Finally
            ' The timer is switched off even when the handler throws, so it cannot close windows
            ' during later assertions.
            closer.Enabled = False
        End Try
    End Sub

    ' The program's own form instances (its My.Forms).
    Private Shared Function Shown(Of T)() As T
        ' The program's My.MyProject.Forms is non-public and static, so it is reached through
        ' reflection; each default form instance is a property named after its type.
        Dim forms = GetType(frmDicom).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return forms.GetType().GetProperty(GetType(T).Name).GetValue(forms)
    End Function

    Private ReadOnly Property V As AxezDICOMax.AxezDICOMX
        Get
            Return f.DicomViewerControl
        End Get
    End Property

    <Fact>
    Public Sub StartWithABarePathCarriesOnWithNoImage()
        Dim args = Environment.GetCommandLineArgs()
        ' OnFormLoad reads the process's own command line; the test first checks that the first
        ' argument exists and contains no "^".
        Assert.True(args.Length > 1 AndAlso Not args(1).Contains("^"))
        Run("OnFormLoad")
        Assert.Equal("", V.DCMfilename)
        ' Tool 4 is the pan tool, the same number SetToolPan sets in FiveMouseTools.
        Assert.Equal(4, V.DCMtool)
        Assert.False(V.DCMoverlayOn)
        Assert.Equal(ViewerState.MyDocumentFolder, f.BarStaticItem40.Caption)
        Assert.Equal(ViewerState.APPTITLE_XRAY, f.BarStaticItem52.Caption)
    End Sub

    <Fact>
    Public Sub OpenImageFillsTheFourHeaderFields()
        answer = hdr
        Run("OpenImage", True)
        Assert.Equal(hdr, V.DCMfilename)
        ' TextBox3 keeps the OBR value as "12.34" while TextBox4 shows "12", and the zoom editor
        ' follows the viewer's zoom.
        Assert.Equal({"DOE^JANE", "SMITHJOHN", "12.34", "12"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text})
        Assert.Equal(V.DCMzoomPct, CInt(f.ZoomBarEdit.EditValue))
        ' An image with no header text leaves the fields empty, not showing the previous file's.
        answer = tif
        Run("OpenImage", True)
        Assert.Equal({"", "", "", ""}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text})
    End Sub

    <Fact>
    Public Sub OpenDicomFileIsBehindTheDemoGuard()
        answer = hdr
        Run("OpenDicomFile", True)
        ' In the demo state the handler loads nothing, even though the dialog was answered.
        Assert.Equal("", V.DCMfilename)
        ViewerState.IsDemoVersion = False
        Try
            Run("OpenDicomFile", True)
            Assert.Equal(hdr, V.DCMfilename)
            Assert.Equal("DOE^JANE", f.TextBox1.Text)
            answer = tif
            Run("OpenDicomFile", True)
        Finally
            ' IsDemoVersion is shared with other tests, so it goes back to True even when a load
            ' throws.
            ViewerState.IsDemoVersion = True
        End Try
        ' Opening the TIFF afterwards cleared the patient field, so no stale header text remains.
        Assert.Equal("", f.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub InfoPaneFilledFromTheHeaderOrSaysThereIsNone()
        f.Filelist.Items.AddRange({tif, hdr})
        ' Setting SelectedIndex raises the list's change handler, which loads the file and fills
        ' the info pane.
        f.Filelist.SelectedIndex = 0
        Assert.Equal("No DICOM Header Found.", f.txtReferencedImageSequence.Text)
        Assert.Equal("No DICOM Header Found.", f.txtSeriesNumber.Text)
        f.Filelist.SelectedIndex = 1
        Assert.Equal(hdr, V.DCMfilename)
        Assert.Equal("SMITHJOHN", f.txtSeriesNumber.Text)
        Assert.Equal("CHEST", f.txtBodyPartExamined.Text)
        ' The info pane shows the OBX value after the prefix "Accession#-".
        Assert.Equal("Accession#-CHEST", f.txtAccessNumber.Text)
        f.Filelist.SelectedIndex = 0
        Assert.Equal("No DICOM Header Found.", f.txtSeriesNumber.Text)
        f.Filelist.SelectedIndex = 1
        Run("RefreshHeaderDisplay")
        ' The width box holds a fixed label followed by the current zoom percentage.
        Assert.Equal("Image Presentation Oreintation:" & V.DCMzoomPct, f.txtWindowWidth.Text)
    End Sub

    <Fact>
    Public Sub FileListSearchesRestOnHiddenStringsAndLoadingFromTheListSetsTheTitle()
        ' StartupFilePath is private, so it is set through reflection before the list is filled.
        GetType(frmDicom).GetField("StartupFilePath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, tif)
        Run("PopulateFileList")
        Assert.Empty(f.Filelist.Items)
        ' When the list stays empty, the progress bar's maximum is also 0.
        Assert.Equal(0, f.prg1.Maximum)
        f.Filelist.Items.Add(tif)
        f.Filelist.SelectedIndex = 0
        Run("LoadSelectedFile")
        Assert.Equal(tif, V.DCMfilename)
        Run("OpenSelectedFile")
        ' After opening from the list, the window title reads "10".
        Assert.Equal("10", f.Text)
    End Sub

    <Fact>
    Public Sub JumpToFileNKeepsColourToolAndZoom()
        f.Filelist.Items.AddRange({hdr, tif})
        V.DCMcolorScheme = 2
        V.DCMtool = 5
        ' The file number is 1-based: 2 loads the second item, the TIFF, and the colour scheme and
        ' tool set beforehand stay in place.
        f.speCurrentDICOM.Value = 2
        Assert.Equal(tif, V.DCMfilename)
        Assert.Equal(2, V.DCMcolorScheme)
        Assert.Equal(5, V.DCMtool)
    End Sub

    <Fact>
    Public Sub MosaicPresetAndCustomRowsAndColumns()
        Run("SetMosaic3x3")
        Assert.Equal({3, 3}, {V.DCMmosaicRows, V.DCMmosaicCols})
        f.RowsEdit.EditValue = "2"
        f.ColsEdit.EditValue = "4"
        Run("ApplyCustomMosaic")
        Assert.Equal({2, 4}, {V.DCMmosaicRows, V.DCMmosaicCols})
        For Each bad In {"", "x"}
            f.ColsEdit.EditValue = bad
            ' With an empty or non-numeric column count, ApplyCustomMosaic leaves the mosaic at 2
            ' by 4 and puts no text into DInfo.
            Run("ApplyCustomMosaic", True)
            Assert.Equal("", Shown(Of DInfo)().infotext.Text)
            Assert.Equal({2, 4}, {V.DCMmosaicRows, V.DCMmosaicCols})
        Next
    End Sub

    <Fact>
    Public Sub ZoomEditorAndBestFit()
        V.DCMfilename = tif
        f.ZoomBarEdit.EditValue = 150
        ' Typing a zoom into the editor sets the viewer's zoom and turns best fit off.
        Assert.Equal(150, V.DCMzoomPct)
        Assert.False(V.DCMbestFitZoom)
        Run("ToggleBestFitZoom")
        ' Best fit picks its own zoom, and the editor is updated to match it.
        Assert.NotEqual(150, V.DCMzoomPct)
        Assert.Equal(V.DCMzoomPct, CInt(f.ZoomBarEdit.EditValue))
    End Sub

    <Fact>
    Public Sub FiveMouseTools()
        For Each t In {("SetToolPan", 4), ("SetToolZoom", 3), ("SetToolWindow", 1), ("SetToolMeasure", 2), ("SetToolRoi", 5)}
            Run(t.Item1)
            Assert.Equal(t.Item2, V.DCMtool)
        Next
    End Sub

    <Fact>
    Public Sub FourColourSchemesAreStored()
        ' Each tuple holds the handler, then the colour scheme and the overlay colour it sets; the
        ' scheme is also kept in ViewerState.SavedColorScheme.
        For Each s In {("SetGrayScheme", 1, 0), ("SetDefaultScheme", 2, 0), ("SetOverlayScheme", -2, 1), ("ResetColorScheme", -1, 1)}
            Run(s.Item1, sender:=f)
            Assert.Equal({s.Item2, s.Item3, s.Item2}, {V.DCMcolorScheme, V.DCMoverlayColor, ViewerState.SavedColorScheme})
        Next
    End Sub

    <Fact>
    Public Sub OverlayFollowsTheCheckItem()
        f.OverlayCheck.Checked = True
        Run("ToggleOverlay")
        Assert.True(V.DCMoverlayOn)
        f.OverlayCheck.Checked = False
        Run("ToggleOverlay")
        Assert.False(V.DCMoverlayOn)
    End Sub

    <Fact>
    Public Sub SliceButtonsAndSlider()
        V.DCMfilename = tif
        Run("NextSlice")
        Assert.Equal(2, V.DCMslice)
        ' After NextSlice the viewer is on slice 2 while the slider reads 1.
        Assert.Equal(1, f.NavigationSlice.Value)
        Run("LastSlice")
        Assert.Equal(3, V.DCMslice)
        Run("PreviousSlice")
        Assert.Equal(2, V.DCMslice)
        Run("ResetSliceIndex")
        Assert.Equal(1, V.DCMslice)
        f.NavigationSlice.Value = 3
        ' OnSliceChanged takes the slider's value 3 and moves the viewer to slice 3.
        Run("OnSliceChanged")
        Assert.Equal(3, V.DCMslice)
    End Sub

    <Fact>
    Public Sub HeaderShowHideAndCopyHeaderOrImage()
        V.DCMfilename = hdr
        Run("ToggleHeader")
        Assert.True(V.DCMshowHeader)
        Assert.Equal("Hide Header", f.HeaderOnOffButton.Caption)
        ' The clipboard is cleared so the assertion only sees what the copy put there; with the
        ' header shown, the copy gives the header file's text.
        Clipboard.Clear()
        Run("CopyToClipboard")
        Assert.Equal(File.ReadAllText(hdr), Clipboard.GetText())
        Run("ToggleHeader")
        Assert.Equal("Show Header", f.HeaderOnOffButton.Caption)
        Run("CopyHeaderOrImage")
        ' With the header hidden, the combined copy puts an image on the clipboard.
        Assert.True(Clipboard.ContainsImage())
    End Sub

    <Fact>
    Public Sub CineTogglesAndTheSpeedEditRestartsIt()
        V.DCMfilename = tif
        Run("ToggleAutoPlay")
        Assert.True(f.CinemodeTimer.Enabled)
        Run("ToggleAutoPlay")
        Assert.False(f.CinemodeTimer.Enabled)
        ' The second drop-down item of the cine group is the speed box; typing 250 sets the
        ' interval and starts the timer.
        DirectCast(f.RibbonPageGroup12.DropDownItems(1), ToolStripTextBox).Text = "250"
        Assert.Equal(250, f.CinemodeTimer.Interval)
        Assert.True(f.CinemodeTimer.Enabled)
        ' The timer is stopped so ticks happen only by hand; a tick on the last slice, 3, goes
        ' back to 1.
        f.CinemodeTimer.Enabled = False
        V.DCMslice = 3
        Run("CinemodeTimer_Tick")
        Assert.Equal(1, V.DCMslice)
        Run("CinemodeTimer_Tick")
        Assert.Equal(2, V.DCMslice)
    End Sub

    <Fact>
    Public Sub SaveTheViewInEachFormat()
        V.DCMfilename = tif
        For Each ext In {"bmp", "gif", "jpg", "png", "tif"}
            answer = Path.Combine(folder, "view." & ext)
            ' One save per extension, each answered with a new file name in the temp folder.
            Run("SaveViewAs", True)
            Assert.True(File.Exists(answer), ext)
        Next
        Assert.Equal("File Saved!", Shown(Of DInfo)().Label1.Text)
    End Sub

    <Fact>
    Public Sub ConverterOpensWithTheViewOnlyWhenLicensed()
        V.DCMfilename = tif
        V.DCMmosaicRows = 2
        Run("ExportToConverter", True)
        ' In the demo state the export does not pass the view to the Converter.
        Assert.NotEqual(tif, Shown(Of Converter)().TextBox1.Text)
        ViewerState.IsDemoVersion = False
        Try
            Run("ConvertWithSettings", True)
        Finally
            ViewerState.IsDemoVersion = True
        End Try
        Assert.Equal(tif, Shown(Of Converter)().TextBox1.Text)
        Assert.Equal(tif, Shown(Of Converter)().DalmerixDicomConversion.DCMfilename)
        ' The Converter's row count comes from the viewer's mosaic rows, set to 2 above.
        Assert.Equal("2", Shown(Of Converter)().row.Text)
    End Sub

    <Fact>
    Public Sub ImageInfoDialog()
        V.DCMfilename = tif
        ' The gray scheme is chosen through BarButtonItem30 as sender, and the info dialog then
        ' names the scheme "Gray".
        Run("SetGrayScheme", sender:=f.BarButtonItem30)
        Run("ShowImageInfo", True)
        Dim info = Shown(Of ConfigForm)()
        ' The dialog shows the TIFF's 3 frames, frame 1 as current, and a 1 by 1 layout.
        Assert.Equal({tif, "3", "1", "Gray", "1", "1"}, {info.Imagepath.Text, info.TotalFrames.Text, info.currentFrame.Text, info.colorscheme.Text, info.rows.Text, info.cols.Text})
    End Sub

    <Fact>
    Public Sub AboutShowsTheApplicationInfo()
        Run("ShowAboutDialog", True)
        Assert.Contains("Version 1.0.0.0", Shown(Of AboutBox1)().InfoLabel.Text)
    End Sub

    <Fact>
    Public Sub HelpAndLinksRestOnHiddenStrings()
        Shown(Of frmerror)().err.Text = "x"
        Run("OpenHelpFile", True)
        ' Opening the help file clears the error window's text.
        Assert.Equal("", Shown(Of frmerror)().err.Text)
        ' Reflection wraps the handler's InvalidOperationException in a TargetInvocationException,
        ' so the inner exception is the one checked.
        Assert.IsType(Of InvalidOperationException)(Assert.Throws(Of TargetInvocationException)(Sub() Run("OpenHelpLink")).InnerException)
        Assert.IsType(Of InvalidOperationException)(Assert.Throws(Of TargetInvocationException)(Sub() Run("OpenWebsite")).InnerException)
    End Sub

    <Fact>
    Public Sub LicenceDialogShowsTheFreeCopy()
        Run("ShowLicense", True)
        ' The licence dialog names the licence type "Free".
        Assert.Equal("Free", Shown(Of frmlicense)().TypeLabel.Text)
    End Sub

    <Fact>
    Public Sub LaunchFailsAndLeavesTheWindowOpen()
        Assert.Throws(Of TargetInvocationException)(Sub() Run("LaunchAndExit"))
        ' The launch throws before the window closes, so the window is not disposed.
        Assert.False(f.IsDisposed)
    End Sub
End Class
