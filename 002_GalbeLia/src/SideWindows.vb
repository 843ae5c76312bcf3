' The side windows that the handlers open: plain forms with only the members their callers use.
Public Class FrmIncomingSCP : Inherits Form
    ''' <summary>
    ''' Set from m_InComing by the incoming-start handler just before the window is shown.
    ''' </summary>
    Friend sd As Boolean
End Class

''' <summary>
''' Holds the path that the template button copies in before it shows this window.
''' </summary>
Public Class frmupload : Inherits Form
    Friend txtFileName As New TextBox With {.Dock = DockStyle.Top}

    Public Sub New()
        Controls.Add(txtFileName)
    End Sub
End Class

''' <summary>
''' The progress bar is its only member, docked at the top and added to the form's controls when the
''' form is built.
''' </summary>
Public Class checkconection : Inherits Form
    Friend ProgressBarControl1 As New DevExpress.XtraEditors.ProgressBarControl With {.Dock = DockStyle.Top}

    Public Sub New()
        Controls.Add(ProgressBarControl1)
    End Sub
End Class

''' <summary>
''' These windows have no members of their own. The handlers only open them, either modally or not.
''' </summary>
Public Class frmIncominginfo : Inherits Form : End Class
Public Class frmLogViewer : Inherits Form : End Class
Public Class frmResample : Inherits Form : End Class
Public Class frmVideo : Inherits Form : End Class
Public Class frmVideoSetup : Inherits Form : End Class
Public Class frmAdvSlice : Inherits Form : End Class
Public Class frmPatientInfo : Inherits Form : End Class
Public Class frmBackup : Inherits Form : End Class
Public Class frmBackupLogin : Inherits Form : End Class
Public Class frmupdateaddress : Inherits Form : End Class
Public Class frmCDBurn : Inherits Form : End Class
Public Class frmDowntime : Inherits Form : End Class
Public Class frmUploadStudy : Inherits Form : End Class
