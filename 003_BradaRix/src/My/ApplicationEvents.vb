Namespace My

    Partial Friend Class MyApplication

        ' Windows Forms lets the user go on after an unhandled error; Mono's stops the program. The
        ' error is shown in the error window and the viewer goes on, as it does there.
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Forms.frmerror.err.Text = e.Exception.Message
            Forms.frmerror.ShowDialog()
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
