' Handles the snapshot button. It checks the form inputs and gathers any problems in strError. It
' then either shows an error dialog, beeps in batch mode, or takes the branch chosen by
' ComboBox1's text. The first three branches pass txtSavePath to DCM.DCMsaveToFile and show DInfo.
' The rest save a BMP under a numbered name built from SavePicture and counter, hand that path to
' ConvertBMP with one ImageFormat, and remove the BMP when the conversion succeeds. The form
' fields counter, strError and DCM.DCMslice carry state from one click to the next.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports System.IO
Imports System.Drawing.Imaging
Partial Public Class Converter
    Inherits Form

    ''' <summary>
    ''' The steps run in a fixed order: validation, file removal, error report, batch check, then
    ''' the branch. Any early exit comes before a save path is set, so counter and DCM.DCMslice
    ''' change only in the numbered-file branches.
    ''' </summary>
    Private Sub btnSnapshot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSnapshot.Click

        ' A missing input appends to strError instead of exiting, so several problems are
        ' collected and reported together in one dialog below.
        If txtSourceFile.Text = "" Then
            strError = strError & ""
        End If
        If txtOutputName.Text = "" Then
            strError = strError & ""
        End If
        If ComboBox1.Text = "" Then
            strError = strError & ""
        End If
        ' The file in the application folder is removed before the error check, so it goes even
        ' when this click ends at the error dialog.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "") Then
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "")
        End If

        ' strError is cleared after the modal dialog closes, so messages are not carried into the
        ' next click.
        If strError <> "" Then
            frmerror.err.Text = strMessage
            frmerror.ShowDialog()
            strError = ""
            Exit Sub
        End If

        ' Batch mode only beeps and returns; nothing is saved and counter and DCM.DCMslice stay as
        ' they were.
        If chkBatch.Checked Then
            Beep()
            Exit Sub
        End If

        ' Only the first branch whose test on ComboBox1's text holds runs. These first three
        ' branches set the save path and show DInfo modally, with no numbering, conversion or
        ' slice change.
        If ComboBox1.Text = "" Then
            DCM.DCMsaveToFile = txtSavePath.Text
            DInfo.infotext.Text = ""
            DInfo.ShowDialog()
        ElseIf ComboBox1.Text = "" Then
            DCM.DCMsaveToFile = txtSavePath.Text
            DInfo.infotext.Text = ""
            DInfo.ShowDialog()
        ElseIf ComboBox1.Text = "" Then
            DCM.DCMsaveToFile = txtSavePath.Text
            DInfo.infotext.Text = ""
            DInfo.ShowDialog()
        ElseIf ComboBox1.Text = "" Then
            ' From here each branch repeats the same save, convert and clean-up steps and differs
            ' only in the format passed to ConvertBMP: JPEG here, then PNG, GIF, TIFF, EMF and
            ' WMF.
            Try
                ' If assigning a numbered name throws, counter advances and the next name is
                ' tried. For example, with SavePicture "scan" and counter 3, a failure on
                ' scan3.BMP moves on to scan4.BMP. The loop exits only after an assignment
                ' succeeds; a failure with no file of that name goes to the Catch below.
                Do
                    Try
                        DCM.DCMsaveToFile = SavePicture & counter & ".BMP"
                        Exit Do
                    Catch ex As Exception
                        If Not System.IO.File.Exists(SavePicture & counter & ".BMP") Then Throw
                        counter = counter + 1
                    End Try
                Loop

                ' The same numbered path is built again from counter, which the loop above left on
                ' the name whose assignment succeeded. The BMP is deleted only when ConvertBMP
                ' returns True; on False it is kept.
                If ConvertBMP(SavePicture & counter & ".BMP", System.Drawing.Imaging.ImageFormat.Jpeg) = True Then
                    ' A failed delete leaves the file, which the check below reports.
                    Do
                        Try
                            System.IO.File.Delete(SavePicture & counter & ".BMP")
                            Exit Do
                        Catch ex As Exception
                            Exit Do
                        End Try
                    Loop
                End If
                ' The check covers both a False conversion and a delete that threw. Counter's
                ' value is then appended to the form caption, so each leftover file number
                ' accumulates in the title.
                If System.IO.File.Exists(SavePicture & counter & ".BMP") Then
                    Me.Text = Me.Text & "" & counter
                End If
            Catch ex As Exception
                Dim box1 As TextBox = frmerror.err
                box1.Text = box1.Text & ex.Message
                frmerror.ShowDialog()
                Me.Close()
            End Try
            ' These increments sit after the Try, so they run even after the Catch has closed the
            ' form. With counter at 3 when the save succeeds, the next click starts trying at name
            ' 4 and uses the next slice.
            counter = counter + 1
            DCM.DCMslice += 1
        ElseIf ComboBox1.Text = "" Then
            ' PNG variant: the naming loop, conditional delete and caption update behave exactly
            ' as in the JPEG branch above.
            Try
                Do
                    Try
                        DCM.DCMsaveToFile = SavePicture & counter & ".BMP"
                        Exit Do
                    Catch ex As Exception
                        If Not System.IO.File.Exists(SavePicture & counter & ".BMP") Then Throw
                        counter = counter + 1
                    End Try
                Loop

                If ConvertBMP(SavePicture & counter & ".BMP", System.Drawing.Imaging.ImageFormat.Png) = True Then
                    Do
                        Try
                            System.IO.File.Delete(SavePicture & counter & ".BMP")
                            Exit Do
                        Catch ex As Exception
                            Exit Do
                        End Try
                    Loop
                End If
                If System.IO.File.Exists(SavePicture & counter & ".BMP") Then
                    Me.Text = Me.Text & "" & counter
                End If
            Catch ex As Exception
                Dim box1 As TextBox = frmerror.err
                box1.Text = box1.Text & ex.Message
                frmerror.ShowDialog()
                Me.Close()
            End Try
            ' Counter and slice advance once per click here as well, whether or not the conversion
            ' succeeded.
            counter = counter + 1
            DCM.DCMslice += 1
        ElseIf ComboBox1.Text = "" Then
            ' GIF variant of the same sequence; only the ImageFormat argument differs.
            Try
                Do
                    Try
                        DCM.DCMsaveToFile = SavePicture & counter & ".BMP"
                        Exit Do
                    Catch ex As Exception
                        If Not System.IO.File.Exists(SavePicture & counter & ".BMP") Then Throw
                        counter = counter + 1
                    End Try
                Loop

                If ConvertBMP(SavePicture & counter & ".BMP", System.Drawing.Imaging.ImageFormat.Gif) = True Then
                    Do
                        Try
                            System.IO.File.Delete(SavePicture & counter & ".BMP")
                            Exit Do
                        Catch ex As Exception
                            Exit Do
                        End Try
                    Loop
                End If
                If System.IO.File.Exists(SavePicture & counter & ".BMP") Then
                    Me.Text = Me.Text & "" & counter
                End If
            Catch ex As Exception
                Dim box1 As TextBox = frmerror.err
                box1.Text = box1.Text & ex.Message
                frmerror.ShowDialog()
                Me.Close()
            End Try
            counter = counter + 1
            DCM.DCMslice += 1
        ElseIf ComboBox1.Text = "" Then
            ' TIFF variant of the same sequence; the numbered BMP is deleted only after ConvertBMP
            ' reports success.
            Try
                Do
                    Try
                        DCM.DCMsaveToFile = SavePicture & counter & ".BMP"
                        Exit Do
                    Catch ex As Exception
                        If Not System.IO.File.Exists(SavePicture & counter & ".BMP") Then Throw
                        counter = counter + 1
                    End Try
                Loop

                If ConvertBMP(SavePicture & counter & ".BMP", System.Drawing.Imaging.ImageFormat.Tiff) = True Then
                    Do
                        Try
                            System.IO.File.Delete(SavePicture & counter & ".BMP")
                            Exit Do
                        Catch ex As Exception
                            Exit Do
                        End Try
                    Loop
                End If
                If System.IO.File.Exists(SavePicture & counter & ".BMP") Then
                    Me.Text = Me.Text & "" & counter
                End If
            Catch ex As Exception
                Dim box1 As TextBox = frmerror.err
                box1.Text = box1.Text & ex.Message
                frmerror.ShowDialog()
                Me.Close()
            End Try
            ' Because counter only grows, names skipped by the loop are not reused on later
            ' clicks.
            counter = counter + 1
            DCM.DCMslice += 1
        ElseIf ComboBox1.Text = "" Then
            ' EMF variant of the same sequence; the source is still written with the .BMP suffix
            ' before conversion.
            Try
                Do
                    Try
                        DCM.DCMsaveToFile = SavePicture & counter & ".BMP"
                        Exit Do
                    Catch ex As Exception
                        If Not System.IO.File.Exists(SavePicture & counter & ".BMP") Then Throw
                        counter = counter + 1
                    End Try
                Loop

                If ConvertBMP(SavePicture & counter & ".BMP", System.Drawing.Imaging.ImageFormat.Emf) = True Then
                    Do
                        Try
                            System.IO.File.Delete(SavePicture & counter & ".BMP")
                            Exit Do
                        Catch ex As Exception
                            Exit Do
                        End Try
                    Loop
                End If
                If System.IO.File.Exists(SavePicture & counter & ".BMP") Then
                    Me.Text = Me.Text & "" & counter
                End If
            Catch ex As Exception
                Dim box1 As TextBox = frmerror.err
                box1.Text = box1.Text & ex.Message
                frmerror.ShowDialog()
                Me.Close()
            End Try
            counter = counter + 1
            DCM.DCMslice += 1
        ElseIf ComboBox1.Text = "" Then
            ' WMF variant, the last branch. If no branch's test holds, the handler ends without
            ' saving or changing counter.
            Try
                Do
                    Try
                        DCM.DCMsaveToFile = SavePicture & counter & ".BMP"
                        Exit Do
                    Catch ex As Exception
                        If Not System.IO.File.Exists(SavePicture & counter & ".BMP") Then Throw
                        counter = counter + 1
                    End Try
                Loop

                If ConvertBMP(SavePicture & counter & ".BMP", System.Drawing.Imaging.ImageFormat.Wmf) = True Then
                    Do
                        Try
                            System.IO.File.Delete(SavePicture & counter & ".BMP")
                            Exit Do
                        Catch ex As Exception
                            Exit Do
                        End Try
                    Loop
                End If
                If System.IO.File.Exists(SavePicture & counter & ".BMP") Then
                    Me.Text = Me.Text & "" & counter
                End If
            Catch ex As Exception
                Dim box1 As TextBox = frmerror.err
                box1.Text = box1.Text & ex.Message
                frmerror.ShowDialog()
                Me.Close()
            End Try
            ' As in every numbered branch, this runs after the error path too, so the next click
            ' gets a fresh number and slice.
            counter = counter + 1
            DCM.DCMslice += 1
        End If
    End Sub
End Class
