Namespace BradaRix
Partial Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Components = New System.ComponentModel.Container()
        Me.MainRibbon = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage6 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.ZoomBarEdit = New DevExpress.XtraBars.BarEditItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.RowsEdit = New DevExpress.XtraBars.BarEditItem()
        Me.ColsEdit = New DevExpress.XtraBars.BarEditItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.HeaderOnOffButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CopyHeaderToClipboardButton = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.OverlayCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem36 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem37 = New DevExpress.XtraBars.BarButtonItem()
        Me.CinemodeOnOffButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CinespeedEdit = New DevExpress.XtraBars.BarEditItem()
        Me.BarButtonItem38 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbSlideShowStart = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem39 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem40 = New DevExpress.XtraBars.BarButtonItem()
        Me.Btnhelp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem42 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem43 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem44 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem45 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem46 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem47 = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem40 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem52 = New DevExpress.XtraBars.BarStaticItem()
        Me.DicomViewerControl = New AxezDICOMax.AxezDICOMX()
        Me.NavigationSlice = New System.Windows.Forms.TrackBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Filelist = New System.Windows.Forms.ListBox()
        Me.speCurrentDICOM = New System.Windows.Forms.NumericUpDown()
        Me.prg1 = New System.Windows.Forms.ProgressBar()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.txtReferencedImageSequence = New System.Windows.Forms.TextBox()
        Me.txtSeriesInstanceUID = New System.Windows.Forms.TextBox()
        Me.txtSeriesNumber = New System.Windows.Forms.TextBox()
        Me.txtImageType = New System.Windows.Forms.TextBox()
        Me.txtXCineRateAve = New System.Windows.Forms.TextBox()
        Me.txtModality = New System.Windows.Forms.TextBox()
        Me.txtBodyPartExamined = New System.Windows.Forms.TextBox()
        Me.txtProtocolName = New System.Windows.Forms.TextBox()
        Me.txtAccessNumber = New System.Windows.Forms.TextBox()
        Me.txtSeriesDate = New System.Windows.Forms.TextBox()
        Me.txtSeriesTime = New System.Windows.Forms.TextBox()
        Me.txtActualCardiacTriggerTimePriortoRPeak = New System.Windows.Forms.TextBox()
        Me.txtLongitudinalPosition = New System.Windows.Forms.TextBox()
        Me.txtPatientOrientation = New System.Windows.Forms.TextBox()
        Me.txtWindowWidth = New System.Windows.Forms.TextBox()
        Me.txtWindowCenter = New System.Windows.Forms.TextBox()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.CinemodeTimer = New System.Windows.Forms.Timer(Me.Components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.StudyBindingSource = New System.Windows.Forms.BindingSource(Me.Components)
        Me.StudyBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.Components)
        Me.StudyBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.SuspendLayout()
        '
        'MainRibbon
        '
        Me.MainRibbon.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3, Me.RibbonPage5, Me.RibbonPage6})
        Me.MainRibbon.PageHeaderItemLinks.Add(Me.StatusItem)
        Me.MainRibbon.PageHeaderItemLinks.Add(Me.BarStaticItem40)
        Me.MainRibbon.PageHeaderItemLinks.Add(Me.BarStaticItem52)
        Me.RibbonPage1.Text = "File"
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup4, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPageGroup1.Text = "Open"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup4.Text = "Save"
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup2.Text = "Converter"
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup3.Text = "Exit"
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPage2.Text = "View"
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup7})
        Me.RibbonPageGroup5.Text = "Zoom"
        Me.RibbonPageGroup5.ItemLinks.Add(Me.ZoomBarEdit)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup6.Text = "Mosaic"
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem17)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem18)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem19)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem20)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem21)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.RowsEdit)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.ColsEdit)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarButtonItem22)
        Me.RibbonPageGroup7.Text = "Header"
        Me.RibbonPageGroup7.ItemLinks.Add(Me.HeaderOnOffButton)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.CopyHeaderToClipboardButton)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem23)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.OverlayCheck)
        Me.RibbonPage3.Text = "Tools"
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8, Me.RibbonPageGroup10})
        Me.RibbonPageGroup8.Text = "Mouse Tool"
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem25)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem26)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem27)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem28)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem29)
        Me.RibbonPageGroup10.Text = "Colour"
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem30)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem31)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem32)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem33)
        Me.RibbonPage5.Text = "Slices"
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup11, Me.RibbonPageGroup12})
        Me.RibbonPageGroup11.Text = "Navigate"
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem34)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem35)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem36)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarButtonItem37)
        Me.RibbonPageGroup12.Text = "Cine"
        Me.RibbonPageGroup12.ItemLinks.Add(Me.CinemodeOnOffButton)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.CinespeedEdit)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem38)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.bbSlideShowStart)
        Me.RibbonPage6.Text = "Help"
        Me.RibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup13, Me.RibbonPageGroup14})
        Me.RibbonPageGroup13.Text = "Info"
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem39)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem40)
        Me.RibbonPageGroup14.Text = "Help"
        Me.RibbonPageGroup14.ItemLinks.Add(Me.Btnhelp)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem42)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem43)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem44)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem45)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem46)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem47)
        '
        'Ribbon items
        '
        Me.BarButtonItem1.Caption = "Open Image"
        Me.BarButtonItem2.Caption = "Open DICOM File"
        Me.BarButtonItem3.Caption = "Save View As"
        Me.BarButtonItem4.Caption = "Save As TIFF"
        Me.BarButtonItem5.Caption = "Save As PNG"
        Me.BarButtonItem6.Caption = "Open In Converter"
        Me.BarButtonItem7.Caption = "Convert With Settings"
        Me.BarButtonItem8.Caption = "Launch"
        Me.BarButtonItem9.Caption = "Exit"
        Me.ZoomBarEdit.Caption = "Zoom %"
        Me.BarButtonItem10.Caption = "Apply Zoom"
        Me.BarButtonItem11.Caption = "Best Fit"
        Me.BarButtonItem12.Caption = "Magnification"
        Me.BarButtonItem13.Caption = "1 X 1"
        Me.BarButtonItem14.Caption = "1 X 2"
        Me.BarButtonItem15.Caption = "2 X 2"
        Me.BarButtonItem16.Caption = "3 X 3"
        Me.BarButtonItem17.Caption = "4 X 4"
        Me.BarButtonItem18.Caption = "5 X 5"
        Me.BarButtonItem19.Caption = "6 X 6"
        Me.BarButtonItem20.Caption = "7 X 7"
        Me.BarButtonItem21.Caption = "8 X 8"
        Me.RowsEdit.Caption = "Rows"
        Me.ColsEdit.Caption = "Cols"
        Me.BarButtonItem22.Caption = "Apply Rows And Columns"
        Me.HeaderOnOffButton.Caption = "Show Header"
        Me.CopyHeaderToClipboardButton.Caption = "Copy Header Or Image"
        Me.BarButtonItem23.Caption = "Copy"
        Me.OverlayCheck.Caption = "Overlay"
        Me.BarButtonItem25.Caption = "Pan"
        Me.BarButtonItem26.Caption = "Zoom"
        Me.BarButtonItem27.Caption = "Window"
        Me.BarButtonItem28.Caption = "Measure"
        Me.BarButtonItem29.Caption = "ROI"
        Me.BarButtonItem30.Caption = "Gray"
        Me.BarButtonItem31.Caption = "Default"
        Me.BarButtonItem32.Caption = "Overlay Colour"
        Me.BarButtonItem33.Caption = "Reset Colour"
        Me.BarButtonItem34.Caption = "First"
        Me.BarButtonItem35.Caption = "Previous"
        Me.BarButtonItem36.Caption = "Next"
        Me.BarButtonItem37.Caption = "Last"
        Me.CinemodeOnOffButton.Caption = "Cine On/Off"
        Me.CinespeedEdit.Caption = "Cine Speed (ms)"
        Me.BarButtonItem38.Caption = "Apply Speed"
        Me.bbSlideShowStart.Caption = "Slide Show"
        Me.BarButtonItem39.Caption = "Image Info"
        Me.BarButtonItem40.Caption = "Info Pane Help"
        Me.Btnhelp.Caption = "Help"
        Me.BarButtonItem42.Caption = "Program Folder"
        Me.BarButtonItem43.Caption = "Help Online"
        Me.BarButtonItem44.Caption = "Website"
        Me.BarButtonItem45.Caption = "License"
        Me.BarButtonItem46.Caption = "About"
        Me.BarButtonItem47.Caption = "About Viewer"
        Me.StatusItem.Caption = "No Image"
        Me.StatusItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'DicomViewerControl
        '
        Me.DicomViewerControl.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'NavigationSlice
        '
        Me.NavigationSlice.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Size = New System.Drawing.Size(300, 600)
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtWindowCenter, Me.txtWindowWidth, Me.txtPatientOrientation, Me.txtLongitudinalPosition, Me.txtActualCardiacTriggerTimePriortoRPeak, Me.txtSeriesTime, Me.txtSeriesDate, Me.txtAccessNumber, Me.txtProtocolName, Me.txtBodyPartExamined, Me.txtModality, Me.txtXCineRateAve, Me.txtImageType, Me.txtSeriesNumber, Me.txtSeriesInstanceUID, Me.txtReferencedImageSequence, Me.TextBox4, Me.TextBox3, Me.TextBox2, Me.TextBox1})
        For Each box As System.Windows.Forms.Control In Me.Panel1.Controls
            box.Dock = System.Windows.Forms.DockStyle.Top
        Next
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Size = New System.Drawing.Size(220, 600)
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Filelist, Me.speCurrentDICOM, Me.prg1})
        Me.Filelist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.speCurrentDICOM.Dock = System.Windows.Forms.DockStyle.Top
        Me.prg1.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'StudyBindingNavigator
        '
        Me.StudyBindingNavigator.BindingSource = Me.StudyBindingSource
        Me.StudyBindingNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StudyBindingNavigator.Items.Add(Me.StudyBindingNavigatorSaveItem)
        Me.StudyBindingNavigatorSaveItem.Text = "Save"
        '
        'frmDicom
        '
        Me.ClientSize = New System.Drawing.Size(1024, 720)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DicomViewerControl, Me.NavigationSlice, Me.Panel1, Me.Panel2, Me.StudyBindingNavigator, Me.MainRibbon})
        Me.MainMenuStrip = Me.MainRibbon
        Me.Name = "frmDicom"
        Me.Text = "DICOM Viewer"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
End Namespace
