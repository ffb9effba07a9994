Imports LORVAVEX.PROCNASA.Classes
Imports LORVAVEX.MINETRA.Satelites.Facturak.BusinessLayer
Imports LORVAVEX.MINETRA.Satelites.Facturak.EntityObjects.Interfaces

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFEC500210
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private PanelControl2 As DevExpress.XtraEditors.PanelControl
    Private pnlFiltros As DevExpress.XtraEditors.PanelControl
    Private _HIcons As DevExpress.Utils.ImageCollection
    Private itmDetalle As DevExpress.XtraBars.BarLargeButtonItem
    Private gcFacturaOnline As DevExpress.XtraGrid.GridControl
    Private GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Private navbrFiltros As DevExpress.XtraNavBar.NavBarControl
    Private itmReport4 As DevExpress.XtraBars.BarLargeButtonItem
    Private itmDSRVCF As DevExpress.XtraBars.BarLargeButtonItem
    Private itmReport3 As DevExpress.XtraBars.BarLargeButtonItem
    Private GroupBy As DevExpress.XtraNavBar.NavBarItem
    Private ctrGroupBy As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Private cmbGroup As DevExpress.XtraEditors.ComboBoxEdit
    Private chkcmbStatus As DevExpress.XtraEditors.CheckedComboBoxEdit
    Private LabelControl2 As DevExpress.XtraEditors.LabelControl
    Private btnTasksAplyFilter As DevExpress.XtraEditors.SimpleButton
    Private ctrBuscar As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Private TextEdit1 As DevExpress.XtraEditors.LabelControl
    Private TextEdit2 As DevExpress.XtraEditors.LabelControl
    Private Column2 As DevExpress.XtraGrid.Columns.GridColumn
    Private Column3 As DevExpress.XtraGrid.Columns.GridColumn
    Private Column7 As DevExpress.XtraGrid.Columns.GridColumn
    Private Column8 As DevExpress.XtraGrid.Columns.GridColumn
    Private Column9 As DevExpress.XtraGrid.Columns.GridColumn
    Private Column10 As DevExpress.XtraGrid.Columns.GridColumn
    Private Column11 As DevExpress.XtraGrid.Columns.GridColumn
    Private Column12 As DevExpress.XtraGrid.Columns.GridColumn
    Private chkRepo As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private Column4 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarCentralStatus As DevExpress.XtraBars.BarStaticItem
    Private XtraProgressControl As LORVAVEX.MINETRA.WinForms.XtraProgressControl
    Private PercentComplete As DevExpress.XtraBars.BarStaticItem
    Private SecondsElapsed As DevExpress.XtraBars.BarStaticItem
    Private CFDsRepoListado As DevExpress.XtraGrid.Columns.GridColumn
    Private itmPrint As DevExpress.XtraBars.BarLargeButtonItem
    Private itmCloseDocumentX As DevExpress.XtraBars.BarLargeButtonItem
    Private cobFindBy As DevExpress.XtraBars.BarButtonItem
    Private CFDSatusDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Private itmSaveAs As DevExpress.XtraBars.BarLargeButtonItem
    Private itmCancelCFD As DevExpress.XtraBars.BarLargeButtonItem
    Private itmRefreshLstCFD As DevExpress.XtraBars.BarLargeButtonItem
    Private itmRecoveryDefault As DevExpress.XtraBars.BarLargeButtonItem
    Private itmPrintCancel As DevExpress.XtraBars.BarLargeButtonItem
    Private rptPrintCancel As CachedRpt_Fctrk_CFDsListado
    Private rptPrintSAT As CachedRpt_Fctrk_CFDsListado
    Private itmPrintPDF As CachedRpt_Fctrk_CFDsListado
    Private itmRevision As DevExpress.XtraBars.BarLargeButtonItem
    Private itmSendMail As DevExpress.XtraBars.BarLargeButtonItem
    Private itmCancelCFD2 As DevExpress.XtraBars.BarLargeButtonItem
    Private rptCFDsListado As CachedRpt_Fctrk_CFDsListado
    Private rptCFDsListadoExcel As CachedRpt_Fctrk_CFDsListado
    Private CFDsPeriodoFiscal As DevExpress.XtraGrid.Columns.GridColumn
    Private CFDSatusCode As DevExpress.XtraGrid.Columns.GridColumn
    Private itmStackEvents As DevExpress.XtraBars.BarLargeButtonItem
    Private rptPrintPreview As CachedRpt_Fctrk_CFDsListado
    Private itmShowAllDocuments As DevExpress.XtraBars.BarButtonItem
    Private itmAudit As DevExpress.XtraBars.BarLargeButtonItem
    Private itmPrintQ As DevExpress.XtraBars.BarLargeButtonItem
    Private itmReportOwn As DevExpress.XtraBars.BarLargeButtonItem
    Private itmReportOther As DevExpress.XtraBars.BarLargeButtonItem
    Private itmFilterCFDAsigned As DevExpress.XtraBars.BarButtonItem

#Region "Attributes"
    ''' <summary>
    ''' Starts True, unlike the other Boolean flags here, which start False.
    ''' </summary>
    Private mvFacturasOnlineOWN As Boolean = True
    Private selection As LORVAVEX.MINETRA.WinForms.Common.GridCheckMarksSelection
    ''' <summary>
    ''' Both tables stay Nothing until code assigns them, so any read before loading must test for
    ''' Nothing.
    ''' </summary>
    Private dtDocumentosEmitidos As DataTable
    Private oPermisos As CLS_PERMISOS
    Private dtRevsDocumentos As DataTable
    ''' <summary>
    ''' Starts False by default and is never set in this constructor.
    ''' </summary>
    Private InitListo As Boolean
    ''' <summary>
    ''' Field initializers run right after MyBase.New and before InitializeComponent, so this object
    ''' already exists when the designer code runs.
    ''' </summary>
    Private oGeneralConfig As CLS_GeneralConfigBAL = New CLS_GeneralConfigBAL()
    Private oInfo As LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.Facturak.CLS_GeneralConfigInfo
    Private oGalbedexOnQInfo As CLS_HamptonOnQInfo
    Private HelpCom As Boolean = True
#End Region

    ''' <summary>
    ''' These public fields have no default and stay Nothing until a caller assigns them.
    ''' </summary>
    Public ViewOperation As String
    Public ViewSeries As String

    ''' <summary>
    ''' Unlike mvOrderBy, this starts as Nothing rather than an empty string, so a check written for
    ''' one does not cover the other.
    ''' </summary>
    Private mvWhere As String
    Private mvOrderBy As String = String.Empty

    'Requerido por el Diseñador de Windows Forms
    Public Sub New()
        ' Field initializers such as oGeneralConfig run at this point, before the rest of the
        ' constructor.
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        fqs = oGeneralConfig
    End Sub

    'Descartar invalidaciones de formulario para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer added nothing that needs it, hence the guard.
        ' Managed parts are released only when disposing is True, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This always runs, even when disposing is False, so the base form can still release its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
