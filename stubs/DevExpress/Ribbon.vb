' Stand-in for DevExpress XtraBars.Ribbon: the ribbon as a menu bar, pages and groups as menus.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    Public Enum RibbonItemStyles
        Large = 1
    End Enum

    Public Class RibbonForm
        Inherits Form
    End Class

    Public Class RibbonMenuCollection(Of T As ToolStripItem)
        Inherits Collection(Of T)

        Private ReadOnly target As ToolStripItemCollection

        Friend Sub New(ByVal target As ToolStripItemCollection)
            Me.target = target
        End Sub

        Public Sub AddRange(ByVal entries As T())
            For Each entry In entries
                Add(entry)
            Next
        End Sub

        ''' <summary>
        ''' Appends to the menu whatever the index, and removals are not passed on, so a removed
        ''' page or group stays on the menu, unlike the library.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            target.Add(item)
        End Sub
    End Class

    Public Class RibbonControl
        Inherits MenuStrip
        Implements ISupportInitialize

        Public ReadOnly Property Pages As RibbonMenuCollection(Of RibbonPage)
        Public ReadOnly Property PageHeaderItemLinks As BarItemLinkCollection
        Public Shadows ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem()
        Public Property MaxItemId As Integer
        Public Property ApplicationButtonText As String
        Public Property SelectedPage As RibbonPage

        Public Sub New()
            Pages = New RibbonMenuCollection(Of RibbonPage)(MyBase.Items)
            PageHeaderItemLinks = New BarItemLinkCollection(MyBase.Items)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonPage
        Inherits ToolStripMenuItem

        Public ReadOnly Property Groups As RibbonMenuCollection(Of RibbonPageGroup)

        Public Sub New()
            Groups = New RibbonMenuCollection(Of RibbonPageGroup)(DropDownItems)
        End Sub
    End Class

    Public Class RibbonPageGroup
        Inherits ToolStripMenuItem

        Public ReadOnly Property ItemLinks As BarItemLinkCollection

        Public Sub New()
            ItemLinks = New BarItemLinkCollection(DropDownItems)
        End Sub
    End Class

    Public Class RibbonStatusBar
    End Class

    Public Class ApplicationMenu
    End Class

End Namespace
