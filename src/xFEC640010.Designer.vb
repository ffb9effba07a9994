Imports LORVAVEX.MINETRA.CoreFoundation.eBook.EntityObjects.InternalBooks
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xFEC640010
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraForm reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private ic_FMX As DevExpress.Utils.ImageCollection
    Private ic_PQE As DevExpress.Utils.ImageCollection
    Private BM_BarManagerFiscal As DevExpress.XtraBars.BarManager
    Private BAR_FilePrintPreview As DevExpress.XtraBars.Bar
    Private BSI_DatabaseRegionDisplayItem As DevExpress.XtraBars.BarStaticItem
    Private BAR_SaveReCalculateGeneratePrint As DevExpress.XtraBars.Bar
    Private BBI_RecalculateIvaIeps As DevExpress.XtraBars.BarLargeButtonItem
    Private BEI_RecalculateLast30DaysValue As DevExpress.XtraBars.BarEditItem
    Private RSE_RecalculateLast30DaysExpire As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private BEI_ReportFilterConditionFec640010 As DevExpress.XtraBars.BarEditItem
    Private RICB_ReportFilterConditionFec640010 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private BBI_AceptarParametros As DevExpress.XtraBars.BarButtonItem
    Private BSI_ProductNameItem As DevExpress.XtraBars.BarStaticItem
    Private BBI_SaveConfiguration As DevExpress.XtraBars.BarLargeButtonItem
    Private RTE_CFDSID As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private XTC_FEC640010Configuracion As DevExpress.XtraTab.XtraTabControl
    Private XTP_Configuracion As DevExpress.XtraTab.XtraTabPage
    Private LCTRL_ConfiguracionElectronicaZ As DevExpress.XtraLayout.LayoutControl
    Private TE_CFDPlaceIssue As DevExpress.XtraEditors.TextEdit
    Private LGC_ConfiguracionElectronicaZ As DevExpress.XtraLayout.LayoutControlGroup
    Private LCI_CFDPlaceIssue As DevExpress.XtraLayout.LayoutControlItem
    Private CB_ConfigurationOption As DevExpress.XtraEditors.ComboBoxEdit
    Private LCI_ConfigurationOption As DevExpress.XtraLayout.LayoutControlItem
    Private TE_SearchSupplierText As DevExpress.XtraEditors.TextEdit
    Private LCI_SearchSupplierText As DevExpress.XtraLayout.LayoutControlItem
    Private TE_ConfigurationText As DevExpress.XtraEditors.TextEdit
    Private LCI_ConfigurationText As DevExpress.XtraLayout.LayoutControlItem
    Private SE_ColumnWidth As DevExpress.XtraEditors.SpinEdit
    Private LCI_ColumnWidth As DevExpress.XtraLayout.LayoutControlItem
    Private TE_NumberOfRows As DevExpress.XtraEditors.TextEdit
    Private LCI_NumberOfRows As DevExpress.XtraLayout.LayoutControlItem
    Private SE_ExportNumberOfRecords As DevExpress.XtraEditors.SpinEdit
    Private LCI_ExportNumberOfRecords As DevExpress.XtraLayout.LayoutControlItem
    Private BBI_Set_ConnectionString As DevExpress.XtraBars.BarLargeButtonItem
    Private CE_ShowTaxPerInvoice As DevExpress.XtraEditors.CheckEdit
    Private LCI_ShowTaxPerInvoice As DevExpress.XtraLayout.LayoutControlItem
    Private CE_ShowAmount As DevExpress.XtraEditors.CheckEdit
    Private LCI_ShowAmount As DevExpress.XtraLayout.LayoutControlItem
    Private CE_IsDistinctOperationCode As DevExpress.XtraEditors.CheckEdit
    Private LCI_IsDistinctOperationCode As DevExpress.XtraLayout.LayoutControlItem
    Private CE_CFDSDetail As DevExpress.XtraEditors.CheckEdit
    Private LCI_CFDSDetail As DevExpress.XtraLayout.LayoutControlItem
    Private XTP_ConstanciaDeSueldos As DevExpress.XtraTab.XtraTabPage
    Private LCTRL_ConstanciaDeSueldos As DevExpress.XtraLayout.LayoutControl
    Private CB_ConstanciaSueldosElement As DevExpress.XtraEditors.ComboBoxEdit
    Private LGC_ConstanciaDeSueldos As DevExpress.XtraLayout.LayoutControlGroup
    Private LCI_ConstanciaSueldosElement As DevExpress.XtraLayout.LayoutControlItem
    Private PC_ElectronicaZ As DevExpress.XtraEditors.PanelControl
    Private CTRL_FEC640010ConnectionXtraUserControl As LORVAVEX.MINETRA.WinForms.CTRL_SQLDatabaseConnectionXtraUserControl
    Private SBTN_Connect As DevExpress.XtraEditors.SimpleButton
    Private LBL_ConnectStatus As DevExpress.XtraEditors.LabelControl
    Private SBTN_Disconnect As DevExpress.XtraEditors.SimpleButton
    Private SBTN_ConnectionSave As DevExpress.XtraEditors.SimpleButton
    Private LCI_DatabaseConnection As DevExpress.XtraLayout.LayoutControlItem
    Private LGC_IvaIepsPorcentaje As DevExpress.XtraLayout.LayoutControlGroup
    Private BUTTONEDIT3 As DevExpress.XtraEditors.ButtonEdit
    Private LCI_ReportConfigurationFolder As DevExpress.XtraLayout.LayoutControlItem
    Private CB_ProductMode As DevExpress.XtraEditors.ComboBoxEdit
    Private LCI_ProductMode As DevExpress.XtraLayout.LayoutControlItem
    Private BUTTONEDIT1 As DevExpress.XtraEditors.ButtonEdit
    Private LCI_CFDXSourcePath As DevExpress.XtraLayout.LayoutControlItem
    Private BUTTONEDIT2 As DevExpress.XtraEditors.ButtonEdit
    Private LCI_CFDXTargetPath As DevExpress.XtraLayout.LayoutControlItem
    Private SBTN_SaveFolioInicial As DevExpress.XtraEditors.SimpleButton
    Private LCI_SaveFoliosInicialCfdS As DevExpress.XtraLayout.LayoutControlItem
    Private CHK_ComprobanteInmediatoUpdateFolio As DevExpress.XtraEditors.CheckEdit
    Private LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Private EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Private REPOSITORYITEMCOMBOBOX5 As DevExpress.XtraEditors.ComboBoxEdit

#Region "Campos y Propiedades Estructura"
    Private xFEC640010Config As CLS_ConfiguracionInfo
#End Region

#Region "Campos y Propiedades Negocio"
    Private SKOSSAFeatureConnection As CLS_DatabaseConnectionInfo
    Private ltkSKOSSAFeatureServers As CLS_DatabaseConnectionInfo
#End Region

End Class
