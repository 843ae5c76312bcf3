' Declares, as fields, the controls and components of a DevExpress ribbon form built around an
' ActiveX DICOM viewer. The fields cover the ribbon with its pages, groups, bar items and editor
' repository items, plus file dialogs, timers, list boxes, track bars, panels and many text
' labels. They also include a typed dataset with its table adapters, binding source and binding
' navigator. Each control field is Friend WithEvents, so any procedure whose Handles clause names
' one is attached to whatever object the field holds, and is detached or moved when the field is
' reassigned. No declaration here creates an object: every field is Nothing until assigned, and
' touching one earlier raises a NullReferenceException. Six plain fields at the end hold form
' state.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports GalbeLia.mod_Globle
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Ribbon
Imports System.Management
Imports AxezDICOMax
Imports System.Threading
Imports System.ComponentModel
Imports DevExpress.XtraPrinting
Imports System.Drawing.Imaging


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    ''' <summary>
    ''' A DevExpress application menu drops down from a ribbon's application button only when the
    ''' ribbon is linked to it; this declaration alone shows nothing.
    ''' </summary>
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents BarButtonItem47 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem49 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar items that pick their glyph by index read it from an image collection, so reordering or
    ''' removing images shifts which picture every such item shows.
    ''' </summary>
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem hosts an in-place editor described by a repository item, here
    ''' RepositoryItemTextEdit1, and exposes the typed value through EditValue as an Object.
    ''' EditValue can be Nothing before anything is entered, so code that converts it must allow for
    ''' that.
    ''' </summary>
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A ribbon gallery item shows its entries from gallery groups filled at run time; it is empty
    ''' until items are added to them.
    ''' </summary>
    Friend WithEvents RibbonGalleryBarItem1 As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents BarListItem1 As DevExpress.XtraBars.BarListItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Rows and Cols are edit items whose editors are text edits, so their EditValue can arrive as
    ''' text that is empty or non-numeric. A user typing 3 yields text to convert, not an Integer,
    ''' and a blank field must be handled before the conversion.
    ''' </summary>
    Friend WithEvents Rows As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Cols As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem34 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem38 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem37 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem45 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The numbers in the ribbon page and group names do not set display order or parentage; which
    ''' group sits on which page is fixed when the objects are connected, not by the order of these
    ''' declarations.
    ''' </summary>
    Friend WithEvents RibbonPage11 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup25 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup20 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage7 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup14 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup16 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup17 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup21 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage5 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage6 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup13 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage8 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup18 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup19 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage10 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup23 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup24 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage9 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup22 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Repository items are editor templates that several bar items can share, so changing a
    ''' property on one changes every editor built from it.
    ''' </summary>
    Friend WithEvents RepositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemPopupContainerEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemPopupContainerEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    ''' <summary>
    ''' A DevExpress PopupMenu appears only when code calls one of its ShowPopup methods or another
    ''' control is set to use it.
    ''' </summary>
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents sv As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' op1 is a standard open-file dialog. Its FileName keeps its previous value when the user
    ''' cancels, so the DialogResult returned by ShowDialog has to be checked before FileName is
    ''' used.
    ''' </summary>
    Friend WithEvents op1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Timer1 and cinemode are Windows Forms timers: they tick only while Enabled is True, and
    ''' their Tick handlers run on the UI thread. Handlers can therefore touch controls directly,
    ''' ticks never overlap, and a slow handler freezes the form until it returns.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cinemode As System.Windows.Forms.Timer
    ''' <summary>
    ''' DefaultLookAndFeel1 applies its skin to every DevExpress control in the application that
    ''' follows the default look and feel, not only to this form.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' A combo box repository item gives its bar editor an EditValue equal to the chosen item, or
    ''' to typed text when text editing is allowed.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarButtonItem51 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem50 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem52 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem7 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem8 As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Static bar items only display their Caption and take no input; anything shown in them is
    ''' text, and it must be parsed if a number is needed back.
    ''' </summary>
    Friend WithEvents txtfileN As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents TF As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CF As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem53 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    ''' <summary>
    ''' A TrackBar rejects a Value outside Minimum to Maximum with ArgumentOutOfRangeException. When
    ''' the number of slices changes, Maximum must be set before Value: with Minimum 0 and Maximum
    ''' 9, assigning 10 throws.
    ''' </summary>
    Friend WithEvents navslice As System.Windows.Forms.TrackBar
    Friend WithEvents BarButtonItem54 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem46 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A ListBox reports SelectedIndex as -1 when nothing is selected, so code indexing Items with
    ''' it must check for that first.
    ''' </summary>
    Friend WithEvents Filelist As System.Windows.Forms.ListBox
    Friend WithEvents Fpan As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtpath, txtport, tbpath and tbport are display-only status items whose text comes solely
    ''' from their Caption property.
    ''' </summary>
    Friend WithEvents txtpath As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents txtport As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tbpath As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tbport As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A spin-edit repository item gives its editor a Decimal EditValue, limited by its MinValue
    ''' and MaxValue when those are set.
    ''' </summary>
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BarButtonItem55 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem56 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem57 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarButtonGroup keeps its buttons together on one row inside a ribbon group.
    ''' </summary>
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents BarSubItem9 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem58 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem59 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem10 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem60 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem61 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem11 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem62 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A ContextMenuStrip opens on right-click only for controls whose ContextMenuStrip property is
    ''' set to it. The tool-strip items below are placed under it or under each other through
    ''' DropDownItems, so submenu nesting is not visible from these declarations.
    ''' </summary>
    Friend WithEvents DicomImageMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlamToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContrastToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AreaContrastToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MagnifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MeasureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The four colour-map items are independent ToolStripMenuItems. Nothing here makes them
    ''' mutually exclusive, so any check marks among them stay consistent only through code that
    ''' sets Checked on each.
    ''' </summary>
    Friend WithEvents BlackAndWhiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InverseBlackAndWhiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedhotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InverseRedHotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyImageToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyHeaderesToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintHeaderesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarButtonItem65 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem12 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem63 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem64 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' RTLoaclDataBase is a ribbon page under that exact name; renaming it means updating every
    ''' Handles clause and reference that uses it.
    ''' </summary>
    Friend WithEvents RTLoaclDataBase As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup26 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem66 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem6 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Btnaddinctolocal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem13 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem67 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem68 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem69 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem70 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem71 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A HelpProvider supplies F1 help only for controls given a help string, keyword or namespace
    ''' through its Set methods.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents RibbonPageGroup27 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup28 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup29 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' DataBaseDataSet is a typed in-memory dataset. StudyTableAdapter.Fill loads Study rows into
    ''' it, and edits stay in memory until an Update call or TableAdapterManager.UpdateAll writes
    ''' them back. StudyBindingSource.EndEdit must run first so that a value still being edited in a
    ''' bound control reaches the row.
    ''' </summary>
    Friend WithEvents DataBaseDataSet As GalbeLia.DataBaseDataSet
    Friend WithEvents StudyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents StudyTableAdapter As GalbeLia.DataBaseDataSetTableAdapters.StudyTableAdapter
    Friend WithEvents TableAdapterManager As GalbeLia.DataBaseDataSetTableAdapters.TableAdapterManager
    ''' <summary>
    ''' The navigator's Add and Delete buttons act only on rows of the binding source in memory; a
    ''' deleted row is removed from the database only when the changes are saved.
    ''' </summary>
    Friend WithEvents StudyBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The position box shows a one-based number while BindingSource.Position is zero-based, so the
    ''' first row shows 1 for Position 0.
    ''' </summary>
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StudyBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The lbl labels show text assigned to their Text property and keep the previous value until
    ''' code overwrites it.
    ''' </summary>
    Friend WithEvents lblWC As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblzoompact As System.Windows.Forms.Label
    Friend WithEvents lblptname As System.Windows.Forms.Label
    Friend WithEvents lblstdtime As System.Windows.Forms.Label
    Friend WithEvents lblphysision As System.Windows.Forms.Label
    Friend WithEvents lblptID As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    ''' <summary>
    ''' scrollImage obeys the same TrackBar range rule as navslice: Maximum must cover the new Value
    ''' before that Value is assigned.
    ''' </summary>
    Friend WithEvents scrollImage As System.Windows.Forms.TrackBar
    Friend WithEvents dbimagelist As System.Windows.Forms.ListBox
    Friend WithEvents lblsries As System.Windows.Forms.Label
    Friend WithEvents BarButtonItem72 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblPtdbPsex As System.Windows.Forms.Label
    Friend WithEvents lblkvp As System.Windows.Forms.Label
    Friend WithEvents lblpower As System.Windows.Forms.Label
    Friend WithEvents lbllocation As System.Windows.Forms.Label
    Friend WithEvents lblinter As System.Windows.Forms.Label
    Friend WithEvents lblintitute As System.Windows.Forms.Label
    Friend WithEvents lblptpos As System.Windows.Forms.Label
    Friend WithEvents lblBoodyPart As System.Windows.Forms.Label
    Friend WithEvents lblstddate As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' DalmerixDicomViewer is an AxHost wrapper around a COM control. The control must be
    ''' registered on the machine, and calling its members before the underlying control is created
    ''' raises InvalidActiveXStateException.
    ''' </summary>
    Friend WithEvents DalmerixDicomViewer As AxezDICOMax.AxezDICOMX
    Friend WithEvents lblstdes As System.Windows.Forms.Label
    Friend WithEvents BarButtonItem73 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem74 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem75 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup30 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem77 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem78 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup31 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup32 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem76 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem79 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem80 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup33 As DevExpress.XtraBars.Ribbon.RibbonPageGroup


    ''' <summary>
    ''' stfinfo, dtFinfo, spFinfo and dpFinfo are private, so only code in frmDicom reads or writes
    ''' them. As String fields they start as Nothing rather than an empty string, so calling a
    ''' String method on one before assignment throws; String.IsNullOrEmpty covers both cases.
    ''' </summary>
    Dim stfinfo As String
    Dim dtFinfo As String
    Dim spFinfo As String
    Dim dpFinfo As String


    ''' <summary>
    ''' info1 is Public, so any code holding a reference to the form can read or replace it, and its
    ''' value may change without frmDicom's own code doing so.
    ''' </summary>
    Public info1 As String
    ''' <summary>
    ''' Amend starts as False and stays False until code in frmDicom assigns it, since it is
    ''' Private.
    ''' </summary>
    Private Amend As Boolean
End Class
