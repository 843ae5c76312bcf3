' When the form loads, it asks for a save path, reads six path settings from the current user's
' registry key and writes them as named string entries into a binary resources file. A progress
' bar advances after each read and each write. The form then closes itself. The fields only carry
' the values from the read phase to the write phase.
Imports System.Resources

Public Class frmSettingsExport
    Dim gs_AppPath As String
    Dim gs_devicePath As String
    Dim gs_WorkListPath As String
    Dim gs_LogoPath As String
    Dim gs_ReportPath As String
    Dim gs_FooterPath As String

#Region "Export Settings"
    Private Sub frmSettingsExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SaveFileDialog1 As SaveFileDialog
        Dim oResourceWriter As ResourceWriter

        SaveFileDialog1 = New SaveFileDialog()
        SaveFileDialog1.Filter = "Selrelio Settings|*.fad"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The writer only buffers entries in memory. Nothing is written to the file until
            ' Close runs at the end.
            oResourceWriter = New ResourceWriter(SaveFileDialog1.FileName)
            ' The bar is stepped twelve times, so its Maximum must be at least 12 or setting Value
            ' throws.
            ProgressBar1.Value = 0
            ' Everything runs on the UI thread inside Load, so Refresh forces a repaint for each
            ' step to become visible.
            Refresh()
            ' Only this read defaults to Nothing. The other five fall back to an empty string when
            ' the value name is absent.
            gs_AppPath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Selrelio\Settings", "gs_AppPath", Nothing)
            ProgressBar1.Value += 1
            Refresh()
            gs_devicePath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Selrelio\Settings", "gs_devicePath", "")
            ProgressBar1.Value += 1
            Refresh()
            gs_WorkListPath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Selrelio\Settings", "gs_WorkListPath", "")
            ProgressBar1.Value += 1
            Refresh()
            gs_LogoPath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Selrelio\Settings", "gs_LogoPath", "")
            ProgressBar1.Value += 1
            Refresh()
            gs_ReportPath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Selrelio\Settings", "gs_ReportPath", "")
            ProgressBar1.Value += 1
            Refresh()
            gs_FooterPath = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\Selrelio\Settings", "gs_FooterPath", "")
            ProgressBar1.Value += 1
            Refresh()

            oResourceWriter.AddResource("gs_AppPath", gs_AppPath)
            ProgressBar1.Value += 1
            Refresh()
            oResourceWriter.AddResource("gs_WorkListPath", gs_WorkListPath)
            ProgressBar1.Value += 1
            Refresh()
            oResourceWriter.AddResource("gs_devicePath", gs_devicePath)
            ProgressBar1.Value += 1
            Refresh()
            oResourceWriter.AddResource("gs_LogoPath", gs_LogoPath)
            ProgressBar1.Value += 1
            Refresh()
            oResourceWriter.AddResource("gs_ReportPath", gs_ReportPath)
            ProgressBar1.Value += 1
            Refresh()
            oResourceWriter.AddResource("gs_FooterPath", gs_FooterPath)
            ProgressBar1.Value += 1
            Refresh()

            ' Close flushes the buffered entries to the chosen file and releases it.
            oResourceWriter.Close()
        End If
        ' This runs even when the dialog is cancelled, so opening the form is always a one-shot
        ' export attempt.
        Me.Close()
    End Sub
#End Region

End Class
