' Exports each slice of the loaded DICOM series as a numbered image file, in the format picked in
' the Converter form's combo box, while a progress window tracks the run. ExportSlices first
' reloads the base name and slice count from the Converter form. For each slice it then builds a
' path from the base name, a running counter and an extension, and assigns that path to the
' conversion object's DCMsaveToFile. The JPEG, JPG, PNG, TIF, WMF and empty choices also pass the
' path to ImageExportTools.ImageExporter.SaveImageCopy. The module counter and the conversion
' object's DCMslice are state shared across calls, and each iteration advances both; failures
' collect in the frmerror form's text.
Option Explicit On
Option Strict On
Option Compare Text
Imports System.IO
Imports System.Drawing.Imaging
Namespace DicomExport
Friend Module SliceExporter
    Dim sFormat As String = ""
    ''' <summary>
    ''' Module fields are set once, on first use of the module, so this total is the slice count at
    ''' that moment; ExportSlices reads it again at each call, so a newly loaded series counts.
    ''' </summary>
    Dim iTotalFileCount As Int32 = My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices
    ''' <summary>
    ''' fileCount is the number put into each file name. It lives in the module rather than in the
    ''' call, so it is never reset between exports: three slices exported as BMP end in 0, 1 and 2,
    ''' and the next export starts at 3.
    ''' </summary>
    Dim fileCount As Int32 = 0
    Dim iFileCount As Int32 = 0
    ''' <summary>
    ''' The base name is also read again at each call, so later edits to the folder box reach later
    ''' exports.
    ''' </summary>
    Dim sSaveFileName As String = My.Forms.Converter.TextBox2.Text
    Dim FName As String = My.Application.Info.DirectoryPath + "\"
    Dim sFilePath As String

    ''' <summary>
    ''' Makes one pass over every slice and returns Nothing on every path. Its only effects are the
    ''' files it names and the forms it updates.
    ''' </summary>
    Public Function ExportSlices() As Object
        Dim islCount As Int32
        iTotalFileCount = My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices
        sSaveFileName = My.Forms.Converter.TextBox2.Text

        ' The progress window is shown and kept on top before the loop starts, and the Refresh
        ' calls inside the loop repaint it between slices.
        My.Forms.Pgrconvert1.Show()
        My.Forms.Pgrconvert1.TopMost = True
        My.Forms.Pgrconvert1.Text = My.Forms.Converter.DalmerixDicomConversion.DCMslice & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)

        ' The bar runs from 1 to the slice count, the same range as islCount, which each branch
        ' writes into the bar's Text. The close check after the loop compares that text with this
        ' maximum.
        My.Forms.Pgrconvert1.pgb.Properties.Maximum = My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices
        My.Forms.Pgrconvert1.pgb.Properties.Minimum = 1
        Try

            ' Each pass handles one slice, and the combo box text picks the branch. Text that
            ' matches none of the listed formats skips the slice without moving fileCount or
            ' DCMslice.
            For islCount = 1 To iTotalFileCount


                My.Forms.Pgrconvert1.Refresh()
                ' BMP uses the combo text itself as the extension. With base name "C:\out\scan"
                ' and fileCount 0, the path is "C:\out\scan0.BMP", in whatever case the combo
                ' shows.
                If (My.Forms.Converter.comboBox1.Text = "BMP") Then
                    Try
                        My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + "." + My.Forms.Converter.comboBox1.Text

                    Catch ex As Exception
                        ' The message is appended to the error form's text, so messages from
                        ' earlier slices stay in the box. ShowDialog blocks until the user closes
                        ' the form, and then the loop moves on to the next slice.
                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message

                        My.Forms.frmerror.ShowDialog()

                    End Try

                    ' The counter advances whether or not the assignment succeeded, so a failed
                    ' slice leaves a gap in the numbering.
                    fileCount = fileCount + 1


                    ' The title is built before the increment below. For slice 4 of 10 it reads "4
                    ' of 10", and DCMslice then becomes 5.
                    My.Forms.Pgrconvert1.Text = CStr(My.Forms.Converter.DalmerixDicomConversion.DCMslice) & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)
                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.Refresh()

                ElseIf (My.Forms.Converter.comboBox1.Text = "GIF") Then
                    ' GIF follows the BMP steps exactly, with the combo text "GIF" as the
                    ' extension.
                    Try
                        My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + "." + My.Forms.Converter.comboBox1.Text

                    Catch ex As Exception
                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message

                        My.Forms.frmerror.ShowDialog()

                    End Try

                    fileCount = fileCount + 1


                    My.Forms.Pgrconvert1.Text = CStr(My.Forms.Converter.DalmerixDicomConversion.DCMslice) & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)
                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.Refresh()

                ElseIf (My.Forms.Converter.comboBox1.Text = "ICO") Then
                    Try
                        My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + "." + My.Forms.Converter.comboBox1.Text

                    Catch ex As Exception
                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message

                        My.Forms.frmerror.ShowDialog()

                    End Try
                    ' Here the bar text is written before the counter moves instead of after. The
                    ' order does not change the file names.
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)
                    fileCount = fileCount + 1


                    My.Forms.Pgrconvert1.Text = CStr(My.Forms.Converter.DalmerixDicomConversion.DCMslice) & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)

                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.Refresh()

                ElseIf (My.Forms.Converter.comboBox1.Text = "JPEG") Then
                    Try
' If setting DCMsaveToFile throws, fileCount is bumped and the assignment is tried again under the
' next number while a file of that name is in the way; any other failure is rethrown.
third1:                 Try

                            ' The path ends in a bare dot, for example "C:\out\scan2.". GoTo
                            ' fourth1 runs only when the setter returns normally, so the retry
                            ' loop stops on the first number the setter accepts.
                            My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + "." : GoTo fourth1

                        Catch e1 As Exception
                            ' If no file of that name exists, Throw passes the original exception
                            ' to this branch's outer Catch, which ends the save attempts for this
                            ' slice.
                            If Not File.Exists(sSaveFileName + CStr(fileCount) + ".") Then Throw
                            fileCount = fileCount + 1

                        End Try

                        ' This line is reached only from the Catch after fileCount was bumped. If
                        ' "scan2." exists and the setter throws, the next attempt is "scan3.".
                        GoTo third1
' Once the setter has succeeded, the same path goes to SaveImageCopy with ImageFormat.Emf. Only a
' True result leads to the Delete below.
fourth1:                If ((ImageExportTools.ImageExporter.SaveImageCopy((sSaveFileName + CStr(fileCount) + "."), ImageFormat.Emf)) = True) Then

thirdtry1:                  Try

                                ' File.Delete raises no error when the file is absent. Any
                                ' exception it does raise is rethrown to the outer Catch, which
                                ' reports it and closes the progress window.
                                File.Delete(sSaveFileName + CStr(fileCount) + "..jpeg")
                                GoTo fourttry1

                            Catch e1 As Exception
                                Throw

                            End Try

                            GoTo thirdtry1
fourttry1:
                        End If

                        ' This check runs after SaveImageCopy and the optional delete. If the
                        ' bare-dot path still exists, the note is appended to the window title,
                        ' which is overwritten with the slice count a few steps later.
                        If (File.Exists(sSaveFileName + CStr(fileCount) + ".")) Then
                            My.Forms.Pgrconvert1.Text = My.Forms.Pgrconvert1.Text & "Not able to Save the Image File format for the Image file " & CStr(fileCount)

                        End If

                    Catch ex As Exception
                        ' After reporting and closing the progress window, execution continues
                        ' past End Try, so this slice still advances the counter and DCMslice.
                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
                        My.Forms.frmerror.ShowDialog()
                        My.Forms.Pgrconvert1.Close()
                    End Try
                    ' This increment comes on top of any made during retries. A slice saved as
                    ' number 3 because number 2 was taken leaves fileCount at 4.
                    fileCount = fileCount + 1
                    My.Forms.Pgrconvert1.Text = My.Forms.Converter.DalmerixDicomConversion.DCMslice & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)

                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)
                    My.Forms.Pgrconvert1.Refresh()

                ElseIf (My.Forms.Converter.comboBox1.Text = "JPG") Then
                    Try
third2:                 Try

                            ' JPG uses the same retry loop with a ".jpg" path, such as
                            ' "C:\out\scan0.jpg".
                            My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + ".jpg" : GoTo fourth2

                        Catch e1 As Exception
                            If Not File.Exists(sSaveFileName + CStr(fileCount) + ".jpg") Then Throw
                            fileCount = fileCount + 1

                        End Try

                        GoTo third2
' For JPG the copy is requested with ImageFormat.Exif. On True, the Delete targets the ".jpeg"
' name under the same number, not the ".jpg" path.
fourth2:                If ((ImageExportTools.ImageExporter.SaveImageCopy((sSaveFileName + CStr(fileCount) + ".jpg"), ImageFormat.Exif)) = True) Then

thirdtry2:                  Try

                                File.Delete(sSaveFileName + CStr(fileCount) + ".jpeg")
                                GoTo fourttry2

                            Catch e1 As Exception
                                Throw

                            End Try

                            GoTo thirdtry2
fourttry2:
                        End If

                        If (File.Exists(sSaveFileName + CStr(fileCount) + ".jpg")) Then
                            My.Forms.Pgrconvert1.Text = My.Forms.Pgrconvert1.Text & "Not able to Save the Image File format for the Image file " & CStr(fileCount)

                        End If

                    Catch ex As Exception

                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
                        My.Forms.frmerror.ShowDialog()

                        My.Forms.Pgrconvert1.Close()

                    End Try

                    fileCount = fileCount + 1

                    My.Forms.Pgrconvert1.Text = My.Forms.Converter.DalmerixDicomConversion.DCMslice & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)

                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)
                    My.Forms.Pgrconvert1.Refresh()


                ElseIf (My.Forms.Converter.comboBox1.Text = "") Then
                    Try
third3:                 Try

                            ' An empty combo box selects this branch, and the path has no
                            ' extension, for example "C:\out\scan5". The retry loop works as in
                            ' the other branches.
                            My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + "" : GoTo fourth3

                        Catch e1 As Exception
                            If Not File.Exists(sSaveFileName + CStr(fileCount) + "") Then Throw
                            fileCount = fileCount + 1

                        End Try

                        GoTo third3
' The copy is requested with ImageFormat.Gif. On True, the Delete below targets the same
' extensionless path that was just handed to the setter.
fourth3:                If ((ImageExportTools.ImageExporter.SaveImageCopy((sSaveFileName + CStr(fileCount) + ""), ImageFormat.Gif)) = True) Then

thirdtry3:                  Try

                                File.Delete(sSaveFileName + CStr(fileCount) + "")
                                GoTo fourttry3

                            Catch e1 As Exception
                                Throw

                            End Try

                            GoTo thirdtry3
fourttry3:
                        End If

                        If (File.Exists(sSaveFileName + CStr(fileCount) + "")) Then
                            ' This branch appends only the counter number to the title, with no
                            ' message text.
                            My.Forms.Pgrconvert1.Text = My.Forms.Pgrconvert1.Text & "" & CStr(fileCount)

                        End If

                    Catch ex As Exception
                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
                        My.Forms.frmerror.ShowDialog()

                        My.Forms.Pgrconvert1.Close()
                    End Try
                    fileCount = fileCount + 1

                    My.Forms.Pgrconvert1.Text = My.Forms.Converter.DalmerixDicomConversion.DCMslice & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)

                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)
                    My.Forms.Pgrconvert1.Refresh()

                ElseIf (My.Forms.Converter.comboBox1.Text = "PNG") Then
                    Try
third4:                 Try

                            ' PNG builds its path from a dot and "png" joined separately, giving
                            ' "C:\out\scan0.png".
                            My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + "." + "png" : GoTo fourth4

                        Catch e1 As Exception
                            If Not File.Exists(sSaveFileName + CStr(fileCount) + "." + "png") Then Throw
                            fileCount = fileCount + 1

                        End Try

                        GoTo third4
' The copy is requested with ImageFormat.Png. On True, the Delete targets that same ".png" path.
fourth4:                If ((ImageExportTools.ImageExporter.SaveImageCopy((sSaveFileName + CStr(fileCount) + "." + "png"), ImageFormat.Png)) = True) Then

thirdtry4:                  Try

                                File.Delete(sSaveFileName + CStr(fileCount) + ".png")
                                GoTo fourttry4

                            Catch e1 As Exception
                                Throw

                            End Try

                            GoTo thirdtry4
fourttry4:
                        End If

                        If (File.Exists(sSaveFileName + CStr(fileCount) + ".png")) Then
                            My.Forms.Pgrconvert1.Text = My.Forms.Pgrconvert1.Text & "Not able to Save the Image File format for the Image file " & CStr(fileCount)

                        End If

                    Catch ex As Exception
                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
                        My.Forms.frmerror.ShowDialog()

                        My.Forms.Pgrconvert1.Close()
                    End Try
                    fileCount = fileCount + 1

                    My.Forms.Pgrconvert1.Text = My.Forms.Converter.DalmerixDicomConversion.DCMslice & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)

                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)
                    My.Forms.Pgrconvert1.Refresh()

                ElseIf (My.Forms.Converter.comboBox1.Text = "TIF") Then
                    Try
third5:                 Try

                            ' TIF paths end in ".tif", and the retry loop bumps fileCount while a
                            ' file of that name blocks the setter.
                            My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + ".tif" : GoTo fourth5

                        Catch e1 As Exception
                            If Not File.Exists(sSaveFileName + CStr(fileCount) + ".tif") Then Throw
                            fileCount = fileCount + 1

                        End Try
                        GoTo third5
' The copy is requested with ImageFormat.Tiff. On True, the Delete targets the ".tiff" name under
' the same number.
fourth5:                If ((ImageExportTools.ImageExporter.SaveImageCopy((sSaveFileName + CStr(fileCount) + ".tif"), ImageFormat.Tiff)) = True) Then

thirdtry5:                  Try

                                File.Delete(sSaveFileName + CStr(fileCount) + ".tiff")
                                GoTo fourttry5

                            Catch e1 As Exception
                                Throw

                            End Try

                            GoTo thirdtry5
fourttry5:
                        End If

                        If (File.Exists(sSaveFileName + CStr(fileCount) + ".tif")) Then
                            My.Forms.Pgrconvert1.Text = My.Forms.Pgrconvert1.Text & "Not able to Save the Image File format for the Image file " & CStr(fileCount)

                        End If

                    Catch ex As Exception

                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
                        My.Forms.frmerror.ShowDialog()

                        My.Forms.Pgrconvert1.Close()

                    End Try
                    fileCount = fileCount + 1
                    My.Forms.Pgrconvert1.Text = My.Forms.Converter.DalmerixDicomConversion.DCMslice & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)

                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)
                    My.Forms.Pgrconvert1.Refresh()
                ElseIf (My.Forms.Converter.comboBox1.Text = "WMF") Then
                    Try
third6:                 Try

                            ' WMF paths end in ".wmf", and the same retry rule applies.
                            My.Forms.Converter.DalmerixDicomConversion.DCMsaveToFile = sSaveFileName + CStr(fileCount) + ".wmf" : GoTo fourth6

                        Catch e1 As Exception
                            If Not File.Exists(sSaveFileName + CStr(fileCount) + ".wmf") Then Throw
                            fileCount = fileCount + 1

                        End Try

                        GoTo third6
' The copy is requested with ImageFormat.Wmf. On True, the Delete targets the same ".wmf" path.
fourth6:                If ((ImageExportTools.ImageExporter.SaveImageCopy((sSaveFileName + CStr(fileCount) + ".wmf"), ImageFormat.Wmf)) = True) Then

thirdtry6:                  Try

                                File.Delete(sSaveFileName + CStr(fileCount) + ".wmf")
                                GoTo fourttry6

                            Catch e1 As Exception
                                Throw

                            End Try

                            GoTo thirdtry6
fourttry6:
                        End If

                        If (File.Exists(sSaveFileName + CStr(fileCount) + ".wmf")) Then
                            My.Forms.Pgrconvert1.Text = My.Forms.Pgrconvert1.Text & "Not able to Save the Image File format for the Image file " & CStr(fileCount)

                        End If

                    Catch ex As Exception
                        My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
                        My.Forms.frmerror.ShowDialog()
                        My.Forms.Pgrconvert1.Close()
                    End Try
                    fileCount = fileCount + 1
                    My.Forms.Pgrconvert1.Text = My.Forms.Converter.DalmerixDicomConversion.DCMslice & " of " & (My.Forms.Converter.DalmerixDicomConversion.DCMimageSlices)

                    My.Forms.Converter.DalmerixDicomConversion.DCMslice += 1
                    My.Forms.Pgrconvert1.pgb.Text = CStr(islCount)

                    My.Forms.Pgrconvert1.Refresh()
                End If


            Next
        Catch ex As Exception
            ' Anything thrown outside a branch's own Try ends the whole loop at once, so no later
            ' slices are exported in this call. Its message is appended and shown like the others.
            My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
            My.Forms.frmerror.ShowDialog()
        End Try
        ' pgb.Text holds the last islCount a branch wrote. The window closes here only when that
        ' value equals the bar's maximum, meaning the final slice was reached. After an early exit
        ' it stays open.
        If (CDbl(My.Forms.Pgrconvert1.pgb.Text) = My.Forms.Pgrconvert1.pgb.Properties.Maximum) Then
            My.Forms.Pgrconvert1.Close()
        End If

        ' Always returns Nothing; callers learn the outcome only from the files and the error
        ' form.
        Return (Nothing)

    End Function

End Module
End Namespace
