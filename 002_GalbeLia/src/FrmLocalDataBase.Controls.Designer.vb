Partial Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents bDeletePatient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gVerifyData As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bVerifyData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bVerifyRefData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gFixData As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bDeletePatients As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents BarEditItemHeader2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents bMergePatients As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bDelOldPatients As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bReplicatePatientsHosp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bUnlockPatient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeletePatients As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarEditItemHeader1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
