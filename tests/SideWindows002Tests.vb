Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Resources
Imports Microsoft.Win32
Imports GalbeLia

' The workstation's settings import/export, SCP settings, network window and server check, through their own handlers.
Public Class SideWindows002Tests
    ''' <summary>
    ''' The type name of every modal form the timer met is kept here, so a test can assert which
    ''' dialogs appeared.
    ''' </summary>
    Private ReadOnly seen As New List(Of String)
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ' Runs action while a timer answers its newest modal window: a file dialog gets path, any other one is closed.
    ' Mono's file dialog may start in the Desktop folder, which must exist.
    Private Sub Answering(path As String, action As Action)
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' The newest modal form is the last one with Modal set in
                               ' Application.OpenForms.
                               Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                               If f Is Nothing Then Return
                               seen.Add(f.GetType().Name)
                               ' The exact-type check skips ComboBox subclasses; only a file
                               ' dialog's plain drop-down name box is typed into, and any other
                               ' modal form is closed.
                               Dim name = f.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                               If name Is Nothing Then
                                   f.Close()
                               Else
                                   name.Text = path
                                   ' The accept button is clicked through BeginInvoke, after the
                                   ' tick handler has returned.
                                   f.BeginInvoke(New Action(AddressOf CType(f.AcceptButton, IButtonControl).PerformClick))
                               End If
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
    End Sub

    Private Shared Sub Handle(form As Object, handler As String)
        ' Handlers are private and get EventArgs.Empty, so a Load handler can be run without
        ' showing its window.
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ImportWritesTheIniToTheRegistryAndExportWritesAFadThatReadsBack()
        Directory.CreateDirectory(folder)
        Dim ini = Path.Combine(folder, "pac.ini"), fad = Path.Combine(folder, "settings.fad")
        ' A text .ini as the import's filter asks for; it lacks the login logo.
        File.WriteAllLines(ini, {"[SERVER]", "IP_ADDR=10.0.0.5", "DB_DIR=/data/db", "DB_IMG_DIR=/data/img", "SYSTEM_TEMP_DIR=/data/tmp", "[CLIENT]", "CENTER_NAME=North Clinic"})
        ' The import runs inside the window's Load handler, which opens the file dialog that the
        ' timer answers.
        Answering(ini, Sub() Handle(New frmsettingsimport(), "frmsettingsimport_Load"))
        ' IP_ADDR from [SERVER] becomes "Server ip address" under General, and a logo absent from
        ' the .ini is stored as an empty string.
        Assert.Equal("10.0.0.5", Registry.GetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\General", "Server ip address", Nothing))
        Assert.Equal("", Registry.GetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\General", "Login logo", Nothing))
        Assert.Equal("North Clinic", Registry.GetValue("HKEY_CURRENT_USER\Software\My Software\My PACS\Global Configurations", "CentreName", Nothing))
        ' A MessageBoxForm appearing shows that the import raised a message box along the way.
        Assert.Contains("MessageBoxForm", seen)

        ' A known value is put in the registry first, so the exported file can be checked for it.
        Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Selrelio\Settings", "gs_ReportPath", folder)
        Answering(fad, Sub() Handle(New frmSettingsExport(), "frmSettingsExport_Load"))
        ' ResourceSet reads the .fad as a resources file, and the registry value comes back under
        ' its own name.
        Using r As New ResourceSet(fad)
            Assert.Equal(folder, r.GetString("gs_ReportPath"))
        End Using
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub SettingsSaveStoresTheScpSettingsThatANewWindowShows()
        Dim f As New frmsetings()
        ' Load runs first so it cannot overwrite the values set below.
        Handle(f, "frmsetings_Load")
        f.TextBox2.Text = "11112"
        f.TextBox3.Text = "AE_SCP"
        f.TextBox1.Text = folder
        f.TextBox5.Text = "Station 1"
        Try
            Answering(Nothing, Sub() Handle(f, "SimpleButton6_Click"))
            ' DInfo is the only modal form the save opens.
            Assert.Equal({"DInfo"}, seen.Distinct())
            Assert.Equal("Settings saved.", DInfo.infotext.Text)
            Dim again As New frmsetings()
            Handle(again, "frmsetings_Load")
            ' The second window shows the port and the folder both in the edit boxes and in the
            ' labels.
            Assert.Equal({"11112", "11112", folder, folder, "Station 1"}, {again.TextBox2.Text, again.lblport.Text, again.TextBox1.Text, again.lblpath.Text, again.TextBox5.Text})
            ' Once started, the service button offers what its next click does.
            Handle(again, "SimpleButton4_Click")
            Assert.Equal({"Running", "&Stop"}, {again.SVstate.Text, again.SimpleButton4.Text})
        Finally
            ' False lets the cleanup pass even when the key was never created.
            Registry.CurrentUser.DeleteSubKeyTree("Software\My_PACS", False)
        End Try
    End Sub

    <Fact>
    Public Sub NetworkWindowResolvesLocalhostAndShowsTheFailedDomainListing()
        Dim f As New FrmNetwork()
        Assert.Equal("127.0.0.1", f.GetIPAddress("localhost"))
        frmerror.err.Text = ""
        ' The computer listing fails here: frmerror is shown and the tree stays empty.
        Answering(Nothing, Sub() Handle(f, "loadallcomputer"))
        Assert.Contains("frmerror", seen)
        Assert.Empty(f.TreeView1.Nodes)
        Assert.NotEqual("", frmerror.err.Text)
    End Sub

    <Fact>
    Public Sub ConnectionCheckCountsTwoPingsThenReportsAnUnknownServer()
        ModConexion.servidor = "127.0.0.1"
        ' The first check against the loopback address leaves the check window's progress text at
        ' "1".
        ModConexion.ComprobarConexion()
        Dim window = GalbeLia.My.MyProject.Forms.checkconection
        Assert.Equal("1", window.ProgressBarControl1.Text)
        ' The second check closes the check window and shows only DInfo.
        Answering(Nothing, Sub() ModConexion.ComprobarConexion())
        Assert.True(window.IsDisposed)
        Assert.Equal({"DInfo"}, seen.Distinct())

        ' A name under ".invalid" never resolves, so the check reports through frmerror.
        ModConexion.servidor = "nohost.invalid"
        Answering(Nothing, Sub() ModConexion.ComprobarConexion())
        Assert.Contains("frmerror", seen)
        Assert.NotEqual("", frmerror.err.Text)
    End Sub
End Class
