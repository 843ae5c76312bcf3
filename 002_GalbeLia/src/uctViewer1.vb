' The viewer's menus and the windows it hands to the main window: the local database, the snapshot notice and the error form.
Public Class uctViewer1 : Inherits UserControl
    Friend mnuProperties, mnuNotes, mnuFindTemplate, mnuFlip, mnuMirror As New ContextMenuStrip
    Friend LocalDataBaseForm As Form = New FrmLocalDataBase

    Friend ReadOnly Property ScreenSnapShotForm As Form
        Get
            Return DInfo
        End Get
    End Property

    Friend Shadows ReadOnly Property ParentForm As BradaRix.frmerror
        Get
            Return frmerror
        End Get
    End Property
End Class
