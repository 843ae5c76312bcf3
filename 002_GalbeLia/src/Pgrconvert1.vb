' On load, the form repaints, sets DCMslice on the Converter form's DCM to zero, and shows "1" in
' pgb.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Public Class Pgrconvert1

    Private Sub Pgrconvert1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Refresh()
        ' My.Forms.Converter creates the default Converter instance if none exists yet.
        My.Forms.Converter.DCM.DCMslice = 0
        pgb.Text = CStr(1)
    End Sub
End Class
