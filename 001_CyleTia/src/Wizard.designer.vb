Partial Class Wizard
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.PPort = New System.Windows.Forms.Panel()
        Me.AePanel = New System.Windows.Forms.Panel()
        Me.Pstorage = New System.Windows.Forms.Panel()
        Me.pincoming = New System.Windows.Forms.Panel()
        Me.pdatabase = New System.Windows.Forms.Panel()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.KeyStorePanel = New System.Windows.Forms.Panel()
        Me.Pinsert = New System.Windows.Forms.Panel()
        Me.ReadyPanel = New System.Windows.Forms.Panel()
        Me.spinedit = New System.Windows.Forms.TextBox()
        Me.AeTextBox = New System.Windows.Forms.TextBox()
        Me.txtstorage = New System.Windows.Forms.TextBox()
        Me.txtincoming = New System.Windows.Forms.TextBox()
        Me.txtlic = New System.Windows.Forms.TextBox()
        Me.txtdatabase = New System.Windows.Forms.TextBox()
        Me.txtdefaultdatabase = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.FirstModeRadio = New System.Windows.Forms.RadioButton()
        Me.SecondModeRadio = New System.Windows.Forms.RadioButton()
        Me.ThirdModeRadio = New System.Windows.Forms.RadioButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ValidationErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        Me.Label3.SetBounds(10, 10, 130, 22)
        Me.Label4.SetBounds(10, 36, 130, 22)
        Me.Label5.SetBounds(10, 62, 130, 22)
        Me.Label6.SetBounds(10, 88, 130, 22)
        Me.Label9.SetBounds(10, 114, 130, 22)
        Me.Label11.SetBounds(10, 140, 130, 22)
        Me.Label13.SetBounds(10, 166, 130, 22)
        Me.Label14.SetBounds(10, 192, 130, 22)
        Me.Label15.SetBounds(10, 218, 130, 22)
        Me.Label28.SetBounds(10, 244, 130, 22)
        Me.HintLabel.SetBounds(10, 270, 130, 22)
        Me.PPort.Visible = False
        Me.spinedit.SetBounds(20, 20, 360, 22)
        Me.PPort.Controls.AddRange(New System.Windows.Forms.Control() {Me.spinedit})
        Me.AePanel.Visible = False
        Me.AeTextBox.SetBounds(20, 20, 360, 22)
        Me.AePanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.AeTextBox})
        Me.Pstorage.Visible = False
        Me.txtstorage.SetBounds(20, 20, 360, 22)
        Me.Pstorage.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtstorage})
        Me.pincoming.Visible = False
        Me.txtincoming.SetBounds(20, 20, 360, 22)
        Me.SimpleButton1.SetBounds(20, 52, 100, 22)
        Me.pincoming.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtincoming, Me.SimpleButton1})
        Me.pdatabase.Visible = False
        Me.GroupBox11.SetBounds(20, 20, 360, 60)
        Me.GroupBox12.SetBounds(20, 90, 360, 60)
        Me.GroupBox13.SetBounds(20, 160, 360, 60)
        Me.pdatabase.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox11, Me.GroupBox12, Me.GroupBox13})
        Me.ContentPanel.Visible = False
        Me.SimpleButton2.SetBounds(20, 20, 100, 22)
        Me.ContentPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.SimpleButton2})
        Me.KeyStorePanel.Visible = False
        Me.FirstModeRadio.SetBounds(20, 20, 360, 22)
        Me.SecondModeRadio.SetBounds(20, 52, 360, 22)
        Me.ThirdModeRadio.SetBounds(20, 84, 360, 22)
        Me.KeyStorePanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.FirstModeRadio, Me.SecondModeRadio, Me.ThirdModeRadio})
        Me.Pinsert.Visible = False
        Me.Label36.SetBounds(20, 20, 360, 22)
        Me.txtlic.SetBounds(20, 52, 360, 22)
        Me.PictureBox1.SetBounds(20, 84, 360, 22)
        Me.LinkLabel1.SetBounds(20, 116, 360, 22)
        Me.Pinsert.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label36, Me.txtlic, Me.PictureBox1, Me.LinkLabel1})
        Me.ReadyPanel.Visible = False
        Me.Label47.SetBounds(20, 20, 360, 22)
        Me.Label48.SetBounds(20, 52, 360, 22)
        Me.Label49.SetBounds(20, 84, 360, 22)
        Me.Label50.SetBounds(20, 116, 360, 22)
        Me.Label51.SetBounds(20, 148, 360, 22)
        Me.Label52.SetBounds(20, 180, 360, 22)
        Me.Label53.SetBounds(20, 212, 360, 22)
        Me.Label54.SetBounds(20, 244, 360, 22)
        Me.Label55.SetBounds(20, 276, 360, 22)
        Me.ReadyPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label47, Me.Label48, Me.Label49, Me.Label50, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.Label55})
        Me.RadioButton3.SetBounds(20, 25, 160, 22)
        Me.RadioButton4.SetBounds(190, 25, 160, 22)
        Me.GroupBox11.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButton3, Me.RadioButton4})
        Me.txtdatabase.SetBounds(20, 25, 320, 22)
        Me.GroupBox12.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtdatabase})
        Me.txtdefaultdatabase.SetBounds(20, 25, 320, 22)
        Me.GroupBox13.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtdefaultdatabase})
        Me.Button1.SetBounds(500, 330, 90, 25)
        Me.ClientSize = New System.Drawing.Size(600, 365)
        Me.Padding = New System.Windows.Forms.Padding(150, 0, 0, 40)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PPort, Me.AePanel, Me.Pstorage, Me.pincoming, Me.pdatabase, Me.ContentPanel, Me.KeyStorePanel, Me.Pinsert, Me.ReadyPanel, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label9, Me.Label11, Me.Label13, Me.Label14, Me.Label15, Me.Label28, Me.HintLabel, Me.Button1})
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Private WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents pdatabase As System.Windows.Forms.Panel
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents txtdefaultdatabase As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents txtdatabase As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
End Class
