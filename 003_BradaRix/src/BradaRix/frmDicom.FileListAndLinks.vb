' Fills a list with image files found under the startup file's folder, opens the double-clicked
' file in the viewer control, and wires ribbon buttons to zoom, links, a license dialog and a
' program launch. PopulateFileList runs when the form is first shown, and its list count also sets
' the maximum of the progress bar prg1. OpenSelectedFile then loads a file and carries the header
' text from the viewer, through the system clipboard, into ViewerState. From there the header text
' feeds the window title.
Imports System.IO
Imports DevExpress.XtraBars
Imports Licensing
Imports Localization
Imports SegmentParsing

Namespace BradaRix
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub OpenSelectedFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filelist.DoubleClick
        ' When StringTable.IsSuppressed(128) returns True, double-clicks leave the viewer and the
        ' title unchanged.
        If StringTable.IsSuppressed(128) Then Exit Sub

        Try
            Me.DicomViewerControl.DCMfilename = CStr(Me.Filelist.SelectedItem)

            Dim bCopyHeader2Clipboard As Boolean = True
            ' Clearing the clipboard and ClipboardText first keeps any earlier clipboard text from
            ' being read back as this file's header.
            My.Computer.Clipboard.Clear()
            ViewerState.ClipboardText = ""
            ' The clipboard is read right after this property read, so it must stay between the
            ' Clear above and the ContainsText check below.
            bCopyHeader2Clipboard = Me.DicomViewerControl.DCMcopyHeader2Clipboard

            ' If the clipboard holds no text, ClipboardText stays empty and the title shows none of
            ' the previous file's details.
            If My.Computer.Clipboard.ContainsText Then ViewerState.ClipboardText = My.Computer.Clipboard.GetText

            ViewerState.HeaderText = ViewerState.ClipboardText

            ' Best fit is switched on before DCMzoomPct is read, so the zoom box shows the
            ' percentage the fitted image ends up at.
            Me.DicomViewerControl.DCMbestFitZoom = True
            Me.ZoomBarEdit.EditValue = Me.DicomViewerControl.DCMzoomPct

            Me.Text = StringTable.GetString(38020) & Me.Filelist.Items.Count & StringTable.GetString(38072) & StringTable.GetString(38080) & StringTable.GetString(38110) & Me.prg1.Value & StringTable.GetString(38118) & StringTable.GetString(38126) & SegmentExtractor.ExtractEighthSegment(ViewerState.HeaderText)

        Catch x As Exception
            ' The message is appended to the text already in frmerror.err, so messages from
            ' repeated failures pile up in that dialog.
            frmerror.err.Text = frmerror.err.Text & x.Message
            frmerror.ShowDialog()
        End Try

    End Sub


    Private Sub ApplyZoomEdit(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Try

            ' Here best fit is turned off before the typed percentage is written, which is the
            ' reverse of the order used when a file is opened.
            If Me.DicomViewerControl.DCMbestFitZoom = True Then
                Me.DicomViewerControl.DCMbestFitZoom = False
            End If
            Me.DicomViewerControl.DCMzoomPct = Me.ZoomBarEdit.EditValue

        Catch ex As Exception

        End Try


    End Sub


    Private Sub OpenAppFolder(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem42.ItemClick
        Try

            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & StringTable.GetString(38160))

        Catch ex As Exception
            ' The message box names the application directory that Process.Start was given.
            MsgBox(StringTable.GetString(38186) & My.Application.Info.DirectoryPath & StringTable.GetString(38220))
        End Try


    End Sub

    Private Sub PopulateFileList(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Returning here leaves Filelist empty and prg1.Maximum unchanged.
        If StringTable.IsSuppressed(132) Then Exit Sub


        Try
            Dim ImageFileFolder As String
            ImageFileFolder = Path.GetDirectoryName(StartupFilePath)


            Me.Filelist.Items.Clear()
            ' Each of the six searches adds its own folder suffix and file pattern and covers all
            ' subfolders, and results are appended in this order.
            Me.Filelist.Items.AddRange(Directory.GetFiles(ImageFileFolder & StringTable.GetString(38246), StringTable.GetString(38252), SearchOption.AllDirectories))
            Me.Filelist.Items.AddRange(Directory.GetFiles(ImageFileFolder & StringTable.GetString(38266), StringTable.GetString(38272), SearchOption.AllDirectories))
            Me.Filelist.Items.AddRange(Directory.GetFiles(ImageFileFolder & StringTable.GetString(38286), StringTable.GetString(38292), SearchOption.AllDirectories))
            Me.Filelist.Items.AddRange(Directory.GetFiles(ImageFileFolder & StringTable.GetString(38306), StringTable.GetString(38312), SearchOption.AllDirectories))
            Me.Filelist.Items.AddRange(Directory.GetFiles(ImageFileFolder & StringTable.GetString(38326), StringTable.GetString(38332), SearchOption.AllDirectories))
            Me.Filelist.Items.AddRange(Directory.GetFiles(ImageFileFolder & StringTable.GetString(38346), StringTable.GetString(38352), SearchOption.AllDirectories))

            ' If, say, the third search throws, the last four searches never run, and the handler
            ' below sets Maximum to the files from the first two only.
            Me.prg1.Maximum = Me.Filelist.Items.Count

        Catch ex As Exception
            Me.prg1.Maximum = Me.Filelist.Items.Count

        End Try

    End Sub

    Private Sub DoNothing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click

    End Sub

    Private Sub OpenHelpLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem43.ItemClick
        Process.Start(StringTable.GetString(38360))

    End Sub

    Private Sub OpenWebsite(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem44.ItemClick
        Process.Start(StringTable.GetString(38458))
    End Sub

    Private Sub ShowLicense(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem45.ItemClick
        frmlicense.ShowDialog()
    End Sub

    Private Sub LaunchAndExit(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        ' Close runs only if Process.Start returns without throwing.
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & StringTable.GetString(38554))
        Me.Close()
    End Sub
End Class
End Namespace
