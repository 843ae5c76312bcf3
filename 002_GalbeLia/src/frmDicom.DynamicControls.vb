' Declares extra ribbon bar items and text-edit editor settings as fields of the frmDicom form;
' nothing here creates them, so each stays Nothing until other code assigns it.
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors


Partial Public Class frmDicom
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


#Region " DYNAMIC CONTROLS "
    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to this item's events, and moves those
    ''' bindings whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents BarEditItem30 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit30 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem31 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit31 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarSubItem30 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem31 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem32 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarStaticItem30 As DevExpress.XtraBars.BarStaticItem

#End Region

End Class
