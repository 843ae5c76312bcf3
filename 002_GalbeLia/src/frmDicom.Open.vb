Partial Public Class frmDicom

    Private Sub BarButtonItem58_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem58.ItemClick
        mosaicchild.Show()
    End Sub

    ' Nothing else starts or stops the cine timer.
    Private Sub CinemodeONorOff_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CinemodeONorOff.ItemClick
        cinemode.Enabled = Not cinemode.Enabled
    End Sub
End Class
