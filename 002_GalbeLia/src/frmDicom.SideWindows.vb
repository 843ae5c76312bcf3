' Ribbon and control handlers for the main DICOM form: they open side windows and copy the
' viewer's state into them. Most read from or write to axDicomViewer, which is the shared state
' that links the file list, slice navigator, zoom box and converter window to the image on screen.
' Opening a file also loads preferences into AppGlobals.State and shows them on the ribbon
' toggles. Most handlers catch exceptions, add the exception text to frmerror.err and show that
' window, so errors from several clicks pile up in one place.
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    '''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private IsListening As Boolean

    Private Sub SavePicToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        sv.Title = ""
        sv.ShowDialog()

        ' The result of ShowDialog is not checked, so an empty FileName is the only sign that the
        ' user cancelled.
        If sv.FileName <> "" Then
            axDicomViewer.DCMsaveToFile = sv.FileName
            ' Clearing the name matters because a cancelled dialog leaves FileName unchanged;
            ' without this, a later cancel would save to the previous path again.
            sv.FileName = ""

            ' The info window opens with empty text after each save.
            DInfo.infotext.Text = ""
            DInfo.Show()
        End If

    End Sub


    Private Sub DicomPlayToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        ' Any exception here is shown in the error window, and every step after the one that
        ' failed is skipped, so the converter can open with only some settings copied.
        Try
            Converter.txtSourceFile.Text = axDicomViewer.DCMfilename

            Converter.DCM.DCMslice = axDicomViewer.DCMslice

            Converter.DCM.DCMfilename = axDicomViewer.DCMfilename

            Converter.DCM.DCMcolorScheme = axDicomViewer.DCMcolorScheme

            Converter.DCM.DCMzoomPct = axDicomViewer.DCMzoomPct
            Converter.ZoomTrackBar.Value = axDicomViewer.DCMzoomPct

            Converter.DCM.DCMtool = axDicomViewer.DCMtool

            ' The converter is shown before the mosaic values are copied, so if that copying fails
            ' the window is already open.
            Converter.Show()

            Converter.MosaicRowsText.Text = CStr(axDicomViewer.DCMmosaicRows)
            Converter.MosaicColsText.Text = CStr(axDicomViewer.DCMmosaicCols)

            Converter.DCM.DCMmosaicCols = axDicomViewer.DCMmosaicCols
            Converter.DCM.DCMmosaicRows = axDicomViewer.DCMmosaicRows

        Catch ex As Exception
            frmerror.err.Text &= ex.ToString
            frmerror.Show()

        End Try

    End Sub
    '''''''''''''''''''''''''''''''''''''''''''

    Private Sub ErrorLogFileToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem48.ItemClick
        Try
            frmLogViewer.Show()
        Catch ex As Exception
            frmerror.Show()
            frmerror.err.Text &= ex.ToString
        End Try
    End Sub


    Private Sub ResampleImageToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem50.ItemClick
        frmResample.Show()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub OpenWithPreferences_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If op1.ShowDialog() = DialogResult.OK Then

                axDicomViewer.DCMfilename = op1.FileName

                ' If no preferences file is available, LoadedPrefs keeps whatever it held before,
                ' and that is what becomes CurrentPrefs.
                If PrefsAvailable(My.Settings.PrefsFile) Then
                    AppGlobals.State.LoadedPrefs = LoadPrefs(My.Settings.PrefsFile)
                End If
                AppGlobals.State.CurrentPrefs = AppGlobals.State.LoadedPrefs

                ' Each ribbon toggle is set from the current preferences, so the toggles match the
                ' file just opened.
                BarEditItem30.EditValue = AppGlobals.State.CurrentPrefs.copyHeaders2Clipboard
                BarEditItem31.EditValue = AppGlobals.State.CurrentPrefs.ShowHeaderTags
                CopyTagsBar1.EditValue = AppGlobals.State.CurrentPrefs.SaveHeaders2Tags
                SavePaintImagesItem.EditValue = AppGlobals.State.CurrentPrefs.SavePaintImages
            End If

            ' This check sits outside the OK branch, so a cancelled dialog still refits the view
            ' whenever op1 kept a name from an earlier open.
            If op1.FileName <> "" Then
                axDicomViewer.DCMbestFitZoom = True
                ' Best fit sets the zoom, and the result is read back so the ribbon zoom box shows
                ' the same value as the viewer.
                barzoom.EditValue = axDicomViewer.DCMzoomPct
            End If

        Catch ex As Exception
            frmerror.Show()
            frmerror.err.Text &= ex.ToString
        End Try

    End Sub


    Private Sub DicomSendImageToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem49.ItemClick
        Try
            ' This item opens the same log viewer as the error-log item.
            frmLogViewer.Show()
        Catch ex As Exception
            frmerror.Show()
            frmerror.err.Text &= ex.ToString
        End Try
    End Sub


    Private Sub CreateDicomPlayToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Try
            ' Same copying as the play item, so a failure here also leaves the converter with only
            ' part of the settings.
            Converter.txtSourceFile.Text = axDicomViewer.DCMfilename

            Converter.DCM.DCMslice = axDicomViewer.DCMslice

            Converter.DCM.DCMfilename = axDicomViewer.DCMfilename

            Converter.DCM.DCMcolorScheme = axDicomViewer.DCMcolorScheme

            Converter.DCM.DCMzoomPct = axDicomViewer.DCMzoomPct
            Converter.ZoomTrackBar.Value = axDicomViewer.DCMzoomPct

            Converter.DCM.DCMtool = axDicomViewer.DCMtool

            Converter.Show()

            Converter.MosaicRowsText.Text = CStr(axDicomViewer.DCMmosaicRows)
            Converter.MosaicColsText.Text = CStr(axDicomViewer.DCMmosaicCols)

            Converter.DCM.DCMmosaicCols = axDicomViewer.DCMmosaicCols
            Converter.DCM.DCMmosaicRows = axDicomViewer.DCMmosaicRows

        Catch ex As Exception
            frmerror.err.Text &= ex.ToString
            frmerror.Show()

        End Try

    End Sub


    Private Sub ListenBar7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem53.ItemClick

        ' The listening flag is copied into sd before Show, so the value is in place when the
        ' window opens.
        If IsListening Then
            FrmIncomingSCP.sd = True

        Else

            FrmIncomingSCP.sd = False

        End If

        FrmIncomingSCP.Show()

    End Sub


    Private Sub navslice_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navslice.ValueChanged
        ' The navigator value becomes the viewer slice directly, with no range check in this
        ' handler.
        axDicomViewer.DCMslice = navslice.Value
    End Sub

    Private Sub FitWindowToExportFileToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem51.ItemClick
        ' Opens the same resample window as the resample item.
        frmResample.Show()

    End Sub


    ''' <summary>
    ''' End stops the process at once, so other forms' closing events do not run.
    ''' </summary>
    Private Sub Quit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        End
    End Sub


    Private Sub VideoFPS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem52.ItemClick
        Try
            ' If CBool cannot convert the setting, it throws, and the error goes to the error
            ' window.
            Dim useVideoPlayer As Boolean = CBool(My.Settings.UseVideoPlayer)

            If useVideoPlayer Then
                frmVideo.Show()
            Else
                ' The setup form opens modally, whereas the player window opens without blocking
                ' this form.
                frmVideoSetup.ShowDialog()
            End If

        Catch ex As Exception
            frmerror.err.Text &= ex.ToString
            frmerror.Show()
        End Try

    End Sub


    Private Sub StandardImageList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Filelist.SelectedIndexChanged
        Try
            ' When nothing is selected, SelectedItem is Nothing and ToString throws; the empty
            ' Catch ignores this along with any failure to load.
            axDicomViewer.DCMfilename = Filelist.SelectedItem.ToString()

            axDicomViewer.DCMbestFitZoom = True
            barzoom.EditValue = axDicomViewer.DCMzoomPct

            ' The global colour scheme is applied to each file chosen from the list, after the
            ' best-fit zoom.
            axDicomViewer.DCMcolorScheme = AppGlobals.State.ColorScheme
        Catch ex As Exception

        End Try

    End Sub


    Private Sub HidePanelTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HidePanelTimer.Tick
        ' The timer is not stopped here, so each later tick just sets the panel hidden again.
        pnlInfo.Visible = False
    End Sub


End Class
