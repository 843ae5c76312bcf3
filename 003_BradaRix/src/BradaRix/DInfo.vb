' Closes the DInfo form when its SimpleButton1 is clicked.
Namespace BradaRix
Public Class DInfo

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
End Namespace
