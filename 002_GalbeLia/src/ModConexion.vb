Module ModConexion
    ''' <summary>
    ''' Read from settings once, when the module is first used, and converted to text only at the
    ''' ping.
    ''' </summary>
    Public servidor As Object = My.Settings.servidor

    Private estado As Integer
    Private pingCorrecto As Boolean = False

    Function ComprobarConexion() As Object
        checkconection.Show()
        checkconection.TopMost = True
        ' The check after the Try compares the bar's text against this maximum of 2, and only a
        ' successful ping raises that value.
        checkconection.ProgressBarControl1.Properties.Maximum = 2
        Try
            pingCorrecto = My.Computer.Network.Ping(CStr(servidor))
            If pingCorrecto Then
                With checkconection.ProgressBarControl1
                    ' The bar's text is parsed as a number and raised by one; non-numeric text
                    ' throws and is caught below.
                    .Text = CStr(CDbl(.Text) + 1)
                End With
                ' Reset so the next call does not start from an earlier success.
                pingCorrecto = False
            Else
                frmerror.err.Text = "fallo en la conexion"
                frmerror.ShowDialog()
                checkconection.Close()
            End If
        Catch ex As Exception
            frmerror.err.Text = ""
            frmerror.err.Text &= ex.Message
            frmerror.ShowDialog()
            checkconection.Close()
        End Try
        ' Runs after both the success and the failure paths.
        If CDbl(checkconection.ProgressBarControl1.Text) = checkconection.ProgressBarControl1.Properties.Maximum Then
            DInfo.infotext.Text = ""
            DInfo.ShowDialog()
            checkconection.Close()
        End If
        ' Always returns Nothing; the outcome is shown only through the dialogs.
        Return Nothing
    End Function

End Module
