' Converts a bitmap file to another image format, saving the result beside the source, and makes
' the convert-all button follow its checkbox when the browse button is clicked.
Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class Converter
    Inherits System.Windows.Forms.Form

    Private Sub btnBMPBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBMPBrowse.Click
        Try
            ' The convert-all button is enabled exactly when its checkbox is checked; any error
            ' here is ignored.
            If Not chkConvertBMPAll.Checked Then
                btnConvertBMPAll.Enabled = False
            Else
                btnConvertBMPAll.Enabled = True
            End If


        Catch ex As Exception

        End Try

    End Sub

    Public Function ConvertBMP(ByVal BMPFullPath As String, ByVal imgFormat As ImageFormat) As Boolean
        Try
            Dim ImgBmp As New System.Drawing.Bitmap(BMPFullPath)
            ' Disposing the bitmap after saving frees its hold on the source file.
            Using ImgBmp
                Dim strFileName As String

                strFileName = Path.GetDirectoryName(BMPFullPath)
                strFileName = strFileName & Path.DirectorySeparatorChar & Path.GetFileNameWithoutExtension(BMPFullPath)
                ' The format name is appended with no separator, so "C:\img\a.bmp" with
                ' ImageFormat.Png becomes "C:\img\aPng".
                strFileName = strFileName & "" & imgFormat.ToString()
                ImgBmp.Save(strFileName, imgFormat)
            End Using

            Return True
        Catch ex As Exception
            ' A failure to load or save returns False instead of raising.
            Return False
        End Try
    End Function

End Class
