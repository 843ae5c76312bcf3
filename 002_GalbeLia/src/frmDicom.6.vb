Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    '''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private IsListening As Boolean

    Private Sub SavePicToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        SaveFileDialog1.Title = ""
        SaveFileDialog1.ShowDialog()

        If SaveFileDialog1.FileName <> "" Then
            AxezDICOM1.DCMsaveToFile = SaveFileDialog1.FileName
            ' Clearing the name makes the check above fail on the next save if that dialog is
            ' cancelled.
            SaveFileDialog1.FileName = ""

            DInfo.InfoTextBox.Text = ""
            DInfo.Show()
        End If

    End Sub


    Private Sub DicomPlayToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Any exception here is dropped by the empty Catch, and every step after the one that
        ' failed is skipped, so the converter can open with only some settings copied.
        Try
            Converter.txtSourceFile.Text = AxezDICOM1.DCMfilename

            Converter.DCM.DCMslice = AxezDICOM1.DCMslice

            Converter.DCM.DCMfilename = AxezDICOM1.DCMfilename

            Converter.DCM.DCMcolorScheme = AxezDICOM1.DCMcolorScheme

            Converter.DCM.DCMzoomPct = AxezDICOM1.DCMzoomPct
            Converter.ZoomTrackBar.Value = AxezDICOM1.DCMzoomPct

            Converter.DCM.DCMtool = AxezDICOM1.DCMtool

            Converter.Show()

            ' These copies run only after Show returned, so the mosaic rows and columns reach the
            ' converter only if all the earlier steps succeeded.
            Converter.MosaicRowsText.Text = CStr(AxezDICOM1.DCMmosaicRows)
            Converter.MosaicColsText.Text = CStr(AxezDICOM1.DCMmosaicCols)

            Converter.DCM.DCMmosaicCols = AxezDICOM1.DCMmosaicCols
            Converter.DCM.DCMmosaicRows = AxezDICOM1.DCMmosaicRows

        Catch ex As Exception

        End Try

    End Sub
    '''''''''''''''''''''''''''''''''''''''''''

    Private Sub ErrorLogFileToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            frmLogViewer.Show()
        Catch ex As Exception
            frmerror.Show()
            frmerror.TextBox2.Text &= ex.ToString
        End Try
    End Sub


    Private Sub ResampleImageToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        frmResample.Show()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub AutoArrangeAllWindowsToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                AxezDICOM1.DCMfilename = OpenFileDialog1.FileName

                If PrefsAvailable(My.Settings.PrefsFile) Then
                    gDatabase.LoadedPrefs = LoadPrefs(My.Settings.PrefsFile)
                End If
                ' This runs whether or not the prefs file was read, so without the file
                ' CurrentPrefs keeps whatever LoadedPrefs already held.
                gDatabase.CurrentPrefs = gDatabase.LoadedPrefs

                PRSmartPrintToolStripMenuItem2.EditValue = gDatabase.CurrentPrefs.copyHeaders2Clipboard
                VwTagsTableBar3.EditValue = gDatabase.CurrentPrefs.ShowHeaderTags
                CopyTagsBar1.EditValue = gDatabase.CurrentPrefs.SaveHeaders2Tags
                DicomSendImageToolStripMenuItem1.EditValue = gDatabase.CurrentPrefs.SavePaintImages
            End If

            ' This runs whether or not the dialog returned OK, and an empty file name skips the
            ' refit.
            If OpenFileDialog1.FileName <> "" Then
                AxezDICOM1.DCMbestFitZoom = True
                ' The zoom is read after best fit so the box shows the percentage the fit chose.
                Zoom_Percent.EditValue = AxezDICOM1.DCMzoomPct
            End If

        Catch ex As Exception
            frmerror.Show()
            frmerror.TextBox2.Text &= ex.ToString
        End Try

    End Sub


    Private Sub DicomSendImageToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            frmLogViewer.Show()
        Catch ex As Exception
            frmerror.Show()
            frmerror.TextBox2.Text &= ex.ToString
        End Try
    End Sub


    Private Sub CreateDicomPlayToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Converter.txtSourceFile.Text = AxezDICOM1.DCMfilename

            Converter.DCM.DCMslice = AxezDICOM1.DCMslice

            Converter.DCM.DCMfilename = AxezDICOM1.DCMfilename

            Converter.DCM.DCMcolorScheme = AxezDICOM1.DCMcolorScheme

            Converter.DCM.DCMzoomPct = AxezDICOM1.DCMzoomPct
            Converter.ZoomTrackBar.Value = AxezDICOM1.DCMzoomPct

            Converter.DCM.DCMtool = AxezDICOM1.DCMtool

            Converter.Show()

            Converter.MosaicRowsText.Text = CStr(AxezDICOM1.DCMmosaicRows)
            Converter.MosaicColsText.Text = CStr(AxezDICOM1.DCMmosaicCols)

            Converter.DCM.DCMmosaicCols = AxezDICOM1.DCMmosaicCols
            Converter.DCM.DCMmosaicRows = AxezDICOM1.DCMmosaicRows

        Catch ex As Exception

        End Try

    End Sub


    Private Sub ListenBar7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        If IsListening Then
            ' FrmIncomingSCP.sd takes the value of IsListening before the form is shown.
            FrmIncomingSCP.sd = True

        Else

            FrmIncomingSCP.sd = False

        End If

        FrmIncomingSCP.Show()

    End Sub


    Private Sub Size_Box_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxezDICOM1.DCMslice = Size_Box.Value
    End Sub

    Private Sub FitWindowToExportFileToolStripMenuItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        frmResample.Show()

    End Sub


    Private Sub ToggleWaveViewRendering_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        End
    End Sub


    Private Sub VideoFPS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' A setting that is not a Boolean string makes CBool throw, and the error form then
            ' opens in place of either video window.
            Dim useVideoPlayer As Boolean = CBool(My.Settings.UseVideoPlayer)

            If useVideoPlayer Then
                frmVideo.Show()
            Else
                frmVideoSetup.ShowDialog()
            End If

        Catch ex As Exception
            frmerror.TextBox2.Text &= ex.ToString
            frmerror.Show()
        End Try

    End Sub


    Private Sub StandardImageList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' With no item selected, SelectedItem is Nothing and this throws, so the empty Catch
            ' leaves the current image, zoom and colours unchanged.
            AxezDICOM1.DCMfilename = StandardImageList.SelectedItem.ToString()

            AxezDICOM1.DCMbestFitZoom = True
            Zoom_Percent.EditValue = AxezDICOM1.DCMzoomPct

            ' The colour scheme is set after the file is loaded, so every pick from the list shows
            ' in the default scheme.
            AxezDICOM1.DCMcolorScheme = gDatabase.DefaultColorScheme
        Catch ex As Exception

        End Try

    End Sub


    Private Sub HidePanelTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InfoPanel.Visible = False
    End Sub


End Class
