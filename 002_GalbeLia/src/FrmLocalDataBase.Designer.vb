Partial Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PatientNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BirthDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudyInstanceUIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PatientIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SexDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PatientNameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudyIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudyDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModalityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageCountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudyDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataBaseDataSet1 As GalbeLia.DataBaseDataSet
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTableAdapter As GalbeLia.DataBaseDataSetTableAdapters.StudyTableAdapter
    Friend WithEvents TableAdapterManager As GalbeLia.DataBaseDataSetTableAdapters.TableAdapterManager
    Friend WithEvents SeriesTableAdapter As GalbeLia.DataBaseDataSetTableAdapters.SeriesTableAdapter
    Friend WithEvents BindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents SeriesInstanceUIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingSource3 As System.Windows.Forms.BindingSource
    Friend WithEvents DCMFileTableAdapter As GalbeLia.DataBaseDataSetTableAdapters.DCMFileTableAdapter
    Friend WithEvents FolderPathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents AxezDICOMX1 As AxezDICOMax.AxezDICOMX
    Private WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents TxtPanelInfo As System.Windows.Forms.TextBox
    Friend WithEvents BindingSource4 As System.Windows.Forms.BindingSource
    Friend WithEvents TbSeriesSearchString As System.Windows.Forms.TextBox
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDataFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtDatabaseName As System.Windows.Forms.TextBox
    Friend WithEvents txtKeyName As System.Windows.Forms.TextBox
    Friend WithEvents txtKeyValue As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputDir As System.Windows.Forms.TextBox
    Friend WithEvents txtFolderName As System.Windows.Forms.TextBox
    Friend WithEvents lstFiles As System.Windows.Forms.ListBox
    Friend WithEvents pnlSettings As System.Windows.Forms.Panel
    Friend WithEvents btnShowPanel As System.Windows.Forms.Button
    Friend WithEvents btnHidePanel As System.Windows.Forms.Button
    Friend WithEvents btnUpdatePath As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPageHome As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageExport As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageSettings As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageHelp As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageExtra As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonGroupOpen As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupStudies As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupImport As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupTransfer As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupExport As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupEmail As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupSave As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupServer As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupSettings As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupStatus As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupInfo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupUpdate As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupHelp As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonGroupLicense As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnImportFile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnImportFolder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnExport1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnExport2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnSave1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnSave2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnExport3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnDsts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnUpload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnDownload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnServer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnSettings1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnSettings2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnTemplate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnBackup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnCDBurn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnDowntime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnDicomSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnInfo1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnInfo2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnUpdate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnError As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnLicense As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LblStatus1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LblStatus2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LblStatus3 As DevExpress.XtraBars.BarStaticItem
End Class
