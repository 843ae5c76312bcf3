' The main window's viewer helpers that its handlers call.
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Holds the on/off state that HasCalculations reports and SetCalculation writes. It starts
    ''' False, so the first click of the measure toggle turns calculations on.
    ''' </summary>
    Private calculations As Boolean
    ''' <summary>
    ''' Keeps the location exactly as the ribbon editor passed it, with no conversion.
    ''' </summary>
    Private calculationLocation As Object

    Private Function CurrentTrack() As TrackBar
        Return navslice
    End Function

    Private Function HasCalculations(ByVal viewer As AxezDICOMax.AxezDICOMX) As Boolean
        Return calculations
    End Function

    Private Sub SetCalculation(ByVal viewer As AxezDICOMax.AxezDICOMX, ByVal shown As Boolean)
        calculations = shown
    End Sub

    Private Sub SetCalculationLocation(ByVal viewer As AxezDICOMax.AxezDICOMX, ByVal location As Object)
        calculationLocation = location
    End Sub

    ''' <summary>
    ''' On OK, the chosen name goes into the item's EditValue. On cancel, the item keeps its earlier
    ''' value. FileName is cleared in both cases, so the next dialog opens with no name filled in.
    ''' </summary>
    Private Sub CreateSaveLocations(ByVal pathItem As DevExpress.XtraBars.BarEditItem)
        If sv.ShowDialog() = DialogResult.OK Then pathItem.EditValue = sv.FileName
        sv.FileName = ""
    End Sub

    ''' <summary>
    ''' Returns 0 when the text matches the empty marker, otherwise its length. For example,
    ''' "scan.bmp" gives 8. Nothing also gives 0, because VB compares a Nothing string as equal to
    ''' "".
    ''' </summary>
    Private Function hlpChkTxt(ByVal text As Object, ByVal empty As String, ByVal notify As Boolean) As Integer
        If CStr(text) = empty Then Return 0
        Return Len(CStr(text))
    End Function

    Private ReadOnly Property CurrentImageIndex As Integer
        Get
            Return Filelist.SelectedIndex
        End Get
    End Property

    ''' <summary>
    ''' An index outside the list's range throws rather than returning Nothing.
    ''' </summary>
    Private Function ImageIndx(ByVal index As Integer) As Object
        Return Filelist.Items(index)
    End Function

    ''' <summary>
    ''' Summary holds only the file name, so "C:\scans\a.dcm" gives "a.dcm".
    ''' </summary>
    Private Function ReadImageInfo(ByVal path As String) As AppGlobals.ImageInfo
        Return New AppGlobals.ImageInfo With {.Summary = IO.Path.GetFileName(path)}
    End Function

    Private Sub Show_Overlay_Scale(ByVal scale As Integer)
        axDicomViewer.DCMoverlayOn = True
    End Sub

    Private Sub RefreshModules()
        axDicomViewer.Refresh()
    End Sub

    Private Function PrefsAvailable(ByVal prefsFile As String) As Boolean
        Return IO.File.Exists(prefsFile)
    End Function

    Private Function LoadPrefs(ByVal prefsFile As String) As AppGlobals.Prefs
        Using stream = IO.File.OpenRead(prefsFile)
            ' Using closes the file even when Deserialize throws on bad XML. That exception then
            ' reaches the caller.
            Return CType(New Xml.Serialization.XmlSerializer(GetType(AppGlobals.Prefs)).Deserialize(stream), AppGlobals.Prefs)
        End Using
    End Function

    Private Sub ShowAdvSlice()
        frmAdvSlice.Show()
    End Sub

    Private Sub ShowOwnedWindow(ByVal child As Form)
        ' Passing Me makes this form the owner, so the child stays above it and closes with it.
        child.Show(Me)
    End Sub
End Class

Module ViewerMontage
    <System.Runtime.CompilerServices.Extension()>
    Sub ScrollMontage(ByVal viewer As AxezDICOMax.AxezDICOMX)
        ' The montage starts at the slice now on screen, so with slice 12 shown, the first tile
        ' becomes slice 12.
        viewer.DCMmosaicFirstSlice = viewer.DCMslice
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Sub UpdateAll(ByVal viewer As AxezDICOMax.AxezDICOMX, ByVal panel As Control)
        panel.Refresh()
    End Sub
End Module
