Partial Class FrmLocalDataBase

    ''' <summary>
    ''' Opens the same settings window as the DICOM settings button does.
    ''' </summary>
    Private Sub BtnSettings1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnSettings1.ItemClick
        frmsetings.Show()
    End Sub

    Private Sub BtnSettings2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnSettings2.ItemClick
        frmsettingsimport.Show()
    End Sub

    Private Sub BtnExport3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnExport3.ItemClick
        frmSettingsExport.Show()
    End Sub

    Private Sub BtnDsts_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnDsts.ItemClick
        FrmNetwork.Show()
    End Sub

    ''' <summary>
    ''' Unlike the other handlers here, this one opens no window of its own and only calls
    ''' ComprobarConexion.
    ''' </summary>
    Private Sub BtnServer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnServer.ItemClick
        ComprobarConexion()
    End Sub
End Class
