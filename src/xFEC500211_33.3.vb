' Declares the editors, buttons, layout items, grid columns and cached report components of a form
' built on the MINETRA general XtraForm, plus two public properties that callers set. Every
' control field is declared WithEvents, so methods with Handles clauses on these fields get
' attached and detached whenever a field is assigned. Only txtFolio and txtTotal are created where
' they are declared. Every other field stays Nothing until something assigns it, so code that
' reads them must run after that assignment.
Imports LORVAVEX.MINETRA.Satelites.Facturak.eFacturasCore
Imports LORVAVEX.MINETRA.Core

Partial Public Class xFEC500211_33
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    ''' <summary>
    ''' Assigning a different TextEdit to a WithEvents field detaches the handlers from the old
    ''' instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents txtTasaCambio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTasaCambioRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem66 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A plain WinForms Panel, unlike the DevExpress editors around it, so it carries no DevExpress
    ''' look-and-feel settings of its own.
    ''' </summary>
    Friend WithEvents pnlDatosComplementosPagos As System.Windows.Forms.Panel
    Friend WithEvents LayoutControl6 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtComentariosEmisor1_33 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtComentariosReceptor1_33 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem70 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Created with New at field initialization, so txtFolio is not Nothing even before any other
    ''' setup runs; replacing it later re-binds its event handlers to the new instance.
    ''' </summary>
    Friend WithEvents txtFolio As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents txtComentariosEmisor1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem69 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTipoCambio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Declared as a single grid column, not a grid view, so only column members are available
    ''' through this field.
    ''' </summary>
    Friend WithEvents grvConceptos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCertificadoSAT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumCertificadoSAT As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Like txtFolio, created at declaration, so reading txtTotal never yields Nothing unless it is
    ''' later set to Nothing.
    ''' </summary>
    Friend WithEvents txtTotal As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents deFechaInicio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grvClienteNombreCorto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnTimbrado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCrearAcuseXML As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A bar item rather than a SimpleButton, so its handlers attach to ItemClick, not Click.
    ''' </summary>
    Friend WithEvents btnPlantillaCFDI As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' A DefaultLookAndFeel component sets the default skin settings that DevExpress controls use
    ''' unless their own settings override them.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtNumCertificado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Several fields share the CachedRpt_Fctrk_CFDsListado type; each is a separate reference that
    ''' may hold its own report instance or Nothing.
    ''' </summary>
    Friend WithEvents FacturaDTO_Comprobante1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents FacturaDTO_Comprobante As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents btnCrearCSV As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barStaticExportarCSV As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents XtraFacturaCFDgrid As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents XtraFacturaCFDgridMaster As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents XtraFacturaCFDSubReporte1 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents XtraFacturaCFDSubReporte2 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents TxtNumeroControl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem92 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem99 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraFacturaCFDSubReporte3 As CachedRpt_Fctrk_CFDsListado
    Friend WithEvents XtraImportCFDGrid1 As XtraImportCFDGrid
    Friend WithEvents lciCheckBox As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TxtCombo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem103 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These retention report fields use CachedRpt_Fctrk_Retencion, so they cannot be assigned
    ''' where a CachedRpt_Fctrk_CFDsListado is expected.
    ''' </summary>
    Friend WithEvents XtraFacturaCFDgridRetenida As CachedRpt_Fctrk_Retencion
    Friend WithEvents XtraFacturaCFDgridMasterRetenida As CachedRpt_Fctrk_Retencion
    Friend WithEvents XtraFacturaCFDSubReporteRetenida1 As CachedRpt_Fctrk_Retencion
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem105 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraFacturaCFDSubReporteRetenida2 As CachedRpt_Fctrk_Retencion
    Friend WithEvents LookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraFacturaCFDSubReporteRetenida3 As CachedRpt_Fctrk_Retencion
    Friend WithEvents TasaoCuota As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit4 As DevExpress.XtraEditors.LookUpEdit

    ''' <summary>
    ''' Nothing until a caller sets it; code that reads OperationInfo must handle the case where it
    ''' was never assigned.
    ''' </summary>
    Public Property OperationInfo As CLS_OperacionInfo
    ''' <summary>
    ''' Defaults to Nothing, not an empty string, so string comparisons on Origen must allow for an
    ''' unset value.
    ''' </summary>
    Public Property Origen As String

End Class
