' A Windows Forms window that works with a shared DCM object while the user chooses a source file
' and an output name. On load it sets DCM display options, then builds a digits-only status string
' for Label16 from slice, window and date values. The same string is rebuilt in BrowseImage after
' a file is chosen and DCMfilename is set. CheckInputs runs on edits to the source, output and
' format fields, refreshing the result preview and enabling the all-slices option only for
' multi-slice images.
Imports GalbeLia.Globals

Partial Public Class Converter
    Inherits System.Windows.Forms.Form

    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ComboBox3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label

    ''' <summary>
    ''' These two are filled once in Converter_Load from the slice count and the output name text,
    ''' and no method shown here reads them again.
    ''' </summary>
    Dim intSliceNum As Integer
    Dim strImagePath As String
    Dim OFD As OpenFileDialog

    ''' <summary>
    ''' Rebuilt from scratch at the start of each pass in Converter_Load and BrowseImage, so text
    ''' from an earlier pass is never kept.
    ''' </summary>
    Dim strHU_WL As String


    Private Sub Converter_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        lblResult.Text = ""
        strImagePath = txtOutputName.Text
        intSliceNum = DCM.DCMimageSlices
        DCM.DCMtoolbar = False
        DCM.DCMtool = 4
        DCM.DCMbestFitZoom = True

        ' DCMtool was set to 4 just above, so only the first branch runs, and every branch clears
        ' ComboBox3 in the same way.
        If DCM.DCMtool = 4 Then
            ComboBox3.Text = ""
        End If

        If DCM.DCMtool = 3 Then
            ComboBox3.Text = ""
        End If

        If DCM.DCMtool = 1 Then
            ComboBox3.Text = ""
        End If

        If DCM.DCMtool = 2 Then
            ComboBox3.Text = ""
        End If

        If DCM.DCMtool = 5 Then
            ComboBox3.Text = ""
        End If

        Try
            ' Values are joined with no separator, so slice 3 of 10 gives "310", and a width of
            ' 400 with a center of 40 then appends "40040".
            strHU_WL = CType(DCM.DCMslice, String) + "" + CType(DCM.DCMimageSlices, String)

            strHU_WL = strHU_WL + "" + CType(DCM.DCMwinWidth, String) + "" + CType(DCM.DCMwinCenter, String)

            Dim blnHeader As Boolean = True
            ' blnHeader is never used afterward; the property is read only for its effect.
            blnHeader = DCM.DCMcopyHeader2Clipboard

            ' Now is formatted to text and parsed back, so CurrentDate changes only when that text
            ' parses as a date.
            If IsDate(Now.ToString()) Then
                CurrentDate = CDate(Now.ToString())
            End If

            DisplayDate = CurrentDate

            ' Day, month and year are appended without padding, so day 5 of month 3 adds "53"
            ' ahead of the year digits.
            strHU_WL = strHU_WL & ("" & Microsoft.VisualBasic.DateAndTime.Day(DisplayDate))
            strHU_WL = strHU_WL & ("" & Month(DisplayDate))
            strHU_WL = strHU_WL & ("" & Year(DisplayDate))

            Label16.Text = strHU_WL

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Both branches of each test pass the same text, so whatever the input, any earlier error
    ''' shown on that control is replaced.
    ''' </summary>
    Private Sub CheckInputs(ByVal sender As Object, ByVal e As EventArgs) Handles txtSourceFile.TextChanged, txtOutputName.TextChanged, ComboBox1.TextChanged

        If txtSourceFile.Text = "" Then
            ErrorProvider1.SetError(txtSourceFile, "")
        Else
            ErrorProvider1.SetError(txtSourceFile, "")
        End If

        If txtOutputName.Text = "" Then
            ErrorProvider1.SetError(txtOutputName, "")
        Else
            ErrorProvider1.SetError(txtOutputName, "")
        End If

        If ComboBox1.Text = "" Then
            ErrorProvider1.SetError(ComboBox1, "")
        Else
            ErrorProvider1.SetError(ComboBox1, "")
        End If

        Try
            DCM.DCMoverlayOn = False
            lblResult.Text = txtOutputName.Text + "" + ComboBox1.Text
        Catch ex As Exception

        End Try

        ' An image with zero or one slice keeps the all-slices option disabled.
        If DCM.DCMimageSlices > 1 Then
            chkAllSlices.Enabled = True
        Else
            chkAllSlices.Enabled = False
        End If

    End Sub


    Private Sub BrowseImage(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowseImage.Click

        Try
            ' Cancelling changes nothing, and any exception is swallowed, so a failure leaves
            ' Label16 showing its previous text.
            If OFD.ShowDialog() = DialogResult.OK Then

                txtSourceFile.Text = OFD.FileName
                DCM.DCMfilename = OFD.FileName
                ' Assigning a TrackBar value outside its Minimum to Maximum range throws, which
                ' skips the label rebuild below.
                ZoomTrackBar.Value = DCM.DCMzoomPct

                strHU_WL = CType(DCM.DCMslice, String) + "" + CType(DCM.DCMimageSlices, String)

                strHU_WL = strHU_WL + "" + CType(DCM.DCMwinWidth, String) + "" + CType(DCM.DCMwinCenter, String)

                Dim blnHeader As Boolean = True
                blnHeader = DCM.DCMcopyHeader2Clipboard

                If IsDate(Now.ToString()) Then
                    CurrentDate = CDate(Now.ToString())
                End If

                DisplayDate = CurrentDate

                strHU_WL = strHU_WL & ("" & Microsoft.VisualBasic.DateAndTime.Day(DisplayDate))
                strHU_WL = strHU_WL & ("" & Month(DisplayDate))
                strHU_WL = strHU_WL & ("" & Year(DisplayDate))

                Label16.Text = strHU_WL

            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
