' Moves a DICOM control's current slice back one, forward one or to the last slice. Each paging
' handler then rebuilds InfoText from the slice, the slice count, the window width and center, and
' DisplayDate's day, month and year, and shows it in DCMinfotext. The zoom trackbar sets a fixed
' percent and clears best fit. The autofit menu sets best fit and copies the control's percent
' back to the trackbar.
Partial Public Class Converter
    Inherits Form

    Private InfoText As String

    Private Sub DCMimagecopy_PageUp(sender As Object, e As EventArgs) Handles btnPageUp.Click
        Dim oDCM As AxezDICOMax.AxezDICOMX
        oDCM = DCM
        oDCM.DCMslice -= 1
        ' The slice is read back after the change, so paging up from slice 3 of 20 begins the text
        ' with 2, then 20.
        InfoText = CStr(DCM.DCMslice) & "" & CStr(DCM.DCMimageSlices)
        InfoText = InfoText & "" & CStr(DCM.DCMwinWidth) & "" & CStr(DCM.DCMwinCenter)
        ' CurrentDate takes Now only when its text parses back as a date. Otherwise it keeps
        ' its earlier value.
        If IsDate(Now.ToString()) Then
            CurrentDate = CDate(Now.ToString())
        End If
        DisplayDate = CurrentDate
        ' Day and Month return integers, so 5 March appends 5 and 3 with no leading zeros.
        InfoText &= "" & Microsoft.VisualBasic.DateAndTime.Day(DisplayDate)
        InfoText &= "" & Month(DisplayDate)
        InfoText &= "" & Year(DisplayDate)
        DCMinfotext.Text = InfoText
    End Sub

    Private Sub DCMImagecopy_PageDown(sender As Object, e As EventArgs) Handles btnPageDown.Click
        Dim oDCM As AxezDICOMax.AxezDICOMX
        oDCM = DCM
        oDCM.DCMslice += 1
        InfoText = CStr(DCM.DCMslice) & "" & CStr(DCM.DCMimageSlices)
        InfoText = InfoText & "" & CStr(DCM.DCMwinWidth) & "" & CStr(DCM.DCMwinCenter)
        If IsDate(Now.ToString()) Then
            CurrentDate = CDate(Now.ToString())
        End If
        DisplayDate = CurrentDate
        InfoText &= "" & Microsoft.VisualBasic.DateAndTime.Day(DisplayDate)
        InfoText &= "" & Month(DisplayDate)
        InfoText &= "" & Year(DisplayDate)
        DCMinfotext.Text = InfoText
    End Sub

    Private Sub DCMimagecopy_PageEnd(sender As Object, e As EventArgs) Handles btnPageEnd.Click
        ' Setting the slice to the slice count selects the last slice, for example 40 of 40.
        DCM.DCMslice = DCM.DCMimageSlices
        InfoText = CStr(DCM.DCMslice) & "" & CStr(DCM.DCMimageSlices)
        InfoText = InfoText & "" & CStr(DCM.DCMwinWidth) & "" & CStr(DCM.DCMwinCenter)
        If IsDate(Now.ToString()) Then
            CurrentDate = CDate(Now.ToString())
        End If
        DisplayDate = CurrentDate
        InfoText &= "" & Microsoft.VisualBasic.DateAndTime.Day(DisplayDate)
        InfoText &= "" & Month(DisplayDate)
        InfoText &= "" & Year(DisplayDate)
        DCMinfotext.Text = InfoText
    End Sub

    Private Sub ZoomTrackBar_Scroll(sender As Object, e As EventArgs) Handles ZoomTrackBar.Scroll
        DCM.DCMzoomPct = ZoomTrackBar.Value
        DCM.DCMbestFitZoom = False
    End Sub

    Private Sub AutofitZoomToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutofitZoomToolStripMenuItem.Click
        DCM.DCMbestFitZoom = True
        ' This is read after best fit is enabled, so the trackbar shows the control's percent.
        ' WinForms throws if the value falls outside the trackbar's Minimum to Maximum range.
        ZoomTrackBar.Value = DCM.DCMzoomPct
    End Sub

End Class
