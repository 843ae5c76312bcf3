' Stand-in for DevExpress XtraBars: bar items shown as menu entries that raise ItemClick.
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' This stub has only Always and Never, while DevExpress's BarItemVisibility also has
    ''' OnlyInCustomizing and OnlyInRuntime.
    ''' </summary>
    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    ''' <summary>
    ''' These arguments carry no data in this stub, unlike DevExpress, where they give the clicked
    ''' Item and its Link.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Class BarItem
        Inherits Component

        Private ReadOnly entries As New List(Of ToolStripItem)
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private _glyph As Image

        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Public Property Id As Integer
        Public Property Name As String
        Public Property RibbonStyle As Ribbon.RibbonItemStyles

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                ShowAll()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                ShowAll()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(ByVal value As BarItemVisibility)
                _visibility = value
                ShowAll()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visibility = BarItemVisibility.Always
            End Get
            Set(ByVal value As Boolean)
                Visibility = If(value, BarItemVisibility.Always, BarItemVisibility.Never)
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return _glyph
            End Get
            Set(ByVal value As Image)
                _glyph = value
                ShowAll()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return _caption
        End Function

        Friend Function NewEntry() As ToolStripItem
            Dim entry = CreateEntry()
            AddHandler entry.Click, Sub() OnEntryClick()
            entries.Add(entry)
            ShowOn(entry)
            Return entry
        End Function

        Protected Overridable Function CreateEntry() As ToolStripItem
            Return New ToolStripMenuItem()
        End Function

        Protected Overridable Function EntryText() As String
            Return _caption
        End Function

        Protected Overridable Sub ShowOn(ByVal entry As ToolStripItem)
            entry.Text = EntryText()
            entry.ToolTipText = _caption
            entry.Image = _glyph
            entry.Enabled = _enabled
            entry.Available = _visibility = BarItemVisibility.Always
        End Sub

        Protected Sub ShowAll()
            For Each entry In entries
                ShowOn(entry)
            Next
        End Sub

        Protected Overridable Sub OnEntryClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs())
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Private _down As Boolean

        Public Property Down As Boolean
            Get
                Return _down
            End Get
            Set(ByVal value As Boolean)
                _down = value
                ShowAll()
            End Set
        End Property

        Protected Overrides Sub ShowOn(ByVal entry As ToolStripItem)
            MyBase.ShowOn(entry)
            DirectCast(entry, ToolStripMenuItem).Checked = _down
        End Sub
    End Class

    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                ShowAll()
            End Set
        End Property

        Protected Overrides Sub ShowOn(ByVal entry As ToolStripItem)
            MyBase.ShowOn(entry)
            DirectCast(entry, ToolStripMenuItem).Checked = _checked
        End Sub

        Protected Overrides Sub OnEntryClick()
            Checked = Not _checked
            MyBase.OnEntryClick()
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        Public Property TextAlignment As StringAlignment

        Protected Overrides Function CreateEntry() As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    Public Class BarEditItem
        Inherits BarItem

        Private _value As Object
        Private _showing As Boolean

        Public Event EditValueChanged As EventHandler

        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
                ' The text box may report passing texts while it shows the new value.
                _showing = True
                ShowAll()
                _showing = False
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Function CreateEntry() As ToolStripItem
            Dim box As New ToolStripTextBox()
            AddHandler box.TextChanged, Sub() If Not _showing AndAlso box.Text <> EntryText() Then EditValue = box.Text
            Return box
        End Function

        Protected Overrides Function EntryText() As String
            Return If(_value Is Nothing, "", _value.ToString())
        End Function
    End Class

    Public Class BarSubItem
        Inherits BarItem
    End Class

    Public Class RibbonGalleryBarItem
    End Class

    Public Class BarListItem
    End Class

    Public Class BarButtonGroup
    End Class

    ''' <summary>
    ''' PopupMenu is an empty class in this stub, unlike DevExpress, where it holds item links and
    ''' can be shown as a context menu.
    ''' </summary>
    Public Class PopupMenu
    End Class

    Public Class BarItemLinkCollection
        Private ReadOnly target As ToolStripItemCollection

        Friend Sub New(ByVal target As ToolStripItemCollection)
            Me.target = target
        End Sub

        Public Sub Add(ByVal item As BarItem)
            target.Add(item.NewEntry())
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils

    ''' <summary>
    ''' ImageCollection is an empty class in this stub, unlike DevExpress, where it stores images
    ''' for bar items to use.
    ''' </summary>
    Public Class ImageCollection
    End Class

End Namespace
