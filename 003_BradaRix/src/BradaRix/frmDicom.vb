Imports System.Data.Odbc
Imports System.Drawing.Imaging
Imports DevExpress.XtraBars
Imports Microsoft.Win32
Imports System.Threading

Namespace BradaRix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private Components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a different object to a
    ''' field moves its handlers to the new object and drops them from the old one.
    ''' </summary>
    Friend WithEvents MainRibbon As DevExpress.XtraBars.Ribbon.RibbonControl
    ''' <summary>
    ''' An ApplicationMenu opens from the ribbon's application button and holds its own item links,
    ''' so one bar item can appear here and in a page group at the same time.
    ''' </summary>
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    ''' <summary>
    ''' Each BarButtonItem raises ItemClick when pressed. A Handles clause on that event binds to
    ''' whatever object the field holds.
    ''' </summary>
    Friend WithEvents BarButtonItem47 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem opens a drop-down of its links when clicked. Each child link raises its own
    ''' ItemClick, and the sub-item itself does not forward it.
    ''' </summary>
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem49 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar items pick their glyphs from a collection like this by index. Removing or reordering an
    ''' image shifts the index of every later image, so the glyphs shown on those items change too.
    ''' </summary>
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem draws and edits through the repository item set as its Edit property. The
    ''' repository item holds only settings, and one repository item can serve several bar edit
    ''' items.
    ''' </summary>
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' Changing a repository item's properties at run time affects every BarEditItem that uses it,
    ''' not just one.
    ''' </summary>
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
    ''' A ribbon gallery shows its entries as a grid inside the ribbon. The entries live in the
    ''' Gallery's groups, not in the ribbon's Items collection.
    ''' </summary>
    Friend WithEvents RibbonGalleryBarItem1 As DevExpress.XtraBars.RibbonGalleryBarItem
    ''' <summary>
    ''' A BarListItem lists the entries in its Strings collection in a menu. A click on one entry
    ''' raises ListItemClick rather than ItemClick.
    ''' </summary>
    Friend WithEvents BarListItem1 As DevExpress.XtraBars.BarListItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' EditValue holds whatever was typed, as Object, and may be Nothing before any input. Parse it
    ''' before using it as a count.
    ''' </summary>
    Friend WithEvents RowsEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Same as RowsEdit: parse EditValue, which may be Nothing or text that is not a number.
    ''' </summary>
    Friend WithEvents ColsEdit As DevExpress.XtraBars.BarEditItem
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
    ''' <summary>
    ''' As with the other numbered buttons, a handler tied to this field stays bound to whatever
    ''' object the field holds.
    ''' </summary>
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarStaticItem only shows its Caption text and takes no input, so changing Caption is how
    ''' it gets updated.
    ''' </summary>
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' A BarButtonItem stays a plain push button unless its ButtonStyle is Check. Only then does
    ''' its Down property hold an on or off state that a handler can read.
    ''' </summary>
    Friend WithEvents HeaderOnOffButton As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Clipboard calls need an STA thread. Clipboard.SetText throws ArgumentNullException for
    ''' Nothing or an empty string, so text must be checked before it is copied.
    ''' </summary>
    Friend WithEvents CopyHeaderToClipboardButton As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' GetCineButton hands this same object out, so outside code can change its Enabled, Caption or
    ''' Down state directly.
    ''' </summary>
    Friend WithEvents CinemodeOnOffButton As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' EditValue is typed Object, and the trackbar repository item keeps it within its own
    ''' Minimum..Maximum. Convert it before using it as a speed or interval.
    ''' </summary>
    Friend WithEvents CinespeedEdit As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' Its Minimum and Maximum set the range CinespeedEdit can hold. Changing them at run time
    ''' applies to every bar item that shares this repository item.
    ''' </summary>
    Friend WithEvents RepositoryItemTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
    ''' <summary>
    ''' Like the other sub-items, it only opens its links; each child handles its own click.
    ''' </summary>
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem41 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A check item toggles Checked on each click by itself. Handlers should read Checked rather
    ''' than flip a separate flag.
    ''' </summary>
    Friend WithEvents OverlayCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem36 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem42 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Btnhelp As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Like CinespeedEdit, EditValue is Object and stays within the range set on
    ''' RepositoryItemTrackBar2.
    ''' </summary>
    Friend WithEvents ZoomBarEdit As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' Changing Minimum or Maximum here changes the range ZoomBarEdit accepts, and every other item
    ''' sharing this repository item gets the same range.
    ''' </summary>
    Friend WithEvents RepositoryItemTrackBar2 As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
    Friend WithEvents BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' GetNoImageLabel returns this item. Callers change what it shows through Caption and hide or
    ''' show it through Visibility.
    ''' </summary>
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem35 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem43 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem44 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem45 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A RibbonPage is one tab. Its groups are drawn only while that tab is selected, and hiding
    ''' the page hides every group on it.
    ''' </summary>
    Friend WithEvents RibbonPage11 As DevExpress.XtraBars.Ribbon.RibbonPage
    ''' <summary>
    ''' A page group holds links to items, not the items themselves. Removing a link leaves the item
    ''' in the ribbon's Items collection, where other links can still show it.
    ''' </summary>
    Friend WithEvents RibbonPageGroup25 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup20 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage7 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup14 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup16 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup17 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup21 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' GetStudyBar and its siblings return groups that sit on these pages. Hiding a returned group
    ''' does not hide the page that holds it.
    ''' </summary>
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
    Friend WithEvents RibbonPage9 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup22 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A zoom trackbar repository item keeps EditValue within its own Minimum and Maximum, just
    ''' like the plain trackbar items.
    ''' </summary>
    Friend WithEvents RepositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemPopupContainerEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    ''' <summary>
    ''' A MemoExEdit shows its text in a drop-down popup, while RepositoryItemMemoEdit1 edits
    ''' several lines in place. Both store their text in EditValue as Object.
    ''' </summary>
    Friend WithEvents RepositoryItemMemoExEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemPopupContainerEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    ''' <summary>
    ''' PopupMenu.ShowPopup takes screen coordinates. A point from a mouse event on a control must
    ''' go through that control's PointToScreen first, or the menu opens in the wrong place.
    ''' </summary>
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' As with OpenDialog, act on FileName only after an OK result.
    ''' </summary>
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' FileName is only meaningful when ShowDialog returns DialogResult.OK. A cancelled dialog
    ''' leaves the previous value in place.
    ''' </summary>
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Ticks on the UI thread like the other form timers. Work done in its handler blocks painting
    ''' and input until it returns.
    ''' </summary>
    Friend WithEvents ViewerTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so its handler can update controls directly. A
    ''' handler that runs longer than Interval delays later ticks rather than overlapping them.
    ''' Interval must be at least 1, or setting it throws.
    ''' </summary>
    Friend WithEvents CinemodeTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Sets the skin for every DevExpress control that uses the default look and feel, not just
    ''' this form.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' With a text-editable combo box, EditValue can hold text the user typed that is not in Items,
    ''' so code must not assume the value is one of the listed entries.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    ''' <summary>
    ''' Reads and writes go through EditValue as Object, which is Nothing until something is chosen
    ''' or assigned.
    ''' </summary>
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarButtonItem51 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem50 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem52 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem7 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem8 As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' A static item shows one Caption. A long path in that Caption is cut off at the bar's edge.
    ''' </summary>
    Friend WithEvents FileNameStatusItem As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' A RibbonStatusBar is tied to a ribbon through its Ribbon property. The items it shows are
    ''' links to items in that ribbon's Items collection.
    ''' </summary>
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents TfStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Like the other status items, it changes only through its Caption.
    ''' </summary>
    Friend WithEvents CfStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem53 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A picture repository item stores its image in EditValue. Assigning a new image does not
    ''' dispose the old one.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    ''' <summary>
    ''' Follows the same range rule as ScrollImageTrackBar: widen Maximum before moving Value, and
    ''' narrow Value before shrinking Maximum.
    ''' </summary>
    Friend WithEvents NavigationSlice As System.Windows.Forms.TrackBar
    Friend WithEvents BarButtonItem54 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem46 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected. Check it before indexing Items.
    ''' </summary>
    Friend WithEvents Filelist As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Child controls of a panel are laid out relative to it. With docked children, their z-order
    ''' decides which child takes its edge first.
    ''' </summary>
    Friend WithEvents Fpan As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' A SimpleButton raises the standard Click event, not ItemClick like the bar items.
    ''' </summary>
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PathStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PortStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PathBarItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PortBarItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' A spin edit gives EditValue as a Decimal. When MinValue and MaxValue are both 0, the editor
    ''' applies no range limit.
    ''' </summary>
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents BarButtonItem55 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem56 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem57 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarButtonGroup draws its links as one compact block inside a ribbon group. Items join it
    ''' through its ItemLinks.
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
    ''' A standard ContextMenuStrip, separate from the ribbon's PopupMenu1. Items added to one do
    ''' not appear in the other.
    ''' </summary>
    Friend WithEvents DicomImageMenu As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Clicking a parent menu item raises its own Click as well as opening DropDownItems, so a
    ''' handler on it runs even when the user goes on to pick a child.
    ''' </summary>
    Friend WithEvents MnuToolsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripMenuItem flips Checked by itself only when CheckOnClick is True. Otherwise a
    ''' handler must set Checked itself.
    ''' </summary>
    Friend WithEvents PlamMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContrastMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AreaContrastMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MagnifMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MeasureMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The colour choices in this menu are separate items. Checking one does not uncheck the others
    ''' unless a handler does it.
    ''' </summary>
    Friend WithEvents BlackAndWhiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InverseBlackAndWhiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedhotMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InverseRedHotMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Clipboard.SetImage also needs an STA thread. A bitmap placed on the clipboard must not be
    ''' disposed while another program may still paste it.
    ''' </summary>
    Friend WithEvents CopyImageToClipboardMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyHeaderesToClipboardMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Clicking PrintMenuItem raises its own Click and also opens its children
    ''' PrintHeaderesMenuItem and PrintImageMenuItem.
    ''' </summary>
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintHeaderesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintImageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarButtonItem65 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem12 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem63 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem64 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem66 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem6 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSubItem13 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem67 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem68 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem69 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem70 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem71 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A HelpProvider shows help for a control only when it has a help string or keyword set. F1
    ''' then shows a popup string or opens the file named in HelpNamespace.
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
    ''' Position is -1 while the bound list is empty. Code reading Current must handle that case,
    ''' where Current is Nothing.
    ''' </summary>
    Friend WithEvents StudyBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' The navigator moves the position of the binding source it is bound to. Its add and delete
    ''' buttons act on that source's list, not on the control that shows a row.
    ''' </summary>
    Friend WithEvents StudyBindingNavigator As System.Windows.Forms.BindingNavigator
    ''' <summary>
    ''' The navigator calls AddNew on the bound source and disables this button when the source's
    ''' AllowNew is False.
    ''' </summary>
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Shows the item count through CountItemFormat, which by default reads "of {0}". An empty list
    ''' shows a count of 0.
    ''' </summary>
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' Removes the current row from the bound list at once, with no confirmation. A data store
    ''' behind the list changes only if that change is later written back.
    ''' </summary>
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The user types a 1-based position and the navigator sets the 0-based Position. For example,
    ''' typing 3 moves Position to 2.
    ''' </summary>
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The navigator does not act on this button itself. Saving happens only through a Click
    ''' handler attached to it.
    ''' </summary>
    Friend WithEvents StudyBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Label text does not wrap when AutoSize is True. Long values make the label grow past the
    ''' panel's edge instead.
    ''' </summary>
    Friend WithEvents WcLabel As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ZoomPactLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Text on a label is never Nothing when read back; assigning Nothing reads back as an empty
    ''' string.
    ''' </summary>
    Friend WithEvents PatientNameLabel As System.Windows.Forms.Label
    Friend WithEvents StudyTimeLabel As System.Windows.Forms.Label
    Friend WithEvents PhysisionLabel As System.Windows.Forms.Label
    Friend WithEvents PatientIdLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Also a UI-thread timer. While it runs alongside CinemodeTimer, both handlers share the same
    ''' thread and never run at the same time.
    ''' </summary>
    Friend WithEvents ImageTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Setting Value outside Minimum..Maximum throws ArgumentOutOfRangeException. When the range
    ''' changes, set Maximum before Value. For example, going from 5 items to 20 and setting Value
    ''' to 15 while Maximum is still 4 throws.
    ''' </summary>
    Friend WithEvents ScrollImageTrackBar As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Same rule as Filelist: SelectedIndex is -1 with no selection or an empty list.
    ''' </summary>
    Friend WithEvents DbImageList As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Like the other labels, it has no data binding of its own, so its text changes only when code
    ''' assigns Text.
    ''' </summary>
    Friend WithEvents SeriesLabel As System.Windows.Forms.Label
    Friend WithEvents BarButtonItem72 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents PatientSexLabel As System.Windows.Forms.Label
    Friend WithEvents KvpLabel As System.Windows.Forms.Label
    Friend WithEvents PowerLabel As System.Windows.Forms.Label
    Friend WithEvents LocationLabel As System.Windows.Forms.Label
    Friend WithEvents InterLabel As System.Windows.Forms.Label
    Friend WithEvents InstituteLabel As System.Windows.Forms.Label
    Friend WithEvents PatientPositionLabel As System.Windows.Forms.Label
    Friend WithEvents BodyPartLabel As System.Windows.Forms.Label
    Friend WithEvents StudyDateLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' As with the other panels, controls placed here move with the panel when it is resized or
    ''' docked.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This is an ActiveX wrapper, so it needs a single-threaded apartment UI thread. Touch it only
    ''' from that thread, not from worker threads or thread-pool callbacks.
    ''' </summary>
    Friend WithEvents DicomViewerControl As AxezDICOMax.AxezDICOMX
    Friend WithEvents StudyDescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents BarButtonItem73 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem74 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem75 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem77 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem78 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup31 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem76 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem79 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem80 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup33 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem37 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem81 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A page added to the ribbon shows as a tab only while its Visible property is True.
    ''' </summary>
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' TextBox.Text never returns Nothing. An empty box reads back as an empty string.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtReferencedImageSequence As System.Windows.Forms.TextBox
    Friend WithEvents txtSeriesInstanceUID As System.Windows.Forms.TextBox
    Friend WithEvents txtSeriesNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtImageType As System.Windows.Forms.TextBox
    Friend WithEvents txtXCineRateAve As System.Windows.Forms.TextBox
    Friend WithEvents txtModality As System.Windows.Forms.TextBox
    Friend WithEvents txtBodyPartExamined As System.Windows.Forms.TextBox
    Friend WithEvents txtProtocolName As System.Windows.Forms.TextBox
    Friend WithEvents txtAccessNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtSeriesDate As System.Windows.Forms.TextBox
    Friend WithEvents txtSeriesTime As System.Windows.Forms.TextBox
    Friend WithEvents txtActualCardiacTriggerTimePriortoRPeak As System.Windows.Forms.TextBox
    Friend WithEvents txtLongitudinalPosition As System.Windows.Forms.TextBox
    Friend WithEvents txtPatientOrientation As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Double.Parse follows the current culture's decimal separator. Parsing with InvariantCulture,
    ''' or with TryParse and a set culture, gives the same window value on every machine.
    ''' </summary>
    Friend WithEvents txtWindowWidth As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Same rule as txtWindowWidth: convert the text with a fixed culture and check the result
    ''' before using it as a number.
    ''' </summary>
    Friend WithEvents txtWindowCenter As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Value must stay within Minimum..Maximum, which default to 0..100, or setting it throws. For
    ''' progress over 20 items, set Maximum to 20 so item 7 shows 7 of 20 instead of 7 percent.
    ''' </summary>
    Friend WithEvents prg1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Value is Decimal. Setting it in code outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException, while a typed value is clamped to that range when the control
    ''' validates it.
    ''' </summary>
    Friend WithEvents speCurrentDICOM As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Clicking raises ItemClick on whatever object this field holds. Starting playback depends on
    ''' the handler bound to it.
    ''' </summary>
    Friend WithEvents bbSlideShowStart As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Like the other static items, it shows only its Caption and takes no input.
    ''' </summary>
    Friend WithEvents BarStaticItem40 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem52 As DevExpress.XtraBars.BarStaticItem

#End Region

    ''' <summary>
    ''' Private String fields start as Nothing, not as an empty string. Code that reads them before
    ''' they are set must allow for that.
    ''' </summary>
    Private CachedTextTwo As String
    Private CachedTextThree As String
    ''' <summary>
    ''' Nothing until set, so a check for a startup path must test for Nothing before it tests the
    ''' string's length.
    ''' </summary>
    Private StartupFilePath As String
    ''' <summary>
    ''' Public and writable from outside the form, and Nothing until assigned.
    ''' </summary>
    Public info1 As String

    ''' <summary>
    ''' Reads the licensing flag on every call rather than storing it, so each call sees the flag's
    ''' current value.
    ''' </summary>
    Friend Function DS() As Boolean
        Return Licensing.ViewerState.IsDemoVersion
    End Function

    ''' <summary>
    ''' Returns the object BarButtonItem25 holds at the time of the call. A caller that keeps the
    ''' reference will not see a later reassignment of the field.
    ''' </summary>
    Friend Function GetPanButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem25
    End Function

    ''' <summary>
    ''' Same rule as GetPanButton. The role-named getter is the link between callers and the
    ''' numbered field BarButtonItem26.
    ''' </summary>
    Friend Function GetZoomButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem26
    End Function

    ''' <summary>
    ''' Returns BarButtonItem12. Swapping which field backs this role means changing only this
    ''' return line, since callers use the getter.
    ''' </summary>
    Friend Function GetMagnifyButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem12
    End Function

    Friend Function GetRotateButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem27
    End Function

    Friend Function GetMeasureButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem28
    End Function

    Friend Function GetAnnotateButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem29
    End Function

    Friend Function GetInvertButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem32
    End Function

    Friend Function GetFlipButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem36
    End Function

    Friend Function GetResetButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem33
    End Function

    ''' <summary>
    ''' Unlike most getters here, this one returns a named field, CinemodeOnOffButton.
    ''' </summary>
    Friend Function GetCineButton() As DevExpress.XtraBars.BarButtonItem
        Return CinemodeOnOffButton
    End Function

    ''' <summary>
    ''' Returns BarButtonItem23. Disabling the returned item disables every link to it, in the
    ''' ribbon and in menus alike.
    ''' </summary>
    Friend Function GetPrintButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem23
    End Function

    Friend Function GetExportButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem3
    End Function

    Friend Function GetHeaderButton() As DevExpress.XtraBars.BarButtonItem
        Return HeaderOnOffButton
    End Function

    Friend Function GetFitPageButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem11
    End Function

    Friend Function GetConnectButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem6
    End Function

    Friend Function GetSettingsButton() As DevExpress.XtraBars.BarButtonItem
        Return BarButtonItem39
    End Function

    ''' <summary>
    ''' Returns a page group, not a button. Setting Visible on the result hides all the links in
    ''' that group together.
    ''' </summary>
    Friend Function GetStudyBar() As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Return RibbonPageGroup1
    End Function

    Friend Function GetSeriesBar() As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Return RibbonPageGroup11
    End Function

    Friend Function GetImageBar() As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Return RibbonPageGroup5
    End Function

    Friend Function GetCompareBar() As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Return RibbonPageGroup6
    End Function

    Friend Function GetPlayerBar() As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Return RibbonPageGroup12
    End Function

    Friend Function GetTextBar() As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Return RibbonPageGroup7
    End Function

    ''' <summary>
    ''' Gives outside code the same CinespeedEdit object. Its EditValue still needs converting, as
    ''' the field's own comment says.
    ''' </summary>
    Friend Function GetCinespeedEdit() As DevExpress.XtraBars.BarEditItem
        Return CinespeedEdit
    End Function

    ''' <summary>
    ''' Returns StatusItem under a different name, so code using this getter and code using the
    ''' field touch the same status bar item.
    ''' </summary>
    Friend Function GetNoImageLabel() As DevExpress.XtraBars.BarStaticItem
        Return StatusItem
    End Function
End Class
End Namespace
