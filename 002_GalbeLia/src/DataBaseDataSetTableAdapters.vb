' The TableAdapters of DataBaseDataSet: they fill and save its tables on the local SQLite database.
Imports Mono.Data.Sqlite

Namespace DataBaseDataSetTableAdapters

    ''' <summary>
    ''' Base for the adapters below: each subclass passes a table name and its column list, and
    ''' FillTable and UpdateTable build every SQL statement from those two, running it on SqlConn
    ''' after calling OpenConnection.
    ''' </summary>
    Public MustInherit Class LocalTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private ReadOnly tableName As String
        ''' <summary>
        ''' Order matters here: both methods map the i-th name to the i-th DataTable column by
        ''' position, so the list must follow the DataTable's column order.
        ''' </summary>
        Private ReadOnly columns() As String

        Protected Sub New(ByVal tableName As String, ByVal ParamArray columns() As String)
            Me.tableName = tableName
            Me.columns = columns
            ' Defaults to True, so a Fill replaces the table's rows unless a caller turns this
            ' off.
            Me.ClearBeforeFill = True
        End Sub

        Public Property ClearBeforeFill As Boolean

        ''' <summary>
        ''' Reads every row of the table and returns how many were read. With acceptChanges True,
        ''' LoadDataRow leaves loaded rows Unchanged, so a following UpdateTable sends none of them
        ''' back. With ClearBeforeFill off, rows are added, or merged where the DataTable has a
        ''' primary key.
        ''' </summary>
        Protected Function FillTable(ByVal dataTable As DataTable) As Integer
            OpenConnection()
            If Me.ClearBeforeFill Then dataTable.Clear()
            Dim count As Integer
            Using cmd As New SqliteCommand("select " & String.Join(", ", columns) & " from " & tableName, SqlConn)
                Using reader = cmd.ExecuteReader()
                    Do While reader.Read()
                        ' Sized to the column count, so GetValues fills exactly one value per
                        ' selected column.
                        Dim values(columns.Length - 1) As Object
                        reader.GetValues(values)
                        dataTable.LoadDataRow(values, True)
                        count += 1
                    Loop
                End Using
            End Using
            Return count
        End Function

        ''' <summary>
        ''' Writes Added, Modified and Deleted rows back one at a time and returns the sum of
        ''' affected database rows.
        ''' </summary>
        Protected Function UpdateTable(ByVal dataTable As DataTable) As Integer
            OpenConnection()
            Dim count As Integer
            ' Matches a row by all its original values; "is" rather than "=" lets NULL columns
            ' match too. Every database row equal to the original in all columns is affected, so
            ' deleting one of two identical rows reports 2.
            Dim original = String.Join(" and ", columns.Select(Function(c, i) c & " is @o" & i))
            For Each row As DataRow In dataTable.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted)
                ' The command starts as the delete; added and modified rows replace its text, so
                ' deleted rows keep it.
                Using cmd As New SqliteCommand("delete from " & tableName & " where " & original, SqlConn)
                    If row.RowState = DataRowState.Added Then
                        cmd.CommandText = "insert into " & tableName & " (" & String.Join(", ", columns) & ") values (" & String.Join(", ", columns.Select(Function(c, i) "@n" & i)) & ")"
                    ElseIf row.RowState = DataRowState.Modified Then
                        cmd.CommandText = "update " & tableName & " set " & String.Join(", ", columns.Select(Function(c, i) c & " = @n" & i)) & " where " & original
                    End If
                    ' Deleted rows get only the @o values, added rows only the @n values, modified
                    ' rows both; for DCMFile an update binds @n0, @o0, @n1, @o1.
                    For i = 0 To columns.Length - 1
                        If row.RowState <> DataRowState.Deleted Then cmd.Parameters.AddWithValue("@n" & i, row(i))
                        If row.RowState <> DataRowState.Added Then cmd.Parameters.AddWithValue("@o" & i, row(i, DataRowVersion.Original))
                    Next
                    count += cmd.ExecuteNonQuery()
                End Using
                ' Accepting after each row marks it Unchanged, or drops a deleted row, so a
                ' repeated Update does not write it again; if a later row throws, earlier rows
                ' stay written and accepted.
                row.AcceptChanges()
            Next
            Return count
        End Function
    End Class

    Public Class StudyTableAdapter
        Inherits LocalTableAdapter

        Public Sub New()
            ' These names must follow StudyDataTable's column order.
            MyBase.New("Study", "Patient_ID", "Modality", "Patient_Name", "DOB", "Study_Date", "Refering_Phys", "Study_Description", "Accession_No", "Study_time", "Sex")
        End Sub

        Public Function Fill(ByVal dataTable As DataBaseDataSet.StudyDataTable) As Integer
            Return FillTable(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataBaseDataSet.StudyDataTable) As Integer
            Return UpdateTable(dataTable)
        End Function
    End Class

    Public Class SeriesTableAdapter
        Inherits LocalTableAdapter

        Public Sub New()
            MyBase.New("Series", "Patient_ID", "Modality", "Series_ID", "Series_Description", "Body_part", "Image_Number", "Total_Frames", "DCMFile", "StudyKey", "SeriesStorage")
        End Sub

        Public Function Fill(ByVal dataTable As DataBaseDataSet.SeriesDataTable) As Integer
            Return FillTable(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataBaseDataSet.SeriesDataTable) As Integer
            Return UpdateTable(dataTable)
        End Function
    End Class

    Public Class DCMFileTableAdapter
        Inherits LocalTableAdapter

        Public Sub New()
            MyBase.New("DCMFile", "Patient_ID", "FPath")
        End Sub

        Public Function Fill(ByVal dataTable As DataBaseDataSet.DCMFileDataTable) As Integer
            Return FillTable(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataBaseDataSet.DCMFileDataTable) As Integer
            Return UpdateTable(dataTable)
        End Function
    End Class

    Public Class FileTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class

    Public Class SeriesDesTableAdapter
        Inherits Global.System.ComponentModel.Component
    End Class

    ''' <summary>
    ''' Holds the adapters and update settings as plain properties; it has no methods.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property StudyTableAdapter As StudyTableAdapter
        Public Property SeriesTableAdapter As SeriesTableAdapter
        Public Property DCMFileTableAdapter As DCMFileTableAdapter
        Public Property FileTableAdapter As FileTableAdapter
        Public Property SeriesDesTableAdapter As SeriesDesTableAdapter
    End Class

End Namespace
