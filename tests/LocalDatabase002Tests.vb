Imports System.IO
Imports System.Reflection
Imports GalbeLia
Imports Mono.Data.Sqlite

' What the local-database window does, each task through its own handlers, on a database file in a temp folder.
Public Class LocalDatabase002Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new instance, so each has its own random temp folder; the database file and
    ''' every header file live under it, and Dispose removes them all at once.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly images As String = Path.Combine(folder, "images")
    ''' <summary>
    ''' Not ReadOnly because the output-folder test swaps in a second window; Dispose then disposes
    ''' whichever instance is current.
    ''' </summary>
    Private form As FrmLocalDataBase

    Public Sub New()
        ' Creating images\sub also creates folder and images, so the database file, the headers
        ' and the subfolder files all have a parent.
        Directory.CreateDirectory(Path.Combine(images, "sub"))
        ' SqlConn is the program's shared connection; it is closed first so its connection string
        ' can be pointed at this test's file.
        SqlConn.Close()
        SqlConn.ConnectionString = "Data Source=" & Path.Combine(folder, "DataBase.db3")
        ' The inserts that follow rely on the Study, Series and DCMFile tables existing once this
        ' returns on a new, empty file.
        OpenConnection()
        ' The seed is one study, ACC1. It shows as the single row of each grid, so imported rows
        ' sit at index 1 and later.
        Run("insert into Study (Patient_ID, Patient_Name, Accession_No) values ('P1', 'ROE^JOHN', 'ACC1')")
        ' The seeded series links to its study through StudyKey = 'ACC1', and SeriesStorage and
        ' DCMFile hold plain path strings; the selection test expects these two back.
        Run("insert into Series (Patient_ID, Series_ID, StudyKey, SeriesStorage, DCMFile) values ('P1', '1.1', 'ACC1', '/data/s1', '/data/s1/1.dcm')")
        ' Two file rows are seeded, so an imported file lands at DCMFile(2), and one import brings
        ' the table's count to 3.
        Run("insert into DCMFile (Patient_ID, FPath) values ('ACC1', '/data/s1/1.dcm'), ('ACC1', '/data/s1/2.dcm')")
        form = New FrmLocalDataBase()
        ' Show and then DoEvents so the Load handler has filled both grids before any test asserts
        ' on them.
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The window is disposed before the connection is closed, and the connection is closed
        ' before the folder holding the database file is deleted recursively.
        form.Dispose()
        SqlConn.Close()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row, or Nothing for the seeding inserts.
    ''' SQLite's count(*) comes back as a Long, which is why a test compares against 3L.
    ''' </summary>
    Private Shared Function Run(sql As String) As Object
        Using cmd As New SqliteCommand(sql, SqlConn)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' A header as the viewer copies it: each line's tag, a field, the value and four trailing characters.
    Private Function Header(name As String, patient As String, accession As String, uid As String) As String
        ' The name may hold a subfolder, as in sub\b.dcm, so a file lands in images or below it.
        Dim file = Path.Combine(images, name)
        ' Worked example for accession ACC2: the PV2 line "PV2|1|IDACC2xxxx" becomes Patient_ID
        ' "IDACC2", OBR gives Modality "CT", and OBX gives Accession_No "ACC2"; the import test
        ' asserts exactly these.
        IO.File.WriteAllText(file, "PID|1|" & patient & "xxxx" & vbCrLf & "PV2|1|ID" & accession & "xxxx" & vbCrLf &
            "OBR|1|CTxxxx" & vbCrLf & "OBX|1|" & accession & "xxxx" & vbCrLf & "DTM|1|" & uid & "xxxx" & vbCrLf)
        ' The full path is returned because the tests compare it with the stored DCMFile, FPath
        ' and txtPath values.
        Return file
    End Function

    ' Calls a handler as its control would, while a timer answers the topmost dialog: with the
    ' button that answer names, else Yes, OK or Cancel, else by closing it.
    Private Sub Click(handler As String, Optional answer As Func(Of Form, String) = Nothing)
        ' A WinForms timer ticks on the UI thread, so it still fires while a handler sits in a
        ' modal dialog's message loop.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' The newest visible form other than the window under test
                                   ' counts as the topmost dialog. A form left visible from an
                                   ' earlier step would be picked instead, which is why the viewer
                                   ' test closes DInfo first.
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot form AndAlso f.Visible)
                                   ' With no dialog up yet the tick does nothing. The timer keeps
                                   ' running, so a handler that opens several dialogs in turn gets
                                   ' each one answered.
                                   If dialog Is Nothing Then Return
                                   Dim text = If(answer Is Nothing, Nothing, answer(dialog))
                                   ' An answer of Nothing, either no callback or a callback that
                                   ' declines, picks the first Yes, OK or Cancel button in control
                                   ' order.
                                   Dim button = dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = text OrElse (text Is Nothing AndAlso {"Yes", "OK", "Cancel"}.Contains(b.Text)))
                                   ' The click or close is posted with BeginInvoke, so the tick
                                   ' handler returns before the dialog starts closing.
                                   dialog.BeginInvoke(If(button Is Nothing, New Action(AddressOf dialog.Close), New Action(AddressOf button.PerformClick)))
                               End Sub
        timer.Start()
        Try
            ' The handlers are private, so they are found through reflection and get the window as
            ' sender and Nothing as event args. Any exception they throw arrives wrapped in a
            ' TargetInvocationException.
            form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, Nothing})
        Finally
            ' Disposing the timer in Finally stops it from answering dialogs that a later Click or
            ' assertion opens.
            timer.Dispose()
        End Try
        ' DoEvents runs the posted clicks and any grid updates the handler queued before the
        ' caller asserts.
        Application.DoEvents()
    End Sub

    ' Sets the dialog's result field while it is open, then cancels it, which leaves the field set.
    Private Shared Function Cancel(setField As Action) As String
        ' Every tick that finds the dialog runs setField again; it writes the same value each
        ' time, so repeats do no harm.
        setField()
        Return "Cancel"
    End Function

    ' Picks the folder in the folder dialog, or cancels it for Nothing; other dialogs get the default answer.
    Private Shared Function Choose(target As String) As Func(Of Form, String)
        Return Function(dialog)
                   ' A non-public field named owner on the shown form's type is what links it to
                   ' its dialog component. Forms without that field, or whose owner is not a
                   ' FolderBrowserDialog, get the default answer.
                   Dim owner = dialog.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Dim folderDialog = If(owner Is Nothing, Nothing, TryCast(owner.GetValue(dialog), FolderBrowserDialog))
                   If folderDialog Is Nothing Then Return Nothing
                   If target Is Nothing Then Return "Cancel"
                   ' SelectedPath is set before OK is clicked, so the handler reads the chosen
                   ' folder once ShowDialog returns.
                   folderDialog.SelectedPath = target
                   Return "OK"
               End Function
    End Function

    ' Types a file name into the save dialog and saves.
    Private Shared Function SaveAs(file As String) As Func(Of Form, String)
        Return Function(dialog)
                   ' The file-name box is the first plain drop-down ComboBox among the dialog's
                   ' top-level controls; a dialog without one gets the default answer.
                   Dim name = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   If name Is Nothing Then Return Nothing
                   name.Text = file
                   Return "Save"
               End Function
    End Function

    <Fact>
    Public Sub OpeningListsTheStoredStudiesAndSeries()
        Assert.Equal(1, form.DataGridView1.Rows.Count)
        Assert.Equal(1, form.DataGridView2.Rows.Count)
        ' After loading, the viewer control is in best-fit zoom and the status caption is empty.
        Assert.True(form.AxezDICOMX1.DCMbestFitZoom)
        Assert.Equal("", form.LblStatus1.Caption)
    End Sub

    <Fact>
    Public Sub ImportingAFileListsItUnderItsStudyAndSeries()
        Dim file = Header("a.dcm", "DOE^JANE", "ACC2", "2.1")
        Click("btnBrowse_Click", Function(d) Cancel(Sub() form.OpenFileDialog1.FileName = file))
        ' Index 1 is the imported study, because index 0 is the seeded ACC1.
        Dim study = form.DataBaseDataSet1.Study(1)
        Assert.Equal({"IDACC2", "CT", "DOE^JANE", "ACC2"}, {study.Patient_ID, study.Modality, study.Patient_Name, study.Accession_No})
        Assert.Equal(2, form.DataGridView1.Rows.Count)
        Dim series = form.DataBaseDataSet1.Series(1)
        ' The header's DTM value becomes Series_ID, its accession becomes UNnum, the file's folder
        ' becomes SeriesStorage, and Image_Number is the text "1".
        Assert.Equal({"2.1", "ACC2", images, file, "1"}, {series.Series_ID, series.UNnum, series.SeriesStorage, series.DCMFile, series.Image_Number})
        ' DCMFile(2) is the imported row, following the two seeded ones.
        Assert.Equal(file, form.DataBaseDataSet1.DCMFile(2).FPath)
    End Sub

    <Fact>
    Public Sub ImportingAFolderAddsEveryFileBelowIt()
        Header("a.dcm", "DOE^JANE", "ACC2", "2.1")
        ' b.dcm sits one level down in images\sub, so finding it shows that the folder import goes
        ' below the chosen folder.
        Header(Path.Combine("sub", "b.dcm"), "DOE^JANE", "ACC2", "2.1")
        Header("c.dcm", "DOE^JANE", "ACC2", "2.2")
        Click("bbiSelectFolder_ItemClick", Function(d) Cancel(Sub() form.FolderBrowserDialog1.SelectedPath = images))
        ' Two studies means the seed plus one for ACC2: three files with the same accession make a
        ' single study.
        Assert.Equal(2, form.DataBaseDataSet1.Study.Count)
        ' Each series counts its own files: a, c and sub/b come as series 2.1, 2.2 and 2.1 of one study.
        Assert.Equal({"2", "1"}, {"2.1", "2.2"}.Select(Function(id) form.DataBaseDataSet1.Series.First(Function(s) s.Series_ID = id).Image_Number))
        ' Five file rows: the two seeded ones plus the three imported.
        Assert.Equal(5, form.DataBaseDataSet1.DCMFile.Count)
    End Sub

    <Fact>
    Public Sub RefreshReloadsTheDatabaseWithTheImportsAndClearEmptiesTheLists()
        Click("btnBrowse_Click", Function(d) Cancel(Sub() form.OpenFileDialog1.FileName = Header("a.dcm", "DOE^JANE", "ACC2", "2.1")))
        ' Reading back through SQL shows the import reached the database file, not just the
        ' window's DataSet.
        Assert.Equal("DOE^JANE", Run("select Patient_Name from Study where Accession_No = 'ACC2'"))
        ' This row is written behind the window's back, so only a real reload can make ACC9
        ' appear.
        Run("insert into Study (Patient_ID, Accession_No) values ('P9', 'ACC9')")
        Click("bbiRefresh_ItemClick")
        Assert.Equal({"ACC1", "ACC2", "ACC9"}, form.DataBaseDataSet1.Study.Select(Function(s) s.Accession_No))
        ' Two series: the seeded 1.1 plus the imported 2.1.
        Assert.Equal(2, form.DataBaseDataSet1.Series.Count)
        Click("btnClear_Click")
        ' Clear empties both grids, so their combined row count is zero.
        Assert.Equal(0, form.DataGridView1.Rows.Count + form.DataGridView2.Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdatePathStoresTheOutputFolderThatTheNextWindowShows()
        ' A new window starts with key name OutputDir and an empty key value and output folder.
        Assert.Equal({"OutputDir", "", ""}, {form.txtKeyName.Text, form.txtKeyValue.Text, form.txtOutputDir.Text})
        form.txtOutputDir.Text = images
        Click("btnUpdatePath_Click")
        form.Dispose()
        ' A fresh instance still shows the folder, so the saved value outlives the window that
        ' saved it.
        form = New FrmLocalDataBase()
        form.Show()
        Assert.Equal(images, form.txtOutputDir.Text)
    End Sub

    <Fact>
    Public Sub SelectingASeriesShowsItsFileAndFolder()
        Dim file = Header("a.dcm", "DOE^JANE", "ACC2", "2.1")
        Click("btnBrowse_Click", Function(d) Cancel(Sub() form.OpenFileDialog1.FileName = file))
        ' Moving the current cell to row 1, the imported series, fires the grid's selection
        ' handlers; DoEvents lets them run.
        form.DataGridView2.CurrentCell = form.DataGridView2.Rows(1).Cells(6)
        Application.DoEvents()
        Assert.Equal({file, images}, {form.txtPath.Text, form.txtDataFolder.Text})
        ' Going back to row 0 shows the seeded paths, so the text boxes follow the selected row
        ' rather than the last import.
        form.DataGridView2.CurrentCell = form.DataGridView2.Rows(0).Cells(6)
        Application.DoEvents()
        Assert.Equal({"/data/s1/1.dcm", "/data/s1"}, {form.txtPath.Text, form.txtDataFolder.Text})
    End Sub

    <Fact>
    Public Sub CopyPutsEachFileUnderThePathIntoTheChosenFolderOnceAndACancelCopiesNothing()
        Header("a.dcm", "DOE^JANE", "ACC2", "2.1")
        Header(Path.Combine("sub", "b.dcm"), "DOE^JANE", "ACC2", "2.1")
        Dim targets = {"copy", "copy2", "current"}.Select(Function(name) Directory.CreateDirectory(Path.Combine(folder, name)).FullName).ToArray()
        ' GetFiles reads only the target's top level, so finding b.dcm there shows that files from
        ' images\sub are copied flat beside a.dcm.
        Dim copied As Func(Of Integer, IEnumerable(Of String)) = Function(t) Directory.GetFiles(targets(t)).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f)
        ' The copy source is the folder in txtPath, here the whole images tree.
        form.txtPath.Text = images
        Click("bbiCopyFiles_ItemClick", Choose(targets(0)))
        Assert.Equal({"a.dcm", "b.dcm"}, copied(0))
        ' A second copy lists and copies only its own path's files.
        form.txtPath.Text = Path.Combine(images, "sub")
        Click("bbiCopyFiles_ItemClick", Choose(targets(1)))
        Assert.Equal({"b.dcm"}, copied(1))
        ' After the second copy the list holds one entry, b.dcm, so each copy refills lstFiles
        ' instead of adding to it.
        Assert.Equal(1, form.lstFiles.Items.Count)
        ' A cancelled folder dialog copies nothing, not even into the current directory.
        Dim current = Environment.CurrentDirectory
        Try
            ' The current directory is an empty target, so a cancelled dialog that still copied to
            ' a relative location would leave files there; both the menu handler and the button
            ' handler are tried.
            Environment.CurrentDirectory = targets(2)
            Click("bbiCopyFiles_ItemClick", Choose(Nothing))
            Click("btnCopyFiles_Click", Choose(Nothing))
        Finally
            ' The current directory belongs to the whole process, so it is restored even when a
            ' handler throws.
            Environment.CurrentDirectory = current
        End Try
        Assert.Empty(copied(2))
    End Sub

    ' Refresh deletes the named folder inside the base folder, never the folder above it.
    <Fact>
    Public Sub RefreshKeepsTheFolderAboveTheBaseFolder()
        Dim current = Environment.CurrentDirectory
        Try
            ' The base folder is images\sub\base. The name ".." would resolve from it to
            ' images\sub, which must survive the refresh.
            Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(images, "sub", "base")).FullName
            form.txtFolderName.Text = ".."
            Click("RefreshLocalDatabase")
        Finally
            Environment.CurrentDirectory = current
        End Try
        Assert.True(Directory.Exists(Path.Combine(images, "sub")))
    End Sub

    <Fact>
    Public Sub ExportCopiesAndRenameMovesTheFileOrReportsAnExistingTarget()
        Dim source = Header("a.dcm", "DOE^JANE", "ACC2", "2.1")
        Dim copy = Path.Combine(folder, "export.dcm")
        form.txtPath.Text = source
        ' The export reads the source from txtPath and writes a copy with the same content to the
        ' name typed into the save dialog.
        Click("bbiExport_ItemClick", SaveAs(copy))
        Assert.Equal(IO.File.ReadAllText(source), IO.File.ReadAllText(copy))
        ' The error text is reset so that any text afterwards can only come from this rename.
        frmerror.err.Text = ""
        ' Renaming onto export.dcm, which now exists, reports an error. The source stays in place,
        ' so the next rename can still move it.
        Click("BtnPCNRename_Click", SaveAs(copy))
        Assert.NotEqual("", frmerror.err.Text)
        Click("BtnPCNRename_Click", SaveAs(Path.Combine(folder, "renamed.dcm")))
        ' After a rename to a new name the source is gone and the target exists, so rename moves
        ' the file.
        Assert.False(IO.File.Exists(source))
        Assert.True(IO.File.Exists(Path.Combine(folder, "renamed.dcm")))
    End Sub

    <Fact>
    Public Sub OpenShowsTheNoticeWithoutAFileAndTheFileInAViewerWindow()
        Dim shown As String = Nothing
        form.txtPath.Text = ""
        ' With an empty path the handler shows DInfo and returns with it still visible; it is
        ' closed so the next Click does not take it for the topmost dialog.
        Click("dicomviewer")
        Assert.True(DInfo.Visible)
        DInfo.Close()
        form.txtPath.Text = Header("a.dcm", "DOE^JANE", "ACC2", "2.1")
        Click("dicomviewer", Function(d)
                                 ' Each dialog the timer meets passes through this callback; only
                                 ' the viewer window's file name is recorded. Nothing is returned,
                                 ' so the window gets the default button or is closed.
                                 If TypeOf d Is frmDicom Then shown = CType(d, frmDicom).axDicomViewer.DCMfilename
                                 Return Nothing
                             End Function)
        Assert.Equal(form.txtPath.Text, shown)
    End Sub

    <Fact>
    Public Sub NetworkBrowserListTakesTheFileAndReportsTheBlankFolderPattern()
        ' This is the program's default instance of the network browser; it lives across tests, so
        ' its list is emptied first.
        Dim list = Global.GalbeLia.My.MyProject.Forms.FrmNetworkBrowser.LstFiles
        list.Items.Clear()
        form.txtPath.Text = Header("a.dcm", "DOE^JANE", "ACC2", "2.1")
        Click("bbiAddToNetworkBrowser_ItemClick")
        Assert.Equal({form.txtPath.Text}, list.Items.Cast(Of String)())
        ' The hidden search patterns are blank, which Mono refuses as an invalid path.
        frmerror.err.Text = ""
        form.txtPath.Text = images
        Click("bbiSendToNetworkBrowser_ItemClick")
        ' The count stays at 1: sending a folder adds nothing to the list, and the error text
        ' shows a report was made.
        Assert.Equal(1, list.Items.Count)
        Assert.NotEqual("", frmerror.err.Text)
    End Sub

    <Fact>
    Public Sub ClosingSavesTheImportedStudies()
        Click("btnBrowse_Click", Function(d) Cancel(Sub() form.OpenFileDialog1.FileName = Header("a.dcm", "DOE^JANE", "ACC2", "2.1")))
        form.Close()
        ' Close disposes the window, and the saving must already have happened by the time the
        ' queries below run.
        Assert.True(form.IsDisposed)
        Assert.Equal("DOE^JANE", Run("select Patient_Name from Study where Accession_No = 'ACC2'"))
        ' The stored folder of the imported series is the images folder, and the file count of 3
        ' is the two seeded rows plus the one import.
        Assert.Equal(images, Run("select SeriesStorage from Series where StudyKey = 'ACC2'"))
        Assert.Equal(3L, Run("select count(*) from DCMFile"))
    End Sub
End Class
