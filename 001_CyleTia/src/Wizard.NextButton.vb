Imports Microsoft.Win32
Partial Public Class Wizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Next-button handler that advances the wizard one step, or fills the summary page when
    ''' already at step 10.
    ''' </summary>
    Private Sub NextStepClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, SimpleButton2.Click
        ' Step 10 is the summary page, so it copies the entered values into the labels instead of
        ' advancing.
        If _currentStep = 10 Then
            Label47.Text = spinedit.Text
            Label48.Text = AeTextBox.Text
            Label49.Text = txtstorage.Text
            Label50.Text = txtincoming.Text
            Label51.Text = txtdatabase.Text
            Label52.Text = ""
            Label53.Text = ConfigurationStore.LicenseStrings.NFl6fkonU
            Label55.Text = _licenseKey2
            If FirstModeRadio.Checked = True Then
                Label54.Text = ""
            ElseIf SecondModeRadio.Checked = True Then
                Label54.Text = ""
            ElseIf ThirdModeRadio.Checked = True Then
                Label54.Text = ""
            End If
        Else
            ' The counter is incremented before ShowCurrentStep() so the next page is shown.
            _currentStep += 1
            ShowCurrentStep()
        End If

        If _currentStep = 10 Then
            Button1.Text = "Finish"
        Else
            Button1.Text = ""
        End If

        ' When _isDone is set, the selected mode overrides the step: first mode jumps to 10,
        ' second to 8, third to 9.
        If _isDone = True Then
            If FirstModeRadio.Checked = True Then
                _currentStep = 10
                ShowCurrentStep()
            ElseIf SecondModeRadio.Checked = True Then
                _currentStep = 8
                ShowCurrentStep()
                _isDone = True
            ElseIf ThirdModeRadio.Checked = True Then
                _currentStep = 9
                ShowCurrentStep()
            End If
        End If

        ' Settings are stored before the registry is touched, so a registry failure does not lose
        ' them.
        If Button1.Text = "Finish" Then
            ConfigurationStore.LicenseStrings.IncomingPort = spinedit.Text
            ConfigurationStore.LicenseStrings.AeTitle = AeTextBox.Text
            ConfigurationStore.LicenseStrings.StorageFolder = txtstorage.Text
            ConfigurationStore.LicenseStrings.IncomingFolder = txtincoming.Text
            ReadSharedValue(txtdatabase.Text)
            GetApplicationSettings()
            Try
                Dim storedExtension As String
                ' The date values are written only while the Extension value is not "xls"; later
                ' runs keep the first run's dates.
                storedExtension = CType(My.Computer.Registry.GetValue("", "Extension", ""), String)
                If Not (storedExtension = "xls") Then
                    Dim runDate As DateTime = Date.Now.Date
                    Dim d As String = runDate.ToString()
                    Dim extension As RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Extension")
                    My.Computer.Registry.SetValue("", "doc", d)
                    My.Computer.Registry.SetValue("", "Extension", "xls")
                    My.Computer.Registry.SetValue("", "xls", d)
                    My.Computer.Registry.SetValue("", "csv", Date.Now.Date)
                End If

                ' The version is rewritten on every finish, including repeat runs.
                My.Computer.Registry.SetValue("", "COM", My.Application.Info.Version)
                setextension("Extension")
                setextension("doc")
                setextension("xls")
                setextension("csv")
                setextension("")
                setextension("")
            Catch ex As Exception
                frmerror.ErrorTextBox.Text = GetExceptionText(ex)
                ShowFormDialog(frmerror)
            Finally
                My.Computer.Registry.CurrentUser.Close()
            End Try
            ' The notice is modal, so the folder opens and the application ends only after it is
            ' closed.
            DInfo.infotext.Text = "Thank you!"
            ShowFormDialog(DInfo)
            Process.Start(My.Application.Info.DirectoryPath & "")
            EndApplication()
        End If
    End Sub

End Class
