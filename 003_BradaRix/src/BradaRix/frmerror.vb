' Closes the frmerror form when its SimpleButton1 is clicked.
Namespace BradaRix
Public Class frmerror

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
End Namespace
