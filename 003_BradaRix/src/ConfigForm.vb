''' <summary>
''' A form that builds its controls through InitializeComponent and closes when Button1 is clicked.
''' </summary>
Public Class ConfigForm

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub CloseInfo(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub InfoLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
