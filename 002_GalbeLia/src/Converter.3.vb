Partial Public Class Converter
    Inherits Form

    Private InfoText As String

    ''' <summary>
    ''' Moves back one slice. All three paging handlers build the info text the same way, so a
    ''' layout change has to be made in each.
    ''' </summary>
    Private Sub DCMimagecopy_PageUp(sender As Object, e As EventArgs)
        Dim oDCM As AxezDICOMax.AxezDICOMX
        oDCM = DCMimagecopy
        oDCM.DCMslice -= 1
        InfoText = CStr(DCMimagecopy.DCMslice) & "" & CStr(DCMimagecopy.DCMimageSlices)
        InfoText = InfoText & "" & CStr(DCMimagecopy.DCMwinWidth) & "" & CStr(DCMimagecopy.DCMwinCenter)
        ' Only a reading that passes IsValidValue replaces the stored one. An invalid reading
        ' leaves LastValidValue unchanged.
        If IsValidValue(ReadValue(GetValueSource())) Then
            globalvars.LastValidValue = ConvertValue(ReadValue(GetValueSource()))
        End If
        ' The label shows the last accepted value, which may have come from an earlier slice.
        globalvars.DisplayValue = globalvars.LastValidValue
        InfoText &= "" & GetValuePart1(globalvars.DisplayValue)
        InfoText &= "" & GetValuePart2(globalvars.DisplayValue)
        InfoText &= "" & GetValuePart3(globalvars.DisplayValue)
        DCMinfotext.Text = InfoText
    End Sub

    Private Sub DCMImagecopy_PageDown(sender As Object, e As EventArgs)
        Dim oDCM As AxezDICOMax.AxezDICOMX
        oDCM = DCMimagecopy
        oDCM.DCMslice += 1
        InfoText = CStr(DCMimagecopy.DCMslice) & "" & CStr(DCMimagecopy.DCMimageSlices)
        InfoText = InfoText & "" & CStr(DCMimagecopy.DCMwinWidth) & "" & CStr(DCMimagecopy.DCMwinCenter)
        If IsValidValue(ReadValue(GetValueSource())) Then
            globalvars.LastValidValue = ConvertValue(ReadValue(GetValueSource()))
        End If
        globalvars.DisplayValue = globalvars.LastValidValue
        InfoText &= "" & GetValuePart1(globalvars.DisplayValue)
        InfoText &= "" & GetValuePart2(globalvars.DisplayValue)
        InfoText &= "" & GetValuePart3(globalvars.DisplayValue)
        DCMinfotext.Text = InfoText
    End Sub

    Private Sub DCMimagecopy_PageEnd(sender As Object, e As EventArgs)
        ' Jumps to the last slice by setting the slice to the slice count.
        DCMimagecopy.DCMslice = DCMimagecopy.DCMimageSlices
        InfoText = CStr(DCMimagecopy.DCMslice) & "" & CStr(DCMimagecopy.DCMimageSlices)
        InfoText = InfoText & "" & CStr(DCMimagecopy.DCMwinWidth) & "" & CStr(DCMimagecopy.DCMwinCenter)
        If IsValidValue(ReadValue(GetValueSource())) Then
            globalvars.LastValidValue = ConvertValue(ReadValue(GetValueSource()))
        End If
        globalvars.DisplayValue = globalvars.LastValidValue
        InfoText &= "" & GetValuePart1(globalvars.DisplayValue)
        InfoText &= "" & GetValuePart2(globalvars.DisplayValue)
        InfoText &= "" & GetValuePart3(globalvars.DisplayValue)
        DCMinfotext.Text = InfoText
    End Sub

    Private Sub ZoomTrackBar_Scroll(sender As Object, e As EventArgs)
        DCMimagecopy.DCMzoomPct = ZoomTrackBar.Value
        ' Picking a percentage by hand ends best-fit mode. The autofit menu item turns it back
        ' on.
        DCMimagecopy.DCMbestFitZoom = False
    End Sub

    Private Sub AutofitZoomToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Best fit is switched on before the percentage is read, so the slider takes the zoom
        ' the fit produced.
        DCMimagecopy.DCMbestFitZoom = True
        ZoomTrackBar.Value = DCMimagecopy.DCMzoomPct
    End Sub

End Class
