' Ribbon click and edit handlers on the DICOM form that drive the axDicomViewer control: they set
' the mosaic grid, apply a fixed zoom, step through slices, toggle the header overlay, copy to the
' clipboard, switch the measurement display and save the current image. State lives in the
' viewer's DCM properties and in ribbon edit items (Rows, Cols, barzoom, BarEditItem1,
' BarEditItem2), which each handler reads when clicked. Slice navigation sets the viewer slice
' first and only then moves the navslice trackbar, so the two are kept in step by these handlers
' rather than by a shared value. The zoom and navigation handlers sit in Try blocks with an empty
' Catch, so any exception ends the handler without a message.
Imports System.Data.SqlClient
Imports System.IO
Imports IMAPI2
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes


Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Each fixed mosaic handler writes rows, first slice, last slice and columns in the same
    ''' order, differing only in the single number used for both rows and columns.
    ''' </summary>
    Private Sub iMosSet3x3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        axDicomViewer.DCMmosaicRows = 3
        axDicomViewer.DCMmosaicFirstSlice = 1
        axDicomViewer.DCMmosaicLastSlice = 9999
        axDicomViewer.DCMmosaicCols = 3
    End Sub

    Private Sub iMosSet4x4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        axDicomViewer.DCMmosaicRows = 4
        axDicomViewer.DCMmosaicFirstSlice = 1
        axDicomViewer.DCMmosaicLastSlice = 9999
        axDicomViewer.DCMmosaicCols = 4
    End Sub

    Private Sub iMosSet5x5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        axDicomViewer.DCMmosaicRows = 5
        axDicomViewer.DCMmosaicFirstSlice = 1
        axDicomViewer.DCMmosaicLastSlice = 9999
        axDicomViewer.DCMmosaicCols = 5
    End Sub

    Private Sub iMosSet6x6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        axDicomViewer.DCMmosaicRows = 6
        axDicomViewer.DCMmosaicFirstSlice = 1
        axDicomViewer.DCMmosaicLastSlice = 9999
        axDicomViewer.DCMmosaicCols = 6
    End Sub

    Private Sub iMosSet7x7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        axDicomViewer.DCMmosaicRows = 7
        axDicomViewer.DCMmosaicFirstSlice = 1
        axDicomViewer.DCMmosaicLastSlice = 9999
        axDicomViewer.DCMmosaicCols = 7
    End Sub

    Private Sub iMosSet8x8_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        axDicomViewer.DCMmosaicRows = 8
        axDicomViewer.DCMmosaicFirstSlice = 1
        axDicomViewer.DCMmosaicLastSlice = 9999
        axDicomViewer.DCMmosaicCols = 8
    End Sub

    Private Sub iMosSetCustom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        ' Both fields are tested. If either is not numeric, for example Rows 4 and Cols "x", the
        ' info dialog opens and the mosaic keeps its current grid.
        If Not IsNumeric(Rows.EditValue) Or Not IsNumeric(Cols.EditValue) Then
            DInfo.infotext.Text = ""
            DInfo.Show()
        Else
            ' EditValue is assigned straight to the viewer properties, so the numeric text passes
            ' through implicit conversion.
            axDicomViewer.DCMmosaicRows = Rows.EditValue
            axDicomViewer.DCMmosaicFirstSlice = 1
            axDicomViewer.DCMmosaicLastSlice = 9999
            axDicomViewer.DCMmosaicCols = Cols.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Turns best-fit off when it is on, then applies the barzoom value as the zoom percentage. If
    ''' that value cannot be converted, the exception is swallowed and the zoom is left unset.
    ''' </summary>
    Private Sub iBestFit_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarButtonItem11.ItemClick
        Try
            If axDicomViewer.DCMbestFitZoom Then
                axDicomViewer.DCMbestFitZoom = False
            End If
            axDicomViewer.DCMzoomPct = barzoom.EditValue
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as the handler above; both are wired to BarButtonItem11.ItemClick, so both run on
    ''' one click.
    ''' </summary>
    Private Sub iBestFit_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            If axDicomViewer.DCMbestFitZoom Then
                axDicomViewer.DCMbestFitZoom = False
            End If
            axDicomViewer.DCMzoomPct = barzoom.EditValue
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Puts the viewer on slice 1, then moves the trackbar to 1 unless it is already at or below 1.
    ''' </summary>
    Private Sub ViewerFirst_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        Try
            axDicomViewer.DCMslice = 1
            If navslice.Value <= 1 Then
                Exit Sub
            End If
            navslice.Value = 1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ViewerPrev_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem24.ItemClick

        Dim treepos As TrackBar
        Try
            ' The viewer slice steps back on every click. The trackbar follows only while it is
            ' above 1: a value of 3 becomes 2, while a value of 1 stays 1.
            axDicomViewer.DCMslice = axDicomViewer.DCMslice - 1
            If navslice.Value <= 1 Then
                Exit Sub
            Else
                ' treepos refers to the same TrackBar as navslice, so this moves the ribbon
                ' slider itself.
                treepos = navslice
                treepos.Value = treepos.Value - 1
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ViewerNext_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        Dim treepos As TrackBar
        Try

            ' The image slice steps before the slider check, so it moves even when the slider
            ' stays put at its end.
            axDicomViewer.DCMslice = axDicomViewer.DCMslice + 1
            ' At the trackbar Maximum the slider is left where it is. Below it, for example at 5
            ' of 10, it moves to 6.
            If navslice.Value >= navslice.Maximum Then
                Exit Sub
            Else
                treepos = navslice
                treepos.Value = treepos.Value + 1
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ViewerLast_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem26.ItemClick
        Try

            ' Jumps to the viewer's slice count DCMimageSlices, then puts the trackbar at its
            ' Maximum if it is not already there.
            axDicomViewer.DCMslice = axDicomViewer.DCMimageSlices
            If navslice.Value >= navslice.Maximum Then
                Exit Sub
            End If
            navslice.Value = navslice.Maximum

        Catch ex As Exception
        End Try
    End Sub

    Private Sub tbShowInfo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles HeaderONorOff.ItemClick
        ' Flips DCMshowHeader and sets the button caption to match the new state.
        If axDicomViewer.DCMshowHeader Then
            axDicomViewer.DCMshowHeader = False
            HeaderONorOff.Caption = "Display Image Info"
        Else
            axDicomViewer.DCMshowHeader = True
            HeaderONorOff.Caption = ""
        End If
    End Sub

    Private Sub Viewer_Clipboard_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        Dim bCopied As Boolean
        ' While the header is shown its text is copied, otherwise the image is copied. The success
        ' flag returned by the viewer is kept in bCopied.
        If axDicomViewer.DCMshowHeader Then
            bCopied = axDicomViewer.DCMcopyHeader2Clipboard
        Else
            bCopied = axDicomViewer.DCMcopyImage2Clipboard
        End If
    End Sub

    Private Sub barMeasure_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem35.ItemClick
        ' Toggles the measurement display, using HasCalculations to decide whether to switch it on
        ' or off.
        If HasCalculations(axDicomViewer) = False Then
            SetCalculation(axDicomViewer, True)
        Else
            SetCalculation(axDicomViewer, False)
        End If
    End Sub

    Private Sub barDCMshowMeasure_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BarEditItem2.EditValueChanged
        ' Calculations are switched off, the location from BarEditItem2 is applied, and then they
        ' are switched back on, so the display comes back with the new location in force.
        SetCalculation(axDicomViewer, False)
        SetCalculationLocation(axDicomViewer, BarEditItem2.EditValue)
        SetCalculation(axDicomViewer, True)
    End Sub

    ''' <summary>
    ''' Repeats the off, set location, on sequence when the item itself is clicked.
    ''' </summary>
    Private Sub barDCMshowMeasure_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarEditItem2.ItemClick
        SetCalculation(axDicomViewer, False)
        SetCalculationLocation(axDicomViewer, BarEditItem2.EditValue)
        SetCalculation(axDicomViewer, True)
    End Sub

    Private Sub bSaveSingleImage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ' Sets a prompt caption and lets CreateSaveLocations fill BarEditItem1. When the hlpChkTxt
        ' check returns 0 the handler exits and nothing is saved.
        BarEditItem1.Caption = "Select path for image save."
        CreateSaveLocations(BarEditItem1)
        If hlpChkTxt(BarEditItem1.EditValue, "", False) = 0 Then
            Exit Sub
        End If
        ' Assigning the path to DCMsaveToFile hands it to the viewer for saving. The edit value is
        ' then cleared, so the next save needs a path again, and a confirmation dialog is shown.
        axDicomViewer.DCMsaveToFile = BarEditItem1.EditValue
        BarEditItem1.EditValue = ""
        DInfo.infotext.Text = "Image Saved"
        DInfo.Show()
    End Sub

    Private Sub bbiSingleImageSavePath_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        ' Only refreshes the save location in BarEditItem1; no image is written.
        CreateSaveLocations(BarEditItem1)
    End Sub

    ''' <summary>
    ''' Runs the same prompt, check, save and confirm flow as bSaveSingleImage_ItemClick, here for
    ''' BarButtonItem4.
    ''' </summary>
    Private Sub brSingleImageSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick

        BarEditItem1.Caption = "Select path for image save."
        CreateSaveLocations(BarEditItem1)
        If hlpChkTxt(BarEditItem1.EditValue, "", False) = 0 Then
            Exit Sub
        End If
        axDicomViewer.DCMsaveToFile = BarEditItem1.EditValue
        BarEditItem1.EditValue = ""
        DInfo.infotext.Text = "Image Saved"
        DInfo.Show()

    End Sub
End Class
