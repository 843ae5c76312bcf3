' Drives a form that exports slices of a DICOM image. The user picks a source file, a destination
' folder and a format, and can also set a colour tool, an overlay scheme, a mosaic layout, a zoom
' level and the current slice. Every setting is written straight into shared members of
' DalmerixDicomConversion, and later reads depend on those writes, so the order of steps matters.
' Each slice move or file open rebuilds a header summary by reading the header text back through
' the system clipboard. A timer keeps the input checks and the Pdf/Ps/Eps target name current, and
' fileNumber numbers each exported file.
Imports System.IO
Imports Licensing
Imports SegmentParsing
Imports DicomExport
Namespace BradaRix
Public Class Converter
    Dim oldValue As Integer
    Private openFileDialog1 As OpenFileDialog
    Private folderBrowserDialog1 As FolderBrowserDialog
    Public path As String
    ''' <summary>
    ''' Text for Label16, rebuilt after each file open or slice move. With slice 3 of 10, width 400
    ''' and centre 40 it starts "3/10W:400,L:40", followed by PName, AID and DOB lines taken from
    ''' the clipboard header.
    ''' </summary>
    Dim headerSummary As String
    ''' <summary>
    ''' Collects validation messages for one export click. It is shown and then reset to empty only
    ''' when at least one message exists, so a passing click leaves it empty for the next click.
    ''' </summary>
    Dim errorText As String

    ''' <summary>
    ''' Prepares the viewer when the form opens: it resets the export label, fixes the colour tool
    ''' and best-fit zoom, syncs ComboBox3 and fills the header summary for whatever image
    ''' DalmerixDicomConversion already holds.
    ''' </summary>
    Private Sub Converter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label5.Text = ""
        oldValue = DalmerixDicomConversion.DCMimageSlices
        DalmerixDicomConversion.DCMtoolbar = False
        ' The tool is set to 4 just above, so of the five checks below only the HotMetal one
        ' matches on load. The mapping 1 Normal, 2 BoneView, 3 Gradient, 4 HotMetal, 5 InvertXRay
        ' is the reverse of ComboBox3_SelectedIndexChanged, and the two must change together.
        DalmerixDicomConversion.DCMtool = 4
        DalmerixDicomConversion.DCMbestFitZoom = True
        If DalmerixDicomConversion.DCMtool = 4 Then
            ComboBox3.Text = "HotMetal"
        End If
        If DalmerixDicomConversion.DCMtool = 3 Then
            ComboBox3.Text = "Gradient"
        End If
        If DalmerixDicomConversion.DCMtool = 1 Then
            ComboBox3.Text = "Normal"
        End If
        If DalmerixDicomConversion.DCMtool = 2 Then
            ComboBox3.Text = "BoneView"
        End If
        If DalmerixDicomConversion.DCMtool = 5 Then
            ComboBox3.Text = "InvertXRay"
        End If
        Try
            ' DCMslice and DCMimageSlices are read after the tool and zoom writes above, so the
            ' summary reflects the state just set.
            headerSummary = DalmerixDicomConversion.DCMslice & "/" & DalmerixDicomConversion.DCMimageSlices
            headerSummary &= "W:" & DalmerixDicomConversion.DCMwinWidth & "," & "L:" & DalmerixDicomConversion.DCMwinCenter
            Dim Value As Boolean = True
            ' The clipboard is cleared first so that text left by another program cannot pass the
            ' ContainsText check below and be parsed as a DICOM header.
            My.Computer.Clipboard.Clear()
            ViewerState.ClipboardText = ""
            ' The code reads the clipboard only after this read, so the header is expected to be
            ' on the clipboard by then. The Boolean kept in Value is never tested.
            Value = DalmerixDicomConversion.DCMcopyHeader2Clipboard
            ' When the clipboard holds no text, ViewerState.ClipboardText keeps its earlier value.
            ' That is the empty text set above, so no name, AID or DOB of a previous header is shown.
            If (My.Computer.Clipboard.ContainsText()) Then
                ViewerState.ClipboardText = My.Computer.Clipboard.GetText
            End If
            ' HeaderText is the single input of the three extractors below. Each one sees the same
            ' header snapshot, even if the clipboard changes later.
            ViewerState.HeaderText = ViewerState.ClipboardText
            headerSummary += vbCrLf & "PName:" & SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
            headerSummary += vbCrLf & "AID:" & SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
            headerSummary += vbCrLf & "DOB:" & SegmentExtractor.ExtractAlternateDoubleSegment(ViewerState.HeaderText)

            ' Label16 is shown or hidden by the overlay check box and is not otherwise tied to
            ' export.
            Label16.Text = headerSummary
        Catch searc As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Number used in every exported file name. It starts at 1 for each form instance, and each
    ''' single-slice export click raises it by at least one, so consecutive exports get consecutive
    ''' names.
    ''' </summary>
    Dim fileNumber As Integer = 1
    ''' <summary>
    ''' Runs repeatedly to recheck the three inputs, rebuild the Pdf/Ps/Eps target in Label5 and
    ''' enable the all-slices option. Because it recomputes Label5 from fileNumber, a raise of
    ''' fileNumber during export shows up in the next tick's name.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' An empty text sets the error icon and a filled one clears it. Each tick re-evaluates all
        ' three controls independently, so fixing one input removes only that icon.
        If TextBox1.Text = "" Then
            erp.SetError(TextBox1, "No destination folder specified")
        Else
            erp.SetError(TextBox1, "")
        End If
        If TextBox2.Text = "" Then
            erp.SetError(TextBox2, "Please select a DICOM image to convert")
        Else
            erp.SetError(TextBox2, "")
        End If
        If ComboBox1.Text = "" Then
            erp.SetError(ComboBox1, " Please select your conversion format")
        Else
            erp.SetError(ComboBox1, "")
        End If
        Dim ms As Integer
        Try
            ' The overlay is switched off on every tick, so a target name is always built with the
            ' overlay flag cleared.
            DalmerixDicomConversion.DCMoverlayOn = False
            ' The export target for Pdf, Ps and Eps. A folder C:\out\ and format Pdf give
            ' C:\out\1.Pdf, numbered by fileNumber as the other formats are.
            Label5.Text = TextBox2.Text & fileNumber & "." & ComboBox1.Text


        Catch searc As Exception

        End Try

        ' With one slice or none, exporting all slices makes no sense, so allsli is enabled only
        ' for a series of two or more.
        ms = DalmerixDicomConversion.DCMimageSlices
        If ms > 1 Then
            allsli.Enabled = True
        Else
            allsli.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads a new source image: the chosen file goes into TextBox1 and into DCMfilename. Then the
    ''' zoom slider and header summary are refreshed from the newly loaded state.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                TextBox1.Text = openFileDialog1.FileName
                ' Setting DCMfilename comes first because DCMzoomPct, the slice values and the
                ' header read next all depend on the image it selects.
                DalmerixDicomConversion.DCMfilename = openFileDialog1.FileName
                ' The slider takes the zoom the loaded image starts with, so a later scroll
                ' continues from that value.
                zoom.Value = DalmerixDicomConversion.DCMzoomPct
                ' Same header refresh as in Converter_Load, rerun for the new file. A Cancel in
                ' the dialog skips all of it and keeps the old summary.
                headerSummary = DalmerixDicomConversion.DCMslice & "/" & DalmerixDicomConversion.DCMimageSlices
                headerSummary &= "W:" & DalmerixDicomConversion.DCMwinWidth & "," & "L:" & DalmerixDicomConversion.DCMwinCenter
                Dim Value As Boolean = True
                My.Computer.Clipboard.Clear()
                ViewerState.ClipboardText = ""
                Value = DalmerixDicomConversion.DCMcopyHeader2Clipboard
                If (My.Computer.Clipboard.ContainsText()) Then
                    ViewerState.ClipboardText = My.Computer.Clipboard.GetText
                End If
                ViewerState.HeaderText = ViewerState.ClipboardText
                headerSummary += vbCrLf & "PName:" & SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
                headerSummary += vbCrLf & "AID:" & SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
                headerSummary += vbCrLf & "DOB:" & SegmentExtractor.ExtractAlternateDoubleSegment(ViewerState.HeaderText)

                Label16.Text = headerSummary
            End If
        Catch searc As Exception

        End Try
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        folderBrowserDialog1.ShowDialog()
        ' The dialog result is not checked. After Cancel, TextBox2 still receives SelectedPath
        ' plus the separator, e.g. "\" when nothing was ever chosen, which is not empty for the
        ' checks in Timer1_Tick and SimpleButton4_Click.
        TextBox2.Text = folderBrowserDialog1.SelectedPath & IO.Path.DirectorySeparatorChar

    End Sub
    ''' <summary>
    ''' Sets a 1 by 1 layout, one slice per image. Every layout button also resets the slice range
    ''' to run from 1 to 9999, so the whole series falls inside it unless it has more than 9999
    ''' slices.
    ''' </summary>
    Private Sub SimpleButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton9.Click
        DalmerixDicomConversion.DCMmosaicRows = 1
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 1
    End Sub
    ''' <summary>
    ''' One row and two columns, so two slices sit side by side in each image.
    ''' </summary>
    Private Sub SimpleButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton18.Click
        DalmerixDicomConversion.DCMmosaicRows = 1
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 2
    End Sub
    ''' <summary>
    ''' Two rows by two columns, four slices per image.
    ''' </summary>
    Private Sub SimpleButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton10.Click
        DalmerixDicomConversion.DCMmosaicRows = 2
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 2
    End Sub

    ''' <summary>
    ''' The buttons from here to SimpleButton17 set square grids growing by one per button, from 3
    ''' by 3 (nine tiles) up to 9 by 9 (81 tiles).
    ''' </summary>
    Private Sub SimpleButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton11.Click
        DalmerixDicomConversion.DCMmosaicRows = 3
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 3
    End Sub

    Private Sub SimpleButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton12.Click
        DalmerixDicomConversion.DCMmosaicRows = 4
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 4


    End Sub

    Private Sub SimpleButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton13.Click
        DalmerixDicomConversion.DCMmosaicRows = 5
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 5

    End Sub

    Private Sub SimpleButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton14.Click
        DalmerixDicomConversion.DCMmosaicRows = 6
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 6

    End Sub

    Private Sub SimpleButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton15.Click
        DalmerixDicomConversion.DCMmosaicRows = 7
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 7
    End Sub

    Private Sub SimpleButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton16.Click
        DalmerixDicomConversion.DCMmosaicRows = 8
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 8
    End Sub
    Private Sub SimpleButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton17.Click
        DalmerixDicomConversion.DCMmosaicRows = 9
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = 9

    End Sub

    ''' <summary>
    ''' The "00" mask limits each box to two digits, so rows and columns lie in 0 to 99. An empty
    ''' box leaves the layout as it was.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' The check needs both boxes filled. With rows "2" and columns "5" the layout becomes two
        ' rows of five tiles and the slice range resets as with the fixed buttons.
        If row.Text = "" Or cols.Text = "" Then Exit Sub
        ' CInt converts the masked digits; a leading zero such as "03" gives 3.
        DalmerixDicomConversion.DCMmosaicRows = CInt(row.Text)
        DalmerixDicomConversion.DCMmosaicFirstSlice = 1
        DalmerixDicomConversion.DCMmosaicLastSlice = 9999
        DalmerixDicomConversion.DCMmosaicCols = CInt(cols.Text)

    End Sub

    ''' <summary>
    ''' Maps the chosen colour name to a tool number. A text that matches none of the five names
    ''' leaves DCMtool unchanged.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Text = "HotMetal" Then
            DalmerixDicomConversion.DCMtool = 4
        End If
        If ComboBox3.Text = "Gradient" Then
            DalmerixDicomConversion.DCMtool = 3
        End If
        If ComboBox3.Text = "Normal" Then
            DalmerixDicomConversion.DCMtool = 1
        End If
        If ComboBox3.Text = "BoneView" Then
            DalmerixDicomConversion.DCMtool = 2
        End If
        If ComboBox3.Text = "InvertXRay" Then
            DalmerixDicomConversion.DCMtool = 5
        End If
    End Sub
    ''' <summary>
    ''' Each overlay choice sets a colour scheme and an overlay colour as a pair: Red 1 and 0,
    ''' LightBlue -1 and 1, Green 2 and 0, Purple -2 and 1. The negative schemes are the ones paired
    ''' with overlay colour 1. Any other text changes neither value.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Try
            If ComboBox2.Text = "Red Overlay" Then
                DalmerixDicomConversion.DCMcolorScheme = 1
                DalmerixDicomConversion.DCMoverlayColor = 0

            End If
            If ComboBox2.Text = "LightBlue Overlay" Then
                DalmerixDicomConversion.DCMcolorScheme = -1
                DalmerixDicomConversion.DCMoverlayColor = 1
            End If
            If ComboBox2.Text = "Green Overlay" Then
                DalmerixDicomConversion.DCMcolorScheme = 2
                DalmerixDicomConversion.DCMoverlayColor = 0
            End If
            If ComboBox2.Text = "Purple Overlay" Then
                DalmerixDicomConversion.DCMcolorScheme = -2
                DalmerixDicomConversion.DCMoverlayColor = 1
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the first slice, then rereads the header, because the patient fields are taken per
    ''' slice from the clipboard copy.
    ''' </summary>
    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        DalmerixDicomConversion.DCMslice = 1

        headerSummary = DalmerixDicomConversion.DCMslice & "/" & DalmerixDicomConversion.DCMimageSlices
        headerSummary &= "W:" & DalmerixDicomConversion.DCMwinWidth & "," & "L:" & DalmerixDicomConversion.DCMwinCenter
        Dim Value As Boolean = True
        My.Computer.Clipboard.Clear()
        ViewerState.ClipboardText = ""
        Value = DalmerixDicomConversion.DCMcopyHeader2Clipboard
        If (My.Computer.Clipboard.ContainsText()) Then
            ViewerState.ClipboardText = My.Computer.Clipboard.GetText
        End If
        ViewerState.HeaderText = ViewerState.ClipboardText
        headerSummary += vbCrLf & "PName:" & SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
        headerSummary += vbCrLf & "AID:" & SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
        headerSummary += vbCrLf & "DOB:" & SegmentExtractor.ExtractAlternateDoubleSegment(ViewerState.HeaderText)

        Label16.Text = headerSummary
    End Sub

    Private Sub SimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click
        ' Moves back one slice. No lower bound is applied before the summary reads DCMslice back,
        ' so the number shown is whatever the property returns after the decrement.
        DalmerixDicomConversion.DCMslice -= 1

        headerSummary = DalmerixDicomConversion.DCMslice & "/" & DalmerixDicomConversion.DCMimageSlices
        headerSummary &= "W:" & DalmerixDicomConversion.DCMwinWidth & "," & "L:" & DalmerixDicomConversion.DCMwinCenter
        Dim Value As Boolean = True
        My.Computer.Clipboard.Clear()
        ViewerState.ClipboardText = ""
        Value = DalmerixDicomConversion.DCMcopyHeader2Clipboard
        If (My.Computer.Clipboard.ContainsText()) Then
            ViewerState.ClipboardText = My.Computer.Clipboard.GetText
        End If
        ViewerState.HeaderText = ViewerState.ClipboardText
        headerSummary += vbCrLf & "PName:" & SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
        headerSummary += vbCrLf & "AID:" & SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
        headerSummary += vbCrLf & "DOB:" & SegmentExtractor.ExtractAlternateDoubleSegment(ViewerState.HeaderText)

        Label16.Text = headerSummary
    End Sub

    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click
        ' Moves forward one slice and refreshes the summary the same way as the previous-slice
        ' button.
        DalmerixDicomConversion.DCMslice += 1

        headerSummary = DalmerixDicomConversion.DCMslice & "/" & DalmerixDicomConversion.DCMimageSlices
        headerSummary &= "W:" & DalmerixDicomConversion.DCMwinWidth & "," & "L:" & DalmerixDicomConversion.DCMwinCenter
        Dim Value As Boolean = True
        My.Computer.Clipboard.Clear()
        ViewerState.ClipboardText = ""
        Value = DalmerixDicomConversion.DCMcopyHeader2Clipboard
        If (My.Computer.Clipboard.ContainsText()) Then
            ViewerState.ClipboardText = My.Computer.Clipboard.GetText
        End If
        ViewerState.HeaderText = ViewerState.ClipboardText
        headerSummary += vbCrLf & "PName:" & SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
        headerSummary += vbCrLf & "AID:" & SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
        headerSummary += vbCrLf & "DOB:" & SegmentExtractor.ExtractAlternateDoubleSegment(ViewerState.HeaderText)

        Label16.Text = headerSummary
    End Sub

    Private Sub SimpleButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click
        ' Jumps to the last slice by copying the slice count, so with 10 slices DCMslice becomes
        ' 10 and the summary starts "10/10".
        DalmerixDicomConversion.DCMslice = DalmerixDicomConversion.DCMimageSlices
        headerSummary = DalmerixDicomConversion.DCMslice & "/" & DalmerixDicomConversion.DCMimageSlices
        headerSummary &= "W:" & DalmerixDicomConversion.DCMwinWidth & "," & "L:" & DalmerixDicomConversion.DCMwinCenter
        Dim Value As Boolean = True
        My.Computer.Clipboard.Clear()
        ViewerState.ClipboardText = ""
        Value = DalmerixDicomConversion.DCMcopyHeader2Clipboard
        If (My.Computer.Clipboard.ContainsText()) Then
            ViewerState.ClipboardText = My.Computer.Clipboard.GetText
        End If
        ViewerState.HeaderText = ViewerState.ClipboardText
        headerSummary += vbCrLf & "PName:" & SegmentExtractor.ExtractPatientName(ViewerState.HeaderText)
        headerSummary += vbCrLf & "AID:" & SegmentExtractor.ExtractReplacedSegment(ViewerState.HeaderText)
        headerSummary += vbCrLf & "DOB:" & SegmentExtractor.ExtractAlternateDoubleSegment(ViewerState.HeaderText)

        Label16.Text = headerSummary
    End Sub
    ''' <summary>
    ''' A manual zoom turns best fit off, so the slider percentage is not overridden by an automatic
    ''' fit.
    ''' </summary>
    Private Sub zoom_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoom.Scroll
        DalmerixDicomConversion.DCMzoomPct = zoom.Value
        DalmerixDicomConversion.DCMbestFitZoom = False
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Best fit is switched on before the percentage is read back, so the slider shows the zoom
        ' the fit produced rather than the last manual value.
        DalmerixDicomConversion.DCMbestFitZoom = True
        zoom.Value = DalmerixDicomConversion.DCMzoomPct

    End Sub

    ''' <summary>
    ''' Exports either all slices through SliceExporter or only the current slice in the chosen
    ''' format. A single-slice export of a raster or metafile format also advances DCMslice and
    ''' fileNumber, so repeated clicks walk through the series.
    ''' </summary>
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click

        If TextBox1.Text = "" Then
            ' The messages are appended directly one after another, so two missing inputs produce
            ' both texts in one dialog.
            errorText += "Please choose a destination or folder for exported image"
        End If
        If TextBox2.Text = "" Then
            errorText += "Please select an image to export from"
        End If
        If ComboBox1.Text = "" Then
            errorText += "Please select a format to use when exporting the images"
        End If
        ' The log file is removed on every click, before validation, so it is cleared even when
        ' the export does not run.
        If File.Exists(My.Application.Info.DirectoryPath + "Logs.txt") = True Then
            File.Delete(My.Application.Info.DirectoryPath + "Logs.txt")
        End If
        If errorText = "" Then
            If allsli.Checked = True Then
                ' With all slices checked, the format branches below are skipped entirely and
                ' fileNumber and DCMslice are not changed here.
                SliceExporter.ExportSlices()

            Else
                ' Pdf, Ps and Eps take their target from Label5, which the timer built from the
                ' folder, fileNumber and format name.
                If ComboBox1.Text = ("Pdf") Then


                    ' The export relies on assigning a path to DCMsaveToFile; the next lines only
                    ' renumber and report.
                    DalmerixDicomConversion.DCMsaveToFile = Label5.Text
                    ' The next tick builds Label5 from the raised number, so a second Pdf export
                    ' gets a new name instead of the same one.
                    fileNumber += 1
                    DInfo.Label1.Text = "Saving selected slices to Pdf Files"
                    ' The DInfo dialog is modal, so this handler waits until it is closed.
                    DInfo.ShowDialog()
                Else
                    If ComboBox1.Text = ("Ps") Then
                        DalmerixDicomConversion.DCMsaveToFile = Label5.Text
                        fileNumber += 1
                        DInfo.Label1.Text = "Saving selected slices to Ps Files"
                        DInfo.ShowDialog()

                    Else
                        If ComboBox1.Text = ("Eps") Then


                            DalmerixDicomConversion.DCMsaveToFile = Label5.Text
                            fileNumber += 1
                            DInfo.Label1.Text = "Saving selected slices to Eps Files"
                            DInfo.ShowDialog()
                        Else
                            ' Bmp export writes a numbered .bmp and then converts it. On success
                            ' only the converted file is left.
                            If ComboBox1.Text = ("Bmp") Then

                                Try

                                    ' The assignment is retried with the next number each time it
                                    ' throws over a file of that name, else goes to the Catch below, and fileNumber
                                    ' then names the file that was written.
                                    While (True)
                                        Try
                                            ' Written as a numbered bmp, then converted by
                                            ' ConvertBMP. With TextBox2 C:\out\ and fileNumber 3,
                                            ' C:\out\3.bmp becomes C:\out\3.Emf.
                                            DalmerixDicomConversion.DCMsaveToFile = TextBox2.Text + CStr(fileNumber) + ".bmp"
                                            Exit While
                                        Catch ex As Exception
                                            If Not File.Exists(TextBox2.Text + CStr(fileNumber) + ".bmp") Then Throw
                                            fileNumber += 1
                                        End Try
                                    End While
                                    If ConvertBMP(TextBox2.Text + CStr(fileNumber) + ".bmp", Imaging.ImageFormat.Emf) Then
                                        ' A File.Delete that fails is passed on to the Catch below when it
                                        ' throws. It runs only when ConvertBMP returned True, so
                                        ' the source is deleted only after its copy was written.
                                        While (True)
                                            Try

                                                File.Delete(TextBox2.Text + CStr(fileNumber) + ".bmp")
                                                Exit While
                                            Catch ex As Exception
                                                Throw
                                            End Try
                                        End While
                                    End If
                                    ' Progress text is appended only when the converted file
                                    ' exists. A failed conversion therefore adds nothing to
                                    ' Pgrconvert1.
                                    If File.Exists(TextBox2.Text + CStr(fileNumber) + ".emf") Then
                                        Pgrconvert1.Text = Pgrconvert1.Text + "Converting Slice" + CStr(fileNumber)
                                    End If
                                Catch ex As Exception
                                    ' Messages accumulate in frmerror.err across failures.
                                    ' Pgrconvert1 is closed after the dialog returns.
                                    frmerror.err.Text = frmerror.err.Text + ex.Message
                                    frmerror.ShowDialog()
                                    Pgrconvert1.Close()
                                End Try
                                ' These two steps run after the Try whether or not it failed, so a
                                ' failed slice is still skipped and its number is used up.
                                fileNumber += 1
                                DalmerixDicomConversion.DCMslice += 1

                            Else
                                ' Emf export starts from a numbered .emf, with the same
                                ' number-bumping retry as the other formats.
                                If ComboBox1.Text = ("Emf") Then
                                    Try

                                        While (True)
                                            Try
                                                DalmerixDicomConversion.DCMsaveToFile = TextBox2.Text + CStr(fileNumber) + ".emf"
                                                Exit While
                                            Catch ex As Exception
                                                If Not File.Exists(TextBox2.Text + CStr(fileNumber) + ".emf") Then Throw
                                                fileNumber += 1
                                            End Try
                                        End While
                                        If ConvertBMP(TextBox2.Text + CStr(fileNumber) + ".gif", Imaging.ImageFormat.Gif) Then
                                            While (True)
                                                Try

                                                    File.Delete(TextBox2.Text + CStr(fileNumber) + ".gif")
                                                    Exit While
                                                Catch ex As Exception
                                                    Throw
                                                End Try
                                            End While
                                        End If
                                        If File.Exists(TextBox2.Text + CStr(fileNumber) + ".gif") Then
                                            Pgrconvert1.Text = Pgrconvert1.Text + "Converting Slice" + CStr(fileNumber)
                                        End If
                                    Catch ex As Exception
                                        frmerror.err.Text = frmerror.err.Text + ex.Message
                                        frmerror.ShowDialog()
                                        Pgrconvert1.Close()
                                    End Try
                                    fileNumber += 1
                                    DalmerixDicomConversion.DCMslice += 1

                                Else
                                    ' Png export writes the .png directly, then converts a .bmp of
                                    ' the same number if one exists. ConvertBMP returns False when
                                    ' that .bmp is missing, and then nothing is deleted.
                                    If ComboBox1.Text = ("Png") Then
                                        Try
                                            While (True)
                                                Try
                                                    DalmerixDicomConversion.DCMsaveToFile = TextBox2.Text + CStr(fileNumber) + ".png"
                                                    Exit While
                                                Catch ex As Exception
                                                    If Not File.Exists(TextBox2.Text + CStr(fileNumber) + ".png") Then Throw
                                                    fileNumber += 1
                                                End Try
                                            End While
                                            ' The source .bmp is deleted only after ConvertBMP
                                            ' returns True, so a failed conversion leaves the
                                            ' source in place.
                                            If ConvertBMP(TextBox2.Text + CStr(fileNumber) + ".bmp", Imaging.ImageFormat.Png) Then
                                                While (True)
                                                    Try

                                                        File.Delete(TextBox2.Text + CStr(fileNumber) + ".bmp")
                                                        Exit While
                                                    Catch ex As Exception
                                                        Throw
                                                    End Try
                                                End While
                                            End If
                                            If File.Exists(TextBox2.Text + CStr(fileNumber) + ".png") Then
                                                Pgrconvert1.Text = Pgrconvert1.Text + "Converting Slice" + CStr(fileNumber)
                                            End If
                                        Catch ex As Exception
                                            frmerror.err.Text = frmerror.err.Text + ex.Message
                                            frmerror.ShowDialog()
                                            Pgrconvert1.Close()
                                        End Try
                                        fileNumber += 1
                                        DalmerixDicomConversion.DCMslice += 1

                                    Else

                                        ' Tif writes with the four-letter ".tiff" extension, and
                                        ' the existence checks in this branch use the same
                                        ' spelling.
                                        If ComboBox1.Text = ("Tif") Then


                                            Try
                                                While (True)
                                                    Try
                                                        DalmerixDicomConversion.DCMsaveToFile = TextBox2.Text + CStr(fileNumber) + ".tiff"
                                                        Exit While
                                                    Catch ex As Exception
                                                        If Not File.Exists(TextBox2.Text + CStr(fileNumber) + ".tiff") Then Throw
                                                        fileNumber += 1
                                                    End Try
                                                End While
                                                If ConvertBMP(TextBox2.Text + CStr(fileNumber) + ".bmp", Imaging.ImageFormat.Tiff) Then
                                                    While (True)
                                                        Try

                                                            File.Delete(TextBox2.Text + CStr(fileNumber) + ".bmp")
                                                            Exit While
                                                        Catch ex As Exception
                                                            Throw
                                                        End Try
                                                    End While
                                                End If
                                                If File.Exists(TextBox2.Text + CStr(fileNumber) + ".tiff") Then
                                                    Pgrconvert1.Text = Pgrconvert1.Text + "Converting Slice" + CStr(fileNumber)
                                                End If
                                            Catch ex As Exception
                                                frmerror.err.Text = frmerror.err.Text + ex.Message
                                                frmerror.ShowDialog()
                                                Pgrconvert1.Close()
                                            End Try
                                            fileNumber += 1
                                            DalmerixDicomConversion.DCMslice += 1

                                        Else

                                            ' Wmf follows the Png pattern: a numbered .wmf is
                                            ' written, then a same-numbered .bmp, if present, is
                                            ' converted and removed.
                                            If ComboBox1.Text = ("Wmf") Then


                                                Try
                                                    While (True)
                                                        Try
                                                            DalmerixDicomConversion.DCMsaveToFile = TextBox2.Text + CStr(fileNumber) + ".wmf"
                                                            Exit While
                                                        Catch ex As Exception
                                                            If Not File.Exists(TextBox2.Text + CStr(fileNumber) + ".wmf") Then Throw
                                                            fileNumber += 1
                                                        End Try
                                                    End While
                                                    If ConvertBMP(TextBox2.Text + CStr(fileNumber) + ".bmp", Imaging.ImageFormat.Wmf) Then
                                                        While (True)
                                                            Try

                                                                File.Delete(TextBox2.Text + CStr(fileNumber) + ".bmp")
                                                                Exit While
                                                            Catch ex As Exception
                                                                Throw
                                                            End Try
                                                        End While
                                                    End If
                                                    If File.Exists(TextBox2.Text + CStr(fileNumber) + ".tiff") Then
                                                        Pgrconvert1.Text = Pgrconvert1.Text + "Converting Slice" + CStr(fileNumber)
                                                    End If
                                                Catch ex As Exception
                                                    frmerror.err.Text = frmerror.err.Text + ex.Message
                                                    frmerror.ShowDialog()
                                                    Pgrconvert1.Close()
                                                End Try
                                                fileNumber += 1
                                                DalmerixDicomConversion.DCMslice += 1

                                            Else

                                                ' Exif follows the same pattern with the ".exif"
                                                ' extension, as its last branch; a format text
                                                ' matching none of the branches exports nothing.
                                                If ComboBox1.Text = ("Exif") Then


                                                    Try
                                                        While (True)
                                                            Try
                                                                DalmerixDicomConversion.DCMsaveToFile = TextBox2.Text + CStr(fileNumber) + ".exif"
                                                                Exit While
                                                            Catch ex As Exception
                                                                If Not File.Exists(TextBox2.Text + CStr(fileNumber) + ".exif") Then Throw
                                                                fileNumber += 1
                                                            End Try
                                                        End While
                                                        If ConvertBMP(TextBox2.Text + CStr(fileNumber) + ".bmp", Imaging.ImageFormat.Exif) Then
                                                            While (True)
                                                                Try

                                                                    File.Delete(TextBox2.Text + CStr(fileNumber) + ".bmp")
                                                                    Exit While
                                                                Catch ex As Exception
                                                                    Throw
                                                                End Try
                                                            End While
                                                        End If
                                                        If File.Exists(TextBox2.Text + CStr(fileNumber) + ".exif") Then
                                                            Pgrconvert1.Text = Pgrconvert1.Text + "Converting Slice" + CStr(fileNumber)
                                                        End If
                                                    Catch ex As Exception
                                                        frmerror.err.Text = frmerror.err.Text + ex.Message
                                                        frmerror.ShowDialog()
                                                        Pgrconvert1.Close()
                                                    End Try
                                                    fileNumber += 1
                                                    DalmerixDicomConversion.DCMslice += 1

                                                End If
                                            End If
                                        End If
                                    End If
                                End If

                            End If
                        End If
                    End If
                End If
            End If

        Else
            ' Only validation messages reach this branch; export failures are reported inside the
            ' format branches instead.
            frmerror.err.Text = errorText
            frmerror.ShowDialog()
            ' Resetting after the dialog makes the next click start with no messages, which the
            ' errorText = "" test needs in order to pass.
            errorText = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the header summary; the summary text itself keeps being rebuilt either way.
    ''' </summary>
    Private Sub overlay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles overlay.CheckedChanged
        Try
            If overlay.Checked = True Then
                Label16.Visible = True

            Else
                Label16.Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Re-saves an image file in another format next to the source and reports success as a
    ''' Boolean. The new name is the source name without its extension plus the format name, so
    ''' C:\out\3.bmp with Png becomes C:\out\3.Png.
    ''' </summary>
    Function ConvertBMP(ByVal BMPFullPath As String, imgFormat As System.Drawing.Imaging.ImageFormat) As Boolean
        Try
            ' The Using block disposes the bitmap before returning, which releases its lock on the
            ' source, so callers can delete the source right after a True result.
            Using bmp As New Bitmap(BMPFullPath)
                Dim NewPath As String = IO.Path.GetDirectoryName(BMPFullPath)
                NewPath = IO.Path.Combine(NewPath, IO.Path.GetFileNameWithoutExtension(BMPFullPath))
                ' ImageFormat.ToString gives names such as Png, Tiff or Emf, so the new extension
                ' keeps that capitalisation.
                NewPath &= "." & imgFormat.ToString
                bmp.Save(NewPath, imgFormat)
            End Using

            Return True
        Catch ex As Exception
            ' Any failure, such as a missing source, an unreadable image or a failed save, gives
            ' False rather than an exception. Callers then skip deleting the source.
            Return False
        End Try
    End Function

End Class
End Namespace
