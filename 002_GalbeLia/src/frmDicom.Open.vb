Partial Public Class frmDicom

    Private Sub BarButtonItem58_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem58.ItemClick
        mosaicchild.Show()
    End Sub
End Class
