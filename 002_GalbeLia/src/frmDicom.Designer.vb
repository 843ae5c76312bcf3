Partial Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.barzoom = New DevExpress.XtraBars.BarEditItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.Rows = New DevExpress.XtraBars.BarEditItem()
        Me.Cols = New DevExpress.XtraBars.BarEditItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.HeaderONorOff = New DevExpress.XtraBars.BarButtonItem()
        Me.CinemodeONorOff = New DevExpress.XtraBars.BarButtonItem()
        Me.CopyheaderToClipboard = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem36 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem37 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem38 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem39 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage6 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem40 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem41 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem42 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem43 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.overlay = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem44 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage7 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem45 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem46 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem47 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem48 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem49 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem50 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem51 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem52 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem53 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem54 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem55 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarEditItem30 = New DevExpress.XtraBars.BarEditItem()
        Me.BarEditItem31 = New DevExpress.XtraBars.BarEditItem()
        Me.CopyTagsBar1 = New DevExpress.XtraBars.BarEditItem()
        Me.SavePaintImagesItem = New DevExpress.XtraBars.BarEditItem()
        Me.RibbonPage8 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup18 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.Btnhelp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem56 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem57 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem58 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.Status = New DevExpress.XtraBars.BarStaticItem()
        Me.txtfileN = New DevExpress.XtraBars.BarStaticItem()
        Me.TF = New DevExpress.XtraBars.BarStaticItem()
        Me.CF = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.pnlViewer = New System.Windows.Forms.Panel()
        Me.axDicomViewer = New AxezDICOMax.AxezDICOMX()
        Me.navslice = New System.Windows.Forms.TrackBar()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.lblInfo1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstStudies = New System.Windows.Forms.ListBox()
        Me.Filelist = New System.Windows.Forms.ListBox()
        Me.scrollImage = New System.Windows.Forms.TrackBar()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.uctViewer1 = New GalbeLia.uctViewer1()
        Me.lblptname = New System.Windows.Forms.Label()
        Me.lblptID = New System.Windows.Forms.Label()
        Me.lblPtdbPsex = New System.Windows.Forms.Label()
        Me.lblDetail1 = New System.Windows.Forms.Label()
        Me.lblDetail2 = New System.Windows.Forms.Label()
        Me.lblstddate = New System.Windows.Forms.Label()
        Me.lblDetail3 = New System.Windows.Forms.Label()
        Me.lblBoodyPart = New System.Windows.Forms.Label()
        Me.lblintitute = New System.Windows.Forms.Label()
        Me.lblphysision = New System.Windows.Forms.Label()
        Me.lblstdes = New System.Windows.Forms.Label()
        Me.lblsries = New System.Windows.Forms.Label()
        Me.lblDetail4 = New System.Windows.Forms.Label()
        Me.lblDetail5 = New System.Windows.Forms.Label()
        Me.lblDetail6 = New System.Windows.Forms.Label()
        Me.lbllocation = New System.Windows.Forms.Label()
        Me.lblzoompact = New System.Windows.Forms.Label()
        Me.lblWC = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.op1 = New System.Windows.Forms.OpenFileDialog()
        Me.sv = New System.Windows.Forms.SaveFileDialog()
        Me.DicomImageMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DataBaseDataSet = New GalbeLia.DataBaseDataSet()
        Me.StudyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudyTableAdapter = New GalbeLia.DataBaseDataSetTableAdapters.StudyTableAdapter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cinemode = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.HidePanelTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrShowWaitForm = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFillDicomGrid = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSaveImageParams = New System.Windows.Forms.Timer(Me.components)
        Me.tmrIdle = New System.Windows.Forms.Timer(Me.components)
        CType(Me.axDicomViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage3, Me.RibbonPage5, Me.RibbonPage6, Me.RibbonPage7, Me.RibbonPage8})
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarStaticItem2)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.Status)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.txtfileN)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.TF)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.CF)
        Me.RibbonControl1.PageHeaderItemLinks.Add(Me.BarStaticItem3)
        Me.RibbonPage1.Text = "File"
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup4, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPageGroup1.Text = "Open"
        Me.BarButtonItem1.Caption = "Open"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.BarButtonItem2.Caption = "Open with preferences"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup4.Text = "Save"
        Me.BarButtonItem3.Caption = "Save image"
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem3)
        Me.BarButtonItem4.Caption = "Save single image"
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem4)
        Me.BarButtonItem5.Caption = "Save path"
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem5)
        Me.BarEditItem1.Caption = "Path"
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarEditItem1)
        Me.BarButtonItem6.Caption = "Save picture"
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem6)
        Me.BarButtonItem7.Caption = "Snapshot"
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup2.Text = "Converter"
        Me.BarButtonItem8.Caption = "Dicom play"
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem8)
        Me.BarButtonItem9.Caption = "Create Dicom play"
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup3.Text = "Exit"
        Me.BarButtonItem10.Caption = "Quit"
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPage3.Text = "View"
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.RibbonPageGroup9, Me.RibbonPageGroup8, Me.RibbonPageGroup17})
        Me.RibbonPageGroup5.Text = "Zoom"
        Me.barzoom.Caption = "Zoom %"
        Me.RibbonPageGroup5.ItemLinks.Add(Me.barzoom)
        Me.BarButtonItem11.Caption = "Apply zoom"
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem11)
        Me.BarButtonItem12.Caption = "Best fit"
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup6.Text = "Mosaic"
        Me.BarButtonItem13.Caption = "1x1"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem13)
        Me.BarButtonItem14.Caption = "1x2"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem14)
        Me.BarButtonItem15.Caption = "2x2"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem15)
        Me.BarButtonItem16.Caption = "3x3"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem16)
        Me.BarButtonItem17.Caption = "4x4"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem17)
        Me.BarButtonItem18.Caption = "5x5"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem18)
        Me.BarButtonItem19.Caption = "6x6"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem19)
        Me.BarButtonItem20.Caption = "7x7"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem20)
        Me.BarButtonItem21.Caption = "8x8"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem21)
        Me.Rows.Caption = "Rows"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.Rows)
        Me.Cols.Caption = "Cols"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.Cols)
        Me.BarButtonItem22.Caption = "Custom"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem22)
        Me.RibbonPageGroup7.Text = "Slice"
        Me.BarButtonItem23.Caption = "First"
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem23)
        Me.BarButtonItem24.Caption = "Previous"
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem24)
        Me.BarButtonItem25.Caption = "Next"
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem25)
        Me.BarButtonItem26.Caption = "Last"
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem26)
        Me.CinemodeONorOff.Caption = "Cine"
        Me.RibbonPageGroup7.ItemLinks.Add(Me.CinemodeONorOff)
        Me.RibbonPageGroup9.Text = "Header"
        Me.HeaderONorOff.Caption = "Header"
        Me.RibbonPageGroup9.ItemLinks.Add(Me.HeaderONorOff)
        Me.CopyheaderToClipboard.Caption = "Copy"
        Me.RibbonPageGroup9.ItemLinks.Add(Me.CopyheaderToClipboard)
        Me.BarButtonItem27.Caption = "Copy to clipboard"
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem27)
        Me.RibbonPageGroup8.Text = "Tags"
        Me.BarButtonItem28.Caption = "Properties"
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem28)
        Me.RibbonPageGroup17.Text = "Screen"
        Me.BarButtonItem29.Caption = "Full screen"
        Me.RibbonPageGroup17.ItemLinks.Add(Me.BarButtonItem29)
        Me.RibbonPage5.Text = "Tools"
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10, Me.RibbonPageGroup11, Me.RibbonPageGroup12})
        Me.RibbonPageGroup10.Text = "Mouse"
        Me.BarButtonItem30.Caption = "Zoom/level"
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem30)
        Me.BarButtonItem31.Caption = "Window/level"
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem31)
        Me.BarButtonItem32.Caption = "Zoom in"
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem32)
        Me.BarButtonItem33.Caption = "Zoom out"
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem33)
        Me.BarButtonItem34.Caption = "Pan"
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem34)
        Me.RibbonPageGroup11.Text = "Measure"
        Me.BarButtonItem35.Caption = "Measure"
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem35)
        Me.BarEditItem2.Caption = "Measure location"
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarEditItem2)
        Me.RibbonPageGroup12.Text = "Image"
        Me.BarButtonItem36.Caption = "Flip"
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem36)
        Me.BarButtonItem37.Caption = "Mirror"
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem37)
        Me.BarButtonItem38.Caption = "Notes"
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem38)
        Me.BarButtonItem39.Caption = "Find template"
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem39)
        Me.RibbonPage6.Text = "Colour"
        Me.RibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup13, Me.RibbonPageGroup14})
        Me.RibbonPageGroup13.Text = "Scheme"
        Me.BarButtonItem40.Caption = "Reset"
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem40)
        Me.BarButtonItem41.Caption = "Red"
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem41)
        Me.BarButtonItem42.Caption = "Inverse"
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem42)
        Me.BarButtonItem43.Caption = "Screenshot colour"
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem43)
        Me.RibbonPageGroup14.Text = "Overlay"
        Me.overlay.Caption = "Overlay"
        Me.RibbonPageGroup14.ItemLinks.Add(Me.overlay)
        Me.BarButtonItem44.Caption = "Full annotation"
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem44)
        Me.RibbonPage7.Text = "Windows"
        Me.RibbonPage7.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup15, Me.RibbonPageGroup16})
        Me.RibbonPageGroup15.Text = "Windows"
        Me.BarButtonItem45.Caption = "Image info"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem45)
        Me.BarButtonItem46.Caption = "Advanced slice zoom"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem46)
        Me.BarButtonItem47.Caption = "Advanced slice zoom 2"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem47)
        Me.BarButtonItem48.Caption = "Error log file"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem48)
        Me.BarButtonItem49.Caption = "Dicom send image"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem49)
        Me.BarButtonItem50.Caption = "Resample image"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem50)
        Me.BarButtonItem51.Caption = "Fit window to export file"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem51)
        Me.BarButtonItem52.Caption = "Video"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem52)
        Me.BarButtonItem53.Caption = "Incoming SCP"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem53)
        Me.BarButtonItem54.Caption = "Local database"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem54)
        Me.BarButtonItem55.Caption = "Web browser"
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem55)
        Me.RibbonPageGroup16.Text = "Preferences"
        Me.BarEditItem30.Caption = "Copy headers"
        Me.RibbonPageGroup16.ItemLinks.Add(Me.BarEditItem30)
        Me.BarEditItem31.Caption = "Show header tags"
        Me.RibbonPageGroup16.ItemLinks.Add(Me.BarEditItem31)
        Me.CopyTagsBar1.Caption = "Save headers"
        Me.RibbonPageGroup16.ItemLinks.Add(Me.CopyTagsBar1)
        Me.SavePaintImagesItem.Caption = "Save paint images"
        Me.RibbonPageGroup16.ItemLinks.Add(Me.SavePaintImagesItem)
        Me.RibbonPage8.Text = "Help"
        Me.RibbonPage8.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup18})
        Me.RibbonPageGroup18.Text = "Help"
        Me.Btnhelp.Caption = "Help"
        Me.RibbonPageGroup18.ItemLinks.Add(Me.Btnhelp)
        Me.BarButtonItem56.Caption = "Help online"
        Me.RibbonPageGroup18.ItemLinks.Add(Me.BarButtonItem56)
        Me.BarButtonItem57.Caption = "Open folder"
        Me.RibbonPageGroup18.ItemLinks.Add(Me.BarButtonItem57)
        Me.BarButtonItem58.Caption = "Reserved"
        Me.RibbonPageGroup18.ItemLinks.Add(Me.BarButtonItem58)
        '
        'pnlViewer
        '
        Me.pnlViewer.Controls.Add(Me.axDicomViewer)
        Me.pnlViewer.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'axDicomViewer
        '
        Me.axDicomViewer.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'navslice
        '
        Me.navslice.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'pnlInfo
        '
        Me.pnlInfo.Controls.Add(Me.lblInfo1)
        Me.pnlInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlInfo.Height = 24
        Me.lblInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'StudyBindingSource
        '
        Me.StudyBindingSource.DataSource = Me.DataBaseDataSet.Study
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.WebBrowser1, Me.scrollImage, Me.Label6, Me.Label5, Me.Label4, Me.Label3, Me.lblWC, Me.lblzoompact, Me.lbllocation, Me.lblDetail6, Me.lblDetail5, Me.lblDetail4, Me.lblsries, Me.lblstdes, Me.lblphysision, Me.lblintitute, Me.lblBoodyPart, Me.lblDetail3, Me.lblstddate, Me.lblDetail2, Me.lblDetail1, Me.lblPtdbPsex, Me.lblptID, Me.lblptname, Me.Filelist, Me.lstStudies})
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Width = 240
        Me.lstStudies.DataSource = Me.StudyBindingSource
        Me.lstStudies.DisplayMember = Me.DataBaseDataSet.Study.Patient_NameColumn.ColumnName
        Me.lstStudies.Dock = System.Windows.Forms.DockStyle.Top
        Me.Filelist.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblptname.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblptID.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPtdbPsex.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDetail1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDetail2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblstddate.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDetail3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBoodyPart.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblintitute.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblphysision.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblstdes.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblsries.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDetail4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDetail5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDetail6.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbllocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblzoompact.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWC.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.scrollImage.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Timers
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        Me.cinemode.Interval = 200
        Me.Timer2.Interval = 1000
        Me.tmrRefresh.Interval = 1000
        Me.HidePanelTimer.Enabled = True
        Me.HidePanelTimer.Interval = 5000
        Me.tmrShowWaitForm.Interval = 100
        Me.tmrFillDicomGrid.Enabled = True
        Me.tmrFillDicomGrid.Interval = 1000
        Me.tmrSaveImageParams.Interval = 1000
        Me.tmrIdle.Interval = 1000
        '
        'frmDicom
        '
        Me.ClientSize = New System.Drawing.Size(1100, 900)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlViewer, Me.navslice, Me.pnlInfo, Me.Panel1, Me.RibbonControl1})
        Me.Name = "frmDicom"
        Me.Text = "frmDicom"
        CType(Me.axDicomViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents uctViewer1 As GalbeLia.uctViewer1
    Friend WithEvents HidePanelTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrShowWaitForm As System.Windows.Forms.Timer
    Friend WithEvents tmrFillDicomGrid As System.Windows.Forms.Timer
    Friend WithEvents tmrSaveImageParams As System.Windows.Forms.Timer
    Friend WithEvents tmrIdle As System.Windows.Forms.Timer
    Friend WithEvents CopyTagsBar1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SavePaintImagesItem As DevExpress.XtraBars.BarEditItem

End Class
