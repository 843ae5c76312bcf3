' Ribbon button handlers and timer ticks of the DICOM viewer form, which open viewer menus and
' dialogs and keep the file list, the viewer and the patient labels up to date. The timers share
' state through Filelist, scrollImage.Maximum and AppGlobals.State. tmrRefreshImages rebuilds
' Filelist and stores its count in scrollImage.Maximum, and tmrSaveImageParams uses that count to
' select the last file. tmrDisplay loads the selected file into axDicomViewer and copies its image
' info into AppGlobals.State.CurrentImage, which tmrFillDicomGrid then writes into the labels.
' Most tick handlers can be switched off by StringTable flags, and most errors are either
' swallowed or appended to the error window of uctViewer1's parent form.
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

    Private Sub bbiProperties_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        'Display the DICOM tags for this group
        Try
            Me.uctViewer1.mnuProperties.Show()
        Catch ex As Exception
            ' The error text is appended to the error window's text, so it builds up across repeated failures
            ' until cleared.
            Dim ofrm As BradaRix.frmerror = Me.uctViewer1.ParentForm
            ' ParentForm is cast to BradaRix.frmerror, so a parent of any other type throws inside
            ' this Catch and leaves the handler.
            ofrm.err.Text &= ex.ToString()
            Me.uctViewer1.ParentForm.Show()
        End Try
    End Sub

    Private Sub bbiColor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem43.ItemClick
        'Used to change the screenshot color setting
        'can be Grayscale, Autoselect or Color
        axDicomViewer.DCMoverlayColor = 1
        ' The same value is copied into AppGlobals.State so that both settings stay in step.
        axDicomViewer.DCMcolorScheme = -1
        AppGlobals.State.ColorScheme = axDicomViewer.DCMcolorScheme
    End Sub

    Private Sub bbiWebBrowser_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem55.ItemClick
        ' The program started here comes from the string table and opens minimized with focus;
        ' Shell does not wait for it to finish.
        Shell(StringTable.Instance.GetText(94418), AppWinStyle.MinimizedFocus)

    End Sub

    Private Sub bbiNotes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem38.ItemClick
        Me.uctViewer1.mnuNotes.Show()
    End Sub

    Private Sub bbiLocalDataBase_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem54.ItemClick
        ' The dialog is modal, and Activate then brings this form back to the front once it
        ' closes.
        Me.uctViewer1.LocalDataBaseForm.ShowDialog()
        Me.Activate()
    End Sub

    Private Sub bbiFullAnnotation_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem44.ItemClick
        ' Passes the overlay scale kept in AppGlobals.State, so the view uses the stored setting
        ' and not a value picked here.
        Show_Overlay_Scale(AppGlobals.State.OverlayScale)
    End Sub

    Private Sub bbiFindTemplate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem39.ItemClick
        Me.uctViewer1.mnuFindTemplate.Show()
    End Sub

    Private Sub bbiSnapShot_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        ' The save target is set on the viewer before the snapshot dialog opens modally.
        axDicomViewer.DCMsaveToFile = StringTable.Instance.GetText(94454)
        Me.uctViewer1.ScreenSnapShotForm.ShowDialog()
    End Sub

    Private Sub tmrShowWaitForm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrShowWaitForm.Tick
        ' Each tick repaints the form, advances the montage and redraws the viewer into pnlViewer,
        ' in that order.
        Me.Refresh()
        Me.axDicomViewer.ScrollMontage()
        Me.axDicomViewer.UpdateAll(Me.pnlViewer)
    End Sub

    Private Sub tmrFillDicomGrid_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrFillDicomGrid.Tick

        ' This flag works the other way from the ones in tmrDisplay and tmrRefreshImages: the grid
        ' is filled only while it is set.
        If Not StringTable.Instance.GetFlag(492) Then Exit Sub

        Try
            ' If CurrentImage is Nothing, this first line throws and the empty Catch leaves every
            ' label unchanged. If a later line throws, the labels above it keep their new values.
            Me.lblptname.Text = AppGlobals.State.CurrentImage.PatientName
            Me.lblptID.Text = AppGlobals.State.CurrentImage.PatientID
            Me.lblDetail1.Text = AppGlobals.State.CurrentImage.BirthDate
            Me.lblPtdbPsex.Text = AppGlobals.State.CurrentImage.Sex
            Me.lblstddate.Text = StringTable.Instance.GetText(94492) & AppGlobals.State.CurrentImage.DateOfCapture
            Me.lblDetail4.Text = StringTable.Instance.GetText(94508)
            Me.lblDetail4.Text &= AppGlobals.State.CurrentImage.AccessionNumber
            Me.lblDetail6.Text = StringTable.Instance.GetText(94520) & AppGlobals.State.CurrentImage.Cassette
            Me.lblstdes.Text = StringTable.Instance.GetText(94534) & AppGlobals.State.CurrentImage.StudyDescription
            Me.lbllocation.Text = StringTable.Instance.GetText(94548) & AppGlobals.State.CurrentImage.LocationIdentifier
            Me.lblBoodyPart.Text = AppGlobals.State.CurrentImage.BodyPart
            Me.lblDetail3.Text = StringTable.Instance.GetText(94574) & AppGlobals.State.CurrentImage.Modality
            Me.lblintitute.Text = AppGlobals.State.CurrentImage.InstitutionName
            Me.lblDetail5.Text = StringTable.Instance.GetText(94606) & AppGlobals.State.CurrentImage.ImageSize
            ' Zoom and window width and center are read live from the viewer, while the other
            ' labels come from CurrentImage.
            Me.lblzoompact.Text = StringTable.Instance.GetText(94632) & axDicomViewer.DCMzoomPct
            Me.lblWC.Text = StringTable.Instance.GetText(94658) & axDicomViewer.DCMwinWidth & _
                StringTable.Instance.GetText(94666) & axDicomViewer.DCMwinCenter

        Catch ex As Exception
        End Try
    End Sub

    Private Sub tmrSaveImageParams_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSaveImageParams.Tick
        Dim zoomPct As Integer
        Dim tool As Integer
        Try
            ' Color scheme, tool and zoom are saved before the list selection changes and written
            ' back afterwards, so they come through the selection change as they were.
            Dim colorScheme As Integer = axDicomViewer.DCMcolorScheme
            tool = axDicomViewer.DCMtool
            zoomPct = axDicomViewer.DCMzoomPct

            ' The Maximum of scrollImage holds the file count set by tmrRefreshImages, so Maximum -
            ' 1 selects the last file. With an empty list this is -1, and any exception it raises
            ' is swallowed here.
            Me.Filelist.SelectedIndex = Me.scrollImage.Maximum - 1

            axDicomViewer.DCMcolorScheme = colorScheme
            axDicomViewer.DCMtool = tool
            axDicomViewer.DCMzoomPct = zoomPct

        Catch ex As Exception
        End Try
    End Sub

    Private Sub tmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If StringTable.Instance.GetFlag(496) Then Exit Sub
        'displays individual information on the top left corner of the current window
        Try
            'populate the register with the current filename
            Dim shownFile As String = axDicomViewer.DCMfilename
            ' Filelist.Text is pushed into the viewer on every tick, even when it names the file
            ' that is already shown.
            axDicomViewer.DCMfilename = Me.Filelist.Text

            If File.Exists(Me.axDicomViewer.DCMfilename) Then
                ' If the file is missing, LoadedImage keeps its earlier value, so CurrentImage
                ' still shows the info of the image loaded before.
                AppGlobals.State.LoadedImage = ReadImageInfo(Me.axDicomViewer.DCMfilename)
            End If
            AppGlobals.State.CurrentImage = AppGlobals.State.LoadedImage
            'change tool to best fit zoom
            If shownFile <> axDicomViewer.DCMfilename Then
                ' Best fit is turned on only when the file has changed, and barzoom is synced to
                ' the zoom it picks, so a zoom chosen by hand stays for the same file.
                axDicomViewer.DCMbestFitZoom = True
                Me.barzoom.EditValue = axDicomViewer.DCMzoomPct
            End If

            ' If CurrentImage is still Nothing, reading Summary throws and the error is appended
            ' to the error window as in bbiProperties.
            Me.lblInfo1.Text = StringTable.Instance.GetText(94680) & Me.Filelist.Items.Count & _
                    StringTable.Instance.GetText(94732) & StringTable.Instance.GetText(94740) & StringTable.Instance.GetText(94770) & _
                    Me.scrollImage.Maximum & StringTable.Instance.GetText(94778) & StringTable.Instance.GetText(94786) & _
                    AppGlobals.State.CurrentImage.Summary

        Catch ex As Exception
            Dim ofrm As BradaRix.frmerror = Me.uctViewer1.ParentForm
            ofrm.err.Text &= ex.ToString()
            Me.uctViewer1.ParentForm.Show()
        End Try
    End Sub

    Private Sub bbiZoom_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barzoom.ItemClick
        Try
            ' Best fit is cleared first, so the viewer takes the percentage from barzoom. If
            ' EditValue cannot be converted, CInt throws and the zoom keeps its old value, but
            ' best fit stays off.
            If axDicomViewer.DCMbestFitZoom Then
                axDicomViewer.DCMbestFitZoom = False
            End If
            axDicomViewer.DCMzoomPct = CInt(Me.barzoom.EditValue)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub bbiOpenFolder_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem57.ItemClick
        Try
            ' The folder of the file last picked in op1 is joined with a suffix from the string
            ' table. If the start fails, the message box shows the folder without that suffix.
            Process.Start(Path.GetDirectoryName(Me.op1.FileName) & StringTable.Instance.GetText(94820))
        Catch ex As Exception
            MsgBox(StringTable.Instance.GetText(94846) & Path.GetDirectoryName(Me.op1.FileName) & StringTable.Instance.GetText(94880), MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub tmrRefreshImages_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick
        Dim sTmp As String
        If StringTable.Instance.GetFlag(500) Then Exit Sub
        'adds files found on subsequent import commands

        Try
            ' The scan root is read from the local database form's text box each tick, so editing
            ' that path changes what the next tick finds.
            Dim sFolder As String = CType(Me.uctViewer1.LocalDataBaseForm, FrmLocalDataBase).txtDataFolder.Text
            ' Surrounding spaces are trimmed so that padded text still forms a usable path.
            sTmp = Trim(sFolder)

            ' The list is rebuilt from scratch on every tick. If any GetFiles call throws, for
            ' example because a folder is missing, the list keeps only the entries added so far
            ' and scrollImage.Maximum keeps its old value.
            Me.Filelist.Items.Clear()

            ' Each of the six calls pairs a subfolder suffix with a search pattern and searches
            ' all subdirectories. Files are appended in call order, so the last file in the list
            ' comes from the last call that returned any results.
            Me.Filelist.Items.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94906), _
                StringTable.Instance.GetText(94912), IO.SearchOption.AllDirectories))

            Me.Filelist.Items.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94926), _
                StringTable.Instance.GetText(94932), IO.SearchOption.AllDirectories))

            Me.Filelist.Items.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94946), _
                StringTable.Instance.GetText(94952), IO.SearchOption.AllDirectories))

            Me.Filelist.Items.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94966), _
                StringTable.Instance.GetText(94972), IO.SearchOption.AllDirectories))

            Me.Filelist.Items.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(94986), _
                StringTable.Instance.GetText(94992), IO.SearchOption.AllDirectories))

            Me.Filelist.Items.AddRange(Directory.GetFiles(sTmp & StringTable.Instance.GetText(95006), _
                StringTable.Instance.GetText(95012), IO.SearchOption.AllDirectories))

            ' The count sets the scroll range and, through tmrSaveImageParams, the selected index.
            ' For example, calls that return 3, 0, 2, 0, 0 and 1 files give Maximum 6, so index 5
            ' is selected.
            Me.scrollImage.Maximum = Me.Filelist.Items.Count

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The tick has no body, so this timer has no effect while it runs.
    ''' </summary>
    Private Sub tmrIdle_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrIdle.Tick
    End Sub

    Private Sub bbiFlip_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem36.ItemClick

        Me.uctViewer1.mnuFlip.Show()

    End Sub

    Private Sub bbiMirror_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem37.ItemClick

        Me.uctViewer1.mnuMirror.Show()

    End Sub

    Private Sub bbiReserved_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem58.ItemClick

    End Sub

    Private Sub bbiHelp_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem56.ItemClick

        ' The help target is taken from the string table and started with the system's default
        ' handler. Any failure to start it is not caught here.
        Process.Start(StringTable.Instance.GetText(95020))

    End Sub

End Class
