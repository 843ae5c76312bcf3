Imports System.Math 
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Dim OldFileName As String
    Dim NewFileName As String


    Private Sub ButadvsliceZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ShowAdvSlice()
    End Sub

    Private Sub ButadvsliceZoom2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        NosHijosMezeno(frmAdvSlice)
    End Sub

    ''' <summary>
    ''' Advances playback by one slice per tick and wraps back to slice 1 after the last one.
    ''' </summary>
    Private Sub GotoSliceTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Tcurrent As TrackBar
        Dim ocx As AxezDICOMax.AxezDICOMX


        ' Resets the mosaic to a single 1x1 tile on every tick, so each step shows one slice.
        Frm3.DCMmosaicRows = 1
        Frm3.DCMmosaicFirstSlice = 1
        Frm3.DCMmosaicLastSlice = 9999
        Frm3.DCMmosaicCols = 1
        ' With fewer than two track positions, the control's own slice counter is stepped instead
        ' of the track bar.
        If CurrentTrack().Maximum < 2 Then
            ' Reaching or passing the slice count restarts at 1; with 20 slices, slice 20 goes to
            ' 1.
            If Frm3.DCMslice >= Frm3.DCMimageSlices Then
                Frm3.DCMslice = 1
            ElseIf Frm3.DCMslice <= Frm3.DCMimageSlices Then
                ocx = Frm3
                ocx.DCMslice = ocx.DCMslice + 1
            End If
        Else
            ' The track bar wraps to 1, not to its Minimum, once it is at Maximum.
            If CurrentTrack().Value = CurrentTrack().Maximum Then
                CurrentTrack().Value = 1
            Else
                Tcurrent = CurrentTrack()
                Tcurrent.Value = Tcurrent.Value + 1
            End If
        End If
    End Sub

    Private Sub LoadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The control's file name is reassigned only when the requested name differs from the
            ' last one loaded.
            If NewFileName <> OldFileName Then

                OldFileName = NewFileName
                Frm3.DCMfilename = OldFileName

                If My.Application.CommandLineArgs.Count > 0 Then

                    NewFileName = My.Application.CommandLineArgs.Item(0)
                    Frm3.DCMfilename = OldFileName
                    NewFileName = My.Application.CommandLineArgs.Item(1)
                    Frm3.DCMfilename = OldFileName
                End If
            End If

            Try
                barStatus.Caption = CStr(Laboratories.pactext)
            Catch ex As Exception

            End Try
            If Not tbtn_Fullscreen.Down Then
                Me.bar_maximize.Caption = Fullscreen.Bars(1).Text
            Else
                Me.bar_maximize.Caption = Fullscreen.Bars(2).Text
            End If

            If Frm3.DCMshowHeader Then
                btn_viewheader.Caption = Fullscreen.Bars(4).Text
            Else
                btn_viewheader.Caption = Fullscreen.Bars(5).Text
            End If

            If Not Frm3.DCMbestFitZoom Then
                ButSqueeze.Caption = Fullscreen.Bars(6).Text
            Else
                ButSqueeze.Caption = Fullscreen.Bars(7).Text
            End If

            ' The toolbar is switched off on every tick, so it stays hidden even if something
            ' turns it back on.
            Frm3.DCMtoolbar = False

            If Frm3.DCMshowHeader Then
                bcmgbuttonPanel.Enabled = True
            Else
                bcmgbuttonPanel.Enabled = False
            End If

            ' A failure setting the slider is ignored so the captions below still refresh.
            Try
                pbSlice.Maximum = Frm3.DCMimageSlices
                pbSlice.Value = Frm3.DCMslice
            Catch Ex As Exception
            End Try

            Try
                barslider.Caption = CStr(Fullscreen.Bars(8).Text + CStr(Frm3.DCMimageSlices))
                cur_slice.Caption = CStr(Fullscreen.Bars(7).Text + CStr(Frm3.DCMslice))
                Image_name.Caption = CStr(Fullscreen.Bars(9).Text + Frm3.DCMfilename)
            Catch xd As Exception
            End Try


            Call RefreshModules()

        Catch ex As Exception
            ' Each failing tick appends its message, so the error text builds up until cleared.
            frmerror.TextBox1.Text = frmerror.TextBox1.Text & ex.Message
            frmerror.Show()
        End Try
    End Sub

    Private Sub ButOverlay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' The overlay follows the button's checked state.
            If ButOverlay.Checked Then
                Frm3.DCMoverlayOn = True
            Else
                ButOverlay.Checked = False
                Frm3.DCMoverlayOn = False
            End If
        Catch ex As Exception
        End Try


    End Sub


End Class
