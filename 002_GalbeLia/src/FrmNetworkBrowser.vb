' The network-browser window: the list of files to send.
Public Class FrmNetworkBrowser
    Inherits System.Windows.Forms.Form

    Friend WithEvents LstFiles As New ListBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(LstFiles)
    End Sub
End Class
