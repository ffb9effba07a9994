<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xFEC500211_33
    Inherits LORVAVEX.MINETRA.WinForms.MinetraGeneralXtraForm

    'Descartar invalidaciones de formularios para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private ImageCollection1 As DevExpress.Utils.ImageCollection
    Private ImageCollection2 As DevExpress.Utils.ImageCollection
    Private BarManager1 As DevExpress.XtraBars.BarManager
    Private BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Private BarLargeButtonItem2 As DevExpress.XtraBars.BarLargeButtonItem
    Private BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Private BarLargeButtonItem3 As DevExpress.XtraBars.BarLargeButtonItem
    Private BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Private RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Private BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Private RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Private XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Private GridControl1 As DevExpress.XtraGrid.GridControl
    Private GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Private GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Private GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Private BarLargeButtonItem4 As DevExpress.XtraBars.BarLargeButtonItem
    Private BarLargeButtonItem5 As DevExpress.XtraBars.BarLargeButtonItem
    Private BarLargeButtonItem6 As DevExpress.XtraBars.BarLargeButtonItem
    Private GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Private Panel1 As System.Windows.Forms.Panel
    Private SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Private TextEdit4 As DevExpress.XtraEditors.TextEdit
    Private TextEdit5 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Private RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Private RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Private RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private TextEdit6 As DevExpress.XtraEditors.TextEdit
    Private TextEdit7 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit8 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit9 As DevExpress.XtraEditors.TextEdit
    Private TextEdit10 As DevExpress.XtraEditors.TextEdit
    Private TextEdit11 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit12 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit13 As DevExpress.XtraEditors.TextEdit
    Private TextEdit14 As DevExpress.XtraEditors.TextEdit
    Private TextEdit15 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Private TextEdit16 As DevExpress.XtraEditors.TextEdit
    Private TextEdit17 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Private LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit18 As DevExpress.XtraEditors.TextEdit
    Private Panel4 As System.Windows.Forms.Panel
    Private TextEdit19 As DevExpress.XtraEditors.TextEdit
    Private SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Private LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Private TextEdit20 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Private GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Private TextEdit21 As DevExpress.XtraEditors.TextEdit
    Private TextEdit22 As DevExpress.XtraEditors.TextEdit
    Private TextEdit23 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Private DateEdit1 As DevExpress.XtraEditors.DateEdit
    Private DateEdit2 As DevExpress.XtraEditors.DateEdit
    Private LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Private GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Private SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Private SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Private BarLargeButtonItem7 As DevExpress.XtraBars.BarLargeButtonItem
    Private DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private TextEdit24 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Private GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Private CachedRpt_Fctrk_CFDsListado1 As CachedRpt_Fctrk_CFDsListado
    Private CachedRpt_Fctrk_CFDsListado2 As CachedRpt_Fctrk_CFDsListado
    Private BarLargeButtonItem8 As DevExpress.XtraBars.BarLargeButtonItem
    Private BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Private CachedRpt_Fctrk_CFDsListado3 As CachedRpt_Fctrk_CFDsListado
    Private CachedRpt_Fctrk_CFDsListado4 As CachedRpt_Fctrk_CFDsListado
    Private CachedRpt_Fctrk_CFDsListado5 As CachedRpt_Fctrk_CFDsListado
    Private CachedRpt_Fctrk_CFDsListado6 As CachedRpt_Fctrk_CFDsListado
    Private TextEdit25 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Private LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Private CachedRpt_Fctrk_CFDsListado7 As CachedRpt_Fctrk_CFDsListado
    Private TextEdit26 As DevExpress.XtraEditors.TextEdit
    Private LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Private CachedRpt_Fctrk_Retencion1 As CachedRpt_Fctrk_Retencion
    Private CachedRpt_Fctrk_Retencion2 As CachedRpt_Fctrk_Retencion
    Private CachedRpt_Fctrk_Retencion3 As CachedRpt_Fctrk_Retencion
    Private LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Private CachedRpt_Fctrk_Retencion4 As CachedRpt_Fctrk_Retencion
    Private CachedRpt_Fctrk_Retencion5 As CachedRpt_Fctrk_Retencion
    Private TextEdit27 As DevExpress.XtraEditors.TextEdit
    ' Controles que usan las otras piezas y que gdm no crea: existen desde la construcción de la forma.
    Friend WithEvents CNS As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CURLIE As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClaveProd As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClaveProducto As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CmbCURLIE As New DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents gbvConceptos As New DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControlDet As New DevExpress.XtraGrid.GridControl With {.MainView = gbvConceptos}
    Friend WithEvents IdSat As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoIdentificacion As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositorycbccCiudad_Ciudad As New DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RepositorycbccPeriodos As New DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ToolStripMTotal As New DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TxtSubTotal As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTotalOperacion As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnidadSAT As New DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbccCliente_CteReceptor As New DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cbxUsoCFDI As New DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbObservacion4 As New DevExpress.XtraEditors.ComboBoxEdit With {.EditValue = String.Empty}
    Friend WithEvents cmbObservacion5 As New DevExpress.XtraEditors.ComboBoxEdit With {.EditValue = String.Empty}
    Friend WithEvents deFechaFacturacion As New DevExpress.XtraEditors.DateEdit
    Friend WithEvents deFechaFinalCEfos As New DevExpress.XtraEditors.DateEdit
    Friend WithEvents deFechaInicialCEfos As New DevExpress.XtraEditors.DateEdit
    Friend WithEvents gridConceptos As DevExpress.XtraGrid.GridControl = GridControlDet
    Friend WithEvents m_ctlTextBox1 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents m_ctlTextBox15 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents m_ctlTextBox16 As New DevExpress.XtraEditors.TextEdit With {.EditValue = 0}
    Friend WithEvents m_ctlTextBox17 As New DevExpress.XtraEditors.TextEdit With {.EditValue = 0}
    Friend WithEvents m_dgd2 As DevExpress.XtraGrid.GridControl = GridControlDet
    Friend WithEvents m_txtAmount As New DevExpress.XtraEditors.TextEdit With {.EditValue = 0}
    Friend WithEvents m_txtImporteMonedaNacionalPD As New DevExpress.XtraEditors.TextEdit With {.EditValue = 0}
    Friend WithEvents m_txtImporteMonedaPD As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBanco As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCP As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCURLIE As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCalle As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCiudad As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigoServicio As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtColonia As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtComentarios As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCpostal As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCuentaPago As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDesc As New DevExpress.XtraEditors.TextEdit With {.EditValue = 0}
    Friend WithEvents txtEmail As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEstado As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFacti As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtForPago As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtForma As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdTributario As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIh As New DevExpress.XtraEditors.TextEdit With {.EditValue = 0}
    Friend WithEvents txtImporteN As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImporteV As New DevExpress.XtraEditors.TextEdit With {.EditValue = 0}
    Friend WithEvents txtImpuestos As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLocalidad As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMetodo As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMetodoPago As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMetrica As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMunicipio As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNacion As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNoExterior As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNoInterior As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNombreComercial As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumCliente As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumCuenta As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumExterior As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumRegIdTrib As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtObservacion1 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtObservacion2 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtObservacion3 As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtObservaciones As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPais As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRFC As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRazonSocial As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReferencia As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSub As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelefono As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUnidadMedida As New DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtValPartida As New DevExpress.XtraEditors.TextEdit With {.EditValue = 0}
    ' Botones de la barra de la edición: guardar, vista previa e imprimir, cerrar.
    Friend WithEvents ToolStripMButtonSave As New DevExpress.XtraBars.BarLargeButtonItem With {.Caption = "Guardar", .Name = "ToolStripMButtonSave"}
    Friend WithEvents ToolStripMButtonQuickPrint As New DevExpress.XtraBars.BarLargeButtonItem With {.Caption = "Imprimir", .Name = "ToolStripMButtonQuickPrint"}
    Friend WithEvents BarMButtonClose As New DevExpress.XtraBars.BarLargeButtonItem With {.Caption = "Cerrar", .Name = "BarMButtonClose"}
    Private pnlEdicion As System.Windows.Forms.Panel
    Private barManagerEdicion As DevExpress.XtraBars.BarManager

    ''' <summary>
    ''' Coloca en la forma, la primera vez que se activa, los controles de la edición que usa su
    ''' código: la barra (guardar, imprimir, cerrar), los datos del encabezado y los conceptos.
    ''' La interfaz que la activación arma queda detrás de ellos.
    ''' </summary>
    Private Sub CreaControlesEdicion() Handles Me.Activated
        If pnlEdicion Is Nothing Then
            pnlEdicion = New System.Windows.Forms.Panel With {.Name = "pnlEdicion", .Dock = DockStyle.Fill}
            Dim datos As New System.Windows.Forms.TableLayoutPanel With {.Dock = DockStyle.Top, .ColumnCount = 4, .AutoSize = True}
            Dim campos As New List(Of KeyValuePair(Of String, Control)) From {
                New KeyValuePair(Of String, Control)("Serie", txtFolio), New KeyValuePair(Of String, Control)("Fecha", deFechaFacturacion),
                New KeyValuePair(Of String, Control)("Cliente", cbccCliente_CteReceptor), New KeyValuePair(Of String, Control)("RFC", txtRFC),
                New KeyValuePair(Of String, Control)("Forma de pago", txtForma), New KeyValuePair(Of String, Control)("Método de pago", txtMetodoPago),
                New KeyValuePair(Of String, Control)("Cuenta de pago", txtCuentaPago), New KeyValuePair(Of String, Control)("Uso del CFDI", cbxUsoCFDI),
                New KeyValuePair(Of String, Control)("Referencia", txtReferencia), New KeyValuePair(Of String, Control)("Observaciones", txtObservaciones),
                New KeyValuePair(Of String, Control)("Subtotal", txtSub), New KeyValuePair(Of String, Control)("Descuento", txtDesc),
                New KeyValuePair(Of String, Control)("ISH", txtIh), New KeyValuePair(Of String, Control)("Total", txtTotal)}
            For Each campo In campos
                datos.Controls.Add(New System.Windows.Forms.Label With {.Text = campo.Key, .AutoSize = True, .Anchor = AnchorStyles.Left})
                campo.Value.Width = 220
                datos.Controls.Add(campo.Value)
            Next
            GridControlDet.Dock = DockStyle.Fill
            pnlEdicion.Controls.Add(GridControlDet)
            pnlEdicion.Controls.Add(datos)
            Me.Controls.Add(pnlEdicion)
            barManagerEdicion = New DevExpress.XtraBars.BarManager() With {.Form = Me}
            Dim barra As New DevExpress.XtraBars.Bar With {.BarName = "Edicion", .Text = "Edición"}
            barra.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ToolStripMButtonSave), New DevExpress.XtraBars.LinkPersistInfo(ToolStripMButtonQuickPrint), New DevExpress.XtraBars.LinkPersistInfo(BarMButtonClose)})
            barManagerEdicion.Items.AddRange(New DevExpress.XtraBars.BarItem() {ToolStripMButtonSave, ToolStripMButtonQuickPrint, BarMButtonClose})
            barManagerEdicion.Bars.Add(barra)
        End If
        pnlEdicion.BringToFront()
    End Sub
End Class
