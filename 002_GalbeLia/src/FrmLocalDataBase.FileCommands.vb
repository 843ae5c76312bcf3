' Handles the buttons and toolbar items of the local database form: saving an output directory
' setting to the OutputDir table, listing and copying the files under the folder in txtPath,
' exporting that single file, passing paths to FrmNetworkBrowser, and reloading the Series and
' Study tables. Many handlers take txtPath as their source path, and caught failures are appended
' to frmerror's text and shown as a modal dialog. The SQL update reuses the form's shared SqlCmd,
' SqlConn and SqlText, so it opens the connection first and resets parameters before running.
' After the update and after a refresh, the Series table is filled before the Study table.
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils

Partial Public Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    Private Sub btnUpdatePath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdatePath.Click
        Dim Value As String
        Dim outputdir As String
        Dim dirPath As String

        ' Only txtOutputDir is stored in the database; txtPath is passed to UpdateDirectory after
        ' the update.
        dirPath = txtPath.Text
        outputdir = txtOutputDir.Text
        Value = outputdir

        Try
            ' An exception from opening is discarded, so the update below is still attempted and
            ' any resulting error is reported by the handlers that follow.
            OpenConnection()
        Catch ex As Exception
        End Try

        Try
            SqlText = "Update OutputDir set Value = @Value where KeyName = @KeyName"
            SqlCmd.CommandText = SqlText
            SqlCmd.Connection = SqlConn
            ' SqlCmd is shared with other code, so parameters left from an earlier use are removed
            ' before the two named ones are added again.
            SqlCmd.Parameters.Clear()
            SqlCmd.Parameters.AddWithValue("@Value", Value)
            ' The key is the two text boxes joined with nothing between them, e.g. "Dir" and "2"
            ' give "Dir2"; only a row whose KeyName matches exactly is changed, and no row is
            ' inserted when none matches.
            SqlCmd.Parameters.AddWithValue("@KeyName", txtKeyName.Text & "" & txtKeyValue.Text)

            ' A failed update is reported here but does not stop the steps after it, so the
            ' directory and tables are still reloaded.
            Try
                SqlCmd.ExecuteNonQuery()
            Catch ex As Exception
                ' &= appends, so the dialog shows this message after any text already in err.
                frmerror.err.Text &= ex.Message
                frmerror.ShowDialog()
            End Try

            UpdateDirectory(dirPath)
            Me.Refresh()
            SeriesTableAdapter.Fill(DataBaseDataSet1.Series)
            StudyTableAdapter.Fill(DataBaseDataSet1.Study)

        Catch ex As Exception
            frmerror.err.Text &= ex.Message
            frmerror.ShowDialog()

        End Try

    End Sub

    Private Sub btnShowPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowPanel.Click
        pnlSettings.Show()

    End Sub


    Private Sub btnHidePanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHidePanel.Click
        pnlSettings.Hide()

    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.ItemClick
        ' DataSet.Clear empties every table of the in-memory dataset only; database rows are
        ' untouched and return on the next Fill.
        DataBaseDataSet1.Clear()

    End Sub


    Private Sub btnSaveCD_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        SaveCDdatatoDB(CDPath)

    End Sub

    Private Sub btnOpenFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnScan.Click
        AxezDICOMX1.DCMfilename = txtPath.Text

    End Sub


    Private Sub btnCopyFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim Value As String
        Dim FBD As FolderBrowserDialog
        Dim FileName As String
        Dim i As Integer

        Value = Trim(txtPath.Text)

        FBD = New FolderBrowserDialog
        FBD.ShowDialog()
        ' A cancelled dialog leaves the new dialog's path empty, and nothing is copied.
        If FBD.SelectedPath = "" Then Exit Sub

        lstFiles.Items.Clear()
        ' Files are listed from every subfolder, and the list box serves as the work list for the
        ' loop below.
        lstFiles.Items.AddRange(Directory.GetFiles(Value & "", "*.*", SearchOption.AllDirectories))

        For i = 0 To lstFiles.Items.Count - 1
            lstFiles.SelectedIndex = i
            FileName = Path.GetFileName(lstFiles.SelectedItem.ToString())
            ' Only the file name is kept, so the folder structure is flattened: C:\scan\s1\a.dcm
            ' copied to D:\out becomes D:\out\a.dcm. File.Copy does not overwrite, so a name
            ' already in the target, or repeated across subfolders, throws and ends the loop.
            FileName = Path.DirectorySeparatorChar & FileName
            File.Copy(lstFiles.SelectedItem.ToString(), FBD.SelectedPath & "" & FileName)
        Next

        MsgBox("NO File selected", MsgBoxStyle.OkOnly)

    End Sub

    Private Sub bbiRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnRefresh.ItemClick
        Me.Refresh()

        SeriesTableAdapter.Fill(DataBaseDataSet1.Series)

        StudyTableAdapter.Fill(DataBaseDataSet1.Study)

    End Sub

    Private Sub bbiSelectFolder_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnImportFolder.ItemClick
        ' Clearing first makes a cancelled dialog leave an empty path, so a previous selection is
        ' not reopened.
        FolderBrowserDialog1.SelectedPath = ""

        FolderBrowserDialog1.ShowDialog()

        If FolderBrowserDialog1.SelectedPath <> "" Then

            ' DicomDirectory is set before OpenDirectory, which takes no argument.
            DicomDirectory = FolderBrowserDialog1.SelectedPath

            OpenDirectory()

        End If

    End Sub

    Private Sub bbiSaveCD_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnSave1.ItemClick
        SaveCDdatatoDB(CDPath)

    End Sub

    Private Sub bbiNetworkBrowser_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDownload.ItemClick
        My.Forms.FrmNetworkBrowser.ShowDialog()

    End Sub

    Private Sub bbiAddToNetworkBrowser_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ' The whole path text is added as one list entry, without checking that it exists.
        My.Forms.FrmNetworkBrowser.lstFiles.Items.Add(txtPath.Text)

    End Sub


    Private Sub bbiSendToNetworkBrowser_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnEmail.ItemClick
        Dim Folder As String

        Try
            Dim Value As String
            Dim DirPath As String = ""
            Value = txtPath.Text

            ' The text is trimmed so surrounding spaces do not enter the path; a missing folder
            ' throws and is shown by frmerror.
            DirPath = Trim(Value)
            Folder = DirPath

            My.Forms.FrmNetworkBrowser.lstFiles.Items.AddRange(Directory.GetFiles(Folder & "", "", SearchOption.AllDirectories))
            My.Forms.FrmNetworkBrowser.lstFiles.Items.AddRange(Directory.GetFiles(Folder & "", "", SearchOption.AllDirectories))
            My.Forms.FrmNetworkBrowser.lstFiles.Items.AddRange(Directory.GetFiles(Folder & "", "", SearchOption.AllDirectories))
            My.Forms.FrmNetworkBrowser.lstFiles.Items.AddRange(Directory.GetFiles(Folder & "", "", SearchOption.AllDirectories))
            My.Forms.FrmNetworkBrowser.lstFiles.Items.AddRange(Directory.GetFiles(Folder & "", "", SearchOption.AllDirectories))
            My.Forms.FrmNetworkBrowser.lstFiles.Items.AddRange(Directory.GetFiles(Folder & "", "", SearchOption.AllDirectories))

        Catch ex As Exception
            frmerror.err.Text &= ex.Message
            frmerror.ShowDialog()
        End Try

    End Sub


    Private Sub bbiExport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnExport1.ItemClick
        Dim sfd As SaveFileDialog

        ' An empty path skips the save dialog and shows DInfo with blank text.
        If txtPath.Text <> "" Then

            sfd = New SaveFileDialog
            If sfd.ShowDialog() = DialogResult.OK Then
                Try
                    ' File.Copy without overwrite throws when the chosen file already exists, even
                    ' after the dialog's overwrite prompt, and the error goes to frmerror.
                    File.Copy(txtPath.Text, sfd.FileName)

                    ' DInfo is shown only after a successful copy.
                    DInfo.infotext.Text = ""

                    DInfo.ShowDialog()

                Catch ex As Exception
                    frmerror.err.Text &= ex.Message
                    frmerror.ShowDialog()

                End Try

            End If

        Else
            DInfo.infotext.Text = ""

            DInfo.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Follows the same steps as btnCopyFiles_Click, run from the BtnExport2 toolbar item.
    ''' </summary>
    Private Sub bbiCopyFiles_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnExport2.ItemClick
        Dim Value As String
        Dim FBD As FolderBrowserDialog
        Dim FileName As String
        Dim i As Integer

        Value = Trim(txtPath.Text)

        FBD = New FolderBrowserDialog
        FBD.ShowDialog()
        ' A cancelled dialog leaves the new dialog's path empty, and nothing is copied.
        If FBD.SelectedPath = "" Then Exit Sub

        lstFiles.Items.Clear()
        lstFiles.Items.AddRange(Directory.GetFiles(Value & "", "*.*", SearchOption.AllDirectories))

        For i = 0 To lstFiles.Items.Count - 1
            lstFiles.SelectedIndex = i
            FileName = Path.GetFileName(lstFiles.SelectedItem.ToString())
            ' As above, subfolders are flattened into the chosen folder and an existing target
            ' name makes File.Copy throw.
            FileName = Path.DirectorySeparatorChar & FileName
            File.Copy(lstFiles.SelectedItem.ToString(), FBD.SelectedPath & "" & FileName)
        Next

        MsgBox("NO File selected", MsgBoxStyle.OkOnly)

    End Sub



    Private Sub bbiSaveCDData_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Passes the form's CDPath, as bbiSaveCD_ItemClick does for BtnSave1.
        SaveCDdatatoDB(CDPath)

    End Sub

End Class
