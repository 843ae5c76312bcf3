Imports System
Imports eZDICOMLib
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.XtraEditors
Imports GalbeLia.My.Resources

Partial Public Class frmDicom

    ''' <summary>
    ''' Shows the image at CurrentImageIndex and fills the patient and study fields from that
    ''' image's header.
    ''' </summary>
    Private Sub RefreshHeaderInfo(sender As System.Object, e As System.EventArgs)
        Try
            ' The file name is set first, so the zoom and colour settings below apply to the image
            ' at CurrentImageIndex.
            AxeZDICOM1().DCMfilename = ImageIndx(CurrentImageIndex).ToString
            AxeZDICOM1().DCMbestFitZoom = True
            ' The zoom editor shows the percentage the control reports once best fit is on.
            beiZoom.EditValue = AxeZDICOM1().DCMzoomPct
            AxeZDICOM1().DCMcolorScheme = modGlobals.ColorScheme

            Dim copied As Boolean = True
            copied = AxeZDICOM1().DCMcopyHeader2Clipboard
            ' The clipboard text is copied only when the clipboard holds text. Otherwise
            ' ClipboardText keeps its earlier value, so the fields below are filled from the last
            ' header that was read.
            If My.Computer.Clipboard.ContainsText() Then
                modGlobals.ClipboardText = My.Computer.Clipboard.GetText()
            End If
            modGlobals.HeaderText = modGlobals.ClipboardText

            ' Every field is blanked before any parsing starts. If a getter throws, the catch
            ' below ends the method, and the remaining fields stay empty instead of showing the
            ' previous image's values.
            txtPatientID.Text = ""
            txtSex.Text = ""
            txtBirthDate.Text = ""
            txtAge.Text = ""
            txtStudyDate.Text = ""
            txtModality.Text = ""
            txtBodyPart.Text = ""
            txtInstitution.Text = ""
            txtPhysician.Text = ""
            txtStudyDescription.Text = ""
            txtSeries.Text = ""
            txtAccession.Text = ""
            txtImageSize.Text = ""
            txtPatientName.Text = ""

            ' Each getter gets the same HeaderText snapshot, so all fields come from one clipboard
            ' read.
            txtPatientName.Text = GetPatientName(modGlobals.HeaderText)
            If txtPatientName.Text = "" Then
                txtPatientName.Text = ""
            ElseIf txtPatientName.Text = "" Then
                txtPatientName.Text = ""
            End If

            txtPatientID.Text = GetPatientID(modGlobals.HeaderText)
            If txtPatientID.Text = "" Then
                txtPatientID.Text = ""
            ElseIf txtPatientID.Text = "" Then
                txtPatientID.Text = ""
            End If

            txtSex.Text = GetSex(modGlobals.HeaderText)
            If txtSex.Text = "" Then
                txtSex.Text = ""
            ElseIf txtSex.Text = "" Then
                txtSex.Text = ""
            End If

            txtBirthDate.Text = GetBirthDate(modGlobals.HeaderText)
            If txtBirthDate.Text = "" Then
                txtBirthDate.Text = ""
            ElseIf txtBirthDate.Text = "" Then
                txtBirthDate.Text = ""
            End If

            txtAge.Text = GetAge(modGlobals.HeaderText)
            If txtAge.Text = "" Then
                txtAge.Text = ""
            ElseIf txtAge.Text = "" Then
                txtAge.Text = ""
            End If

            txtStudyDate.Text = "" & GetStudyDate(modGlobals.HeaderText).ToString()
            If txtStudyDate.Text = "" Then
                txtStudyDate.Text = ""
            ElseIf txtStudyDate.Text = "" Then
                txtStudyDate.Text = ""
            End If

            txtModality.Text = ""
            If txtModality.Text = "" Then
                txtModality.Text = ""
            ElseIf txtModality.Text = "" Then
                txtModality.Text = ""
            End If

            txtModality.Text = GetModality(modGlobals.HeaderText)
            If txtModality.Text = "" Then
                txtModality.Text = ""
            ElseIf txtModality.Text = "" Then
                txtModality.Text = ""
            End If

            ' In Visual Basic, & treats Nothing as an empty string, so the text box gets "" when
            ' the getter returns Nothing.
            txtBodyPart.Text = "" & GetBodyPart(modGlobals.HeaderText)
            If txtBodyPart.Text = "" Then
                txtBodyPart.Text = ""
            ElseIf txtBodyPart.Text = "" Then
                txtBodyPart.Text = ""
            End If

            txtInstitution.Text = "" & GetInstitution(modGlobals.HeaderText)
            If txtInstitution.Text = "" Then
                txtInstitution.Text = ""
            ElseIf txtInstitution.Text = "" Then
                txtInstitution.Text = ""
            End If

            txtPhysician.Text = "" & GetPhysician(modGlobals.HeaderText)
            If txtPhysician.Text = "" Then
                txtPhysician.Text = ""
            ElseIf txtPhysician.Text = "" Then
                txtPhysician.Text = ""
            End If

            txtStudyDescription.Text = GetStudyDescription(modGlobals.HeaderText)
            If txtStudyDescription.Text = "" Then
                txtStudyDescription.Text = ""
            ElseIf txtStudyDescription.Text = "" Then
                txtStudyDescription.Text = ""
            End If

            txtSeries.Text = "" & GetSeriesDescription(modGlobals.HeaderText)
            If txtSeries.Text = "" Then
                txtSeries.Text = ""
            ElseIf txtSeries.Text = "" Then
                txtSeries.Text = ""
            End If

            txtAccession.Text = GetAccessionNumber(modGlobals.HeaderText)
            If txtAccession.Text = "" Then
                txtAccession.Text = ""
            ElseIf txtAccession.Text = "" Then
                txtAccession.Text = ""
            End If

            txtImageSize.Text = "" & GetImageSize(modGlobals.HeaderText)
            If txtImageSize.Text = "" Then
                txtImageSize.Text = ""
                Return
            ElseIf txtImageSize.Text = "" Then
                txtImageSize.Text = ""
            End If
        Catch ex As System.Exception
        End Try
    End Sub

End Class
