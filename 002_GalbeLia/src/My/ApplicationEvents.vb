Namespace My

    Partial Friend Class MyApplication

        ' Windows Forms lets the user go on after an unhandled error; Mono's ends the program. The
        ' error is shown in the error window and the workstation goes on, as it does there.
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            frmerror.err.Text = e.Exception.Message
            frmerror.ShowDialog()
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
