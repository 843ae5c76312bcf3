Partial Class FrmLocalDataBase
    Inherits System.Windows.Forms.Form

    Friend WithEvents bDeletePatient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gVerifyData As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bVerifyData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bVerifyRefData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gFixData As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bDeletePatients As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnlCriteria As System.Windows.Forms.Panel
    Friend WithEvents txtPName As System.Windows.Forms.TextBox
    Friend WithEvents txtPID As System.Windows.Forms.TextBox
    Friend WithEvents txtStudyID As System.Windows.Forms.TextBox
    Friend WithEvents SearchBtn As System.Windows.Forms.Button
    Friend WithEvents NoFilterBtn As System.Windows.Forms.Button
    Friend WithEvents AllPatientsBtn As System.Windows.Forms.Button
    Friend WithEvents txtAccessionNo As System.Windows.Forms.TextBox
    Friend WithEvents bSearchDateDropdown As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents bMergePatients As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bDelOldPatients As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bReplicatePatientsHosp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bUnlockPatient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeletePatients As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bSearchText As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
