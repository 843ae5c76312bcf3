' Stand-in for DevExpress XtraEditors and LookAndFeel: WinForms buttons, combo box, progress bar; settings holders.
Imports System.ComponentModel

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Holds only two of the library's image positions; the ImageLocation setter below maps
    ''' TopCenter to a top-centred image and every other value to a centred one.
    ''' </summary>
    Public Enum ImageLocation
        TopCenter
        MiddleCenter
    End Enum

    Public Class SimpleButton
        Inherits Button

        Private _location As ImageLocation = ImageLocation.MiddleCenter

        Public Property ImageLocation As ImageLocation
            Get
                Return _location
            End Get
            Set(ByVal value As ImageLocation)
                _location = value
                ImageAlign = If(value = ImageLocation.TopCenter, ContentAlignment.TopCenter, ContentAlignment.MiddleCenter)
            End Set
        End Property
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox

        Public ReadOnly Property Properties As Repository.RepositoryItemComboBox

        Public Sub New()
            Properties = New Repository.RepositoryItemComboBox(Items)
        End Sub

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = CStr(value)
            End Set
        End Property
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Public ReadOnly Property Properties As Repository.RepositoryItemProgressBar

        Public Sub New()
            Properties = New Repository.RepositoryItemProgressBar(Me)
        End Sub

        Public Overrides Property Text As String
            Get
                Return Value.ToString()
            End Get
            Set(ByVal value As String)
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, CInt(CDbl(value))))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Text = CStr(value)
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Class EditorButton
        ''' <summary>
        ''' The kind is ignored and no button is built or drawn, unlike the library, where the kind
        ''' sets the button's look.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public Property AutoHeight As Boolean
        Public Property NullText As String
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem

        Public ReadOnly Property Items As ComboBox.ObjectCollection
        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)

        Friend Sub New(ByVal items As ComboBox.ObjectCollection)
            Me.Items = items
        End Sub
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Private ReadOnly bar As ProgressBar

        Friend Sub New(ByVal bar As ProgressBar)
            Me.bar = bar
        End Sub

        Public Property Minimum As Integer
            Get
                Return bar.Minimum
            End Get
            Set(ByVal value As Integer)
                bar.Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return bar.Maximum
            End Get
            Set(ByVal value As Integer)
                bar.Maximum = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemImageEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItem
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        ''' <summary>
        ''' The name is only stored and restyles no control, unlike the library, where the skin name
        ''' changes how its controls are drawn.
        ''' </summary>
        Public Property SkinName As String
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
