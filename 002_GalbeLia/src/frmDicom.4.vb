Imports System.Drawing.Drawing2D

Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private lastColorCommand As String
    Private startupFile As String

    Private Sub BtnLoad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If ofdLoad.ShowDialog = Windows.Forms.DialogResult.OK Then
                AxDicomViewer.DCMfilename = ofdLoad.FileName
                ' Best fit is switched on before the zoom is read, so the bar shows the zoom
                ' percentage the fit produced.
                AxDicomViewer.DCMbestFitZoom = True
                barZoomPercent.EditValue = AxDicomViewer.DCMzoomPct
                Dim copied As Boolean = True
                copied = AxDicomViewer.DCMcopyHeader2Clipboard
                ' If the current screen is not the primary one, PrimaryScreenArea keeps its
                ' earlier value, and ScreenArea copies that value below.
                If My.Computer.Screen.Primary Then
                    AppGlobals.State.PrimaryScreenArea = My.Computer.Screen.Bounds
                End If
                AppGlobals.State.ScreenArea = AppGlobals.State.PrimaryScreenArea
                lblScreenLeft.Text = CStr(AppGlobals.State.ScreenArea.Left)
                lblScreenTop.Text = CStr(AppGlobals.State.ScreenArea.Top)
                lblScreenWidth.Text = CStr(AppGlobals.State.ScreenArea.Width)
                lblScreenHeight.Text = CStr(AppGlobals.State.ScreenArea.Height)
            End If
        Catch ex As Exception
            frmerror.Show()
            frmerror.txtError.Text &= ex.ToString
        End Try

    End Sub

    Private Sub BtnZoomBestFit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' This toggles best fit. Turning it off leaves the zoom bar at its last value, and only
        ' turning it on refreshes it.
        If AxDicomViewer.DCMbestFitZoom Then
            AxDicomViewer.DCMbestFitZoom = False
        Else
            AxDicomViewer.DCMbestFitZoom = True
            barZoomPercent.EditValue = AxDicomViewer.DCMzoomPct
        End If
    End Sub

    Private Sub frmDicom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This Fill runs outside the Try, so an exception here leaves the handler without reaching
        ' the error form.
        StudyTableAdapter.Fill(DicomDataSet.Study)
        Try
            Dim gearBitmap As Bitmap = My.Resources.gearheart
            Me.Icon = Icon.FromHandle(gearBitmap.GetHicon())
            ' Any failure while opening the command-line file is swallowed here, so the remaining
            ' setup below still runs.
            Try
                If My.Application.CommandLineArgs.Count > 0 Then
                    startupFile = My.Application.CommandLineArgs(0)
                    AxDicomViewer.DCMfilename = startupFile
                    AxDicomViewer.DCMbestFitZoom = True
                    barZoomPercent.EditValue = AxDicomViewer.DCMzoomPct
                    Dim copied As Boolean = True
                    copied = AxDicomViewer.DCMcopyHeader2Clipboard
                    If My.Computer.Screen.Primary Then
                        AppGlobals.State.PrimaryScreenArea = My.Computer.Screen.Bounds
                    End If
                    AppGlobals.State.ScreenArea = AppGlobals.State.PrimaryScreenArea
                    lblScreenLeft.Text = CStr(AppGlobals.State.ScreenArea.Left)
                    lblScreenTop.Text = CStr(AppGlobals.State.ScreenArea.Top)
                    lblScreenWidth.Text = CStr(AppGlobals.State.ScreenArea.Width)
                    lblScreenHeight.Text = CStr(AppGlobals.State.ScreenArea.Height)
                End If
            Catch ex As Exception
            End Try

            BarStaticTitle.Caption = AppGlobals.State.Title

            BarHeaderItem1.Caption = CStr(AppGlobals.State.Header)

            ' Best fit is applied again after any startup file, and the zoom bar is refreshed
            ' afterwards to match it.
            AxDicomViewer.DCMbestFitZoom = True

            AxDicomViewer.DCMtoolbar = False

            barZoomPercent.EditValue = AxDicomViewer.DCMzoomPct

            AxDicomViewer.DCMtool = 4

            AxDicomViewer.DCMoverlayOn = False

            ' The app-wide scheme starts out as whatever scheme the viewer already holds.
            AppGlobals.State.ColorScheme = AxDicomViewer.DCMcolorScheme

            ofdLoad.FileName = ""

            ts1.Close()

            ctrlWaitOrDone.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "")
        Catch ex As Exception
            frmerror.txtError.Text &= ex.ToString
            frmerror.Show()
        End Try
    End Sub

    Private Sub BtnColorReset_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMcolorScheme = 1
        AxDicomViewer.DCMoverlayColor = 0
        ' Only the reset handler records lastColorCommand. The red and inverse handlers leave it
        ' unchanged, so the info form shows the reset button's text, or nothing before the first
        ' reset.
        lastColorCommand = sender.ToString()
        ' The scheme is read back from the viewer instead of reusing the value written above, so
        ' the shared state holds what the viewer reports.
        AppGlobals.State.ColorScheme = AxDicomViewer.DCMcolorScheme
    End Sub

    Private Sub BtnColorRed_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMcolorScheme = 2
        AxDicomViewer.DCMoverlayColor = 0
        AppGlobals.State.ColorScheme = AxDicomViewer.DCMcolorScheme
    End Sub

    Private Sub BtnColorInverse_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMcolorScheme = -2
        AxDicomViewer.DCMoverlayColor = 1
        AppGlobals.State.ColorScheme = AxDicomViewer.DCMcolorScheme
    End Sub

    Private Sub BtnToolZL_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMtool = 4

    End Sub

    Private Sub BtnToolWL_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMtool = 3

    End Sub

    Private Sub BtnToolZoomIn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMtool = 1

    End Sub

    Private Sub BtnToolZoomOut_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMtool = 2

    End Sub

    Private Sub BtnToolPan_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMtool = 5

    End Sub

    Private Sub BtnInfo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        info.lblFileName.Text = AxDicomViewer.DCMfilename
        If AxDicomViewer.DCMimageSlices > 2 Then
            info.lblMultiSlice.Text = ""
        Else
            info.lblMultiSlice.Text = ""
        End If
        If AxDicomViewer.DCMbestFitZoom Then
            info.lblBestFit.Text = ""
        Else
            info.lblBestFit.Text = ""
        End If
        info.lblSlices.Text = CStr(AxDicomViewer.DCMimageSlices)
        info.lblSlice.Text = CStr(AxDicomViewer.DCMslice)
        ' This value comes from lastColorCommand, which only the reset handler sets.
        info.lblColor.Text = lastColorCommand
        info.lblMosaicRows.Text = CStr(AxDicomViewer.DCMmosaicRows)
        info.lblMosaicCols.Text = CStr(AxDicomViewer.DCMmosaicCols)
        info.Show()
    End Sub

    Private Sub BtnHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Process.Start(My.Application.Info.DirectoryPath & "")
        Catch ex As Exception
            frmerror.txtError.Text = ""
            frmerror.Show()
        End Try
    End Sub

    Private Sub BtnCopy_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim copied As Boolean
        ' The header is copied while it is shown, and the image otherwise. The result of the copy
        ' is not used.
        If AxDicomViewer.DCMshowHeader Then
            copied = AxDicomViewer.DCMcopyHeader2Clipboard
        Else
            copied = AxDicomViewer.DCMcopyImage2Clipboard
        End If
    End Sub

    Private Sub BtnMosaic1x1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Each layout handler sets rows, then the slice range, then columns, and all of them use
        ' the same slice range.
        AxDicomViewer.DCMmosaicRows = 1
        AxDicomViewer.DCMmosaicFirstSlice = 1
        AxDicomViewer.DCMmosaicLastSlice = 9999
        AxDicomViewer.DCMmosaicCols = 1
    End Sub

    Private Sub BtnMosaic1x2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMmosaicRows = 1
        AxDicomViewer.DCMmosaicFirstSlice = 1
        AxDicomViewer.DCMmosaicLastSlice = 9999
        AxDicomViewer.DCMmosaicCols = 2
    End Sub

    Private Sub BtnMosaic2x2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        AxDicomViewer.DCMmosaicRows = 2
        AxDicomViewer.DCMmosaicFirstSlice = 1
        AxDicomViewer.DCMmosaicLastSlice = 9999
        AxDicomViewer.DCMmosaicCols = 2
    End Sub

End Class
