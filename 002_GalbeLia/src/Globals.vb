' The globals and helpers the Converter's handlers use.
Module Globals
    Public counter As Integer
    Public SavePicture As String
    Public strError As String
    Public strMessage As String
    Public CurrentDate As Date
    Public DisplayDate As Date
    Public LanguageDir As String

    ''' <summary>
    ''' The dialog's result is discarded. The chosen folder stays in the dialog's SelectedPath for
    ''' the caller to read.
    ''' </summary>
    Public Sub BrowseFolderDialog(ByVal dialog As FolderBrowserDialog)
        dialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Joins folder with the Language file name stored for the current user. It falls back to
    ''' defaultFile when the key or the value is missing.
    ''' </summary>
    Public Function GetRegistry(ByVal folder As String, ByVal defaultFile As String) As String
        Return IO.Path.Combine(folder, CStr(If(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\My Software\My PACS", "Language", defaultFile), defaultFile)))
    End Function

    ''' <summary>
    ''' Works as the reverse of GetRegistry: the folder goes into languageFolder and only the file
    ''' name is stored, so later lookups can join them again.
    ''' </summary>
    Public Sub ChangeLanguage(ByRef languageFolder As String, ByVal languageFile As String)
        languageFolder = IO.Path.GetDirectoryName(languageFile)
        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\My Software\My PACS", "Language", IO.Path.GetFileName(languageFile))
    End Sub
End Module
