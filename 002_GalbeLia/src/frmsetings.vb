''' <summary>
''' A settings form that keeps a DICOM port, AE title, storage folder and display name under one
''' registry key. Load reads the key into the labels and text boxes. The side buttons switch between
''' three group boxes. Save writes the text boxes back to the key. The service button toggles
''' between two captions and calls StartService or StopService, which only change the shown state
''' text.
''' </summary>
Public Class frmsetings
    Dim myStream As System.IO.FileStream
    Dim sWriter As System.IO.StreamWriter
    Dim sReader As System.IO.StreamReader
    Dim fd As New FolderBrowserDialog
    Dim path As String
    Dim FileName As String
    Dim sText As String
    Dim AEPort As Integer
    Dim AETitle, StorePath, ServiceState, DisplayName As String
    Dim sPort, sAETitle, sPath As String
    ''' <summary>
    ''' Registry.GetValue returns Nothing when this key is missing, and CInt and CStr turn that into
    ''' 0 and an empty string.
    ''' </summary>
    Private Const SettingsKey As String = "HKEY_CURRENT_USER\Software\My_PACS"

    Public Sub New()
        InitializeComponent()
    End Sub
    '---------------------------------------------------Form Load------------------------------------------------------------------------------------------------------------------------------------

    Private Sub frmsetings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The port is saved as text, so stored text that is not a number makes CInt throw here,
        ' during Load.
        AEPort = CInt(My.Computer.Registry.GetValue(SettingsKey, "AEport", 0))
        AETitle = CStr(My.Computer.Registry.GetValue(SettingsKey, "AEtitle", ""))
        StorePath = CStr(My.Computer.Registry.GetValue(SettingsKey, "SVpath", ""))
        DisplayName = CStr(My.Computer.Registry.GetValue(SettingsKey, "displayname", ""))
        lblport.Text = CStr(AEPort)
        lblpath.Text = StorePath
        lblAE.Text = AETitle
        ' ServiceState is not read from the registry, so a newly loaded form shows an empty state
        ' and takes the Else branch below.
        SVstate.Text = ServiceState
        TextBox1.Text = StorePath
        TextBox2.Text = CStr(AEPort)
        TextBox3.Text = AETitle
        TextBox5.Text = DisplayName
        If SVstate.Text = "Running" Then
            SimpleButton4.Text = "&Stop"
        Else
            ' A doubled ampersand shows as a literal "&". The click handler compares against this
            ' exact string, so the caption serves as the toggle state.
            SimpleButton4.Text = "Install && Start"
        End If
        '---------server AE details-----------
        TextBox4.Text = CStr(My.Computer.Registry.GetValue(SettingsKey, "AEtitle", ""))
    End Sub
    '------------------------------------------Dicom Settings-----------------------------------------------
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Exactly one of the three group boxes is visible at a time.
        GB1.Visible = True
        gb2.Visible = False
        gb3.Visible = False
    End Sub
    '------------------------------------------Rename Stand-----------------------------------------------
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        GB1.Visible = False
        gb2.Visible = True
        gb3.Visible = False
    End Sub
    '-----------------------------------------File based storage configuration------------------------------------------------------

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        GB1.Visible = False
        gb2.Visible = False
        gb3.Visible = True
    End Sub

    Private Sub SimpleButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        If SimpleButton4.Text = "Install && Start" Then
            StartService()
            SimpleButton4.Text = "&Stop"
        Else
            StopService()
            SimpleButton4.Text = "Install && Start"
        End If
    End Sub
    '--------------------------------------------------------------Browse----------------------------------------------------------

    Private Sub SimpleButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        If fd.ShowDialog() <> DialogResult.OK Then Exit Sub
        TextBox1.Text = fd.SelectedPath
    End Sub

    Private Sub SimpleButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click
        sPort = TextBox2.Text
        sAETitle = TextBox3.Text
        sPath = TextBox1.Text
        Try
            My.Computer.Registry.SetValue(SettingsKey, "AEport", sPort)
            My.Computer.Registry.SetValue(SettingsKey, "AEtitle", sAETitle)
            My.Computer.Registry.SetValue(SettingsKey, "SVpath", sPath)
            ' This writes TextBox4 to the same AEtitle value that was just set from TextBox3, so
            ' TextBox4 wins. For example, "A" in TextBox3 and "B" in TextBox4 stores "B".
            SaveTemplate(TextBox4.Text)
            My.Computer.Registry.SetValue(SettingsKey, "displayname", TextBox5.Text)
            DInfo.infotext.Text = "Settings saved."
            DInfo.ShowDialog()
        Catch ex As Exception
            ' The &= operator appends, so messages from earlier failures stay in the error form's
            ' text.
            frmerror.err.Text &= ex.Message
            frmerror.ShowDialog()
        End Try

    End Sub
    '---------------------------------------------------------------------------cancel-----------------------------------------------------

    Private Sub SimpleButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton7.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click
        If fd.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' This puts the chosen folder path into the display name box, which Save then stores as
        ' displayname.
        TextBox5.Text = fd.SelectedPath
    End Sub

    ''' <summary>
    ''' Only the field and the label change here.
    ''' </summary>
    Sub StartService()
        ServiceState = "Running"
        SVstate.Text = ServiceState
    End Sub

    Sub StopService()
        ServiceState = "Stopped"
        SVstate.Text = ServiceState
    End Sub

    Sub SaveTemplate(ByVal template As String)
        My.Computer.Registry.SetValue(SettingsKey, "AEtitle", template)
    End Sub

End Class
