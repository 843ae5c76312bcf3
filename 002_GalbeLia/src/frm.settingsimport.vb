''' <summary>
''' Lets the user pick a PAC settings .ini file when the form loads, reads it through the nested
''' resource set, and writes six of its values into fixed registry keys under the current user. The
''' progress bar steps once per value written. The nested class flattens the file into "SECTION:KEY"
''' entries and turns missing keys into empty strings, so each registry write gets a string. The
''' form then confirms and closes itself.
''' </summary>
Public Class frmsettingsimport
    Dim strConnDecap_ As String
    Dim strSendingApp_ As String
    Dim strSendingFac_ As String
    Dim strReceivingApp_ As String
    Dim strReceivingFac_ As String
    Dim strConfig_file As String


    Private Sub frmsettingsimport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim filename As String
        Dim rs As System.Resources.ResourceSet
        Dim ofd As New OpenFileDialog
        ofd.Filter = "PAC settings file (*.ini)|*.ini"
        ' Only OK reads the file; on cancel nothing is written, but the message and Close after
        ' End If still run.
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            rs = New IniResourceSet(ofd.FileName)
            ' Starts the count at zero; the six steps below leave it at 6.
            ProgressBar1.Value = 0
            ' Lookups are case-insensitive, and an absent key returns "" through the GetString
            ' override.
            filename = rs.GetString("CLIENT:CONFIG_FILE", True)
            If filename = "" Then
                filename = "C:\ini_files\cdr_pac_config.ini"
            End If

            'server ip address
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\General", _
                                          "Server ip address", _
                                          rs.GetString("SERVER:IP_ADDR", True))
            With ProgressBar1
                .Value = .Value + 1
            End With

            'database dir
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\General", _
                                          "Database dir", _
                                          rs.GetString("SERVER:DB_DIR", True))
            With ProgressBar1
                .Value = .Value + 1
            End With

            'dcm_data dir
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\General", _
                                           "Dcm_data dir", _
                                           rs.GetString("SERVER:DB_IMG_DIR", True))
            With ProgressBar1
                .Value = .Value + 1
            End With

            'server temp dir
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\General", _
                                          "Server temp dir", _
                                          rs.GetString("SERVER:SYSTEM_TEMP_DIR", True))
            With ProgressBar1
                .Value = .Value + 1
            End With

            'login logo
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\General", _
                                          "Login logo", _
                                          rs.GetString("CLIENT:LOGIN_LOGO", True))
            With ProgressBar1
                .Value = .Value + 1
            End With

            'CentreName
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\Global Configurations", _
                                          "CentreName", _
                                          rs.GetString("CLIENT:CENTER_NAME", True))
            With ProgressBar1
                .Value = .Value + 1
            End With
            ' Frees the parsed table once all six values are stored.
            rs.Dispose()
        End If
        MsgBox("Settings imported.", MsgBoxStyle.OkOnly)
        Close()
    End Sub

    ''' <summary>
    ''' The chosen text .ini as a resource set: each KEY=VALUE line under [SECTION] is the entry
    ''' "SECTION:KEY", and a key that the file lacks reads as empty.
    ''' </summary>
    Private Class IniResourceSet
        Inherits System.Resources.ResourceSet

        Public Sub New(ByVal fileName As String)
            Dim section As String = ""
            ' Reads the whole file at once; lines before any header get keys with no section
            ' prefix.
            For Each fileLine As String In IO.File.ReadAllLines(fileName)
                Dim line As String = fileLine.Trim()
                ' A header such as "[SERVER]" becomes the prefix "SERVER:" for every key until the
                ' next header.
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    section = line.Substring(1, line.Length - 2).Trim() & ":"
                ElseIf line.Contains("=") AndAlso Not line.StartsWith(";") Then
                    ' Splits at the first "=", so "DB_DIR = D:\db=x" under [SERVER] stores
                    ' "SERVER:DB_DIR" as "D:\db=x"; a repeated key overwrites the earlier value.
                    Table(section & line.Substring(0, line.IndexOf("="c)).Trim()) = line.Substring(line.IndexOf("="c) + 1).Trim()
                End If
            Next
        End Sub

        Public Overrides Function GetString(ByVal name As String, ByVal ignoreCase As Boolean) As String
            ' The base lookup gives Nothing for a missing name, which becomes "".
            Return If(MyBase.GetString(name, ignoreCase), "")
        End Function
    End Class

End Class
