Partial Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents tsbAction As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Friend WithEvents lblInfoLink As System.Windows.Forms.Label
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents lblInfo3 As System.Windows.Forms.Label
    Friend WithEvents lblInfo4 As System.Windows.Forms.Label
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
    Friend WithEvents trkZoom As System.Windows.Forms.TrackBar
    Friend WithEvents lstStudies As System.Windows.Forms.ListBox
    Friend WithEvents lblInfo5 As System.Windows.Forms.Label
    Friend WithEvents btnItemAction1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgTools As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblDetail1 As System.Windows.Forms.Label
    Friend WithEvents lblDetail2 As System.Windows.Forms.Label
    Friend WithEvents lblDetail3 As System.Windows.Forms.Label
    Friend WithEvents lblDetail4 As System.Windows.Forms.Label
    Friend WithEvents lblDetail5 As System.Windows.Forms.Label
    Friend WithEvents lblDetail6 As System.Windows.Forms.Label
    Friend WithEvents lblDetail7 As System.Windows.Forms.Label
    Friend WithEvents lblDetail8 As System.Windows.Forms.Label
    Friend WithEvents lblDetail9 As System.Windows.Forms.Label
    Friend WithEvents lblDetail10 As System.Windows.Forms.Label
    Friend WithEvents lblDetail11 As System.Windows.Forms.Label
    Friend WithEvents lblDetail12 As System.Windows.Forms.Label
    Friend WithEvents lblDetail13 As System.Windows.Forms.Label
    Friend WithEvents pnlViewer As System.Windows.Forms.Panel
    Friend WithEvents axDicomViewer As AxezDICOMax.AxezDICOMX
    Friend WithEvents lblViewerInfo As System.Windows.Forms.Label
    Friend WithEvents btnItemAction2 As DevExpress.XtraBars.BarButtonItem
End Class
