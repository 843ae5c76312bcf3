Imports System.IO
Imports System.Linq
Imports System.Reflection

' What the Converter does, through its own handlers, on files made here: a 5-frame TIFF and an HL7-style header text.
Public Class Converter003Tests
    ''' <summary>
    ''' Shared by every test in the class, so the TIFF written by Frames is built once and reused;
    ''' the GUID keeps separate runs apart.
    ''' </summary>
    Private Shared ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "conv003_" & Guid.NewGuid().ToString("N"))

    Private Shared Function Frames() As String
        Directory.CreateDirectory(Dir)
        Dim p = Path.Combine(Dir, "multi.tif")
        ' Later calls find the file and only return its path.
        If Not File.Exists(p) Then
            Using w As New BinaryWriter(File.Create(p))
                ' A little-endian TIFF header: the first Int32 holds the byte-order mark and the
                ' number 42, the second holds the offset 8 of the first directory, right after the
                ' header.
                w.Write(&H2A4949) : w.Write(8)
                For i = 0 To 4
                    ' Pixel data follows the directory: its entry count (2 bytes), nine 12-byte
                    ' entries and the 4-byte next offset, so for the first frame 8 + 2 + 108 + 4 =
                    ' 122.
                    Dim data = CInt(w.BaseStream.Position) + 2 + 9 * 12 + 4
                    ' Triples of tag, type and value: a 200 by 200 image, 8 bits, uncompressed RGB
                    ' with 3 samples, one strip of 200 rows starting at data and 120000 bytes long
                    ' (200 × 200 × 3).
                    Dim tags = {256, 3, 200, 257, 3, 200, 258, 3, 8, 259, 3, 1, 262, 3, 2, 273, 4, data, 277, 3, 3, 278, 3, 200, 279, 4, 120000}
                    w.Write(CShort(9))
                    For k = 0 To tags.Length - 1 Step 3
                        ' Each entry has count 1; the value goes in the 4-byte field, where a
                        ' little-endian SHORT lies in its first two bytes.
                        w.Write(CShort(tags(k))) : w.Write(CShort(tags(k + 1))) : w.Write(1) : w.Write(tags(k + 2))
                    Next
                    ' Points to the next directory just past this frame's pixels, so the second
                    ' one starts at 122 + 120000 = 120122; the fifth frame writes 0, which ends
                    ' the chain.
                    w.Write(If(i < 4, data + 120000, 0))
                    ' Frame i is flat grey 50 × i, from 0 to 200, so every slice exports to
                    ' different bytes, which the all-slices test counts.
                    w.Write(Enumerable.Repeat(CByte(50 * i), 120000).ToArray())
                Next
            End Using
        End If
        Return p
    End Function

    Private Shared Sub Run(f As Object, handler As String)
        Try
            ' The form itself is passed as sender.
            f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
        Catch ex As TargetInvocationException
            ' Rethrows the handler's own exception so Assert.Throws can match its type instead of
            ' the reflection wrapper.
            Throw ex.InnerException
        End Try
    End Sub

    ' Closes the modal dialogs (frmerror, the folder browser) a handler opens.
    Private Shared Function Closer() As Timer
        Dim t As New Timer With {.Interval = 200}
        ' A Windows Forms timer ticks on the UI thread's message loop, which a modal dialog's own
        ' loop keeps running, so the tick can close a dialog the handler is waiting on; disposing
        ' the timer stops it.
        AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList().ForEach(Sub(f) f.Close())
        t.Start()
        Return t
    End Function

    ' As the viewer's "open in Converter" does: the file is loaded into the Converter's viewer, then the form loads.
    Private Shared Function Opened(file As String) As BradaRix.Converter
        ' The caller owns the returned form and disposes it.
        Dim c As New BradaRix.Converter()
        c.TextBox1.Text = file
        c.DalmerixDicomConversion.DCMfilename = file
        ' Both the text box and the viewer hold the file before Converter_Load runs, because the
        ' load reads them.
        Run(c, "Converter_Load")
        Return c
    End Function

    <Fact>
    Public Sub OpeningShowsSliceWindowAndHeaderNames()
        Directory.CreateDirectory(Dir)
        Dim h = Path.Combine(Dir, "header.txt")
        File.WriteAllText(h, "PID|1|DOE^JANExxxx" & vbCrLf & "PV2|1|A^12345xxxx" & vbCrLf & "OBR|1|19500101xxxx" & vbCrLf)
        Using c = Opened(h)
            ' Expects slice 1 of 1 with window 0 and level 0, then the name, ID and birth fields
            ' cut from the header lines: the trailing filler dropped, the ID's caret removed and
            ' the birth value shown as a number.
            Assert.Equal("1/1W:0,L:0" & vbCrLf & "PName:DOE^JANE" & vbCrLf & "AID:A12345" & vbCrLf & "DOB:19500101.0", c.Label16.Text)
            Assert.Equal("HotMetal", c.ComboBox3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FolderButtonPutsTheChosenFolderInTextBox2()
        Using c As New BradaRix.Converter(), t = Closer()
            ' The dialog is a private field, so it is fetched by reflection and given a path
            ' before the button opens it; the text box is expected to get that path with a
            ' trailing separator.
            Dim fb = CType(c.GetType().GetField("folderBrowserDialog1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c), FolderBrowserDialog)
            fb.SelectedPath = Dir
            Run(c, "SimpleButton3_Click")
            Assert.Equal(Dir & Path.DirectorySeparatorChar, c.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyFieldsAreMarkedAndExportCollectsTheirMessages()
        Using c As New BradaRix.Converter(), t = Closer()
            ' Timer1_Tick runs the field checks; with everything empty, the destination-folder
            ' message is expected on TextBox1 and the format message, which begins with a space,
            ' on ComboBox1.
            Run(c, "Timer1_Tick")
            Assert.Equal("No destination folder specified", c.erp.GetError(c.TextBox1))
            Assert.Equal(" Please select your conversion format", c.erp.GetError(c.ComboBox1))
            c.TextBox1.Text = "x" : c.TextBox2.Text = Dir
            Run(c, "Timer1_Tick")
            Assert.Equal("", c.erp.GetError(c.TextBox2))
            ' With no format chosen, export is expected to report through the frmerror dialog's
            ' err label, which Closer then closes.
            Run(c, "SimpleButton4_Click")
            Assert.Equal("Please select a format to use when exporting the images", Global.My.MyProject.Forms.frmerror.err.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MosaicPresetsAndCustomRowsCols()
        Using c = Opened(Frames())
            Dim v = c.DalmerixDicomConversion
            ' SimpleButton10 and SimpleButton17 are presets for 2 by 2 and 9 by 9; SimpleButton1
            ' reads the row and cols boxes.
            Run(c, "SimpleButton10_Click")
            Assert.Equal({2, 2}, {v.DCMmosaicRows, v.DCMmosaicCols})
            Run(c, "SimpleButton17_Click")
            Assert.Equal({9, 9}, {v.DCMmosaicRows, v.DCMmosaicCols})
            c.row.Text = "2" : c.cols.Text = "3"
            Run(c, "SimpleButton1_Click")
            Assert.Equal({2, 3}, {v.DCMmosaicRows, v.DCMmosaicCols})
            ' An empty column box is expected to keep the previous 2 by 3 grid.
            c.cols.Text = ""
            Run(c, "SimpleButton1_Click")
            Assert.Equal({2, 3}, {v.DCMmosaicRows, v.DCMmosaicCols})
        End Using
    End Sub

    <Fact>
    Public Sub ToolAndColourCombosSetTheViewer()
        Using c As New BradaRix.Converter()
            Dim v = c.DalmerixDicomConversion
            ' Each tool index i gives tool i + 1, so indexes 0 to 4 give tools 1 to 5.
            For i = 0 To 4
                c.ComboBox3.SelectedIndex = i
                Assert.Equal(i + 1, v.DCMtool)
            Next
            ' Pairs of colour scheme and overlay colour for each colour index; index 1, for
            ' example, gives scheme -1 with overlay 1.
            Dim expected = {{1, 0}, {-1, 1}, {2, 0}, {-2, 1}}
            For i = 0 To 3
                c.ComboBox2.SelectedIndex = i
                Assert.Equal({expected(i, 0), expected(i, 1)}, {v.DCMcolorScheme, v.DCMoverlayColor})
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ZoomSliderAndBestFit()
        Using c = Opened(Frames())
            ' The slider is set first and the Scroll handler then copies it into the zoom, ending
            ' best fit; Button19 restores best fit, and the slider must follow the zoom it picks.
            c.zoom.Value = 50
            Run(c, "zoom_Scroll")
            Assert.Equal(50, c.DalmerixDicomConversion.DCMzoomPct)
            Assert.False(c.DalmerixDicomConversion.DCMbestFitZoom)
            Run(c, "Button19_Click")
            Assert.True(c.DalmerixDicomConversion.DCMbestFitZoom)
            Assert.Equal(c.DalmerixDicomConversion.DCMzoomPct, c.zoom.Value)
        End Using
    End Sub

    <Fact>
    Public Sub FirstBackNextLastSlice()
        Using c = Opened(Frames())
            ' The order matters because each step starts from the previous one: last slice 5, back
            ' to 4, first to 1, next to 2; only the slice part of the label is checked.
            For Each s In {("SimpleButton8_Click", "5/5"), ("SimpleButton6_Click", "4/5"), ("SimpleButton5_Click", "1/5"), ("SimpleButton7_Click", "2/5")}
                Run(c, s.Item1)
                Assert.StartsWith(s.Item2 & "W:", c.Label16.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CurrentSliceExportsNumberedFilesAndPdfIsRefused()
        Dim out = Path.Combine(Dir, "one")
        Directory.CreateDirectory(out)
        Using c = Opened(Frames())
            c.TextBox2.Text = out & Path.DirectorySeparatorChar
            ' Each export saves the current slice with a running number from 1, and the expected
            ' names show the extension each format gets.
            For Each f In {"Bmp", "Png", "Tif"}
                c.ComboBox1.Text = f
                Run(c, "SimpleButton4_Click")
            Next
            Assert.Equal({"1.Emf", "2.png", "3.tiff"}, Directory.GetFiles(out).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
            c.ComboBox1.Text = "Pdf"
            ' The tick runs so the Pdf choice passes the field checks before export, which must
            ' then throw and write nothing.
            Run(c, "Timer1_Tick")
            Assert.Throws(Of NotSupportedException)(Sub() Run(c, "SimpleButton4_Click"))
            Assert.Equal(3, Directory.GetFiles(out).Length)
            ' A save that keeps failing (the folder is gone) is reported, not retried for ever.
            c.TextBox2.Text = Path.Combine(out, "gone") & Path.DirectorySeparatorChar
            c.ComboBox1.Text = "Bmp"
            ' Cleared first so that only a new report can make the assertion pass.
            Global.My.MyProject.Forms.frmerror.err.Text = ""
            Using t = Closer()
                Run(c, "SimpleButton4_Click")
            End Using
            Assert.NotEqual("", Global.My.MyProject.Forms.frmerror.err.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AllSlicesExportThroughSliceExporterWithProgress()
        Dim out = Path.Combine(Dir, "all")
        Directory.CreateDirectory(out)
        ' Uses the form's default instance rather than a new one, disposed together with the timer
        ' at the end.
        Dim c = Global.My.MyProject.Forms.Converter, t = Closer()
        c.TextBox1.Text = Frames()
        c.DalmerixDicomConversion.DCMfilename = c.TextBox1.Text
        c.TextBox2.Text = out & Path.DirectorySeparatorChar
        ' With the all-slices box checked, each export writes every slice, and the progress form
        ' must be gone once the handler returns.
        c.allsli.Checked = True
        For Each f In {"Bmp", "Png", "Tif"}
            c.ComboBox1.Text = f
            Run(c, "SimpleButton4_Click")
            Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(x) TypeOf x Is BradaRix.Pgrconvert1)
        Next
        Dim names = Directory.GetFiles(out).Select(AddressOf Path.GetFileName).ToList()
        ' Numbers run on across formats: the Bmp export takes 0 to 4, Png 5 to 9 and Tif 10 to 14.
        Assert.Equal(Enumerable.Range(0, 5).Select(Function(i) i & ".Bmp"), names.Where(Function(n) n.EndsWith(".Bmp")).OrderBy(Function(n) n))
        ' The PNG files saved stay: their copy would bear their own name where names ignore case.
        Assert.Equal(Enumerable.Range(5, 5).Select(Function(i) i & ".png"), names.Where(Function(n) n.EndsWith(".png")).OrderBy(Function(n) n))
        ' Five different files show that each slice was saved from its own frame rather than one
        ' frame five times.
        Assert.Equal(5, names.Where(Function(n) n.EndsWith(".Bmp")).Select(Function(n) Convert.ToBase64String(File.ReadAllBytes(Path.Combine(out, n)))).Distinct().Count())
        Assert.Equal(Enumerable.Range(10, 5).Select(Function(i) i & ".tif"), names.Where(Function(n) n.EndsWith(".tif")).OrderBy(Function(n) n))
        ' A series loaded later (one slice) is exported with its own count, and a delete that keeps
        ' failing (a folder bears the name) is reported; so is a save that keeps failing (no folder).
        Dim one = Path.Combine(Dir, "one.png")
        Using b As New Drawing.Bitmap(8, 8)
            b.Save(one)
        End Using
        c.DalmerixDicomConversion.DCMfilename = one
        ' The series now has one slice, so the running number reaches 15 and only that one file is
        ' expected.
        Directory.CreateDirectory(Path.Combine(out, "15.tiff"))
        Run(c, "SimpleButton4_Click")
        Assert.Equal({True, False}, {File.Exists(Path.Combine(out, "15.tif")), File.Exists(Path.Combine(out, "16.tif"))})
        Directory.Delete(out, True)
        ' With the output folder deleted, the export must not create it again.
        Run(c, "SimpleButton4_Click")
        Assert.False(Directory.Exists(out))
        c.Dispose() : t.Dispose()
    End Sub
End Class
