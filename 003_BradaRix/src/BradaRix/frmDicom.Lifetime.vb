' Gives the frmDicom ribbon form its construction and teardown. The constructor runs
' InitializeComponent, and Dispose frees the component container before base cleanup.
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports AxezDicomCOMLib
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Export
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Namespace BradaRix
Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    ''' <summary>
    ''' Field initializers run before the constructor body, so this resource text is set before
    ''' InitializeComponent.
    ''' </summary>
    Dim CachedTextOne As String = My.Resources.ViewerVersion
    Dim FlagState As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is disposed only on an explicit Dispose call, and only when it exists.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        ' The base class is disposed last, whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
