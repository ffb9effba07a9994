<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xFEC1130010
    Inherits LORVAVEX.MINETRA.WinForms.eBookGeneralRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xFEC1130010))
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colIdDocumento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFolio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMoneda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoCambio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMetedoPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumParcialidad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpSaldoAnt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpPagado = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImpSaldoInsoluto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescripcion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCuentaPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFormaDePagoP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonedaP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoCambioP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMonto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumOperacion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRfcEmisorCtaOrd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNomBancoOrdExt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCtaOrdenante = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRfcEmisorCtaBen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCtaBeneficiario = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTipoCadPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCertPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCadPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSelloPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRfc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFechaPago = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bsiFacturar = New DevExpress.XtraBars.BarButtonItem()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCreateExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.RemoveRows = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.teMes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.SeDate = New DevExpress.XtraEditors.SpinEdit()
        Me.BtnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnrefresh = New DevExpress.XtraEditors.LabelControl()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(WaitForm1), True, True)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teMes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.SeDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bsiFacturar})
        Me.RibbonControl.LargeImages = Me.ImageCollection1
        Me.RibbonControl.MaxItemId = 10
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl.Size = New System.Drawing.Size(1061, 131)
        Me.RibbonControl.Toolbar.ShowCustomizeItem = False
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.GridControl2)
        Me.ClientPanel.Controls.Add(Me.GridControl4)
        Me.ClientPanel.Controls.Add(Me.LayoutControl1)
        Me.ClientPanel.Controls.Add(Me.LayoutControl3)
        Me.ClientPanel.Controls.Add(Me.btnrefresh)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 131)
        Me.ClientPanel.Size = New System.Drawing.Size(1061, 378)
        '
        'GeneralSmallImageCollection
        '
        Me.GeneralSmallImageCollection.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.GeneralSmallImageCollection.Images.SetKeyName(0, "execute-icon__32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(1, "properties-icon__32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(2, "log-icon__32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(3, "xls-icon__32.png")
        Me.GeneralSmallImageCollection.Images.SetKeyName(4, "payment__1.png")
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colIdDocumento, Me.colSerie, Me.colFolio, Me.colMoneda, Me.colTipoCambio, Me.colMetedoPago, Me.colNumParcialidad, Me.colImpSaldoAnt, Me.colImpPagado, Me.colImpSaldoInsoluto})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Ok"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.GridColumn1.FieldName = "Id"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 25
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'colIdDocumento
        '
        Me.colIdDocumento.Caption = "IdDocumento"
        Me.colIdDocumento.FieldName = "IdDocumento"
        Me.colIdDocumento.Name = "colIdDocumento"
        Me.colIdDocumento.OptionsColumn.AllowEdit = False
        Me.colIdDocumento.Visible = True
        Me.colIdDocumento.VisibleIndex = 1
        Me.colIdDocumento.Width = 130
        '
        'colSerie
        '
        Me.colSerie.Caption = "Serie"
        Me.colSerie.FieldName = "Serie"
        Me.colSerie.Name = "colSerie"
        Me.colSerie.OptionsColumn.AllowEdit = False
        Me.colSerie.Visible = True
        Me.colSerie.VisibleIndex = 2
        Me.colSerie.Width = 40
        '
        'colFolio
        '
        Me.colFolio.Caption = "Folio"
        Me.colFolio.FieldName = "Folio"
        Me.colFolio.Name = "colFolio"
        Me.colFolio.OptionsColumn.AllowEdit = False
        Me.colFolio.Visible = True
        Me.colFolio.VisibleIndex = 3
        Me.colFolio.Width = 40
        '
        'colMoneda
        '
        Me.colMoneda.Caption = "MonedaDR"
        Me.colMoneda.FieldName = "MonedaDR"
        Me.colMoneda.Name = "colMoneda"
        Me.colMoneda.OptionsColumn.AllowEdit = False
        Me.colMoneda.Width = 40
        '
        'colTipoCambio
        '
        Me.colTipoCambio.Caption = "TipoCambio"
        Me.colTipoCambio.FieldName = "TipoCambio"
        Me.colTipoCambio.Name = "colTipoCambio"
        Me.colTipoCambio.OptionsColumn.AllowEdit = False
        Me.colTipoCambio.Width = 40
        '
        'colMetedoPago
        '
        Me.colMetedoPago.Caption = "MetodoDePagoDR"
        Me.colMetedoPago.FieldName = "MetodoDePagoDR"
        Me.colMetedoPago.Name = "colMetedoPago"
        Me.colMetedoPago.OptionsColumn.AllowEdit = False
        Me.colMetedoPago.Width = 40
        '
        'colNumParcialidad
        '
        Me.colNumParcialidad.Caption = "NumParcialidad"
        Me.colNumParcialidad.DisplayFormat.FormatString = "n2"
        Me.colNumParcialidad.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNumParcialidad.FieldName = "NumParcialidad"
        Me.colNumParcialidad.Name = "colNumParcialidad"
        Me.colNumParcialidad.OptionsColumn.AllowEdit = False
        Me.colNumParcialidad.Visible = True
        Me.colNumParcialidad.VisibleIndex = 4
        Me.colNumParcialidad.Width = 40
        '
        'colImpSaldoAnt
        '
        Me.colImpSaldoAnt.Caption = "ImpSaldoAnt"
        Me.colImpSaldoAnt.DisplayFormat.FormatString = "n2"
        Me.colImpSaldoAnt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colImpSaldoAnt.FieldName = "ImpSaldoAnt"
        Me.colImpSaldoAnt.Name = "colImpSaldoAnt"
        Me.colImpSaldoAnt.OptionsColumn.AllowEdit = False
        Me.colImpSaldoAnt.Visible = True
        Me.colImpSaldoAnt.VisibleIndex = 5
        Me.colImpSaldoAnt.Width = 80
        '
        'colImpPagado
        '
        Me.colImpPagado.Caption = "ImpPagado"
        Me.colImpPagado.DisplayFormat.FormatString = "n2"
        Me.colImpPagado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colImpPagado.FieldName = "ImpPagado"
        Me.colImpPagado.Name = "colImpPagado"
        Me.colImpPagado.OptionsColumn.AllowEdit = False
        Me.colImpPagado.Visible = True
        Me.colImpPagado.VisibleIndex = 6
        Me.colImpPagado.Width = 80
        '
        'colImpSaldoInsoluto
        '
        Me.colImpSaldoInsoluto.Caption = "ImpSaldoInsoluto"
        Me.colImpSaldoInsoluto.DisplayFormat.FormatString = "n2"
        Me.colImpSaldoInsoluto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colImpSaldoInsoluto.FieldName = "ImpSaldoInsoluto"
        Me.colImpSaldoInsoluto.Name = "colImpSaldoInsoluto"
        Me.colImpSaldoInsoluto.OptionsColumn.AllowEdit = False
        Me.colImpSaldoInsoluto.Visible = True
        Me.colImpSaldoInsoluto.VisibleIndex = 7
        Me.colImpSaldoInsoluto.Width = 80
        '
        'GridControl4
        '
        Me.GridControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridLevelNode1.LevelTemplate = Me.GridView4
        GridLevelNode1.RelationName = "relPaymentsData"
        Me.GridControl4.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl4.Location = New System.Drawing.Point(520, 62)
        Me.GridControl4.MainView = Me.GridView2
        Me.GridControl4.MenuManager = Me.RibbonControl
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit2})
        Me.GridControl4.Size = New System.Drawing.Size(530, 302)
        Me.GridControl4.TabIndex = 13
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2, Me.GridView4})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.colDescripcion, Me.colCuentaPago, Me.colFormaDePagoP, Me.colMonedaP, Me.colTipoCambioP, Me.colMonto, Me.colNumOperacion, Me.colRfcEmisorCtaOrd, Me.colNomBancoOrdExt, Me.colCtaOrdenante, Me.colRfcEmisorCtaBen, Me.colCtaBeneficiario, Me.colTipoCadPago, Me.colCertPago, Me.colCadPago, Me.colSelloPago, Me.colRfc, Me.colFechaPago})
        Me.GridView2.GridControl = Me.GridControl4
        Me.GridView2.Name = "GridView2"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Id"
        Me.GridColumn2.FieldName = "Id"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colDescripcion
        '
        Me.colDescripcion.Caption = "Descripcion"
        Me.colDescripcion.FieldName = "Descripcion"
        Me.colDescripcion.Name = "colDescripcion"
        Me.colDescripcion.OptionsColumn.AllowEdit = False
        Me.colDescripcion.Visible = True
        Me.colDescripcion.VisibleIndex = 0
        Me.colDescripcion.Width = 85
        '
        'colCuentaPago
        '
        Me.colCuentaPago.Caption = "CuentaPago"
        Me.colCuentaPago.FieldName = "CuentaPago"
        Me.colCuentaPago.Name = "colCuentaPago"
        Me.colCuentaPago.OptionsColumn.AllowEdit = False
        Me.colCuentaPago.Visible = True
        Me.colCuentaPago.VisibleIndex = 1
        Me.colCuentaPago.Width = 71
        '
        'colFormaDePagoP
        '
        Me.colFormaDePagoP.Caption = "FormaDePagoP"
        Me.colFormaDePagoP.FieldName = "FormaDePagoP"
        Me.colFormaDePagoP.Name = "colFormaDePagoP"
        Me.colFormaDePagoP.OptionsColumn.AllowEdit = False
        Me.colFormaDePagoP.Visible = True
        Me.colFormaDePagoP.VisibleIndex = 2
        Me.colFormaDePagoP.Width = 71
        '
        'colMonedaP
        '
        Me.colMonedaP.Caption = "MonedaP"
        Me.colMonedaP.FieldName = "MonedaP"
        Me.colMonedaP.Name = "colMonedaP"
        Me.colMonedaP.OptionsColumn.AllowEdit = False
        Me.colMonedaP.Visible = True
        Me.colMonedaP.VisibleIndex = 3
        Me.colMonedaP.Width = 71
        '
        'colTipoCambioP
        '
        Me.colTipoCambioP.Caption = "TipoCambioP"
        Me.colTipoCambioP.FieldName = "TipoCambioP"
        Me.colTipoCambioP.Name = "colTipoCambioP"
        Me.colTipoCambioP.OptionsColumn.AllowEdit = False
        Me.colTipoCambioP.Visible = True
        Me.colTipoCambioP.VisibleIndex = 4
        Me.colTipoCambioP.Width = 71
        '
        'colMonto
        '
        Me.colMonto.Caption = "Monto"
        Me.colMonto.DisplayFormat.FormatString = "n2"
        Me.colMonto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMonto.FieldName = "Monto"
        Me.colMonto.Name = "colMonto"
        Me.colMonto.Visible = True
        Me.colMonto.VisibleIndex = 5
        Me.colMonto.Width = 71
        '
        'colNumOperacion
        '
        Me.colNumOperacion.Caption = "NumOperacion"
        Me.colNumOperacion.FieldName = "NumOperacion"
        Me.colNumOperacion.Name = "colNumOperacion"
        Me.colNumOperacion.OptionsColumn.AllowEdit = False
        '
        'colRfcEmisorCtaOrd
        '
        Me.colRfcEmisorCtaOrd.Caption = "RfcEmisorCtaOrd"
        Me.colRfcEmisorCtaOrd.FieldName = "RfcEmisorCtaOrd"
        Me.colRfcEmisorCtaOrd.Name = "colRfcEmisorCtaOrd"
        Me.colRfcEmisorCtaOrd.OptionsColumn.AllowEdit = False
        '
        'colNomBancoOrdExt
        '
        Me.colNomBancoOrdExt.Caption = "NomBancoOrdExt"
        Me.colNomBancoOrdExt.FieldName = "NomBancoOrdExt"
        Me.colNomBancoOrdExt.Name = "colNomBancoOrdExt"
        Me.colNomBancoOrdExt.OptionsColumn.AllowEdit = False
        '
        'colCtaOrdenante
        '
        Me.colCtaOrdenante.Caption = "CtaOrdenante"
        Me.colCtaOrdenante.FieldName = "CtaOrdenante"
        Me.colCtaOrdenante.Name = "colCtaOrdenante"
        Me.colCtaOrdenante.OptionsColumn.AllowEdit = False
        '
        'colRfcEmisorCtaBen
        '
        Me.colRfcEmisorCtaBen.Caption = "RfcEmisorCtaBen"
        Me.colRfcEmisorCtaBen.FieldName = "RfcEmisorCtaBen"
        Me.colRfcEmisorCtaBen.Name = "colRfcEmisorCtaBen"
        Me.colRfcEmisorCtaBen.OptionsColumn.AllowEdit = False
        '
        'colCtaBeneficiario
        '
        Me.colCtaBeneficiario.Caption = "CtaBeneficiario"
        Me.colCtaBeneficiario.FieldName = "CtaBeneficiario"
        Me.colCtaBeneficiario.Name = "colCtaBeneficiario"
        Me.colCtaBeneficiario.OptionsColumn.AllowEdit = False
        '
        'colTipoCadPago
        '
        Me.colTipoCadPago.Caption = "TipoCadPago"
        Me.colTipoCadPago.FieldName = "TipoCadPago"
        Me.colTipoCadPago.Name = "colTipoCadPago"
        Me.colTipoCadPago.OptionsColumn.AllowEdit = False
        '
        'colCertPago
        '
        Me.colCertPago.Caption = "CertPago"
        Me.colCertPago.FieldName = "CertPago"
        Me.colCertPago.Name = "colCertPago"
        Me.colCertPago.OptionsColumn.AllowEdit = False
        '
        'colCadPago
        '
        Me.colCadPago.Caption = "CadPago"
        Me.colCadPago.FieldName = "CadPago"
        Me.colCadPago.Name = "colCadPago"
        Me.colCadPago.OptionsColumn.AllowEdit = False
        '
        'colSelloPago
        '
        Me.colSelloPago.Caption = "SelloPago"
        Me.colSelloPago.FieldName = "SelloPago"
        Me.colSelloPago.Name = "colSelloPago"
        Me.colSelloPago.OptionsColumn.AllowEdit = False
        '
        'colRfc
        '
        Me.colRfc.Caption = "Rfc"
        Me.colRfc.FieldName = "Rfc"
        Me.colRfc.Name = "colRfc"
        Me.colRfc.OptionsColumn.AllowEdit = False
        '
        'colFechaPago
        '
        Me.colFechaPago.Caption = "FechaPago"
        Me.colFechaPago.DisplayFormat.FormatString = "d"
        Me.colFechaPago.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colFechaPago.FieldName = "FechaPago"
        Me.colFechaPago.Name = "colFechaPago"
        Me.colFechaPago.OptionsColumn.AllowEdit = False
        Me.colFechaPago.Visible = True
        Me.colFechaPago.VisibleIndex = 6
        Me.colFechaPago.Width = 72
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Acciones"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.bsiFacturar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Gestionar"
        '
        'bsiFacturar
        '
        Me.bsiFacturar.Caption = "Generar complemento"
        Me.bsiFacturar.Id = 9
        Me.bsiFacturar.LargeImageIndex = 2
        Me.bsiFacturar.Name = "bsiFacturar"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.times__3_
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(34, 30)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Nuevo complemento"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Agrega un nuevo complemento de pago."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Complementos de pago"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.SimpleButton1.SuperTip = SuperToolTip1
        Me.SimpleButton1.TabIndex = 2
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.btnCreateExcel)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.LayoutControl1.Location = New System.Drawing.Point(468, 52)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1029, 151, 250, 350))
        Me.LayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(58, 195)
        Me.LayoutControl1.TabIndex = 17
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnCreateExcel
        '
        Me.btnCreateExcel.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.execute_icon__32
        Me.btnCreateExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCreateExcel.Location = New System.Drawing.Point(12, 153)
        Me.btnCreateExcel.Name = "btnCreateExcel"
        Me.btnCreateExcel.Size = New System.Drawing.Size(34, 30)
        Me.btnCreateExcel.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Exportar"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Exporta la información a Excel."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Complementos de pago"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnCreateExcel.SuperTip = SuperToolTip2
        Me.btnCreateExcel.TabIndex = 2
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.refresh_icon__32
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 46)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(34, 30)
        Me.SimpleButton2.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Text = "Agregar documentos"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Agrega los documentos seleccionados al complemento."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Complementos de pago"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.SimpleButton2.SuperTip = SuperToolTip3
        Me.SimpleButton2.TabIndex = 5
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Image = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.payment__1
        Me.SimpleButton3.ImageList = Me.GeneralSmallImageCollection
        Me.SimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton3.Location = New System.Drawing.Point(12, 80)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(34, 30)
        Me.SimpleButton3.StyleController = Me.LayoutControl1
        ToolTipTitleItem7.Text = "Eliminar complemento"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Elimina el complemento seleccionado."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Complementos de pago"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.SimpleButton3.SuperTip = SuperToolTip4
        Me.SimpleButton3.TabIndex = 18
        '
        'Root
        '
        Me.Root.CustomizationFormText = "LayoutControlGroup1"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.EmptySpaceItem4})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(58, 195)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SimpleButton3
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(38, 34)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.SimpleButton2
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(38, 34)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.SimpleButton1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(38, 34)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnCreateExcel
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 141)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(38, 34)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 102)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(38, 39)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'GridControl2
        '
        Me.GridControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridControl2.Location = New System.Drawing.Point(9, 62)
        Me.GridControl2.MainView = Me.GridView5
        Me.GridControl2.MenuManager = Me.RibbonControl
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(464, 301)
        Me.GridControl2.TabIndex = 3
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11})
        Me.GridView5.GridControl = Me.GridControl2
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsView.ColumnAutoWidth = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "IdDocumento"
        Me.GridColumn3.FieldName = "IdDocumento"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 170
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Serie"
        Me.GridColumn4.FieldName = "Serie"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 45
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Folio"
        Me.GridColumn5.FieldName = "Folio"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 45
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Fecha"
        Me.GridColumn6.FieldName = "Fecha"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 55
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Total"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "Total"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 4
        Me.GridColumn7.Width = 55
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Seleccione"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn8.FieldName = "Ok"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 5
        Me.GridColumn8.Width = 45
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Style14
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.PictureChecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources._check
        Me.RepositoryItemCheckEdit1.PictureUnchecked = Global.LORVAVEX.MINETRA.Satelites.Facturak.eFacturasWinForms.My.Resources.Resources.uncheck
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "ComprobanteBookId"
        Me.GridColumn9.FieldName = "ComprobanteBookId"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Width = 45
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "MonedaDR"
        Me.GridColumn10.FieldName = "MonedaDR"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Width = 45
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "TipoCambioDR"
        Me.GridColumn11.FieldName = "TipoCambioDR"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.Width = 45
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.RemoveRows)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1232, 22, 250, 350))
        Me.LayoutControl2.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(394, 97)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'RemoveRows
        '
        Me.RemoveRows.Location = New System.Drawing.Point(294, 63)
        Me.RemoveRows.Name = "RemoveRows"
        Me.RemoveRows.Size = New System.Drawing.Size(88, 22)
        Me.RemoveRows.StyleController = Me.LayoutControl2
        Me.RemoveRows.TabIndex = 6
        Me.RemoveRows.Text = "RemoveRows"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(394, 97)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(374, 51)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.RemoveRows
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(282, 51)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(92, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 51)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(282, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'teMes
        '
        Me.teMes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.teMes.Location = New System.Drawing.Point(135, 12)
        Me.teMes.Name = "teMes"
        Me.teMes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.teMes.Properties.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.teMes.Size = New System.Drawing.Size(95, 20)
        Me.teMes.StyleController = Me.LayoutControl3
        Me.teMes.TabIndex = 11
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LayoutControl3.Controls.Add(Me.teMes)
        Me.LayoutControl3.Controls.Add(Me.SeDate)
        Me.LayoutControl3.Controls.Add(Me.BtnFiltrar)
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsView.UseDefaultDragAndDropRendering = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup2
        Me.LayoutControl3.Size = New System.Drawing.Size(326, 46)
        Me.LayoutControl3.TabIndex = 16
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'SeDate
        '
        Me.SeDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SeDate.EditValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.SeDate.Location = New System.Drawing.Point(38, 12)
        Me.SeDate.Name = "SeDate"
        Me.SeDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SeDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SeDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SeDate.Properties.IsFloatValue = False
        Me.SeDate.Properties.Mask.EditMask = "n0"
        Me.SeDate.Properties.MaxLength = 4
        Me.SeDate.Properties.MaxValue = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.SeDate.Properties.MinValue = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.SeDate.Size = New System.Drawing.Size(67, 20)
        Me.SeDate.StyleController = Me.LayoutControl3
        Me.SeDate.TabIndex = 9
        '
        'BtnFiltrar
        '
        Me.BtnFiltrar.Location = New System.Drawing.Point(234, 12)
        Me.BtnFiltrar.Name = "BtnFiltrar"
        Me.BtnFiltrar.Size = New System.Drawing.Size(80, 22)
        Me.BtnFiltrar.StyleController = Me.LayoutControl3
        Me.BtnFiltrar.TabIndex = 7
        Me.BtnFiltrar.Text = "Filtrar"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(326, 46)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SeDate
        Me.LayoutControlItem10.CustomizationFormText = "Año"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(97, 26)
        Me.LayoutControlItem10.Text = "Año"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.teMes
        Me.LayoutControlItem7.CustomizationFormText = "Mes"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(97, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(125, 26)
        Me.LayoutControlItem7.Text = "Mes"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(23, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BtnFiltrar
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(222, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'btnrefresh
        '
        Me.btnrefresh.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrefresh.Location = New System.Drawing.Point(542, 17)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(225, 23)
        Me.btnrefresh.TabIndex = 14
        Me.btnrefresh.Text = "Buscar documentos relacionados"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("GeneralSmallImageCollection.ImageStream1"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "invoice__1.png")
        Me.ImageCollection1.Images.SetKeyName(1, "payment__2.png")
        Me.ImageCollection1.Images.SetKeyName(2, "credit-card.png")
        '
        'xFEC1130010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1061, 540)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "xFEC1130010"
        Me.Text = "xFEC1130010"
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        Me.ClientPanel.PerformLayout()
        CType(Me.GeneralSmallImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teMes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.SeDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RemoveRows As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents teMes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SeDate As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BtnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnrefresh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colIdDocumento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMoneda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoCambio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMetedoPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumParcialidad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImpSaldoAnt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImpPagado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImpSaldoInsoluto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescripcion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCuentaPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFormaDePagoP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonedaP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoCambioP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNumOperacion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRfcEmisorCtaOrd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNomBancoOrdExt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCtaOrdenante As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRfcEmisorCtaBen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCtaBeneficiario As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTipoCadPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCertPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCadPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSelloPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRfc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFechaPago As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl3 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bsiFacturar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnCreateExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
