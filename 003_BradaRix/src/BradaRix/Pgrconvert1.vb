' When loaded, the form repaints, resets the converter's slice counter to zero, and shows 1 in
' pgb.
Namespace BradaRix
Public Class Pgrconvert1


    Private Sub Pgrconvert1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Refresh()
        My.Forms.Converter.DalmerixDicomConversion.DCMslice = 0
        Me.pgb.Text = 1


    End Sub


End Class
End Namespace
