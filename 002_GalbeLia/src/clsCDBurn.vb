' Stages files for writing to a recordable CD or DVD through the shell's CD burning interface,
' then asks that interface to burn them. The constructor checks the OS version, resolves a DICOM
' subfolder inside the shell's CD burning staging area and requires at least one recordable drive.
' AddFileToBurn copies each file into that subfolder, so files must be added before Burn is
' called.
Imports IMAPI_CDBurner
Imports System.Runtime.InteropServices

Public Class clsCDBurn
    Private Const MAX_PATH As Integer = 260
    Private Const CSIDL_CDBURN_AREA As Integer = &H3B
    Private Declare Auto Function SHGetFolderPath Lib "shell32.dll" Alias _
             "SHGetFolderPathW" (ByVal hwndOwner As Integer, ByVal nFolder As Integer, _
             ByVal hToken As Integer, ByVal dwFlags As Integer, _
             ByVal lpszPath As String) As Boolean


    Private uBurn As ICDBurn

    Private m_blnCd As Boolean
    Private m_strTempPath As String
    Private m_strPath As String

    Public Sub New()

        Dim number As Integer
        Dim os As OperatingSystem
        Dim strFolder As String

        m_blnCd = False

        'Requires Windows XP
        os = Environment.OSVersion
        If (os.Platform <> PlatformID.Win32NT) OrElse (os.Version < New Version(5, 1)) Then
            Throw New Exception("Only supported on Windows XP or later")
        End If

        strFolder = Space(MAX_PATH)
        If SHGetFolderPath(0, CSIDL_CDBURN_AREA, 0, 0, strFolder) = 0 Then
            strFolder = strFolder.Trim
            ' Drops the last character left after trimming the space-filled buffer.
            strFolder = strFolder.Substring(0, strFolder.Length - 1)
            m_strPath = strFolder & "\DICOM\"
        End If

        uBurn = New CDBurn

        ' The drive count comes back through the ByRef argument, not a return value.
        uBurn.HasRecordableDrive(number)
        m_blnCd = (number > 0)
        If m_blnCd = False Then
            Throw New Exception("No recordable CD/DVD drive found")
        End If

    End Sub

    Public Function AddFileToBurn(ByVal strFile As String) As Boolean
        Dim strFileName As String

        Try
            Dim originalFile As New System.IO.FileInfo(strFile)
            strFileName = m_strPath & originalFile.Name
            ' Without the overwrite flag, a file name already staged makes Copy throw, so this
            ' returns False.
            System.IO.File.Copy(strFile, strFileName)
        Catch
            ' Could not copy the file.
            Return False
        End Try
        Return True
    End Function

    Public Sub Burn(ByVal hWnd As IntPtr)
        ' The handle's decimal text is parsed as UInt32, so a negative handle value throws instead
        ' of burning.
        uBurn.Burn(UInt32.Parse(hWnd.ToString))
    End Sub
End Class
