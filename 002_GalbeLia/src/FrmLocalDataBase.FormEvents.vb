' Event handlers for the local database form. On load, it fills the DCMFile, Series and Study
' tables, sets up the DICOM viewer control, shows the status captions, reads image paths and loads
' the current user's imported files. Choosing a file runs the import, and changing the grid
' selection reloads that series' files. Both the closing and closed events run the same save
' sequence, so a normal close runs it twice in a row.
Partial Public Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents RibbonGroupExtra As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PanelTools As System.Windows.Forms.Panel
    Friend WithEvents BtnScan As System.Windows.Forms.Button
    Friend WithEvents BtnMeasure As System.Windows.Forms.Button
    Friend WithEvents BtnContrast As System.Windows.Forms.Button
    Friend WithEvents BtnBrightnessContrast As System.Windows.Forms.Button
    Friend WithEvents BtnViewer As System.Windows.Forms.Button

    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImportFile.ItemClick
        ' The file name is cleared first so that a cancelled dialog leaves it empty. The empty
        ' check then stands in for the ignored dialog result, and the import runs only when a file
        ' was picked.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            ImportFileName = OpenFileDialog1.FileName
            ImportFile()
        End If
    End Sub

    Private Sub FrmLocalDataBase_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Update_Study_to_Local()
        UpdateImageData()
        ' Image paths are written back only when the login database type is 1. The study and image
        ' data are saved for every type.
        If LoginForm.DBtype = 1 Then
            UpdateImagePaths()
        End If
    End Sub

    Private Sub FrmLocalDataBase_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Update_Study_to_Local()
        UpdateImageData()
        If LoginForm.DBtype = 1 Then
            UpdateImagePaths()
        End If
    End Sub

    Private Sub FrmLocalDataBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DCMFileTableAdapter.Fill(DataBaseDataSet1.DCMFile)
        SeriesTableAdapter.Fill(DataBaseDataSet1.Series)
        StudyTableAdapter.Fill(DataBaseDataSet1.Study)
        Try
            ' Viewer settings sit in a try block with an empty catch, so a failure here does not
            ' stop the rest of the load.
            AxezDICOMX1.DCMtoolbar = False
            AxezDICOMX1.DCMbestFitZoom = True
            AxezDICOMX1.DCMoverlayOn = False
        Catch ex As Exception
        End Try
        Me.LblStatus1.Caption = ResourceLanguage.GetString(48052) & rContinuedTask
        Me.LblStatus2.Caption = ResourceLanguage.GetString(48070) & cLocal
        ReadImagePaths()
        Get_ImportedFiles(LoginForm.userid)
    End Sub

    Private Sub FrmLocalDataBase_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Visibility changes both on show and on hide, and each change refills Series and Study
        ' but not DCMFile.
        centerMe(Me)
        SeriesTableAdapter.Fill(DataBaseDataSet1.Series)
        StudyTableAdapter.Fill(DataBaseDataSet1.Study)
    End Sub

    Private Sub grdImportedFiles_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.SelectionChanged
        ' The user name is passed here, while the load uses the user id.
        Get_Files_ForSeries(LoginForm.UserName)
    End Sub

End Class
