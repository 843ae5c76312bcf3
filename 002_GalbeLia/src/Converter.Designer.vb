<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Converter
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DCM = New AxezDICOMax.AxezDICOMX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AutofitZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSourceFile = New System.Windows.Forms.TextBox()
        Me.btnBrowseImage = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOutputName = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSavePath = New System.Windows.Forms.TextBox()
        Me.btnSnapshot = New DevExpress.XtraEditors.SimpleButton()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.chkAllSlices = New System.Windows.Forms.CheckBox()
        Me.chkBatch = New System.Windows.Forms.CheckBox()
        Me.chkConvertBMPAll = New System.Windows.Forms.CheckBox()
        Me.btnBMPBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConvertBMPAll = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBox3 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ComboBox2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.Mosaic2x2 = New DevExpress.XtraEditors.SimpleButton()
        Me.Mosaic3x3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Mosaic4x4 = New DevExpress.XtraEditors.SimpleButton()
        Me.Mosaic5x5 = New DevExpress.XtraEditors.SimpleButton()
        Me.Mosaic6x6 = New DevExpress.XtraEditors.SimpleButton()
        Me.Mosaic7x7 = New DevExpress.XtraEditors.SimpleButton()
        Me.Mosaic8x8 = New DevExpress.XtraEditors.SimpleButton()
        Me.Mosaic9x9 = New DevExpress.XtraEditors.SimpleButton()
        Me.MosaicRowsText = New System.Windows.Forms.TextBox()
        Me.MosaicColsText = New System.Windows.Forms.TextBox()
        Me.MosaicCustom = New DevExpress.XtraEditors.SimpleButton()
        Me.ZoomTrackBar = New System.Windows.Forms.TrackBar()
        Me.btnPageUp = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPageDown = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPageEnd = New DevExpress.XtraEditors.SimpleButton()
        Me.DCMhotKeys = New DevExpress.XtraEditors.SimpleButton()
        Me.DCMinfotext = New System.Windows.Forms.TextBox()
        Me.btnBrowseDirectory = New DevExpress.XtraEditors.SimpleButton()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.oBrowseFolder = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.DCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutofitZoomToolStripMenuItem})
        '
        'AutofitZoomToolStripMenuItem
        '
        Me.AutofitZoomToolStripMenuItem.Name = "AutofitZoomToolStripMenuItem"
        Me.AutofitZoomToolStripMenuItem.Text = "Autofit Zoom"
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        Me.Label16.Location = New System.Drawing.Point(320, 28)
        Me.Label16.Size = New System.Drawing.Size(640, 20)
        '
        'DCM
        '
        Me.DCM.Name = "DCM"
        Me.DCM.Location = New System.Drawing.Point(320, 50)
        Me.DCM.Size = New System.Drawing.Size(640, 560)
        Me.DCM.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        '
        'txtSourceFile
        '
        Me.txtSourceFile.Name = "txtSourceFile"
        Me.txtSourceFile.Location = New System.Drawing.Point(8, 30)
        Me.txtSourceFile.Size = New System.Drawing.Size(230, 20)
        '
        'btnBrowseImage
        '
        Me.btnBrowseImage.Name = "btnBrowseImage"
        Me.btnBrowseImage.Location = New System.Drawing.Point(244, 28)
        Me.btnBrowseImage.Size = New System.Drawing.Size(60, 24)
        Me.btnBrowseImage.Text = "..."
        '
        'txtOutputName
        '
        Me.txtOutputName.Name = "txtOutputName"
        Me.txtOutputName.Location = New System.Drawing.Point(8, 58)
        Me.txtOutputName.Size = New System.Drawing.Size(230, 20)
        '
        'ComboBox1
        '
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Location = New System.Drawing.Point(8, 86)
        Me.ComboBox1.Size = New System.Drawing.Size(150, 21)
        '
        'Label13
        '
        Me.Label13.Name = "Label13"
        Me.Label13.Location = New System.Drawing.Point(164, 89)
        Me.Label13.Size = New System.Drawing.Size(74, 18)
        '
        'txtSavePath
        '
        Me.txtSavePath.Name = "txtSavePath"
        Me.txtSavePath.Location = New System.Drawing.Point(8, 114)
        Me.txtSavePath.Size = New System.Drawing.Size(230, 20)
        '
        'btnSnapshot
        '
        Me.btnSnapshot.Name = "btnSnapshot"
        Me.btnSnapshot.Location = New System.Drawing.Point(244, 112)
        Me.btnSnapshot.Size = New System.Drawing.Size(60, 24)
        Me.btnSnapshot.Text = "Save"
        '
        'lblResult
        '
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Location = New System.Drawing.Point(8, 140)
        Me.lblResult.Size = New System.Drawing.Size(296, 18)
        '
        'chkAllSlices
        '
        Me.chkAllSlices.Name = "chkAllSlices"
        Me.chkAllSlices.Location = New System.Drawing.Point(8, 162)
        Me.chkAllSlices.Size = New System.Drawing.Size(110, 22)
        Me.chkAllSlices.Text = "All slices"
        '
        'chkBatch
        '
        Me.chkBatch.Name = "chkBatch"
        Me.chkBatch.Location = New System.Drawing.Point(124, 162)
        Me.chkBatch.Size = New System.Drawing.Size(110, 22)
        Me.chkBatch.Text = "Batch"
        '
        'chkConvertBMPAll
        '
        Me.chkConvertBMPAll.Name = "chkConvertBMPAll"
        Me.chkConvertBMPAll.Location = New System.Drawing.Point(8, 190)
        Me.chkConvertBMPAll.Size = New System.Drawing.Size(110, 22)
        Me.chkConvertBMPAll.Text = "All BMP"
        '
        'btnBMPBrowse
        '
        Me.btnBMPBrowse.Name = "btnBMPBrowse"
        Me.btnBMPBrowse.Location = New System.Drawing.Point(124, 188)
        Me.btnBMPBrowse.Size = New System.Drawing.Size(80, 24)
        Me.btnBMPBrowse.Text = "BMP"
        '
        'btnConvertBMPAll
        '
        Me.btnConvertBMPAll.Name = "btnConvertBMPAll"
        Me.btnConvertBMPAll.Location = New System.Drawing.Point(210, 188)
        Me.btnConvertBMPAll.Size = New System.Drawing.Size(94, 24)
        Me.btnConvertBMPAll.Text = "Convert all"
        '
        'ComboBox3
        '
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Location = New System.Drawing.Point(8, 220)
        Me.ComboBox3.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox3.Properties.Items.AddRange(New Object() {"None", "Differential Level Only", "Auto", "Window Level Only", "Window Level Slice"})
        '
        'ComboBox2
        '
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Location = New System.Drawing.Point(160, 220)
        Me.ComboBox2.Size = New System.Drawing.Size(144, 21)
        Me.ComboBox2.Properties.Items.AddRange(New Object() {"Invert", "Invert Monochrome", "No Invert", "No Invert Monochrome"})
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Location = New System.Drawing.Point(8, 250)
        Me.SimpleButton9.Size = New System.Drawing.Size(56, 24)
        Me.SimpleButton9.Text = "1 X 1"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Location = New System.Drawing.Point(68, 250)
        Me.SimpleButton18.Size = New System.Drawing.Size(56, 24)
        Me.SimpleButton18.Text = "1 X 2"
        '
        'Mosaic2x2
        '
        Me.Mosaic2x2.Name = "Mosaic2x2"
        Me.Mosaic2x2.Location = New System.Drawing.Point(128, 250)
        Me.Mosaic2x2.Size = New System.Drawing.Size(56, 24)
        Me.Mosaic2x2.Text = "2 X 2"
        '
        'Mosaic3x3
        '
        Me.Mosaic3x3.Name = "Mosaic3x3"
        Me.Mosaic3x3.Location = New System.Drawing.Point(188, 250)
        Me.Mosaic3x3.Size = New System.Drawing.Size(56, 24)
        Me.Mosaic3x3.Text = "3 X 3"
        '
        'Mosaic4x4
        '
        Me.Mosaic4x4.Name = "Mosaic4x4"
        Me.Mosaic4x4.Location = New System.Drawing.Point(248, 250)
        Me.Mosaic4x4.Size = New System.Drawing.Size(56, 24)
        Me.Mosaic4x4.Text = "4 X 4"
        '
        'Mosaic5x5
        '
        Me.Mosaic5x5.Name = "Mosaic5x5"
        Me.Mosaic5x5.Location = New System.Drawing.Point(8, 278)
        Me.Mosaic5x5.Size = New System.Drawing.Size(56, 24)
        Me.Mosaic5x5.Text = "5 X 5"
        '
        'Mosaic6x6
        '
        Me.Mosaic6x6.Name = "Mosaic6x6"
        Me.Mosaic6x6.Location = New System.Drawing.Point(68, 278)
        Me.Mosaic6x6.Size = New System.Drawing.Size(56, 24)
        Me.Mosaic6x6.Text = "6 X 6"
        '
        'Mosaic7x7
        '
        Me.Mosaic7x7.Name = "Mosaic7x7"
        Me.Mosaic7x7.Location = New System.Drawing.Point(128, 278)
        Me.Mosaic7x7.Size = New System.Drawing.Size(56, 24)
        Me.Mosaic7x7.Text = "7 X 7"
        '
        'Mosaic8x8
        '
        Me.Mosaic8x8.Name = "Mosaic8x8"
        Me.Mosaic8x8.Location = New System.Drawing.Point(188, 278)
        Me.Mosaic8x8.Size = New System.Drawing.Size(56, 24)
        Me.Mosaic8x8.Text = "8 X 8"
        '
        'Mosaic9x9
        '
        Me.Mosaic9x9.Name = "Mosaic9x9"
        Me.Mosaic9x9.Location = New System.Drawing.Point(248, 278)
        Me.Mosaic9x9.Size = New System.Drawing.Size(56, 24)
        Me.Mosaic9x9.Text = "9 X 9"
        '
        'MosaicRowsText
        '
        Me.MosaicRowsText.Name = "MosaicRowsText"
        Me.MosaicRowsText.Location = New System.Drawing.Point(8, 310)
        Me.MosaicRowsText.Size = New System.Drawing.Size(50, 20)
        '
        'MosaicColsText
        '
        Me.MosaicColsText.Name = "MosaicColsText"
        Me.MosaicColsText.Location = New System.Drawing.Point(64, 310)
        Me.MosaicColsText.Size = New System.Drawing.Size(50, 20)
        '
        'MosaicCustom
        '
        Me.MosaicCustom.Name = "MosaicCustom"
        Me.MosaicCustom.Location = New System.Drawing.Point(120, 308)
        Me.MosaicCustom.Size = New System.Drawing.Size(90, 24)
        Me.MosaicCustom.Text = "Mosaic"
        '
        'ZoomTrackBar
        '
        Me.ZoomTrackBar.Name = "ZoomTrackBar"
        Me.ZoomTrackBar.Location = New System.Drawing.Point(8, 340)
        Me.ZoomTrackBar.Size = New System.Drawing.Size(296, 45)
        Me.ZoomTrackBar.Minimum = 1
        Me.ZoomTrackBar.Maximum = 1000
        Me.ZoomTrackBar.TickFrequency = 100
        Me.ZoomTrackBar.Value = 100
        '
        'btnPageUp
        '
        Me.btnPageUp.Name = "btnPageUp"
        Me.btnPageUp.Location = New System.Drawing.Point(8, 390)
        Me.btnPageUp.Size = New System.Drawing.Size(60, 24)
        Me.btnPageUp.Text = "<"
        '
        'btnPageDown
        '
        Me.btnPageDown.Name = "btnPageDown"
        Me.btnPageDown.Location = New System.Drawing.Point(74, 390)
        Me.btnPageDown.Size = New System.Drawing.Size(60, 24)
        Me.btnPageDown.Text = ">"
        '
        'btnPageEnd
        '
        Me.btnPageEnd.Name = "btnPageEnd"
        Me.btnPageEnd.Location = New System.Drawing.Point(140, 390)
        Me.btnPageEnd.Size = New System.Drawing.Size(60, 24)
        Me.btnPageEnd.Text = ">|"
        '
        'DCMhotKeys
        '
        Me.DCMhotKeys.Name = "DCMhotKeys"
        Me.DCMhotKeys.Location = New System.Drawing.Point(206, 390)
        Me.DCMhotKeys.Size = New System.Drawing.Size(98, 24)
        Me.DCMhotKeys.Text = "|<"
        '
        'DCMinfotext
        '
        Me.DCMinfotext.Name = "DCMinfotext"
        Me.DCMinfotext.Location = New System.Drawing.Point(8, 420)
        Me.DCMinfotext.Size = New System.Drawing.Size(296, 60)
        Me.DCMinfotext.Multiline = True
        Me.DCMinfotext.ReadOnly = True
        '
        'btnBrowseDirectory
        '
        Me.btnBrowseDirectory.Name = "btnBrowseDirectory"
        Me.btnBrowseDirectory.Location = New System.Drawing.Point(8, 488)
        Me.btnBrowseDirectory.Size = New System.Drawing.Size(120, 24)
        Me.btnBrowseDirectory.Text = "Language..."
        '
        'ErrorProvider1
        '
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Converter
        '
        Me.ClientSize = New System.Drawing.Size(968, 618)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DCM)
        Me.Controls.Add(Me.txtSourceFile)
        Me.Controls.Add(Me.btnBrowseImage)
        Me.Controls.Add(Me.txtOutputName)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtSavePath)
        Me.Controls.Add(Me.btnSnapshot)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.chkAllSlices)
        Me.Controls.Add(Me.chkBatch)
        Me.Controls.Add(Me.chkConvertBMPAll)
        Me.Controls.Add(Me.btnBMPBrowse)
        Me.Controls.Add(Me.btnConvertBMPAll)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.SimpleButton18)
        Me.Controls.Add(Me.Mosaic2x2)
        Me.Controls.Add(Me.Mosaic3x3)
        Me.Controls.Add(Me.Mosaic4x4)
        Me.Controls.Add(Me.Mosaic5x5)
        Me.Controls.Add(Me.Mosaic6x6)
        Me.Controls.Add(Me.Mosaic7x7)
        Me.Controls.Add(Me.Mosaic8x8)
        Me.Controls.Add(Me.Mosaic9x9)
        Me.Controls.Add(Me.MosaicRowsText)
        Me.Controls.Add(Me.MosaicColsText)
        Me.Controls.Add(Me.MosaicCustom)
        Me.Controls.Add(Me.ZoomTrackBar)
        Me.Controls.Add(Me.btnPageUp)
        Me.Controls.Add(Me.btnPageDown)
        Me.Controls.Add(Me.btnPageEnd)
        Me.Controls.Add(Me.DCMhotKeys)
        Me.Controls.Add(Me.DCMinfotext)
        Me.Controls.Add(Me.btnBrowseDirectory)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Converter"
        Me.Text = "Converter"
        CType(Me.DCM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AutofitZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DCM As AxezDICOMax.AxezDICOMX
    Friend WithEvents txtSourceFile As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtOutputName As System.Windows.Forms.TextBox
    Friend WithEvents txtSavePath As System.Windows.Forms.TextBox
    Friend WithEvents btnSnapshot As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents chkAllSlices As System.Windows.Forms.CheckBox
    Friend WithEvents chkBatch As System.Windows.Forms.CheckBox
    Friend WithEvents chkConvertBMPAll As System.Windows.Forms.CheckBox
    Friend WithEvents btnBMPBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConvertBMPAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mosaic2x2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mosaic3x3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mosaic4x4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mosaic5x5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mosaic6x6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mosaic7x7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mosaic8x8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Mosaic9x9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MosaicRowsText As System.Windows.Forms.TextBox
    Friend WithEvents MosaicColsText As System.Windows.Forms.TextBox
    Friend WithEvents MosaicCustom As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ZoomTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents btnPageUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPageDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPageEnd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DCMhotKeys As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DCMinfotext As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseDirectory As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
