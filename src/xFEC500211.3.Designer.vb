Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Class xFEC500211
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    Friend WithEvents txtRfc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itemRfc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemClie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemNumDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlMaestros As System.Windows.Forms.Panel
    Friend WithEvents layoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtTelf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents layoutControlGroupGeneracion As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents itemTelf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemFax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNumCFD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itemNumCFD As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pnlDetalle As System.Windows.Forms.Panel
    Friend WithEvents txtInstruccion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblImporteTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnClienteNuevo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents itemNumInst As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtContrato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itemContrato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents qImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNumInst As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNuInst As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMetodoDePago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itemNuInst As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemGeneracion As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dtpRangoFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpRangoInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents itemRangoInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemRangoFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colImporte As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSearchDNT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMsgEstado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGeneraXML As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarLargeButtonItem13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtMoneda As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itemMoneda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colImporteG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents glueMoneda As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents rptSolicitudFacturaGrande1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptSolicitudFactura1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents rptNotaCredito1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptSolicitudNotaCreditoGrande1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptSolicitudNotaCargo1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents rptSolicitudNotaCredito1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents txtTipoDePago As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itemTipoPago As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents itemFolioInst As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rptSolicitudNotaCargoGrande1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents cltFacturasCapturadas As XtraImportCFDGrid
    Friend WithEvents itemTotalCapturadas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTotalCapturadas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itemMetodoPago As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rptCFDsRetencion1 As CachedRpt_Fctrk_Retencion

    Private _operationInfo As CLS_OperacionInfo
    Private _origen As String

    Public Property OperationInfo() As CLS_OperacionInfo
        Get
            Return _operationInfo
        End Get
        Set(ByVal value As CLS_OperacionInfo)
            _operationInfo = value
        End Set
    End Property

    Public Property Origen() As String
        Get
            Return _origen
        End Get
        Set(ByVal value As String)
            _origen = value
        End Set
    End Property
End Class
