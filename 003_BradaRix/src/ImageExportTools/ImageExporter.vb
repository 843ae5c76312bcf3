Imports System.Drawing.Imaging
Namespace ImageExportTools
Module ImageExporter
    Function SaveImageCopy(ByVal img As String, ByVal imgFormat As ImageFormat) As Boolean
        Try
            Dim myBitmap As New Bitmap(img)
            Dim MySaveFileName As String
            MySaveFileName = IO.Path.GetDirectoryName(img)
            MySaveFileName = MySaveFileName & IO.Path.DirectorySeparatorChar & IO.Path.GetFileNameWithoutExtension(img)
            ' The extension is the format name, so photo.jpg saved as Png becomes photo.Png beside
            ' it.
            MySaveFileName = MySaveFileName & "." & imgFormat.ToString
            Using myBitmap
                ' Where names ignore case, a name that differs only in case is the source itself: it is
                ' already in that format, so no copy is made (False) and the caller keeps it.
                If String.Compare(MySaveFileName, img, True) = 0 Then Return False
                myBitmap.Save(MySaveFileName, imgFormat)
            End Using
            Return True
        Catch ex As Exception
            ' Appends to any error text already shown.
            My.Forms.frmerror.err.Text = My.Forms.frmerror.err.Text & ex.Message
            My.Forms.frmerror.ShowDialog()
            Return False
        End Try
    End Function
End Module
End Namespace
