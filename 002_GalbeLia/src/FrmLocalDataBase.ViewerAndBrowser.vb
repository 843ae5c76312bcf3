Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraBars

Partial Public Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

#Region "Viewer"
    ''' <summary>
    ''' Loads the selected file into the shared frmDicom instance but does not show that window.
    ''' With an empty path, the info dialog opens modally instead.
    ''' </summary>
    Private Sub OpenInViewer(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnViewer.Click
        If txtPath.Text <> "" Then
            ' The zoom steps are wrapped on their own, so a failure there is ignored and the
            ' colour scheme and file are still set.
            Try
                frmDicom.axDicomViewer.DCMbestFitZoom = True
                frmDicom.barzoom.EditValue = frmDicom.axDicomViewer.DCMzoomPct
                frmDicom.axDicomViewer.DCMbestFitZoom = True
            Catch ex As Exception
            End Try
            frmDicom.axDicomViewer.DCMcolorScheme = AppGlobals.State.ColorScheme
            frmDicom.axDicomViewer.DCMfilename = txtPath.Text
            ' An image on the clipboard replaces the stored one. Otherwise the image kept from an
            ' earlier call, if there is one, is used again.
            If My.Computer.Clipboard.ContainsImage() Then
                ClipboardImage = My.Computer.Clipboard.GetImage()
            End If
            ' If no image was ever stored, CurrentImage is Nothing and the first property read
            ' throws. BarStaticItem4 is then left cleared while the other captions keep their old
            ' values.
            Try
                CurrentImage = ClipboardImage
                frmDicom.BarStaticItem4.Caption = ""
                frmDicom.BarStaticItem4.Caption = CStr(CurrentImage.HorizontalResolution)
                frmDicom.BarStaticItem5.Caption = CStr(CurrentImage.VerticalResolution)
                frmDicom.BarStaticItem6.Caption = CStr(CurrentImage.Width)
                frmDicom.BarStaticItem30.Caption = CStr(CurrentImage.Height)
            Catch ex As Exception
            End Try
        Else
            DInfo.infotext.Text = ""
            DInfo.ShowDialog()
        End If
    End Sub
#End Region

#Region "Browser Form functions"
    Private Sub AddFileToBrowser(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Adds the selected path even when it is empty or already listed. The timer shows the
        ' list's count.
        FrmNetworkBrowser.LstFiles.Items.Add(txtPath.Text)
    End Sub

    ''' <summary>
    ''' On each tick, the ribbon shows the browser's file count and NetworkMode. Any non-zero mode
    ''' shows BarButtonItem11, and zero hides it.
    ''' </summary>
    Private Sub ChangeRibbonFlag(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        BarEditItemHeader1.EditValue = FrmNetworkBrowser.LstFiles.Items.Count
        BarEditItemHeader2.EditValue = NetworkMode
        If NetworkMode <> 0 Then
            BarButtonItem11.Visibility = BarItemVisibility.Always
        Else
            BarButtonItem11.Visibility = BarItemVisibility.Never
        End If
        Try
            LblStatus3.Caption = "" & ServerHeader
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Rename"
    ''' <summary>
    ''' File.Move moves the file on disk only. txtPath keeps the old path, and if the target already
    ''' exists, Move throws and the message is added to the error window.
    ''' </summary>
    Private Sub BtnPCNRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave2.ItemClick
        If txtPath.Text <> "" Then
            Dim renameDialog As New SaveFileDialog
            If renameDialog.ShowDialog = DialogResult.OK Then
                Try
                    File.Move(txtPath.Text, renameDialog.FileName)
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
#End Region

#Region "Folder Files"
    ''' <summary>
    ''' Runs six searches under the selected file's folder and adds the results to the browser list
    ''' in turn. The list is not cleared first, so repeated runs pile up entries. A failing search
    ''' stops the rest, and files already added stay.
    ''' </summary>
    Private Sub LoadFolderFiles(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim searchFolder As String
        Try
            Dim filePath As String
            Dim folder As String = ""
            filePath = txtPath.Text
            folder = Path.GetDirectoryName(filePath)
            searchFolder = folder
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
            FrmNetworkBrowser.LstFiles.Items.AddRange(Directory.GetFiles(searchFolder & "", "", SearchOption.AllDirectories))
        Catch ex As Exception
            frmerror.err.Text &= ex.Message
            frmerror.ShowDialog()
        End Try
    End Sub
#End Region

#Region "Local Data base"
    Private Sub RefreshLocalDatabase(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Clears the pools and reopens the connection. Any failure here is ignored and the
            ' steps below still run.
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
                SqlText = "" & "@dbName" & ""
                SqlCmd.CommandText = SqlText
                SqlCmd.Connection = SqlConn
                ' The typed name goes in as a parameter, which both statements use.
                SqlCmd.Parameters.Clear()
                SqlCmd.Parameters.AddWithValue("@dbName", dbName)
                Try
                    SqlCmd.ExecuteNonQuery()
                Catch ex As Exception
                    frmerror.err.Text &= ex.Message
                    frmerror.ShowDialog()
                End Try
                SqlText = "" & "@dbName" & ""
                SqlCmd.CommandText = SqlText
                SqlCmd.Connection = SqlConn
                Try
                    SqlCmd.ExecuteNonQuery()
                Catch ex As Exception
                    frmerror.err.Text &= ex.Message
                    frmerror.ShowDialog()
                End Try
                Me.Refresh()
                ' Reloads both tables from the store after the two statements, so the grids show
                ' what the store now holds.
                SeriesTableAdapter.Fill(DataBaseDataSet1.Series)
                StudyTableAdapter.Fill(DataBaseDataSet1.Study)
            Catch ex As Exception
                frmerror.err.Text &= ex.Message
                frmerror.ShowDialog()
            End Try
            Try
                ' The name must be one folder inside the base folder: not empty, "." or "..", nor a path.
                If txtFolderName.Text.Trim("."c, " "c) = "" OrElse txtFolderName.Text.IndexOfAny({"/"c, "\"c, ":"c}) >= 0 Then Throw New ArgumentException("Not a folder name: " & txtFolderName.Text)
                ' The delete is recursive and removes the folder with everything in it. On
                ' failure, the error text is replaced rather than added to.
                Directory.Delete(BaseFolder & "" & txtFolderName.Text & "", True)
            Catch ex As Exception
                frmerror.err.Text = ex.ToString()
                frmerror.ShowDialog()
            End Try
        Catch ex As Exception
            frmerror.err.Text &= ex.Message
            frmerror.ShowDialog()
        End Try
    End Sub
#End Region

End Class
