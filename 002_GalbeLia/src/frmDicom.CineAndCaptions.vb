' Runs a DICOM viewer form's periodic work from two timers and a few ribbon buttons. The cine
' timer steps through slices, either on the viewer control or through the current track bar, and
' wraps back to slice 1. The load timer loads a newly requested file name. It then brings status
' text, toggle captions, the slice navigator and the labels in line with the viewer's state on
' every tick. OldFileName and NewFileName persist between ticks, so a file is loaded only when the
' requested name changes.
Imports System.Math 
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Name last handed to the viewer; each load tick compares it against NewFileName.
    ''' </summary>
    Dim OldFileName As String
    Dim NewFileName As String


    Private Sub ButadvsliceZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem46.ItemClick
        ShowAdvSlice()
    End Sub

    Private Sub ButadvsliceZoom2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem47.ItemClick
        ShowOwnedWindow(frmAdvSlice)
    End Sub

    Private Sub GotoSliceTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cinemode.Tick
        Dim Tcurrent As TrackBar
        Dim ocx As AxezDICOMax.AxezDICOMX


        ' Resets any mosaic layout to a single 1x1 tile so that each cine frame shows one slice.
        axDicomViewer.DCMmosaicRows = 1
        axDicomViewer.DCMmosaicFirstSlice = 1
        axDicomViewer.DCMmosaicLastSlice = 9999
        axDicomViewer.DCMmosaicCols = 1
        ' With no usable track bar (Maximum below 2), the viewer's own slice advances: with 5
        ' slices, slice 3 becomes 4 and slice 5 wraps to 1. Otherwise the track bar value advances
        ' and wraps to 1 at its Maximum.
        If CurrentTrack().Maximum < 2 Then
            If axDicomViewer.DCMslice >= axDicomViewer.DCMimageSlices Then
                axDicomViewer.DCMslice = 1
            ElseIf axDicomViewer.DCMslice <= axDicomViewer.DCMimageSlices Then
                ocx = axDicomViewer
                ocx.DCMslice = ocx.DCMslice + 1
            End If
        Else
            If CurrentTrack().Value = CurrentTrack().Maximum Then
                CurrentTrack().Value = 1
            Else
                Tcurrent = CurrentTrack()
                Tcurrent.Value = Tcurrent.Value + 1
            End If
        End If
    End Sub

    Private Sub LoadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If NewFileName <> OldFileName Then

                OldFileName = NewFileName
                axDicomViewer.DCMfilename = OldFileName

                ' Command-line arguments then overwrite NewFileName, and the second argument wins
                ' over the first. That name now differs from OldFileName, so it is loaded on a
                ' later tick.
                If My.Application.CommandLineArgs.Count > 0 Then

                    NewFileName = My.Application.CommandLineArgs.Item(0)
                    axDicomViewer.DCMfilename = OldFileName
                    If My.Application.CommandLineArgs.Count > 1 Then
                        NewFileName = My.Application.CommandLineArgs.Item(1)
                        axDicomViewer.DCMfilename = OldFileName
                    End If
                End If
            End If

            Try
                Status.Caption = CStr(StatusTexts.pactext)
            Catch ex As Exception

            End Try
            ' Each caption is taken from CaptionTexts.Bars by index, chosen by the current state
            ' of its toggle.
            If Not BarButtonItem29.Down Then
                Me.BarButtonItem29.Caption = CaptionTexts.Bars(1).Text
            Else
                Me.BarButtonItem29.Caption = CaptionTexts.Bars(2).Text
            End If

            If axDicomViewer.DCMshowHeader Then
                HeaderONorOff.Caption = CaptionTexts.Bars(4).Text
            Else
                HeaderONorOff.Caption = CaptionTexts.Bars(5).Text
            End If

            If Not axDicomViewer.DCMbestFitZoom Then
                BarButtonItem12.Caption = CaptionTexts.Bars(6).Text
            Else
                BarButtonItem12.Caption = CaptionTexts.Bars(7).Text
            End If

            ' Set again on every tick so the viewer's built-in toolbar stays hidden.
            axDicomViewer.DCMtoolbar = False

            If axDicomViewer.DCMshowHeader Then
                RibbonPageGroup8.Enabled = True
            Else
                RibbonPageGroup8.Enabled = False
            End If

            ' Errors from matching the navigator to the viewer's slice count and position are
            ' swallowed, so the remaining updates still run.
            Try
                navslice.Maximum = axDicomViewer.DCMimageSlices
                navslice.Value = axDicomViewer.DCMslice
            Catch Ex As Exception
            End Try

            Try
                TF.Caption = CStr(CaptionTexts.Bars(8).Text + CStr(axDicomViewer.DCMimageSlices))
                CF.Caption = CStr(CaptionTexts.Bars(7).Text + CStr(axDicomViewer.DCMslice))
                txtfileN.Caption = CStr(CaptionTexts.Bars(9).Text + axDicomViewer.DCMfilename)
            Catch xd As Exception
            End Try


            Call RefreshModules()

        Catch ex As Exception
            ' Messages are appended rather than replaced, so repeated failures build up in the
            ' error form.
            frmerror.err.Text = frmerror.err.Text & ex.Message
            frmerror.Show()
        End Try
    End Sub

    Private Sub ButOverlay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles overlay.ItemClick
        Try
            If overlay.Checked Then
                axDicomViewer.DCMoverlayOn = True
            Else
                overlay.Checked = False
                axDicomViewer.DCMoverlayOn = False
            End If
        Catch ex As Exception
        End Try


    End Sub


End Class
