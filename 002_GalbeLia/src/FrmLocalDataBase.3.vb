Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraBars

Partial Public Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

#Region "Viewer"
    Private Sub OpenInViewer(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtLocation.Text <> "" Then
            Try
                frmDicom.DicomViewer.DCMbestFitZoom = True
                frmDicom.ZoomEdit.EditValue = frmDicom.DicomViewer.DCMzoomPct
                frmDicom.DicomViewer.DCMbestFitZoom = True
            Catch ex As Exception
            End Try
            frmDicom.DicomViewer.DCMcolorScheme = ColorScheme
            frmDicom.DicomViewer.DCMfilename = txtLocation.Text
            If My.Computer.Clipboard.ContainsImage() Then
                ClipboardImage = My.Computer.Clipboard.GetImage()
            End If
            Try
                CurrentImage = ClipboardImage
                frmDicom.BarResolutionX.Caption = ""
                frmDicom.BarResolutionX.Caption = CStr(CurrentImage.HorizontalResolution)
                frmDicom.BarResolutionY.Caption = CStr(CurrentImage.VerticalResolution)
                frmDicom.BarImageWidth.Caption = CStr(CurrentImage.Width)
                frmDicom.BarImageHeight.Caption = CStr(CurrentImage.Height)
            Catch ex As Exception
            End Try
        Else
            DInfo.LblMessage.Text = ""
            DInfo.ShowDialog()
        End If
    End Sub
#End Region

#Region "Browser Form functions"
    Private Sub AddFileToBrowser(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmNetworkBrowser.LstFiles.Items.Add(txtLocation.Text)
    End Sub

    Private Sub ChangeRibbonFlag(ByVal sender As Object, ByVal e As EventArgs)
        RepositoryItemDropDownRestoreClient.EditValue = FrmNetworkBrowser.LstFiles.Items.Count
        RepositoryItemDropDownWhereClause.EditValue = NetworkMode
        If NetworkMode <> 0 Then
            BarSubItem12.Visibility = BarItemVisibility.Always
        Else
            BarSubItem12.Visibility = BarItemVisibility.Never
        End If
        Try
            BarServerHeader.Caption = "" & ServerHeader
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Rename"
    Private Sub BtnPCNRename_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtLocation.Text <> "" Then
            Dim ff As New SaveFileDialog
            If ff.ShowDialog = DialogResult.OK Then
                Try
                    File.Move(txtLocation.Text, ff.FileName)
                    DInfo.LblMessage.Text = ""
                    DInfo.ShowDialog()
                Catch ex As Exception
                    frmerror.TxtError.Text &= ex.Message
                    frmerror.ShowDialog()
                End Try
            End If
        Else
            DInfo.LblMessage.Text = ""
            DInfo.ShowDialog()
        End If
    End Sub
#End Region

#Region "Folder Files"
    Private Sub LoadFolderFiles(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim searchFolder As String
        Try
            Dim filePath As String
            Dim folder As String = ""
            filePath = txtLocation.Text
            folder = Path.GetDirectoryName(filePath)
            searchFolder = folder
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
        Catch ex As Exception
            frmerror.TxtError.Text &= ex.Message
            frmerror.ShowDialog()
        End Try
    End Sub
#End Region

#Region "Local Data base"
    Private Sub RefreshLocalDatabase(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            SqlConnection.ClearAllPools()
            SqlConn.Close()
            SqlConn.Open()
        Catch ex As Exception
        End Try
        Dim dbName As String
        Dim typedName As String
        Try
            typedName = txtDatabaseName.Text
            dbName = typedName
            Try
                SqlText = "" & dbName & ""
                SqlCmd.CommandText = SqlText
                SqlCmd.Connection = SqlConn
                Try
                    SqlCmd.ExecuteNonQuery()
                Catch ex As Exception
                    frmerror.TxtError.Text &= ex.Message
                    frmerror.ShowDialog()
                End Try
                SqlText = "" & dbName & ""
                SqlCmd.CommandText = SqlText
                SqlCmd.Connection = SqlConn
                Try
                    SqlCmd.ExecuteNonQuery()
                Catch ex As Exception
                    frmerror.TxtError.Text &= ex.Message
                    frmerror.ShowDialog()
                End Try
                Me.Refresh()
                SeriesTableAdapter.Fill(LocalDataSet.Series)
                StudyTableAdapter.Fill(LocalDataSet.Study)
            Catch ex As Exception
                frmerror.TxtError.Text &= ex.Message
                frmerror.ShowDialog()
            End Try
            Try
                Directory.Delete(BaseFolder & "" & txtFolderName.Text & "", True)
            Catch ex As Exception
                frmerror.TxtError.Text = ex.ToString()
                frmerror.ShowDialog()
            End Try
        Catch ex As Exception
            frmerror.TxtError.Text &= ex.Message
            frmerror.ShowDialog()
        End Try
    End Sub
#End Region

End Class
