' Wires the ribbon buttons of a form to an ActiveX DICOM viewer control. The buttons open files,
' switch best-fit zoom, set colour schemes, pick mouse tools, choose mosaic layouts, show an info
' dialog and copy to the clipboard. Opening from the dialog and opening from the command line run
' the same sequence: set the file name, turn on best fit, sync the zoom box with the control's
' zoom percent, copy the header to the clipboard, and record screen bounds in AppGlobals.State and
' four labels. Failures append exception text to the shared frmerror form.
Imports System.Drawing.Drawing2D

Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Assigned only by the reset colour handler, from its sender's text. The red and inverse
    ''' handlers leave it unchanged, so the info dialog shows the reset caption or Nothing.
    ''' </summary>
    Private lastColorCommand As String
    ''' <summary>
    ''' Holds the first command-line argument and is assigned only during Load.
    ''' </summary>
    Private startupFile As String

    ''' <summary>
    ''' Acts only when the open dialog returns OK. Any exception from loading or display lands in
    ''' frmerror instead of escaping the click.
    ''' </summary>
    Private Sub BtnLoad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If op1.ShowDialog = Windows.Forms.DialogResult.OK Then
                AxDicomViewer.DCMfilename = op1.FileName
                ' Best fit is set before DCMzoomPct is read, so the zoom box shows the fitted
                ' percentage and not the previous one.
                AxDicomViewer.DCMbestFitZoom = True
                barzoom.EditValue = AxDicomViewer.DCMzoomPct
                Dim copied As Boolean = True
                copied = AxDicomViewer.DCMcopyHeader2Clipboard
                ' PrimaryScreenArea is refreshed only when the screen reports itself primary.
                ' Otherwise ScreenArea takes whatever value was stored before.
                If My.Computer.Screen.Primary Then
                    AppGlobals.State.PrimaryScreenArea = My.Computer.Screen.Bounds
                End If
                AppGlobals.State.ScreenArea = AppGlobals.State.PrimaryScreenArea
                ' For a primary screen at the origin with 1920x1080 bounds, the four labels read
                ' 0, 0, 1920 and 1080.
                Label3.Text = CStr(AppGlobals.State.ScreenArea.Left)
                Label4.Text = CStr(AppGlobals.State.ScreenArea.Top)
                Label5.Text = CStr(AppGlobals.State.ScreenArea.Width)
                Label6.Text = CStr(AppGlobals.State.ScreenArea.Height)
            End If
        Catch ex As Exception
            ' The form is shown before the text is appended, which is the reverse of the order
            ' used in Load.
            frmerror.Show()
            frmerror.err.Text &= ex.ToString
        End Try

    End Sub

    ''' <summary>
    ''' Toggles best fit. The zoom box is resynced only when best fit is turned on, so turning it
    ''' off leaves the last fitted percentage displayed.
    ''' </summary>
    Private Sub BtnZoomBestFit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        If AxDicomViewer.DCMbestFitZoom Then
            AxDicomViewer.DCMbestFitZoom = False
        Else
            AxDicomViewer.DCMbestFitZoom = True
            barzoom.EditValue = AxDicomViewer.DCMzoomPct
        End If
    End Sub

    Private Sub frmDicom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs outside every Try, so a failure filling the Study table escapes Load instead of
        ' reaching frmerror.
        StudyTableAdapter.Fill(DataBaseDataSet.Study)
        Try
            Dim gearBitmap As Bitmap = My.Resources.gearheart
            ' The icon handle from GetHicon stays in use after the source bitmap is disposed.
            Me.Icon = Icon.FromHandle(gearBitmap.GetHicon())
            gearBitmap.Dispose()
            ' Any failure while opening the command-line file is shown here, and the remaining
            ' setup below still runs.
            Try
                ' Only the first argument is used; any further arguments are ignored.
                If My.Application.CommandLineArgs.Count > 0 Then
                    startupFile = My.Application.CommandLineArgs(0)
                    AxDicomViewer.DCMfilename = startupFile
                    AxDicomViewer.DCMbestFitZoom = True
                    barzoom.EditValue = AxDicomViewer.DCMzoomPct
                    Dim copied As Boolean = True
                    copied = AxDicomViewer.DCMcopyHeader2Clipboard
                    If My.Computer.Screen.Primary Then
                        AppGlobals.State.PrimaryScreenArea = My.Computer.Screen.Bounds
                    End If
                    AppGlobals.State.ScreenArea = AppGlobals.State.PrimaryScreenArea
                    Label3.Text = CStr(AppGlobals.State.ScreenArea.Left)
                    Label4.Text = CStr(AppGlobals.State.ScreenArea.Top)
                    Label5.Text = CStr(AppGlobals.State.ScreenArea.Width)
                    Label6.Text = CStr(AppGlobals.State.ScreenArea.Height)
                End If
            Catch ex As Exception
                frmerror.err.Text &= ex.ToString
                frmerror.Show()
            End Try

            BarStaticItem1.Caption = AppGlobals.State.Title

            BarStaticItem2.Caption = CStr(AppGlobals.State.Header)

            ' Best fit and the zoom sync run again here so they apply even when no startup
            ' argument was given.
            AxDicomViewer.DCMbestFitZoom = True

            AxDicomViewer.DCMtoolbar = False

            barzoom.EditValue = AxDicomViewer.DCMzoomPct

            ' Sets the initial tool to the same value the BarButtonItem30 handler assigns.
            AxDicomViewer.DCMtool = 4

            AxDicomViewer.DCMoverlayOn = False

            ' Seeds the shared colour scheme from the control's starting value. Each colour
            ' handler copies the new scheme back after changing it.
            AppGlobals.State.ColorScheme = AxDicomViewer.DCMcolorScheme

            ' Clearing the file name means the first open dialog starts without a preselected
            ' file.
            op1.FileName = ""

            DicomImageMenu.Close()

            BarStaticItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "")
        Catch ex As Exception
            frmerror.err.Text &= ex.ToString
            frmerror.Show()
        End Try
    End Sub

    Private Sub BtnColorReset_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem40.ItemClick
        ' Reset and red both pair their scheme with overlay colour 0.
        AxDicomViewer.DCMcolorScheme = 1
        AxDicomViewer.DCMoverlayColor = 0
        lastColorCommand = sender.ToString()
        AppGlobals.State.ColorScheme = AxDicomViewer.DCMcolorScheme
    End Sub

    Private Sub BtnColorRed_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem41.ItemClick
        AxDicomViewer.DCMcolorScheme = 2
        AxDicomViewer.DCMoverlayColor = 0
        AppGlobals.State.ColorScheme = AxDicomViewer.DCMcolorScheme
    End Sub

    Private Sub BtnColorInverse_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem42.ItemClick
        ' Inverse is the only handler that sets a negative scheme value, and it pairs it with
        ' overlay colour 1.
        AxDicomViewer.DCMcolorScheme = -2
        AxDicomViewer.DCMoverlayColor = 1
        AppGlobals.State.ColorScheme = AxDicomViewer.DCMcolorScheme
    End Sub

    Private Sub BtnToolZL_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        ' Each tool handler writes a single DCMtool value and keeps no state of its own.
        AxDicomViewer.DCMtool = 4

    End Sub

    Private Sub BtnToolWL_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        AxDicomViewer.DCMtool = 3

    End Sub

    Private Sub BtnToolZoomIn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem32.ItemClick
        AxDicomViewer.DCMtool = 1

    End Sub

    Private Sub BtnToolZoomOut_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        AxDicomViewer.DCMtool = 2

    End Sub

    Private Sub BtnToolPan_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem34.ItemClick
        AxDicomViewer.DCMtool = 5

    End Sub

    Private Sub BtnInfo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem45.ItemClick
        ' Copies the viewer's current state into ConfigForm fields before showing it, so the
        ' dialog is a snapshot that does not update itself afterwards.
        ConfigForm.Imagepath.Text = AxDicomViewer.DCMfilename
        If AxDicomViewer.DCMimageSlices > 2 Then
            ConfigForm.CineMode.Text = ""
        Else
            ConfigForm.CineMode.Text = ""
        End If
        If AxDicomViewer.DCMbestFitZoom Then
            ConfigForm.Bestfit.Text = ""
        Else
            ConfigForm.Bestfit.Text = ""
        End If
        ' The frame total and the current slice are converted to strings with CStr.
        ConfigForm.TotalFrames.Text = CStr(AxDicomViewer.DCMimageSlices)
        ConfigForm.currentFrame.Text = CStr(AxDicomViewer.DCMslice)
        ' Shows the text stored by the reset handler rather than the scheme number kept in
        ' AppGlobals.State.
        ConfigForm.colorscheme.Text = lastColorCommand
        ConfigForm.rows.Text = CStr(AxDicomViewer.DCMmosaicRows)
        ConfigForm.cols.Text = CStr(AxDicomViewer.DCMmosaicCols)
        ConfigForm.Show()
    End Sub

    Private Sub BtnHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Btnhelp.ItemClick
        Try
            Process.Start(My.Application.Info.DirectoryPath & "")
        Catch ex As Exception
            frmerror.err.Text = ""
            frmerror.Show()
        End Try
    End Sub

    Private Sub BtnCopy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CopyheaderToClipboard.ItemClick
        Dim copied As Boolean
        ' Copies the header while header display is on, and the image otherwise.
        If AxDicomViewer.DCMshowHeader Then
            copied = AxDicomViewer.DCMcopyHeader2Clipboard
        Else
            copied = AxDicomViewer.DCMcopyImage2Clipboard
        End If
    End Sub

    ''' <summary>
    ''' Every mosaic handler sets the same slice range, 1 to 9999, and assigns rows before columns.
    ''' Only the grid differs: 1x1 here, then 1x2 and 2x2 in the next two handlers.
    ''' </summary>
    Private Sub BtnMosaic1x1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        AxDicomViewer.DCMmosaicRows = 1
        AxDicomViewer.DCMmosaicFirstSlice = 1
        AxDicomViewer.DCMmosaicLastSlice = 9999
        AxDicomViewer.DCMmosaicCols = 1
    End Sub

    Private Sub BtnMosaic1x2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        AxDicomViewer.DCMmosaicRows = 1
        AxDicomViewer.DCMmosaicFirstSlice = 1
        AxDicomViewer.DCMmosaicLastSlice = 9999
        AxDicomViewer.DCMmosaicCols = 2
    End Sub

    Private Sub BtnMosaic2x2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        AxDicomViewer.DCMmosaicRows = 2
        AxDicomViewer.DCMmosaicFirstSlice = 1
        AxDicomViewer.DCMmosaicLastSlice = 9999
        AxDicomViewer.DCMmosaicCols = 2
    End Sub

End Class
