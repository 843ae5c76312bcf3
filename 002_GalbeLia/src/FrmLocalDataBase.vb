Imports System.Security.Cryptography
Imports AxezDICOMax
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Management
Imports System.Security.Permissions
Imports System.DirectoryServices

Partial Public Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Label1 As System.Windows.Forms.Label
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLocalDataBase))
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.PanelTools = New System.Windows.Forms.Panel()
        Me.BtnScan = New System.Windows.Forms.Button()
        Me.BtnMeasure = New System.Windows.Forms.Button()
        Me.BtnContrast = New System.Windows.Forms.Button()
        Me.BtnBrightnessContrast = New System.Windows.Forms.Button()
        Me.BtnViewer = New System.Windows.Forms.Button()
        Me.AxezDICOMX1 = New AxezDICOMax.AxezDICOMX()
        Me.txtDatabaseName = New System.Windows.Forms.TextBox()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataBaseDataSet1 = New DataBaseDataSet()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.lstFiles = New System.Windows.Forms.ListBox()
        Me.BindingSource3 = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource4 = New System.Windows.Forms.BindingSource(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.StudyTableAdapter = New GalbeLia.DataBaseDataSetTableAdapters.StudyTableAdapter()
        Me.TableAdapterManager = New GalbeLia.DataBaseDataSetTableAdapters.TableAdapterManager()
        Me.SeriesTableAdapter = New GalbeLia.DataBaseDataSetTableAdapters.SeriesTableAdapter()
        Me.DCMFileTableAdapter = New GalbeLia.DataBaseDataSetTableAdapters.DCMFileTableAdapter()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnImportFile = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnImportFolder = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnExport1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnExport2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnSave1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnSave2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnExport3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnOpen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemHeader1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BtnDsts = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnUpload = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnDownload = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemHeader2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BtnServer = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnSettings1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnSettings2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnTemplate = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnBackup = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnCDBurn = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnDowntime = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnDicomSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.LblStatus1 = New DevExpress.XtraBars.BarStaticItem()
        Me.LblStatus2 = New DevExpress.XtraBars.BarStaticItem()
        Me.LblStatus3 = New DevExpress.XtraBars.BarStaticItem()
        Me.BtnInfo1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnInfo2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnUpdate = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnError = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnLicense = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageHome = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGroupOpen = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupStudies = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupImport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupTransfer = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageExport = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGroupExport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupEmail = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupSave = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageSettings = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGroupServer = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupSettings = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupStatus = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageHelp = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonGroupInfo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupUpdate = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupHelp = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupLicense = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGroupExtra = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageExtra = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.pnlSettings = New System.Windows.Forms.Panel()
        Me.txtKeyName = New System.Windows.Forms.TextBox()
        Me.txtKeyValue = New System.Windows.Forms.TextBox()
        Me.txtOutputDir = New System.Windows.Forms.TextBox()
        Me.txtFolderName = New System.Windows.Forms.TextBox()
        Me.txtDataFolder = New System.Windows.Forms.TextBox()
        Me.btnUpdatePath = New System.Windows.Forms.Button()
        Me.btnHidePanel = New System.Windows.Forms.Button()
        Me.btnShowPanel = New System.Windows.Forms.Button()
        Label1 = New System.Windows.Forms.Label()
        Me.PanelMain.SuspendLayout()
        Me.PanelTools.SuspendLayout()
        CType(Me.AxezDICOMX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataBaseDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.BindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.BindingSource3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(993, 288)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(76, 13)
        Label1.TabIndex = 8
        Label1.Text = ""
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.PanelTools)
        Me.PanelMain.Controls.Add(Me.AxezDICOMX1)
        Me.PanelMain.Controls.Add(Label1)
        Me.PanelMain.Controls.Add(Me.txtDatabaseName)
        Me.PanelMain.Controls.Add(Me.DataGridView2)
        Me.PanelMain.Controls.Add(Me.TextBox2)
        Me.PanelMain.Controls.Add(Me.DataGridView1)
        Me.PanelMain.Controls.Add(Me.PanelTop)
        Me.PanelMain.Controls.Add(Me.txtPath)
        Me.PanelMain.Controls.Add(Me.lstFiles)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 146)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1362, 537)
        Me.PanelMain.TabIndex = 1
        '
        'PanelTools
        '
        Me.PanelTools.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.PanelTools.Controls.Add(Me.BtnScan)
        Me.PanelTools.Controls.Add(Me.BtnMeasure)
        Me.PanelTools.Controls.Add(Me.BtnContrast)
        Me.PanelTools.Controls.Add(Me.BtnBrightnessContrast)
        Me.PanelTools.Controls.Add(Me.BtnViewer)
        Me.PanelTools.Controls.Add(Me.btnShowPanel)
        Me.PanelTools.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelTools.Location = New System.Drawing.Point(1293, 207)
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Size = New System.Drawing.Size(69, 310)
        Me.PanelTools.TabIndex = 11
        '
        'BtnScan
        '
        Me.BtnScan.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnScan.Image = My.Resources.Resources.scan32
        Me.BtnScan.Location = New System.Drawing.Point(0, 206)
        Me.BtnScan.Name = "BtnScan"
        Me.BtnScan.Size = New System.Drawing.Size(69, 53)
        Me.BtnScan.TabIndex = 3
        Me.BtnScan.UseVisualStyleBackColor = True
        '
        'BtnMeasure
        '
        Me.BtnMeasure.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnMeasure.Image = My.Resources.Resources.New_tape_measure11
        Me.BtnMeasure.Location = New System.Drawing.Point(0, 145)
        Me.BtnMeasure.Name = "BtnMeasure"
        Me.BtnMeasure.Size = New System.Drawing.Size(69, 61)
        Me.BtnMeasure.TabIndex = 2
        Me.BtnMeasure.UseVisualStyleBackColor = True
        '
        'BtnContrast
        '
        Me.BtnContrast.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnContrast.Image = My.Resources.Resources.contrast1
        Me.BtnContrast.Location = New System.Drawing.Point(0, 100)
        Me.BtnContrast.Name = "BtnContrast"
        Me.BtnContrast.Size = New System.Drawing.Size(69, 45)
        Me.BtnContrast.TabIndex = 1
        Me.BtnContrast.UseVisualStyleBackColor = True
        '
        'BtnBrightnessContrast
        '
        Me.BtnBrightnessContrast.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnBrightnessContrast.Image = My.Resources.Resources.brightnesscontrast1
        Me.BtnBrightnessContrast.Location = New System.Drawing.Point(0, 51)
        Me.BtnBrightnessContrast.Name = "BtnBrightnessContrast"
        Me.BtnBrightnessContrast.Size = New System.Drawing.Size(69, 49)
        Me.BtnBrightnessContrast.TabIndex = 0
        Me.BtnBrightnessContrast.UseVisualStyleBackColor = True
        '
        'BtnViewer
        '
        Me.BtnViewer.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnViewer.Image = My.Resources.Resources.DilbertViewerIcon
        Me.BtnViewer.Location = New System.Drawing.Point(0, 0)
        Me.BtnViewer.Name = "BtnViewer"
        Me.BtnViewer.Size = New System.Drawing.Size(69, 51)
        Me.BtnViewer.TabIndex = 4
        Me.BtnViewer.UseVisualStyleBackColor = True
        '
        'AxezDICOMX1
        '
        Me.AxezDICOMX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxezDICOMX1.Location = New System.Drawing.Point(703, 207)
        Me.AxezDICOMX1.Name = "AxezDICOMX1"
        Me.AxezDICOMX1.OcxState = CType(resources.GetObject("AxezDICOMX1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxezDICOMX1.Size = New System.Drawing.Size(659, 310)
        Me.AxezDICOMX1.TabIndex = 5
        '
        'txtDatabaseName
        '
        Me.txtDatabaseName.Location = New System.Drawing.Point(1075, 285)
        Me.txtDatabaseName.Name = "txtDatabaseName"
        Me.txtDatabaseName.Size = New System.Drawing.Size(100, 20)
        Me.txtDatabaseName.TabIndex = 9
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = ""
        Me.BindingSource1.DataSource = Me.DataBaseDataSet1
        '
        'DataBaseDataSet1
        '
        Me.DataBaseDataSet1.DataSetName = "DataBaseDataSet"
        Me.DataBaseDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        Me.DataGridView2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.DataGridView2.DataSource = Me.BindingSource2
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Left
        Me.DataGridView2.Location = New System.Drawing.Point(0, 207)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowTemplate.Height = 24
        Me.DataGridView2.Size = New System.Drawing.Size(703, 310)
        Me.DataGridView2.TabIndex = 4
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(165, 48)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem2.Text = ""
        '
        'BindingSource2
        '
        Me.BindingSource2.DataMember = ""
        Me.BindingSource2.DataSource = Me.BindingSource1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(3, 294)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(591, 20)
        Me.TextBox2.TabIndex = 6
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.DataSource = Me.BindingSource1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(1362, 207)
        Me.DataGridView1.TabIndex = 4
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn2.HeaderText = ""
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn3.HeaderText = ""
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn4.HeaderText = ""
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn5.HeaderText = ""
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn6.HeaderText = ""
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn7.HeaderText = ""
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn8.HeaderText = ""
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn9.HeaderText = ""
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(165, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem1.Text = ""
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.TextBox3)
        Me.PanelTop.Controls.Add(Me.TextBox4)
        Me.PanelTop.Controls.Add(Me.TextBox5)
        Me.PanelTop.Controls.Add(Me.Button3)
        Me.PanelTop.Controls.Add(Me.Button1)
        Me.PanelTop.Controls.Add(Me.Button2)
        Me.PanelTop.Controls.Add(Me.TextBox6)
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(1362, 35)
        Me.PanelTop.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(105, 46)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(76, 20)
        Me.TextBox3.TabIndex = 11
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(260, 46)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(76, 20)
        Me.TextBox4.TabIndex = 10
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(343, 48)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(76, 20)
        Me.TextBox5.TabIndex = 9
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(245, 62)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(56, 19)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = ""
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(124, 62)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 19)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = ""
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(184, 62)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 19)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = ""
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(181, 46)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(76, 20)
        Me.TextBox6.TabIndex = 3
        '
        'txtPath
        '
        Me.txtPath.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtPath.Location = New System.Drawing.Point(0, 517)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(1362, 20)
        Me.txtPath.TabIndex = 8
        '
        'lstFiles
        '
        Me.lstFiles.FormattingEnabled = True
        Me.lstFiles.Location = New System.Drawing.Point(557, 469)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(120, 95)
        Me.lstFiles.TabIndex = 10
        '
        'BindingSource3
        '
        Me.BindingSource3.DataMember = ""
        Me.BindingSource3.DataSource = Me.BindingSource2
        '
        'BindingSource4
        '
        Me.BindingSource4.DataMember = ""
        Me.BindingSource4.DataSource = Me.DataBaseDataSet1
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = ""
        '
        'StudyTableAdapter
        '
        Me.StudyTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.DCMFileTableAdapter = Nothing
        Me.TableAdapterManager.FileTableAdapter = Nothing
        Me.TableAdapterManager.SeriesDesTableAdapter = Nothing
        Me.TableAdapterManager.SeriesTableAdapter = Me.SeriesTableAdapter
        Me.TableAdapterManager.StudyTableAdapter = Me.StudyTableAdapter
        Me.TableAdapterManager.UpdateOrder = GalbeLia.DataBaseDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'SeriesTableAdapter
        '
        Me.SeriesTableAdapter.ClearBeforeFill = True
        '
        'DCMFileTableAdapter
        '
        Me.DCMFileTableAdapter.ClearBeforeFill = True
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ApplicationButtonText = Nothing
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.ExpandCollapseItem.Name = My.Resources.Resources.StringKey
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BtnRefresh, Me.BtnImportFile, Me.BtnImportFolder, Me.BtnExport1, Me.BtnExport2, Me.BtnEmail, Me.BtnSave1, Me.BtnSave2, Me.BtnExport3, Me.BtnOpen, Me.BarButtonItem11, Me.BarEditItemHeader1, Me.BtnDsts, Me.BtnDelete, Me.BtnUpload, Me.BtnDownload, Me.BarEditItemHeader2, Me.BtnServer, Me.BtnSettings1, Me.BtnSettings2, Me.BtnTemplate, Me.LblStatus1, Me.LblStatus2, Me.LblStatus3, Me.BtnInfo1, Me.BtnInfo2, Me.BtnUpdate, Me.BtnHelp, Me.BtnError, Me.BtnLicense})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 35
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarEditItemHeader1)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarEditItemHeader2)
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPageHome, Me.RibbonPageExport, Me.RibbonPageSettings, Me.RibbonPageHelp})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2})
        Me.RibbonControl1.SelectedPage = Me.RibbonPageHome
        Me.RibbonControl1.Size = New System.Drawing.Size(1362, 146)
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Caption = ""
        Me.BtnRefresh.Glyph = My.Resources.Resources.refresh_256
        Me.BtnRefresh.Id = 1
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnImportFile
        '
        Me.BtnImportFile.Caption = ""
        Me.BtnImportFile.Glyph = My.Resources.Resources.Import_File
        Me.BtnImportFile.Id = 2
        Me.BtnImportFile.Name = "BtnImportFile"
        Me.BtnImportFile.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnImportFolder
        '
        Me.BtnImportFolder.Caption = ""
        Me.BtnImportFolder.Glyph = My.Resources.Resources.Import_File
        Me.BtnImportFolder.Id = 3
        Me.BtnImportFolder.Name = "BtnImportFolder"
        Me.BtnImportFolder.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnExport1
        '
        Me.BtnExport1.Caption = ""
        Me.BtnExport1.Glyph = My.Resources.Resources.document_export
        Me.BtnExport1.Id = 4
        Me.BtnExport1.Name = "BtnExport1"
        Me.BtnExport1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnExport2
        '
        Me.BtnExport2.Caption = ""
        Me.BtnExport2.Glyph = My.Resources.Resources.document_export
        Me.BtnExport2.Id = 5
        Me.BtnExport2.Name = "BtnExport2"
        Me.BtnExport2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnEmail
        '
        Me.BtnEmail.Caption = ""
        Me.BtnEmail.Glyph = My.Resources.Resources.E_mail_icon
        Me.BtnEmail.Id = 6
        Me.BtnEmail.Name = "BtnEmail"
        Me.BtnEmail.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnSave1
        '
        Me.BtnSave1.Caption = ""
        Me.BtnSave1.Glyph = My.Resources.Resources.save
        Me.BtnSave1.Id = 7
        Me.BtnSave1.Name = "BtnSave1"
        Me.BtnSave1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnSave2
        '
        Me.BtnSave2.Caption = ""
        Me.BtnSave2.Glyph = My.Resources.Resources.save
        Me.BtnSave2.Id = 8
        Me.BtnSave2.Name = "BtnSave2"
        Me.BtnSave2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnExport3
        '
        Me.BtnExport3.Caption = ""
        Me.BtnExport3.Glyph = My.Resources.Resources.document_export
        Me.BtnExport3.Id = 9
        Me.BtnExport3.Name = "BtnExport3"
        Me.BtnExport3.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnOpen
        '
        Me.BtnOpen.Caption = ""
        Me.BtnOpen.Glyph = My.Resources.Resources.op1
        Me.BtnOpen.Id = 10
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = ""
        Me.BarButtonItem11.Id = 11
        Me.BarButtonItem11.Name = "BarButtonItem11"
        Me.BarButtonItem11.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarEditItemHeader1
        '
        Me.BarEditItemHeader1.Caption = ""
        Me.BarEditItemHeader1.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItemHeader1.EditValue = ""
        Me.BarEditItemHeader1.Id = 13
        Me.BarEditItemHeader1.Name = "BarEditItemHeader1"
        Me.BarEditItemHeader1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.NullText = ""
        Me.RepositoryItemTextEdit1.ReadOnly = True
        '
        'BtnDsts
        '
        Me.BtnDsts.Caption = ""
        Me.BtnDsts.Glyph = My.Resources.Resources.dsts
        Me.BtnDsts.Id = 14
        Me.BtnDsts.Name = "BtnDsts"
        Me.BtnDsts.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnDelete
        '
        Me.BtnDelete.Caption = ""
        Me.BtnDelete.Glyph = My.Resources.Resources.deleteSe
        Me.BtnDelete.Id = 15
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnUpload
        '
        Me.BtnUpload.Caption = ""
        Me.BtnUpload.Glyph = My.Resources.Resources.upload1
        Me.BtnUpload.Id = 16
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnDownload
        '
        Me.BtnDownload.Caption = ""
        Me.BtnDownload.Glyph = My.Resources.Resources.down
        Me.BtnDownload.Id = 17
        Me.BtnDownload.Name = "BtnDownload"
        Me.BtnDownload.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarEditItemHeader2
        '
        Me.BarEditItemHeader2.Caption = ""
        Me.BarEditItemHeader2.Edit = Me.RepositoryItemTextEdit2
        Me.BarEditItemHeader2.EditValue = ""
        Me.BarEditItemHeader2.Id = 18
        Me.BarEditItemHeader2.Name = "BarEditItemHeader2"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        Me.RepositoryItemTextEdit2.ReadOnly = True
        '
        'BtnServer
        '
        Me.BtnServer.Caption = ""
        Me.BtnServer.Glyph = My.Resources.Resources.sv5
        Me.BtnServer.Id = 22
        Me.BtnServer.Name = "BtnServer"
        Me.BtnServer.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnSettings1
        '
        Me.BtnSettings1.Caption = ""
        Me.BtnSettings1.Glyph = My.Resources.Resources.Settings_icon1
        Me.BtnSettings1.Id = 23
        Me.BtnSettings1.Name = "BtnSettings1"
        Me.BtnSettings1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnSettings2
        '
        Me.BtnSettings2.Caption = ""
        Me.BtnSettings2.Glyph = My.Resources.Resources.Settings_icon2
        Me.BtnSettings2.Id = 24
        Me.BtnSettings2.Name = "BtnSettings2"
        Me.BtnSettings2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnTemplate
        '
        Me.BtnTemplate.Caption = ""
        Me.BtnTemplate.Glyph = My.Resources.Resources.Template
        Me.BtnTemplate.Id = 25
        Me.BtnTemplate.Name = "BtnTemplate"
        Me.BtnTemplate.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'LblStatus1
        '
        Me.LblStatus1.Caption = ""
        Me.LblStatus1.Id = 26
        Me.LblStatus1.Name = "LblStatus1"
        Me.LblStatus1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'LblStatus2
        '
        Me.LblStatus2.Caption = ""
        Me.LblStatus2.Id = 27
        Me.LblStatus2.Name = "LblStatus2"
        Me.LblStatus2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'LblStatus3
        '
        Me.LblStatus3.Caption = ""
        Me.LblStatus3.Id = 28
        Me.LblStatus3.Name = "LblStatus3"
        Me.LblStatus3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BtnInfo1
        '
        Me.BtnInfo1.Caption = ""
        Me.BtnInfo1.Glyph = My.Resources.Resources.ico_alpha_Info_32x32
        Me.BtnInfo1.Id = 29
        Me.BtnInfo1.Name = "BtnInfo1"
        Me.BtnInfo1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnInfo2
        '
        Me.BtnInfo2.Caption = ""
        Me.BtnInfo2.Glyph = My.Resources.Resources.ico_alpha_Info_32x32
        Me.BtnInfo2.Id = 30
        Me.BtnInfo2.Name = "BtnInfo2"
        Me.BtnInfo2.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Caption = ""
        Me.BtnUpdate.Glyph = My.Resources.Resources.update
        Me.BtnUpdate.Id = 31
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnHelp
        '
        Me.BtnHelp.Caption = ""
        Me.BtnHelp.Glyph = My.Resources.Resources.h1
        Me.BtnHelp.Id = 32
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnError
        '
        Me.BtnError.Caption = ""
        Me.BtnError.Glyph = My.Resources.Resources._Error
        Me.BtnError.Id = 33
        Me.BtnError.Name = "BtnError"
        Me.BtnError.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BtnLicense
        '
        Me.BtnLicense.Caption = ""
        Me.BtnLicense.Glyph = My.Resources.Resources.licenseX
        Me.BtnLicense.Id = 34
        Me.BtnLicense.Name = "BtnLicense"
        Me.BtnLicense.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RibbonPageHome
        '
        Me.RibbonPageHome.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGroupOpen, Me.RibbonGroupStudies, Me.RibbonGroupImport, Me.RibbonGroupTransfer})
        Me.RibbonPageHome.Name = "RibbonPageHome"
        Me.RibbonPageHome.Text = ""
        '
        'RibbonGroupOpen
        '
        Me.RibbonGroupOpen.ItemLinks.Add(Me.BtnOpen)
        Me.RibbonGroupOpen.Name = "RibbonGroupOpen"
        Me.RibbonGroupOpen.Text = ""
        '
        'RibbonGroupStudies
        '
        Me.RibbonGroupStudies.ItemLinks.Add(Me.BtnRefresh)
        Me.RibbonGroupStudies.ItemLinks.Add(Me.BtnDsts)
        Me.RibbonGroupStudies.ItemLinks.Add(Me.BtnDelete)
        Me.RibbonGroupStudies.Name = "RibbonGroupStudies"
        Me.RibbonGroupStudies.Text = ""
        '
        'RibbonGroupImport
        '
        Me.RibbonGroupImport.ItemLinks.Add(Me.BtnImportFile)
        Me.RibbonGroupImport.ItemLinks.Add(Me.BtnImportFolder)
        Me.RibbonGroupImport.Name = "RibbonGroupImport"
        Me.RibbonGroupImport.Text = ""
        '
        'RibbonGroupTransfer
        '
        Me.RibbonGroupTransfer.ItemLinks.Add(Me.BtnUpload)
        Me.RibbonGroupTransfer.ItemLinks.Add(Me.BtnDownload)
        Me.RibbonGroupTransfer.Name = "RibbonGroupTransfer"
        Me.RibbonGroupTransfer.Text = ""
        '
        'RibbonPageExport
        '
        Me.RibbonPageExport.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGroupExport, Me.RibbonGroupEmail, Me.RibbonGroupSave})
        Me.RibbonPageExport.Name = "RibbonPageExport"
        Me.RibbonPageExport.Text = ""
        '
        'RibbonGroupExport
        '
        Me.RibbonGroupExport.ItemLinks.Add(Me.BtnExport3)
        Me.RibbonGroupExport.ItemLinks.Add(Me.BtnExport1)
        Me.RibbonGroupExport.ItemLinks.Add(Me.BtnExport2)
        Me.RibbonGroupExport.Name = "RibbonGroupExport"
        Me.RibbonGroupExport.Text = ""
        '
        'RibbonGroupEmail
        '
        Me.RibbonGroupEmail.ItemLinks.Add(Me.BtnEmail)
        Me.RibbonGroupEmail.Name = "RibbonGroupEmail"
        Me.RibbonGroupEmail.Text = ""
        '
        'RibbonGroupSave
        '
        Me.RibbonGroupSave.ItemLinks.Add(Me.BtnSave1)
        Me.RibbonGroupSave.ItemLinks.Add(Me.BtnSave2)
        Me.RibbonGroupSave.Name = "RibbonGroupSave"
        Me.RibbonGroupSave.Text = ""
        '
        'RibbonPageSettings
        '
        Me.RibbonPageSettings.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGroupServer, Me.RibbonGroupSettings, Me.RibbonGroupStatus})
        Me.RibbonPageSettings.Name = "RibbonPageSettings"
        Me.RibbonPageSettings.Text = ""
        '
        'RibbonGroupServer
        '
        Me.RibbonGroupServer.ItemLinks.Add(Me.BtnServer)
        Me.RibbonGroupServer.Name = "RibbonGroupServer"
        Me.RibbonGroupServer.Text = ""
        '
        'RibbonGroupSettings
        '
        Me.RibbonGroupSettings.ItemLinks.Add(Me.BtnSettings1)
        Me.RibbonGroupSettings.ItemLinks.Add(Me.BtnSettings2)
        Me.RibbonGroupSettings.ItemLinks.Add(Me.BtnTemplate)
        Me.BtnBackup.Caption = "Backup"
        Me.RibbonGroupSettings.ItemLinks.Add(Me.BtnBackup)
        Me.BtnCDBurn.Caption = "CD/DVD"
        Me.RibbonGroupSettings.ItemLinks.Add(Me.BtnCDBurn)
        Me.BtnDowntime.Caption = "Downtime"
        Me.RibbonGroupSettings.ItemLinks.Add(Me.BtnDowntime)
        Me.BtnDicomSettings.Caption = "DICOM settings"
        Me.RibbonGroupSettings.ItemLinks.Add(Me.BtnDicomSettings)
        Me.RibbonGroupSettings.Name = "RibbonGroupSettings"
        Me.RibbonGroupSettings.Text = ""
        '
        'RibbonGroupStatus
        '
        Me.RibbonGroupStatus.ItemLinks.Add(Me.LblStatus1)
        Me.RibbonGroupStatus.ItemLinks.Add(Me.LblStatus2)
        Me.RibbonGroupStatus.ItemLinks.Add(Me.LblStatus3)
        Me.RibbonGroupStatus.Name = "RibbonGroupStatus"
        Me.RibbonGroupStatus.Text = ""
        '
        'RibbonPageHelp
        '
        Me.RibbonPageHelp.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGroupInfo, Me.RibbonGroupUpdate, Me.RibbonGroupHelp, Me.RibbonGroupLicense})
        Me.RibbonPageHelp.Name = "RibbonPageHelp"
        Me.RibbonPageHelp.Text = ""
        '
        'RibbonGroupInfo
        '
        Me.RibbonGroupInfo.ItemLinks.Add(Me.BtnInfo1)
        Me.RibbonGroupInfo.ItemLinks.Add(Me.BtnInfo2)
        Me.RibbonGroupInfo.Name = "RibbonGroupInfo"
        Me.RibbonGroupInfo.Text = ""
        '
        'RibbonGroupUpdate
        '
        Me.RibbonGroupUpdate.ItemLinks.Add(Me.BtnUpdate)
        Me.RibbonGroupUpdate.Name = "RibbonGroupUpdate"
        Me.RibbonGroupUpdate.Text = ""
        '
        'RibbonGroupHelp
        '
        Me.RibbonGroupHelp.ItemLinks.Add(Me.BtnHelp)
        Me.RibbonGroupHelp.ItemLinks.Add(Me.BtnError)
        Me.RibbonGroupHelp.Name = "RibbonGroupHelp"
        Me.RibbonGroupHelp.Text = ""
        '
        'RibbonGroupLicense
        '
        Me.RibbonGroupLicense.ItemLinks.Add(Me.BtnLicense)
        Me.RibbonGroupLicense.Name = "RibbonGroupLicense"
        Me.RibbonGroupLicense.Text = ""
        '
        'RibbonGroupExtra
        '
        Me.RibbonGroupExtra.Name = "RibbonGroupExtra"
        Me.RibbonGroupExtra.Text = ""
        '
        'RibbonPageExtra
        '
        Me.RibbonPageExtra.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonGroupExtra})
        Me.RibbonPageExtra.Name = "RibbonPageExtra"
        Me.RibbonPageExtra.Text = ""
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn10.HeaderText = ""
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn11.HeaderText = ""
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn12.HeaderText = ""
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn13.HeaderText = ""
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = ""
        Me.DataGridViewTextBoxColumn14.HeaderText = ""
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'btnShowPanel
        '
        Me.btnShowPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnShowPanel.Name = "btnShowPanel"
        Me.btnShowPanel.Size = New System.Drawing.Size(69, 30)
        Me.btnShowPanel.Image = My.Resources.Resources.Settings_icon1
        '
        'pnlSettings
        '
        Me.pnlSettings.Controls.Add(Me.txtKeyName)
        Me.pnlSettings.Controls.Add(Me.txtKeyValue)
        Me.pnlSettings.Controls.Add(Me.txtOutputDir)
        Me.pnlSettings.Controls.Add(Me.txtFolderName)
        Me.pnlSettings.Controls.Add(Me.txtDataFolder)
        Me.pnlSettings.Controls.Add(Me.btnUpdatePath)
        Me.pnlSettings.Controls.Add(Me.btnHidePanel)
        Me.pnlSettings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSettings.Name = "pnlSettings"
        Me.pnlSettings.Size = New System.Drawing.Size(1362, 30)
        Me.pnlSettings.Visible = False
        Me.txtKeyName.Location = New System.Drawing.Point(3, 5)
        Me.txtKeyName.Name = "txtKeyName"
        Me.txtKeyValue.Location = New System.Drawing.Point(109, 5)
        Me.txtKeyValue.Name = "txtKeyValue"
        Me.txtOutputDir.Location = New System.Drawing.Point(215, 5)
        Me.txtOutputDir.Name = "txtOutputDir"
        Me.txtOutputDir.Size = New System.Drawing.Size(400, 20)
        Me.txtFolderName.Location = New System.Drawing.Point(621, 5)
        Me.txtFolderName.Name = "txtFolderName"
        Me.txtDataFolder.Location = New System.Drawing.Point(819, 5)
        Me.txtDataFolder.Name = "txtDataFolder"
        Me.txtDataFolder.Size = New System.Drawing.Size(400, 20)
        Me.btnUpdatePath.Image = My.Resources.Resources.save
        Me.btnUpdatePath.Location = New System.Drawing.Point(727, 3)
        Me.btnUpdatePath.Name = "btnUpdatePath"
        Me.btnUpdatePath.Size = New System.Drawing.Size(40, 24)
        Me.btnHidePanel.Image = My.Resources.Resources.deleteSe
        Me.btnHidePanel.Location = New System.Drawing.Point(773, 3)
        Me.btnHidePanel.Name = "btnHidePanel"
        Me.btnHidePanel.Size = New System.Drawing.Size(40, 24)
        '
        'FrmLocalDataBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1362, 683)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.pnlSettings)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(842, 595)
        Me.Name = "FrmLocalDataBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.PanelTools.ResumeLayout(False)
        CType(Me.AxezDICOMX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataBaseDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.BindingSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        CType(Me.BindingSource3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
#End Region


End Class
