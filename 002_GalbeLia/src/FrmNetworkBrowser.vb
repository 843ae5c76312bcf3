' Plainest network-browser window: the list of files to send (its own issue completes it).
Public Class FrmNetworkBrowser
    Inherits System.Windows.Forms.Form

    Friend WithEvents LstFiles As New ListBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(LstFiles)
    End Sub
End Class
