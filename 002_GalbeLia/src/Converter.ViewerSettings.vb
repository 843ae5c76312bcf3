' Form handlers store viewer settings in shared fields on DCM, which this file only writes and
' reads and never renders from. The mosaic buttons pick a grid size, and the two combo boxes turn
' the chosen item's text into numeric tool and colour codes. The hot keys button builds a one-line
' status text in the ClipBoard field and shows it in DCMinfotext. The browse button runs the
' folder dialog first and only then reads its chosen path.
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data.OleDb
Imports IMAPI_CDBurner.CDBurner

Partial Public Class Converter
    Inherits System.Windows.Forms.Form

    Dim oBrowseFolder As System.Windows.Forms.FolderBrowserDialog
    ''' <summary>
    ''' A plain form-level string. Each hot keys click rebuilds it from scratch, and in this file it
    ''' is only shown in DCMinfotext.
    ''' </summary>
    Dim ClipBoard As String

#Region "Convert"

    Private Sub btnBrowseDirectory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseDirectory.Click
        BrowseFolderDialog(oBrowseFolder)
        ' SelectedPath is read after BrowseFolderDialog returns. It goes with "English.xml" to
        ' GetRegistry, and the result goes with LanguageDir to ChangeLanguage.
        ChangeLanguage(LanguageDir, GetRegistry(oBrowseFolder.SelectedPath, "English.xml"))
    End Sub

    ''' <summary>
    ''' Every preset writes the same first and last slice pair, 1 and 9999, so picking any layout
    ''' also resets an earlier slice range. A 3x3 preset therefore gives nine tiles over that range.
    ''' </summary>
    Private Sub Mosaic1x1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton9.Click
        DCM.DCMmosaicRows = 1
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 1
    End Sub

    ''' <summary>
    ''' Rows stay 1 while columns become 2. This is the only fixed preset with unequal sides.
    ''' </summary>
    Private Sub Mosaic1x2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton18.Click
        DCM.DCMmosaicRows = 1
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 2
    End Sub

    Private Sub Mosaic2x2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mosaic2x2.Click
        DCM.DCMmosaicRows = 2
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 2
    End Sub

    Private Sub Mosaic3x3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mosaic3x3.Click
        DCM.DCMmosaicRows = 3
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 3
    End Sub

    Private Sub Mosaic4x4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mosaic4x4.Click
        DCM.DCMmosaicRows = 4
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 4
    End Sub

    Private Sub Mosaic5x5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mosaic5x5.Click
        DCM.DCMmosaicRows = 5
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 5
    End Sub

    Private Sub Mosaic6x6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mosaic6x6.Click
        DCM.DCMmosaicRows = 6
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 6
    End Sub

    Private Sub Mosaic7x7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mosaic7x7.Click
        DCM.DCMmosaicRows = 7
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 7
    End Sub

    Private Sub Mosaic8x8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mosaic8x8.Click
        DCM.DCMmosaicRows = 8
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 8
    End Sub

    Private Sub Mosaic9x9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mosaic9x9.Click
        DCM.DCMmosaicRows = 9
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = 9
    End Sub

    Private Sub MosaicCustom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MosaicCustom.Click
        ' CInt throws on empty or non-numeric text; if only the columns box is bad, rows are
        ' already changed when it throws, so both boxes are checked first.
        If Not IsNumeric(MosaicRowsText.Text) Or Not IsNumeric(MosaicColsText.Text) Then Exit Sub
        ' IsNumeric also accepts decimals, and CInt rounds half to even. So "2.5" gives 2 rows and
        ' "3.5" gives 4.
        DCM.DCMmosaicRows = CInt(MosaicRowsText.Text)
        DCM.DCMmosaicFirstSlice = 1
        DCM.DCMmosaicLastSlice = 9999
        DCM.DCMmosaicCols = CInt(MosaicColsText.Text)
    End Sub

    ''' <summary>
    ''' The selected text must match one literal exactly. Any other text leaves DCMtool at its
    ''' earlier value, and the codes do not follow the list order (Auto is 1, None is 4).
    ''' </summary>
    Private Sub DCMtool_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.Text = "None" Then
            DCM.DCMtool = 4
        End If
        If ComboBox3.Text = "Differential Level Only" Then
            DCM.DCMtool = 3
        End If
        If ComboBox3.Text = "Auto" Then
            DCM.DCMtool = 1
        End If
        If ComboBox3.Text = "Window Level Only" Then
            DCM.DCMtool = 2
        End If
        If ComboBox3.Text = "Window Level Slice" Then
            DCM.DCMtool = 5
        End If
    End Sub

    ''' <summary>
    ''' Each monochrome choice stores the negated code of its non-monochrome partner (Invert 1 and
    ''' -1, No Invert 2 and -2) and sets the overlay to 1. Unmatched text changes neither field, and
    ''' the Try discards any exception thrown by the setters.
    ''' </summary>
    Private Sub DCMColors_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Try
            If ComboBox2.Text = "Invert" Then
                DCM.DCMcolorScheme = 1
                DCM.DCMoverlayColor = 0
            End If
            If ComboBox2.Text = "Invert Monochrome" Then
                DCM.DCMcolorScheme = -1
                DCM.DCMoverlayColor = 1
            End If
            If ComboBox2.Text = "No Invert" Then
                DCM.DCMcolorScheme = 2
                DCM.DCMoverlayColor = 0
            End If
            If ComboBox2.Text = "No Invert Monochrome" Then
                DCM.DCMcolorScheme = -2
                DCM.DCMoverlayColor = 1
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DCMhotKeys_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DCMhotKeys.Click
        ' The slice is reset before the text is built, so the text always starts with "1/". With
        ' 20 slices, width 400 and centre 40, it begins "1/20 W: 400 C: 40".
        DCM.DCMslice = 1
        ClipBoard = DCM.DCMslice & "/" & DCM.DCMimageSlices
        ClipBoard = ClipBoard & " W: " & DCM.DCMwinWidth & " C: " & DCM.DCMwinCenter
        ' CurrentDate takes Now only when its text parses back as a date; otherwise it keeps
        ' an earlier value, so X, Y and Z (day, month, year) may describe an earlier date.
        If IsDate(Now.ToString()) Then
            CurrentDate = CDate(Now.ToString())
        End If
        ' DisplayDate copies CurrentDate, so both hold the same date that the X, Y and Z parts
        ' read.
        DisplayDate = CurrentDate
        ClipBoard &= " X: " & Microsoft.VisualBasic.DateAndTime.Day(DisplayDate)
        ClipBoard &= " Y: " & Month(DisplayDate)
        ClipBoard &= " Z: " & Year(DisplayDate)
        ' The label shows exactly the ClipBoard string, replacing any earlier text.
        DCMinfotext.Text = ClipBoard
    End Sub

#End Region

End Class
