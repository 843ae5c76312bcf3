' Drives a setup wizard form: on load it fills its fields from registry values under the DicomPacs
' keys, with fallback defaults, and sets fixed SQL Express and storage defaults. Setting the
' license text on load fires the license handler, so the status icon and confirmation flag reflect
' the stored key immediately. Other handlers pick a folder, switch which database group box is
' editable, and register a file extension to open with Viewer.exe.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports DevExpress.Utils
Partial Public Class Wizard
    Inherits System.Windows.Forms.Form

    Private _storageFolder As String
    Private _connectionString As String
    ''' <summary>
    ''' Created with the form; it gets its connection string only in the load handler.
    ''' </summary>
    Private _sqlConnection As New SqlConnection

    Private Sub OnWizardLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _connectionString = "Data Source=.\SQLEXPRESS;Initial Catalog=PACS;Integrated Security=True"
        _storageFolder = "C:\PACS\Storage"
        _sqlConnection.ConnectionString = _connectionString
        My.Settings.FirstTime = "Yes"
        ' GetValue returns Nothing when the key itself is missing, and CStr gives an empty string,
        ' hence the check below.
        spinedit.Text = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\DicomPacs\Incoming", "ports", "104"))
        If spinedit.Text = "" Then
            spinedit.Text = "104"
        End If
        AeTextBox.Text = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\DicomPacs\Incoming", "AET", "PACS_SCP"))
        txtincoming.Text = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\DicomPacs\Incoming", "location", ""))
        txtstorage.Text = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\DicomPacs\Incoming", "Server", Nothing))
        _licenseKey2 = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\DicomPacs\Licensing", "ApplicationPath", ""))
        ' Only filled when the designer left it empty, pointing at PACS.mdf under the
        ' application's Database folder.
        If txtdefaultdatabase.Text = "" Then
            txtdefaultdatabase.Text = "Data Source=.\SQLEXPRESS;AttachDbFilename=" & My.Application.Info.DirectoryPath & "\Database\PACS.mdf;Integrated Security=True"
        End If
        If _licenseKey2 <> "" Then
            _hasError = True
            ' Assigning the text raises TextChanged, so UpdateLicenseStatus runs here during load.
            txtlic.Text = _licenseKey2
        End If
        ' A failure is appended to the error form's text and shown modally, and loading then
        ' continues.
        Try
            GetSecondConnectionString()
        Catch ex As Exception
            frmerror.ErrorTextBox.Text = frmerror.ErrorTextBox.Text & ex.Message
            frmerror.ShowDialog()
        End Try
        Label36.Text = ConfigurationStore.LicenseStrings.ProductTitle
    End Sub

    Private Sub BrowseFolderClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If FolderDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        txtincoming.Text = FolderDialog.SelectedPath
    End Sub

    ''' <summary>
    ''' Runs on every edit, so the icon and _isConfirmed always match an exact comparison with the
    ''' expected key.
    ''' </summary>
    Private Sub UpdateLicenseStatus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlic.TextChanged
        If txtlic.Text = ConfigurationStore.LicenseStrings.ExpectedLicenseKey Then
            PictureBox1.Image = My.Resources.ico_alpha_SysInfo_Unit1_ilInfoStates1_16x16
            _isConfirmed = True
        Else
            PictureBox1.Image = My.Resources.ico_alpha_SysInfo_Unit1_ilInfoStates2_16x16
            _isConfirmed = False
        End If
    End Sub

    Private Sub OpenWebsiteClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1.LinkClicked
        ' Passes the application's install directory to the shell.
        Process.Start(My.Application.Info.DirectoryPath & "")
    End Sub

    ''' <summary>
    ''' Keeps exactly one of the two group boxes enabled.
    ''' </summary>
    Private Sub DatabaseOptionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            GroupBox12.Enabled = True
            GroupBox13.Enabled = False
        Else
            GroupBox13.Enabled = True
            GroupBox12.Enabled = False
        End If
    End Sub

    Public Function setextension(ByVal extension As String) As Object
        Dim newextension As String = Nothing
        ' For example, "dcm" becomes ".dcm" and newextension becomes "dcm". HKCR\.dcm then points
        ' to HKCR\dcm, whose open command runs Viewer.exe with the quoted file path.
        If Not extension.StartsWith(".") Then
            extension = "." & extension
        End If
        newextension = extension.Substring(1, extension.Length - 1)
        Using key = My.Computer.Registry.ClassesRoot.CreateSubKey(extension)
            key.SetValue("", newextension, RegistryValueKind.String)
        End Using
        Using key = My.Computer.Registry.ClassesRoot.CreateSubKey(newextension & "\shell\open\command")
            key.SetValue("", My.Application.Info.DirectoryPath & "\Viewer.exe ""%1""", RegistryValueKind.String)
        End Using
    End Function
End Class
