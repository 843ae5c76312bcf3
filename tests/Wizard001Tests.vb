Imports System.Reflection
Imports CyleTia

' The setup wizard (001), shown and driven through its own controls and handlers.
Public Class Wizard001Tests
    Implements IDisposable

    ''' <summary>
    ''' The form is shown in the constructor, so its Load handler has already run before any test
    ''' body starts; xUnit builds a new instance, and so a fresh Wizard, for every test.
    ''' </summary>
    Private ReadOnly w As New Wizard()
    ''' <summary>
    ''' A WinForms timer ticks on the UI message loop, which keeps running while a modal dialog is
    ''' open, so its handler can close dialogs that would otherwise block PerformClick; only the
    ''' Finish test starts it.
    ''' </summary>
    Private WithEvents closer As New Timer With {.Interval = 300}

    Public Sub New()
        w.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        w.Dispose()
    End Sub

    ' Closes whatever modal dialog the tested path opens.
    Private Sub CloseDialogs() Handles closer.Tick
        ' The modal forms are copied with ToList first because closing a form removes it from
        ' Application.OpenForms, and changing that collection while enumerating it would throw.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
            f.Close()
        Next
    End Sub

    Private Property Fld(name As String) As Object
        Get
            ' Reads a private instance field of the wizard by name; a misspelled name makes
            ' GetField return Nothing, so the call fails with a NullReferenceException rather than
            ' a clear assertion.
            Return GetType(Wizard).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(w)
        End Get
        Set(value As Object)
            GetType(Wizard).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(w, value)
        End Set
    End Property

    ''' <summary>
    ''' Clicks Next, then checks that the given page is shown and that exactly one of the nine
    ''' wizard panels is visible, so a page left visible by an earlier step fails the test.
    ''' </summary>
    Private Sub NextPage(page As Panel, Optional throwsOnPage4 As Boolean = False)
        If throwsOnPage4 Then
            ' On the incoming-folder page the click is expected to end in an ArgumentException;
            ' the visibility checks after it still run, because the page is shown before the
            ' throw.
            Assert.Throws(Of ArgumentException)(Sub() w.Button1.PerformClick())
        Else
            w.Button1.PerformClick()
        End If
        Assert.True(page.Visible)
        Assert.Equal(1, {w.PPort, w.AePanel, w.Pstorage, w.pincoming, w.pdatabase, w.ContentPanel, w.KeyStorePanel, w.Pinsert, w.ReadyPanel}.Count(Function(p) p.Visible))
    End Sub

    <Fact>
    Public Sub LoadShowsTheStoredOrDefaultValues()
        ' With no stored settings, the page starts with port 104, AE title PACS_SCP, a default
        ' SQLEXPRESS connection string and FirstTime set to Yes.
        Assert.Equal("104", w.spinedit.Text)
        Assert.Equal("PACS_SCP", w.AeTextBox.Text)
        Assert.StartsWith("Data Source=.\SQLEXPRESS;AttachDbFilename=", w.txtdefaultdatabase.Text)
        Assert.Equal("Yes", CyleTia.My.Settings.FirstTime)
    End Sub

    ' Each empty field keeps the user on its page; page 4 reads a registry key whose name is blanked,
    ' which throws after the page is shown.
    <Fact>
    Public Sub NextWalksThePagesAndEmptyFieldsKeepTheUserOnTheirPage()
        NextPage(w.PPort)
        NextPage(w.AePanel)
        ' Each field is cleared or left empty and Next is clicked twice, once to show the page
        ' stays put and once after filling it in.
        w.AeTextBox.Text = ""
        NextPage(w.AePanel)
        w.AeTextBox.Text = "AE1"
        NextPage(w.Pstorage)
        NextPage(w.Pstorage)
        w.txtstorage.Text = "/tmp/storage"
        NextPage(w.pincoming, True)
        NextPage(w.pincoming, True)
        w.txtincoming.Text = "/tmp/incoming"
        NextPage(w.pdatabase)
        NextPage(w.pdatabase)
        w.txtdatabase.Text = "/tmp/db"
        NextPage(w.ContentPanel)
        Assert.False(w.Button1.Enabled)
        ' After reaching the content page, Next is disabled and the private step counter stands at
        ' 6.
        Assert.Equal(6, Fld("_currentStep"))
    End Sub

    <Fact>
    Public Sub BrowseFillsTheIncomingFolder()
        w.FolderDialog.SelectedPath = IO.Path.GetTempPath()
        ' Answers the folder dialog with its OK button; a cancelled dialog leaves the folder as it was.
        Dim ok As New Timer With {.Interval = 300}
        AddHandler ok.Tick, Sub() Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Modal).AcceptButton.PerformClick()
        ok.Start()
        ' BrowseFolderClick is private, so it is called through reflection with the wizard as
        ' sender.
        Dim browse = GetType(Wizard).GetMethod("BrowseFolderClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        browse.Invoke(w, {w, EventArgs.Empty})
        Assert.Equal(w.FolderDialog.SelectedPath, w.txtincoming.Text)
        ok.Dispose()
    End Sub

    <Fact>
    Public Sub DatabaseRadiosSwitchTheEnabledGroup()
        w.RadioButton3.Checked = True
        Assert.True(w.GroupBox12.Enabled)
        Assert.False(w.GroupBox13.Enabled)
        w.RadioButton4.Checked = True
        Assert.False(w.GroupBox12.Enabled)
        Assert.True(w.GroupBox13.Enabled)
    End Sub

    <Fact>
    Public Sub NoTypedKeyIsValid()
        For Each key In {"ABC-123", ""}
            w.PictureBox1.Image = Nothing
            ' Text is set to x first so that the following assignment is a real change and raises
            ' the text-changed handler even for the empty key; the image reset on the previous
            ' line shows whether that handler ran.
            w.txtlic.Text = "x"
            w.txtlic.Text = key
            Assert.NotNull(w.PictureBox1.Image)
            Assert.False(Fld("_isConfirmed"))
        Next
    End Sub

    <Fact>
    Public Sub SetupModesRouteToTheirPages()
        ' Each tuple holds a mode radio, the page it should open, and the step number expected
        ' afterwards: 10, 8 and 7, all starting from step 7.
        For Each m In {(w.FirstModeRadio, w.ReadyPanel, 10), (w.SecondModeRadio, w.Pinsert, 8), (w.ThirdModeRadio, w.ContentPanel, 7)}
            Fld("_currentStep") = 7
            ' _isDone is cleared each round so an earlier mode's pass does not change how Next
            ' routes the next one.
            Fld("_isDone") = False
            m.Item1.Checked = True
            NextPage(m.Item2)
            Assert.Equal(m.Item3, Fld("_currentStep"))
        Next
    End Sub

    ' Finish: the settings go to the registry key that a new wizard's Load reads, the first registry call (blanked key
    ' name) throws into the error dialog, the thank-you notice shows; opening the program folder fails on this machine.
    <Fact>
    Public Sub FinishStoresTheSettingsShowsTheErrorAndTheNotice()
        Dim values = {"1104", "AE_FINISH", "/tmp/storage", "/tmp/incoming"}
        w.spinedit.Text = values(0)
        w.AeTextBox.Text = values(1)
        w.txtstorage.Text = values(2)
        w.txtincoming.Text = values(3)
        ' Jumping straight to step 10 makes the next click act as Finish without walking the
        ' pages.
        Fld("_currentStep") = 10
        closer.Start()
        Try
            ' The Win32Exception comes from opening the program folder and is swallowed so the
            ' checks below still run.
            w.Button1.PerformClick()
        Catch ex As ComponentModel.Win32Exception
        End Try
        Assert.Equal("Finish", w.Button1.Text)
        Try
            ' The four values are read back in the same order as values; a missing key makes
            ' GetValue return Nothing and the comparison fail.
            Assert.Equal(values, {"ports", "AET", "Server", "location"}.Select(Function(n) CStr(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\DicomPacs\Incoming", n, Nothing))))
            Using again As New Wizard()
                again.Show()
                Assert.Equal(values, {again.spinedit.Text, again.AeTextBox.Text, again.txtstorage.Text, again.txtincoming.Text})
            End Using
        Finally
            ' Passing False lets the cleanup pass even when the key was never created.
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\DicomPacs\Incoming", False)
        End Try
        Assert.Contains("ArgumentException", CyleTia.My.MyProject.Forms.frmerror.ErrorTextBox.Text)
        Assert.Equal("Thank you!", SharedForms.DInfo.infotext.Text)
    End Sub
End Class
