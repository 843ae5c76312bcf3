Imports System.IO
Imports GalbeLia
Imports GalbeLia.DataBaseDataSetTableAdapters
Imports Mono.Data.Sqlite

Public Class Database002Tests
    Implements IDisposable

    ''' <summary>
    ''' A fresh folder per test, since xUnit builds a new instance for each; Dispose closes the
    ''' shared connection before deleting the folder.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The connection is shared, so it is closed before its connection string is pointed at the
        ' per-test file.
        SqlConn.Close()
        SqlConn.ConnectionString = "Data Source=" & Path.Combine(folder, "DataBase.db3")
        ' The inserts below need the tables to exist once this returns.
        OpenConnection()
        Run("insert into Study (Patient_ID, Patient_Name, Accession_No) values (@p0, @p1, @p2)", "P1", "DOE^JANE", "ACC1")
        ' StudyKey holds the study's accession number, which is what links the series to the study
        ' row for GetSeriesRows.
        Run("insert into Series (Patient_ID, Series_Description, StudyKey, SeriesStorage) values (@p0, @p1, @p2, @p3)", "P1", "CHEST", "ACC1", "/data/s1")
        ' The file row's Patient_ID holds the accession number too.
        Run("insert into DCMFile (Patient_ID, FPath) values (@p0, @p1)", "ACC1", "/data/s1/1.dcm")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlConn.Close()
        Directory.Delete(folder, True)
    End Sub

    Private Shared Function Run(sql As String, ParamArray values() As Object) As Object
        Using cmd As New SqliteCommand(sql, SqlConn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub AdaptersFillStudySeriesAndFilesFromTheDatabase()
        Dim ds As New DataBaseDataSet()
        ' Each Fill returns the number of rows loaded, one per table here.
        Assert.Equal(1, New StudyTableAdapter().Fill(ds.Study))
        Assert.Equal(1, New SeriesTableAdapter().Fill(ds.Series))
        Assert.Equal(1, New DCMFileTableAdapter().Fill(ds.DCMFile))
        Assert.Equal("DOE^JANE", ds.Study(0).Patient_Name)
        Assert.Equal("CHEST", ds.Study(0).GetSeriesRows()(0).Series_Description)
        Assert.Equal("/data/s1/1.dcm", ds.DCMFile(0).FPath)
    End Sub

    <Fact>
    Public Sub UpdateSavesAChangedStudyRow()
        Dim ds As New DataBaseDataSet()
        Dim adapter As New StudyTableAdapter()
        adapter.Fill(ds.Study)
        ds.Study(0).Patient_Name = "ROE^JOHN"
        ' Update returns the changed row count, and the value is then read straight from the table
        ' to show it was written.
        Assert.Equal(1, adapter.Update(ds.Study))
        Assert.Equal("ROE^JOHN", Run("select Patient_Name from Study where Accession_No = @p0", "ACC1"))
    End Sub

    ' A schema set that already holds the data set's schema behind another one of its namespace gets no second copy.
    <Fact>
    Public Sub TypedSchemaIsAddedToASchemaSetOnce()
        Dim xs As New Xml.Schema.XmlSchemaSet()
        xs.Add(New Xml.Schema.XmlSchema())
        DataBaseDataSet.GetTypedDataSetSchema(xs)
        DataBaseDataSet.GetTypedDataSetSchema(xs)
        Assert.Equal(2, xs.Count)
    End Sub

    <Fact>
    Public Sub OutputFolderUpdateStoresTheValueUnderItsKey()
        ' The key name is expected to be the two text boxes joined, Out and Dir giving OutDir,
        ' which is why this row is the one updated.
        Run("insert into OutputDir (KeyName, Value) values (@p0, @p1)", "OutDir", "/old")
        Using form As New FrmLocalDataBase()
            form.txtKeyName.Text = "Out"
            form.txtKeyValue.Text = "Dir"
            form.txtOutputDir.Text = "/new"
            form.txtPath.Text = "/data/s1"
            form.GetType().GetMethod("btnUpdatePath_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})
            Assert.Equal("/new", Run("select Value from OutputDir where KeyName = @p0", "OutDir"))
            ' The update also copies the path box into the data folder box.
            Assert.Equal("/data/s1", form.txtDataFolder.Text)
        End Using
    End Sub
End Class
