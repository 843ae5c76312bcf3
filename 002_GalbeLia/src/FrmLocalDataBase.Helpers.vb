Imports System.IO
Imports SegmentParsing

Partial Public Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The path that ImportFile reads. OpenDirectory sets it to each file it finds before calling
    ''' ImportFile, so it must hold a path before any ImportFile call.
    ''' </summary>
    Private ImportFileName As String
    Private DicomDirectory As String
    ''' <summary>
    ''' The name of the first drive whose type is CD-ROM, or Nothing when the machine has none. It
    ''' is worked out once, when the form is built.
    ''' </summary>
    Private CDPath As String = DriveInfo.GetDrives().Where(Function(d) d.DriveType = DriveType.CDRom).Select(Function(d) d.Name).FirstOrDefault()
    Private BaseFolder As String
    Private NetworkMode As Integer
    Private ServerHeader As String
    Private rContinuedTask As String
    Private cLocal As String
    Private ClipboardImage As Image
    Private CurrentImage As Image

    ''' <summary>
    ''' Loads one file into the Study, Series and DCMFile tables and reuses rows that already exist.
    ''' A study is matched by accession number, a series by ID within that study, and a file by its
    ''' path, so importing the same file twice adds no rows. Each call then saves all three tables.
    ''' </summary>
    Private Sub ImportFile()
        AxezDICOMX1.DCMfilename = ImportFileName
        ' The header reaches this code only through the clipboard, so whatever text the clipboard
        ' holds next is what gets parsed. With no text there, the header stays empty.
        Dim copied As Boolean = AxezDICOMX1.DCMcopyHeader2Clipboard
        Dim header As String = ""
        If My.Computer.Clipboard.ContainsText() Then header = My.Computer.Clipboard.GetText()
        ' Joining onto "" turns a Nothing result into a string, so the comparison below always
        ' compares strings.
        Dim accession As String = "" & SegmentExtractor.ExtractSixteenthSegment(header)
        ' This searches every study row by its accession text and takes the first match, so
        ' duplicate accession numbers already in the table go to the earliest row.
        Dim study = DataBaseDataSet1.Study.FirstOrDefault(Function(s) s(DataBaseDataSet1.Study.Accession_NoColumn).ToString() = accession)
        If study Is Nothing Then
            ' This runs only when no study has this accession. The new row carries the same
            ' accession, so a later file with it finds this row.
            study = DataBaseDataSet1.Study.AddStudyRow("" & SegmentExtractor.ExtractReplacedSegment(header), "" & SegmentExtractor.ExtractSixthSegment(header), "" & SegmentExtractor.ExtractPatientName(header), "" & SegmentExtractor.ExtractAlternateDoubleSegment(header), "" & SegmentExtractor.ExtractSeventeenthSegment(header), "", "" & SegmentExtractor.ExtractFifteenthSegment(header), accession, "" & SegmentExtractor.ExtractEighteenthSegment(header), "")
        End If
        Dim seriesId As String = "" & SegmentExtractor.ExtractFirstSegment(header)
        ' The series lookup covers only the matched study's child rows, so the same series ID
        ' under two studies gives two series rows.
        Dim series = study.GetSeriesRows().FirstOrDefault(Function(s) s(DataBaseDataSet1.Series.Series_IDColumn).ToString() = seriesId)
        If series Is Nothing Then
            ' A new series takes its patient ID and modality from its study, and gets this file's
            ' path and its folder as values.
            series = DataBaseDataSet1.Series.AddSeriesRow(study(DataBaseDataSet1.Study.Patient_IDColumn).ToString(), study(DataBaseDataSet1.Study.ModalityColumn).ToString(), seriesId, "" & SegmentExtractor.ExtractUnsignedSegment(header), "" & SegmentExtractor.ExtractFourteenthSegment(header), "0", CStr(AxezDICOMX1.DCMimageSlices), ImportFileName, study, Path.GetDirectoryName(ImportFileName))
        End If
        ' Paths are compared with Equals on the stored value, which is case-sensitive, so the same
        ' file reached through a differently cased path counts as new.
        If Not series.GetChildRows(DataBaseDataSet1.Series.ChildRelations(0)).Any(Function(f) f(DataBaseDataSet1.DCMFile.FPathColumn).Equals(ImportFileName)) Then
            DataBaseDataSet1.DCMFile.AddDCMFileRow(series, ImportFileName)
            ' Image_Number is kept as text, so it is parsed, raised by one and written back: "4"
            ' becomes "5". A non-numeric value makes CInt throw.
            series.Image_Number = CStr(CInt(series.Image_Number) + 1)
        End If
        ' Study is saved first, then Series, then DCMFile, so parent rows reach the store before
        ' the rows that refer to them.
        Update_Study_to_Local()
        UpdateImageData()
        UpdateImagePaths()
    End Sub

    Private Sub OpenDirectory()
        ' Every file under the folder, at any depth and with any extension, goes through
        ' ImportFile one at a time. An exception from one file ends the loop for the rest.
        For Each fileName In Directory.GetFiles(DicomDirectory, "*", SearchOption.AllDirectories)
            ImportFileName = fileName
            ImportFile()
        Next
    End Sub

    ''' <summary>
    ''' Only the first row of OutputDir is shown. Later rows are ignored, and with no rows the text
    ''' boxes keep their values.
    ''' </summary>
    Private Sub ReadImagePaths()
        OpenConnection()
        Using reader = New Mono.Data.Sqlite.SqliteCommand("select KeyName, Value from OutputDir", SqlConn).ExecuteReader()
            If reader.Read() Then
                txtKeyName.Text = reader(0).ToString()
                txtOutputDir.Text = reader(1).ToString()
            End If
        End Using
    End Sub

    Private Sub Get_ImportedFiles(ByVal userid As Integer)
        BindingSource1.DataSource = DataBaseDataSet1.Study
        BindingSource2.DataSource = DataBaseDataSet1.Series
        ' Clearing DataSource first makes each grid drop its old binding before it takes the new
        ' one.
        DataGridView1.DataSource = Nothing
        DataGridView1.DataSource = BindingSource1
        DataGridView2.DataSource = Nothing
        DataGridView2.DataSource = BindingSource2
    End Sub

    ''' <summary>
    ''' Shows the file path and storage folder of the series row at BindingSource2's current
    ''' position. If no series row is current, nothing changes.
    ''' </summary>
    Private Sub Get_Files_ForSeries(ByVal userName As String)
        Dim view = TryCast(BindingSource2.Current, DataRowView)
        Dim series = If(view Is Nothing, Nothing, TryCast(view.Row, DataBaseDataSet.SeriesRow))
        If series Is Nothing Then Return
        txtPath.Text = series.DCMFile
        txtDataFolder.Text = series.SeriesStorage
    End Sub

    ''' <summary>
    ''' Writes pending Study changes (added, changed or deleted rows) through the adapter. The next
    ''' two methods do the same for Series and DCMFile.
    ''' </summary>
    Private Sub Update_Study_to_Local()
        StudyTableAdapter.Update(DataBaseDataSet1.Study)
    End Sub

    Private Sub UpdateImageData()
        SeriesTableAdapter.Update(DataBaseDataSet1.Series)
    End Sub

    Private Sub UpdateImagePaths()
        DCMFileTableAdapter.Update(DataBaseDataSet1.DCMFile)
    End Sub

    Private Sub UpdateDirectory(ByVal dirPath As String)
        txtDataFolder.Text = dirPath
    End Sub

    ''' <summary>
    ''' Imports a whole folder tree, such as a disc root, and then saves the tables once more. The
    ''' first failure shows its message and stops the import, and rows already saved stay saved.
    ''' </summary>
    Private Sub SaveCDdatatoDB(ByVal path As String)
        Try
            DicomDirectory = path
            OpenDirectory()
            Update_Study_to_Local()
            UpdateImageData()
            UpdateImagePaths()
        Catch ex As Exception
            frmerror.err.Text &= ex.Message
            frmerror.ShowDialog()
        End Try
    End Sub

    Private Sub centerMe(ByVal form As Form)
        ' Centres the form in the primary screen's working area using integer division. A
        ' 1920x1040 area and an 800x600 form give (560, 220).
        form.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - form.Width) \ 2, (Screen.PrimaryScreen.WorkingArea.Height - form.Height) \ 2)
    End Sub

    Private Sub OpenIncomingSCP()
        FrmIncomingSCP.Show()
    End Sub
End Class
