Imports LORVAVEX.MINETRA.WinForms
Imports DevExpress.XtraReports.UI
Imports LORVAVEX.MINETRA.Logic
Imports DevExpress.XtraEditors.Repository

Partial Class xFEC910010
    Inherits eBookGeneralRibbonForm

    Friend WithEvents teValor1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teValor2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCampo1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teValor3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciCampo5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCampo10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents teValor4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents teValor5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents beClave1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave6 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave7 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave8 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave9 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave10 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave11 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave12 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave13 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave14 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave15 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave16 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave17 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave18 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave19 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave20 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents beClave21 As DevExpress.XtraEditors.ButtonEdit
End Class
