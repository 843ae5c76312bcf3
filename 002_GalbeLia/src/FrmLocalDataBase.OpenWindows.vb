' Click handlers on this form open other windows and tools from the toolbar and menus. Most of
' them show an existing form instance, either modeless with Show or modal with ShowDialog. Some
' start external processes whose targets come from StringResources. The two viewer handlers each
' build a new frmDicom from the path in txtPath and the shared AppGlobals.State, show it modally,
' then dispose it. dicomcopy also fills the viewer's file list from folders under the selected
' file. The last handlers set the tool code on the form's own embedded AxezDICOMX1 control.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Alerter
Imports System.Math
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.Management
Imports System.Data.SqlClient

Partial Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty txtPath shows DInfo with a resource message instead of opening a viewer, so the
    ''' viewer never receives an empty file name.
    ''' </summary>
    Private Sub dicomviewer(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnOpen.ItemClick
        Dim viewerWindow As frmDicom
        If txtPath.Text = "" Then
            DInfo.infotext.Text = StringResources.GetString(49052)
            DInfo.Show()
        Else
            viewerWindow = New frmDicom
            viewerWindow.axDicomViewer.DCMfilename = txtPath.Text
            viewerWindow.axDicomViewer.DCMbestFitZoom = True
            ' DCMzoomPct is read after best-fit zoom is turned on, so the zoom bar starts at the
            ' fitted zoom.
            viewerWindow.barzoom.EditValue = viewerWindow.axDicomViewer.DCMzoomPct
            viewerWindow.axDicomViewer.DCMcolorScheme = AppGlobals.State.ColorScheme
            viewerWindow.axDicomViewer.DCMbestFitZoom = True
            Dim copyHeader As Boolean = True
            copyHeader = viewerWindow.axDicomViewer.DCMcopyHeader2Clipboard
            ' A setting that converts to False, such as 0, leaves ColorSchemeIndex unchanged. This
            ' runs after DCMcolorScheme was already applied, so the viewer opened here keeps the
            ' scheme read earlier.
            If CBool(My.Settings.ColorScheme) Then
                AppGlobals.State.ColorSchemeIndex = CInt(My.Settings.ColorScheme)
            End If
            ' ShowDialog blocks until the viewer closes, so Dispose only runs on a window the user
            ' has finished with. Each click creates a fresh instance.
            viewerWindow.ShowDialog()
            viewerWindow.Dispose()
        End If
    End Sub

    Private Sub PatientInfo(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnInfo1.ItemClick
        frmPatientInfo.ShowDialog()
    End Sub

    Private Sub changetemplates(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnTemplate.ItemClick
        ' The file name is copied before Show, so the upload form opens with the current path
        ' already filled in.
        frmupload.txtFileName.Text = txtPath.Text
        frmupload.Show()
    End Sub

    Private Sub PatientInfo2(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnInfo2.ItemClick
        frmIncominginfo.ShowDialog()
    End Sub

    Private Sub IncomingStart(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenIncomingSCP()
    End Sub

    ''' <summary>
    ''' The field defaults to False, and no code in this file sets it.
    ''' </summary>
    Dim m_InComing As Boolean
    ''' <summary>
    ''' FrmIncomingSCP.sd simply mirrors m_InComing before the form is shown.
    ''' </summary>
    Private Sub IncomingScpStart(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If m_InComing Then
            FrmIncomingSCP.sd = True
        Else
            FrmIncomingSCP.sd = False
        End If
        FrmIncomingSCP.Show()
    End Sub

    Private Sub backupDB(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnBackup.ItemClick
        Try
            ' CBool throws if the setting cannot be converted, and the Catch block below reports
            ' that. A True value opens the backup form directly and modeless. Otherwise the login
            ' form is shown modally.
            Dim backupAllowed As Boolean = CBool(My.Settings.BackupAuthorized)
            If backupAllowed Then
                frmBackup.Show()
            Else
                frmBackupLogin.ShowDialog()
            End If

        Catch oExp As Exception
            ' The &= appends each failure to frmerror's text, so repeated errors accumulate
            ' instead of replacing one another.
            frmerror.err.Text &= oExp.ToString()
            frmerror.Show()
        End Try
    End Sub

    Sub updatecheckmaindb(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnUpdate.ItemClick
        Try
            frmupdateaddress.Show()
        Catch oExp As Exception
            frmerror.err.Text &= oExp.ToString()
            frmerror.Show()
        End Try
    End Sub
    Private Sub cdDVDburn(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnCDBurn.ItemClick
        frmCDBurn.Show()
    End Sub

    Private Sub downtime(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDowntime.ItemClick
        frmDowntime.Show()
    End Sub

    Private Sub defaultdicomsettings(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDicomSettings.ItemClick
        frmsetings.Show()
    End Sub

    Private Sub LoadUpLogs(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnError.ItemClick
        Try
            ' The resource string is appended to the application directory to form the target. If
            ' Process.Start fails, the message box shows that directory.
            Process.Start(My.Application.Info.DirectoryPath & StringResources.GetString(49100))

        Catch oExp As Exception
            MsgBox(StringResources.GetString(49126) & My.Application.Info.DirectoryPath & StringResources.GetString(49160))
        End Try
    End Sub

    Private Sub uploadDB(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Process.Start hands the resource string to the shell, so the string may name a file, a
        ' program or another target.
        Process.Start(StringResources.GetString(49186))
    End Sub

    Private Sub uploadDvd(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Process.Start(StringResources.GetString(49262))
    End Sub

    Private Sub uploadstudy(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnUpload.ItemClick
        frmUploadStudy.Show()
    End Sub

    Private Sub UploadLogs1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Process.Start(StringResources.GetString(49358))
    End Sub

    Private Sub DicomCopyLayer(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The viewer setup matches dicomviewer. This handler also loads sibling files into the
    ''' viewer's list before showing it.
    ''' </summary>
    Private Sub dicomcopy(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim viewerWindow As frmDicom
        Dim folder As String
        If txtPath.Text = "" Then
            DInfo.infotext.Text = StringResources.GetString(49434)
            DInfo.Show()
        Else
            viewerWindow = New frmDicom
            viewerWindow.axDicomViewer.DCMfilename = txtPath.Text
            viewerWindow.axDicomViewer.DCMbestFitZoom = True
            viewerWindow.barzoom.EditValue = viewerWindow.axDicomViewer.DCMzoomPct
            viewerWindow.axDicomViewer.DCMcolorScheme = AppGlobals.State.ColorScheme
            viewerWindow.axDicomViewer.DCMbestFitZoom = True
            Dim copyHeader As Boolean = True
            copyHeader = viewerWindow.axDicomViewer.DCMcopyHeader2Clipboard
            If CBool(My.Settings.ColorScheme) Then
                AppGlobals.State.ColorSchemeIndex = CInt(My.Settings.ColorScheme)
            End If

            Try
                Dim fileName As String = txtPath.Text
                folder = Path.GetDirectoryName(fileName)
                ' The list is cleared first, so it holds only files found for this selection.
                viewerWindow.Filelist.Items.Clear()
                ' Each of the six searches joins a resource suffix to the folder and uses a
                ' resource pattern, recursing into subfolders. If one search path does not exist,
                ' GetFiles throws and the remaining searches are skipped. Files already added stay
                ' in the list, and navslice.Maximum is not updated.
                viewerWindow.Filelist.Items.AddRange(Directory.GetFiles(folder & StringResources.GetString(49482), StringResources.GetString(49488), SearchOption.AllDirectories))
                viewerWindow.Filelist.Items.AddRange(Directory.GetFiles(folder & StringResources.GetString(49502), StringResources.GetString(49508), SearchOption.AllDirectories))
                viewerWindow.Filelist.Items.AddRange(Directory.GetFiles(folder & StringResources.GetString(49522), StringResources.GetString(49528), SearchOption.AllDirectories))
                viewerWindow.Filelist.Items.AddRange(Directory.GetFiles(folder & StringResources.GetString(49542), StringResources.GetString(49548), SearchOption.AllDirectories))
                viewerWindow.Filelist.Items.AddRange(Directory.GetFiles(folder & StringResources.GetString(49562), StringResources.GetString(49568), SearchOption.AllDirectories))
                viewerWindow.Filelist.Items.AddRange(Directory.GetFiles(folder & StringResources.GetString(49582), StringResources.GetString(49588), SearchOption.AllDirectories))
                ' The slice navigator's maximum equals the file count. For example, 40 files found
                ' gives a Maximum of 40.
                viewerWindow.navslice.Maximum = viewerWindow.Filelist.Items.Count
            Catch oExp As Exception
                ' Only the exception message is appended. The error dialog is modal, so the viewer
                ' opens only after it is closed.
                frmerror.err.Text &= oExp.Message
                frmerror.ShowDialog()
            End Try

            viewerWindow.ShowDialog()
            viewerWindow.Dispose()
        End If
    End Sub

    Private Sub zoomPrints(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' These handlers change the tool code on this form's own AxezDICOMX1 control, not on a
        ' frmDicom window.
        AxezDICOMX1.DCMtool = 1
    End Sub


    Private Sub RotateClockwise(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxezDICOMX1.DCMtool = 2
    End Sub

    Private Sub RotateAntiClockwise(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AxezDICOMX1.DCMtool = 5
    End Sub
    Private Sub RepeatDicomtags(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrightnessContrast.Click
        AxezDICOMX1.DCMtool = 3
    End Sub

    Private Sub measurement(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
End Class
