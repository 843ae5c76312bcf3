Imports System.Data.SqlClient
Imports System.IO
Imports IMAPI2
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes


Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub iMosSet3x3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Each preset restarts the mosaic at slice 1 with last slice 9999, so an earlier slice
        ' range never carries over.
        DCMform.DCMmosaicRows = 3
        DCMform.DCMmosaicFirstSlice = 1
        DCMform.DCMmosaicLastSlice = 9999
        DCMform.DCMmosaicCols = 3
    End Sub

    Private Sub iMosSet4x4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DCMform.DCMmosaicRows = 4
        DCMform.DCMmosaicFirstSlice = 1
        DCMform.DCMmosaicLastSlice = 9999
        DCMform.DCMmosaicCols = 4
    End Sub

    Private Sub iMosSet5x5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DCMform.DCMmosaicRows = 5
        DCMform.DCMmosaicFirstSlice = 1
        DCMform.DCMmosaicLastSlice = 9999
        DCMform.DCMmosaicCols = 5
    End Sub

    Private Sub iMosSet6x6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DCMform.DCMmosaicRows = 6
        DCMform.DCMmosaicFirstSlice = 1
        DCMform.DCMmosaicLastSlice = 9999
        DCMform.DCMmosaicCols = 6
    End Sub

    Private Sub iMosSet7x7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DCMform.DCMmosaicRows = 7
        DCMform.DCMmosaicFirstSlice = 1
        DCMform.DCMmosaicLastSlice = 9999
        DCMform.DCMmosaicCols = 7
    End Sub

    Private Sub iMosSet8x8_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DCMform.DCMmosaicRows = 8
        DCMform.DCMmosaicFirstSlice = 1
        DCMform.DCMmosaicLastSlice = 9999
        DCMform.DCMmosaicCols = 8
    End Sub

    Private Sub iMosSetCustom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' With either box empty, a blank notice is shown and the current layout is kept. Or
        ' evaluates both sides.
        If barMosaicRows.EditValue = "" Or barMosaicCols.EditValue = "" Then
            DInfo.lblMessage.Text = ""
            DInfo.Show()
        Else
            ' EditValue is converted implicitly to the property's type.
            DCMform.DCMmosaicRows = barMosaicRows.EditValue
            DCMform.DCMmosaicFirstSlice = 1
            DCMform.DCMmosaicLastSlice = 9999
            DCMform.DCMmosaicCols = barMosaicCols.EditValue
        End If
    End Sub

    Private Sub iBestFit_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Best fit is cleared first so the typed zoom percentage is the one that takes effect.
            If DCMform.DCMbestFitZoom Then
                DCMform.DCMbestFitZoom = False
            End If
            ' Any conversion error is swallowed, leaving the zoom unchanged.
            DCMform.DCMzoomPct = barDCMzoom.EditValue
        Catch ex As Exception
        End Try

    End Sub

    Private Sub iBestFit_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If DCMform.DCMbestFitZoom Then
                DCMform.DCMbestFitZoom = False
            End If
            DCMform.DCMzoomPct = barDCMzoom.EditValue
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ViewerFirst_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' The image jumps to slice 1 even when the slider check below exits early.
            DCMform.DCMslice = 1
            If 1 = 1 Then
                If trkSlice.Value <= 1 Then
                    Exit Sub
                End If
            End If
            trkSlice.Value = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ViewerPrev_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Dim treepos As TrackBar
        Try
            ' The image slice steps before the slider check, so it moves even when the slider
            ' stays put at 1 or below.
            DCMform.DCMslice = DCMform.DCMslice - 1
            If 1 = 1 Then
                If trkSlice.Value <= 1 Then
                    Exit Sub
                Else
                    ' treepos refers to the same TrackBar as trkSlice, so this moves the ribbon
                    ' slider itself.
                    treepos = trkSlice
                    ' Going below Minimum throws, and the Catch swallows it, leaving the slider
                    ' where it was.
                    treepos.Value = treepos.Value - 1
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ViewerNext_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim treepos As TrackBar
        Try

            ' The image slice steps before the slider check, so it moves even when the slider
            ' stays put at 1 or below.
            DCMform.DCMslice = DCMform.DCMslice + 1
            If 1 = 1 Then
                If trkSlice.Value <= 1 Then
                    Exit Sub
                Else
                    treepos = trkSlice
                    ' Going past Maximum throws, and the Catch swallows it, leaving the slider
                    ' where it was.
                    treepos.Value = treepos.Value + 1
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ViewerLast_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try

            ' The image jumps to the last slice even when the slider check below exits early.
            DCMform.DCMslice = DCMform.DCMimageSlices
            If 1 = 1 Then
                If trkSlice.Value <= 1 Then
                    Exit Sub
                End If
            End If
            trkSlice.Value = trkSlice.Maximum

        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbShowInfo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If DCMform.DCMshowHeader Then
            DCMform.DCMshowHeader = False
            tbShowInfo.Caption = "Display Image Info"
        Else
            DCMform.DCMshowHeader = True
            tbShowInfo.Caption = ""
        End If
    End Sub

    Private Sub Viewer_Clipboard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim bCopied As Boolean
        If 1 = 1 Then
            ' Copies the header when it is displayed, otherwise the image.
            If DCMform.DCMshowHeader Then
                bCopied = DCMform.DCMcopyHeader2Clipboard
            Else
                bCopied = DCMform.DCMcopyImage2Clipboard
            End If
        End If
    End Sub

    Private Sub barMeasure_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If HasCalculations(SelectedViewControl) = False Then
            SetCalculation(SelectedViewControl, True)
        Else
            SetCalculation(SelectedViewControl, False)
        End If
    End Sub

    Private Sub barDCMshowMeasure_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The location changes while calculations are off. They are then always switched on, even
        ' if they were off before.
        SetCalculation(SelectedViewControl, False)
        SetCalculationLocation(SelectedViewControl, barDCMshowMeasure.EditValue)
        SetCalculation(SelectedViewControl, True)
    End Sub

    Private Sub barDCMshowMeasure_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The location changes while calculations are off. They are then always switched on, even
        ' if they were off before.
        SetCalculation(SelectedViewControl, False)
        SetCalculationLocation(SelectedViewControl, barDCMshowMeasure.EditValue)
        SetCalculation(SelectedViewControl, True)
    End Sub

    Private Sub bSaveSingleImage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        bbiSingleImagePath.Caption = "Select path for image save."
        CreateSaveLocations(bbiSingleImagePath)
        ' A result of 0 stops here, before anything is written.
        If hlpChkTxt(bbiSingleImagePath.EditValue, "", False) = 0 Then
            Exit Sub
        End If
        ' The chosen path is cleared afterwards, so each save needs a fresh choice.
        DCMform.DCMsaveToFile = bbiSingleImagePath.EditValue
        bbiSingleImagePath.EditValue = ""
        DInfo.lblMessage.Text = "Image Saved"
        DInfo.Show()
    End Sub

    Private Sub bbiSingleImageSavePath_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        CreateSaveLocations(bbiSingleImagePath)
    End Sub

    Private Sub brSingleImageSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        bbiSingleImagePath.Caption = "Select path for image save."
        CreateSaveLocations(bbiSingleImagePath)
        ' A result of 0 stops here, before anything is written.
        If hlpChkTxt(bbiSingleImagePath.EditValue, "", False) = 0 Then
            Exit Sub
        End If
        ' The chosen path is cleared afterwards, so each save needs a fresh choice.
        DCMform.DCMsaveToFile = bbiSingleImagePath.EditValue
        bbiSingleImagePath.EditValue = ""
        DInfo.lblMessage.Text = "Image Saved"
        DInfo.Show()

    End Sub
End Class
