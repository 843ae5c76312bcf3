Partial Public Class frmDicom

    ' Nothing else starts or stops the cine timer.
    Private Sub CinemodeONorOff_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CinemodeONorOff.ItemClick
        cinemode.Enabled = Not cinemode.Enabled
    End Sub
End Class
