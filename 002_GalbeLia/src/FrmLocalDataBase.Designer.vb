Partial Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PatientNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BirthDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudyInstanceUIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PatientIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SexDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListOfPacsFolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PatientNameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudyIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudyDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModalityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageCountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StudyDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataBaseDataSet As GalbeLia.DataBaseDataSet
    Friend WithEvents StudyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTableAdapter As GalbeLia.DataBaseDataSetTableAdapters.StudyTableAdapter
    Friend WithEvents TableAdapterManager As GalbeLia.DataBaseDataSetTableAdapters.TableAdapterManager
    Friend WithEvents SeriesTableAdapter As GalbeLia.DataBaseDataSetTableAdapters.SeriesTableAdapter
    Friend WithEvents SeriesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SeriesInstanceUIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesNumberDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimerStudyDoubleClick As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStripDataGridViewSeriesStudy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemOpenFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripFoldersListBox As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemLaunchBrowser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DcmFileBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DCMFileTableAdapter As GalbeLia.DataBaseDataSetTableAdapters.DCMFileTableAdapter
    Friend WithEvents FolderPathDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewStudySeries As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewStudy As System.Windows.Forms.DataGridView
    Friend WithEvents DicomView As AxezDICOMax.AxezDICOMX
    Private WithEvents MetroSetStyleManager As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents TxtPanelInfo As System.Windows.Forms.TextBox
    Friend WithEvents SeriesSearchStringBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TbSeriesSearchString As System.Windows.Forms.TextBox
End Class
