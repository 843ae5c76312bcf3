Imports DevExpress.XtraBars.Ribbon
Imports System.Security.Cryptography
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Management
Imports System.Drawing.Imaging
Imports System.Runtime.Serialization.Formatters.Binary
Imports GalbeLia.SecureDeleteExtensions


Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub bbiProperties_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        'Display the DICOM tags for this group
        Try
            Me.uctViewer1.mnuProperties.Show()
        Catch ex As Exception
            ' The error text is appended to txtError, so it builds up across repeated failures
            ' until cleared.
            Dim ofrm As frmerror = Me.uctViewer1.ParentForm
            ofrm.txtError.Text &= ex.ToString()
            Me.uctViewer1.ParentForm.Show()
        End Try
    End Sub

    Private Sub bbiColor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        'Used to change the screenshot color setting
        'can be Grayscale, Autoselect or Color
        DicomSettings.DCMoverlayColor = 1
        ' The same value is copied into AppState so that both settings stay in step.
        DicomSettings.DCMcolorScheme = -1
        AppState.Current.ColorScheme = DicomSettings.DCMcolorScheme
    End Sub

    Private Sub bbiWebBrowser_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Shell(StringTable.Instance.GetText(94418), AppWinStyle.MinimizedFocus)

    End Sub

    Private Sub bbiNotes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.uctViewer1.mnuNotes.Show()
    End Sub

    Private Sub bbiLocalDataBase_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.uctViewer1.LocalDataBaseForm.ShowDialog()
        ' This returns focus to this form after the modal dialog closes.
        Me.Activate()
    End Sub

    Private Sub bbiFullAnnotation_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Show_Overlay_Scale(AppState.Current.OverlayScale)
    End Sub

    Private Sub bbiFindTemplate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.uctViewer1.mnuFindTemplate.Show()
    End Sub

    Private Sub bbiSnapShot_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The save target is set before the dialog opens, so the value is already in place while
        ' the dialog is shown.
        DicomSettings.DCMsaveToFile = StringTable.Instance.GetText(94454)
        Me.uctViewer1.ScreenSnapShotForm.ShowDialog()
    End Sub

    Private Sub tmrShowWaitForm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Refresh()
        Me.wctlMontage.ScrollMontage()
        Me.ImageRenderer.UpdateAll(Me.pnlMontage)
    End Sub

    Private Sub tmrFillDicomGrid_Tick(ByVal sender As Object, ByVal e As EventArgs)

        If Not StringTable.Instance.GetFlag(492) Then Exit Sub

        ' Any failure stops the updates part way, leaving the earlier labels new and the later
        ' ones stale.
        Try
            Me.lblPatientName.Text = AppState.Current.CurrentImage.PatientName
            Me.lblPatientID.Text = AppState.Current.CurrentImage.PatientID
            Me.lblBirthDate.Text = AppState.Current.CurrentImage.BirthDate
            Me.lblSex.Text = AppState.Current.CurrentImage.Sex
            Me.lblDateOfCapture.Text = StringTable.Instance.GetText(94492) & AppState.Current.CurrentImage.DateOfCapture
            Me.lblAccession.Text = StringTable.Instance.GetText(94508)
            Me.lblAccession.Text = AppState.Current.CurrentImage.AccessionNumber
            Me.lblCassette.Text = StringTable.Instance.GetText(94520) & AppState.Current.CurrentImage.Cassette
            Me.lblStudyDescription.Text = StringTable.Instance.GetText(94534) & AppState.Current.CurrentImage.StudyDescription
            Me.lblLocation.Text = StringTable.Instance.GetText(94548) & AppState.Current.CurrentImage.LocationIdentifier
            Me.lblBodyPart.Text = AppState.Current.CurrentImage.BodyPart
            Me.lblModality.Text = StringTable.Instance.GetText(94574) & AppState.Current.CurrentImage.Modality
            Me.lblInstitution.Text = AppState.Current.CurrentImage.InstitutionName
            Me.lblImageSize.Text = StringTable.Instance.GetText(94606) & AppState.Current.CurrentImage.ImageSize
            Me.lblZoom.Text = StringTable.Instance.GetText(94632) & DicomSettings.DCMzoomPct
            Me.lblWindowLevel.Text = StringTable.Instance.GetText(94658) & DicomSettings.DCMwinWidth & _
                StringTable.Instance.GetText(94666) & DicomSettings.DCMwinCenter

        Catch ex As Exception
        End Try
    End Sub

    Private Sub tmrSaveImageParams_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim zoomPct As Integer
        Dim tool As Integer
        Try
            ' Color scheme, tool and zoom are read before the selection changes and written back
            ' after it. Whatever the selection change does to these settings is therefore undone
            ' on every tick.
            Dim colorScheme As Integer = DicomSettings.DCMcolorScheme
            tool = DicomSettings.DCMtool
            zoomPct = DicomSettings.DCMzoomPct

            ' The Maximum of trkImages holds the file count set by tmrRefreshImages, so Maximum -
            ' 1 selects the last file. With an empty list this is -1, and any exception it raises
            ' is swallowed here.
            Me.ctlImageList.SelectedIndex = Me.trkImages.Maximum - 1

            DicomSettings.DCMcolorScheme = colorScheme
            DicomSettings.DCMtool = tool
            DicomSettings.DCMzoomPct = zoomPct

        Catch ex As Exception
        End Try
    End Sub

    Private Sub tmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This timer and tmrRefreshImages exit when their flag is set, while tmrFillDicomGrid runs
        ' only when its flag is set.
        If StringTable.Instance.GetFlag(496) Then Exit Sub
        'displays individual information on the top left corner of the current window
        Try
            'populate the register with the current filename
            DicomSettings.DCMfilename = Me.ctlImageList.CurrentFile

            ' If the current path does not exist, LoadedImage keeps the previously read image, and
            ' CurrentImage is set to that older value.
            If File.Exists(Me.DicomViewer.CurrentPath) Then
                AppState.Current.LoadedImage = ReadImageInfo(Me.DicomViewer.CurrentPath)
            End If
            AppState.Current.CurrentImage = AppState.Current.LoadedImage
            'change tool to best fit zoom
            DicomSettings.DCMbestFitZoom = True
            Me.bbiZoom.EditValue = DicomSettings.DCMzoomPct

            Me.lblInfo.Text = StringTable.Instance.GetText(94680) & Me.ctlImageList.FileList.Count & _
                    StringTable.Instance.GetText(94732) & StringTable.Instance.GetText(94740) & StringTable.Instance.GetText(94770) & _
                    Me.trkImages.Maximum & StringTable.Instance.GetText(94778) & StringTable.Instance.GetText(94786) & _
                    AppState.Current.CurrentImage.Summary

        Catch ex As Exception
            Dim ofrm As frmerror = Me.uctViewer1.ParentForm
            ofrm.txtError.Text &= ex.ToString()
            Me.uctViewer1.ParentForm.Show()
        End Try
    End Sub

    Private Sub bbiZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If DicomSettings.DCMbestFitZoom Then
                ' Best fit is cleared first so that the typed zoom percentage is the one applied.
                DicomSettings.DCMbestFitZoom = False
            End If
            ' CInt throws on an empty or non-numeric value. The empty Catch then leaves the zoom
            ' unchanged.
            DicomSettings.DCMzoomPct = CInt(Me.bbiZoom.EditValue)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bbiOpenFolder_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Process.Start(Path.GetDirectoryName(Me.DicomFile.FileName) & StringTable.Instance.GetText(94820))
        Catch ex As Exception
            MsgBox(StringTable.Instance.GetText(94846) & Path.GetDirectoryName(Me.DicomFile.FileName) & StringTable.Instance.GetText(94880), MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub tmrRefreshImages_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sTmp As String
        If StringTable.Instance.GetFlag(500) Then Exit Sub
        'adds files found on subsequent import commands

        Try
            Dim sFolder As String = CType(Me.uctViewer1.LocalDataBaseForm, FrmLocalDataBase).txtDataFolder.Text
            sTmp = Trim(sFolder)

            ' The list is rebuilt from scratch on every tick. If any GetFiles call throws, for
            ' example because a folder is missing, the list keeps only the entries added so far
            ' and trkImages.Maximum keeps its old value.
            Me.ctlImageList.FileList.Clear()

            ' AllDirectories makes each search include every subfolder under the data folder.
            Me.ctlImageList.FileList.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94906), _
                StringTable.Instance.GetText(94912), IO.SearchOption.AllDirectories))

            Me.ctlImageList.FileList.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94926), _
                StringTable.Instance.GetText(94932), IO.SearchOption.AllDirectories))

            Me.ctlImageList.FileList.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94946), _
                StringTable.Instance.GetText(94952), IO.SearchOption.AllDirectories))

            Me.ctlImageList.FileList.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94966), _
                StringTable.Instance.GetText(94972), IO.SearchOption.AllDirectories))

            Me.ctlImageList.FileList.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94986), _
                StringTable.Instance.GetText(94992), IO.SearchOption.AllDirectories))

            Me.ctlImageList.FileList.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(95006), _
                StringTable.Instance.GetText(95012), IO.SearchOption.AllDirectories))

            ' This keeps the track bar range equal to the file count, which the saving timer
            ' relies on to find the last image.
            Me.trkImages.Maximum = Me.ctlImageList.FileList.Count

        Catch ex As Exception
        End Try

    End Sub

    Private Sub tmrIdle_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub bbiFlip_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Me.uctViewer1.mnuFlip.Show()

    End Sub

    Private Sub bbiMirror_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Me.uctViewer1.mnuMirror.Show()

    End Sub

    Private Sub bbiReserved_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub bbiHelp_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Process.Start(StringTable.Instance.GetText(95020))

    End Sub

End Class
