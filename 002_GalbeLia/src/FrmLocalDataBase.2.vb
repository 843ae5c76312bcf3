Partial Public Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button

    Friend WithEvents Series_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Series_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Body_part As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Image_Number As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Frames As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clearing the name first means a cancelled dialog leaves it empty, so the previous file
        ' is not imported again.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            ImportFileName = OpenFileDialog1.FileName
            ImportFile()
        End If
    End Sub

    Private Sub FrmLocalDataBase_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Update_Study_to_Local()
        UpdateImageData()
        ' Studies and image data are always saved, but image paths only when the database type is
        ' 1.
        If LoginForm.DBtype = 1 Then
            UpdateImagePaths()
        End If
    End Sub

    Private Sub FrmLocalDataBase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Update_Study_to_Local()
        UpdateImageData()
        If LoginForm.DBtype = 1 Then
            UpdateImagePaths()
        End If
    End Sub

    Private Sub FrmLocalDataBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        objdaDCMFile.Fill(ds.DCMFile)
        objdaImportedSeries.Fill(ds.Series)
        objdaImportedFile.Fill(ds.Study)
        Try
            ' Viewer setting errors are ignored so the form still loads without them.
            AxEzDICOMx11.DCMtoolbar = False
            AxEzDICOMx11.DCMbestFitZoom = True
            AxEzDICOMx11.DCMoverlayOn = False
        Catch ex As Exception
        End Try
        Me.oContinueTaskInfo.Caption = ResourceLanguage.GetString(48052) & rContinuedTask
        Me.oDeleteUrl.Caption = ResourceLanguage.GetString(48070) & cLocal
        ReadImagePaths()
        Get_ImportedFiles(LoginForm.userid)
    End Sub

    ''' <summary>
    ''' This runs on every show and hide, refilling Series and Study each time; DCMFile is filled
    ''' only on Load.
    ''' </summary>
    Private Sub FrmLocalDataBase_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        centerMe(Me)
        objdaImportedSeries.Fill(ds.Series)
        objdaImportedFile.Fill(ds.Study)
    End Sub

    ''' <summary>
    ''' Every selection change reloads the file list for the chosen series.
    ''' </summary>
    Private Sub grdImportedFiles_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Get_Files_ForSeries(LoginForm.UserName)
    End Sub

End Class
