' Drives a ten-page setup wizard from a single step counter, _currentStep. ShowCurrentStep calls
' HideAllPages, then docks and shows the panel for the current step, bolds that step's caption
' label and copies HintLabel.Image onto the previous step's label. On steps 3 to 6 it checks the
' previous page's text box first, and if that box is empty it steps back and shows the earlier
' page again. Step 7 branches on _licenseKey: it either shows the key page or jumps on to step 8.
' Step 10 copies the entered values into summary labels.
Partial Public Class Wizard
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Holds a value from 1 to 10 that picks the page. Any other value matches no case, so only
    ''' HideAllPages runs.
    ''' </summary>
    Private _currentStep As Integer
    ''' <summary>
    ''' Set to True when step 8 is shown and never cleared in this code.
    ''' </summary>
    Private _isDone As Boolean
    ''' <summary>
    ''' When this is empty at step 7, the key page is shown. When it is not, the key is copied to
    ''' txtlic and the wizard jumps straight to step 8.
    ''' </summary>
    Private _licenseKey As String
    ''' <summary>
    ''' Records whether _licenseKey equaled ConfigurationStore.LicenseStrings.oyYcGivYk at step 7.
    ''' </summary>
    Private _isConfirmed As Boolean
    ''' <summary>
    ''' Shown unchanged in Label55 on the summary page.
    ''' </summary>
    Private _licenseKey2 As String
    ''' <summary>
    ''' At step 7 this sends the wizard straight to step 10. At step 10 it chooses between the two
    ''' Label54 texts in the first-mode branch.
    ''' </summary>
    Private _hasError As Boolean
#End Region

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Pstorage As System.Windows.Forms.Panel
    Friend WithEvents txtstorage As System.Windows.Forms.TextBox
    Friend WithEvents AePanel As System.Windows.Forms.Panel
    Friend WithEvents AeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PPort As System.Windows.Forms.Panel
    Friend WithEvents spinedit As System.Windows.Forms.TextBox
    Friend WithEvents pincoming As System.Windows.Forms.Panel
    Friend WithEvents txtincoming As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel

    Function ShowCurrentStep()
' Target of every GoTo below. Each jump re-runs HideAllPages, so only one page stays visible.
ShowStep:
        HideAllPages()
        Select Case _currentStep
            Case 1
                PPort.Dock = DockStyle.Fill
                PPort.Visible = True
                Label3.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Button1.Enabled = True

            Case 2
                AePanel.Dock = DockStyle.Fill
                AePanel.Visible = True
                Label4.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Label3.Image = HintLabel.Image
                Button1.Enabled = True

            Case 3
                ' In VB, comparing a String to Nothing with = treats Nothing as an empty string,
                ' so an empty box also matches here. Decrementing and jumping back shows page 2
                ' again, and case 2 has no check, so the loop ends there.
                If AeTextBox.Text = Nothing Then
                    ValidationErrorProvider.SetError(AeTextBox, "")
                    _currentStep -= 1
                    GoTo ShowStep
                End If
                ' Clears any error mark left by an earlier failed attempt once the value is
                ' present.
                ValidationErrorProvider.Clear()
                Pstorage.Dock = DockStyle.Fill
                Pstorage.Visible = True
                Label5.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Label4.Image = HintLabel.Image
                Button1.Enabled = True

            Case 4
                If txtstorage.Text = Nothing Then
                    ValidationErrorProvider.SetError(txtstorage, "")
                    _currentStep -= 1
                    GoTo ShowStep
                End If
                ValidationErrorProvider.Clear()
                pincoming.Dock = DockStyle.Fill
                pincoming.Visible = True
                Label6.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Label5.Image = HintLabel.Image
                ' Using Nothing as the default lets the code tell a missing registry value apart
                ' from one that exists.
                If My.Computer.Registry.GetValue("", "", Nothing) IsNot Nothing Then
                    txtdatabase.Text = My.Computer.Registry.GetValue("", "", "").ToString()
                    If txtdatabase.Text = Nothing Then
                        ' Falls back to the application directory when the stored value is empty.
                        txtdatabase.Text = "" & My.Application.Info.DirectoryPath & ""
                    End If
                Else
                    ' These fills run only when a box is empty, so text typed on an earlier visit
                    ' is kept.
                    If txtdatabase.Text = Nothing Then
                        txtdatabase.Text = "" & My.Application.Info.DirectoryPath & ""
                    End If
                    If txtdefaultdatabase.Text = Nothing Then
                        txtdefaultdatabase.Text = "" & My.Application.Info.DirectoryPath & ""
                    End If
                End If
                Button1.Enabled = True

            Case 5
                If txtincoming.Text = Nothing Then
                    ValidationErrorProvider.SetError(txtincoming, "")
                    _currentStep -= 1
                    GoTo ShowStep
                End If
                ValidationErrorProvider.Clear()
                pdatabase.Dock = DockStyle.Fill
                pdatabase.Visible = True
                Label9.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Label6.Image = HintLabel.Image
                Button1.Enabled = True

            Case 6
                If txtdatabase.Text = Nothing Then
                    ValidationErrorProvider.SetError(txtdatabase, "")
                    _currentStep -= 1
                    GoTo ShowStep
                End If
                ValidationErrorProvider.Clear()
                ContentPanel.Dock = DockStyle.Fill
                ContentPanel.Visible = True
                Label11.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Label9.Image = HintLabel.Image
                ' Button1 is disabled on this page and again on step 9, unlike every other page.
                Button1.Enabled = False

            Case 7
                Button1.Enabled = True
                If _licenseKey = Nothing Then
                    KeyStorePanel.Dock = DockStyle.Fill
                    KeyStorePanel.Visible = True
                    Label13.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    Label11.Image = HintLabel.Image
                    ' With a prior error, the key page is skipped and the wizard continues to the
                    ' summary at step 10.
                    If _hasError Then
                        _currentStep = 10
                        GoTo ShowStep
                    End If
                Else
                    txtlic.Text = _licenseKey
                    ' The counter is set to 8 before the jump, so case 8 runs next. After this
                    ' path the counter reads 8, not 7.
                    _currentStep = 8
                    ' The comparison picks the status icon: the first image when the key matches,
                    ' otherwise the second. _isConfirmed follows the same result.
                    If txtlic.Text = ConfigurationStore.LicenseStrings.oyYcGivYk Then
                        PictureBox1.Image = My.Resources.ico_alpha_SysInfo_Unit1_ilInfoStates1_16x16
                        _isConfirmed = True
                    Else
                        PictureBox1.Image = My.Resources.ico_alpha_SysInfo_Unit1_ilInfoStates2_16x16
                        _isConfirmed = False
                    End If
                    GoTo ShowStep
                End If

            Case 8
                _isDone = True
                Pinsert.Dock = DockStyle.Fill
                Pinsert.Visible = True
                Label14.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Label13.Image = HintLabel.Image
                Button1.Enabled = True

            Case 9
                ContentPanel.Dock = DockStyle.Fill
                ContentPanel.Visible = True
                Label15.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Label14.Image = HintLabel.Image
                ' Resets the counter to 7 while the step-9 page is displayed, so step 9 is never
                ' kept in _currentStep.
                _currentStep = 7
                Button1.Enabled = False

            Case 10
                ReadyPanel.Dock = DockStyle.Fill
                ReadyPanel.Visible = True
                Label28.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Label15.Image = HintLabel.Image
                ' Labels 47 to 51 copy the inputs from steps 1 to 5 in page order to build the
                ' summary.
                Label47.Text = spinedit.Text
                Label48.Text = AeTextBox.Text
                Label49.Text = txtstorage.Text
                Label50.Text = txtincoming.Text
                Label51.Text = txtdatabase.Text
                Label52.Text = ""
                Label53.Text = ConfigurationStore.LicenseStrings.NFl6fkonU
                ' Only the first checked radio button in this order sets Label54. If none is
                ' checked, Label54 keeps its previous text.
                If FirstModeRadio.Checked Then
                    If _hasError Then
                        Label54.Text = ""
                    Else
                        Label54.Text = ""
                    End If
                ElseIf SecondModeRadio.Checked Then
                    Label54.Text = ""
                ElseIf ThirdModeRadio.Checked Then
                    Label54.Text = ""
                End If
                Label55.Text = _licenseKey2
                Button1.Enabled = True

        End Select
        ' The function has no declared return type, so it returns an Object. It always returns
        ' Nothing and works only through its side effects on the form.
        Return Nothing
    End Function
End Class
