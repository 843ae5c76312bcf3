' The wizard's helpers: page hiding and the small steps that its handlers call.
Partial Public Class Wizard

    ''' <summary>
    ''' Runs at the top of ShowCurrentStep and again after each GoTo there, so only the panel that
    ''' the current case then shows stays visible.
    ''' </summary>
    Private Sub HideAllPages()
        For Each page As Panel In New Panel() {PPort, AePanel, Pstorage, pincoming, pdatabase, ContentPanel, KeyStorePanel, Pinsert, ReadyPanel}
            page.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Returns the default database box's text as it stands; OnWizardLoad calls it inside a Try and
    ''' discards the result.
    ''' </summary>
    Private Function GetSecondConnectionString() As String
        Return txtdefaultdatabase.Text
    End Function

    Private Function ReadSharedValue(ByVal value As String) As String
        Return value
    End Function

    Private Function GetApplicationSettings() As My.MySettings
        Return My.Settings
    End Function

    Private Function GetExceptionText(ByVal ex As Exception) As String
        Return ex.ToString()
    End Function

    Private Sub ShowFormDialog(ByVal form As Form)
        form.ShowDialog()
    End Sub

    Private Sub EndApplication()
        Application.Exit()
    End Sub
End Class
