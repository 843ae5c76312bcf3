Namespace DicomViewerMenus
Module DicomMenuState
    ''' <summary>
    ''' Turns off each viewer control the form exposes through its Get accessors and shows the
    ''' no-image label. EnableDicomMenus reverses the same list item for item, so an item added here
    ''' must be added there too, or it stays stuck in one state. The form is reached through the
    ''' My.Forms default instance, which VB creates on first access if it does not exist yet.
    ''' </summary>
    Function DisableDicomMenus()
        With My.Forms.frmDicom
            .GetPanButton().Enabled = False
            .GetZoomButton().Enabled = False
            .GetMagnifyButton().Enabled = False
            .GetRotateButton().Enabled = False
            .GetMeasureButton().Enabled = False
            .GetAnnotateButton().Enabled = False
            .GetInvertButton().Enabled = False
            .GetFlipButton().Enabled = False
            .GetResetButton().Enabled = False
            .GetCineButton().Enabled = False
            .GetPrintButton().Enabled = False
            .GetExportButton().Enabled = False
            .GetHeaderButton().Enabled = False
            .GetStudyBar().Enabled = False
            .GetSeriesBar().Enabled = False
            .GetImageBar().Enabled = False
            .GetCinespeedEdit().Enabled = False
            .GetFitPageButton().Enabled = False
            .GetConnectButton().Enabled = False
            .GetSettingsButton().Enabled = False
            .GetCompareBar().Enabled = False
            .GetPlayerBar().Enabled = False
            .GetTextBar().Enabled = False
            .GetFlipButton().Enabled = False
            ' The label is switched by Visibility, not Enabled: Always makes it appear while the
            ' other items are disabled, and EnableDicomMenus sets it back to Never.
            .GetNoImageLabel().Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End With

        ' The function is declared without a return type, so it returns Object; the result is
        ' always Nothing and tells callers nothing about success.
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets each item from DisableDicomMenus back to Enabled = True and hides the no-image label.
    ''' Every listed item ends up enabled whatever its state was before, so any per-item disabling a
    ''' caller needs must be applied again after this call.
    ''' </summary>
    Function EnableDicomMenus()
        With My.Forms.frmDicom
            .GetPanButton().Enabled = True
            .GetZoomButton().Enabled = True
            .GetMagnifyButton().Enabled = True
            .GetRotateButton().Enabled = True
            .GetMeasureButton().Enabled = True
            .GetAnnotateButton().Enabled = True
            .GetInvertButton().Enabled = True
            .GetFlipButton().Enabled = True
            .GetResetButton().Enabled = True
            .GetCineButton().Enabled = True
            .GetPrintButton().Enabled = True
            .GetExportButton().Enabled = True
            .GetHeaderButton().Enabled = True
            .GetStudyBar().Enabled = True
            .GetSeriesBar().Enabled = True
            .GetImageBar().Enabled = True
            .GetCinespeedEdit().Enabled = True
            .GetFitPageButton().Enabled = True
            .GetConnectButton().Enabled = True
            .GetSettingsButton().Enabled = True
            .GetCompareBar().Enabled = True
            .GetPlayerBar().Enabled = True
            .GetTextBar().Enabled = True
            .GetFlipButton().Enabled = True
            .GetNoImageLabel().Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End With

        Return Nothing
    End Function
End Module
End Namespace
