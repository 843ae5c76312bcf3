Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Reflection
Imports GalbeLia

Public Class Converter002Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh folder, as xUnit builds a new instance of the class per test and
    ''' calls Dispose after it, which deletes the folder with all exported files.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly multi As String = Path.Combine(folder, "multi.tif")
    Private ReadOnly one As String = Path.Combine(folder, "one.png")
    Private ReadOnly c As New GalbeLia.Converter()

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Needs ImageMagick's convert on the path; it writes a three-frame 128x96 TIFF (two flat
        ' greys and a black-to-white gradient), and WaitForExit keeps the tests from reading the
        ' file before it is complete.
        Process.Start("convert", "-size 128x96 xc:gray20 xc:gray50 gradient:black-white -depth 8 -type TrueColor """ & multi & """").WaitForExit()
        Using b As New Bitmap(128, 96)
            b.Save(one, ImageFormat.Png)
        End Using
        ' Every test starts with the three-frame file loaded, which the slice count of 3 in the
        ' expected texts relies on.
        c.DCM.DCMfilename = multi
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        c.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Sub Run(name As String)
        ' Invokes a private handler with a null sender; anything it throws arrives wrapped in
        ' TargetInvocationException, as the snapshot test expects.
        GetType(GalbeLia.Converter).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {Nothing, EventArgs.Empty})
    End Sub

    Private Function DateDigits() As String
        ' Day, month and year are joined with no separators or zero padding, the way the expected
        ' info texts run the fields together.
        Return "" & Microsoft.VisualBasic.DateAndTime.Day(Globals.DisplayDate) & Month(Globals.DisplayDate) & Year(Globals.DisplayDate)
    End Function

    <Fact>
    Public Sub LoadSetsToolFourBestFitAndTheStateLabel()
        c.DCM.DCMslice = 2
        c.DCM.DCMtool = 2
        Run("Converter_Load")
        Assert.Equal(4, c.DCM.DCMtool)
        Assert.True(c.DCM.DCMbestFitZoom)
        Assert.Equal("", c.lblResult.Text)
        Assert.Equal(Today, Globals.DisplayDate.Date)
        ' Expects slice 2 of 3, then window width, centre and the date digits, all run together;
        ' the paging test shows the same fields with their labels.
        Assert.Equal("23" & c.DCM.DCMwinWidth & c.DCM.DCMwinCenter & DateDigits(), c.Label16.Text)
    End Sub

    <Fact>
    Public Sub InputChecksJoinNameAndFormatAndEnableAllSlicesForMultiSliceImages()
        ' Set on first so the assertion below can show that the input check turns the overlay off.
        c.DCM.DCMoverlayOn = True
        ' No handler is run here: the checks are expected to fire from setting the text, and the
        ' result label joins name and format with no dot.
        c.txtOutputName.Text = "scan"
        c.ComboBox1.Text = "Png"
        Assert.Equal("scanPng", c.lblResult.Text)
        Assert.True(c.chkAllSlices.Enabled)
        Assert.False(c.DCM.DCMoverlayOn)
        Assert.Equal("", c.ErrorProvider1.GetError(c.txtSourceFile))
        ' Switching to a one-frame PNG and clearing the name must disable the all-slices box, and
        ' an empty output name is expected to leave no error on that field.
        c.DCM.DCMfilename = one
        c.txtOutputName.Text = ""
        Assert.False(c.chkAllSlices.Enabled)
        Assert.Equal("", c.ErrorProvider1.GetError(c.txtOutputName))
    End Sub

    <Fact>
    Public Sub MosaicPresetsAndCustomGrid()
        Run("Mosaic9x9_Click")
        Assert.Equal(9, c.DCM.DCMmosaicRows)
        Assert.Equal(9, c.DCM.DCMmosaicCols)
        Run("Mosaic1x2_Click")
        Assert.Equal(1, c.DCM.DCMmosaicRows)
        Assert.Equal(2, c.DCM.DCMmosaicCols)
        c.MosaicRowsText.Text = "2"
        c.MosaicColsText.Text = "3"
        Run("MosaicCustom_Click")
        Assert.Equal(2, c.DCM.DCMmosaicRows)
        Assert.Equal(3, c.DCM.DCMmosaicCols)
        ' An empty column count is expected to leave the previous 2 by 3 grid in place rather than
        ' apply the 4 rows.
        c.MosaicRowsText.Text = "4"
        c.MosaicColsText.Text = ""
        Run("MosaicCustom_Click")
        Assert.Equal(2, c.DCM.DCMmosaicRows)
        Assert.Equal(3, c.DCM.DCMmosaicCols)
    End Sub

    <Fact>
    Public Sub ToolAndColourComboPicksSetTheViewer()
        c.ComboBox3.SelectedIndex = 1
        Assert.Equal(3, c.DCM.DCMtool)
        ' Typing "Pan" and clicking must leave tool 3, the value that index 1 already chose.
        c.ComboBox3.Text = "Pan"
        Run("DCMtool_Click")
        Assert.Equal(3, c.DCM.DCMtool)
        c.ComboBox2.SelectedIndex = 3
        Assert.Equal(-2, c.DCM.DCMcolorScheme)
        Assert.Equal(1, c.DCM.DCMoverlayColor)
        c.ComboBox2.SelectedIndex = 0
        Assert.Equal(1, c.DCM.DCMcolorScheme)
        Assert.Equal(0, c.DCM.DCMoverlayColor)
    End Sub

    <Fact>
    Public Sub PagingMovesTheSliceAndRebuildsTheInfoText()
        ' The steps run in order from slice 2: end goes to 3, page up back to 2, page down to 3
        ' again, and the hot-keys handler to 1 with the labelled info text.
        Run("DCMimagecopy_PageEnd")
        Assert.Equal(3, c.DCM.DCMslice)
        Assert.Equal("33" & c.DCM.DCMwinWidth & c.DCM.DCMwinCenter & DateDigits(), c.DCMinfotext.Text)
        Run("DCMimagecopy_PageUp")
        Assert.Equal("23" & c.DCM.DCMwinWidth & c.DCM.DCMwinCenter & DateDigits(), c.DCMinfotext.Text)
        Run("DCMImagecopy_PageDown")
        Assert.Equal(3, c.DCM.DCMslice)
        Run("DCMhotKeys_Click")
        Assert.Equal(1, c.DCM.DCMslice)
        Assert.Equal("1/3 W: " & c.DCM.DCMwinWidth & " C: " & c.DCM.DCMwinCenter & " X: " & Microsoft.VisualBasic.DateAndTime.Day(Globals.DisplayDate) &
                     " Y: " & Month(Globals.DisplayDate) & " Z: " & Year(Globals.DisplayDate), c.DCMinfotext.Text)
    End Sub

    <Fact>
    Public Sub ZoomSliderEndsBestFitAndAutofitMovesTheSlider()
        ' Starts in best fit so the scroll can be shown to end it; autofit is then expected to set
        ' the zoom to 500 and move the slider with it.
        c.DCM.DCMbestFitZoom = True
        c.ZoomTrackBar.Value = 250
        Run("ZoomTrackBar_Scroll")
        Assert.Equal(250, c.DCM.DCMzoomPct)
        Assert.False(c.DCM.DCMbestFitZoom)
        Run("AutofitZoomToolStripMenuItem_Click")
        Assert.True(c.DCM.DCMbestFitZoom)
        Assert.Equal(500, c.DCM.DCMzoomPct)
        Assert.Equal(500, c.ZoomTrackBar.Value)
    End Sub

    <Fact>
    Public Sub SnapshotWithEmptyFieldsShowsNoMessageAndBatchOnlyBeeps()
        ' Remembered so the batch run can be shown to leave the counter untouched.
        Dim before = Globals.counter
        c.chkBatch.Checked = True
        Run("btnSnapshot_Click")
        Assert.Equal("", Globals.strError)
        Assert.Equal(before, Globals.counter)
        c.chkBatch.Checked = False
        ' Without batch the handler itself throws NotSupportedException; Run's reflection call
        ' wraps it, so the test reads InnerException.
        Dim ex = Assert.Throws(Of TargetInvocationException)(Sub() Run("btnSnapshot_Click"))
        Assert.IsType(Of NotSupportedException)(ex.InnerException)
        Assert.Equal("", Globals.strError)
    End Sub

    <Fact>
    Public Sub ConvertBMPWritesTheFormatInTheBitmapsFolder()
        Dim bmp = Path.Combine(folder, "scan3.BMP")
        Using b As New Bitmap(20, 10)
            b.SetPixel(5, 5, Color.Red)
            b.Save(bmp, ImageFormat.Bmp)
        End Using
        Assert.True(c.ConvertBMP(bmp, ImageFormat.Png))
        ' The output sits next to the source, named from the source's name without its extension
        ' plus the format's name, with no dot; the red pixel checks that the picture was copied.
        Using img = Image.FromFile(Path.Combine(folder, "scan3Png"))
            Assert.Equal(ImageFormat.Png.Guid, img.RawFormat.Guid)
            Assert.Equal(Color.Red.ToArgb(), CType(img, Bitmap).GetPixel(5, 5).ToArgb())
        End Using
        File.Delete(Path.Combine(folder, "scan3Png"))
        ' A missing source is expected to give False rather than throw.
        Assert.False(c.ConvertBMP(Path.Combine(folder, "none.BMP"), ImageFormat.Jpeg))
    End Sub
End Class
