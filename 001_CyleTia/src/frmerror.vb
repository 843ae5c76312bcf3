''' <summary>
''' Form code whose button click handler closes the form.
''' </summary>
Public Class frmerror

    ''' <summary>
    ''' Closes without setting any result value first.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
