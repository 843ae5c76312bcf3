' Stand-in for the database globals of the local-database window: one SQLite connection and one command.
Imports System.IO
Imports Mono.Data.Sqlite

Module LocalDatabase
    Public SqlConn As New SqliteConnection(My.Settings.DataBaseConnectionString2)
    Public SqlCmd As New SqliteCommand()
    Public SqlText As String

    Public Sub OpenConnection()
        If SqlConn.State <> ConnectionState.Open Then SqlConn.Open()
        Using cmd As New SqliteCommand("select count(*) from sqlite_master", SqlConn)
            If CInt(cmd.ExecuteScalar()) = 0 Then
                cmd.CommandText = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "schema.sql"))
                cmd.ExecuteNonQuery()
            End If
        End Using
    End Sub
End Module
