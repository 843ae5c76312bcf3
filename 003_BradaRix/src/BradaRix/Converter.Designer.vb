Namespace BradaRix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Converter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Converter))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DalmerixDicomConversion = New AxezDICOMax.AxezDICOMX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBox3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Button19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.zoom = New System.Windows.Forms.TrackBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cols = New System.Windows.Forms.MaskedTextBox()
        Me.row = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.overlay = New System.Windows.Forms.CheckBox()
        Me.allsli = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.erp = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.folderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        CType(Me.DalmerixDicomConversion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ComboBox2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBox3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ComboBox1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.DalmerixDicomConversion)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(471, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(758, 747)
        Me.Panel1.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 17)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Dicom Conversion"
        '
        'DalmerixDicomConversion
        '
        Me.DalmerixDicomConversion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DalmerixDicomConversion.Location = New System.Drawing.Point(0, 17)
        Me.DalmerixDicomConversion.Margin = New System.Windows.Forms.Padding(4)
        Me.DalmerixDicomConversion.Name = "DalmerixDicomConversion"
        Me.DalmerixDicomConversion.OcxState = CType(resources.GetObject("DalmerixDicomConversion.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DalmerixDicomConversion.Size = New System.Drawing.Size(758, 730)
        Me.DalmerixDicomConversion.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(471, 747)
        Me.Panel2.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.Button19)
        Me.GroupBox2.Controls.Add(Me.SimpleButton8)
        Me.GroupBox2.Controls.Add(Me.SimpleButton7)
        Me.GroupBox2.Controls.Add(Me.SimpleButton6)
        Me.GroupBox2.Controls.Add(Me.SimpleButton5)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.zoom)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.cols)
        Me.GroupBox2.Controls.Add(Me.row)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.SimpleButton18)
        Me.GroupBox2.Controls.Add(Me.SimpleButton17)
        Me.GroupBox2.Controls.Add(Me.SimpleButton16)
        Me.GroupBox2.Controls.Add(Me.SimpleButton15)
        Me.GroupBox2.Controls.Add(Me.SimpleButton14)
        Me.GroupBox2.Controls.Add(Me.SimpleButton13)
        Me.GroupBox2.Controls.Add(Me.SimpleButton12)
        Me.GroupBox2.Controls.Add(Me.SimpleButton11)
        Me.GroupBox2.Controls.Add(Me.SimpleButton10)
        Me.GroupBox2.Controls.Add(Me.SimpleButton9)
        Me.GroupBox2.Controls.Add(Me.SimpleButton1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 241)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(471, 542)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Conversion"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(121, 38)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox2.Properties.Items.AddRange(New Object() {"Red Overlay", "LightBlue Overlay", "Green Overlay", "Purple Overlay"})
        Me.ComboBox2.Size = New System.Drawing.Size(201, 22)
        Me.ComboBox2.TabIndex = 46
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(121, 73)
        Me.ComboBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox3.Properties.Items.AddRange(New Object() {"Normal", "BoneView", "Gradient", "HotMetal", "InvertXRay"})
        Me.ComboBox3.Size = New System.Drawing.Size(135, 22)
        Me.ComboBox3.TabIndex = 36
        '
        'Button19
        '
        Me.Button19.Image = My.Resources.Resources.bestfit
        Me.Button19.Location = New System.Drawing.Point(139, 156)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(193, 41)
        Me.Button19.TabIndex = 35
        Me.Button19.Text = "Best Fit"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Image = My.Resources.Resources.BtnLastPage
        Me.SimpleButton8.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton8.Location = New System.Drawing.Point(324, 204)
        Me.SimpleButton8.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(77, 34)
        Me.SimpleButton8.TabIndex = 34
        Me.SimpleButton8.Text = "&Last"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Image = My.Resources.Resources.BtnNextPage
        Me.SimpleButton7.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton7.Location = New System.Drawing.Point(239, 204)
        Me.SimpleButton7.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(77, 34)
        Me.SimpleButton7.TabIndex = 33
        Me.SimpleButton7.Text = "Next"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Image = My.Resources.Resources.BtnPrevPage
        Me.SimpleButton6.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(153, 204)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(77, 34)
        Me.SimpleButton6.TabIndex = 32
        Me.SimpleButton6.Text = "Back"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Image = My.Resources.Resources.BtnFirstPage
        Me.SimpleButton5.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(68, 204)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(77, 34)
        Me.SimpleButton5.TabIndex = 31
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 114)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 17)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Tools:"
        '
        'zoom
        '
        Me.zoom.Location = New System.Drawing.Point(71, 105)
        Me.zoom.Margin = New System.Windows.Forms.Padding(4)
        Me.zoom.Maximum = 900
        Me.zoom.Minimum = 5
        Me.zoom.Name = "zoom"
        Me.zoom.Size = New System.Drawing.Size(303, 56)
        Me.zoom.TabIndex = 23
        Me.zoom.Value = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 242)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(538, 17)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Enable all slices:                                                           " & _
            "                                  "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 380)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(538, 17)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = ""
        '
        'cols
        '
        Me.cols.Location = New System.Drawing.Point(140, 471)
        Me.cols.Margin = New System.Windows.Forms.Padding(4)
        Me.cols.Mask = "00"
        Me.cols.Name = "cols"
        Me.cols.Size = New System.Drawing.Size(132, 22)
        Me.cols.TabIndex = 20
        Me.cols.Text = "12"
        '
        'row
        '
        Me.row.Location = New System.Drawing.Point(140, 442)
        Me.row.Margin = New System.Windows.Forms.Padding(4)
        Me.row.Mask = "00"
        Me.row.Name = "row"
        Me.row.Size = New System.Drawing.Size(132, 22)
        Me.row.TabIndex = 19
        Me.row.Text = "12"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(87, 474)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 17)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Cols:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(87, 446)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 17)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Rows:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(32, 396)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 17)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Department To Use"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(31, 258)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Zoom Slider:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 76)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Toolbar:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 42)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Conversion Size:"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Location = New System.Drawing.Point(99, 283)
        Me.SimpleButton18.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Size = New System.Drawing.Size(57, 94)
        Me.SimpleButton18.TabIndex = 45
        Me.SimpleButton18.Text = "Mosaic Specify Rows and Columns"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Location = New System.Drawing.Point(356, 334)
        Me.SimpleButton17.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton17.TabIndex = 44
        Me.SimpleButton17.Text = "5 X 5"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Location = New System.Drawing.Point(292, 334)
        Me.SimpleButton16.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton16.TabIndex = 43
        Me.SimpleButton16.Text = "4 X 4"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Location = New System.Drawing.Point(228, 334)
        Me.SimpleButton15.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton15.TabIndex = 42
        Me.SimpleButton15.Text = "3 X 3"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Location = New System.Drawing.Point(32, 334)
        Me.SimpleButton14.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton14.TabIndex = 41
        Me.SimpleButton14.Text = "2 X 3"
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Location = New System.Drawing.Point(356, 283)
        Me.SimpleButton13.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton13.TabIndex = 40
        Me.SimpleButton13.Text = ""
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Location = New System.Drawing.Point(292, 283)
        Me.SimpleButton12.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton12.TabIndex = 39
        Me.SimpleButton12.Text = ""
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Location = New System.Drawing.Point(228, 283)
        Me.SimpleButton11.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton11.TabIndex = 38
        Me.SimpleButton11.Text = ""
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Location = New System.Drawing.Point(164, 283)
        Me.SimpleButton10.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton10.TabIndex = 37
        Me.SimpleButton10.Text = ""
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Location = New System.Drawing.Point(32, 283)
        Me.SimpleButton9.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(56, 43)
        Me.SimpleButton9.TabIndex = 36
        Me.SimpleButton9.Text = ""
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = My.Resources.Resources.mosaic
        Me.SimpleButton1.Location = New System.Drawing.Point(292, 442)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(160, 54)
        Me.SimpleButton1.TabIndex = 30
        Me.SimpleButton1.Text = "Create mosaic"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.SimpleButton4)
        Me.GroupBox1.Controls.Add(Me.SimpleButton3)
        Me.GroupBox1.Controls.Add(Me.SimpleButton2)
        Me.GroupBox1.Controls.Add(Me.overlay)
        Me.GroupBox1.Controls.Add(Me.allsli)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(471, 241)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Destination"
        '
        'ComboBox1
        '
        Me.ComboBox1.EditValue = ""
        Me.ComboBox1.Location = New System.Drawing.Point(99, 91)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBox1.Properties.Items.AddRange(New Object() {"Pdf", "Ps", "Eps", "Bmp", "Emf", "Png", "Tif", "Wmf", "Exif"})
        Me.ComboBox1.Size = New System.Drawing.Size(204, 22)
        Me.ComboBox1.TabIndex = 35
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 113)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(538, 17)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = ""
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Image = My.Resources.Resources.images1__3_1
        Me.SimpleButton4.Location = New System.Drawing.Point(264, 185)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(195, 53)
        Me.SimpleButton4.TabIndex = 33
        Me.SimpleButton4.Text = "Convert"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(428, 58)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(39, 26)
        Me.SimpleButton3.TabIndex = 32
        Me.SimpleButton3.Text = "..."
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(428, 23)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(39, 26)
        Me.SimpleButton2.TabIndex = 31
        Me.SimpleButton2.Text = "..."
        '
        'overlay
        '
        Me.overlay.AutoSize = True
        Me.overlay.Checked = True
        Me.overlay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.overlay.Location = New System.Drawing.Point(16, 185)
        Me.overlay.Margin = New System.Windows.Forms.Padding(4)
        Me.overlay.Name = "overlay"
        Me.overlay.Size = New System.Drawing.Size(79, 21)
        Me.overlay.TabIndex = 24
        Me.overlay.Text = "Enable"
        Me.overlay.UseVisualStyleBackColor = True
        '
        'allsli
        '
        Me.allsli.AutoSize = True
        Me.allsli.Location = New System.Drawing.Point(16, 213)
        Me.allsli.Margin = New System.Windows.Forms.Padding(4)
        Me.allsli.Name = "allsli"
        Me.allsli.Size = New System.Drawing.Size(149, 21)
        Me.allsli.TabIndex = 23
        Me.allsli.Text = "Enable Overlays"
        Me.allsli.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(95, 59)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(305, 22)
        Me.TextBox2.TabIndex = 13
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(95, 25)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(305, 22)
        Me.TextBox1.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 155)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Columns"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 139)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Conversion Format:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 95)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Settings:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 63)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Folder To"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = ""
        '
        'erp
        '
        Me.erp.ContainerControl = Me
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = ""
        '
        'Converter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1229, 747)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Converter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dicom2Others"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DalmerixDicomConversion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ComboBox2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBox3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ComboBox1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.erp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cols As System.Windows.Forms.MaskedTextBox
    Friend WithEvents row As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents erp As System.Windows.Forms.ErrorProvider
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents zoom As System.Windows.Forms.TrackBar
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents allsli As System.Windows.Forms.CheckBox
    Friend WithEvents overlay As System.Windows.Forms.CheckBox
    Friend WithEvents DalmerixDicomConversion As AxezDICOMax.AxezDICOMX
    Friend WithEvents Button19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
End Namespace
